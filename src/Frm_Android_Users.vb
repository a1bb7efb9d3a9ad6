Imports ESH.Tools
Imports ESH.Public

Public Class Frm_Android_Users
    ''' <summary>
    ''' Holds the key of the record being edited; zero means a new user is being created, and Load
    ''' and Save_Data both switch on this value.
    ''' </summary>
    Private TableCode As Long
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New(Optional ByVal TableCode As Long = 0)

        ' This call is required by the Windows Form Designer.
        Me.TableCode = TableCode
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The user combo and the costume control are prepared first, so that L_Data can then fill
        ' them from the loaded row.
        Z_User_Combo1.z_Load()
        Z_Costume1.Z_Costume_Load(False)
        ' A positive code means edit mode. Unchecking CHB_Pass fires its CheckedChanged handler,
        ' which disables both password boxes, so the stored hash is kept unless the user asks to
        ' change it.
        If TableCode > 0 Then
            L_Data()
            CHB_Pass.Checked = False
        Else
            ' In new mode the password boxes stay enabled and locked on, so a password is always
            ' required and hashed when a record is inserted.
            CHB_Pass.Checked = True
            CHB_Pass.Enabled = False
            txtCode.Text = E_Data.Max_Data(Me, "Android_Users", "Code_U_Android", 1)
        End If
    End Sub

    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks run in order and stop at the first failure, so only one problem is reported
        ' each time.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txt_name.Check_Validate(Nothing) Then Exit Sub
        If Not Code_KT.Check_Validate() Then Exit Sub
        If Not Code_SN.Check_Validate() Then Exit Sub
        If Not txtPass.Check_Validate(Nothing) Then Exit Sub
        ' This applies only when the password boxes are enabled. In edit mode with CHB_Pass
        ' unchecked, both the match check and the next check are skipped.
        If txtPass.Text <> txtPass2.Text And txtPass.Enabled Then
            E_Error.MDL_MsgBox("كلمه عبور با تكرار آن يكسان نمي باشد", ESH.Error.ESH_Error.Noe_Msgbox.Alert, "", ESH.Error.ESH_Error.Noe_Button.Ok)
            MouseKeybord.Focus_(txtPass)
            Exit Sub
        End If
        ' For example, code 25 with password 25 is rejected, but only while a new password is
        ' being entered.
        If txtCode.Text = txtPass.Text And txtPass.Enabled Then
            E_Error.MDL_MsgBox("کد کاربر و کلمه عبور نباید یکسان باشد", ESH.Error.ESH_Error.Noe_Msgbox.Alert, "", ESH.Error.ESH_Error.Noe_Button.Ok)
            MouseKeybord.Focus_(txtPass)
            Exit Sub
        End If
        If IS_Tahghigh.Checked Then
            If Not Z_SL_Mohaghegh.Check_Validate() Then Exit Sub
        End If
        If Not Z_SH_User.Check_Validate() Then Exit Sub
        ' If the costume fields fail validation, their tab is brought forward so the user sees
        ' them, and nothing is saved.
        If Not Z_Costume1.Check_Validate Then
            TabControl1.SelectedTab = TabPage2

        Else

            If Save_Data() Then
                ' Setting DialogResult closes a modal form and tells the caller that a save
                ' happened. CmdExit closes the form without setting it.
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            End If
        End If
    End Sub

    Sub L_Data()
        Dim Tbl As New DataTable
        ' If the query fails, the form keeps the defaults set in Load.
        If Not E_Data.Open_Data(Me, Tbl, "Select * from Android_Users Where Code_U_Android = " & Val(TableCode), True) Then Exit Sub
        With Tbl
            Try
                If .Rows.Count = 0 Then Exit Sub
                ' The save button is shown or hidden from Mdl_User_Level for the row's Level_U and
                ' Code_User.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), CType(.Rows(0).Item("Code_User"), Long), False)
                txtCode.Text = .Rows(0).Item("Code_U_Android")
                txt_name.Text = .Rows(0).Item("Name_U_Android")
                Code_KT.ID = .Rows(0).Item("Code_KT")
                Code_SN.ID = .Rows(0).Item("Code_SN")
                ' The password boxes get placeholder text only. They are disabled in edit mode, so
                ' this text is not saved unless the user turns CHB_Pass on.
                txtPass.Text = TableCode
                txtPass2.Text = txtPass.Text
                IS_GPS_Location.Checked = .Rows(0).Item("IS_GPS_Location")
                IS_Ghabz.Checked = .Rows(0).Item("IS_Ghabz")
                IS_Edit_Price.Checked = .Rows(0).Item("IS_Edit_Price")
                IS_Takhlie.Checked = .Rows(0).Item("IS_Takhlie")
                IS_Takhlie_New.Checked = .Rows(0).Item("IS_Takhlie_New")
                IS_Naghd.Checked = .Rows(0).Item("IS_Naghd")
                IS_Edit_Address.Checked = .Rows(0).Item("IS_Edit_Address")
                IS_Tahghigh.Checked = .Rows(0).Item("IS_Tahghigh")
                ' Null_Load is used for the nullable columns here and for List_Users.
                Z_SL_Mohaghegh.Value = E_Public.Null_Load(.Rows(0).Item("Code_SL_Mohaghegh"))
                Z_SH_User.Value = .Rows(0).Item("Code_User_Save")
                Z_List_Users.ID_Full = E_Public.Null_Load(.Rows(0).Item("List_Users"))
                Z_Pic1.Z_Load_Byte(.Rows(0).Item("Pic_User"))
                ' The costume and user controls read their own columns from the same table.
                Z_Costume1.L_Data(Tbl)
                Z_User_Combo1.L_Data(Tbl)
                CHB_Pass.Checked = False
            Catch ex As Exception
                E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
            End Try
        End With
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "Android_Users", "Code_U_Android", TableCode)
        Dim Sql As String = Nothing
        ' An Update statement is built for a positive code and an Insert for zero. The costume
        ' control adds its own column fragments, which need the matching parameters added later
        ' through Z_Costume1.Save_Data.
        Select Case TableCode
            Case Is > 0
                Sql = "Update Android_Users SET Code_U_Android=@Code_U_Android, Name_U_Android=@Name_U_Android, ID_S=@ID_S, Code_KT=@Code_KT, Code_SN=@Code_SN, IS_GPS_Location=@IS_GPS_Location, IS_Ghabz=@IS_Ghabz, IS_Edit_Price=@IS_Edit_Price, IS_Takhlie=@IS_Takhlie, IS_Takhlie_New=@IS_Takhlie_New, IS_Naghd=@IS_Naghd, IS_Edit_Address=@IS_Edit_Address, Level_U=@Level_U, Code_User=@Code_User, BGN=@BGN, Code_Shobe=@Code_Shobe, DateUpdate=Getdate()
                ,IS_Tahghigh=@IS_Tahghigh,Code_User_Save=@Code_User_Save,Code_SL_Mohaghegh=@Code_SL_Mohaghegh,List_Users = @List_Users,Pic_User=@Pic_User " & Z_Costume1.S_Update & " WHERE Code_U_Android = @STID "
            Case Is = 0
                Sql = "INSERT INTO Android_Users("
                Sql &= "Code_U_Android, Name_U_Android, Pass_User, ID_S, Code_KT, Code_SN, IS_GPS_Location, IS_Ghabz, IS_Edit_Price, IS_Takhlie, IS_Takhlie_New, IS_Naghd, IS_Edit_Address, Level_U, Code_User, BGN, Code_Shobe, DateUpdate
                    , IS_Tahghigh,Code_User_Save,Code_SL_Mohaghegh,List_Users,Pic_User " & Z_Costume1.S_Insert(True)
                Sql &= ") Values ("
                ' On insert, Pass_User gets a new GUID and DateUpdate gets the server time, not
                ' parameter values.
                Sql &= "@Code_U_Android ,@Name_U_Android ,Newid() ,@ID_S,@Code_KT ,@Code_SN ,@IS_GPS_Location ,@IS_Ghabz ,@IS_Edit_Price ,@IS_Takhlie ,@IS_Takhlie_New ,@IS_Naghd ,@IS_Edit_Address ,@Level_U ,@Code_User ,@BGN ,@Code_Shobe ,Getdate()
                    , @IS_Tahghigh,@Code_User_Save,@Code_SL_Mohaghegh,@List_Users,@Pic_User " & Z_Costume1.S_Insert(False)
                Sql &= ")"
        End Select
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is always added, but only the Update statement uses it, in its WHERE clause.
        P.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        P.Add("@Code_U_Android", SqlDbType.Int, txtCode.Z_Val, False, 0)
        P.Add("@Name_U_Android", SqlDbType.VarChar, txt_name.Value, False, 0)
        If txtPass.Enabled Then
            ' The password is hashed on the server as MD5 of the left-trimmed text, stored as a
            ' hex string without a prefix. When the boxes are disabled, the placeholder is
            ' replaced with the column name, so ID_S = ID_S leaves the stored hash unchanged.
            Sql = Sql.Replace("@ID_S", "CONVERT(NVARCHAR(100),HashBytes('MD5', ltrim(@ID_S)),2) ")
            P.Add("@ID_S", SqlDbType.VarChar, txtPass.Text, False, 0)
        Else
            Sql = Sql.Replace("@ID_S", "ID_S")
        End If
        P.Add("@Code_KT", SqlDbType.Int, Code_KT.ID, False, 0)
        P.Add("@Code_SN", SqlDbType.Int, Code_SN.ID, False, 0)
        P.Add("@IS_GPS_Location", SqlDbType.Bit, IS_GPS_Location.Check_Val, False, 0)
        P.Add("@IS_Ghabz", SqlDbType.Bit, IS_Ghabz.Check_Val, False, 0)
        P.Add("@IS_Edit_Price", SqlDbType.Bit, IS_Edit_Price.Check_Val, False, 0)
        P.Add("@IS_Takhlie", SqlDbType.Bit, IS_Takhlie.Check_Val, False, 0)
        P.Add("@IS_Takhlie_New", SqlDbType.Bit, IS_Takhlie_New.Check_Val, False, 0)
        P.Add("@IS_Naghd", SqlDbType.Bit, IS_Naghd.Check_Val, False, 0)
        P.Add("@IS_Edit_Address", SqlDbType.Bit, IS_Edit_Address.Check_Val, False, 0)
        P.Add("@IS_Tahghigh", SqlDbType.Bit, IS_Tahghigh.Check_Val, False, 0)
        ' When the checkbox is off, the column is written as NULL whatever the control holds.
        If IS_Tahghigh.Checked Then
            P.Add("@Code_SL_Mohaghegh", SqlDbType.BigInt, Z_SL_Mohaghegh.Value, False, 0)
        Else
            P.Add("@Code_SL_Mohaghegh", SqlDbType.BigInt, Nothing, True, 0)
        End If
        P.Add("@Code_User_Save", SqlDbType.Int, Z_SH_User.ID, False, 0)
        P.Add("@List_Users", SqlDbType.VarChar, Z_List_Users.ID_Full, False, 0)
        P.Add("@Pic_User", SqlDbType.VarBinary, Z_Pic1.Z_Save_Byte(), True, 0)

        ' BGN is always written as 1.
        P.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        ' These calls must come before execution, because they add the parameters that the costume
        ' fragments and @Code_User refer to.
        Z_Costume1.Save_Data(P)
        Z_User_Combo1.Save_Data(P, "@Code_User")
        If E_Data.ExecuteNonquery(Me, Sql, CommandType.Text, P.Params, True, 0) Then
            Save_Data = True
        Else
            Save_Data = False
        End If

    End Function

    Private Sub IS_Tahghigh_CheckedChanged(sender As Object, e As EventArgs) Handles IS_Tahghigh.CheckedChanged
        ' The control is enabled only when the checkbox is on, and CmdSave validates it only in
        ' that case.
        Z_SL_Mohaghegh.Enabled = IS_Tahghigh.Checked
    End Sub

    Private Sub CHB_Pass_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Pass.CheckedChanged
        ' Both boxes follow the checkbox, and Save_Data reads txtPass.Enabled to decide whether to
        ' write a new hash.
        txtPass.Enabled = CHB_Pass.Checked
        txtPass2.Enabled = CHB_Pass.Checked
    End Sub
End Class
