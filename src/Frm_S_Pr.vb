Imports ESH.Error
Imports ESH.SMS

Public Class Frm_S_Pr
#Region "NEW "
    ''' <summary>
    ''' Filled only by CmdSave_Click in Madad_Havale mode, together with List_Madad_Count, just
    ''' before the form closes with DialogResult.Yes. A caller reads both after the dialog returns
    ''' and finds them empty on any other outcome.
    ''' </summary>
    Public List_Madad_H As String
    Public List_Madad_Count As Long
    ''' <summary>
    ''' The mode values fall in groups: 1 and 2 for Ghabz, 11 and 12 for Takhlie, 20 to 22 for
    ''' Madad. SMA and every button handler branch on them, so a new member needs its own Case in
    ''' each Select that should react to it.
    ''' </summary>
    Enum Enum_Noe_Sodor

        Sodor_Ghabz = 1
        Vosol_Ghabz = 2

        Sodor_Takhlie = 11
        Vosol_Takhlie = 12


        Madad_HG = 20
        Madad_HG_Vosol = 21
        Madad_Havale = 22
    End Enum

#End Region
    ''' <summary>
    ''' Fixed by the constructor and never changed afterwards. It picks the query SMA loads and the
    ''' branch each button handler takes.
    ''' </summary>
    Private Noe_Sodor As Enum_Noe_Sodor
    ''' <summary>
    ''' Concatenated straight into the FROM clauses. It is also handed to the detail and save forms,
    ''' so the same source name has to work for both the grid and those forms.
    ''' </summary>
    Private Name_TMP_Data As String
    Private Date_AZ As String
    Private Date_TA As String

    ''' <summary>
    ''' Set only by the first constructor. In Madad_HG mode it limits the grid to rows with Price
    ''' &gt; 0 and is passed on to Frm_M_HG_Save.
    ''' </summary>
    Private IS_Zero As Boolean
    Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Always opens in Madad_HG mode. Date_AZ, Date_TA and xSQL_Extra stay Nothing here, which only
    ''' matters to the Sodor branches that use them.
    ''' </summary>
    Sub New(ByVal Caption As String, ByVal Name_TMP_Data As String, Optional ByVal IS_Zero As Boolean = False)

        Me.IS_Zero = IS_Zero

        Me.Name_TMP_Data = Name_TMP_Data
        Noe_Sodor = Enum_Noe_Sodor.Madad_HG

        InitializeComponent()
        MSH.xCon = E_Data.Con
        MSH.BGN.Visible = False
        Me.Text = Caption
    End Sub

    ''' <summary>
    ''' Keeps the date range and the extra SQL for CmdSave_Click, which passes them to the issuing
    ''' detail forms. The grid query in SMA does not use them.
    ''' </summary>
    Sub New(ByVal Caption As String,
            ByVal Noe_Sodor As Enum_Noe_Sodor, ByVal Name_TMP_Data As String,
            ByVal Date_AZ As String,
            ByVal Date_TA As String, Optional ByVal xSQL_Extra As String = vbNullString)

        Me.xSQL_Extra = xSQL_Extra
        Me.Date_AZ = Date_AZ
        Me.Date_TA = Date_TA

        Me.Noe_Sodor = Noe_Sodor

        Me.Name_TMP_Data = Name_TMP_Data
        InitializeComponent()
        MSH.xCon = E_Data.Con
        MSH.BGN.Visible = False
        Me.Text = Caption
    End Sub

    ''' <summary>
    ''' The grid is built on Load rather than in the constructor. Each action handler calls SMA
    ''' again afterwards to reload the same query.
    ''' </summary>
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_Error.Text = ""
        SMA()
    End Sub
    ''' <summary>
    ''' Late-bound filter form. It is created only in Madad_Havale mode, and Cmd_Filter, its only
    ''' user, is made visible only by SMA_Madad_Havale.
    ''' </summary>
    Private xfrm As Object

    ''' <summary>
    ''' Any runtime error in the builders below jumps to L0. It is reported with the form caption
    ''' and does not propagate to the caller.
    ''' </summary>
    Sub SMA()
        On Error GoTo L0
        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Sodor_Ghabz
                SMA_Sodor_Ghabz()
            Case Enum_Noe_Sodor.Vosol_Ghabz
                SMA_Vosol_Ghabz()

            Case Enum_Noe_Sodor.Sodor_Takhlie
                SMA_Sodor_Takhlie()
            Case Enum_Noe_Sodor.Vosol_Takhlie
                SMA_Vosol_Takhlie()


            Case Enum_Noe_Sodor.Madad_HG
                SMA_Madad_HG()
            Case Enum_Noe_Sodor.Madad_HG_Vosol
                SMA_Madad_HG_Vosol()

            Case Enum_Noe_Sodor.Madad_Havale
                ' SMA_Madad_Havale sets this caption on its first run, so later reloads exit here.
                ' After that the grid is rebuilt only through Cmd_Filter_Click, with the user's
                ' filter.
                If CmdSave.Text = "انتخاب" Then Exit Sub

                ' Created once per form, so the filter dialog keeps its state between Cmd_Filter
                ' clicks.
                xfrm = New Frm_G_Madad(True)

                SMA_Madad_Havale()
        End Select
        Exit Sub
L0:
        E_Error.Error_Box(Err, Me, "SMA_" & Me.Text, True, "")
    End Sub


    ''' <summary>
    ''' ShowDialog and SQL_Filter are resolved at run time because xfrm is declared As Object.
    ''' </summary>
    Private Sub Cmd_Filter_Click(sender As Object, e As EventArgs) Handles Cmd_Filter.Click
        If xfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            SMA_Madad_Havale(xfrm.SQL_Filter)
        End If
    End Sub
    ''' <summary>
    ''' With no filter the grid lists every file with Code_M &gt; 0. Each result row is one file,
    ''' and its check box feeds List_Madad_H.
    ''' </summary>
    Sub SMA_Madad_Havale(Optional ByVal SQL_Filter As String = Nothing)
        Cmd_Kartex.Visible = True
        Cmd_Filter.Visible = True
        Cmd_delete.Visible = False
        CmdSave.Text = "انتخاب"


        Me.Width = 1100
        Dim xTxt As String
        ' The constant bit column becomes the check-box selector below. It has to stay column 0
        ' because the grid setup addresses it by index.
        xTxt = "Select cast(0 As bit) As [انتخاب]"
        xTxt &= ",Code_M as [کد پرونده]"
        xTxt &= ",dbo.Get_Name_M(Code_M) as [نام سرپرست]  "
        xTxt &= ",dbo.Get_Child(Code_SL_Sahm) as [سهم]"
        xTxt &= ",dbo.Get_Child(Code_SL_Elat) as [علت تحت پوشش]"
        xTxt &= ",dbo.Get_Child(Code_SL_Vaziat) as [وضعیت]"
        xTxt &= ",dbo.Get_List_Full(List_Khadamat) as [خدمات]"
        xTxt &= ",dbo.Get_Afrad(Code_M) as [خانوار]"
        ' Takes the latest Date_MAH over all M_Havale rows whose Code_MA belongs to any member of
        ' this file in M_Afrad. It is NULL when none exist.
        xTxt &= ",(Select Max(Date_MAH) From M_Havale Where M_Havale.Code_MA in (Select Code_MA From M_Afrad Where M_Afrad.Code_M = M_Madad.Code_M)) as [آخرین حواله]"
        ' Inserts whatever extra column text is configured under this key between the fixed
        ' columns and the FROM clause.
        xTxt &= Custome_SMA("SMA_Madad_Havale")
        xTxt &= " From M_Madad"


        ' The filter text is appended raw after the Code_M > 0 test, so it must begin with its own
        ' AND or OR. For example, " AND Code_SL_Vaziat = 5" yields "Where Code_M > 0  AND
        ' Code_SL_Vaziat = 5".
        xTxt &= " Where Code_M > 0 " & SQL_Filter

        MSH.Initialize(xTxt, True, "", "", "", -1, Nothing, "")

        ' Turns the bit column into an editable check box. GetCheckedInGrid later reads from these
        ' selected rows.
        MSH.Columns(0).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        MSH.ReadOnly(0) = False
        MSH.Columns(0).ActAsSelector = True

        MSH.Resize_Grid("50,70,150,100,100,100,150,50,80", "")
    End Sub


    ''' <summary>
    ''' Lists the pending installment rows from the temporary source. Each signed Price is split
    ''' into a payment column and a deduction column.
    ''' </summary>
    Sub SMA_Madad_HG()

        Dim SQL As String
        Me.Width = 1100
        SQL = "Select Code_M As [کد پرونده],dbo.Get_Name_M(Code_M) As [نام سرپرست],dbo.Get_Name_HS(Code_HS_M) As [سرفصل],Title_HG As [بابت]"
        ' With Price 500 the row shows 500 under مبلغ and 0 under کسورات. With -200 it shows 0 and
        ' -200, and a Price of 0 gives 0 in both.
        SQL &= ",Case When Price > 0 Then Price Else 0 End As [مبلغ],Case When Price > 0 Then 0 Else Price End As [کسورات] "
        SQL &= Custome_SMA("SMA_Madad_HG")

        SQL &= "From " & Name_TMP_Data
        ' With IS_Zero set, zero and negative rows are dropped, so the deduction column stays 0
        ' for every row left.
        If IS_Zero Then
            SQL &= " Where Price > 0"
        End If
        MSH.Initialize(SQL, True, "4", "5", "", -1, Nothing, "")


        MSH.Resize_Grid("100,150,150,200,100,100", "")

        ' The file code column is hidden but still used as the grouping key. Rows of one file then
        ' appear together, and all groups start expanded.
        MSH.Grid.RootTable.Columns(0).Visible = False

        MSH.Grid.RootTable.Groups.Add(MSH.Columns(0))
        MSH.Grid.ExpandGroups()
    End Sub
    ''' <summary>
    ''' This mode lists issued installment slips. CmdSave is hidden, so MSH_DoubleClick does nothing
    ''' here, and the work goes through the buttons on Panel_Vosol.
    ''' </summary>
    Sub SMA_Madad_HG_Vosol()
        Dim xTxt As String

        Me.Width = 1100
        xTxt = "Select cast(0 As bit) As [انتخاب]"

        xTxt &= ",HG.Code_M_HG As [رسید]"

        xTxt &= ",Date_M_HG As [تاریخ]"

        xTxt &= ",Code_M As [کد پرونده]"
        xTxt &= ",dbo.Get_Name_M(Code_M) As [نام سرپرست]"
        xTxt &= ",Matn_M_HG As [بابت]"
        xTxt &= ",Price_M_HG AS [مبلغ]"
        ' The status code is offset by 100 before the lookup. A BGN of 2 reaches Get_Ghabz_Noe as
        ' 102.
        xTxt &= ",dbo.Get_Ghabz_Noe(100 + BGN) [وضعیت]"

        xTxt &= Custome_SMA("SMA_Madad_HG_Vosol")
        xTxt &= "From " & Name_TMP_Data & " HG"

        xTxt &= " "

        xTxt &= " "

        MSH.Initialize(xTxt, True, "6", "", "", -1, Nothing, "")


        MSH.Resize_Grid("50,100,150,150,200,100", "")
        MSH.Columns(0).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        MSH.ReadOnly(0) = False
        MSH.Columns(0).ActAsSelector = True
        CmdSave.Visible = False
        Panel_Vosol.Visible = True


        ' These three buttons are shared with Vosol_Ghabz mode. Only their captions change here,
        ' and their handlers decide what to do by checking Noe_Sodor.
        cmdMojadad.Text = "بلوکه کردن مستمری"
        cmdDelete.Text = "حذف فیش مستمری"
        cmdNaghd.Text = "پرداخت مستمری"
    End Sub

    ''' <summary>
    ''' Column 0 comes from the source's SL column instead of a constant, so rows can arrive already
    ''' ticked.
    ''' </summary>
    Sub SMA_Sodor_Ghabz()
        Dim xTxt As String

        Me.Width = 1100
        xTxt = "Select SL As [انتخاب]"
        xTxt &= ",Code_KH As [کد خیر]"
        xTxt &= ",Name_KH + ' ' + Fame_KH as [نام خیر]"
        xTxt &= ",dbo.Get_Child(Code_SL_Masir) as [مسیر]"
        xTxt &= ",Price_KM as [قبوض مشارکت] "
        xTxt &= ",Price_Zebh as [سفارش ذبح]"
        xTxt &= ",Price_Tahod as [تعهدات]"
        xTxt &= ",Price_Taj as [تاج گل]"
        xTxt &= ",Price_Aytam as [حامیان ایتام]"
        xTxt &= ",Price_Tahod_M as [تعهدات مستمر]"
        xTxt &= ",Price_Khadamat as [خدمات]"
        xTxt &= ",Price_Kol as [جمع کل] "
        xTxt &= Custome_SMA("SMA_Sodor_Ghabz")
        ' Rows whose grand total is 0 are left out. Order follows N_Radif from the temporary
        ' source.
        xTxt &= "from " & Name_TMP_Data & " Where Price_Kol <> 0 Order By N_Radif "

        MSH.Initialize(xTxt, True, "4,5,6,7,8,9,10", "11", "", 1, Nothing, "")
        MSH.Resize_Grid("50,50,100,70,80,80,80,80,80,80,80", "")
        MSH.Columns(0).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        MSH.ReadOnly(0) = False
        MSH.Columns(0).ActAsSelector = True

        ' Cmd_Kartex_Click resolves the donor from the کد خیر column in this mode.
        Cmd_Kartex.Visible = True


    End Sub

    ''' <summary>
    ''' The rows are existing receipts. The receipt number column aliased رسید is what every batch
    ''' action on Panel_Vosol reads back through GetCheckedInGrid.
    ''' </summary>
    Sub SMA_Vosol_Ghabz()
        Dim xTxt As String

        Panel_Vosol.Visible = True
        Me.Width = 1100
        xTxt = "Select cast(0 As bit) As [انتخاب]"
        xTxt &= ",Code_K_Ghabz As [رسید]"
        xTxt &= ",Code_KH As [کد خیر]"
        xTxt &= ",dbo.Get_Name_KH(Code_KH) As [خیر]"
        xTxt &= ",dbo.Get_Name_KT(Code_KT) As [تحصیلدار]"
        xTxt &= ",Date_K_Ghabz As [تاریخ]"
        xTxt &= ",Babat As [بابت]"
        xTxt &= ",dbo.Get_Ghabz_Noe(BGN) As [وضعیت]"
        xTxt &= ",dbo.Get_Noe_Komak(Noe_Ghabz) As [نوع قبض]"
        xTxt &= ",dbo.Get_Name_HS(Code_HS) As [سرفصل]"
        xTxt &= ",Price As [مبلغ]"
        xTxt &= ",Matn_Mojadad As [مراجعه مجدد] "

        xTxt &= Custome_SMA("SMA_Vosol_Ghabz")


        xTxt &= " from " & Name_TMP_Data & " Order By Code_K_Ghabz"


        MSH.Initialize(xTxt, True, "10", "", "", 1, Nothing, "")

        MSH.Resize_Grid("50,50,50,100,100,70,100,70,70,70,100", "")
        MSH.Columns(0).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        MSH.ReadOnly(0) = False
        MSH.Columns(0).ActAsSelector = True

        ' Only the caption changes in this mode. CmdSave_Click opens Frm_K_G_Ghabz for the current
        ' row's receipt.
        CmdSave.Text = "اصلاح"
        Cmd_Kartex.Visible = True



    End Sub
    ''' <summary>
    ''' Lists collection boxes due to be emptied. The selected box codes are passed to
    ''' Frm_K_S_Sodor_Dtl on save.
    ''' </summary>
    Sub SMA_Sodor_Takhlie()
        Dim xTxt As String

        Me.Width = 1100
        xTxt = "Select cast(0 As bit) As [انتخاب]"
        xTxt &= ",Code_S As [کد صندوق]"
        xTxt &= ",Name_S + ' ' + Fame_S as [نام خیر] "
        xTxt &= ",Date_Max as [آخرین تخلیه] "
        xTxt &= ",Date_Next as [موعد تخلیه] "
        xTxt &= ",Tel  as [تلفن]"
        xTxt &= ",Mobile  as [همراه]"
        xTxt &= ",dbo.Get_Child(Code_SL_Masir) as [مسیر] "
        xTxt &= ",ADD_S as [آدرس] "
        xTxt &= ",dbo.Get_Modat(Modat) as [مدت] "
        xTxt &= Custome_SMA("SMA_Sodor_Takhlie")
        xTxt &= " from " & Name_TMP_Data & " Order By N_Radif"

        MSH.Initialize(xTxt, False, "", "", "", 1, Nothing, "")


        MSH.Resize_Grid("50,50,100,80,80,70,80,80,150,50", "")
        MSH.Columns(0).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        MSH.ReadOnly(0) = False
        MSH.Columns(0).ActAsSelector = True
        Cmd_Kartex.Visible = True


    End Sub
    ''' <summary>
    ''' Lists emptying slips joined to K_Sandogh for the box details. Column 1 holds Code_Takhlie,
    ''' which CmdSave_Click and cmdEdit_Click read by index.
    ''' </summary>
    Sub SMA_Vosol_Takhlie()
        Dim xTxt As String

        CmdSave.Text = "وصول"
        cmdEdit.Visible = True
        cmdPrint_T.Visible = True
        Cmd_OPR.Visible = True
        ' Places the extra print button just to the right of the exit button.
        cmdPrint_T.Left = CmdExit.Right + 50


        Me.Width = 1100
        xTxt = "Select  cast(0 as bit) as [انتخاب]"
        xTxt &= ",Code_Takhlie as [رسید]"
        xTxt &= ",Date_Sabt as [تاریخ]"
        xTxt &= ",S.Code_KH as [کد خیر]"
        xTxt &= ",T.Code_S as [کد صندوق]"
        xTxt &= ",Name_S + ' ' + Fame_S as [نام خیر]"
        xTxt &= ",dbo.Get_Modat(Modat) as [مدت]"
        xTxt &= ",dbo.Get_Child(Code_SL_Masir) as [مسیر]"
        xTxt &= ", dbo.Get_Name_KT(T.Code_KT) as  [تحصیلدار]"
        xTxt &= ",SN_Ghabz as [قبض] "

        xTxt &= ",dbo.Get_ADD(ADD_Code,ADD_Desc,0,0) as [آدرس]"
        xTxt &= ",S.Code_SS as [سریال]"


        xTxt &= ",dbo.Get_Child(Code_SL_Takhlie) as [عملیات]"


        xTxt &= Custome_SMA("SMA_Vosol_Takhlie")
        xTxt &= " from " & Name_TMP_Data & " T inner Join K_Sandogh S On T.Code_S = S.Code_S "

        MSH.Initialize(xTxt, False, "", "", "", 1, Nothing, "")
        MSH.Columns(0).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        MSH.ReadOnly(0) = False
        MSH.Columns(0).ActAsSelector = True

        ' These indexes count the check-box column as 0: 6 is مدت, 7 is مسیر, 8 is تحصیلدار, and
        ' 12 is عملیات. Adding or moving a column before them shifts which filters become
        ' drop-down lists.
        MSH.Columns(6).FilterEditType = Janus.Windows.GridEX.FilterEditType.DropDownList
        MSH.Columns(7).FilterEditType = Janus.Windows.GridEX.FilterEditType.DropDownList
        MSH.Columns(8).FilterEditType = Janus.Windows.GridEX.FilterEditType.DropDownList
        MSH.Columns(12).FilterEditType = Janus.Windows.GridEX.FilterEditType.DropDownList

        Cmd_Kartex.Visible = True


    End Sub

    ''' <summary>
    ''' The result of each branch is either a detail form's output code, a dialog it opens, or the
    ''' public list fields. Setting DialogResult closes the form only when it was shown as a dialog.
    ''' </summary>
    Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        Dim List_Checked As String
        Dim List_Checked_Count As Long

        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Sodor_Ghabz
                ' The code relies on the count argument being filled by this call. A comparison
                ' with Nothing in VB is true for an empty string too, so no ticked rows means an
                ' early exit.
                List_Checked = MSH.GetCheckedInGrid("کد خیر", List_Checked_Count)
                If List_Checked = Nothing Then Exit Sub

                Dim K_Daste As Long

                ' Only the constructor runs and the form is never shown. K_Daste can be above zero
                ' afterwards only if the constructor writes back to it.
                Dim frm As New Frm_K_G_Sodor_Dtl(Name_TMP_Data, List_Checked, K_Daste, Date_AZ, Date_TA, xSQL_Extra)
                If K_Daste > 0 Then
                    If E_Error.MDL_MsgBox("چاپ شود؟", ESH_Error.Noe_Msgbox.vbYesNoCancel) = MsgBoxResult.Yes Then
                        Call MDL_Report_K_Ghabz(Me, " AND K_Daste =" & K_Daste, True, "K_Ghabz")
                    End If
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                End If

            Case Enum_Noe_Sodor.Sodor_Takhlie
                List_Checked = MSH.GetCheckedInGrid("کد صندوق", List_Checked_Count)
                If List_Checked = Nothing Then Exit Sub

                Dim Code_Takhlie As Long
                ' Same pattern as above. Code_Takhlie must be written back by the constructor for
                ' the print prompt and the Yes result to happen.
                Dim frm As New Frm_K_S_Sodor_Dtl(Name_TMP_Data, List_Checked, Code_Takhlie, Date_TA)
                If Code_Takhlie > 0 Then
                    If E_Error.MDL_MsgBox("چاپ شود؟", ESH_Error.Noe_Msgbox.vbYesNoCancel) = MsgBoxResult.Yes Then
                        Call MDL_Report_Takhlie(Me, " AND Code_Takhlie > " & Code_Takhlie, "", "", "", "K_Takhlie", False)
                    End If
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                End If

            Case Enum_Noe_Sodor.Vosol_Takhlie
                If MSH.RowCount < 1 Then Exit Sub
                ' Index 1 is the رسید column built by SMA_Vosol_Takhlie. A value of 0 or an empty
                ' cell does nothing.
                If MSH.CurrentValue(1) > 0 Then
                    If E_User.Mdl_User_Edit = False Then Exit Sub
                    If MDL_Form_Load(Me, New Frm_K_Takhlie(MSH.CurrentValue(1), Frm_K_Takhlie.Enum_Noe_Takhlie.Vosol), True, True) = Windows.Forms.DialogResult.Yes Then SMA()
                End If
            Case Enum_Noe_Sodor.Vosol_Ghabz
                If MSH.RowCount < 1 Then Exit Sub
                If MSH.CurrentValue("رسید") > 0 Then
                    If E_User.Mdl_User_Edit = False Then Exit Sub
                    If MDL_Form_Load(Me, New Frm_K_G_Ghabz(MSH.CurrentValue("رسید")), True, True) = Windows.Forms.DialogResult.Yes Then SMA()
                End If


            ' The whole temporary source is saved, not ticked rows. The grid only has to be
            ' non-empty.
            Case Enum_Noe_Sodor.Madad_HG
                If MSH.RowCount < 1 Then Exit Sub
                If E_User.Mdl_User_New = False Then Exit Sub

                Dim Code_M_HG As Long

                Dim frm As New Frm_M_HG_Save(Name_TMP_Data, Code_M_HG, IS_Zero)
                If Code_M_HG > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.Yes

                End If
            ' The codes go back to the caller instead of being processed here.
            Case Enum_Noe_Sodor.Madad_Havale
                Dim xList As String
                xList = MSH.GetCheckedInGrid("کد پرونده", List_Checked_Count)
                If xList = Nothing Then Exit Sub
                List_Madad_Count = List_Checked_Count
                List_Madad_H = xList
                Me.DialogResult = Windows.Forms.DialogResult.Yes

        End Select
    End Sub

    ''' <summary>
    ''' Set by the second constructor. It is Nothing when the first constructor is used.
    ''' </summary>
    Dim xSQL_Extra As String
    ''' <summary>
    ''' Also handles TS_Mojadad and Cmd_OPR. The list is always read from the رسید column, which
    ''' exists in the Vosol_Ghabz, Madad_HG_Vosol and Vosol_Takhlie grids.
    ''' </summary>
    Private Sub cmdMojadad_Click(sender As Object, e As EventArgs) Handles cmdMojadad.Click, TS_Mojadad.Click, Cmd_OPR.Click
        Dim List_Checked_Count As Long
        Dim List_Checked As String
        List_Checked = MSH.GetCheckedInGrid("رسید", List_Checked_Count)
        If List_Checked_Count = 0 Then Exit Sub

        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Vosol_Ghabz

                ' Returning Nothing or an empty string cancels the action, because both compare
                ' equal to Nothing.
                Dim txt As String = E_Error.Input_Box("علت مراجعه مجدد؟", "وصول قبوش مشارکت", Nothing, False, True)
                If txt = Nothing Then Exit Sub


                If E_Error.MDL_MsgBox("تعداد " & List_Checked_Count & " قبض مراجعه مجدد ثبت شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) = MsgBoxResult.Yes Then

                    Dim xParam As ESH.Data.Databank.ESH_ParametrCollection = New ESH.Data.Databank.ESH_ParametrCollection
                    xParam.Add("@Matn_Mojadad", SqlDbType.VarChar, txt, False, 0)
                    ' The current date from MdlsDate is stored as text alongside the reason.
                    xParam.Add("@Date_Mojadad", SqlDbType.VarChar, MdlsDate.MeDate, False, 0)

                    ' The reason and date go in as parameters. The receipt list is spliced into
                    ' the IN clause, so it must be a comma-separated list of numbers.
                    If E_Data.ExecuteNonquery(Me, "Update K_Ghabz Set BGN = 2,Matn_Mojadad=@Matn_Mojadad,Date_Mojadad=@Date_Mojadad Where Code_K_Ghabz in(" & List_Checked & ")", CommandType.Text, xParam.Params, True, 0) Then SMA()


                End If

            Case Enum_Noe_Sodor.Madad_HG_Vosol

                ' Same flow as the Vosol_Ghabz branch, but the reason text is stored as
                ' Matn_Blocke on M_HG.
                Dim txt As String = E_Error.Input_Box("علت بلوکه کردن مستمری مددجو؟", "عملیات مستمری مددجویان", Nothing, False, True)
                If txt = Nothing Then Exit Sub

                If E_Error.MDL_MsgBox("تعداد " & List_Checked_Count & " فیش مستمری بلوکه شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) = MsgBoxResult.Yes Then

                    Dim xParam As ESH.Data.Databank.ESH_ParametrCollection = New ESH.Data.Databank.ESH_ParametrCollection
                    xParam.Add("@Matn_Blocke", SqlDbType.VarChar, txt, False, 0)

                    If E_Data.ExecuteNonquery(Me, "Update M_HG Set BGN = 2,Matn_Blocke=@Matn_Blocke Where Code_M_HG in(" & List_Checked & ")", CommandType.Text, xParam.Params, True, 0) Then
                        SMA()
                    End If
                End If

            Case Enum_Noe_Sodor.Vosol_Takhlie
                If E_User.Mdl_User_Edit = False Then Exit Sub
                If MDL_Form_Load(Me, New Frm_K_S_OPR(List_Checked, List_Checked_Count), False, True) = Windows.Forms.DialogResult.Yes Then SMA()
        End Select
    End Sub
    ''' <summary>
    ''' In Vosol_Ghabz mode this updates the status rather than deleting. Actual row removal is done
    ''' by Cmd_delete_Click.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click, TS_Delete.Click
        Dim List_Checked_Count As Long
        Dim List_Checked As String
        List_Checked = MSH.GetCheckedInGrid("رسید", List_Checked_Count)
        If List_Checked_Count = 0 Then Exit Sub

        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Vosol_Ghabz
                If E_Error.MDL_MsgBox("تعداد " & List_Checked_Count & " قبض عدم پرداخت ثبت شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) = MsgBoxResult.Yes Then

                    Dim xParam As ESH.Data.Databank.ESH_ParametrCollection = New ESH.Data.Databank.ESH_ParametrCollection
                    xParam.Add("@Date_Mojadad", SqlDbType.VarChar, MdlsDate.MeDate, False, 0)

                    If E_Data.ExecuteNonquery(Me, "Update K_Ghabz Set BGN = 10,Date_Mojadad=@Date_Mojadad Where Code_K_Ghabz in(" & List_Checked & ")", CommandType.Text, xParam.Params, True, 0) Then SMA()
                End If
            Case Enum_Noe_Sodor.Madad_HG_Vosol
                ' This forwards the click and passes e along. Cmd_delete_Click rereads the checked
                ' list and also checks delete permission.
                Cmd_delete_Click(Cmd_delete, e)
        End Select
    End Sub
    ''' <summary>
    ''' The filter prefix differs per report. M_HG rows are qualified with M., while the K_Ghabz
    ''' filter is unqualified.
    ''' </summary>
    Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim List_Checked_Count As Long
        Dim List_Checked As String
        List_Checked = MSH.GetCheckedInGrid("رسید", List_Checked_Count)
        If List_Checked = Nothing Then Exit Sub


        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Madad_HG_Vosol
                Call MDL_Report_M_HG(Me, True, "M_HG", "M_HG_DTL", " AND M.Code_M_HG in(" & List_Checked & ")")
            Case Enum_Noe_Sodor.Vosol_Ghabz
                Call MDL_Report_K_Ghabz(Me, " AND Code_K_Ghabz in(" & List_Checked & ")", True, "K_Ghabz")
        End Select

    End Sub
    ''' <summary>
    ''' Prints the ticked emptying slips. It reads from Name_TMP_Data rather than K_Takhlie.
    ''' </summary>
    Sub cmdPrint_T_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint_T.Click
        Dim List_Checked_Count As Long
        Dim List_Checked As String
        List_Checked = MSH.GetCheckedInGrid("رسید", List_Checked_Count)
        If List_Checked = Nothing Then Exit Sub
        ' This check only runs after a non-empty list was found. A list cannot come from an empty
        ' grid, so this line never changes the outcome.
        If MSH.RowCount = 0 Then Exit Sub

        Call MDL_Report_Takhlie(Me, " AND Code_Takhlie in(" & List_Checked & ")", "", "", "", Name_TMP_Data, True)


    End Sub
    ''' <summary>
    ''' The Case Else branch deletes from K_Takhlie for every other mode, Vosol_Takhlie included.
    ''' </summary>
    Private Sub Cmd_delete_Click(sender As Object, e As EventArgs) Handles Cmd_delete.Click
        Dim List_Checked_Count As Long
        Dim List_Checked As String
        List_Checked = MSH.GetCheckedInGrid("رسید", List_Checked_Count)
        If List_Checked_Count = 0 Then Exit Sub


        ' The permission check comes after the list is read but before any prompt. Without the
        ' right, the user sees no confirmation at all.
        If E_User.Mdl_User_Delete = False Then Exit Sub
        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Madad_HG_Vosol
                If E_Error.MDL_MsgBox("تعداد " & List_Checked_Count & " فیش مستمری حذف شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) = MsgBoxResult.Yes Then
                    If E_Data.ExecuteNonquery(Me, "Delete From M_HG Where Code_M_HG in(" & List_Checked & ")") Then
                        SMA()
                    End If
                    ' The log call sits outside the inner If, so it runs after a confirmed request
                    ' whether or not the delete reported success.
                    Call E_Public.User_Log_Group(ESH.Public.User.ZS_User_Log.Del, List_Checked, Me.Text)
                End If

            Case Enum_Noe_Sodor.Vosol_Ghabz
                If E_Error.MDL_MsgBox("تعداد " & List_Checked_Count & " قبض صادره حذف شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) = MsgBoxResult.Yes Then
                    If E_Data.ExecuteNonquery(Me, "Delete From K_Ghabz Where Code_K_Ghabz in(" & List_Checked & ")") Then

                        SMA()
                    End If
                    Call E_Public.User_Log_Group(ESH.Public.User.ZS_User_Log.Del, List_Checked, Me.Text)

                End If
            ' Reached from the Takhlie and Madad modes other than Madad_HG_Vosol. In those grids
            ' the رسید column holds Code_Takhlie only in Vosol_Takhlie mode.
            Case Else
                If E_Error.MDL_MsgBox("تعداد " & List_Checked_Count & " فیش تخلیه حذف شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) = MsgBoxResult.Yes Then
                    If E_Data.ExecuteNonquery(Me, "Delete From K_Takhlie Where Code_Takhlie in(" & List_Checked & ")") Then
                        SMA()
                    End If
                    Call E_Public.User_Log_Group(ESH.Public.User.ZS_User_Log.Del, List_Checked, Me.Text)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Always updates K_Ghabz, whatever Noe_Sodor is.
    ''' </summary>
    Private Sub cmdVosol_Click(sender As Object, e As EventArgs) Handles cmdVosol.Click
        Dim List_Checked_Count As Long
        Dim List_Checked As String
        List_Checked = MSH.GetCheckedInGrid("رسید", List_Checked_Count)
        If List_Checked_Count = 0 Then Exit Sub

        If E_Error.MDL_MsgBox("تعداد " & List_Checked_Count & " قبض اعلام وصول شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) = MsgBoxResult.Yes Then
            ' The date and user code are written into the SQL text as literals. The date is quoted
            ' and the user code is unquoted.
            If E_Data.ExecuteNonquery(Me, "Update K_Ghabz Set BGN = 9,Date_K_Ghabz_V ='" & MdlsDate.MeDate & "',Code_User_V=" & E_User.z_User.Code_User & " Where Code_K_Ghabz in(" & List_Checked & ")") Then
                SMA()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The total of the ticked مبلغ cells goes to the payment form. With amounts of 100 and 250
    ''' ticked, Sum_Naghd is 350.
    ''' </summary>
    Private Sub cmdNaghd_Click(sender As Object, e As EventArgs) Handles cmdNaghd.Click
        Dim List_Checked_Count As Long
        Dim List_Checked As String
        List_Checked = MSH.GetCheckedInGrid("رسید", List_Checked_Count)
        If List_Checked_Count = 0 Then Exit Sub
        Dim Sum_Naghd As Double
        Sum_Naghd = MSH.GetCheckedInGrid_SUM("مبلغ", List_Checked_Count)

        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Vosol_Ghabz
                Dim frm2 As Frm_K_Naghd = New Frm_K_Naghd(List_Checked, Sum_Naghd)

                If frm2.ShowDialog(MyBase.ParentForm) = Windows.Forms.DialogResult.Yes Then

                    Dim Matn_SMS As String, Noe_SMS As Integer
                    ' The message text comes from the first selected column. The code relies on
                    ' Noe_SMS being filled from the second.
                    Matn_SMS = E_Data.Find_Dual_Data(Me, "Select Matn_SMS,Noe_Send from SMS_Setting_Send Where IS_SMS = 1 AND BGN = 1 AND Noe_Form=" & Z_SH.Noe_SMA.K_Ghabz, Noe_SMS)
                    If Matn_SMS <> Nothing Then

                        ' Each run gets its own view name, so the SMS form reads only this batch.
                        Dim TMP_NAME_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                        ' Donors whose mobile number is three characters or shorter are left out.
                        ' Code_SMS2 carries the receipt number for each message.
                        Dim xSELECT = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan " _
& ",  K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Ghabz as Code_SMS2," & Z_SH.Noe_SMA.K_Ghabz _
& " as Noe_Form From K_Ghabz Inner Join K_Khayer K On K.Code_KH = K_Ghabz.Code_KH Where len(K.Mobile) > 3 AND Code_K_Ghabz in(" & List_Checked & ")"

                        ' The view has to exist before frm_SMS_All opens. On failure this Exit Sub
                        ' also skips the grid refresh and frm2.Dispose below.
                        If E_Data.ExecuteNonquery(Me, " Create View " & TMP_NAME_SMS & " AS " & xSELECT) = False Then Exit Sub

                        Call MDL_Form_Load(Me, New frm_SMS_All(TMP_NAME_SMS, MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Ghabz), Me.Text, Matn_SMS), True, True)
                        ' Runs only after the SMS form has closed. The view is still needed while
                        ' that form is open.
                        If E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_NAME_SMS) = False Then Exit Sub
                    End If
                    SMA()

                End If
                ' Disposed whether or not the payment was confirmed. This line is reached only
                ' when neither Exit Sub above was taken.
                frm2.Dispose()

            Case Enum_Noe_Sodor.Madad_HG_Vosol

                Dim frm As Frm_M_Naghd = New Frm_M_Naghd(List_Checked, Sum_Naghd)


                If frm.ShowDialog(MyBase.ParentForm) = Windows.Forms.DialogResult.Yes Then SMA()
        End Select

    End Sub
    ''' <summary>
    ''' Acts only while CmdSave is visible, so Madad_HG_Vosol, which hides it, never reacts. Modes
    ''' without a Case here also ignore double clicks.
    ''' </summary>
    Private Sub MSH_DoubleClick(sender As Object, e As EventArgs) Handles MSH.DoubleClick
        If CmdSave.Visible = True Then
            Select Case Noe_Sodor
                Case Enum_Noe_Sodor.Vosol_Takhlie
                    ' In Vosol_Takhlie mode a double click opens the edit form, not the collection
                    ' form behind CmdSave.
                    cmdEdit_Click(cmdEdit, Nothing)
                Case Enum_Noe_Sodor.Vosol_Ghabz
                    CmdSave_Click(CmdSave, Nothing)

            End Select
        End If

    End Sub
    ''' <summary>
    ''' Reads Code_Takhlie from column 1 the same way CmdSave_Click does, but opens Frm_K_Takhlie in
    ''' Edit_Sodor mode.
    ''' </summary>
    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        If MSH.RowCount < 1 Then Exit Sub
        If MSH.CurrentValue(1) > 0 Then
            If E_User.Mdl_User_Edit = False Then Exit Sub
            If MDL_Form_Load(Me, New Frm_K_Takhlie(MSH.CurrentValue(1), Frm_K_Takhlie.Enum_Noe_Takhlie.Edit_Sodor), True, True) = Windows.Forms.DialogResult.Yes Then SMA()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves two buttons. The sender's Name picks between a VoIP call and the contact
    ''' form.
    ''' </summary>
    Sub cmdVOIP_Click(sender As Object, e As EventArgs) Handles cmdVOIP.Click, Cmd_Tamas.Click
        ' Properties are read late-bound on the sender. Clicks from a hidden button are ignored.
        If sender.visible = False Then Exit Sub
        If MSH.RowCount <= 0 Then Exit Sub

        ' Despite its name, Code_KH holds a box code or a file code in the Takhlie and Madad
        ' modes. xNoe_Sma tells the callee which kind it is.
        Dim Code_KH As Long, xNoe_Sma As Z_SH.Noe_SMA
        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Sodor_Ghabz, Enum_Noe_Sodor.Vosol_Ghabz

                xNoe_Sma = Z_SH.Noe_SMA.K_Khayer
                Code_KH = MSH.CurrentValue("کد خیر")
            Case Enum_Noe_Sodor.Sodor_Takhlie, Enum_Noe_Sodor.Vosol_Takhlie
                xNoe_Sma = Z_SH.Noe_SMA.K_Sandogh
                Code_KH = MSH.CurrentValue("کد صندوق")
            ' Madad_HG hides the کد پرونده column but still reads it by name through CurrentValue.
            Case Enum_Noe_Sodor.Madad_HG, Enum_Noe_Sodor.Madad_HG_Vosol, Enum_Noe_Sodor.Madad_Havale
                xNoe_Sma = Z_SH.Noe_SMA.M_Madad
                Code_KH = MSH.CurrentValue("کد پرونده")
        End Select
        If sender.name = cmdVOIP.Name Then
            Call Mdls_Voip.Voip_Call(xNoe_Sma, Code_KH)
        Else
            Call MDL_Form_Load(Me, New Frm_R_Tamas(0, xNoe_Sma, Code_KH), True, True)
        End If
    End Sub

    ''' <summary>
    ''' Every branch looks up a donor except Madad_Havale, which opens the file list. Madad_HG and
    ''' Madad_HG_Vosol do nothing.
    ''' </summary>
    Private Sub Cmd_Kartex_Click(sender As Object, e As EventArgs) Handles Cmd_Kartex.Click
        If sender.visible = False Then Exit Sub
        If MSH.RowCount < 1 Then Exit Sub

        Select Case Noe_Sodor
            Case Enum_Noe_Sodor.Sodor_Ghabz, Enum_Noe_Sodor.Vosol_Ghabz
                K_List_Komak(Me, MSH.CurrentValue("کد خیر"))
            Case Enum_Noe_Sodor.Sodor_Takhlie, Enum_Noe_Sodor.Vosol_Takhlie
                ' Val turns a missing or non-numeric cell into 0 before the lookup. The box's
                ' owner code then drives the donor list.
                Dim Code_KH As Long = E_Data.Find_Data(Me, "Select Code_KH From K_Sandogh Where Code_S = " & Val(MSH.CurrentValue("کد صندوق")))
                K_List_Komak(Me, Code_KH)
            Case Enum_Noe_Sodor.Madad_Havale
                M_List_Komak(Me, MSH.CurrentValue("کد پرونده"))
        End Select
    End Sub
End Class
