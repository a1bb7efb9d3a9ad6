''' <summary>
''' Lets the user choose any mix of optional filters over User_Opr rows and show the matching rows
''' in a preview form. The filters are user code range, operation code range, date range, time
''' range, text match and operation type. A shared checkbox handler enables only the inputs of
''' checked filters. The report button turns each checked filter into an AND clause and creates a
''' view from them. It then opens Frm_Prv on that view and runs Del_Filde with the same name.
''' </summary>
Public Class Frm_ST_G_User

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts the form with the first report type selected and both date controls reset.
        CMB_Report.SelectedIndex = 0
        '------------------------------------------------------
        Z_Date1.Reset()
        Z_Date2.Reset()
        '------------------------------------------------------
    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Delete.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Saat.CheckedChanged, CHB_USER.CheckedChanged, CHB_Matn.CheckedChanged
        ' One handler serves all six checkboxes, and the sender's Name picks which input group
        ' follows its Checked state.
        Select Case sender.name
            Case CHB_USER.Name
                Z_SH1.Enabled = sender.Checked
                Z_SH2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked

            Case CHB_Delete.Name
                TxTCode1.Enabled = sender.Checked
                TxTCode2.Enabled = sender.Checked
                lblAzP.Enabled = sender.Checked
                lblTaP.Enabled = sender.Checked


            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz2.Enabled = sender.Checked
                lblTa2.Enabled = sender.Checked

            Case CHB_Saat.Name
                MaskedTextBox1.Enabled = sender.Checked
                MaskedTextBox2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked

            Case CHB_Noe.Name
                CMB_Report.Enabled = sender.Checked

            Case CHB_Matn.Name
                txt_Text.Enabled = sender.Checked

        End Select

    End Sub
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click
        Dim CodeWh As String = ""
        ' Val turns non-numeric text into 0, so "5" to "abc" becomes Between 5 AND 0, which
        ' matches no rows.
        If CHB_USER.Checked = True Then CodeWh &= " AND User_Opr.Code_User Between " & Val(Z_SH1.ID) & " AND " & Val(Z_SH2.ID) & " "
        If CHB_Delete.Checked = True Then CodeWh &= " AND User_Opr.Code_SU Between " & Val(TxTCode1.Text) & " AND " & Val(TxTCode2.Text) & " "
        ' Doubling single quotes keeps the dates and the search text inside their SQL literals.
        If CHB_Date.Checked = True Then CodeWh &= " AND DTF Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        If CHB_Saat.Checked = True Then CodeWh &= " AND CONVERT(varchar(5), Time_SU, 14) Between '" & MaskedTextBox1.Text & "' AND '" & MaskedTextBox2.Text & "' "
        If CHB_Matn.Checked = True Then CodeWh &= " AND Matn_SU like '%" & Replace(txt_Text.Text, "'", "''") & "%'"
        ' Compares against the combo's zero-based index, so the item order must match the stored
        ' Noe_SU values.
        If CHB_Noe.Checked = True Then CodeWh &= " AND User_Opr.Noe_SU = " & CMB_Report.SelectedIndex
        '-----------------------------------------------------------------------------------------------------------------------------------------
        Dim TName As String = E_Public.Get_TMP_Name("ST_Rpt_", False)
        Select Case sender.name
            Case CmdReport.Name
                ' The fixed Code_User > 0 condition lets every appended clause begin with AND, and
                ' a failed create exits before the preview opens.
                If Not E_Data.ExecuteNonquery(Me, " Create View " + TName + " AS SELECT * From User_Opr Where Code_User > 0 " + CodeWh) Then Exit Sub
        End Select
        MDL_Form_Load(Me, New Frm_Prv(TName, Frm_Prv.Enum_Noe_Prv.K_Users, "گزارش كاربران", Nothing, Nothing), False, True)
        ' Del_Filde gets the same view name, and its result is ignored.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " + TName) Then
        End If
    End Sub
End Class
