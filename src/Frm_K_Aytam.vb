Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_Aytam
    ''' <summary>
    ''' 0 for a new sponsorship. Save_Data may reset it to 0, and its value then passes on to the
    ''' log and SMS calls.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' True only when L_Data found the row; Save_Data uses it to tell an update from an insert.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new sponsorship; a value above zero loads that Code_K_Aytam.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        ' A sponsorship runs for a year unless another end date is given.
        Z_Date2.Date_ADD(12, Nothing)
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new sponsorship's code comes from Max_Data over Code_K_Aytam.
            txtCode.Text = E_Data.Max_Data(Me, "K_Aytam", "Code_K_Aytam", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Khayer.Check_Validate() Then Exit Sub
        If Not Z_Afrad.Check_Validate() Then Exit Sub
        If Not Z_Price.Check_Validate(Nothing, True) Then Exit Sub
        If Not Z_SL_Shive.Check_Validate() Then Exit Sub
        If Not Z_Hesab_D.Check_Validate() Then Exit Sub
        If Checkbox2.Checked Then
            ' The collector is required only while Checkbox2 is ticked.
            If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        End If
        ' A failed custom field check switches to TabPage3 before stopping.
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub
        If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub

        If Save_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select * from K_Aytam Where Code_K_Aytam = " & Val(TableCode), True) Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0)("Code_K_Aytam")
                Z_Date1.Text = .Rows(0)("Date_K_Aytam_Az")
                ' A blank stored end date keeps the one-year default set in Frm_Load.
                If .Rows(0)("Date_K_Aytam_Ta").ToString.Trim <> "" Then Z_Date2.Text = .Rows(0)("Date_K_Aytam_Ta")
                Z_Khayer.ID = .Rows(0)("Code_KH")
                Z_Afrad.ID = .Rows(0)("Code_MA")
                Z_Price.z_Price = .Rows(0)("Price_K_Aytam")
                CMB_Modat_K.L_Data(E_Public.Null_Load(.Rows(0)("Modat_Aytam")))
                Z_SL_Shive.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Shive"))
                Z_Hesab_D.ID = .Rows(0)("Code_HS_D")
                Z_Hesab_H.ID = E_Public.Null_Load(.Rows(0)("Code_HS_H"))
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                ' Ticking Checkbox2 also enables Z_Tahsildar through Checkbox2_CheckedChanged.
                If Val(Z_Tahsildar.ID) > 0 Then Checkbox2.Checked = True
                txtMatn.Text = .Rows(0)("Matn_K_Aytam").ToString

                Z_User_Combo1.L_Data(DT)
                ' Z_Costume1 reads its own fields from the same row.
                Z_Costume1.L_Data(DT)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' A code whose row was not found is saved as new. For example, TableCode 55 with no
        ' K_Aytam row becomes 0, so an INSERT runs and the log and SMS calls also get 0.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Aytam", "Code_K_Aytam", TableCode)

        Dim SqL As String = Nothing
        ' A code above 0 updates and 0 inserts. The update finds the row by the old code @STID and
        ' sets Code_K_Aytam from txtCode, so changing the code renames the record.
        ' Z_Costume1.S_Update is spliced in before the WHERE.
        Select Case TableCode
            Case Is > 0
                ' BGN stays as it is: a sponsorship is archived from the list (Frm_BGN).
                SqL = "UPDATE K_Aytam SET Code_K_Aytam = @Code_K_Aytam " &
                      ",Date_K_Aytam_Az = @Date_K_Aytam_Az ,Date_K_Aytam_Ta = @Date_K_Aytam_Ta " &
                      ",Code_KH = @Code_KH ,Code_MA = @Code_MA ,Code_HS_D = @Code_HS_D ,Code_HS_H = @Code_HS_H " &
                      ",Code_KT = @Code_KT ,Code_SL_Shive = @Code_SL_Shive ,Modat_Aytam = @Modat_Aytam " &
                      ",Price_K_Aytam = @Price_K_Aytam ,Matn_K_Aytam = @Matn_K_Aytam " &
                      ",Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U " & Z_Costume1.S_Update() & " WHERE Code_K_Aytam = @STID "
            Case Is = 0
                ' The insert sets BGN and ACC_BGN to 1. Z_Costume1.S_Insert(True) goes into the
                ' column list and S_Insert(False) into the value list, so the two must match in
                ' count and order.
                SqL = "INSERT INTO K_Aytam("
                SqL &= "Code_K_Aytam ,Date_K_Aytam_Az ,Date_K_Aytam_Ta ,Code_KH ,Code_MA ,Code_HS_D ,Code_HS_H ,Code_KT ,Code_SL_Shive " &
                       ",Modat_Aytam ,Price_K_Aytam ,Matn_K_Aytam ,BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_K_Aytam ,@Date_K_Aytam_Az ,@Date_K_Aytam_Ta ,@Code_KH ,@Code_MA ,@Code_HS_D ,@Code_HS_H ,@Code_KT ,@Code_SL_Shive " &
                       ",@Modat_Aytam ,@Price_K_Aytam ,@Matn_K_Aytam ,@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                SqL &= ")"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        ' @STID is the code the update uses to find the row; the insert never uses it.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        Params.Add("@Code_K_Aytam", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Date_K_Aytam_Az", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@Date_K_Aytam_Ta", SqlDbType.VarChar, Z_Date2.Text, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID, False, 0)
        Params.Add("@Code_MA", SqlDbType.BigInt, Z_Afrad.ID, False, 0)
        Params.Add("@Code_HS_D", SqlDbType.Int, Z_Hesab_D.ID, False, 0)
        Params.Add("@Code_HS_H", SqlDbType.Int, Z_Hesab_H.ID_Null(), True, 0)
        ' An unticked box saves a NULL collector, so unticking it on edit removes a stored
        ' Code_KT.
        If Checkbox2.Checked Then
            Params.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        Else
            Params.Add("@Code_KT", SqlDbType.BigInt, Nothing, True, 0)
        End If
        Params.Add("@Code_SL_Shive", SqlDbType.Int, Z_SL_Shive.ID_Null, True, 0)
        ' The period in days (30 for a month); dbo.DateNext_Aytam adds it to the last receipt.
        Params.Add("@Modat_Aytam", SqlDbType.Int, CMB_Modat_K.Modat(), False, 0)
        Params.Add("@Price_K_Aytam", SqlDbType.Money, Z_Price.z_Price, False, 0)
        Params.Add("@Matn_K_Aytam", SqlDbType.VarChar, txtMatn.Text, False, 0)
        ' BGN and ACC_BGN are named only by the INSERT.
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Params.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)

        ' Z_User_Combo1 adds @Code_User and Z_Costume1 adds its field values. The @Code_Shobe,
        ' @Save_Setting and @Level_U in the statements are not added by this method.
        Z_User_Combo1.Save_Data(Params, "@Code_User")
        Z_Costume1.Save_Data(Params)

        ' A single statement with no transaction; the log and the SMS call run only when it
        ' succeeds.
        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) Then
            Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            ' The SMS call gets TableCode, which is 0 for a new record, alongside the saved code
            ' txtCode.Z_Val.
            Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Aytam, txtCode.Z_Val, Nothing, True, False)
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        Z_Tahsildar.Enabled = Checkbox2.Checked
    End Sub
End Class
