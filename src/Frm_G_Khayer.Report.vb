Imports ESH.Public
Imports ESH.SMS

''' <summary>
''' The donors' report and, with IS_Filter, the donor filter of the receipts, boxes and orphan sponsors:
''' each checked box adds its condition on K_Khayer to SQL_Filter (" AND ..." after a Where that can see
''' K_Khayer), which the caller reads after OK. The report buttons hand the same filter to their forms.
''' محل آشنایی، نوع همکاری، تمایل به پیامک، شیوه ترجیحی تماس and کد عضویت have no column in K_Khayer, so
''' their boxes only enable their fields.
''' </summary>
Partial Public Class Frm_G_Khayer

    ''' <summary>
    ''' IS_Filter is true when the form serves as a filter dialog. In that case, the first button
    ''' only hands SQL_Filter back to the caller.
    ''' </summary>
    Private IS_Filter As Boolean

    ''' <summary>
    ''' InitializeComponent has to run first, because every following line sets the form's controls.
    ''' </summary>
    Public Sub New(Optional ByVal IS_Filter As Boolean = False, Optional ByVal Noe_Khayer As Z_SH.Noe_SMA = Z_SH.Noe_SMA.K_Khayer)
        InitializeComponent()
        Me.IS_Filter = IS_Filter
        ' Z_Costume1 is loaded before Filter_SQL runs at the end of the constructor, since
        ' Filter_SQL appends Z_Costume1.SQL_Report().
        Z_Costume1.Z_Costume_Load(True)
        Z_Khayerin.Noe_Form = Noe_Khayer
        ' The combo boxes start on their first item, so the mappings in Filter_SQL always read a
        ' valid index once their boxes are checked.
        CMB_BGN.SelectedIndex = 0
        CMB_KM.SelectedIndex = 0
        CMB_IS_SMS.SelectedIndex = 0
        CMB_Modat_K.SelectedIndex = 0
        For Each D As Z_Date In New Z_Date() {Z_Date_Ta_D1, Z_Date_Ta_D2, Z_Date_Ta_D3, Z_Date_Ta_D4, Z_Date_Ta_BGN, Z_Mah_2}
            D.Reset()
        Next
        ' Each tree is given a title and a query that returns a bit column, a code, a title and a
        ' GH code. The tree's ID is later placed directly after In.
        Z_Select_Tree_ADD.Set_New("آدرسها", "Select Distinct cast(0 as bit) as '...', Code_ST_ADD as [کد],Name_ST_ADD as [عنوان],Code_ST_GH as GH from ST_ADD Where Code_ST_ADD > 0 ")
        Z_Select_Tree_Groh.Set_New("گروهها", "Select Distinct cast(0 as bit) as '...', Code_K_Groh as [کد],Name_K_Groh as [عنوان],Code_K_GH as GH from K_Groh Where Code_K_Groh > 0 ")
        ' In filter mode the first button is retitled, and the chart, SMS, email and GR_Other
        ' controls are hidden.
        If IS_Filter Then
            CmdReport.Text = "انتخاب"
            GR_Other.Visible = False
            Cmd_Chart.Visible = False
            Cmd_Chart2.Visible = False
            cmdSMS.Visible = False
            cmdEmail.Visible = False
        End If
        ' Until the user chooses, the callers count and read the active donors of the user's branch.
        SQL_Filter = Filter_SQL()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Shobe_Report_Load(CHB_Shobe, Z_Shobe)
    End Sub

    ''' <summary>
    ''' A single handler serves every condition box, each enabling only its own fields. Range boxes
    ''' also enable both of their labels.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_ADD.CheckedChanged, CHB_C_BGN.CheckedChanged, CHB_C_KM.CheckedChanged, CHB_C_Shive.CheckedChanged, CHB_Code_KH.CheckedChanged, CHB_Code_KHM.CheckedChanged, CHB_D1.CheckedChanged, CHB_D2.CheckedChanged, CHB_D3.CheckedChanged, CHB_D4.CheckedChanged, CHB_D_BGN.CheckedChanged, CHB_Eftekhar.CheckedChanged, CHB_Elat_BGN.CheckedChanged, CHB_Groh.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_IS_SMS.CheckedChanged, CHB_Jop.CheckedChanged, CHB_Khayerin.CheckedChanged, CHB_Mah.CheckedChanged, CHB_Masir.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Matn_BGN.CheckedChanged, CHB_Moaref.CheckedChanged, CHB_Mohal.CheckedChanged, CHB_Onvan.CheckedChanged, CHB_Price.CheckedChanged, CHB_Radif.CheckedChanged, CHB_Shobe.CheckedChanged, CHB_Tahsilat.CheckedChanged, CHB_Tamas.CheckedChanged
        Dim Fields() As Control
        Select Case sender.Name
            Case CHB_Khayerin.Name : Fields = {Z_Khayerin}
            Case CHB_Onvan.Name : Fields = {Z_List_Onvan}
            Case CHB_Masir.Name : Fields = {Z_List_Masir}
            Case CHB_Groh.Name : Fields = {Z_Select_Tree_Groh}
            Case CHB_Shobe.Name : Fields = {Z_Shobe}
            Case CHB_ADD.Name : Fields = {Z_Select_Tree_ADD}
            Case CHB_Jop.Name : Fields = {Z_List_Jop}
            Case CHB_Tahsilat.Name : Fields = {Z_List_Tahsilat}
            Case CHB_Moaref.Name : Fields = {Z_List_Moaref}
            Case CHB_Mohal.Name : Fields = {Z_Mohal}
            Case CHB_Eftekhar.Name : Fields = {Z_List_Eftekhar}
            Case CHB_Tamas.Name : Fields = {Z_List_Tamas}
            Case CHB_Elat_BGN.Name : Fields = {Z_List_BGN}
            Case CHB_C_BGN.Name : Fields = {CMB_BGN}
            Case CHB_C_KM.Name : Fields = {CMB_KM}
            Case CHB_IS_SMS.Name : Fields = {CMB_IS_SMS}
            Case CHB_C_Shive.Name : Fields = {CMB_Modat_K}
            Case CHB_Matn.Name : Fields = {txt_Matn}
            Case CHB_Matn_BGN.Name : Fields = {txt_Matn_BGN}
            Case CHB_D1.Name : Fields = {Z_Date_Az_D1, Z_Date_Ta_D1, lblaz_D1, lblta_D1}
            Case CHB_D2.Name : Fields = {Z_Date_Az_D2, Z_Date_Ta_D2, lblaz_D2, lblta_D2}
            Case CHB_D3.Name : Fields = {Z_Date_Az_D3, Z_Date_Ta_D3, lblaz_D3, lblta_D3}
            Case CHB_D4.Name : Fields = {Z_Date_Az_D4, Z_Date_Ta_D4, lblaz_D4, lblta_D4}
            Case CHB_D_BGN.Name : Fields = {Z_Date_Az_BGN, Z_Date_Ta_BGN, lblaz_D_BGN, lblTa_D_BGN}
            Case CHB_Mah.Name : Fields = {Z_Mah_1, Z_Mah_2, lblaz_mah, lblTa_Mah}
            Case CHB_Code_KH.Name : Fields = {txt_Code_KH1, txt_Code_KH2, lblaz_Code_KH, lblTa_Code_KH}
            Case CHB_Code_KHM.Name : Fields = {txtCode_KHM1, txtCode_KHM2, lblaz_KM, lblTa_KM}
            Case CHB_Hesab.Name : Fields = {Z_Hesab_K1, Z_Hesab_K2, lblaz_Hesab, lblTa_Hesab}
            Case CHB_Price.Name : Fields = {Z_Price_1, Z_Price_2, lblaz_Price, lblTa_Price}
            ' Case Else covers CHB_Radif, the only handled box not named above.
            Case Else : Fields = {txtRadif1, txtRadif2, lblaz_Radif, lblTa_Radif}
        End Select
        For Each X As Control In Fields
            X.Enabled = sender.Checked
        Next
    End Sub

    ''' <summary>The conditions of the checked boxes on K_Khayer, each beginning with " AND".</summary>
    Private Function Filter_SQL() As String
        ' The branch filter comes first, and every condition after it begins with " AND". The
        ' caller places the whole string after a Where that can see K_Khayer.
        Dim SQL As String = Filter_Shobe("K_Khayer")
        If CHB_Khayerin.Checked Then SQL &= " AND K_Khayer.Code_KH = " & Z_Khayerin.Val_ID
        ' The code range includes both ends: 100 to 250 keeps codes 100 through 250. If the first
        ' bound is larger than the second, no donor is kept.
        If CHB_Code_KH.Checked Then SQL &= " AND K_Khayer.Code_KH Between " & Val(txt_Code_KH1.Z_Val) & " AND " & Val(txt_Code_KH2.Z_Val)
        If CHB_Onvan.Checked Then SQL &= " AND K_Khayer.Code_SL_Onvan In " & Z_List_Onvan.ID
        If CHB_Masir.Checked Then SQL &= " AND K_Khayer.Code_SL_Masir In " & Z_List_Masir.ID
        If CHB_Jop.Checked Then SQL &= " AND K_Khayer.Code_SL_Jop In " & Z_List_Jop.ID
        If CHB_Tahsilat.Checked Then SQL &= " AND K_Khayer.Code_SL_Tahsilat In " & Z_List_Tahsilat.ID
        If CHB_Moaref.Checked Then SQL &= " AND K_Khayer.Code_SL_Moaref In " & Z_List_Moaref.ID
        If CHB_Elat_BGN.Checked Then SQL &= " AND K_Khayer.Code_SL_BGN In " & Z_List_BGN.ID
        If CHB_Groh.Checked Then SQL &= " AND K_Khayer.Code_K_Groh In " & Z_Select_Tree_Groh.ID
        If CHB_ADD.Checked Then SQL &= " AND K_Khayer.ADD_Code In " & Z_Select_Tree_ADD.ID
        If CHB_Shobe.Checked Then SQL &= " AND K_Khayer.Code_Shobe = " & Z_Shobe.Val_ID
        ' The first item is the active donors (BGN = 1), the second the archived ones.
        If CHB_C_BGN.Checked Then SQL &= " AND K_Khayer.BGN " & IIf(CMB_BGN.SelectedIndex = 0, "= 1", "> 1")
        ' The second item of CMB_KM keeps IS_K = 1, and any other item keeps IS_K = 0.
        If CHB_C_KM.Checked Then SQL &= " AND K_Khayer.IS_K = " & IIf(CMB_KM.SelectedIndex = 1, 1, 0)
        If CHB_C_Shive.Checked Then SQL &= " AND K_Khayer.Modat_K = " & CMB_Modat_K.Modat
        If CHB_Price.Checked Then SQL &= " AND K_Khayer.Price_K Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        ' The account bounds come from Val_ID and are placed unquoted, so they must be numbers.
        If CHB_Hesab.Checked Then SQL &= " AND K_Khayer.Code_HS_K Between " & Z_Hesab_K1.Val_ID & " AND " & Z_Hesab_K2.Val_ID
        If CHB_Radif.Checked Then SQL &= " AND K_Khayer.Radif Between " & Val(txtRadif1.Z_Val) & " AND " & Val(txtRadif2.Z_Val)
        ' Each date range compares the stored text with the two typed dates, both ends included.
        If CHB_D1.Checked Then SQL &= " AND K_Khayer.Date_KH Between '" & Z_Date_Az_D1.Text.Replace("'", "''") & "' AND '" & Z_Date_Ta_D1.Text.Replace("'", "''") & "' "
        If CHB_D2.Checked Then SQL &= " AND K_Khayer.Date_KH_Start Between '" & Z_Date_Az_D2.Text.Replace("'", "''") & "' AND '" & Z_Date_Ta_D2.Text.Replace("'", "''") & "' "
        If CHB_D3.Checked Then SQL &= " AND K_Khayer.Date_Kh_Tavalod Between '" & Z_Date_Az_D3.Text.Replace("'", "''") & "' AND '" & Z_Date_Ta_D3.Text.Replace("'", "''") & "' "
        If CHB_D4.Checked Then SQL &= " AND K_Khayer.Date_KM Between '" & Z_Date_Az_D4.Text.Replace("'", "''") & "' AND '" & Z_Date_Ta_D4.Text.Replace("'", "''") & "' "
        If CHB_D_BGN.Checked Then SQL &= " AND K_Khayer.Date_BGN Between '" & Z_Date_Az_BGN.Text.Replace("'", "''") & "' AND '" & Z_Date_Ta_BGN.Text.Replace("'", "''") & "' "
        ' The month and day of birth, whatever the year: 1360/05/10 falls between 1400/05/01 and 1400/05/31.
        If CHB_Mah.Checked Then SQL &= " AND Right(K_Khayer.Date_Kh_Tavalod,5) Between '" & Strings.Right(Z_Mah_1.Text, 5) & "' AND '" & Strings.Right(Z_Mah_2.Text, 5) & "' "
        ' The note filters match their text anywhere in the field. Quotes are doubled so the
        ' literal isn't cut short.
        If CHB_Matn.Checked Then SQL &= " AND K_Khayer.Matn_KH Like N'%" & txt_Matn.Text.Replace("'", "''") & "%'"
        If CHB_Matn_BGN.Checked Then SQL &= " AND K_Khayer.Matn_BGN Like N'%" & txt_Matn_BGN.Text.Replace("'", "''") & "%'"
        ' The conditions on the user's own columns are appended last, after all the fixed ones.
        Return SQL & Z_Costume1.SQL_Report()
    End Function

    ''' <summary>
    ''' In the filter dialog the first button returns the filter. Otherwise each button opens its report
    ''' form with the donors' conditions, or reports on the view of the chosen donors.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, Cmd_Chart2.Click, cmdSMS.Click, cmdEmail.Click, CmdReport_GIS.Click, CmdReport_Komak.Click, CmdReport_Naghd.Click, CmdReport_Havale.Click, CmdReport_Tahod.Click, CmdReport_Tahod_M.Click, CmdReport_Ghabz.Click, CmdReport_Taj.Click, CmdReport_Zebh.Click, cmdReport_Khadamat.Click, cmdReport_Tamas.Click
        ' The Try covers every branch, so any exception goes to Error_Box instead of leaving the
        ' handler.
        Try
            Dim SQL As String = Filter_SQL()
            ' In filter mode, any button that reaches this point stores the filter and closes the
            ' dialog with OK. No view is created.
            If IS_Filter Then
                SQL_Filter = SQL
                DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
            End If
            Select Case sender.Name
                ' These report forms receive the donor conditions and build their own views, so
                ' the handler ends before making TMP_Table.
                Case CmdReport_Komak.Name : MDL_Form_Load(Me, New Frm_G_Komak(Me, SQL), True) : Exit Sub
                Case CmdReport_Naghd.Name : MDL_Form_Load(Me, New Frm_G_Naghd(SQL), True) : Exit Sub
                Case CmdReport_Havale.Name : MDL_Form_Load(Me, New Frm_G_Havale(SQL), True) : Exit Sub
                Case CmdReport_Tahod.Name : MDL_Form_Load(Me, New Frm_G_Tahod(SQL), True) : Exit Sub
                Case CmdReport_Tahod_M.Name : MDL_Form_Load(Me, New Frm_G_Tahod_M(SQL), True) : Exit Sub
                Case CmdReport_Ghabz.Name : MDL_Form_Load(Me, New Frm_G_K_Ghabz(SQL), True) : Exit Sub
                Case CmdReport_Taj.Name : MDL_Form_Load(Me, New Frm_G_K_Taj(SQL), True) : Exit Sub
                Case CmdReport_Zebh.Name : MDL_Form_Load(Me, New Frm_G_K_Zebh(SQL), True) : Exit Sub
                Case cmdReport_Tamas.Name : MDL_Form_Load(Me, New Frm_G_Tamas(Z_SH.Noe_SMA.K_Khayer, SQL), True) : Exit Sub
                Case cmdReport_Khadamat.Name
                    ' Services are joined to K_Khayer so that the donor conditions apply to them.
                    ' This view is dropped after its preview, and the handler ends there.
                    Dim TMP_KHD As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
                    If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_KHD & " AS Select S_Khadamat.* from S_Khadamat inner Join K_Khayer On S_Khadamat.Code_KH=K_Khayer.Code_KH Where Code_KHD > 0 " & SQL) Then Exit Sub
                    MDL_Form_Load(Me, New Frm_Prv(TMP_KHD, Frm_Prv.Enum_Noe_Prv.K_Khadamat, cmdReport_Khadamat.Text, Nothing, Nothing), False, True)
                    E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_KHD)
                    Exit Sub
            End Select

            Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
            ' TMP_Table holds the chosen donors. The remaining branches all read it, and it is
            ' dropped at the end of the Try.
            If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select K_Khayer.* from K_Khayer Where K_Khayer.Code_KH > 0 " & SQL) Then Exit Sub
            ' The groups of both charts: the donors' lists, their places and dates.
            Dim Groups As String = ",dbo.Get_Child(K.Code_SL_Onvan) as [عنوان],dbo.Get_Child(K.Code_SL_Masir) as [مسیر],dbo.Get_Child(K.Code_SL_Jop) as [شغل]" &
                ",dbo.Get_Child(K.Code_SL_Tahsilat) as [تحصیلات],dbo.Get_Child(K.Code_SL_Moaref) as [معرف],dbo.Get_K_Groh(K.Code_K_Groh) as [گروه]" &
                ",dbo.Get_ADD(K.ADD_Code,'',0,0) as [آدرس],dbo.Get_Name_HS(K.Code_HS_K) as [درآمد],dbo.Get_Name_Shobe(K.Code_Shobe) as [شعبه]" &
                ",dbo.Get_Child(K.Code_SL_BGN) as [علت بایگانی],Left(K.Date_KH,4) as [سال ثبت],Left(K.Date_KH_Start,4) as [سال شروع همکاری],Left(K.Date_Kh_Tavalod,4) as [سال تولد]"
            Select Case sender.Name
                Case CmdReport.Name
                    MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.K_Khayerin, Me.Text, Nothing, Nothing), False, True)
                Case Cmd_Chart.Name, Cmd_Chart2.Name
                    Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                    Dim SQL_Chart As String
                    If sender.Name = Cmd_Chart.Name Then
                        ' The donor chart counts donors. Price is 0, with one row per donor dated
                        ' by its registration date.
                        SQL_Chart = "Select 0 as Price,K.Date_KH as Date_Chart" & Groups & " From " & TMP_Table & " AS K"
                    Else
                        ' The rial chart: the donors' aid of every kind (V_K_Komak).
                        SQL_Chart = "Select cast(V.Price as bigint) as Price,V.Date_Komak as Date_Chart,V.Komak as [نوع کمک]" & Groups & " From V_K_Komak V Inner Join " & TMP_Table & " AS K On V.Code_KH = K.Code_KH"
                    End If
                    ' If the chart view fails, only the chart is skipped. TMP_Table is still
                    ' dropped after the Select.
                    If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Chart & " AS " & SQL_Chart) Then Exit Select
                    ' The aid chart gets True and the currency unit. The donor chart gets False
                    ' and a count unit.
                    Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, sender.Name = Cmd_Chart2.Name, IIf(sender.Name = Cmd_Chart2.Name, "ریال", "خیر"))
                    E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
                Case cmdSMS.Name
                    Dim TMP_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                    ' Only donors whose Mobile is longer than three characters are sent. Both
                    ' Code_SMS and Code_SMS2 carry the donor code.
                    Dim SQL_SMS As String = "Select Code_KH as Code_SMS,dbo.Get_Child(Code_SL_Onvan) as Onvan,Name_KH + ' ' + Fame_KH as Name_SMS,Mobile,Code_KH as Code_SMS2," & CInt(Z_SH.Noe_SMA.K_Khayer) & " as Noe_Form From " & TMP_Table & " Where len(Mobile) > 3 "
                    If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_SMS & " AS " & SQL_SMS) Then Exit Select
                    MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_SMS, My.Forms.MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Khayer), Nothing, Nothing), True, True)
                    E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_SMS)
                Case cmdEmail.Name
                    ' One message to the addresses of the chosen donors, as the lists send theirs.
                    Dim DT As New DataTable
                    ' If the read fails, no message is opened, and the view is still dropped after
                    ' the Select.
                    If Not E_Data.Open_Data(Me, DT, "Select Email_KH From " & TMP_Table & " Where len(Email_KH) > 3", True) Then Exit Select
                    ' Strto starts as Nothing, and each address after the first is prefixed with
                    ' ";" and a line break. Two addresses A and B become A;, a line break, then B.
                    ' With no rows, Strto stays Nothing.
                    Dim Strto As String = Nothing
                    For i As Integer = 0 To DT.Rows.Count - 1
                        Strto &= IIf(i = 0, "", ";" & vbCrLf) & DT.Rows(i).Item(0).ToString
                    Next
                    MdiMainForm.Z_Email1.Send_One(Me, Strto, Nothing, Nothing, Nothing)
                Case CmdReport_GIS.Name
                    ' The map receives the condition for points on layer 2 whose Code_Point is one
                    ' of the chosen donors' codes.
                    MDL_Map.Map_Form_Show(Me, True, Nothing, " AND Noe_Layer = 2 AND Code_Point In (Select Code_KH From " & TMP_Table & ")")
            End Select
            E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
        Catch ex As Exception
            ' Failures are shown through Error_Box. A view created before the failure is not
            ' dropped on this path.
            E_Error.Error_Box(ex, Me, True)
        End Try
    End Sub

End Class
