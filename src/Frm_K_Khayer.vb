Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_Khayer
    ''' <summary>
    ''' Code_KH of the donor that was opened, 0 for a new one; the update's WHERE uses it, so the
    ''' code itself can be changed.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' True only after L_Data has found the row; Save_Data turns a TableCode with no loaded row
    ''' into an insert.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new donor; a value above zero loads that Code_KH.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The dates are reset before L_Data, which overwrites only dates that are stored, so an empty
    ''' stored date keeps the reset value.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date_Start.Reset()
        Z_Date_KM.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' For a new donor the code box is filled from E_Data.Max_Data over K_Khayer.Code_KH.
            txtCode.Text = E_Data.Max_Data(Me, "K_Khayer", "Code_KH", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks stop at the first failure and switch to the page holding the field: the
        ' TabPage1 fields first, then TabPage2, then the custom fields on TabPage3.
        If Not txtCode.Check_Validate(Nothing) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not txtName.Check_Validate(Nothing) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not txtFame.Check_Validate(Nothing) Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Onvan.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_ADD1.Check_Validate() Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Not Z_SL_Masir.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_SL_Jop.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_SL_Moaref.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Z_SL_Tahsilat.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        ' The monthly participation (its amount, period, start date and income account) is
        ' checked only for a participating donor.
        If CHB_IS_K.Checked Then
            If Not Z_Price_K.Check_Validate(Nothing, True) Then TabControl1.SelectedTab = TabPage2 : Exit Sub
            If Not Z_Hesab_K.Check_Validate() Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        End If
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub

        If Save_Data() Then
            ' Yes tells the caller that the donor was saved.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select * from K_Khayer Where Code_KH = " & Val(TableCode), True) Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                ' The save button shows only when Mdl_User_Level accepts the row's level and
                ' owner; otherwise the donor opens for viewing only.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0)("Code_KH")
                Z_SL_Onvan.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Onvan"))
                txtName.Text = .Rows(0)("Name_KH").ToString
                txtFame.Text = .Rows(0)("Fame_KH").ToString
                txtFather.Text = .Rows(0)("Name_Father_KH").ToString
                txtMeli.Text = .Rows(0)("Code_Meli_KH").ToString
                If .Rows(0)("Date_KH").ToString.Trim <> "" Then Z_Date1.Text = .Rows(0)("Date_KH")
                If .Rows(0)("Date_KH_Start").ToString.Trim <> "" Then Z_Date_Start.Text = .Rows(0)("Date_KH_Start")
                ' The birth date is optional: its box is ticked only when one is stored.
                If .Rows(0)("Date_Kh_Tavalod").ToString.Trim <> "" Then
                    CHB_Tavalod.Checked = True
                    Z_Date_Tavalod.Text = .Rows(0)("Date_Kh_Tavalod")
                End If
                Z_Groh1.ID = E_Public.Null_Load(.Rows(0)("Code_K_Groh"))
                txtMobile.Text = .Rows(0)("Mobile").ToString
                txtTel1.Text = .Rows(0)("Tel1").ToString
                txtTel2.Text = .Rows(0)("Tel2").ToString
                txtFax.Text = .Rows(0)("Fax").ToString
                txtEmail.Text = .Rows(0)("Email_KH").ToString
                ' A null Radif shows as 0.
                txtRadif.Text = Val(E_Public.Null_Load(.Rows(0)("Radif")))
                txtMatn.Text = .Rows(0)("Matn_KH").ToString

                ' The address control is filled only when the stored ADD_Code is above 0;
                ' otherwise it keeps the state it had at load.
                If Val(E_Public.Null_Load(.Rows(0)("ADD_Code"))) > 0 Then
                    Z_ADD1.ID = .Rows(0)("ADD_Code")
                    Z_ADD1.ADD_Desc = E_Public.Null_Load(.Rows(0)("ADD_Desc"))
                    Z_ADD1.ADD_Pelak = E_Public.Null_Load(.Rows(0)("ADD_Pelak"))
                    Z_ADD1.ADD_Vahed = E_Public.Null_Load(.Rows(0)("ADD_Vahed"))
                    ' Location is passed to the control's L_Data and written back through
                    ' Save_Location.
                    Z_ADD1.L_Data(.Rows(0)("Location"))
                End If

                Z_SL_Masir.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Masir"))
                Z_SL_Jop.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Jop"))
                Z_SL_Moaref.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Moaref"))
                Z_SL_Tahsilat.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Tahsilat"))

                ' Ticking the box enables the participation fields before they are filled.
                CHB_IS_K.Checked = Val(E_Public.Null_Load(.Rows(0)("IS_K"))) <> 0
                ' The amount, period, start date and account are filled whether or not IS_K is
                ' set, so values kept for a donor who does not participate reappear when the box
                ' is ticked again.
                Z_Price_K.z_Price = Val(E_Public.Null_Load(.Rows(0)("Price_K")))
                ' Modat_K goes in through the combo's L_Data and is read back by
                ' CMB_Modat_K.Modat() on save.
                CMB_Modat_K.L_Data(E_Public.Null_Load(.Rows(0)("Modat_K")))
                If .Rows(0)("Date_KM").ToString.Trim <> "" Then Z_Date_KM.Text = .Rows(0)("Date_KM")
                Z_Hesab_K.ID = E_Public.Null_Load(.Rows(0)("Code_HS_K"))

                Z_User_Combo1.L_Data(DT)
                Z_Costume1.L_Data(DT)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' A TableCode with no loaded row, for example 25 where L_Data found nothing, is reset to
        ' 0, so an INSERT is built instead of an UPDATE that would match no row.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Khayer", "Code_KH", TableCode)

        Dim SqL As String = Nothing
        ' A code above 0 updates the row found by @STID, so Code_KH can be renumbered; 0 inserts a
        ' new donor.
        Select Case TableCode
            Case Is > 0
                ' BGN is left as it is: archiving a donor is done from the list (Frm_BGN), and
                ' editing him must not bring him back.
                SqL = "UPDATE K_Khayer SET Code_KH = @Code_KH " &
                      ",Code_SL_Onvan = @Code_SL_Onvan ,Name_KH = @Name_KH ,Fame_KH = @Fame_KH " &
                      ",Name_Father_KH = @Name_Father_KH ,Code_Meli_KH = @Code_Meli_KH " &
                      ",Date_Kh_Tavalod = @Date_Kh_Tavalod ,Date_KH = @Date_KH ,Date_KH_Start = @Date_KH_Start " &
                      ",Code_K_Groh = @Code_K_Groh ,Code_SL_Masir = @Code_SL_Masir ,Code_SL_Jop = @Code_SL_Jop " &
                      ",Code_SL_Moaref = @Code_SL_Moaref ,Code_SL_Tahsilat = @Code_SL_Tahsilat " &
                      ",IS_K = @IS_K ,Price_K = @Price_K ,Modat_K = @Modat_K ,Date_KM = @Date_KM ,Code_HS_K = @Code_HS_K " &
                      ",Radif = @Radif ,Tel1 = @Tel1 ,Tel2 = @Tel2 ,Fax = @Fax ,Mobile = @Mobile ,Email_KH = @Email_KH " &
                      ",ADD_Code = @ADD_Code ,ADD_Desc = @ADD_Desc ,ADD_Pelak = @ADD_Pelak ,ADD_Vahed = @ADD_Vahed ,Location = @Location " &
                      ",Matn_KH = @Matn_KH ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U " & Z_Costume1.S_Update() & " WHERE Code_KH = @STID "
            ' The insert is the only statement that sets BGN, and it sets it to 1.
            Case Is = 0
                SqL = "INSERT INTO K_Khayer("
                SqL &= "Code_KH ,Code_SL_Onvan ,Name_KH ,Fame_KH ,Name_Father_KH ,Code_Meli_KH ,Date_Kh_Tavalod ,Date_KH ,Date_KH_Start " &
                       ",Code_K_Groh ,Code_SL_Masir ,Code_SL_Jop ,Code_SL_Moaref ,Code_SL_Tahsilat ,IS_K ,Price_K ,Modat_K ,Date_KM ,Code_HS_K " &
                       ",Radif ,Tel1 ,Tel2 ,Fax ,Mobile ,Email_KH ,ADD_Code ,ADD_Desc ,ADD_Pelak ,ADD_Vahed ,Location ,Matn_KH " &
                       ",BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_KH ,@Code_SL_Onvan ,@Name_KH ,@Fame_KH ,@Name_Father_KH ,@Code_Meli_KH ,@Date_Kh_Tavalod ,@Date_KH ,@Date_KH_Start " &
                       ",@Code_K_Groh ,@Code_SL_Masir ,@Code_SL_Jop ,@Code_SL_Moaref ,@Code_SL_Tahsilat ,@IS_K ,@Price_K ,@Modat_K ,@Date_KM ,@Code_HS_K " &
                       ",@Radif ,@Tel1 ,@Tel2 ,@Fax ,@Mobile ,@Email_KH ,@ADD_Code ,@ADD_Desc ,@ADD_Pelak ,@ADD_Vahed ,@Location ,@Matn_KH " &
                       ",@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                SqL &= ")"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        ' Only the UPDATE uses @STID; adding it in every case keeps one parameter list for both
        ' statements.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        ' The optional pickers pass ID_Null with the nullable flag set.
        Params.Add("@Code_SL_Onvan", SqlDbType.Int, Z_SL_Onvan.ID_Null, True, 0)
        Params.Add("@Name_KH", SqlDbType.VarChar, txtName.Text, False, 0)
        Params.Add("@Fame_KH", SqlDbType.VarChar, txtFame.Text, False, 0)
        Params.Add("@Name_Father_KH", SqlDbType.VarChar, txtFather.Text, False, 0)
        Params.Add("@Code_Meli_KH", SqlDbType.VarChar, txtMeli.Text, False, 0)
        ' An unticked birth date is stored as null, whatever the date box shows; L_Data ticks the
        ' box again only for a stored date.
        If CHB_Tavalod.Checked Then
            Params.Add("@Date_Kh_Tavalod", SqlDbType.VarChar, Z_Date_Tavalod.Text, False, 0)
        Else
            Params.Add("@Date_Kh_Tavalod", SqlDbType.VarChar, Nothing, True, 0)
        End If
        Params.Add("@Date_KH", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@Date_KH_Start", SqlDbType.VarChar, Z_Date_Start.Text, False, 0)
        ' The group goes through Val without the nullable flag, so an empty choice is written as
        ' 0, not null.
        Params.Add("@Code_K_Groh", SqlDbType.Int, Val(Z_Groh1.ID), False, 0)
        Params.Add("@Code_SL_Masir", SqlDbType.Int, Z_SL_Masir.ID_Null, True, 0)
        Params.Add("@Code_SL_Jop", SqlDbType.Int, Z_SL_Jop.ID_Null, True, 0)
        Params.Add("@Code_SL_Moaref", SqlDbType.Int, Z_SL_Moaref.ID_Null, True, 0)
        Params.Add("@Code_SL_Tahsilat", SqlDbType.Int, Z_SL_Tahsilat.ID_Null, True, 0)
        ' A donor who does not participate keeps his last amount and period, with IS_K = 0, so
        ' the participation lists (Frm_K_G_Sodor) leave him out.
        Params.Add("@IS_K", SqlDbType.Bit, CHB_IS_K.Checked, False, 0)
        Params.Add("@Price_K", SqlDbType.Money, Z_Price_K.z_Price, False, 0)
        Params.Add("@Modat_K", SqlDbType.Int, CMB_Modat_K.Modat(), False, 0)
        Params.Add("@Date_KM", SqlDbType.VarChar, Z_Date_KM.Text, False, 0)
        ' The participation account may be null, unlike the amount and the period.
        Params.Add("@Code_HS_K", SqlDbType.Int, Z_Hesab_K.ID_Null(), True, 0)
        Params.Add("@Radif", SqlDbType.Int, txtRadif.Z_Val, False, 0)
        Params.Add("@Tel1", SqlDbType.VarChar, txtTel1.Text, False, 0)
        Params.Add("@Tel2", SqlDbType.VarChar, txtTel2.Text, False, 0)
        Params.Add("@Fax", SqlDbType.VarChar, txtFax.Text, False, 0)
        Params.Add("@Mobile", SqlDbType.VarChar, txtMobile.Text, False, 0)
        Params.Add("@Email_KH", SqlDbType.VarChar, txtEmail.Text, False, 0)
        ' ADD_Code is written as the control's ID without the nullable flag, and Pelak and Vahed
        ' go as Real.
        Params.Add("@ADD_Code", SqlDbType.Int, Z_ADD1.ID, False, 0)
        Params.Add("@ADD_Desc", SqlDbType.VarChar, Z_ADD1.ADD_Desc, False, 0)
        Params.Add("@ADD_Pelak", SqlDbType.Real, Z_ADD1.ADD_Pelak, False, 0)
        Params.Add("@ADD_Vahed", SqlDbType.Real, Z_ADD1.ADD_Vahed, False, 0)
        ' Save_Location supplies @Location, which both statements name and no other line adds.
        Z_ADD1.Save_Location(Params)
        Params.Add("@Matn_KH", SqlDbType.VarChar, txtMatn.Text, False, 0)
        ' Only the INSERT uses @BGN; the UPDATE leaves that column alone.
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        ' These calls add the rest of the parameters the statements name: @Code_Shobe, @Code_User,
        ' @Save_Setting, @Level_U and the custom fields from S_Update or S_Insert.
        Z_User_Combo1.Save_Data(Params, "@Code_User")
        Z_Costume1.Save_Data(Params)

        ' This is one statement with no transaction. The log and SMS run only when it succeeds,
        ' and they get TableCode, which is 0 for a new donor.
        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) Then
            Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Khayer, txtCode.Z_Val, Nothing, True, False)
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub CHB_Tavalod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Tavalod.CheckedChanged
        ' The box being enabled here is the same tick that decides whether Save_Data stores the
        ' birth date or null.
        Z_Date_Tavalod.Enabled = CHB_Tavalod.Checked
    End Sub

    Private Sub CHB_IS_K_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_IS_K.CheckedChanged
        ' Ticking enables GR_KM; CmdSave_Click checks the amount and the account only while this
        ' box is ticked.
        GR_KM.Enabled = CHB_IS_K.Checked
    End Sub
End Class
