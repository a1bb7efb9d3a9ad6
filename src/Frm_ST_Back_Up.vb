''' <summary>
''' Prepares and runs a database backup. On load, L_Data checks whether this machine may back up and
''' locks the path controls on non-server machines. It then fills txtDir with the backup folder plus
''' a file name from Name_Dore_Back, built from the database name, the current date and time, and an
''' extension that depends on encryption. CmdSelect lets the user pick another path through the save
''' dialog CMD. CmdSave passes the database name and path to E_Back.Back_Data while a wait indicator
''' is shown.
''' </summary>
Public Class Frm_ST_Back_Up
    Private Dore_List() As String
    Dim CMD As New SaveFileDialog
    Private Back_Db_Name As String
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "پشتيبانگيري از اطلاعات"
        L_Data()
    End Sub
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Dispose()
    End Sub
    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        E_Public.Mdl_Wait(Me, "در حال پشتيبانگيري...")
        ' L_Data disables CmdSave when backup is not allowed here, so the wait indicator is
        ' removed and nothing runs.
        If CmdSave.Enabled = False Then E_Public.Mdl_Wait_Remove(Me) : Exit Sub
        E_Back.Back_Data(Me, Back_Db_Name, txtDir.Text, True)
        E_Public.Mdl_Wait_Remove(Me)
    End Sub
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        txtDir.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            Dim Name As Object
            Name = sender.name
            ' Enter in the path box only moves focus to the save button; it does not start the
            ' backup.
            If Name = txtDir.Name Then MouseKeybord.Focus_(CmdSave) : Exit Sub
        End If
    End Sub

    Private Sub L_Data()
        CmdSave.Enabled = True
        ' When this branch exits, the rest of the setup is skipped, so txtDir stays empty and
        ' CmdSave stays disabled.
        If E_Back.Back_Client = False And E_Data.IS_Server = False Then
            E_Error.MDL_MsgBox("پشتيبانگيري رمزنگاري شده فقط در سيستم سرور قابل اجرا مي باشد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "", ESH.Error.ESH_Error.Noe_Button.OK)
            CmdSave.Enabled = False
            Exit Sub
        End If
        If E_Data.IS_Server = False Then     'رايانه کاربر
            CmdSelect.Enabled = False
            txtDir.Enabled = False
            ' On a client, encrypted backups are refused; otherwise the server's folder is kept
            ' and only an information message is shown.
            If E_Back.Back_UP_Enc Then
                E_Error.MDL_MsgBox("پشتيبانگيري رمزنگاري شده فقط در سيستم سرور قابل اجرا مي باشد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "", ESH.Error.ESH_Error.Noe_Button.OK)
                CmdSave.Enabled = False
            Else
                E_Error.MDL_MsgBox( _
                    "مسير پشتيبانگيري فقط در سرور قابل تغيير است" & vbNewLine & _
                    "در صورت صحيح بودن مسير در سرور،  فايل پشتيبان در سرور ذخيره مي شود", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)

            End If
        End If
        CMD.InitialDirectory = E_Back.Back_UP_Dir
        Dim Dir As String = Nothing
        Back_Db_Name = E_Data.db_Name
        Dir = CMD.InitialDirectory
        ' CMD.InitialDirectory was just set to Back_UP_Dir, so whenever the condition holds Dir
        ' already has this value.
        If E_Back.Back_UP_Sub And CMD.InitialDirectory = E_Back.Back_UP_Dir Then Dir = E_Back.Back_UP_Dir

        txtDir.Text = Dir & Name_Dore_Back()


    End Sub
    Private Function Name_Dore_Back() As String
        Dim Enc As String = ".BAK"
        If E_Back.Back_UP_Enc = True Then Enc = ".EBF"
        ' Slashes are replaced so they don't act as path separators. Hour and minute are not
        ' zero-padded, so 9:05 gives "_9-5)" before the extension.
        Return Replace(Back_Db_Name, "/", "_") & "(" & Replace(MeDate, "/", "-") & "_" & Now.Hour & "-" & _
     Now.Minute & ")" & Enc
    End Function
    Private Sub CmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect.Click
        ' Any error while the dialog is set up or shown jumps to errLoad, and the click ends
        ' without a message.
        On Error GoTo errLoad
        Dim S$
        S = Name_Dore_Back()

        With CMD
            .CreatePrompt = False
            .CheckFileExists = False
            .CheckPathExists = True
            .OverwritePrompt = True

            .FileName = E_Back.Back_UP_Dir & S
            .Filter = "Sytetia BackUp File|*.*"

            .Title = "پشتيبانگيري از اطلاعات"

            Dim ress As DialogResult
            E_Public.Mdl_Chang_Lang(ESH.Public.Poblic.Zen_Noe_Lang.Eng)
            ress = .ShowDialog
            ' Cancelling the dialog leaves txtDir as it was.
            If ress = System.Windows.Forms.DialogResult.OK Then txtDir.Text = .FileName
            E_Public.Mdl_Chang_Lang(ESH.Public.Poblic.Zen_Noe_Lang.Fa)

        End With

        Exit Sub
errLoad:
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MDL_Form_Load(Me, Frm_ST_Back_UP_Setting, True, True)
    End Sub
End Class
