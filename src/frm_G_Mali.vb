Imports ESH.Public

''' <summary>
''' The financial report: the accounts' entries (V_S_Mande) and their trial balance, from whose rows each
''' account's ledger opens with what was left before the first date; the accounting documents of the
''' cash aid (V_K_ACC) and of the goods (V_S_Faktor); the documents whose accounts or cheque dates are
''' wrong; and a chart of the payments (V_S_Maly). Each checked box applies where its source has the column.
''' </summary>
Public Class frm_G_Mali

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date2.Reset()
        Shobe_Report_Load(CHB_Shobe, Z_Shobe)
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Shobe.CheckedChanged
        Select Case sender.Name
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Hesab.Name : txt_Hesab.Enabled = sender.Checked
            Case CHB_Matn.Name : txt_Matn.Enabled = sender.Checked
            Case CHB_Shobe.Name : Z_Shobe.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>The checked conditions on a source, given its columns of date, branch, text and account (Nothing where it has none).</summary>
    Private Function Filter(ByVal Col_Date As String, ByVal Col_Shobe As String, ByVal Col_Matn As String, ByVal Col_Hesab As String) As String
        Dim SQL As String = ""
        If CHB_Date.Checked AndAlso Col_Date <> Nothing Then SQL &= " AND " & Col_Date & " Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Shobe.Checked AndAlso Col_Shobe <> Nothing Then SQL &= " AND " & Col_Shobe & " = " & Z_Shobe.Val_ID
        If CHB_Matn.Checked AndAlso Col_Matn <> Nothing Then SQL &= " AND " & Col_Matn & " Like N'%" & txt_Matn.Text.Replace("'", "''") & "%'"
        ' An account and the accounts under it: their codes begin with its code.
        If CHB_Hesab.Checked AndAlso Col_Hesab <> Nothing Then SQL &= " AND " & Col_Hesab & " Like '" & txt_Hesab.Text.Replace("'", "''") & "%'"
        Return SQL
    End Function

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, CmdReport_Taraz.Click, CmdReport_Naghd.Click, CmdReport_Faktor.Click, CmdReport_Error.Click, CmdReport_Khazane.Click, Cmd_Chart.Click
        Select Case sender.Name
            Case CmdReport_Naghd.Name
                MDL_Form_Load(Me, New Frm_Prv("V_K_ACC", Frm_Prv.Enum_Noe_Prv.S_Maly_Naghd, sender.Text, Nothing, Filter("Date_Komak", "Code_Shobe", "Matn", "ACC_1")), False, True)
                Exit Sub
            Case CmdReport_Faktor.Name
                MDL_Form_Load(Me, New Frm_Prv("V_S_Faktor", Frm_Prv.Enum_Noe_Prv.S_Maly_Faktor, sender.Text, Nothing, Filter("Date_Komak", Nothing, "Sharh_F", "Code_ACC")), False, True)
                Exit Sub
        End Select

        Dim Source As String, Key As String, Kind As Frm_Prv.Enum_Noe_Prv, SQL As String, SQL_Optional As String = Nothing
        Select Case sender.Name
            Case CmdReport_Taraz.Name
                ' The balance keeps every date: each account's ledger carries what was left before
                ' the first date (Maly_First_Date); the dates come as the optional filter.
                Source = "V_S_Mande" : Key = "Code_S" : Kind = Frm_Prv.Enum_Noe_Prv.S_Maly_Taraz
                SQL = Filter(Nothing, "Code_Shobe", "Matn_S", "Code_H")
                SQL_Optional = Filter("Date_S", Nothing, Nothing, Nothing)
                MDLS_Maly.Maly_First_Date = IIf(CHB_Date.Checked, Z_Date1.Text, Nothing)
            Case CmdReport_Error.Name
                Source = "V_S_Sarfasl_ERROR" : Key = "Code_Komak" : Kind = Frm_Prv.Enum_Noe_Prv.S_Sarfasl_ERROR
                SQL = Filter("Date_Komak", "Code_Shobe", "Matn", "Code_H")
            Case CmdReport_Khazane.Name
                Source = "V_S_Khazane_ERROR" : Key = "Code_S_Pardakht" : Kind = Frm_Prv.Enum_Noe_Prv.S_Khazane_ERROR
                SQL = Filter("Date_Komak", "Code_Shobe", Nothing, Nothing)
            Case Cmd_Chart.Name
                Source = "V_S_Maly" : Key = "Code_Komak" : Kind = Nothing
                SQL = Filter("Date_Komak", "Code_Shobe", "Matn", Nothing)
            Case Else
                Source = "V_S_Mande" : Key = "Code_S" : Kind = Frm_Prv.Enum_Noe_Prv.S_Maly_All
                SQL = Filter("Date_S", "Code_Shobe", "Matn_S", "Code_H")
        End Select

        Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select * from " & Source & " Where " & Key & " > 0 " & SQL) Then Exit Sub
        If sender.Name = Cmd_Chart.Name Then
            Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
            Dim SQL_Chart As String = " Create View " & TMP_Chart & " AS Select Price,Date_Komak as Date_Chart,Komak as [نوع سند],Name_Bed as [طرف اول],Name_Bes as [طرف دوم]"
            SQL_Chart &= ",dbo.Get_Name_Shobe(Code_Shobe) as [شعبه] From " & TMP_Table
            If E_Data.ExecuteNonquery(Me, SQL_Chart) Then
                Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, True, "ریال")
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
            End If
        Else
            MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Kind, sender.Text, Nothing, SQL_Optional), False, True)
        End If
        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
    End Sub

End Class
