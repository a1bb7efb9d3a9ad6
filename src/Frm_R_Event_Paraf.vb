''' <summary>
''' Modal dialog that adds a follow-up row to an existing event. The constructor stores the source
''' event ID, shows itself, and sets IS_Save when a save succeeds. Saving checks the user and text,
''' then copies the source row with new values.
''' </summary>
Public Class Frm_R_Event_Paraf
    Public TableCode As String
    Public TableName As String
    Dim ID_Event_G As Long

#Region "Form Event"
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
#End Region

    Public Sub New(ByVal Meform As System.Windows.Forms.Form, ByVal ID_Event_G As Long, ByRef IS_Save As Boolean)

        ' Set before ShowDialog because Save_Data reads it while the dialog runs.
        Me.ID_Event_G = ID_Event_G

        InitializeComponent()

        ' ShowDialog blocks until close, and only a successful save returns Yes.
        If Me.ShowDialog(Meform) = Windows.Forms.DialogResult.Yes Then
            IS_Save = True
        End If
    End Sub

#Region "DataBase Event"
    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        If Z_Users.Text = "" Then
            MdlsPoblic.E_Error.EmptyError(Z_Users, Z_Users.Caption, "")
            Exit Sub

        ElseIf txtMatn.Text.Trim = "" Then
            MdlsPoblic.E_Error.EmptyError(txtMatn, Label3.Text, "")
            Exit Sub

        ElseIf Save_Data() Then
            DialogResult = Windows.Forms.DialogResult.Yes
        End If

    End Sub

    Private Sub Z_Users_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Users.Z_KeyLost
        txtMatn.Focus()
    End Sub

    Private Function Save_Data() As Boolean
        Dim Sql As String
        Sql = " Insert into R_Event (Code_User,Noe_Event,Status_Event,Date_Event,Fori_Event,Code_ANS,Code_ANR,Code_Mail,ID_RCV,Code_R_Note,ID_Event_G,Matn_Event) "
        ' Type 50, server time, chosen user, source ID as ID_Event_G and quote-doubled text; other
        ' columns copy the source row.
        Sql += " Select " & Val(Z_Users.ID) & "," & 50 & ",Status_Event,Getdate(),Fori_Event,Code_ANS,Code_ANR,Code_Mail,ID_RCV,Code_R_Note,ID_Event," & _
        "'" & txtMatn.Text.Trim.Replace("'", "''") & "'" & _
        " From R_Event Where ID_Event = " & Me.ID_Event_G

        ' A failed insert returns False, so the dialog stays open.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, Sql) = True Then
            Return True
        End If
    End Function
#End Region

End Class
