Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_Tahod_H
    ''' <summary>
    ''' Key of the loaded record; 0 means Save_Data inserts. L_Data sets it to 0 for a copy, and
    ''' Save_Data turns a positive value into 0 when no row was loaded.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Becomes True only once L_Data finds the row; Save_Data relies on it to choose UPDATE over
    ''' INSERT.
    ''' </summary>
    Private EditMode As Boolean = False
    ''' <summary>
    ''' Read in L_Data after the row is loaded, so it has no effect when TableCode is 0.
    ''' </summary>
    Private IS_Copy As Boolean
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes the form without saving and without setting DialogResult to Yes, so the caller
        ' can tell that nothing was stored.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new non-cash pledge; a value above zero loads that Code_K_Tahod_H,
    ''' as a new copy of it when IS_Copy.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Copy As Boolean = False)
        ' Stored before InitializeComponent because Frm_Load, not the constructor, uses it to
        ' decide between loading a row and proposing a new code.
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A new non-cash pledge of a donor chosen beforehand (Frm_K_Komaks); the donor can be locked.
    ''' </summary>
    Public Sub New(ByVal Code_KH As Long, ByVal Matn_KH As String, ByVal IS_Enabled_KH As Boolean)
        InitializeComponent()
        ' The controls exist only after InitializeComponent, hence the order. TableCode stays 0
        ' here, so Frm_Load proposes a new code and leaves the preset donor in place.
        Z_Khayer.ID = Code_KH
        Z_Khayer.Enabled = IS_Enabled_KH
        txtMatn.Text = Matn_KH
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The controls are prepared before L_Data, so the stored values overwrite their defaults
        ' and not the reverse.
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        ' A reset Z_Date2 keeps its value when the row's Date_Tahvil is blank, because L_Data only
        ' overwrites it for non-blank text.
        Z_Date2.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' Only new records get a code here; loaded ones take theirs from the row in L_Data.
            txtCode.Text = E_Data.Max_Data(Me, "K_Tahod_H", "Code_K_Tahod_H", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks run in order and the first failing control stops the save, so the user sees
        ' one problem at a time.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Khayer.Check_Validate() Then Exit Sub
        If Not Z_Kala.Check_Validate() Then Exit Sub
        If Not txtNum.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Price.Check_Validate(Nothing, True) Then Exit Sub
        If Not Z_SL_Tahod.Check_Validate() Then Exit Sub
        If Not Z_SL_Shive.Check_Validate() Then Exit Sub
        If Not Z_Hesab.Check_Validate() Then Exit Sub
        ' Z_Tahsildar is validated only when Checkbox2 is ticked, matching Save_Data, which
        ' otherwise stores Code_KT as null.
        If Checkbox2.Checked Then
            If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        End If
        ' Brings Z_Costume1's tab forward so the failing field is visible before the save stops.
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub
        ' A final check on TableCode and Z_Date1.Value; a False result aborts before anything is
        ' written.
        If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub

        If Save_Data() Then
            ' Set only after a successful write; when the form was opened with ShowDialog, this
            ' also closes it and hands Yes back to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        ' TableCode passes through Val before it is joined into the query text, so the text always
        ' holds a number.
        If Not E_Data.Open_Data(Me, DT, "Select * from K_Tahod_H Where Code_K_Tahod_H = " & Val(TableCode), True) Then Exit Sub
        Try
            With DT
                ' When there is no row, EditMode stays False and the controls hold no stored data;
                ' a later save then inserts.
                If .Rows.Count = 0 Then Exit Sub
                ' The save button is shown only when Mdl_User_Level allows it for the row's
                ' Level_U and Code_User; otherwise the record opens for viewing.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                ' Set only after the row is found, so Save_Data keeps TableCode and builds an
                ' UPDATE.
                EditMode = True

                txtCode.Text = .Rows(0)("Code_K_Tahod_H")
                Z_Date1.Text = .Rows(0)("Date_K_Tahod_H")
                If .Rows(0)("Date_Tahvil").ToString.Trim <> "" Then Z_Date2.Text = .Rows(0)("Date_Tahvil")
                Z_Khayer.ID = .Rows(0)("Code_KH")
                Z_Kala.ID = .Rows(0)("Code_K")
                txtNum.Text = .Rows(0)("Num_F")
                Z_Price.z_Price = .Rows(0)("Price_K_Tahod_H")
                ' Optional lookups pass through E_Public.Null_Load before assignment, unlike
                ' required columns such as Code_KH, which are assigned directly.
                Z_SL_Tahod.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Tahod"))
                Z_SL_Shive.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Shive"))
                Z_Hesab.ID = .Rows(0)("Code_HS")
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                ' Ticking the box raises Checkbox2_CheckedChanged, which enables Z_Tahsildar so
                ' the loaded value can be edited.
                If Val(Z_Tahsildar.ID) > 0 Then Checkbox2.Checked = True
                txtMatn.Text = .Rows(0)("Matn_K_Tahod_H").ToString

                ' Both controls receive the whole table and read their own columns from it.
                Z_User_Combo1.L_Data(DT)
                Z_Costume1.L_Data(DT)

                ' A copy keeps the donor and the goods and takes a new code and today's date.
                If IS_Copy Then
                    ' Clearing the key and EditMode makes Save_Data insert. The save button is
                    ' forced visible because the user-level check applied to the source row, not
                    ' to the new one.
                    TableCode = 0
                    EditMode = False
                    CmdSave.Visible = True
                    ' The loaded code overwrote the proposed one, so a fresh code is fetched
                    ' again.
                    txtCode.Text = E_Data.Max_Data(Me, "K_Tahod_H", "Code_K_Tahod_H", 1)
                    Z_Date1.Reset()
                End If
            End With
        Catch ex As Exception
            ' Any failure while filling the controls is reported here; controls filled before the
            ' failure keep their values.
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' Example: the form opened with TableCode 57 but L_Data found no row, so EditMode is
        ' False; TableCode becomes 0 and the record is inserted instead of updating a row that
        ' does not exist.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        ' Called with the final TableCode, so it sees 0 for new and copied records and the loaded
        ' key for edits.
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Tahod_H", "Code_K_Tahod_H", TableCode)

        Dim SqL As String = Nothing
        Select Case TableCode
            ' SET writes the typed code while WHERE matches @STID, the loaded key, so an edit can
            ' renumber the row: loaded 57 and typed 60, row 57 becomes 60. Z_Costume1.S_Update
            ' appends its own assignments.
            Case Is > 0
                SqL = "UPDATE K_Tahod_H SET Code_K_Tahod_H = @Code_K_Tahod_H ,Date_K_Tahod_H = @Date_K_Tahod_H ,Code_KH = @Code_KH " &
                      ",Code_HS = @Code_HS ,Code_KT = @Code_KT ,Date_Tahvil = @Date_Tahvil ,Code_SL_Tahod = @Code_SL_Tahod " &
                      ",Code_SL_Shive = @Code_SL_Shive ,Code_Dore = @Code_Dore ,Code_K = @Code_K ,Sharh_K = @Sharh_K ,Num_F = @Num_F " &
                      ",Code_VH = @Code_VH ,Price_K_Tahod_H = @Price_K_Tahod_H ,Matn_K_Tahod_H = @Matn_K_Tahod_H ,BGN = @BGN " &
                      ",Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting ,Level_U = @Level_U " & Z_Costume1.S_Update() & " WHERE Code_K_Tahod_H = @STID "
            ' S_Insert(True) extends the column list and S_Insert(False) the values list. A
            ' negative TableCode matches neither case and leaves SqL as Nothing.
            Case Is = 0
                SqL = "INSERT INTO K_Tahod_H("
                SqL &= "Code_K_Tahod_H ,Date_K_Tahod_H ,Code_KH ,Code_HS ,Code_KT ,Date_Tahvil ,Code_SL_Tahod ,Code_SL_Shive ,Code_Dore ,Code_K " &
                       ",Sharh_K ,Num_F ,Code_VH ,Price_K_Tahod_H ,Matn_K_Tahod_H ,BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_K_Tahod_H ,@Date_K_Tahod_H ,@Code_KH ,@Code_HS ,@Code_KT ,@Date_Tahvil ,@Code_SL_Tahod ,@Code_SL_Shive ,@Code_Dore ,@Code_K " &
                       ",@Sharh_K ,@Num_F ,@Code_VH ,@Price_K_Tahod_H ,@Matn_K_Tahod_H ,@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                SqL &= ")"
        End Select

        ' The period and the unit of the goods come from the goods list (V_T_Kala).
        Dim Code_Dore As Object = Nothing, Code_VH As Object = Nothing
        ' Code_VH is passed into the same call, so both columns of the first V_T_Kala row for the
        ' chosen goods are read in one query.
        Code_Dore = E_Data.Find_Dual_Data(Me, "Select Top 1 Code_Dore,Code_VH From V_T_Kala Where Code_K = " & Val(Z_Kala.Value), Code_VH)

        Dim Params As New Databank.ESH_ParametrCollection
        ' Added for both statements; only the UPDATE refers to it.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        Params.Add("@Code_K_Tahod_H", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Date_K_Tahod_H", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID, False, 0)
        Params.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID, False, 0)
        If Checkbox2.Checked Then
            Params.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        Else
            ' With the box cleared, Code_KT is stored as null even if Z_Tahsildar still shows a
            ' value.
            Params.Add("@Code_KT", SqlDbType.BigInt, Nothing, True, 0)
        End If
        Params.Add("@Date_Tahvil", SqlDbType.VarChar, Z_Date2.Text, False, 0)
        Params.Add("@Code_SL_Tahod", SqlDbType.Int, Z_SL_Tahod.ID_Null, True, 0)
        Params.Add("@Code_SL_Shive", SqlDbType.Int, Z_SL_Shive.ID_Null, True, 0)
        ' Val over Null_Load turns the looked-up values into numbers before they are saved.
        Params.Add("@Code_Dore", SqlDbType.SmallInt, Val(E_Public.Null_Load(Code_Dore)), False, 0)
        Params.Add("@Code_K", SqlDbType.Int, Z_Kala.ID, False, 0)
        Params.Add("@Sharh_K", SqlDbType.VarChar, Z_Kala.Text, False, 0)
        Params.Add("@Num_F", SqlDbType.Float, txtNum.Z_Val_Ashar, False, 0)
        Params.Add("@Code_VH", SqlDbType.Int, Val(E_Public.Null_Load(Code_VH)), False, 0)
        Params.Add("@Price_K_Tahod_H", SqlDbType.Money, Z_Price.z_Price, False, 0)
        Params.Add("@Matn_K_Tahod_H", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' ACC_BGN appears only in the INSERT column list, so an edit leaves its stored value
        ' untouched, while BGN is rewritten as 1 on every save.
        Params.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)

        ' The statement also names @Code_Shobe, @Save_Setting and @Level_U, which this method does
        ' not add itself.
        Z_User_Combo1.Save_Data(Params, "@Code_User")
        Z_Costume1.Save_Data(Params)

        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) Then
            ' Logging and SMS run only after a successful write. They receive TableCode, which is
            ' 0 for an insert and the loaded key for an edit.
            Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Tahod_H, txtCode.Z_Val, Nothing, True, False)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A goods picked brings its default price, unless a price is already given.
    ''' </summary>
    Private Sub Z_Kala_Z_Change(ByVal sender As Object) Handles Z_Kala.Z_Change
        ' Example: with the price still 0, picking goods 12 loads its Price_Pish; with 5000
        ' already typed, that price is kept. Clearing the goods (Value 0) changes nothing.
        If Z_Kala.Value = 0 OrElse Z_Price.z_Price > 0 Then Exit Sub
        Z_Price.z_Price = Val(E_Public.Null_Load(E_Data.Find_Data(Me, "Select Price_Pish From V_T_Kala Where Code_K = " & Val(Z_Kala.Value))))
    End Sub

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        ' Keeps the control's enabled state in step with the box, both for user clicks and when
        ' L_Data ticks it.
        Z_Tahsildar.Enabled = Checkbox2.Checked
    End Sub
End Class
