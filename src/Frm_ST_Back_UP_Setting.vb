''' <summary>
''' Edits the backup settings kept in the Setting table. On load, L_Data copies the first row into
''' the controls and decrypts the stored password with Encript_Back. Save checks the folder and the
''' password fields, then Save_Data writes every value back, re-encrypting the password with the
''' same key. A successful save closes the dialog with DialogResult.Yes.
''' </summary>
Public Class Frm_ST_Back_UP_Setting

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        L_Data()
    End Sub

    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        If txt_Dir.Check_Validate = False Then Exit Sub

        ' The folder must exist only when E_Data.IS_Server is True, so other machines can save a
        ' path that does not exist locally.
        If E_Data.IS_Server = True And My.Computer.FileSystem.DirectoryExists(txt_Dir.Text) = False Then
            E_Error.MDL_MsgBox("مسير پشتيبان گيري صحيح نمي باشد")
            Focus_(txt_Dir)
            Exit Sub
        End If

        ' The password rules apply only while encryption is ticked; otherwise whatever is in
        ' txtPass1 is still encrypted and saved.
        If Che_Enc.Checked = True Then
            If txtPass1.Text = "" Then
                E_Error.EmptyError(txtPass1, "رمز عبور")
                Exit Sub
            End If
            If txtPass1.Text <> txtPass2.Text Then
                E_Error.MDL_MsgBox("كلمه عبور با تكرار آن يكسان نمي باشد")
                Focus_(txtPass1)
                Exit Sub
            End If
        End If

        If Save_Data() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub

    Sub L_Data()

On Error GoTo L0
        Dim DT_1 As New DataTable
        If E_Data.Open_Data(Me, DT_1, "Select * from Setting ") = False Then Exit Sub
        With DT_1
            ' With an empty Setting table the controls keep their designer defaults.
            If .Rows.Count = 0 Then Exit Sub
            txt_Dir.Text = .Rows(0)("Back_Dir").ToString
            ' Each Back_* flag column is converted straight to Boolean; a null value raises an
            ' error that goes to L0.
            Che_Auto.Checked = .Rows(0)("Back_Auto")
            Che_Sub.Checked = .Rows(0)("Back_Sub")
            Che_Client.Checked = .Rows(0)("Back_Client")
            Che_Enc.Checked = .Rows(0)("Back_Enc")
            txtPass1.Text = E_Public.Mdl_DecryptStr(.Rows(0)("Back_Pass").ToString, Encript_Back)
            txtPass2.Text = txtPass1.Text
        End With
' Leaves before L0 so a successful load does not show the error box.
Exit Sub
L0:             E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
 
    End Sub

    Private Function Save_Data() As Boolean
 
On Error GoTo L0

        Dim SQL As String = ""
        ' The update has no WHERE clause, so every row in Setting gets these values.
        SQL = " Update Setting Set "
        SQL &= "Back_Dir = '" & Replace(txt_Dir.Text, "'", "''") & "'"
        ' CheckState is written as its number: Checked gives 1 and Unchecked gives 0.
        SQL &= ",Back_Auto = " & Che_Auto.CheckState
        SQL &= ",Back_Sub = " & Che_Sub.CheckState
        SQL &= ",Back_Client = " & Che_Client.CheckState
        SQL &= ",Back_Enc = " & Che_Enc.CheckState
        SQL &= ",Back_Pass ='" & Replace(E_Public.Mdl_EncryptStr(txtPass1.Text, Encript_Back), "'", "''") & "'"
        If E_Data.ExecuteNonquery(Me, SQL) = False Then Return False

        E_Public.User_Log(ESH.Public.User.ZS_User_Log.Mod_Setting, 0, Me.Text)
        MDL_Back_UP_Setting()

        ' On an error, control reaches L0 and the function returns the default False.
        Return True
L0:             E_Error.Error_Box(Err, Me, "Save_Data_" & Me.Text)
 
    End Function

    Private Sub Che_Enc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Che_Enc.CheckedChanged
        txtPass1.Enabled = Che_Enc.Checked
        txtPass2.Enabled = Che_Enc.Checked
    End Sub

    Private Sub CmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect.Click

        Dim f_Dialog As New FolderBrowserDialog

On Error GoTo L0

        ' The dialog opens at the current path; Cancel leaves the text unchanged, and errors end
        ' silently at L0.
        f_Dialog.SelectedPath = txt_Dir.Text
        If f_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_Dir.Text = f_Dialog.SelectedPath
        End If

L0:
    End Sub
End Class
