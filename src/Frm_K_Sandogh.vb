Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
''' <summary>
''' Edits one box (K_Sandogh) across three tabs. It loads by Code_S, checks every required control,
''' then inserts or updates the row and logs the save.
''' </summary>
Public Class Frm_K_Sandogh
    ''' <summary>
    ''' Code_S of the loaded box, or 0 for a new one. Save_Data may reset it to 0 before choosing
    ''' INSERT or UPDATE.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Set only when L_Data finds the row. A TableCode without a found row is saved as a new box.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new box; a value above zero loads that Code_S.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        ' The custom fields are prepared before L_Data, because L_Data fills them from the same
        ' row.
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new box is offered the next free code. The user may still change it before saving.
            txtCode.Text = E_Data.Max_Data(Me, "K_Sandogh", "Code_S", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check moves to the tab holding the control that failed, then stops. The first
        ' failure ends the save, so the checks run in tab order.
        If Not txtCode.Check_Validate(Nothing) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        ' A box is always kept by a donor: its emptyings are counted as his aid (V_K_Komak).
        If Not Z_Khayer.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not txtFame.Check_Validate(Nothing) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Onvan.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Masir.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_ADD1.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Noe_S.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_SL_Mohal.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_SL_Jazb.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_SL_Shive.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_Hesab_K.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        ' The collector is checked only when the box is ticked, which matches what Save_Data
        ' stores.
        If Checkbox2.Checked Then
            If Not Z_Tahsildar.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        End If
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub

        If Save_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        ' Val(TableCode) keeps the inline value numeric.
        If Not E_Data.Open_Data(Me, DT, "Select * from K_Sandogh Where Code_S = " & Val(TableCode), True) Then Exit Sub
        Try
            With DT
                ' With no row, EditMode stays False, so saving inserts a new box.
                If .Rows.Count = 0 Then Exit Sub
                ' The row's level and owner decide whether this user may save changes. The fields
                ' are still shown read-only either way.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0)("Code_S")
                ' An empty Date_S keeps the date set by Reset.
                If .Rows(0)("Date_S").ToString.Trim <> "" Then Z_Date1.Text = .Rows(0)("Date_S")
                Z_Khayer.ID = E_Public.Null_Load(.Rows(0)("Code_KH"))
                txtName.Text = .Rows(0)("Name_S").ToString
                txtFame.Text = .Rows(0)("Fame_S").ToString
                Z_SL_Onvan.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Onvan"))
                ' Val turns a NULL or non-numeric serial into 0. Radif is handled the same way
                ' below.
                txtSerial.Text = Val(E_Public.Null_Load(.Rows(0)("Code_SS")))
                txtTel.Text = .Rows(0)("Tel").ToString
                txtMobile.Text = .Rows(0)("Mobile").ToString
                Z_SL_Masir.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Masir"))
                txtRadif.Text = Val(E_Public.Null_Load(.Rows(0)("Radif")))
                ' The address fields are filled only when an address code above zero is stored.
                ' Otherwise Z_ADD1 keeps its empty state.
                If Val(E_Public.Null_Load(.Rows(0)("ADD_Code"))) > 0 Then
                    Z_ADD1.ID = .Rows(0)("ADD_Code")
                    Z_ADD1.ADD_Desc = E_Public.Null_Load(.Rows(0)("ADD_Desc"))
                    Z_ADD1.ADD_Pelak = E_Public.Null_Load(.Rows(0)("ADD_Pelak"))
                    Z_ADD1.ADD_Vahed = E_Public.Null_Load(.Rows(0)("ADD_Vahed"))
                    Z_ADD1.L_Data(.Rows(0)("Location"))
                End If

                Z_SL_Noe_S.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Noe"))
                Z_SL_Mohal.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Mohal"))
                Z_SL_Jazb.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Jazb"))
                Z_SL_Shive.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Shive"))
                Z_Hesab_K.ID = E_Public.Null_Load(.Rows(0)("Code_HS"))
                CMB_Modat_K.L_Data(E_Public.Null_Load(.Rows(0)("Modat")))
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                ' Ticking the box fires Checkbox2_CheckedChanged, which enables Z_Tahsildar. A box
                ' without a collector leaves it unticked.
                If Val(Z_Tahsildar.ID) > 0 Then Checkbox2.Checked = True
                txtMatn.Text = .Rows(0)("Matn_S").ToString

                Z_User_Combo1.L_Data(DT)
                Z_Costume1.L_Data(DT)
            End With
        Catch ex As Exception
            ' An error is shown in a box. Fields filled before the failing column keep their
            ' values.
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' A TableCode whose row L_Data never found falls through to the INSERT branch.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Sandogh", "Code_S", TableCode)

        Dim SqL As String = Nothing
        Select Case TableCode
            ' TableCode above zero updates and zero inserts. Both statements take the same
            ' parameter set built below.
            Case Is > 0
                ' BGN stays as it is: a box is archived from the list (Frm_BGN).
                SqL = "UPDATE K_Sandogh SET Code_S = @Code_S ,Code_SS = @Code_SS ,Code_KH = @Code_KH " &
                      ",Code_SL_Onvan = @Code_SL_Onvan ,Name_S = @Name_S ,Fame_S = @Fame_S ,Tel = @Tel ,Mobile = @Mobile " &
                      ",Code_SL_Noe = @Code_SL_Noe ,Code_SL_Mohal = @Code_SL_Mohal ,Code_SL_Jazb = @Code_SL_Jazb " &
                      ",Code_SL_Masir = @Code_SL_Masir ,Code_SL_Shive = @Code_SL_Shive ,Code_KT = @Code_KT ,Code_HS = @Code_HS " &
                      ",Modat = @Modat ,Date_S = @Date_S ,Radif = @Radif " &
                      ",ADD_Code = @ADD_Code ,ADD_Desc = @ADD_Desc ,ADD_Pelak = @ADD_Pelak ,ADD_Vahed = @ADD_Vahed ,Location = @Location " &
                      ",Matn_S = @Matn_S ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U " & Z_Costume1.S_Update() & " WHERE Code_S = @STID "
            Case Is = 0
                ' S_Insert(True) adds the custom column names and S_Insert(False) adds their
                ' values. The two calls must stay at matching places in the lists.
                SqL = "INSERT INTO K_Sandogh("
                SqL &= "Code_S ,Code_SS ,Code_KH ,Code_SL_Onvan ,Name_S ,Fame_S ,Tel ,Mobile ,Code_SL_Noe ,Code_SL_Mohal ,Code_SL_Jazb " &
                       ",Code_SL_Masir ,Code_SL_Shive ,Code_KT ,Code_HS ,Modat ,Date_S ,Radif ,ADD_Code ,ADD_Desc ,ADD_Pelak ,ADD_Vahed ,Location " &
                       ",Matn_S ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_S ,@Code_SS ,@Code_KH ,@Code_SL_Onvan ,@Name_S ,@Fame_S ,@Tel ,@Mobile ,@Code_SL_Noe ,@Code_SL_Mohal ,@Code_SL_Jazb " &
                       ",@Code_SL_Masir ,@Code_SL_Shive ,@Code_KT ,@Code_HS ,@Modat ,@Date_S ,@Radif ,@ADD_Code ,@ADD_Desc ,@ADD_Pelak ,@ADD_Vahed ,@Location " &
                       ",@Matn_S ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                SqL &= ")"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        ' @STID is added for both statements. Only the UPDATE's WHERE uses it.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        ' @Code_S can differ from @STID, so an edit can renumber a box. Loading box 15 and typing
        ' 20 updates row 15 to code 20.
        Params.Add("@Code_S", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Code_SS", SqlDbType.BigInt, txtSerial.Z_Val, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID, False, 0)
        ' The optional lists go in through ID_Null. The donor, account and address go in through
        ' ID.
        Params.Add("@Code_SL_Onvan", SqlDbType.Int, Z_SL_Onvan.ID_Null, True, 0)
        Params.Add("@Name_S", SqlDbType.VarChar, txtName.Text, False, 0)
        Params.Add("@Fame_S", SqlDbType.VarChar, txtFame.Text, False, 0)
        Params.Add("@Tel", SqlDbType.VarChar, txtTel.Text, False, 0)
        Params.Add("@Mobile", SqlDbType.VarChar, txtMobile.Text, False, 0)
        Params.Add("@Code_SL_Noe", SqlDbType.Int, Z_SL_Noe_S.ID_Null, True, 0)
        Params.Add("@Code_SL_Mohal", SqlDbType.Int, Z_SL_Mohal.ID_Null, True, 0)
        Params.Add("@Code_SL_Jazb", SqlDbType.Int, Z_SL_Jazb.ID_Null, True, 0)
        Params.Add("@Code_SL_Masir", SqlDbType.Int, Z_SL_Masir.ID_Null, True, 0)
        Params.Add("@Code_SL_Shive", SqlDbType.Int, Z_SL_Shive.ID_Null, True, 0)
        ' With the collector box unticked, Code_KT is NULL even if a collector is still shown.
        If Checkbox2.Checked Then
            Params.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        Else
            Params.Add("@Code_KT", SqlDbType.BigInt, Nothing, True, 0)
        End If
        Params.Add("@Code_HS", SqlDbType.Int, Z_Hesab_K.ID, False, 0)
        ' Modat comes from the combo. Frm_K_S_Sodor reads a NULL Modat as 30 days when it works
        ' out the next emptying.
        Params.Add("@Modat", SqlDbType.Int, CMB_Modat_K.Modat(), False, 0)
        Params.Add("@Date_S", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@Radif", SqlDbType.Int, txtRadif.Z_Val, False, 0)
        Params.Add("@ADD_Code", SqlDbType.Int, Z_ADD1.ID, False, 0)
        Params.Add("@ADD_Desc", SqlDbType.VarChar, Z_ADD1.ADD_Desc, False, 0)
        ' The plate and unit numbers are stored as Real.
        Params.Add("@ADD_Pelak", SqlDbType.Real, Z_ADD1.ADD_Pelak, False, 0)
        Params.Add("@ADD_Vahed", SqlDbType.Real, Z_ADD1.ADD_Vahed, False, 0)
        ' Save_Location adds @Location, which both statements use.
        Z_ADD1.Save_Location(Params)
        Params.Add("@Matn_S", SqlDbType.VarChar, txtMatn.Text, False, 0)
        ' Only the INSERT uses @BGN, so every new box starts with BGN = 1.
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        Z_User_Combo1.Save_Data(Params, "@Code_User")
        Z_Costume1.Save_Data(Params)

        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) Then
            ' TableCode is still 0 for a new box here and holds the old code for an edit. The log
            ' and SMS calls receive that value.
            Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Sandogh, txtCode.Z_Val, Nothing, True, False)
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        ' Disabling the collector does not clear it. Save_Data decides from the tick alone.
        Z_Tahsildar.Enabled = Checkbox2.Checked
    End Sub
End Class
