''' <summary>
''' Gathers voucher filters (account range, date range, code range, receipt range and voucher
''' types), each range switched on by its own check box, and passes them on for archiving. Either
''' button builds an SQL condition fragment from the active filters. The report button first shows
''' that fragment in a preview dialog and goes on only if the dialog returns Yes. The raw filter
''' values then go to MDL_Khayerin.K_Sanad_BGN, and on success the form shows a message and disposes
''' itself.
''' </summary>
Public Class Frm_K_Sanad

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Z_Date_Az_D1.Reset()
        Z_Date_Ta_D1.Reset()

    End Sub


    ''' <summary>
    ''' One handler serves all four range check boxes: it matches the sender by name and enables or
    ''' disables that filter's two inputs and two labels to follow its checked state.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CHB_Radif.CheckedChanged, CHB_Ghabz.CheckedChanged, CHB_Code.CheckedChanged, CHB_D1.CheckedChanged
        Select Case sender.name
            Case CHB_Radif.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblaz_Radif.Enabled = sender.Checked
                lblTa_Radif.Enabled = sender.Checked
            Case CHB_D1.Name
                Z_Date_Az_D1.Enabled = sender.Checked
                Z_Date_Ta_D1.Enabled = sender.Checked
                lblaz_D1.Enabled = sender.Checked
                lblta_D1.Enabled = sender.Checked
            Case CHB_Code.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
                lblAz_Resid.Enabled = sender.Checked
                lblTa_Resid.Enabled = sender.Checked
            Case CHB_Ghabz.Name
                txtGhabz1.Enabled = sender.Checked
                txtGhabz2.Enabled = sender.Checked
                lblaz_GHabz.Enabled = sender.Checked
                lblTa_GHabz.Enabled = sender.Checked
        End Select
    End Sub
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdReport.Click, Cmd_BGN.Click
        Dim SQL As String = ""
        ' These defaults only reach the preview dialog; when the date filter is off they become
        ' Nothing before the archive call.
        Dim Date1 As String = "0"
        Dim Date2 As String = "9999"
        Dim S_Radif1, S_Radif2 As Long
        If CHB_Radif.Checked = True Then
            S_Radif1 = Z_Hesab1.Val_ID()
            S_Radif2 = Z_Hesab2.Val_ID()
            ' Each active filter appends an " AND ..." clause, so the finished fragment always
            ' begins with AND.
            SQL &= " AND K.Code_HS Between " & S_Radif1 & " AND " & S_Radif2
        End If
        If CHB_D1.Checked = True Then
            ' Single quotes in the date text are doubled so they cannot end the quoted SQL
            ' literal.
            SQL = SQL & " AND Date_Komak Between '" & Replace(Z_Date_Az_D1.Text, "'", "''") & "' AND '" & Replace(Z_Date_Ta_D1.Text, "'", "''") & "'"
        End If
        Dim Code1, Code2 As Long
        If CHB_Code.Checked = True Then
            Code1 = Me.txtCode1.Z_Val
            Code2 = Me.txtCode2.Z_Val
            SQL &= " AND Code_Komak Between " & txtCode1.Z_Val & " AND " & txtCode2.Z_Val
        End If
        Dim G_1, G_2 As Long
        If CHB_Ghabz.Checked = True Then
            G_1 = txtGhabz1.Z_Val
            G_2 = txtGhabz2.Z_Val
            SQL &= " AND Ghabz_Komak Between " & txtGhabz1.Z_Val & " AND " & txtGhabz2.Z_Val
        End If
        ' Starting the list with 0 keeps the IN clause valid when no type is checked; for example,
        ' cash and Maly checked give "0,15,215".
        Dim Sn_tp As String = "0"
        If CB_Naghd.Checked = True Then Sn_tp = Sn_tp & "," & 15
        If CB_Takhlie.Checked = True Then Sn_tp = Sn_tp & "," & 16
        If CB_Maly.Checked = True Then Sn_tp = Sn_tp & "," & 215
        SQL &= " AND Noe_Komak in (" & Sn_tp & ")"
        If CHB_D1.Checked = True Then
            Date1 = Z_Date_Az_D1.Text
            Date2 = Z_Date_Ta_D1.Text
        End If
        ' Only the report button shows the preview; Cmd_BGN goes straight to archiving.
        If sender.name = CmdReport.Name Then
            Using frm As New Frm_S_Sanad(SQL, Frm_S_Sanad.Noe_Sanad_enum.Khayerin, Date1, Date2)
                If frm.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                    E_Public.Mdl_Wait_Remove(Me)
                    Exit Sub
                End If
            End Using
        End If
        E_Public.Mdl_Wait_Remove(Me)
        If CHB_D1.Checked = False Then
            Date1 = Nothing
            Date2 = Nothing
        End If
        ' An inactive account filter is sent as -1 for both bounds, while inactive code and
        ' receipt bounds stay at the Long default of 0.
        If Not CHB_Radif.Checked Then
            S_Radif1 = -1
            S_Radif2 = -1
        End If
        ' The archive routine gets raw values and check states, not the SQL fragment; on False the
        ' form stays open without a message.
        If MDL_Khayerin.K_Sanad_BGN(Me, Date1, Date2, S_Radif1, S_Radif2, Code1, Code2, G_1, G_2, CB_Naghd.Checked, CB_Takhlie.Checked, CHB_Zebh.Checked, CHB_Taj.Checked, CHB_Tahod.Checked, CHB_Mostamar.Checked, CHB_Khadamat.Checked, CHB_Other.Checked) Then
            E_Error.MDL_MsgBox("اسناد با موفقیت بایگانی شد", ESH.Error.ESH_Error.Noe_Msgbox.Reload, "", ESH.Error.ESH_Error.Noe_Button.OK)
            Me.Dispose()
            Exit Sub
        End If
    End Sub
End Class
