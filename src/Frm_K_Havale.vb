Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_Havale
    ''' <summary>
    ''' Code_KA of the receipt that was opened, 0 while it is new; the update's WHERE uses it, so
    ''' the code itself can be changed.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Set True once L_Data has found and shown a stored receipt.
    ''' </summary>
    Private EditMode As Boolean = False
    ''' <summary>
    ''' The goods lines (K_Havale_DTL columns); the grid shows them.
    ''' </summary>
    Private DT_DTL As New DataTable

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new receipt of goods; a value above zero loads that Code_KA.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A new receipt of goods from a donor chosen beforehand (Frm_K_Komaks); the donor can be locked.
    ''' </summary>
    Public Sub New(ByVal Code_KH As Long, ByVal Matn_KH As String, ByVal IS_Enabled_KH As Boolean)
        InitializeComponent()
        ' This constructor leaves TableCode at 0, so Frm_Load gives a fresh code and the receipt
        ' is saved as an insert.
        Z_Khayer.ID = Code_KH
        Z_Khayer.Enabled = IS_Enabled_KH
        txtMatn.Text = Matn_KH
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Costume1.Z_Costume_Load(False)
        ' L_DTL runs for new receipts too: with Code_KA = 0 it returns no rows but gives DT_DTL
        ' its columns, which cmdAdd_Click needs for NewRow.
        L_DTL()
        If TableCode > 0 Then
            L_Data()
        Else
            ' For a new receipt the code box is filled from E_Data.Max_Data over K_Havale.Code_KA.
            txtCode.Text = E_Data.Max_Data(Me, "K_Havale", "Code_KA", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks stop at the first failure. The collector is checked only when Checkbox2 is
        ' ticked, matching Save_Data, which writes a null collector otherwise.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Khayer.Check_Validate() Then Exit Sub
        If Not Z_Hesab.Check_Validate() Then Exit Sub
        If Checkbox2.Checked Then
            If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        End If
        ' A receipt with no goods lines is refused, so Save_Data never stores a header with
        ' nothing under it.
        If DT_DTL.Rows.Count = 0 Then
            E_Error.MDL_MsgBox("هیچ کالایی در رسید ثبت نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Z_Kala.Focus()
            Exit Sub
        End If
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub
        If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub

        If Save_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    ''' <summary>
    ''' Reads the receipt's lines into DT_DTL (an empty table for a new receipt).
    ''' </summary>
    Private Sub L_DTL()
        ' A null Zarib reads as 1 both in the grid and in Jame; for example Num_F 3, Zarib null
        ' and Price 50000 give Jame 150000.
        Dim SQL As String = "Select Code_Dore,Code_AN,Code_K,Sharh_K,Code_VH,Num_F,ISNULL(Zarib,1) as Zarib,Price,Num_F * ISNULL(Zarib,1) * Price as Jame From K_Havale_DTL Where Code_KA = " & Val(TableCode) & " Order By ID_KA"
        If E_Data.Open_Data(Me, DT_DTL, SQL, True) = False Then Exit Sub
        DGV_DTL.DataSource = DT_DTL
        ' The hidden columns stay in DT_DTL because Save_Data writes them for each line.
        DGV_DTL.Columns("Code_Dore").Visible = False
        DGV_DTL.Columns("Code_VH").Visible = False
        DGV_DTL.Columns("Zarib").Visible = False
        DGV_DTL.Columns("Code_AN").HeaderText = "انبار"
        DGV_DTL.Columns("Code_K").HeaderText = "کد کالا"
        DGV_DTL.Columns("Sharh_K").HeaderText = "شرح کالا"
        DGV_DTL.Columns("Num_F").HeaderText = "تعداد"
        DGV_DTL.Columns("Price").HeaderText = "مبلغ واحد"
        DGV_DTL.Columns("Jame").HeaderText = "مبلغ کل"
        Sum_DTL()
    End Sub

    Private Sub Sum_DTL()
        Dim Sum As Double = 0
        For Each R As DataRow In DT_DTL.Rows
            ' The total comes from the three factors, not from Jame, so rows added in cmdAdd_Click
            ' and rows read from the database count alike. Lines of 3 × 1 × 50000 and 2 × 1 ×
            ' 20000 give 190000, which Save_Data stores as Price_Kol.
            Sum += CDbl(R("Num_F")) * CDbl(R("Zarib")) * CDbl(R("Price"))
        Next
        Z_Price_Kol.z_Price = Sum
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select * from K_Havale Where Code_KA = " & Val(TableCode), True) Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                ' The save button shows only when Mdl_User_Level accepts the row's level and
                ' owner; otherwise the receipt opens for viewing only.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0)("Code_KA")
                Z_Date1.Text = .Rows(0)("Date_KA")
                txtSN.Text = .Rows(0)("SN_KA").ToString
                Z_Khayer.ID = E_Public.Null_Load(.Rows(0)("Code_KH"))
                Z_Hesab.ID = .Rows(0)("Code_HS")
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                ' A stored collector ticks Checkbox2, which enables the picker and makes
                ' CmdSave_Click check it.
                If Val(Z_Tahsildar.ID) > 0 Then Checkbox2.Checked = True
                txtMatn.Text = .Rows(0)("Sharh_KA").ToString

                Z_User_Combo1.L_Data(DT)
                Z_Costume1.L_Data(DT)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Havale", "Code_KA", TableCode)

        Dim SqL As String = Nothing
        Select Case TableCode
            ' The update finds the row by @STID, the code that was loaded, so a renumbered receipt
            ' moves to @Code_KA. ACC_BGN and IS_Faktor are not set here, so an edit keeps a
            ' receipt that Frm_K_Faktor has issued as issued.
            Case Is > 0
                SqL = "UPDATE K_Havale SET Code_KA = @Code_KA ,Date_KA = @Date_KA ,SN_KA = @SN_KA ,Code_KH = @Code_KH " &
                      ",Code_HS = @Code_HS ,Code_KT = @Code_KT ,Price_Kol = @Price_Kol ,Sharh_KA = @Sharh_KA ,BGN = @BGN " &
                      ",Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U " & Z_Costume1.S_Update() & " WHERE Code_KA = @STID "
            Case Is = 0
                SqL = "INSERT INTO K_Havale("
                ' A new receipt starts pending: IS_Faktor 0 and ACC_BGN 1, which Frm_K_Faktor's
                ' filter counts.
                SqL &= "Code_KA ,Date_KA ,SN_KA ,Code_KH ,Code_HS ,Code_KT ,IS_Faktor ,Price_Kol ,Sharh_KA " &
                       ",BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_KA ,@Date_KA ,@SN_KA ,@Code_KH ,@Code_HS ,@Code_KT ,@IS_Faktor ,@Price_Kol ,@Sharh_KA " &
                       ",@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                SqL &= ")"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        ' The INSERT does not use @STID, but the delete of old lines needs it in every case.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        Params.Add("@Code_KA", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Date_KA", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@SN_KA", SqlDbType.VarChar, txtSN.Text, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID, False, 0)
        Params.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID, False, 0)
        If Checkbox2.Checked Then
            Params.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        Else
            ' An unticked collector is stored as null rather than as whatever value the picker
            ' still holds.
            Params.Add("@Code_KT", SqlDbType.BigInt, Nothing, True, 0)
        End If
        ' 0: not yet sent to the warehouse as an invoice (Frm_K_Faktor).
        Params.Add("@IS_Faktor", SqlDbType.Int, 0, False, 0)
        Params.Add("@Price_Kol", SqlDbType.Money, Z_Price_Kol.z_Price, False, 0)
        Params.Add("@Sharh_KA", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Params.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)
        ' Together these two calls add the remaining parameters the statements name: @Code_Shobe,
        ' @Code_User, @Save_Setting, @Level_U and the custom fields.
        Z_User_Combo1.Save_Data(Params, "@Code_User")
        Z_Costume1.Save_Data(Params)

        ' The receipt and its lines are written together: the old lines go and the grid's lines
        ' are inserted under the (possibly new) code.
        If E_Data.Begin_Transaction("K_Havale" & MdlsLock.ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) = False Then GoTo RollBack
        ' Deleting under both the old code and the saved code clears lines left under a changed
        ' code and any stored under the new one, so only the grid's rows remain; for a new receipt
        ' @STID is 0.
        If E_Data.ExecuteNonquery(Me, "Delete From K_Havale_DTL Where Code_KA = @STID OR Code_KA = @Code_KA", CommandType.Text, Params.Params, True, 0) = False Then GoTo RollBack
        For Each R As DataRow In DT_DTL.Rows
            ' Each line gets its own collection. Jame is not stored, because it is derived from
            ' Num_F, Zarib and Price when read.
            Dim PD As New Databank.ESH_ParametrCollection
            PD.Add("@Code_KA", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
            PD.Add("@Code_Dore", SqlDbType.SmallInt, R("Code_Dore"), False, 0)
            PD.Add("@Code_AN", SqlDbType.Int, R("Code_AN"), False, 0)
            PD.Add("@Code_K", SqlDbType.Int, R("Code_K"), False, 0)
            PD.Add("@Sharh_K", SqlDbType.VarChar, R("Sharh_K"), False, 0)
            PD.Add("@Code_VH", SqlDbType.Int, R("Code_VH"), False, 0)
            PD.Add("@Num_F", SqlDbType.Float, R("Num_F"), False, 0)
            PD.Add("@Zarib", SqlDbType.Float, R("Zarib"), False, 0)
            PD.Add("@Price", SqlDbType.Money, R("Price"), False, 0)
            If E_Data.ExecuteNonquery(Me, "INSERT INTO K_Havale_DTL(Code_KA,Code_Dore,Code_AN,Code_K,Sharh_K,Code_VH,Num_F,Zarib,Price) Values (@Code_KA,@Code_Dore,@Code_AN,@Code_K,@Sharh_K,@Code_VH,@Num_F,@Zarib,@Price)", CommandType.Text, PD.Params, True, 0) = False Then GoTo RollBack
        Next
        If E_Data.Commit_Transaction("K_Havale" & MdlsLock.ID_SYS_TMP) = False Then Return False
        ' Logging and SMS run only after the commit, and they get TableCode, which is still 0 for
        ' a new receipt.
        Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
        Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Havale, txtCode.Z_Val, Nothing, True, False)
        Return True
RollBack:
        ' Any failed step jumps here, so neither the header nor any line is kept.
        E_Data.RollBack_Transaction(Me, "K_Havale" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

    ''' <summary>
    ''' A goods picked brings its default price, unless a price is already given.
    ''' </summary>
    Private Sub Z_Kala_Z_Change(ByVal sender As Object) Handles Z_Kala.Z_Change
        ' No goods (0) or a price already typed leaves the price box untouched; otherwise
        ' V_T_Kala's Price_Pish is filled in, with null reading as 0.
        If Z_Kala.Value = 0 OrElse Z_Price_K.z_Price > 0 Then Exit Sub
        Z_Price_K.z_Price = Val(E_Public.Null_Load(E_Data.Find_Data(Me, "Select Price_Pish From V_T_Kala Where Code_K = " & Val(Z_Kala.Value))))
    End Sub

    Public Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Not Z_Anbar.Check_Validate() Then Exit Sub
        If Not Z_Kala.Check_Validate() Then Exit Sub
        ' The quantity may be fractional but must be above zero.
        If txtNum.Z_Val_Ashar <= 0 Then
            E_Error.EmptyError(txtNum, "تعداد", "")
            Exit Sub
        End If
        ' The period and the unit of the goods come from the goods list (V_T_Kala).
        Dim Code_Dore As Object = Nothing, Code_VH As Object = Nothing
        ' Code_Dore is the returned value, and Code_VH is read back from the variable passed in.
        Code_Dore = E_Data.Find_Dual_Data(Me, "Select Top 1 Code_Dore,Code_VH From V_T_Kala Where Code_K = " & Val(Z_Kala.Value), Code_VH)
        Dim NR As DataRow = DT_DTL.NewRow
        NR("Code_Dore") = Val(E_Public.Null_Load(Code_Dore))
        NR("Code_AN") = Z_Anbar.Value
        NR("Code_K") = Z_Kala.Value
        NR("Sharh_K") = Z_Kala.Text
        NR("Code_VH") = Val(E_Public.Null_Load(Code_VH))
        NR("Num_F") = txtNum.Z_Val_Ashar
        ' New lines take Zarib 1, so Jame is quantity times price: 2.5 × 40000 gives 100000.
        NR("Zarib") = 1
        NR("Price") = Z_Price_K.z_Price
        NR("Jame") = txtNum.Z_Val_Ashar * Z_Price_K.z_Price
        DT_DTL.Rows.Add(NR)
        Sum_DTL()
        ' The inputs are cleared for the next line, while the warehouse stays chosen.
        Z_Kala.Clear()
        txtNum.Text = ""
        Z_Price_K.z_Price = 0
        Z_Kala.Focus()
    End Sub

    Public Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        If DGV_DTL.CurrentRow Is Nothing Then Exit Sub
        ' The grid's current row index is used as the DT_DTL row index, then the total is
        ' recomputed.
        DT_DTL.Rows.RemoveAt(DGV_DTL.CurrentRow.Index)
        Sum_DTL()
    End Sub

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        Z_Tahsildar.Enabled = Checkbox2.Checked
    End Sub
End Class
