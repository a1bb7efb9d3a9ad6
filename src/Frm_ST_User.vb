Imports ESH.Data
Imports ESH.Public
Imports ESH.Tools
Public Class Frm_ST_User
    Inherits ESH.Tools.Form
    Dim TableCode As Long
    ''' <summary>
    ''' Set to True only after L_Data finds a row. Save_Data relies on it to turn a nonzero
    ''' TableCode with no loaded row into an insert.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' When True, L_Data loads an existing user's settings and then clears TableCode and puts a
    ''' fresh code in txtCode, so saving inserts a copy.
    ''' </summary>
    Dim IS_Copy As Boolean

    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Copy As Boolean = False)
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The permission pages are built before L_Data runs because Load_Check can only tick
        ' checkboxes that already exist on a page.
        Z_User_Combo1.z_Load()
        E_User.Mdl_Lelvel_Local(cmbUser, True)
        ' A new user starts at index 2, which is stored as level 3 by Save_Data. L_Data replaces
        ' this when an existing record is opened.
        cmbUser.SelectedIndex = 2
        'تنظیم اختیارات خیرین
        Load_CheckBox(TP_Khayer1, 1, 59)
        Load_CheckBox(TP_Khayer2, 60, 99)
        'تنظیم اختیارات مددکاری
        Load_CheckBox(TP_Madad1, 100, 189)
        Load_CheckBox(TP_Madad2, 190, 300)


        Load_CheckBox(TP_Andikator, 400, 440)


        Load_CheckBox(TP_Modir, 440, 479)

        Load_CheckBox(TP_SMS, 480, 499)

        Load_CheckBox(TP_User, 500, 549)
        Load_CheckBox(TP_Android, 600, 650)
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new record gets its code from E_Data.Max_Data on User_Setting.Code_User rather
            ' than from the user.
            txtCode.Text = E_Data.Max_Data(Me, "User_Setting", "Code_User", 1)
        End If
    End Sub

    ''' <summary>
    ''' Creates one checkbox per defined entry and lays them out in three right-aligned columns of
    ''' 13 (w). j counts only the entries actually placed. The sizes and positions are taken from
    ''' TP_Khayer1's width whatever page xTp is.
    ''' </summary>
    Private Sub Load_CheckBox(xTp As Object, ByVal xMin As Integer, ByVal xMax As Integer, Optional ByVal j As Integer = 0)
        Dim ChK As System.Windows.Forms.CheckBox
        Dim w As Integer = 13
        For i = xMin To xMax
            ' Empty slots in the range are skipped without advancing j, so gaps in the index range
            ' leave no gaps in the layout.
            If Not E_User.Short_z_Obj(i).zName = Nothing Then
                ChK = New System.Windows.Forms.CheckBox
                xTp.Controls.Add(ChK)
                ChK.Tag = E_User.Short_z_Obj(i).zName
                ' The name is "C" plus the entry's zID_Sc. Save_Check strips that first character
                ' and Load_Check adds it back, so the id text is what gets stored.
                ChK.Name = "C" & E_User.Short_z_Obj(i).zID_Sc
                ChK.Text = E_User.Short_z_Obj(i).zCaption
                ChK.Height = 22
                ChK.Width = ((TP_Khayer1.Width - 40) / 3)
                ChK.Font = New Font(ChK.Font.FontFamily, 9, FontStyle.Bold)
                ' Example: with j = 15, the second case applies. Top = 12 + (15 - 13) * 22 * 1.1 =
                ' 60.4, and Left = page width - (2 * width + 20), placing it in the middle column,
                ' third row.
                Select Case j
                    Case Is < w * 1
                        ChK.Top = 12 + (j * ChK.Height * 1.1)
                        ChK.Left = (TP_Khayer1.Width) - (ChK.Width + 10)
                    Case Is < w * 2
                        ChK.Top = 12 + ((j - w * 1) * ChK.Height * 1.1)
                        ChK.Left = (TP_Khayer1.Width) - (ChK.Width * 2 + 20)
                    Case Is < w * 3
                        ChK.Top = 12 + ((j - w * 2) * ChK.Height * 1.1)
                        ChK.Left = (TP_Khayer1.Width) - (ChK.Width * 3 + 30)
                End Select
                j += 1
            End If
        Next

    End Sub
#Region "Class"
    ''' <summary>
    ''' Resets the form after a successful save. Zeroing TableCode and EditMode makes the next save
    ''' an insert.
    ''' </summary>
    Public Sub Empty()
        txtCode.Clear()
        TextBox2.Clear()
        txtPass.Clear()
        txtPass2.Clear()
        txtEmail.Clear()
        txtMobile.Clear()
        Z_Date1.Text = "1300/12/31"
        cmbUser.Items.Clear()
        TableCode = 0
        EditMode = False
    End Sub
#End Region

#Region "Command Button"
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        Dim xReturn As Object
        ' Validation stops at the first failing control. The password match check runs only after
        ' all controls pass.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not TextBox2.Check_Validate(Nothing) Then Exit Sub
        If Not txtPass.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Vahed.Check_Validate Then Exit Sub
        If txtPass.Text <> txtPass2.Text Then
            E_Error.MDL_MsgBox("كلمه عبور با تكرار آن يكسان نمي باشد", ESH.[Error].ESH_Error.Noe_Msgbox.Information, "", ESH.[Error].ESH_Error.Noe_Button.OK)
            Call Focus_(txtPass)
            Exit Sub
        End If
        ' Save_Data returns True or False as an Object, so the comparison uses late binding.
        xReturn = Save_Data()
        If xReturn = True Then
            ' If the edited account is the one logged in, Mdl_UserCheck is run again with the new
            ' password. This happens before Empty clears txtPass.
            If E_User.z_User.Code_User = Val(txtCode.Text) Then
                Mdl_UserCheck(Me, E_User.z_User.Code_User, txtPass.Text, False)
            End If
            Empty()

            ' Reports success to the code that opened the form.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Else
            Call Focus_(txtCode)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Builds a space-separated id list from the checked boxes, each followed by a space. For
    ''' example, checked C105 and C120 give "105 120 ". It returns Nothing when none is checked.
    ''' Every control on the page is read through late binding as a checkbox.
    ''' </summary>
    Private Function Save_Check(ByVal xTP) As Object
        Dim xReturn As String = Nothing
        For i As Object = 0 To xTP.Controls.Count - 1
            If xTP.Controls.Item(i).Checked = True Then
                xReturn &= (Mid(xTP.Controls.Item(i).Name, 2) & " ")
            End If
        Next
        Return xReturn
    End Function
    ''' <summary>
    ''' Ticks each checkbox whose "C"-prefixed name matches an id in the string. Ids belonging to
    ''' other pages are ignored, which lets one stored string be applied to two pages.
    ''' </summary>
    Private Sub Load_Check(ByVal xTP As Object, ByVal xSTR As String)
        Dim xReturn As String = Nothing
        Dim STR() As String
        STR = Split(Trim(xSTR), " ")
        For i = LBound(STR) To UBound(STR)
            If xTP.Controls.Find("C" & STR(i), False).Length > 0 Then xTP.Controls.Item("C" & STR(i)).Checked = True
        Next
    End Sub
    ''' <summary>
    ''' Pressing Enter in the date control moves focus to the phone field.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Date1.Z_KeyLost
        If e.KeyChar = Chr(Keys.Enter) Then
            Select Case sender.Name
                Case Z_Date1.Name
                    Focus_(txtTel)
            End Select
        End If
    End Sub
#Region " Data "
    ''' <summary>
    ''' Fills the form from the User_Setting row for TableCode. The row's own code is the decryption
    ''' key suffix, matching how Save_Data encrypted it.
    ''' </summary>
    Public Sub L_Data()
        Try
            Dim STR As String
            Dim XDT As New DataTable
            STR = "Select * from User_Setting Where Code_User = '" & TableCode & "'"

            If Not E_Data.Open_Data(Me, XDT, STR, True) Then Exit Sub
            With XDT


                If .Rows.Count = 0 Then Exit Sub
                ' Whether this user may save the record is decided by Mdl_User_Level from the
                ' record's Level_U and Code_User_S.
                Me.CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User_S"), False)

                EditMode = True
                txtCode.Text = .Rows(0).Item(0).ToString
                TextBox2.Text = .Rows(0).Item(1).ToString
                ' Read only after txtCode is filled from the row, so the key matches the one used
                ' when the row was saved. In copy mode the data is decrypted with the original
                ' code and re-encrypted with the new one on save.
                Dim Code As String = txtCode.Z_Val
                txtPass.Text = E_Public.Mdl_DecryptStr(.Rows(0).Item("ID_S").ToString, Encript_Pass & Code)
                txtPass2.Text = txtPass.Text

                ' Stored levels are 1-based and the combo index is 0-based. A stored "3" selects
                ' index 2.
                cmbUser.SelectedIndex = Val(E_Public.Mdl_DecryptStr(.Rows(0).Item("LVU").ToString, Encript_Level & Code)) - 1
                txtTel.Text = .Rows(0).Item("Tel_User").ToString
                txtMobile.Text = .Rows(0).Item("Mobile_User").ToString
                txtEmail.Text = .Rows(0).Item("Email_User").ToString
                Z_Date1.Text = .Rows(0).Item("Date_User").ToString
                Z_Vahed.ID = .Rows(0).Item("Code_S_Vahed")
                CHB_Edit.Checked = .Rows(0).Item("IS_Private_Edit")
                CHB_Delete.Checked = .Rows(0).Item("IS_Private_Delete")
                CHB_Mobile_View.Checked = .Rows(0).Item("IS_Mobile_View_K")
                ' EN_K holds both donor pages' ids in one string, so the same decrypted text goes
                ' to both pages. Load_Check keeps each page's own ids. EN_M works the same for the
                ' two Madad pages.
                Load_Check(TP_Khayer1, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_K").ToString, Encript_Level & Code))
                Load_Check(TP_Khayer2, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_K").ToString, Encript_Level & Code))
                Load_Check(TP_Madad1, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_M").ToString, Encript_Level & Code))
                Load_Check(TP_Madad2, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_M").ToString, Encript_Level & Code))
                Load_Check(TP_Andikator, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_A").ToString, Encript_Level & Code))

                Load_Check(TP_Modir, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_S").ToString, Encript_Level & Code))

                Load_Check(TP_SMS, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_E").ToString, Encript_Level & Code))

                Load_Check(TP_User, E_Public.Mdl_DecryptStr(.Rows(0).Item("PLW").ToString, Encript_Level & Code))
                ' EN_X is decrypted only when the column has text. Otherwise the Android page
                ' stays unticked.
                If Not String.IsNullOrEmpty(.Rows(0).Item("EN_X").ToString) Then Load_Check(TP_Android, E_Public.Mdl_DecryptStr(.Rows(0).Item("EN_X").ToString, Encript_Level & Code))
                Z_Pic1.Z_Load_Byte(.Rows(0).Item("Pic_User"))
                Z_User_Combo1.L_Data(XDT)
                ' Runs after all fields are loaded, so the copy keeps every setting but gets a new
                ' code and is inserted.
                If IS_Copy = True Then
                    TableCode = 0
                    txtCode.Text = E_Data.Max_Data(Me, "User_Setting", "Code_User", 1)
                End If
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, "L_Data_" & Me.Text, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Encrypts the level, password and each page's id list with keys built from the code in
    ''' txtCode, then runs an UPDATE or an INSERT. It returns True only when ExecuteNonquery
    ''' succeeds, after writing a user log entry.
    ''' </summary>
    Public Function Save_Data()
        Dim STR As String = Nothing
        Dim Code As String = txtCode.Z_Val
        Dim ESh_L As String = E_Public.Mdl_EncryptStr(cmbUser.SelectedIndex + 1, Encript_Level & Code)
        ' Both pages' lists are joined into one string, for example "105 120 " & "195 " gives "105
        ' 120 195 ". L_Data splits it back per page.
        Dim ESh_K As String = E_Public.Mdl_EncryptStr(Save_Check(TP_Khayer1) & Save_Check(TP_Khayer2), Encript_Level & Code)
        Dim ESh_M As String = E_Public.Mdl_EncryptStr(Save_Check(TP_Madad1) & Save_Check(TP_Madad2), Encript_Level & Code)

        Dim ESh_A As String = E_Public.Mdl_EncryptStr(Save_Check(TP_Andikator), Encript_Level & Code)

        Dim ESh_S As String = E_Public.Mdl_EncryptStr(Save_Check(TP_Modir), Encript_Level & Code)

        Dim ESh_E As String = E_Public.Mdl_EncryptStr(Save_Check(TP_SMS), Encript_Level & Code)
        Dim ESh_User As String = E_Public.Mdl_EncryptStr(Save_Check(TP_User), Encript_Level & Code)
        Dim ESh_X As String = E_Public.Mdl_EncryptStr(Save_Check(TP_Android), Encript_Level & Code)
        Dim ESh_P As String = E_Public.Mdl_EncryptStr(txtPass.Text, Encript_Pass & Code)
        ' If TableCode is nonzero but no row was loaded, the save falls back to an insert.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        ' A negative TableCode matches neither case, leaving STR as Nothing.
        Select Case TableCode

            Case Is > 0

                STR = "UPDATE User_Setting SET Code_User = @Code_User ,Name_User = @Name_User ,Pass = @Pass ,ID_S = @ID_S ,En_K = @En_K ,EN_M = @EN_M ,EN_A = @EN_A ,EN_S = @EN_S ,EN_E = @EN_E ,PLW = @PLW ,LVU = @LVU ,Pic_User = @Pic_User ,Tel_User = @Tel_User ,Mobile_User = @Mobile_User ,Email_User = @Email_User ,Date_User = @Date_User ,IS_M = @IS_M ,BGN = @BGN ,Code_Shobe = @Code_Shobe ,Code_User_S = @Code_User_S ,Date_Update = Getdate() ,Save_Setting = @Save_Setting ,Level_U = @Level_U,Code_S_Vahed=@Code_S_Vahed
                    ,IS_Private_Edit =@IS_Private_Edit,IS_Private_Delete=@IS_Private_Delete,EN_X = @EN_X,IS_Mobile_View_K=@IS_Mobile_View_K
                    WHERE Code_User = @STID "

            Case 0
                STR = "INSERT INTO User_Setting("
                STR &= "Code_User ,Name_User ,Pass ,ID_S ,En_K ,EN_M ,EN_A ,EN_S ,EN_E ,PLW ,LVU ,Pic_User ,Tel_User ,Mobile_User ,Email_User ,Date_User ,IS_M ,BGN ,Code_Shobe ,Code_User_S ,Date_Update ,Save_Setting ,Level_U,Code_S_Vahed
                    ,IS_Private_Edit,IS_Private_Delete,EN_X,IS_Mobile_View_K "
                STR &= ") Values ("
                STR &= "@Code_User ,@Name_User ,@Pass ,@ID_S ,@En_K ,@EN_M ,@EN_A ,@EN_S ,@EN_E ,@PLW ,@LVU ,@Pic_User ,@Tel_User ,@Mobile_User ,@Email_User ,@Date_User ,@IS_M ,@BGN ,@Code_Shobe ,@Code_User_S ,GetDate() ,@Save_Setting ,@Level_U, @Code_S_Vahed 
                    ,@IS_Private_Edit,@IS_Private_Delete,@EN_X,@IS_Mobile_View_K "
                STR &= ")"
        End Select
        Dim Pr As New Databank.ESH_ParametrCollection
        With Pr
            ' @STID is added for both statements. Only the UPDATE text uses it, as the original
            ' key.
            .Add("@STID", SqlDbType.Int, TableCode, False, 0)
            .Add("@Code_User", SqlDbType.Int, txtCode.Z_Val, False, 0)
            .Add("@Name_User", SqlDbType.VarChar, TextBox2.Text, False, 0)
            .Add("@Pass", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(MeDate, Now & Code), False, 0)
            .Add("@ID_S", SqlDbType.VarChar, ESh_P, False, 0)
            .Add("@LVU", SqlDbType.VarChar, ESh_L, False, 0)
            .Add("@En_K", SqlDbType.VarChar, ESh_K, False, 0)
            .Add("@En_M", SqlDbType.VarChar, ESh_M, False, 0)
            .Add("@En_A", SqlDbType.VarChar, ESh_A, False, 0)
            .Add("@En_S", SqlDbType.VarChar, ESh_S, False, 0)
            .Add("@En_E", SqlDbType.VarChar, ESh_E, False, 0)
            .Add("@En_X", SqlDbType.VarChar, ESh_X, False, 0)
            .Add("@PLW", SqlDbType.VarChar, ESh_User, False, 0)
            .Add("@Pic_User", SqlDbType.VarBinary, Z_Pic1.Z_Save_Byte, True, 0)
            .Add("@Tel_User", SqlDbType.VarChar, txtTel.Text, False, 0)
            .Add("@Code_S_Vahed", SqlDbType.Int, Z_Vahed.ID, False, 0)
            .Add("@Mobile_User", SqlDbType.VarChar, txtMobile.Text, False, 0)
            .Add("@Email_User", SqlDbType.VarChar, txtEmail.Text, False, 0)
            .Add("@Date_User", SqlDbType.VarChar, Z_Date1.Text, False, 0)
            .Add("@IS_Private_Edit", SqlDbType.Bit, CHB_Edit.Check_Val, False, 0)
            .Add("@IS_Private_Delete", SqlDbType.Bit, CHB_Delete.Check_Val, False, 0)
            .Add("@IS_Mobile_View_K", SqlDbType.Bit, CHB_Mobile_View.Check_Val, False, 0)
            .Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
            .Add("@IS_M", SqlDbType.TinyInt, 1, False, 0)
            ' Z_User_Combo1 adds its own value to the collection under the name "Code_User_S".
            Z_User_Combo1.Save_Data(Pr, "Code_User_S")
            If E_Data.ExecuteNonquery(Me, STR, CommandType.Text, Pr.Params, True, 0) = True Then
                E_Public.User_Log(ESH.[Public].User.ZS_User_Log.New_Edit, txtCode.Z_Val, Me.Text)
                Save_Data = True
            Else
                Save_Data = False
            End If

        End With
    End Function
#End Region
End Class
