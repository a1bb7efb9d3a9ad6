''' <summary>
''' Shows and edits the current user's own row in User_Setting. On load it reads that row, decrypts
''' the stored password into both password boxes and fills the contact fields. Save checks three
''' required fields and that both password entries match, then runs a parameterised UPDATE that
''' re-encrypts the password and the level and permission values with keys made from a constant plus
''' the user code. Pressing Enter in any input moves focus along a fixed chain that ends at the save
''' button.
''' </summary>
Public Class Frm_ST_User_Setting
    Private TableCode As Long
    Private EditMode As Boolean = False

    ''' <summary>
    ''' The code is optional, so callers that omit it leave TableCode at 0.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        MyBase.New()
        Me.TableCode = TableCode

        InitializeComponent()


    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        L_Data()
    End Sub
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click

        Me.Close()
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CmdSave.Click
        ' Checks run in order and stop at the first failure, so nothing is written unless all
        ' three pass.
        If TextBox1.Check_Validate() = False Then
            Exit Sub
        End If
        If TextBox2.Check_Validate() = False Then
            Exit Sub
        End If
        If txtPass.Check_Validate() = False Then
            Exit Sub
        End If


        ' On a mismatch the message is shown, focus returns to the first password box and no save
        ' happens.
        If txtPass.Text <> txtPass2.Text Then
            E_Error.MDL_MsgBox("كلمه عبور با تكرار آن يكسان نمي باشد")
            MouseKeybord.Focus_(txtPass)
            Exit Sub
        End If

        ' Setting DialogResult to Yes closes the form when it is shown modally; a failed save
        ' keeps it open and focuses TextBox1.
        If Save_Data() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Else
            MouseKeybord.Focus_(TextBox1)
            Exit Sub
        End If

    End Sub
    Public Sub L_Data()
        ' Any runtime error below jumps to L0, where it is reported under a label built from the
        ' form caption.
        On Error GoTo L0

        Dim Tbl As New DataTable
        ' If the query cannot be opened, the method exits without changing any field.
        If Not E_Data.Open_Data(Me, Tbl, "Select * from User_Setting Where Code_User = '" & E_User.z_User.Code_User & "'") Then
            Exit Sub
        End If

        With Tbl
            ' With no row for this user, the fields stay empty and EditMode stays False.
            If .Rows.Count = 0 Then
                Exit Sub
            End If

            EditMode = True

            ' The first two fields are read by column position, so they depend on the table's
            ' column order.
            TextBox1.Text = .Rows(0).Item(0).ToString
            TextBox2.Text = .Rows(0).Item(1).ToString

            ' The key is Encript_Pass joined to the user code, the same key Save_Data uses for
            ' @ID_S, so a load-then-save cycle stores the password unchanged.
            txtPass.Text = E_Public.Mdl_DecryptStr(.Rows(0).Item("ID_S").ToString, _
                                            Encript_Pass & E_User.z_User.Code_User)
            ' Copying into txtPass2 lets the match check pass unless the user edits one of the
            ' boxes.
            txtPass2.Text = txtPass.Text
            txtTel.Text = .Rows(0).Item("Tel_User").ToString
            txtMobile.Text = .Rows(0).Item("Mobile_User").ToString
            txtEmail.Text = .Rows(0).Item("Email_User").ToString
            Z_Date1.Text = .Rows(0).Item("Date_User").ToString

        End With

        Exit Sub
L0:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    ''' <summary>
    ''' Returns False only when ExecuteNonquery fails; an update that touches zero rows still
    ''' returns True.
    ''' </summary>
    Private Function Save_Data() As Boolean
        Dim RecordID As String = ""
        Dim MDBZRSet As New DataTable
        Dim Affects As Long
        Dim STRSQL As String = ""
        Dim UserCode As String = E_User.z_User.Code_User

        Dim ESH_Parametr As New ESH.Data.Databank.ESH_ParametrCollection
        STRSQL = "UPDATE User_Setting SET Pass=@Pass,ID_S=@ID_S,Tel_User=@Tel_User,Mobile_User=@Mobile_User,Email_User=@Email_User,Date_User=@Date_User
            ,En_K = @En_K ,EN_M = @EN_M ,EN_A = @EN_A ,EN_S = @EN_S ,EN_E = @EN_E ,PLW = @PLW ,LVU = @LVU ,EN_X = @EN_X 
            WHERE Code_User = @STID "

        ESH_Parametr.Add("@STID", SqlDbType.SmallInt, E_User.z_User.Code_User)

        ESH_Parametr.Add("@Pass", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(MeDate, Now & UserCode))

        ESH_Parametr.Add("@Tel_User", SqlDbType.VarChar, txtTel.Text.Trim)
        ESH_Parametr.Add("@Mobile_User", SqlDbType.VarChar, txtMobile.Text.Trim)
        ESH_Parametr.Add("@Email_User", SqlDbType.VarChar, txtEmail.Text.Trim)
        ESH_Parametr.Add("@Date_User", SqlDbType.VarChar, Z_Date1.Text)

        ESH_Parametr.Add("@ID_S", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(txtPass.Text, Encript_Pass & UserCode))
        ' Each level and permission value uses the key Encript_Level joined to the user code, so
        ' the stored text is bound to this user.
        ESH_Parametr.Add("@LVU", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.z_User.Level_User, Encript_Level & UserCode))
        ESH_Parametr.Add("@En_K", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.EN_K, Encript_Level & UserCode))
        ESH_Parametr.Add("@En_M", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.EN_M, Encript_Level & UserCode))
        ESH_Parametr.Add("@En_A", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.EN_A, Encript_Level & UserCode))
        ESH_Parametr.Add("@En_S", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.EN_S, Encript_Level & UserCode))
        ESH_Parametr.Add("@En_E", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.EN_E, Encript_Level & UserCode))
        ESH_Parametr.Add("@En_X", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.EN_X, Encript_Level & UserCode))
        ESH_Parametr.Add("@PLW", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(E_User.PLW, Encript_Level & UserCode))

        If Not E_Data.ExecuteNonquery(Me, STRSQL, CommandType.Text, ESH_Parametr.Params, True, Affects) Then
            Return False
        End If

        ' When rows were affected, DialogResult is set to Yes here as well as in CmdSave_Click.
        If Affects > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
        Return True
    End Function

    ''' <summary>
    ''' Z_Date1 joins this handler through its Z_KeyLost event rather than KeyPress.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress, _
        txtMobile.KeyPress, txtEmail.KeyPress, txtTel.KeyPress, Z_Date1.Z_KeyLost, txtPass.KeyPress, txtPass2.KeyPress, TextBox1.KeyPress
        ' Every key except Enter is ignored, so normal typing is left alone.
        If e.KeyChar <> Chr(Keys.Enter) Then
            Exit Sub
        End If

        ' The sender's Name is read late-bound. Focus moves TextBox1, TextBox2, txtPass, txtPass2,
        ' Z_Date1, txtTel, txtMobile, txtEmail, then CmdSave.
        Select Case sender.Name()
            Case TextBox1.Name
                MouseKeybord.Focus_(TextBox2)
                Exit Sub
            Case TextBox2.Name
                MouseKeybord.Focus_(txtPass)
                Exit Sub
            Case txtPass.Name
                MouseKeybord.Focus_(txtPass2)
                Exit Sub
            Case txtPass2.Name
                MouseKeybord.Focus_(Z_Date1)
                Exit Sub

            Case Z_Date1.Name
                MouseKeybord.Focus_(txtTel)
                Exit Sub
            Case txtTel.Name
                MouseKeybord.Focus_(txtMobile)
                Exit Sub
            Case txtMobile.Name
                MouseKeybord.Focus_(txtEmail)
                Exit Sub
            Case txtEmail.Name
                MouseKeybord.Focus_(CmdSave)
                Exit Sub
        End Select
    End Sub
End Class
