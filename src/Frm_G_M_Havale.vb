''' <summary>
''' Lets the user set optional filters on M_Havale records and their detail lines, and turns the
''' checked ones into a SQL condition. It stores the matching rows in a temporary view and passes
''' that view to a preview report, a chart or an SMS form. Each filter checkbox enables its own
''' input controls, and CmdReport_Click reads only the inputs whose checkbox is checked. Each
''' temporary view that is created is passed to Del_Filde after use, and the detail view is passed
''' last.
''' </summary>
Public Class Frm_G_M_Havale

    ''' <summary>
    ''' Holds a SQL condition fragment, not a table. CmdReport_Click puts it directly after "Where
    ''' M_Havale.Code_MAH &gt; 0 ", so it must be Nothing, empty, or start with a conjunction such
    ''' as " AND ...". Nothing joins as an empty string with the VB &amp; operator.
    ''' </summary>
    Private TableName As String

    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.  
        Z_S_Kala.Code_Dore = -1
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        COM_Noe.SelectedIndex = 0
        COM_Report.SelectedIndex = 0
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()
        ' The tree lists only groups whose Code_A_T_Groh is above zero and adds a false bit column
        ' to every row. The selection is read back through ID() for the group filter in
        ' CmdReport_Click.
        Z_Select_Tree_Groh.Set_New("گروههای کالا" _
                            , "Select Distinct cast(0 as bit) as '...', Code_A_T_Groh as [کد],Name_A_T_Groh as [عنوان],Code_A_GH as GH from V_T_Groh " & _
                                " Where Code_A_T_Groh > 0 ")
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CHB_Groh.CheckedChanged, _
        CHB_Noe.CheckedChanged, _
        CHB_Hesab.CheckedChanged, _
        CHB_Fish.CheckedChanged, _
        CHB_Madad.CheckedChanged, _
        CHB_Contact.CheckedChanged, _
        CHB_Date.CheckedChanged, _
        CHB_Tahsildar.CheckedChanged, _
        CHB_Mojavez.CheckedChanged, _
        CHB_BABAT.CheckedChanged, _
        CHB_Tahvil.CheckedChanged

        ' Chooses the branch from the sender's late-bound Name, so one handler serves every
        ' checkbox. Each control's Enabled state mirrors Checked, but CmdReport_Click decides by
        ' Checked alone.
        Select Case sender.name
            Case CHB_Contact.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Mojavez.Name
                Z_Price_1.Enabled = sender.Checked
                Z_Price_2.Enabled = sender.Checked
                lblAz_KH.Enabled = sender.Checked
                lblTa_KH.Enabled = sender.Checked
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked
            Case CHB_Hesab.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblHesab_AZ.Enabled = sender.Checked
                lblHesab_Ta.Enabled = sender.Checked
            Case CHB_Tahsildar.Name
                Z_S_Anbar.Enabled = sender.Checked
            Case CHB_Madad.Name
                Z_S_Kala.Enabled = sender.Checked
            Case CHB_Fish.Name
                txtFish1.Enabled = sender.Checked
                txtFish2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked
            Case CHB_Noe.Name
                COM_Noe.Enabled = sender.Checked
            Case CHB_Groh.Name
                Z_Select_Tree_Groh.Enabled = sender.Checked
            Case CHB_BABAT.Name
                txt_BABAT.Enabled = sender.Checked
            Case CHB_Tahvil.Name
                Z_Date3.Enabled = sender.Checked
                Z_Date4.Enabled = sender.Checked
                lblaz7.Enabled = sender.Checked
                lblta7.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' Serves three buttons. Each builds the same filtered detail view, and the sender's Name then
    ''' picks which form uses it.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click

        Dim SQLSEL As String = TableName
        ' Numeric bounds go through Val, so non-numeric text becomes 0. For example, 12 and 40
        ' give " AND M_Havale.Code_MAH Between 12 AND 40". Between includes both ends, and a lower
        ' bound above the upper one matches no rows.
        If CHB_Contact.Checked Then SQLSEL &= " AND M_Havale.Code_MAH Between " & Val(txtCode1.Z_Val()) & " AND " & Val(txtCode2.Z_Val())
        ' Date text becomes a quoted literal with any single quotes doubled. The Date_Tahvil
        ' filter below is built the same way.
        If CHB_Date.Checked Then SQLSEL &= " AND M_Havale.Date_MAH Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        If CHB_Tahvil.Checked Then SQLSEL &= " AND M_Havale.Date_Tahvil Between '" & Replace(Z_Date3.Text, "'", "''") & "' AND '" & Replace(Z_Date4.Text, "'", "''") & "' "
        If CHB_Hesab.Checked Then SQLSEL &= " AND M_Havale.Code_HS Between " & Val(Z_Hesab1.ID) & " AND " & Val(Z_Hesab2.ID)
        If CHB_Tahsildar.Checked Then SQLSEL &= " AND M_Havale_DTL.Code_AN = " & Val(Z_S_Anbar.Val_ID())
        If CHB_Madad.Checked Then SQLSEL &= " AND M_Havale_DTL.Code_K = " & Val(Z_S_Kala.ID)
        If CHB_Mojavez.Checked Then SQLSEL &= " AND M_Havale_DTL.Price Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        If CHB_Fish.Checked Then SQLSEL &= " AND M_Havale_DTL.Num_F Between " & Val(txtFish1.Z_Val) & " AND " & Val(txtFish2.Z_Val)
        ' The zero-based position of the selected item is written straight into BGM, so the item
        ' order in COM_Noe must match the stored codes.
        If CHB_Noe.Checked Then SQLSEL &= " AND BGM = " & COM_Noe.SelectedIndex
        ' The text returned by ID() is used as the IN operand exactly as returned. V_T_Kala is
        ' joined in the view so that Code_A_T_Groh is available.
        If CHB_Groh.Checked Then SQLSEL &= " AND V_T_Kala.Code_A_T_Groh in " & Z_Select_Tree_Groh.ID()
        ' Matches the text anywhere in Sharh_K. An empty box gives '%%', which matches every
        ' non-null description.
        If CHB_BABAT.Checked Then SQLSEL &= " AND M_Havale_DTL.Sharh_K Like '%" & Replace(CStr(txt_BABAT.Value), "'", "''") & "%' "

        ' Gets a fresh temporary name on each click. If the view cannot be created, the method
        ' exits before any form opens and before any Del_Filde call.
        Dim TableName_DET As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' Distinct collapses duplicate rows from the joins. V_T_Kala is matched on both Code_K and
        ' Code_Dore, so an item row from another Code_Dore is not joined.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TableName_DET & " AS " & _
                                      "Select Distinct M_Havale.*,M_Havale_DTL.Code_Dore,ID_MAH,Code_AN,M_Havale_DTL.Code_K,Sharh_K,M_Havale_DTL.Code_VH,Num_F,Zarib,Price,Name_K,Name_M + ' ' + Fame_M as [Name_MA] " & _
                                      "from M_Havale " & _
                                      "inner Join M_Havale_DTL On M_Havale_DTL.Code_MAH = M_Havale.Code_MAH " & _
                                      "inner Join M_Afrad On M_Havale.Code_MA=M_Afrad.Code_MA  " & _
                                      "inner Join M_Madad On M_Afrad.Code_M=M_Madad.Code_M " & _
                                      "Inner Join V_T_Kala On M_Havale_DTL.Code_K=V_T_Kala.Code_K AND V_T_Kala.Code_Dore = M_Havale_DTL.Code_Dore  " & _
                                      "Where M_Havale.Code_MAH > 0 " & SQLSEL) Then Exit Sub

        Select Case sender.name
            Case CmdReport.Name
                ' Index 0 previews with the M_Havale layout and index 1 with M_Havale_Kala. Any
                ' other index opens nothing, but the detail view still reaches Del_Filde.
                Select Case COM_Report.SelectedIndex
                    Case 0
                        MDL_Form_Load(Me, New Frm_Prv(TableName_DET, Frm_Prv.Enum_Noe_Prv.M_Havale, Me.Text, Nothing, Nothing), False, True)
                    Case 1
                        MDL_Form_Load(Me, New Frm_Prv(TableName_DET, Frm_Prv.Enum_Noe_Prv.M_Havale_Kala, Me.Text, Nothing, Nothing), False, True)
                End Select

            Case Cmd_Chart.Name
                ' Builds a second view on top of the detail view. Price_Kol arrives through
                ' M_Havale.* and is cast to bigint as the chart value, Date_MAH supplies the date,
                ' and two columns label the account and the item group.
                Dim T1 As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                Dim SQLCR As String = " Create View " & T1 & " AS " & _
                    "Select cast(Price_Kol as bigint) as Price,Date_MAH as Date_Chart "
                SQLCR &= ",dbo.Get_Name_HS(Code_HS) as [سرفصل] "
                SQLCR &= ",AK.Name_A_T_Groh as [گروه] "
                SQLCR &= " From " & TableName_DET & " AS T "
                SQLCR &= " Inner Join V_T_Kala AK On T.Code_K= AK.Code_K"
                ' On failure, Exit Select skips the chart and this view's Del_Filde, but still
                ' reaches the final Del_Filde for the detail view.
                If Not E_Data.ExecuteNonquery(Me, SQLCR) Then Exit Select
                MDL_Chart_Load(Me, T1, True, "ریال")
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & T1) Then Exit Select

            Case cmdSMS.Name
                Dim T1 As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Picks distinct person and M_Havale rows whose mobile is longer than three
                ' characters. IS_Man 0 selects the first salutation and any other value the
                ' second, and 110 is written as Noe_Form.
                Dim SQLSEL1 As String = "Select Distinct MA.Code_MA as Code_SMS," & _
                        "Case IS_Man When 0 then 'سرکار خانم' else 'جناب آقای' end as Onvan , " & _
                        " MA.Name_M + ' ' + MA.Fame_M as Name_SMS, M.Mobile_M  as Mobile,Code_MAH as Code_SMS2," & 110 & "  as Noe_Form " & _
                        "From " & TableName_DET & "  M_Havale " & _
                        "Inner Join M_Afrad MA On MA.Code_MA = M_Havale.Code_MA " & _
                        "Inner Join M_Madad M On MA.Code_M = M.Code_M " & _
                        "Where len(M.Mobile_M) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & T1 & " AS " & SQLSEL1) Then Exit Select
                Dim MyList As ESH.Public.Magic_SMS() = MDL_SMS_Set_List(Z_SH.Noe_SMA.M_Havale)
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(T1, MdiMainForm.Z_SMS1, MyList, Nothing, Nothing), True, True)
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & T1) Then Exit Select

        End Select

        ' Runs whichever button or branch ran, and its result is not acted on.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TableName_DET) Then
        End If

    End Sub
End Class
