''' <summary>
''' Edits the single Android_Setting row with ID_AS = 1, which holds the latest and minimum app
''' versions and an encrypted CharityID key. On load, L_Data fills the text boxes and decrypts
''' CharityID into TXT_Key. On save, the fields are validated, the user confirms, and Save_Data
''' encrypts TXT_Key with the same key string before updating the row.
''' </summary>
Public Class Frm_Android_Setting
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        L_Data()
    End Sub
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        ' The fields are checked in order and the handler stops at the first invalid one.
        If TXT_Key.Check_Validate(Nothing) = False Then Exit Sub
        If txt_version_max.Check_Validate(Nothing) = False Then Exit Sub
        If txt_version_min.Check_Validate(Nothing) = False Then Exit Sub
        If E_Error.MDL_MsgBox("در صورت تغییر کلید رمزنگاری اطلاعات: کلیه کاربران اندروید باید کد فعال سازی جدید را استفاده کنند" & vbCrLf & "آیا مایل به ادامه کار هسنید؟", ESH.Error.ESH_Error.Noe_Msgbox.Plus_Msg, "", ESH.Error.ESH_Error.Noe_Button.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If Save_Data() = True Then
            ' Setting DialogResult closes the form when it was shown modally, and tells the caller
            ' the save succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Else
            MouseKeybord.Focus_(TXT_Key)
        End If
    End Sub
    Private Sub TXT_Key_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Key.TextChanged
        ' This uses the same key string as Save_Data, so txt_EncKey always shows the exact value
        ' that will be stored in CharityID.
        txt_EncKey.Text = E_Public.Mdl_EncryptStr(TXT_Key.Text, "ENCRYPTION_KEY_PLACEHOLDER")
    End Sub
    Public Sub L_Data() ' Data_Call
        On Error GoTo L0
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select * from Android_Setting Where ID_AS = 1", True) = False Then Exit Sub
        ' If the settings row is missing, the boxes stay empty; Save_Data only updates and never
        ' inserts.
        If DT.Rows.Count = 0 Then Exit Sub
        txt_version_max.Text = DT.Rows(0).Item("Last_Version").ToString
        txt_version_min.Text = DT.Rows(0).Item("Minimum_Version").ToString
        ' Assigning TXT_Key.Text raises TextChanged, which also refreshes txt_EncKey with the
        ' loaded key.
        TXT_Key.Text = E_Public.Mdl_DecryptStr(DT.Rows(0).Item("CharityID").ToString, "ENCRYPTION_KEY_PLACEHOLDER")
        Exit Sub
L0:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
    Private Function Save_Data() As Boolean ' Save The Form
        Dim sql As String = Nothing
        ' Both version numbers are sent as SmallInt, so each value must fit that type. DateUpdate
        ' is set by the database server.
        sql = "Update Android_Setting SET Last_Version=@Last_Version, Minimum_Version=@Minimum_Version, CharityID=@CharityID, DateUpdate=Getdate()  WHERE ID_AS = @STID"
        Dim params As New ESH.Data.Databank.ESH_ParametrCollection
        params.Add("@STID", SqlDbType.SmallInt, 1, False, 0)
        params.Add("@Last_Version", SqlDbType.SmallInt, txt_version_max.Z_Val(), False, 0)
        params.Add("@Minimum_Version", SqlDbType.SmallInt, txt_version_min.Z_Val(), False, 0)
        params.Add("@CharityID", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(TXT_Key.Text, "ENCRYPTION_KEY_PLACEHOLDER"), False, 0)
        If E_Data.ExecuteNonquery(Me, sql, CommandType.Text, params.Params, True, 0) Then
            ' The log entry is written only after the update succeeds.
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Edit, CStr(0), Me.Text)
            Return True
        Else
            Return False
        End If
    End Function
End Class
