Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_Taj
    ''' <summary>
    ''' Key of the loaded order; 0 means Save_Data inserts. L_Data clears it for a copy.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' True only once L_Data finds the row; Save_Data uses it to choose UPDATE over INSERT.
    ''' </summary>
    Private EditMode As Boolean = False
    ''' <summary>
    ''' Applied in L_Data after the row is loaded; it has no effect when TableCode is 0.
    ''' </summary>
    Private IS_Copy As Boolean
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes without saving; DialogResult is not set to Yes.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new wreath order; a value above zero loads that Code_K_Taj, as a
    ''' new copy of it when IS_Copy.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Copy As Boolean = False)
        ' Stored before InitializeComponent; Frm_Load decides from it whether to load a row or
        ' propose a new code.
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A new order of a donor chosen beforehand (Frm_K_Komaks); the donor can be locked.
    ''' </summary>
    Public Sub New(ByVal Code_KH As Long, ByVal Matn_KH As String, ByVal IS_Enabled_KH As Boolean)
        InitializeComponent()
        ' Runs after InitializeComponent so the controls exist. TableCode stays 0, so Frm_Load
        ' proposes a new code and keeps the preset donor.
        Z_Khayer.ID = Code_KH
        Z_Khayer.Enabled = IS_Enabled_KH
        txtMatn.Text = Matn_KH
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date2.Reset()
        ' All three dates start reset; L_Data overwrites Z_Date2 and Z_Date3 only when the row
        ' holds non-blank text for them.
        Z_Date3.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' Only new orders get a code here.
            txtCode.Text = E_Data.Max_Data(Me, "K_Taj", "Code_K_Taj", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each failed check brings forward the tab that holds its control, TabPage1 for the order
        ' fields, so the user lands on the problem. The first failure stops the save.
        If Not txtCode.Check_Validate(Nothing) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_Khayer.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not txtMarhom.Check_Validate(Nothing) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Marasem.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Taj.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_Price.Check_Validate(Nothing, True) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_Hesab.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Shive.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        ' Z_Tahsildar is validated only with Checkbox2 ticked, because Save_Data stores Code_KT as
        ' null otherwise.
        If Checkbox2.Checked Then
            If Not Z_Tahsildar.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        End If
        ' The address control sits on TabPage2, which is shown when its check fails.
        If Not Z_ADD1.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub
        ' A date check on Z_Date1.Value with TableCode; no tab is switched, and False aborts
        ' before anything is written.
        If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub

        If Save_Data() Then
            ' Reached only when Save_Data returns True, which happens after the commit; with
            ' ShowDialog, this also closes the form.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        ' K_Taj keeps only Code_K_Taj_Marhom, so the name is joined in from K_Taj_Marhom. The left
        ' join keeps the order even when no name row matches, and txtMarhom is then left empty.
        If Not E_Data.Open_Data(Me, DT, "Select K_Taj.*,KT.Name_K_Taj_Marhom from K_Taj Left Join K_Taj_Marhom KT On K_Taj.Code_K_Taj_Marhom = KT.Code_K_Taj_Marhom Where Code_K_Taj = " & Val(TableCode), True) Then Exit Sub
        Try
            With DT
                ' When there is no row, EditMode stays False, so a later save inserts.
                If .Rows.Count = 0 Then Exit Sub
                ' The save button is shown only when Mdl_User_Level allows it for the row's
                ' Level_U and Code_User; a copy shows it again below.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0)("Code_K_Taj")
                Z_Date1.Text = .Rows(0)("Date_K_Taj")
                Z_Khayer.ID = .Rows(0)("Code_KH")
                txtNameTaj.Text = .Rows(0)("Name_Taj").ToString
                txtSefaresh.Text = .Rows(0)("Name_Sefaresh").ToString
                ' The user edits the name, not its code; Save_Data resolves the name back to a
                ' code by exact text.
                txtMarhom.Text = .Rows(0)("Name_K_Taj_Marhom").ToString
                If .Rows(0)("Date_Marasem").ToString.Trim <> "" Then Z_Date2.Text = .Rows(0)("Date_Marasem")
                If .Rows(0)("Date_Tahvil").ToString.Trim <> "" Then Z_Date3.Text = .Rows(0)("Date_Tahvil")
                Z_SL_Marasem.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Marasem"))
                Z_SL_Taj.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Taj"))
                Z_SL_Shive.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Shive"))
                Z_Price.z_Price = .Rows(0)("Price_K_Taj")
                Z_Hesab.ID = .Rows(0)("Code_HS")
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                ' Ticking the box raises Checkbox2_CheckedChanged, which enables Z_Tahsildar.
                If Val(Z_Tahsildar.ID) > 0 Then Checkbox2.Checked = True
                txtMobile.Text = .Rows(0)("Mobile").ToString
                txtTel1.Text = .Rows(0)("Tel1").ToString
                txtTel2.Text = .Rows(0)("Tel2").ToString
                ' Address fields are loaded only for a positive ADD_Code; otherwise Z_ADD1 keeps
                ' its initial state, and Save_Data still writes Z_ADD1.ID and its other values.
                If Val(E_Public.Null_Load(.Rows(0)("ADD_Code"))) > 0 Then
                    Z_ADD1.ID = .Rows(0)("ADD_Code")
                    Z_ADD1.ADD_Desc = E_Public.Null_Load(.Rows(0)("ADD_Desc"))
                    Z_ADD1.ADD_Pelak = E_Public.Null_Load(.Rows(0)("ADD_Pelak"))
                    Z_ADD1.ADD_Vahed = E_Public.Null_Load(.Rows(0)("ADD_Vahed"))
                    ' Location is handed to Z_ADD1.L_Data, and Z_ADD1.Save_Location later adds it
                    ' back to the parameters.
                    Z_ADD1.L_Data(.Rows(0)("Location"))
                End If
                txtMatn.Text = .Rows(0)("Matn_K_Taj").ToString

                ' Both controls read their own columns from the whole table.
                Z_User_Combo1.L_Data(DT)
                Z_Costume1.L_Data(DT)

                ' A copy keeps the donor and the order and takes a new code and today's date.
                If IS_Copy Then
                    ' Clearing the key and EditMode makes Save_Data insert. The save button is
                    ' shown because the level check applied to the source row.
                    TableCode = 0
                    EditMode = False
                    CmdSave.Visible = True
                    ' The loaded code replaced the proposed one, so a fresh code is fetched.
                    txtCode.Text = E_Data.Max_Data(Me, "K_Taj", "Code_K_Taj", 1)
                    Z_Date1.Reset()
                End If
            End With
        Catch ex As Exception
            ' Controls filled before the failure keep their values.
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' Example: the form opened with TableCode 90 but no row was found, so EditMode is False;
        ' TableCode becomes 0 and the order is inserted.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        ' Sees the final TableCode: 0 for new and copied orders and the loaded key for edits.
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Taj", "Code_K_Taj", TableCode)

        Dim SqL As String = Nothing
        Select Case TableCode
            Case Is > 0
                ' SET writes the typed code while WHERE matches @STID, the loaded key, so an edit
                ' can renumber the order, for example loaded 90 and typed 95. Z_Costume1.S_Update
                ' adds its own assignments.
                SqL = "UPDATE K_Taj SET Code_K_Taj = @Code_K_Taj ,Date_K_Taj = @Date_K_Taj ,Code_KH = @Code_KH ,Price_K_Taj = @Price_K_Taj " &
                      ",Code_HS = @Code_HS ,Code_KT = @Code_KT ,Code_SL_Marasem = @Code_SL_Marasem ,Code_SL_Taj = @Code_SL_Taj " &
                      ",Code_SL_Shive = @Code_SL_Shive ,Date_Marasem = @Date_Marasem ,Date_Tahvil = @Date_Tahvil " &
                      ",Code_K_Taj_Marhom = @Code_K_Taj_Marhom ,Name_Taj = @Name_Taj ,Name_Sefaresh = @Name_Sefaresh " &
                      ",Tel1 = @Tel1 ,Tel2 = @Tel2 ,Mobile = @Mobile " &
                      ",ADD_Code = @ADD_Code ,ADD_Desc = @ADD_Desc ,ADD_Pelak = @ADD_Pelak ,ADD_Vahed = @ADD_Vahed ,Location = @Location " &
                      ",Matn_K_Taj = @Matn_K_Taj ,BGN = @BGN ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U " & Z_Costume1.S_Update() & " WHERE Code_K_Taj = @STID "
            Case Is = 0
                ' S_Insert(True) extends the column list and S_Insert(False) the values list. A
                ' negative TableCode matches no case and leaves SqL as Nothing.
                SqL = "INSERT INTO K_Taj("
                SqL &= "Code_K_Taj ,Date_K_Taj ,Code_KH ,Price_K_Taj ,Code_HS ,Code_KT ,Code_SL_Marasem ,Code_SL_Taj ,Code_SL_Shive " &
                       ",Date_Marasem ,Date_Tahvil ,Code_K_Taj_Marhom ,Name_Taj ,Name_Sefaresh ,Tel1 ,Tel2 ,Mobile " &
                       ",ADD_Code ,ADD_Desc ,ADD_Pelak ,ADD_Vahed ,Location ,Matn_K_Taj " &
                       ",BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_K_Taj ,@Date_K_Taj ,@Code_KH ,@Price_K_Taj ,@Code_HS ,@Code_KT ,@Code_SL_Marasem ,@Code_SL_Taj ,@Code_SL_Shive " &
                       ",@Date_Marasem ,@Date_Tahvil ,@Code_K_Taj_Marhom ,@Name_Taj ,@Name_Sefaresh ,@Tel1 ,@Tel2 ,@Mobile " &
                       ",@ADD_Code ,@ADD_Desc ,@ADD_Pelak ,@ADD_Vahed ,@Location ,@Matn_K_Taj " &
                       ",@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                SqL &= ")"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        ' Added for both statements; only the UPDATE uses it.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        Params.Add("@Code_K_Taj", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Date_K_Taj", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID, False, 0)
        Params.Add("@Price_K_Taj", SqlDbType.Money, Z_Price.z_Price, False, 0)
        Params.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID, False, 0)
        If Checkbox2.Checked Then
            Params.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        Else
            ' A cleared box stores null even if Z_Tahsildar still holds a value.
            Params.Add("@Code_KT", SqlDbType.BigInt, Nothing, True, 0)
        End If
        Params.Add("@Code_SL_Marasem", SqlDbType.Int, Z_SL_Marasem.ID_Null, True, 0)
        Params.Add("@Code_SL_Taj", SqlDbType.Int, Z_SL_Taj.ID_Null, True, 0)
        Params.Add("@Code_SL_Shive", SqlDbType.Int, Z_SL_Shive.ID_Null, True, 0)
        Params.Add("@Date_Marasem", SqlDbType.VarChar, Z_Date2.Text, False, 0)
        Params.Add("@Date_Tahvil", SqlDbType.VarChar, Z_Date3.Text, False, 0)
        ' The trimmed name is both the lookup key in K_Taj_Marhom and the value inserted there, so
        ' names that differ only by outer spaces share one code. @Code_K_Taj_Marhom, which the
        ' order statement needs, is added later inside the transaction.
        Params.Add("@Name_K_Taj_Marhom", SqlDbType.VarChar, txtMarhom.Text.Trim, False, 0)
        Params.Add("@Name_Taj", SqlDbType.VarChar, txtNameTaj.Text, False, 0)
        Params.Add("@Name_Sefaresh", SqlDbType.VarChar, txtSefaresh.Text, False, 0)
        Params.Add("@Tel1", SqlDbType.VarChar, txtTel1.Text, False, 0)
        Params.Add("@Tel2", SqlDbType.VarChar, txtTel2.Text, False, 0)
        Params.Add("@Mobile", SqlDbType.VarChar, txtMobile.Text, False, 0)
        Params.Add("@ADD_Code", SqlDbType.Int, Z_ADD1.ID, False, 0)
        Params.Add("@ADD_Desc", SqlDbType.VarChar, Z_ADD1.ADD_Desc, False, 0)
        Params.Add("@ADD_Pelak", SqlDbType.Real, Z_ADD1.ADD_Pelak, False, 0)
        Params.Add("@ADD_Vahed", SqlDbType.Real, Z_ADD1.ADD_Vahed, False, 0)
        ' Z_ADD1 adds @Location itself, matching the Location column in both statements.
        Z_ADD1.Save_Location(Params)
        Params.Add("@Matn_K_Taj", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' ACC_BGN is only in the INSERT columns, so edits keep its stored value; BGN is written as
        ' 1 on every save.
        Params.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)

        ' The deceased's name is kept once in K_Taj_Marhom, so that the orders of one ceremony
        ' share its code (Frm_G_K_Taj filters by it); a new name is added there first.
        If E_Data.Begin_Transaction("K_Taj" & MdlsLock.ID_SYS_TMP) = False Then Return False
        ' Receives the matching K_Taj_Marhom row, if there is one.
        Dim DT As New DataTable
        ' Runs inside the transaction opened above. The full parameter collection is passed,
        ' though only @Name_K_Taj_Marhom is referenced, and any failure jumps to RollBack.
        If E_Data.Open_Data(Me, DT, "Select Code_K_Taj_Marhom From K_Taj_Marhom Where Name_K_Taj_Marhom = @Name_K_Taj_Marhom", Params.Params, True) = False Then GoTo RollBack
        ' Example: when a second order names the same deceased, it finds the row the first order
        ' created and reuses its code, so both orders share it.
        If DT.Rows.Count > 0 Then
            Params.Add("@Code_K_Taj_Marhom", SqlDbType.BigInt, DT.Rows(0)(0), False, 0)
        Else
            ' A new name takes a code from E_Data.Max_Data inside the transaction. The name row is
            ' inserted before the order so that the order can point to it.
            Params.Add("@Code_K_Taj_Marhom", SqlDbType.BigInt, E_Data.Max_Data(Me, "K_Taj_Marhom", "Code_K_Taj_Marhom", 1), False, 0)
            If E_Data.ExecuteNonquery(Me, "INSERT INTO K_Taj_Marhom(Code_K_Taj_Marhom,Name_K_Taj_Marhom) Values (@Code_K_Taj_Marhom,@Name_K_Taj_Marhom)", CommandType.Text, Params.Params, True, 0) = False Then GoTo RollBack
        End If

        ' The statement also names @Code_Shobe, @Save_Setting and @Level_U, which this method does
        ' not add itself.
        Z_User_Combo1.Save_Data(Params, "@Code_User")
        Z_Costume1.Save_Data(Params)

        ' A failed order write also rolls back the name row added above, so no orphan name
        ' remains.
        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) = False Then GoTo RollBack
        ' A failed commit returns False directly, without passing through RollBack.
        If E_Data.Commit_Transaction("K_Taj" & MdlsLock.ID_SYS_TMP) = False Then Return False
        ' Logging and SMS run only after the commit, outside the transaction. They receive
        ' TableCode, which is 0 for inserts and the key for edits.
        Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
        Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Taj, txtCode.Z_Val, Nothing, True, False)
        Return True
' Reached only by GoTo, because the success path returns before it. The rollback uses the same key
' as the begin and commit calls.
RollBack:
        E_Data.RollBack_Transaction(Me, "K_Taj" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        ' Follows the box both for user clicks and when L_Data ticks it.
        Z_Tahsildar.Enabled = Checkbox2.Checked
    End Sub
End Class
