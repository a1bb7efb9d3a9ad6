Imports ESH.Data
Imports ESH.Tools
''' <summary>
''' Records the emptying of a collection box as one K_Takhlie row, in one of three modes. The
''' constructor stores the row code and mode. Load titles the form, disables the amount and date for
''' Edit_Sodor, and then either reads the row through L_Data or fills the code and receipt serial
''' from E_Data.Max_Data. The save click validates the controls and calls Save_Data, which inserts
''' or updates depending on TableCode, logs the change and may send an SMS. EditMode, set while
''' loading, keeps the box change handler from overwriting the stored serial and collector.
''' </summary>
Public Class Frm_K_Takhlie

    ''' <summary>
    ''' Takhlie: an emptying entered directly (code 0) or opened from the list. Vosol: an issued receipt
    ''' (BGN = 0) is collected, its amount entered and BGN set to 1. Edit_Sodor: an issued receipt is
    ''' corrected before collection, so its BGN stays as it is.
    ''' </summary>
    Public Enum Enum_Noe_Takhlie
        Takhlie = 1
        Vosol = 2
        Edit_Sodor = 3
    End Enum

    Private TableCode As Long
    Private Noe_Takhlie As Enum_Noe_Takhlie
    ''' <summary>
    ''' Starts at 1 and is replaced by the stored BGN in L_Data. Save_Data forces it back to 1
    ''' except in Edit_Sodor, where a loaded issued receipt keeps its 0.
    ''' </summary>
    Private BGN_Takhlie As Integer = 1
    ''' <summary>
    ''' Set to True in L_Data before Z_Sandogh.ID is assigned. Any change event that assignment
    ''' raises then returns without touching the loaded serial or collector.
    ''' </summary>
    Private EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Sub New(ByVal TableCode As Long, ByVal Noe_Takhlie As Enum_Noe_Takhlie)
        MyBase.New()
        Me.TableCode = TableCode
        Me.Noe_Takhlie = Noe_Takhlie
        Me.InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date_Sabt.Reset()
        Z_Date1.Reset()
        Select Case Noe_Takhlie
            Case Enum_Noe_Takhlie.Vosol
                Me.Text = "وصول قبض تخلیه صندوق"
            Case Enum_Noe_Takhlie.Edit_Sodor
                Me.Text = "اصلاح قبض تخلیه صندوق"
                ' Before collection the receipt has no amount and no emptying date.
                Z_Price.Enabled = False
                Z_Date1.Enabled = False
        End Select
        ' A positive code loads an existing row. Otherwise the code and serial fields are
        ' prefilled for a new entry.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "K_Takhlie", "Code_Takhlie", 1)
            txt_SN.Text = E_Data.Max_Data(Me, "K_Takhlie", "SN_Ghabz", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Sandogh.Check_Validate() Then Exit Sub
        ' Edit_Sodor skips amount and date checks, because Save_Data writes 0 and null for them
        ' whatever the controls hold.
        If Noe_Takhlie <> Enum_Noe_Takhlie.Edit_Sodor Then
            If Not Z_Price.Check_Validate(Nothing, True) Then Exit Sub
            If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub
        End If
        If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        If Not Z_SL_Takhlie.Check_Validate() Then Exit Sub
        ' Yes is set only when the save succeeds. The list form's SMN reloads its grid only on
        ' Yes.
        If Save_Data() Then
            Me.DialogResult = DialogResult.Yes
        End If
    End Sub

    Private Sub Z_Price_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        lblHorof.Text = Z_Price.z_Horof()
    End Sub

    ''' <summary>
    ''' A box picked on a new record brings its serial and its collector.
    ''' </summary>
    Private Sub Z_Sandogh_Z_Change(ByVal sender As Object) Handles Z_Sandogh.Z_Change
        ' Also stops when no box is selected, so an ID of 0 never reaches the query.
        If EditMode Or Z_Sandogh.Val_ID() = 0 Then Exit Sub
        Dim Code_KT As Object = Nothing
        ' Code_SS comes back as the result, and Code_KT is filled through the extra argument. The
        ' collector is taken only when none is chosen yet, so a user's choice stays.
        txt_SS.Text = E_Public.Null_Load(E_Data.Find_Dual_Data(Me, "Select Code_SS,Code_KT From K_Sandogh Where Code_S = " & Z_Sandogh.Val_ID(), Code_KT))
        If Z_Tahsildar.Val_ID() = 0 AndAlso Code_KT IsNot Nothing Then Z_Tahsildar.ID = Code_KT
    End Sub

    Public Sub L_Data()
        Dim Tbl As New DataTable
        If Not E_Data.Open_Data(Me, Tbl, "Select * from K_Takhlie Where Code_Takhlie = " & Val(TableCode), True) Then Exit Sub
        Try
            With Tbl
                If .Rows.Count = 0 Then Exit Sub
                ' The save button shows only when Mdl_User_Level accepts the row's Level_U and
                ' Code_User. Otherwise the form just displays the record.
                CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0)("Code_Takhlie")
                Z_Sandogh.ID = E_Public.Null_Load(.Rows(0)("Code_S"))
                txt_SS.Text = E_Public.Null_Load(.Rows(0)("Code_SS"))
                Z_Date_Sabt.Text = E_Public.Null_Load(.Rows(0)("Date_Sabt"))
                ' The date is copied only when the column has a value, so a receipt with no
                ' emptying date keeps the date control as reset in Load.
                If E_Public.Null_Load(.Rows(0)("Date_Takhlie")) <> Nothing Then Z_Date1.Text = .Rows(0)("Date_Takhlie")
                Z_Price.z_Price = Val(E_Public.Null_Load(.Rows(0)("Price_Takhlie")))
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                txt_SN.Text = E_Public.Null_Load(.Rows(0)("SN_Ghabz"))
                Z_SL_Takhlie.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Takhlie"))
                txtMatn.Text = .Rows(0)("Matn_Takhlie").ToString
                BGN_Takhlie = Val(E_Public.Null_Load(.Rows(0)("BGN")))

                Z_User_Combo1.L_Data(Tbl)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Takhlie", "Code_Takhlie", TableCode)

        ' An emptying entered here or collected from a receipt is done (BGN = 1); a receipt corrected
        ' before collection keeps its state.
        If Noe_Takhlie <> Enum_Noe_Takhlie.Edit_Sodor Then BGN_Takhlie = 1

        Dim SqL As String = Nothing
        ' A positive TableCode updates that row. Zero or less inserts a new row with ACC_BGN fixed
        ' at 1.
        Select Case TableCode
            Case Is > 0
                SqL = "UPDATE K_Takhlie SET Code_Takhlie = @Code_Takhlie " &
                      ",Code_S = @Code_S ,Code_SS = @Code_SS ,Date_Sabt = @Date_Sabt ,Date_Takhlie = @Date_Takhlie " &
                      ",Price_Takhlie = @Price_Takhlie ,Code_KT = @Code_KT ,SN_Ghabz = @SN_Ghabz " &
                      ",Code_SL_Takhlie = @Code_SL_Takhlie ,Matn_Takhlie = @Matn_Takhlie " &
                      ",BGN = @BGN ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U WHERE Code_Takhlie = @STID "
            Case Else
                SqL = "INSERT INTO K_Takhlie(Code_Takhlie ,Code_S ,Code_SS ,Date_Sabt ,Date_Takhlie ,Price_Takhlie ,Code_KT ,SN_Ghabz " &
                      ",Code_SL_Takhlie ,Matn_Takhlie ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U ,ACC_BGN" &
                      ") Values (@Code_Takhlie ,@Code_S ,@Code_SS ,@Date_Sabt ,@Date_Takhlie ,@Price_Takhlie ,@Code_KT ,@SN_Ghabz " &
                      ",@Code_SL_Takhlie ,@Matn_Takhlie ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U ,1)"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        ' Added in both cases, though only the UPDATE uses it.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        Params.Add("@Code_Takhlie", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Code_S", SqlDbType.BigInt, Z_Sandogh.Val_ID(), False, 0)
        Params.Add("@Code_SS", SqlDbType.BigInt, txt_SS.Z_Val, True, 0)
        Params.Add("@Date_Sabt", SqlDbType.VarChar, Z_Date_Sabt.Text, False, 0)
        ' An uncollected receipt being corrected is saved with no emptying date and a price of 0.
        If Noe_Takhlie = Enum_Noe_Takhlie.Edit_Sodor Then
            Params.Add("@Date_Takhlie", SqlDbType.VarChar, Nothing, True, 0)
            Params.Add("@Price_Takhlie", SqlDbType.BigInt, 0, False, 0)
        Else
            Params.Add("@Date_Takhlie", SqlDbType.VarChar, Z_Date1.Text, False, 0)
            Params.Add("@Price_Takhlie", SqlDbType.BigInt, Z_Price.z_Price, False, 0)
        End If
        Params.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID_Null(), True, 0)
        Params.Add("@SN_Ghabz", SqlDbType.BigInt, txt_SN.Z_Val, True, 0)
        Params.Add("@Code_SL_Takhlie", SqlDbType.Int, Z_SL_Takhlie.ID_Null, True, 0)
        Params.Add("@Matn_Takhlie", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, BGN_Takhlie, False, 0)

        Z_User_Combo1.Save_Data(Params, "@Code_User")

        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) Then
            ' For a new record TableCode is still 0 here, so the log and SMS calls receive 0 as
            ' the old key.
            Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            ' The SMS goes out only for completed emptyings. An Edit_Sodor save of an issued
            ' receipt, which keeps BGN 0, sends none.
            If BGN_Takhlie = 1 Then Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Takhlie, txtCode.Z_Val, Nothing, True, False)
            Return True
        Else
            Return False
        End If
    End Function

End Class
