Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
''' <summary>
''' Edits one pledge (K_Tahod). It can load an existing pledge, copy it into a new one, or start
''' from a donor chosen elsewhere. The save inserts or updates by TableCode.
''' </summary>
Public Class Frm_K_Tahod
    Private TableCode As Long
    Private EditMode As Boolean = False
    ''' <summary>
    ''' Read only in L_Data, after the source row is loaded.
    ''' </summary>
    Private IS_Copy As Boolean
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new pledge; a value above zero loads that Code_K_Tahod, as a new
    ''' copy of it when IS_Copy.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Copy As Boolean = False)
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A new pledge of a donor chosen beforehand (Frm_K_Komaks); the donor can be locked.
    ''' </summary>
    Public Sub New(ByVal Code_KH As Long, ByVal Matn_KH As String, ByVal IS_Enabled_KH As Boolean)
        InitializeComponent()
        ' The controls exist only after InitializeComponent, so these assignments must follow it.
        Z_Khayer.ID = Code_KH
        Z_Khayer.Enabled = IS_Enabled_KH
        txtMatn.Text = Matn_KH
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "K_Tahod", "Code_K_Tahod", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Khayer.Check_Validate() Then Exit Sub
        If Not Z_Price.Check_Validate(Nothing, True) Then Exit Sub
        If Not Z_SL_Tahod.Check_Validate() Then Exit Sub
        If Not Z_SL_Shive.Check_Validate() Then Exit Sub
        If Not Z_Hesab.Check_Validate() Then Exit Sub
        If Checkbox2.Checked Then
            If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        End If
        ' Only the custom fields move to their tab on failure. The other controls are checked in
        ' place.
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub
        ' The date check runs last and receives TableCode. A copy has already reset it to 0 in
        ' L_Data.
        If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub

        If Save_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select * from K_Tahod Where Code_K_Tahod = " & Val(TableCode), True) Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0)("Code_K_Tahod")
                ' Date_K_Tahod is assigned unconditionally. Date_Tahvil keeps its reset value when
                ' stored empty.
                Z_Date1.Text = .Rows(0)("Date_K_Tahod")
                If .Rows(0)("Date_Tahvil").ToString.Trim <> "" Then Z_Date2.Text = .Rows(0)("Date_Tahvil")
                ' The donor and account are read directly, without Null_Load, unlike the optional
                ' lists.
                Z_Khayer.ID = .Rows(0)("Code_KH")
                Z_Price.z_Price = .Rows(0)("Price_K_Tahod")
                Z_SL_Tahod.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Tahod"))
                Z_SL_Shive.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Shive"))
                Z_Hesab.ID = .Rows(0)("Code_HS")
                txtBabat.Text = .Rows(0)("Babat_K_Tahod").ToString
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                ' Ticking fires Checkbox2_CheckedChanged, which enables the collector control.
                If Val(Z_Tahsildar.ID) > 0 Then Checkbox2.Checked = True
                txtMatn.Text = .Rows(0)("Matn_K_Tahod").ToString

                Z_User_Combo1.L_Data(DT)
                Z_Costume1.L_Data(DT)

                ' A copy keeps the donor and the terms and takes a new code and today's date.
                If IS_Copy Then
                    ' TableCode 0 with EditMode False makes Save_Data insert. The delivery date,
                    ' amount, collector and custom fields are kept from the source.
                    TableCode = 0
                    EditMode = False
                    ' Save is shown even when the user level hid it for the source pledge, because
                    ' the copy is a new row.
                    CmdSave.Visible = True
                    txtCode.Text = E_Data.Max_Data(Me, "K_Tahod", "Code_K_Tahod", 1)
                    Z_Date1.Reset()
                End If
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' A TableCode whose row was never found is saved as a new pledge.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Tahod", "Code_K_Tahod", TableCode)

        Dim SqL As String = Nothing
        Select Case TableCode
            Case Is > 0
                ' Unlike the box form, the UPDATE also sets BGN from @BGN, which is 1, so an edit
                ' puts the pledge back to BGN 1. ACC_BGN is written only on INSERT.
                SqL = "UPDATE K_Tahod SET Code_K_Tahod = @Code_K_Tahod ,Date_K_Tahod = @Date_K_Tahod ,Code_KH = @Code_KH " &
                      ",Price_K_Tahod = @Price_K_Tahod ,Code_HS = @Code_HS ,Code_KT = @Code_KT ,Date_Tahvil = @Date_Tahvil " &
                      ",Code_SL_Tahod = @Code_SL_Tahod ,Code_SL_Shive = @Code_SL_Shive ,Babat_K_Tahod = @Babat_K_Tahod " &
                      ",Matn_K_Tahod = @Matn_K_Tahod ,BGN = @BGN ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U " & Z_Costume1.S_Update() & " WHERE Code_K_Tahod = @STID "
            Case Is = 0
                SqL = "INSERT INTO K_Tahod("
                SqL &= "Code_K_Tahod ,Date_K_Tahod ,Code_KH ,Price_K_Tahod ,Code_HS ,Code_KT ,Date_Tahvil ,Code_SL_Tahod ,Code_SL_Shive " &
                       ",Babat_K_Tahod ,Matn_K_Tahod ,BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_K_Tahod ,@Date_K_Tahod ,@Code_KH ,@Price_K_Tahod ,@Code_HS ,@Code_KT ,@Date_Tahvil ,@Code_SL_Tahod ,@Code_SL_Shive " &
                       ",@Babat_K_Tahod ,@Matn_K_Tahod ,@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                SqL &= ")"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        Params.Add("@Code_K_Tahod", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Date_K_Tahod", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID, False, 0)
        ' The amount goes in as Money, straight from the price control.
        Params.Add("@Price_K_Tahod", SqlDbType.Money, Z_Price.z_Price, False, 0)
        Params.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID, False, 0)
        If Checkbox2.Checked Then
            Params.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        Else
            Params.Add("@Code_KT", SqlDbType.BigInt, Nothing, True, 0)
        End If
        ' The delivery date is stored as text even when left empty.
        Params.Add("@Date_Tahvil", SqlDbType.VarChar, Z_Date2.Text, False, 0)
        Params.Add("@Code_SL_Tahod", SqlDbType.Int, Z_SL_Tahod.ID_Null, True, 0)
        Params.Add("@Code_SL_Shive", SqlDbType.Int, Z_SL_Shive.ID_Null, True, 0)
        Params.Add("@Babat_K_Tahod", SqlDbType.VarChar, txtBabat.Text, False, 0)
        Params.Add("@Matn_K_Tahod", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Params.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)

        Z_User_Combo1.Save_Data(Params, "@Code_User")
        Z_Costume1.Save_Data(Params)

        ' Logging and SMS run only after a successful write. Both receive TableCode, which is 0
        ' for a new pledge or a copy.
        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) Then
            Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Tahod, txtCode.Z_Val, Nothing, True, False)
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Z_Price_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        ' Refreshes the amount in words on every change of the price.
        lblHorof.Text = Z_Price.z_Horof()
    End Sub

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        Z_Tahsildar.Enabled = Checkbox2.Checked
    End Sub
End Class
