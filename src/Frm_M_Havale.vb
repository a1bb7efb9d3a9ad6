Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Havale
    ''' <summary>
    ''' 0 for a new slip. For a copy, L_Data sets it back to 0 after the source's header and lines
    ''' are read, so the save inserts.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' True only when a stored slip is opened for editing, not as a copy.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim IS_Copy As Boolean
    ''' <summary>
    ''' The goods lines (M_Havale_DTL columns); the grid shows them.
    ''' </summary>
    Dim DT_DTL As New DataTable

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 0 opens a new slip; a code opens that slip for editing, or as a copy when IS_Copy.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Copy As Boolean = False)
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Costume1.Z_Costume_Load(False)
        ' Runs before L_Data while TableCode still names the source slip, so an edited or copied
        ' slip brings its lines. For a new slip, TableCode 0 gives an empty table with the right
        ' columns.
        L_DTL()
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new slip gets a proposed code from Max_Data on M_Havale's Code_MAH column.
            txtCode.Text = E_Data.Max_Data(Me, "M_Havale", "Code_MAH", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Afrad.Check_Validate = False Then Exit Sub
        If Z_Hesab.Check_Validate = False Then Exit Sub
        ' The approval is checked only when its box is ticked; when unticked, Save_Data writes
        ' none.
        If CHB_Mosavabe.Checked Then
            If Z_Masavabe.Check_Validate = False Then Exit Sub
        End If
        If DT_DTL.Rows.Count = 0 Then
            E_Error.MDL_MsgBox("هیچ کالایی در حواله ثبت نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Z_Kala.Focus()
            Exit Sub
        End If
        ' A failing Z_Costume1 check brings up the tab that holds it.
        If Z_Costume1.Check_Validate = False Then TabControl1.SelectedTab = TabPage2 : Exit Sub

        ' Saving stops when Mdls_Amval.Chech_Date_Riali returns False for this slip code and date.
        If Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        If Save_Data() = True Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, txtCode.Z_Val, Me.Text)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    ''' <summary>
    ''' Reads the slip's lines into DT_DTL (an empty table for a new slip).
    ''' </summary>
    Private Sub L_DTL()
        ' An empty Zarib is read as 1, and Jame is worked out in the query: Num_F 3, Zarib 2 and
        ' Price 1000 give 6000. ID_MAH keeps the stored order of the lines.
        Dim SQL As String = "Select Code_Dore,Code_AN,Code_K,Sharh_K,Code_VH,Num_F,ISNULL(Zarib,1) as Zarib,Price,Num_F * ISNULL(Zarib,1) * Price as Jame From M_Havale_DTL Where Code_MAH = " & Val(TableCode) & " Order By ID_MAH"
        If E_Data.Open_Data(Me, DT_DTL, SQL, True) = False Then Exit Sub
        DGV_DTL.DataSource = DT_DTL
        ' Code_Dore, Code_VH and Zarib stay in the table for the save but are hidden in the grid.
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
            ' Totals the three fields with the same formula as Jame instead of reading that
            ' column. Lines added here have Zarib 1, so 4 at 2500 add 10000.
            Sum += CDbl(R("Num_F")) * CDbl(R("Zarib")) * CDbl(R("Price"))
        Next
        Z_Price_Kol.z_Price = Sum
    End Sub

    Sub L_Data()
        Dim dt As New DataTable
        If E_Data.Open_Data(Me, dt, "Select * from M_Havale Where Code_MAH = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                ' Save stays visible only when Mdl_User_Level returns True for the row's Level_U
                ' and Code_User.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True
                txtCode.Text = .Rows(0)("Code_MAH")
                Z_Date1.Text = .Rows(0)("Date_MAH")
                txtSN.Text = .Rows(0)("SN_MAH").ToString
                Z_Afrad.ID = .Rows(0)("Code_MA")
                Z_Hesab.ID = .Rows(0)("Code_HS")
                ' An empty approval code loads as 0. A positive one ticks the box, and the box's
                ' handler enables Z_Masavabe.
                Z_Masavabe.ID = Val(E_Public.Null_Load(.Rows(0)("Code_M_Mosavabe")))
                If Z_Masavabe.ID > 0 Then CHB_Mosavabe.Checked = True
                ' A blank delivery date leaves the date that Frm_Load reset.
                If .Rows(0)("Date_Tahvil").ToString.Trim <> "" Then Z_Date2.Text = .Rows(0)("Date_Tahvil")
                txtMatn.Text = .Rows(0)("Sharh_MAH").ToString
                Z_User_Combo1.L_Data(dt)
                Z_Costume1.L_Data(dt)

                ' A copy keeps the recipient and the goods and takes a new code.
                If IS_Copy Then
                    ' The copy keeps everything loaded, including the lines read by L_DTL, but is
                    ' saved as a new slip under a fresh code with Z_Date1 reset.
                    TableCode = 0
                    EditMode = False
                    txtCode.Text = E_Data.Max_Data(Me, "M_Havale", "Code_MAH", 1)
                    Z_Date1.Reset()
                ElseIf Val(E_Public.Null_Load(.Rows(0)("ACC_BGN"))) > 1 Then
                    ' Sent to accounting (Frm_M_Sanad): read-only here.
                    CmdSave.Visible = False
                End If
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL_STR As String = Nothing
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Havale", "Code_MAH", TableCode)
        Select Case TableCode
            Case Is > 0
                ' The update leaves ACC_BGN untouched, so a slip's accounting state is kept across
                ' edits, while a new slip is inserted with ACC_BGN 1. Z_Costume1 appends its own
                ' columns to both statements and adds their values with the parameters.
                SQL_STR = "UPDATE M_Havale SET " &
                          "Code_MAH = @Code_MAH " &
                          ",Date_MAH = @Date_MAH " &
                          ",SN_MAH = @SN_MAH " &
                          ",Code_MA = @Code_MA " &
                          ",Code_HS = @Code_HS " &
                          ",Code_M_Mosavabe = @Code_M_Mosavabe " &
                          ",Noe_Faktor = @Noe_Faktor " &
                          ",Price_Kol = @Price_Kol " &
                          ",Date_Tahvil = @Date_Tahvil " &
                          ",Sharh_MAH = @Sharh_MAH " &
                          ",BGN = @BGN " &
                          ",Code_Shobe = @Code_Shobe " &
                          ",Code_User = @Code_User " &
                          ",Date_Update = Getdate() " &
                          ",Save_Setting = @Save_Setting " &
                          ",Level_U = @Level_U " &
                          Z_Costume1.S_Update() &
                          " WHERE Code_MAH = @STID "
            Case Is = 0
                SQL_STR = "INSERT INTO M_Havale(" &
                    "Code_MAH ,Date_MAH ,SN_MAH ,Code_MA ,Code_HS ,Code_M_Mosavabe ,Noe_Faktor ,Price_Kol ,Date_Tahvil ,Sharh_MAH" &
                    " ,BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True) &
                    ") Values (" &
                    "@Code_MAH ,@Date_MAH ,@SN_MAH ,@Code_MA ,@Code_HS ,@Code_M_Mosavabe ,@Noe_Faktor ,@Price_Kol ,@Date_Tahvil ,@Sharh_MAH" &
                    " ,@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False) & ")"
        End Select

        Dim db As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is the stored code the update searches for and @Code_MAH is the code in txtCode,
        ' so an edit can move the slip to a new code.
        db.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        db.Add("@Code_MAH", SqlDbType.BigInt, txtCode.Z_Val(), False, 0)
        db.Add("@Date_MAH", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        db.Add("@SN_MAH", SqlDbType.VarChar, txtSN.Text, False, 0)
        db.Add("@Code_MA", SqlDbType.BigInt, Z_Afrad.ID, False, 0)
        db.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID, False, 0)
        ' When unticked, Z_Masavabe's ID is ignored and the parameter gets Nothing.
        If CHB_Mosavabe.Checked Then
            db.Add("@Code_M_Mosavabe", SqlDbType.Int, Z_Masavabe.ID, False, 0)
        Else
            db.Add("@Code_M_Mosavabe", SqlDbType.Int, Nothing, True, 0)
        End If
        ' 0: the goods go to a needy family.
        db.Add("@Noe_Faktor", SqlDbType.TinyInt, 0, False, 0)
        ' The total is the one Sum_DTL last put in Z_Price_Kol from the lines.
        db.Add("@Price_Kol", SqlDbType.Money, Z_Price_Kol.z_Price, False, 0)
        db.Add("@Date_Tahvil", SqlDbType.VarChar, Z_Date2.Text, False, 0)
        db.Add("@Sharh_MAH", SqlDbType.VarChar, txtMatn.Text, False, 0)
        db.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        db.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)
        Z_User_Combo1.Save_Data(db, "@Code_User")
        Z_Costume1.Save_Data(db)

        ' The header and its lines are written together: the old lines go and the grid's lines
        ' are inserted under the (possibly new) code.
        If E_Data.Begin_Transaction("M_Havale" & MdlsLock.ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, SQL_STR, CommandType.Text, db.Params, True, 0) = False Then GoTo RollBack
        ' Deletes the lines stored under the old code and under the new one before the grid's
        ' lines are inserted. On an insert @STID is 0.
        If E_Data.ExecuteNonquery(Me, "Delete From M_Havale_DTL Where Code_MAH = @STID OR Code_MAH = @Code_MAH", CommandType.Text, db.Params, True, 0) = False Then GoTo RollBack
        For Each R As DataRow In DT_DTL.Rows
            Dim PD As New ESH.Data.Databank.ESH_ParametrCollection
            ' Every line is keyed by the code in txtCode, which is the code the header was just
            ' written under.
            PD.Add("@Code_MAH", SqlDbType.BigInt, txtCode.Z_Val(), False, 0)
            PD.Add("@Code_Dore", SqlDbType.SmallInt, R("Code_Dore"), False, 0)
            PD.Add("@Code_AN", SqlDbType.Int, R("Code_AN"), False, 0)
            PD.Add("@Code_K", SqlDbType.Int, R("Code_K"), False, 0)
            PD.Add("@Sharh_K", SqlDbType.VarChar, R("Sharh_K"), False, 0)
            PD.Add("@Code_VH", SqlDbType.Int, R("Code_VH"), False, 0)
            PD.Add("@Num_F", SqlDbType.Float, R("Num_F"), False, 0)
            PD.Add("@Zarib", SqlDbType.Float, R("Zarib"), False, 0)
            PD.Add("@Price", SqlDbType.Money, R("Price"), False, 0)
            If E_Data.ExecuteNonquery(Me, "INSERT INTO M_Havale_DTL(Code_MAH,Code_Dore,Code_AN,Code_K,Sharh_K,Code_VH,Num_F,Zarib,Price) Values (@Code_MAH,@Code_Dore,@Code_AN,@Code_K,@Sharh_K,@Code_VH,@Num_F,@Zarib,@Price)", CommandType.Text, PD.Params, True, 0) = False Then GoTo RollBack
        Next
        ' The commit's result is the save's result. Any failing statement jumps to RollBack, which
        ' undoes the header and the lines together.
        Return E_Data.Commit_Transaction("M_Havale" & MdlsLock.ID_SYS_TMP)
RollBack:
        E_Data.RollBack_Transaction(Me, "M_Havale" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

    ''' <summary>
    ''' A goods picked: its unit, default price and the stock of the chosen store (this slip's own
    ''' lines left out).
    ''' </summary>
    Private Sub Z_Kala_Z_Change(ByVal sender As Object) Handles Z_Kala.Z_Change, Z_Anbar.Z_Change
        Dim Price As Object = Nothing
        lblMojody.Text = ""
        If Z_Kala.Val_ID = 0 Then Exit Sub
        ' Find_Dual_Data returns the first column and writes the second, Price_Pish, into Price.
        E_Data.Find_Dual_Data(Me, "Select Top 1 Code_K,Price_Pish From V_T_Kala Where Code_K = " & Z_Kala.Val_ID, Price)
        ' The default price is filled only when none is entered, so a price the user typed is
        ' kept.
        If Z_Price_K.z_Price = 0 Then Z_Price_K.z_Price = CDbl(E_Public.Null_Load(Price))
        ' Also runs when the store changes, so the stock shown is for the current pair of goods
        ' and store.
        lblMojody.Text = "موجودی: " & E_Data.Find_Data(Me, "Select dbo.A_Mojody(" & Z_Kala.Val_ID & "," & Z_Anbar.Val_ID & "," & Val(TableCode) & ",'')")
    End Sub

    Public Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Z_Anbar.Check_Validate = False Then Exit Sub
        If Z_Kala.Check_Validate = False Then Exit Sub
        If txtNum.Check_Validate(Nothing) = False Then Exit Sub
        ' A quantity of zero or less is refused before the stock is queried.
        If Val(txtNum.Text) <= 0 Then txtNum.Focus() : Exit Sub
        ' The stock of the store may not go below zero (this slip's own lines are counted once).
        Dim Mojody As Double = CDbl(E_Data.Find_Data(Me, "Select dbo.A_Mojody(" & Z_Kala.Val_ID & "," & Z_Anbar.Val_ID & "," & Val(TableCode) & ",'')"))
        For Each R As DataRow In DT_DTL.Rows
            If CLng(R("Code_K")) = Z_Kala.Val_ID AndAlso CLng(R("Code_AN")) = Z_Anbar.Val_ID Then Mojody -= CDbl(R("Num_F")) * CDbl(R("Zarib"))
        Next
        If Val(txtNum.Text) > Mojody Then
            E_Error.MDL_MsgBox("موجودی کالا در انبار کافی نیست (موجودی: " & Mojody & ")", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        Dim Code_Dore As Object = Nothing, Code_VH As Object = Nothing
        ' Code_Dore comes back as the return value and Code_VH through the second argument; both
        ' pass through Null_Load and Val before they are stored.
        Code_Dore = E_Data.Find_Dual_Data(Me, "Select Top 1 Code_Dore,Code_VH From V_T_Kala Where Code_K = " & Z_Kala.Val_ID, Code_VH)
        Dim NR As DataRow = DT_DTL.NewRow
        NR("Code_Dore") = Val(E_Public.Null_Load(Code_Dore))
        NR("Code_AN") = Z_Anbar.Val_ID
        NR("Code_K") = Z_Kala.Val_ID
        NR("Sharh_K") = Z_Kala.Text
        NR("Code_VH") = Val(E_Public.Null_Load(Code_VH))
        NR("Num_F") = Val(txtNum.Text)
        ' A new line always has Zarib 1. Jame is filled for display only, since Sum_DTL recomputes
        ' the total from the fields.
        NR("Zarib") = 1
        NR("Price") = Z_Price_K.z_Price
        NR("Jame") = Val(txtNum.Text) * Z_Price_K.z_Price
        DT_DTL.Rows.Add(NR)
        Sum_DTL()
        ' Clears the goods, quantity and price, so the next goods picked gets its default price
        ' through Z_Kala_Z_Change.
        Z_Kala.Clear()
        txtNum.Text = ""
        Z_Price_K.z_Price = 0
        Z_Kala.Focus()
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        If DGV_DTL.CurrentRow Is Nothing Then Exit Sub
        ' Removes the table row at the grid's current index, then totals the lines again.
        DT_DTL.Rows.RemoveAt(DGV_DTL.CurrentRow.Index)
        Sum_DTL()
    End Sub

    Private Sub Z_Afrad_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change
        ' Reloads Z_SUM_Madad1 for the recipient just picked, with the M_Havale kind.
        Z_SUM_Madad1.L_Data(CLng(Val(Z_Afrad.ID)), Z_SH.Noe_SMA.M_Havale, False)
    End Sub

    Private Sub CHB_Mosavabe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Mosavabe.CheckedChanged
        ' The approval picker can be used only while the box is ticked.
        Z_Masavabe.Enabled = CHB_Mosavabe.Checked
    End Sub
End Class
