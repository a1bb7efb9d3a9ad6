Imports ESH.Public
Imports ESH.SMS

''' <summary>The admissions' report (M_Paziresh): a filter per check box, the report, a chart and SMS.</summary>
Public Class Frm_G_Paziresh

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date2.Reset()
        CMB_Jensiat.SelectedIndex = 0
        Shobe_Report_Load(CHB_Shobe, Z_Shobe)
    End Sub

    ''' <summary>
    ''' Paziresh's filter check boxes all share this one handler, which matches on sender.Name and
    ''' enables only the inputs tied to the box that changed. Because sender is typed Object, .Name
    ''' and .Checked are read by late binding. A new filter box therefore needs both a Handles entry
    ''' and a Case here.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Mohaghegh.CheckedChanged, CHB_Sahm.CheckedChanged, CHB_Name.CheckedChanged, CHB_Meli.CheckedChanged, CHB_Jensiat.CheckedChanged, CHB_Shobe.CheckedChanged
        Select Case sender.Name
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Mohaghegh.Name : Z_List_Mohaghegh.Enabled = sender.Checked
            Case CHB_Sahm.Name : Z_List_Sahm.Enabled = sender.Checked
            Case CHB_Name.Name : txt_Name.Enabled = sender.Checked
            Case CHB_Meli.Name : txt_Meli.Enabled = sender.Checked
            Case CHB_Jensiat.Name : CMB_Jensiat.Enabled = sender.Checked
            Case CHB_Shobe.Name : Z_Shobe.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' The three buttons share this one handler. It builds the condition string once, creates one
    ''' view from it, then branches on the clicked button's Name. Each branch consumes the view and
    ''' passes its own extra views to Del_Filde. The branches differ only in what they do with the
    ''' view.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        Dim SQL As String = Filter_Shobe("M_Paziresh")
        ' Doubling every quote keeps a typed apostrophe inside the literal. Between is inclusive
        ' at both ends, and here it compares the date texts as strings.
        If CHB_Date.Checked Then SQL &= " AND M_Paziresh.Date_Paziresh Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Mohaghegh.Checked Then SQL &= " AND M_Paziresh.Code_SL_Mohageg In " & Z_List_Mohaghegh.ID
        If CHB_Sahm.Checked Then SQL &= " AND M_Paziresh.Code_SL_Sahm In " & Z_List_Sahm.ID
        ' The search text is matched against first name, a space, then last name. A search for "a
        ' b" therefore finds first name "a" with last name "b". The N prefix keeps the literal
        ' Unicode.
        If CHB_Name.Checked Then SQL &= " AND M_Paziresh.Name_Paziresh + ' ' + M_Paziresh.Fame_Paziresh Like N'%" & txt_Name.Text.Replace("'", "''") & "%'"
        If CHB_Meli.Checked Then SQL &= " AND M_Paziresh.Code_Meli Like '%" & txt_Meli.Text.Replace("'", "''") & "%'"
        ' The list's first item is "woman", stored as 0.
        If CHB_Jensiat.Checked Then SQL &= " AND M_Paziresh.IS_MAN = " & IIf(CMB_Jensiat.SelectedIndex = 1, 1, 0)
        ' Val_ID is appended bare, so the condition compares it as a number.
        If CHB_Shobe.Checked Then SQL &= " AND M_Paziresh.Code_Shobe = " & Z_Shobe.Val_ID

        Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' If creating the view fails, the Sub exits before any branch runs. No cleanup is needed
        ' in that case, because no view was made.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select M_Paziresh.* from M_Paziresh Where M_Paziresh.Code_Paziresh > 0 " & SQL) Then Exit Sub

        Select Case sender.Name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.M_Paziresh, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart view gives every row a Price of 0 and uses the admission date as the
                ' chart date. The bracketed names become the headings of the columns the chart
                ' groups by.
                Dim SQL_Chart As String = " Create View " & TMP_Chart & " AS Select 0 as Price,Date_Paziresh as Date_Chart"
                SQL_Chart &= ",dbo.Get_Child(Code_SL_Mohageg) as [محقق],dbo.Get_Child(Code_SL_Sahm) as [سهم],Case IS_MAN When 1 then N'مرد' else N'زن' end as [جنسیت]"
                SQL_Chart &= ",Left(Date_Tavalod,4) as [سال تولد],dbo.Get_Name_Shobe(Code_Shobe) as [شعبه] From " & TMP_Table
                If Not E_Data.ExecuteNonquery(Me, SQL_Chart) Then Exit Select
                Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, False, "نفر")
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
            Case cmdSMS.Name
                Dim TMP_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Onvan is picked from IS_MAN. Code_Paziresh is used as both Code_SMS and
                ' Code_SMS2. len(Mobile) > 3 drops empty and very short numbers, and NULL Mobile
                ' as well, since len(NULL) is NULL.
                Dim SQL_SMS As String = "Select Code_Paziresh as Code_SMS,Case IS_MAN When 1 then N'جناب آقای' else N'سرکار خانم' end as Onvan,Name_Paziresh + ' ' + Fame_Paziresh as Name_SMS,Mobile,Code_Paziresh as Code_SMS2," & CInt(Z_SH.Noe_SMA.M_Paziresh) & " as Noe_Form From " & TMP_Table & " Where len(Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_SMS & " AS " & SQL_SMS) Then Exit Select
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_SMS, My.Forms.MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.M_Paziresh), Nothing, Nothing), True, True)
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_SMS)
        End Select
        ' This runs after every branch, including one left by Exit Select.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
    End Sub

End Class
