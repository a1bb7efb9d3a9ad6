Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Naghd
    Dim TableCode As Long
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' IS_Copy makes L_Data load the aid as the starting values of a new aid instead of for
    ''' editing.
    ''' </summary>
    Dim IS_Copy As Boolean
    ''' <summary>
    ''' Codes of the pension slips paid together (from Frm_S_Pr); Nothing for a single aid.
    ''' </summary>
    Dim List_HG As String

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 0 opens a new cash aid; a code opens that aid for editing, or as a copy when IS_Copy.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Copy As Boolean = False)
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Index 0 pays from a cash box and index 1 through a bank, as CmdSave_Click checks; the
        ' index itself is stored as Noe_Pardakht.
        CMB_Shive.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Pays several pension slips at once. Code_M_HG is their comma-separated codes and Price_Kol
    ''' their total; each slip becomes one aid to the head of its family.
    ''' </summary>
    Public Sub New(ByVal Code_M_HG As String, ByVal Price_Kol As Double)
        InitializeComponent()
        ' TableCode stays 0 and IS_Copy False here, so Frm_Load proposes a new code and L_Data
        ' never runs.
        CMB_Shive.SelectedIndex = 0
        ' Only numbers go into the IN list.
        Dim xList As New List(Of String)
        ' Each part goes through Val, and only positive numbers are kept as whole numbers: "12,
        ' x,0,7" gives List_HG "12,7".
        For Each C As String In Split(Code_M_HG, ",")
            If Val(C) > 0 Then xList.Add(CLng(Val(C)).ToString)
        Next
        ' If no part is a positive number, List_HG is "", which the = and <> tests in
        ' CmdSave_Click treat as equal to Nothing, so that save takes the single-aid path.
        List_HG = String.Join(",", xList.ToArray)

        ' These boxes are locked because Save_Data_HG takes each aid's member from the family's
        ' head and its amount from the slip's Price_M_HG; Price_Kol is only shown.
        Z_Afrad.Text = "مددجویان انتخابی"
        Z_Afrad.Enabled = False
        Z_Price.z_Price = Price_Kol
        Z_Price.Enabled = False
        CHB_Mostamari.Checked = True
        CHB_Mostamari.Enabled = False
        CHB_Mosavabe.Enabled = False
        txtBabat.Text = "پرداخت مستمری"
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Naghd", "Code_M_Naghd", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        ' A single aid needs the member and amount to pass their checks; with a slip list these
        ' boxes are locked and their checks skipped.
        If List_HG = Nothing Then
            If Z_Afrad.Check_Validate = False Then Exit Sub
            If Z_Price.Check_Validate(Nothing, True) = False Then Exit Sub
        End If
        If Z_Hesab.Check_Validate = False Then Exit Sub
        ' Cash goes out of a cash box; a bank payment needs the account and the slip number.
        Select Case CMB_Shive.SelectedIndex
            Case 0
                If Z_Sandogh.Check_Validate = False Then Exit Sub
            Case 1
                If Z_Bank.Check_Validate = False Then Exit Sub
                If txtFish.Check_Validate(Nothing) = False Then Exit Sub
        End Select
        ' A linked decision is checked only while its box is ticked, matching Add_Params, which
        ' sends the link only then.
        If CHB_Mosavabe.Checked Then
            If Z_Masavabe.Check_Validate = False Then Exit Sub
        End If
        If Z_Costume1.Check_Validate = False Then TabControl1.SelectedTab = TabPage2 : Exit Sub

        If Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        ' Pension payments go through Save_Data_HG, which logs the slip codes itself; the User_Log
        ' below is for a single aid.
        If List_HG <> Nothing Then
            If Save_Data_HG() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes
            Exit Sub
        End If
        If Save_Data() = True Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, txtCode.Z_Val, Me.Text)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.z_Horof
        End If
    End Sub

    Sub L_Data()
        Dim dt As New DataTable
        If E_Data.Open_Data(Me, dt, "Select * from M_Naghd Where Code_M_Naghd = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True
                txtCode.Text = .Rows(0)("Code_M_Naghd")
                Z_Date1.Text = .Rows(0)("Date_M_Naghd")
                Z_Afrad.ID = .Rows(0)("Code_MA")
                Z_Price.z_Price = .Rows(0)("Price_M_Naghd")
                Z_Hesab.ID = .Rows(0)("Code_HS")
                txtGhabz.Text = E_Public.Null_Load(.Rows(0)("Code_Ghabz"))
                ' Noe_Pardakht is the stored CMB_Shive index, and NULL gives 0, the cash box;
                ' setting the index also enables the matching controls through
                ' CMB_Shive_SelectedIndexChanged.
                CMB_Shive.SelectedIndex = Val(E_Public.Null_Load(.Rows(0)("Noe_Pardakht")))
                Z_Sandogh.ID = Val(E_Public.Null_Load(.Rows(0)("Code_SN")))
                Z_Bank.ID = Val(E_Public.Null_Load(.Rows(0)("Code_Bank")))
                txtFish.Text = .Rows(0)("Code_Fish").ToString
                Z_SL_Monasebat.ID = Val(E_Public.Null_Load(.Rows(0)("Code_SL_Monasebat")))
                Z_Masavabe.ID = Val(E_Public.Null_Load(.Rows(0)("Code_M_Mosavabe")))
                ' Only a positive decision code ticks the box, which also enables Z_Masavabe
                ' through CHB_Mosavabe_CheckedChanged.
                If Z_Masavabe.ID > 0 Then CHB_Mosavabe.Checked = True
                ' Any nonzero IS_Mostamari ticks the box; NULL leaves it clear.
                CHB_Mostamari.Checked = (Val(E_Public.Null_Load(.Rows(0)("IS_Mostamari"))) <> 0)
                txtBabat.Text = .Rows(0)("Babat_M_Naghd").ToString
                txtMatn.Text = .Rows(0)("Matn_M_Naghd").ToString
                Z_User_Combo1.L_Data(dt)
                Z_Costume1.L_Data(dt)

                ' A copy keeps every value and takes a new code, so the save inserts a new aid.
                If IS_Copy Then
                    ' The copy is saved with TableCode 0, so Save_Data inserts it; the ACC_BGN
                    ' test below is skipped for a copy, so a copy of an aid already sent to
                    ' accounting can still be saved.
                    TableCode = 0
                    EditMode = False
                    txtCode.Text = E_Data.Max_Data(Me, "M_Naghd", "Code_M_Naghd", 1)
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
        ' A positive TableCode whose row L_Data never found is reset to 0, so the aid is inserted
        ' instead of updated.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Naghd", "Code_M_Naghd", TableCode)
        Select Case TableCode
            Case Is > 0
                ' The UPDATE leaves out Noe_Naghd and ACC_BGN, so an edit keeps the aid's type and
                ' its accounting state.
                SQL_STR = "UPDATE M_Naghd SET " &
                          "Code_M_Naghd = @Code_M_Naghd " &
                          ",Date_M_Naghd = @Date_M_Naghd " &
                          ",Code_MA = @Code_MA " &
                          ",Price_M_Naghd = @Price_M_Naghd " &
                          ",Code_HS = @Code_HS " &
                          ",Code_SN = @Code_SN " &
                          ",Code_Bank = @Code_Bank " &
                          ",Code_M_Mosavabe = @Code_M_Mosavabe " &
                          ",Code_SL_Monasebat = @Code_SL_Monasebat " &
                          ",Noe_Pardakht = @Noe_Pardakht " &
                          ",IS_Mostamari = @IS_Mostamari " &
                          ",Code_Ghabz = @Code_Ghabz " &
                          ",Code_Fish = @Code_Fish " &
                          ",Babat_M_Naghd = @Babat_M_Naghd " &
                          ",Matn_M_Naghd = @Matn_M_Naghd " &
                          ",BGN = @BGN " &
                          ",Code_Shobe = @Code_Shobe " &
                          ",Code_User = @Code_User " &
                          ",Date_Update = Getdate() " &
                          ",Save_Setting = @Save_Setting " &
                          ",Level_U = @Level_U " &
                          Z_Costume1.S_Update() &
                          " WHERE Code_M_Naghd = @STID "
            Case Is = 0
                SQL_STR = "INSERT INTO M_Naghd(" &
                    "Code_M_Naghd ,Date_M_Naghd ,Code_MA ,Price_M_Naghd ,Code_HS ,Code_SN ,Code_Bank ,Code_M_Mosavabe ,Code_SL_Monasebat" &
                    " ,Noe_Naghd ,Noe_Pardakht ,IS_Mostamari ,Code_Ghabz ,Code_Fish ,Babat_M_Naghd ,Matn_M_Naghd" &
                    " ,BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True) &
                    ") Values (" &
                    "@Code_M_Naghd ,@Date_M_Naghd ,@Code_MA ,@Price_M_Naghd ,@Code_HS ,@Code_SN ,@Code_Bank ,@Code_M_Mosavabe ,@Code_SL_Monasebat" &
                    " ,@Noe_Naghd ,@Noe_Pardakht ,@IS_Mostamari ,@Code_Ghabz ,@Code_Fish ,@Babat_M_Naghd ,@Matn_M_Naghd" &
                    " ,@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False) & ")"
        End Select

        Dim db As New ESH.Data.Databank.ESH_ParametrCollection
        db.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)
        db.Add("@Code_M_Naghd", SqlDbType.BigInt, txtCode.Z_Val(), False, 0)
        db.Add("@Date_M_Naghd", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        db.Add("@Code_MA", SqlDbType.BigInt, Z_Afrad.ID, False, 0)
        db.Add("@Price_M_Naghd", SqlDbType.Money, Z_Price.z_Price, False, 0)
        Add_Params(db)
        ' Noe_Naghd marks a single aid with M_Naghd; Save_Data_HG marks pension aids with
        ' M_HG_Fish.
        db.Add("@Noe_Naghd", SqlDbType.Int, Z_SH.Noe_SMA.M_Naghd, False, 0)
        Z_User_Combo1.Save_Data(db, "@Code_User")
        Z_Costume1.Save_Data(db)

        Return E_Data.ExecuteNonquery(Me, SQL_STR, CommandType.Text, db.Params, True, 0)
    End Function

    ''' <summary>
    ''' The fields a single aid and a pension payment share.
    ''' </summary>
    Private Sub Add_Params(ByVal db As ESH.Data.Databank.ESH_ParametrCollection)
        db.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID, False, 0)
        ' The stored index is read back by L_Data into CMB_Shive.
        db.Add("@Noe_Pardakht", SqlDbType.TinyInt, CMB_Shive.SelectedIndex, False, 0)
        ' Only the fields of the chosen way of paying are kept; the others go as NULL.
        If CMB_Shive.SelectedIndex = 0 Then
            db.Add("@Code_SN", SqlDbType.Int, Z_Sandogh.ID, False, 0)
            db.Add("@Code_Bank", SqlDbType.Int, Nothing, True, 0)
            db.Add("@Code_Fish", SqlDbType.VarChar, "", False, 0)
        Else
            db.Add("@Code_SN", SqlDbType.Int, Nothing, True, 0)
            db.Add("@Code_Bank", SqlDbType.Int, Z_Bank.ID, False, 0)
            db.Add("@Code_Fish", SqlDbType.VarChar, txtFish.Text, False, 0)
        End If
        ' With the box clear the decision link goes as NULL, even if Z_Masavabe still holds an ID.
        If CHB_Mosavabe.Checked Then
            db.Add("@Code_M_Mosavabe", SqlDbType.Int, Z_Masavabe.ID, False, 0)
        Else
            db.Add("@Code_M_Mosavabe", SqlDbType.Int, Nothing, True, 0)
        End If
        db.Add("@Code_SL_Monasebat", SqlDbType.BigInt, Z_SL_Monasebat.ID, False, 0)
        db.Add("@IS_Mostamari", SqlDbType.Bit, CHB_Mostamari.Checked, False, 0)
        db.Add("@Code_Ghabz", SqlDbType.BigInt, txtGhabz.Z_Val(), False, 0)
        db.Add("@Babat_M_Naghd", SqlDbType.VarChar, txtBabat.Text, False, 0)
        db.Add("@Matn_M_Naghd", SqlDbType.VarChar, txtMatn.Text, False, 0)
        db.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' New aids start with ACC_BGN 1; L_Data reads a value above 1 as sent to accounting.
        db.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)
    End Sub

    ''' <summary>
    ''' One aid for each slip still issued (BGN 1), to the head of the slip's family, and the slips
    ''' marked paid (BGN 9), in one transaction.
    ''' </summary>
    Private Function Save_Data_HG() As Boolean
        ' ROW_NUMBER starts at 1, so adding Max_Data minus one numbers the new aids from
        ' Max_Data's value on: if it returns 501, three slips get 501, 502 and 503 in Code_M_HG
        ' order.
        Dim Max_Code As Long = E_Data.Max_Data(Me, "M_Naghd", "Code_M_Naghd", 1) - 1
        ' Each aid's member is the head (IS_Sarparast = 1) of the slip's family, or, with no head,
        ' its lowest Code_MA. Example: members 5201 and 5202 with 5202 as head give 5202; with no
        ' head, 5201. A family with no members gives NULL. Only slips still at BGN 1 produce aids.
        Dim SQL_STR As String = "INSERT INTO M_Naghd(" &
            "Code_M_Naghd ,Date_M_Naghd ,Code_MA ,Price_M_Naghd ,Code_HS ,Code_SN ,Code_Bank ,Code_M_HG ,Code_SL_Monasebat" &
            " ,Noe_Naghd ,Noe_Pardakht ,IS_Mostamari ,Code_Ghabz ,Code_Fish ,Babat_M_Naghd ,Matn_M_Naghd" &
            " ,BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U) " &
            "Select ROW_NUMBER() Over (Order By Code_M_HG) + " & Max_Code & " ,@Date_M_Naghd" &
            " ,ISNULL((Select Min(A.Code_MA) From M_Afrad A Where A.Code_M = M_HG.Code_M AND A.IS_Sarparast = 1),(Select Min(A.Code_MA) From M_Afrad A Where A.Code_M = M_HG.Code_M))" &
            " ,Price_M_HG ,@Code_HS ,@Code_SN ,@Code_Bank ,Code_M_HG ,@Code_SL_Monasebat" &
            " ,@Noe_Naghd ,@Noe_Pardakht ,@IS_Mostamari ,@Code_Ghabz ,@Code_Fish ,@Babat_M_Naghd ,@Matn_M_Naghd" &
            " ,@BGN ,@ACC_BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " &
            " From M_HG Where BGN = 1 AND Code_M_HG in(" & List_HG & ")"
        ' The same BGN = 1 filter as the insert, so exactly the slips that got an aid are marked
        ' paid, with the payment date as Date_M_HG_P.
        Dim SQL_HG As String = "UPDATE M_HG SET BGN = 9 ,Date_M_HG_P = @Date_M_Naghd Where BGN = 1 AND Code_M_HG in(" & List_HG & ")"

        ' One parameter collection serves both statements; the slip update reads only
        ' @Date_M_Naghd from it.
        Dim db As New ESH.Data.Databank.ESH_ParametrCollection
        db.Add("@Date_M_Naghd", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Add_Params(db)
        db.Add("@Noe_Naghd", SqlDbType.Int, Z_SH.Noe_SMA.M_HG_Fish, False, 0)
        Z_User_Combo1.Save_Data(db, "@Code_User")

        If E_Data.Begin_Transaction("M_Naghd" & MdlsLock.ID_SYS_TMP) = False Then Return False
        ' The commit runs only after both the insert and the slip update succeed; the slip codes
        ' are logged just before it.
        If E_Data.ExecuteNonquery(Me, SQL_STR, CommandType.Text, db.Params, True, 0) Then
            If E_Data.ExecuteNonquery(Me, SQL_HG, CommandType.Text, db.Params, True, 0) Then
                Call E_Public.User_Log_Group(ESH.Public.User.ZS_User_Log.Save, List_HG, Me.Text)
                Return E_Data.Commit_Transaction("M_Naghd" & MdlsLock.ID_SYS_TMP)
            End If
        End If
        ' A failed statement rolls back the inserted aids and the slip update together.
        E_Data.RollBack_Transaction(Me, "M_Naghd" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

    Private Sub Z_Afrad_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change
        ' Z_SUM_Madad1 gets the chosen member with the aid kind M_Naghd; an empty ID becomes 0
        ' through Val.
        Z_SUM_Madad1.L_Data(CLng(Val(Z_Afrad.ID)), Z_SH.Noe_SMA.M_Naghd, False)
    End Sub

    Private Sub CMB_Shive_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_Shive.SelectedIndexChanged
        ' Only the controls of the chosen way of paying can be edited, the same ones CmdSave_Click
        ' checks and Add_Params keeps.
        Z_Sandogh.Enabled = (CMB_Shive.SelectedIndex = 0)
        Z_Bank.Enabled = (CMB_Shive.SelectedIndex = 1)
        txtFish.Enabled = (CMB_Shive.SelectedIndex = 1)
    End Sub

    Private Sub CHB_Mosavabe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Mosavabe.CheckedChanged
        Z_Masavabe.Enabled = CHB_Mosavabe.Checked
    End Sub
End Class
