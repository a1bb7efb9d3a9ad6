Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Sabad
    Dim TableCode As Long
    ''' <summary>
    ''' Set to True only in L_Data, once the basket row was actually read. Save_Data treats a
    ''' nonzero TableCode without it as a new basket.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' The goods of the basket (M_Sabad_DTL columns); the grid shows them.
    ''' </summary>
    Dim DT_DTL As New DataTable

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 0 opens a new basket; a code opens that basket for editing.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This is the default for a new basket only. L_Data overwrites it from the stored BGN
        ' column.
        CHB_BGN.Checked = True
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        ' This runs before L_Data and also for a new basket. With TableCode 0 the query returns no
        ' rows but still builds DT_DTL's columns, so cmdAdd has a schema to fill.
        L_DTL()
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Sabad", "Code_Sabad", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtName.Check_Validate(Nothing) = False Then Exit Sub
        ' A basket cannot be saved empty. Focus moves to the item picker so the user can add one.
        If DT_DTL.Rows.Count = 0 Then
            E_Error.MDL_MsgBox("هیچ کالایی در سبد ثبت نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Z_Kala.Focus()
            Exit Sub
        End If
        If Save_Data() = True Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, txtCode.Z_Val, Me.Text)
            ' Only reached when the whole transaction committed. A failed save leaves the form
            ' open with its rows intact.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub L_DTL()
        ' A null Zarib counts as 1. Jame is worked out here rather than stored: a row with Num_F
        ' 3, Zarib 1 and Price 50,000 gives Jame 150,000. Ordering by ID_Sabad shows items in the
        ' order they were inserted.
        Dim SQL As String = "Select Code_AN,Code_K,Sharh_K,Code_VH,Num_F,ISNULL(Zarib,1) as Zarib,Price,Num_F * ISNULL(Zarib,1) * Price as Jame From M_Sabad_DTL Where Code_Sabad = " & Val(TableCode) & " Order By ID_Sabad"
        If E_Data.Open_Data(Me, DT_DTL, SQL, True) = False Then Exit Sub
        DGV_DTL.DataSource = DT_DTL
        ' These columns stay in DT_DTL even though they are hidden, so Save_Data still writes them
        ' back.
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

    ''' <summary>
    ''' The total is rebuilt from Num_F, Zarib and Price rather than from Jame, so an empty basket
    ''' gives 0. It runs after every load, add and delete.
    ''' </summary>
    Private Sub Sum_DTL()
        Dim Sum As Double = 0
        For Each R As DataRow In DT_DTL.Rows
            Sum += CDbl(R("Num_F")) * CDbl(R("Zarib")) * CDbl(R("Price"))
        Next
        Z_Price_Kol.z_Price = Sum
    End Sub

    Sub L_Data()
        Dim dt As New DataTable
        If E_Data.Open_Data(Me, dt, "Select * from M_Sabad Where Code_Sabad = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                ' The save button is shown only when Mdl_User_Level allows the stored level and
                ' user. Otherwise the basket can be viewed but not saved.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True
                txtCode.Text = .Rows(0)("Code_Sabad")
                txtName.Text = .Rows(0)("Sharh_Sabad").ToString
                ' Only a stored BGN of 1 ticks the box; any other value leaves it unticked.
                CHB_BGN.Checked = (Val(E_Public.Null_Load(.Rows(0)("BGN"))) = 1)
                Z_User_Combo1.L_Data(dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL_STR As String = Nothing
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Sabad", "Code_Sabad", TableCode)
        Select Case TableCode
            Case Is > 0
                ' The SET can change Code_Sabad itself, while the WHERE still finds the row by its
                ' old code in @STID.
                SQL_STR = "UPDATE M_Sabad SET Code_Sabad = @Code_Sabad ,Sharh_Sabad = @Sharh_Sabad ,BGN = @BGN ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting ,Level_U = @Level_U " &
                          " WHERE Code_Sabad = @STID "
            Case Is = 0
                SQL_STR = "INSERT INTO M_Sabad(Code_Sabad ,Sharh_Sabad ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U) Values (" &
                          "@Code_Sabad ,@Sharh_Sabad ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U)"
        End Select

        Dim db As New ESH.Data.Databank.ESH_ParametrCollection
        db.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        db.Add("@Code_Sabad", SqlDbType.Int, txtCode.Z_Val(), False, 0)
        db.Add("@Sharh_Sabad", SqlDbType.VarChar, txtName.Text, False, 0)
        db.Add("@BGN", SqlDbType.TinyInt, IIf(CHB_BGN.Checked, 1, 0), False, 0)
        ' The statements also name @Code_Shobe, @Save_Setting and @Level_U, which this method
        ' never adds. They come with this call.
        Z_User_Combo1.Save_Data(db, "@Code_User")

        If E_Data.Begin_Transaction("M_Sabad" & MdlsLock.ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, SQL_STR, CommandType.Text, db.Params, True, 0) = False Then GoTo RollBack
        ' The detail is replaced wholesale. Rows under the old code (@STID) and the new code are
        ' both removed before every grid row is reinserted, so a renamed basket leaves nothing
        ' behind under its old code. For a new basket @STID is 0.
        If E_Data.ExecuteNonquery(Me, "Delete From M_Sabad_DTL Where Code_Sabad = @STID OR Code_Sabad = @Code_Sabad", CommandType.Text, db.Params, True, 0) = False Then GoTo RollBack
        ' Jame is not written to the table; L_DTL computes it again when the basket is loaded.
        For Each R As DataRow In DT_DTL.Rows
            Dim PD As New ESH.Data.Databank.ESH_ParametrCollection
            PD.Add("@Code_Sabad", SqlDbType.Int, txtCode.Z_Val(), False, 0)
            PD.Add("@Code_AN", SqlDbType.Int, R("Code_AN"), False, 0)
            PD.Add("@Code_K", SqlDbType.Int, R("Code_K"), False, 0)
            PD.Add("@Sharh_K", SqlDbType.VarChar, R("Sharh_K"), False, 0)
            PD.Add("@Code_VH", SqlDbType.Int, R("Code_VH"), False, 0)
            PD.Add("@Num_F", SqlDbType.Float, R("Num_F"), False, 0)
            PD.Add("@Zarib", SqlDbType.Float, R("Zarib"), False, 0)
            PD.Add("@Price", SqlDbType.Money, R("Price"), False, 0)
            If E_Data.ExecuteNonquery(Me, "INSERT INTO M_Sabad_DTL(Code_Sabad,Code_AN,Code_K,Sharh_K,Code_VH,Num_F,Zarib,Price) Values (@Code_Sabad,@Code_AN,@Code_K,@Sharh_K,@Code_VH,@Num_F,@Zarib,@Price)", CommandType.Text, PD.Params, True, 0) = False Then GoTo RollBack
        Next
        Return E_Data.Commit_Transaction("M_Sabad" & MdlsLock.ID_SYS_TMP)
' Reached only by GoTo, because a successful run returns at the commit line above. The same
' transaction name is used for begin, commit and rollback.
RollBack:
        E_Data.RollBack_Transaction(Me, "M_Sabad" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

    Private Sub Z_Kala_Z_Change(ByVal sender As Object) Handles Z_Kala.Z_Change
        Dim Price As Object = Nothing
        If Z_Kala.Val_ID = 0 Then Exit Sub
        E_Data.Find_Dual_Data(Me, "Select Top 1 Code_K,Price_Pish From V_T_Kala Where Code_K = " & Z_Kala.Val_ID, Price)
        ' The default price fills the box only when it is still 0, so a price typed before the
        ' item was chosen is kept. cmdAdd sets it back to 0 for the next item.
        If Z_Price_K.z_Price = 0 Then Z_Price_K.z_Price = CDbl(E_Public.Null_Load(Price))
    End Sub

    Public Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Z_Anbar.Check_Validate = False Then Exit Sub
        If Z_Kala.Check_Validate = False Then Exit Sub
        If txtNum.Check_Validate(Nothing) = False Then Exit Sub
        ' A quantity of 0 or below is refused even when the box passes its own validation.
        If Val(txtNum.Text) <= 0 Then txtNum.Focus() : Exit Sub
        Dim NR As DataRow = DT_DTL.NewRow
        NR("Code_AN") = Z_Anbar.Val_ID
        NR("Code_K") = Z_Kala.Val_ID
        NR("Sharh_K") = Z_Kala.Text
        ' When V_T_Kala has no row for the item, Val turns the empty result into 0.
        NR("Code_VH") = Val(E_Public.Null_Load(E_Data.Find_Data(Me, "Select Top 1 Code_VH From V_T_Kala Where Code_K = " & Z_Kala.Val_ID)))
        NR("Num_F") = Val(txtNum.Text)
        ' Rows added here always carry a Zarib of 1, so Jame is quantity times unit price: 2 ×
        ' 30,000 gives 60,000.
        NR("Zarib") = 1
        NR("Price") = Z_Price_K.z_Price
        NR("Jame") = Val(txtNum.Text) * Z_Price_K.z_Price
        DT_DTL.Rows.Add(NR)
        Sum_DTL()
        ' The picker, quantity and price are cleared so the next item starts fresh.
        Z_Kala.Clear()
        txtNum.Text = ""
        Z_Price_K.z_Price = 0
        Z_Kala.Focus()
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        If DGV_DTL.CurrentRow Is Nothing Then Exit Sub
        ' Only DT_DTL changes here. The database is rewritten by Save_Data when the user saves.
        DT_DTL.Rows.RemoveAt(DGV_DTL.CurrentRow.Index)
        Sum_DTL()
    End Sub
End Class
