Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
''' <summary>
''' A needy family's case (M_Madad) and its members (M_Afrad). A member's code is the case code
''' followed by two digits of Code_MAM (case 1234, member 7: 123407), as SP_ReCode_Madad and the
''' attachments expect.
''' </summary>
Public Class Frm_M_Madad
    Dim TableCode As Long
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' The members; added, changed and removed rows are written on save.
    ''' </summary>
    Dim DT_Afrad As New DataTable
    ''' <summary>
    ''' The member shown in the member fields; Nothing for a new member.
    ''' </summary>
    Dim Cur_Afrad As DataRow

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 0 opens a new case; a code opens that case and its members for editing.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Index 0 stands for a man: cmdAfrad_Save_Click stores IS_Man as SelectedIndex = 0, and
        ' DGV_Afrad_CellClick shows a stored False as index 1.
        CMB_Jens.SelectedIndex = 0
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date_Etebar.Reset()
        Z_Date_Etebar.Date_ADD(12, Nothing)
        Z_Costume1.Z_Costume_Load(False)
        ' Only a positive TableCode loads a stored case; 0 leaves the case fields empty and takes
        ' the code Max_Data offers.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Madad", "Code_M", 1)
        End If
        ' L_Afrad runs for new and existing cases alike, after L_Data, so DT_Afrad, the grid
        ' columns and the head box default are ready before any member is entered.
        L_Afrad()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks stop at the first failure and switch to the tab holding the field: TabPage1
        ' for the case fields, TabPage2 for the members, TabPage3 for the custom fields.
        If txtCode.Check_Validate(Nothing) = False Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Z_SL_Sahm.Check_Validate = False Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        If Z_SL_Vaziat.Check_Validate = False Then TabControl1.SelectedTab = TabPage1 : Exit Sub
        ' DataTable.Select leaves out rows marked deleted, so deleting the head member makes this
        ' check fail until another member is ticked as head.
        If DT_Afrad.Select("IS_Sarparast = True").Length = 0 Then
            E_Error.MDL_MsgBox("سرپرست خانوار مشخص نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            TabControl1.SelectedTab = TabPage2
            Exit Sub
        End If
        If Z_Costume1.Check_Validate = False Then TabControl1.SelectedTab = TabPage3 : Exit Sub

        ' Save_Data writes the case and all pending member changes together; the log entry and the
        ' Yes result follow only when it succeeds.
        If Save_Data() = True Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, txtCode.Z_Val, Me.Text)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Sub L_Data()
        Dim Tbl As New DataTable
        ' When the query fails, L_Data returns without touching the form, and Frm_Load still goes
        ' on to L_Afrad.
        If E_Data.Open_Data(Me, Tbl, "Select * from M_Madad Where Code_M = " & Val(TableCode)) = False Then Return
        Try
            With Tbl
                If .Rows.Count = 0 Then Exit Sub
                ' The save button stays visible only when Mdl_User_Level accepts the record's
                ' stored Level_U and Code_User.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"))
                EditMode = True
                ' The case code is changed only through Frm_M_Recode, which moves the members too.
                txtCode.Text = .Rows(0).Item("Code_M")
                txtCode.Enabled = False
                txtClasse.Text = .Rows(0).Item("Classe_M").ToString
                ' Empty stored dates leave the values Frm_Load gave the two date controls in
                ' place.
                If .Rows(0).Item("Date_Sabt_M").ToString.Trim <> "" Then Z_Date1.Text = .Rows(0).Item("Date_Sabt_M")
                If .Rows(0).Item("Date_Etebar").ToString.Trim <> "" Then Z_Date_Etebar.Text = .Rows(0).Item("Date_Etebar")
                Z_Khayer.ID = E_Public.Null_Load(.Rows(0).Item("Code_KH"))
                Z_SL_Sahm.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_Sahm"))
                Z_SL_Elat.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_Elat"))
                Z_SL_Vaziat.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_Vaziat"))
                Z_SL_Masir.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_Masir"))
                Z_SL_Maskan.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_Maskan"))
                Z_List_Khadamat.L_data(.Rows(0).Item("List_Khadamat"))
                txtTel1.Text = .Rows(0).Item("Tel1_M").ToString
                txtTel2.Text = .Rows(0).Item("Tel2_M").ToString
                txtMobile.Text = .Rows(0).Item("Mobile_M").ToString
                txtRadif.Text = .Rows(0).Item("Radif").ToString
                ' The address code, description, plate and unit are loaded only when ADD_Code is a
                ' positive number; the location is loaded for every case.
                If Val(E_Public.Null_Load(.Rows(0).Item("ADD_Code"))) > 0 Then
                    Z_ADD1.ID = .Rows(0).Item("ADD_Code")
                    Z_ADD1.ADD_Desc = .Rows(0).Item("ADD_Desc").ToString
                    Z_ADD1.ADD_Pelak = Val(E_Public.Null_Load(.Rows(0).Item("ADD_Pelak")))
                    Z_ADD1.ADD_Vahed = Val(E_Public.Null_Load(.Rows(0).Item("ADD_Vahed")))
                End If
                Z_ADD1.L_Data(.Rows(0).Item("Location"))
                txtMatn.Text = .Rows(0).Item("Matn_M").ToString
                Z_User_Combo1.L_Data(Tbl)
                Z_Costume1.L_Data(Tbl)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the members into DT_Afrad; the grid shows their main columns.
    ''' </summary>
    Private Sub L_Afrad()
        ' For a new case TableCode is 0, so the query matches Code_M 0. cmdAfrad_Save_Click,
        ' Afrad_Clear and Save_Data all work on this same DT_Afrad, so it is filled before any
        ' member is entered.
        If E_Data.Open_Data(Me, DT_Afrad, "Select * From M_Afrad Where Code_M = " & Val(TableCode) & " Order By Code_MAM", True) = False Then Exit Sub
        ' The grid is bound to DT_Afrad itself, so changes, additions and deletions made by the
        ' member handlers appear without reloading.
        DGV_Afrad.DataSource = DT_Afrad
        ' Every column is hidden first; Captions is then read in pairs of column name and header
        ' text. At i = 0 the Code_MAM column is shown with the first header. Each name in Captions
        ' has to be a column the query returns.
        For Each Col As System.Windows.Forms.DataGridViewColumn In DGV_Afrad.Columns
            Col.Visible = False
        Next
        Dim Captions As String() = {"Code_MAM", "ردیف", "Name_M", "نام", "Fame_M", "نام خانوادگی", "Name_Father", "نام پدر", "Code_Meli", "کد ملی", "Date_T", "تاریخ تولد", "IS_Sarparast", "سرپرست"}
        For i As Integer = 0 To Captions.Length - 1 Step 2
            DGV_Afrad.Columns(Captions(i)).Visible = True
            DGV_Afrad.Columns(Captions(i)).HeaderText = Captions(i + 1)
        Next
        Afrad_Clear()
    End Sub

    ''' <summary>
    ''' Clearing Cur_Afrad is what makes the next member save add a new row instead of changing the
    ''' member last shown.
    ''' </summary>
    Private Sub Afrad_Clear()
        Cur_Afrad = Nothing
        txtName_M.Text = ""
        txtFame_M.Text = ""
        txtFather.Text = ""
        txtCode_Meli.Text = ""
        txtShenasname.Text = ""
        Z_Date_T.Reset()
        CMB_Jens.SelectedIndex = 0
        ' The head box starts ticked only while no current member is head, so the first member
        ' entered becomes head unless the box is cleared.
        CHB_Sarparast.Checked = (DT_Afrad.Select("IS_Sarparast = True").Length = 0)
        Z_SL_Nesbat.ID = 0
        Z_SL_Sahm_MA.ID = 0
        Z_SL_Salamati.ID = 0
        Z_SL_Tahsilat.ID = 0
        Z_SL_Jop.ID = 0
        Z_SL_Vaziat_MA.ID = 0
        txtMobile_MA.Text = ""
        txtMatn_MA.Text = ""
    End Sub

    Private Sub DGV_Afrad_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_Afrad.CellClick
        ' A click on the header row has index -1 and selects no member.
        If e.RowIndex < 0 Then Exit Sub
        ' The DataRowView leads back to the DT_Afrad row itself, so Cur_Afrad is that row and
        ' cmdAfrad_Save_Click edits it in place.
        Dim R As DataRow = CType(DGV_Afrad.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
        Cur_Afrad = R
        txtName_M.Text = R("Name_M").ToString
        txtFame_M.Text = R("Fame_M").ToString
        txtFather.Text = R("Name_Father").ToString
        txtCode_Meli.Text = R("Code_Meli").ToString
        txtShenasname.Text = R("Shenasname").ToString
        If R("Date_T").ToString.Trim <> "" Then Z_Date_T.Text = R("Date_T")
        ' A stored False shows as index 1; True, and a NULL whose text is empty, both show as
        ' index 0.
        CMB_Jens.SelectedIndex = IIf(R("IS_Man").ToString = "False", 1, 0)
        ' Only a stored True ticks the box; NULL leaves it clear.
        CHB_Sarparast.Checked = (R("IS_Sarparast").ToString = "True")
        Z_SL_Nesbat.ID = E_Public.Null_Load(R("Code_SL_Nesbat"))
        Z_SL_Sahm_MA.ID = E_Public.Null_Load(R("Code_SL_Sahm"))
        Z_SL_Salamati.ID = E_Public.Null_Load(R("Code_SL_Salamati"))
        Z_SL_Tahsilat.ID = E_Public.Null_Load(R("Code_SL_Tahsilat"))
        Z_SL_Jop.ID = E_Public.Null_Load(R("Code_SL_Jop"))
        Z_SL_Vaziat_MA.ID = E_Public.Null_Load(R("Code_SL_Vaziat_MA"))
        txtMobile_MA.Text = R("Mobile_MA").ToString
        txtMatn_MA.Text = R("Matn_MA").ToString
    End Sub

    Private Sub cmdAfrad_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAfrad_New.Click
        Afrad_Clear()
        txtName_M.Focus()
    End Sub

    ''' <summary>
    ''' Puts the member fields into the member shown, or into a new member with the next Code_MAM.
    ''' A new head of the family replaces the old one.
    ''' </summary>
    Public Sub cmdAfrad_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAfrad_Save.Click
        ' Only first and last name are required; every other member field may stay empty.
        If txtName_M.Check_Validate(Nothing) = False Then Exit Sub
        If txtFame_M.Check_Validate(Nothing) = False Then Exit Sub
        Dim R As DataRow = Cur_Afrad
        ' With no member shown a new row is made, and its Code_MAM is one above the largest among
        ' rows not marked deleted. Deleted rows are skipped because reading their current values
        ' throws. Example: members 1, 2 and 3 with 3 deleted give the new member 3 again.
        If R Is Nothing Then
            R = DT_Afrad.NewRow
            Dim Max_MAM As Long = 0
            For Each X As DataRow In DT_Afrad.Rows
                If X.RowState <> DataRowState.Deleted AndAlso CLng(X("Code_MAM")) > Max_MAM Then Max_MAM = CLng(X("Code_MAM"))
            Next
            R("Code_MAM") = Max_MAM + 1
        End If
        ' Ticking head clears the flag on every other current member, so at most one head remains;
        ' X Is R compares references, so the row being edited keeps its own flag.
        If CHB_Sarparast.Checked Then
            For Each X As DataRow In DT_Afrad.Select("IS_Sarparast = True")
                If Not X Is R Then X("IS_Sarparast") = False
            Next
        End If
        R("Name_M") = txtName_M.Text.Trim
        R("Fame_M") = txtFame_M.Text.Trim
        R("Name_Father") = txtFather.Text.Trim
        R("Code_Meli") = txtCode_Meli.Text.Trim
        R("Shenasname") = txtShenasname.Text.Trim
        R("Date_T") = Z_Date_T.Text
        R("IS_Man") = (CMB_Jens.SelectedIndex = 0)
        R("IS_Sarparast") = CHB_Sarparast.Checked
        ' Val turns an empty pick into 0.
        R("Code_SL_Nesbat") = Val(Z_SL_Nesbat.ID)
        R("Code_SL_Sahm") = Val(Z_SL_Sahm_MA.ID)
        R("Code_SL_Salamati") = Val(Z_SL_Salamati.ID)
        R("Code_SL_Tahsilat") = Val(Z_SL_Tahsilat.ID)
        R("Code_SL_Jop") = Val(Z_SL_Jop.ID)
        R("Code_SL_Vaziat_MA") = Val(Z_SL_Vaziat_MA.ID)
        R("Mobile_MA") = txtMobile_MA.Text.Trim
        R("Matn_MA") = txtMatn_MA.Text.Trim
        ' Only a new row is added here; a shown row was already changed in place above, which
        ' moves it from Unchanged to Modified for Save_Data.
        If Cur_Afrad Is Nothing Then DT_Afrad.Rows.Add(R)
        Afrad_Clear()
    End Sub

    Private Sub cmdAfrad_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAfrad_Del.Click
        If Cur_Afrad Is Nothing Then Exit Sub
        If E_Error.MDL_MsgBox("عضو " & Cur_Afrad("Name_M").ToString & " " & Cur_Afrad("Fame_M").ToString & " حذف شود؟", ESH.Error.ESH_Error.Noe_Msgbox.Yes_No, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        ' A loaded member is only marked deleted and stays in DT_Afrad until Save_Data deletes it
        ' from M_Afrad; a member added since the last save leaves the table at once and never
        ' reaches the database.
        Cur_Afrad.Delete()
        Afrad_Clear()
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL As String = Nothing
        ' Only a new case passes its typed code to Get_Code_Tekrar, with 0 as the record being
        ' edited; an edited case keeps the code L_Data locked.
        If EditMode = False Then E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Madad", "Code_M", 0)
        ' TableCode, not EditMode, chooses the statement: a positive code gives an UPDATE found by
        ' @STID, 0 gives an INSERT, and both take their extra columns from Z_Costume1.
        Select Case TableCode
            Case Is > 0
                SQL = "UPDATE M_Madad SET Classe_M = @Classe_M " &
                      ",Code_KH = @Code_KH " &
                      ",Code_SL_Sahm = @Code_SL_Sahm " &
                      ",Code_SL_Elat = @Code_SL_Elat " &
                      ",Code_SL_Vaziat = @Code_SL_Vaziat " &
                      ",Code_SL_Masir = @Code_SL_Masir " &
                      ",Code_SL_Maskan = @Code_SL_Maskan " &
                      ",List_Khadamat = @List_Khadamat " &
                      ",Date_Etebar = @Date_Etebar " &
                      ",Date_Sabt_M = @Date_Sabt_M " &
                      ",Tel1_M = @Tel1_M " &
                      ",Tel2_M = @Tel2_M " &
                      ",Mobile_M = @Mobile_M " &
                      ",Radif = @Radif " &
                      ",ADD_Code = @ADD_Code " &
                      ",ADD_Desc = @ADD_Desc " &
                      ",ADD_Pelak = @ADD_Pelak " &
                      ",ADD_Vahed = @ADD_Vahed " &
                      ",Location = @Location " &
                      ",Matn_M = @Matn_M " &
                      ",Code_Shobe = @Code_Shobe " &
                      ",Code_User = @Code_User " &
                      ",Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting " &
                      ",Level_U = @Level_U " & Z_Costume1.S_Update() &
                      " WHERE Code_M = @STID "
            Case Is = 0
                SQL = "INSERT INTO M_Madad(Code_M ,Classe_M ,Code_KH ,Code_SL_Sahm ,Code_SL_Elat ,Code_SL_Vaziat ,Code_SL_Masir ,Code_SL_Maskan ,List_Khadamat ,Date_Etebar ,Date_Sabt_M" &
                      " ,Tel1_M ,Tel2_M ,Mobile_M ,Radif ,ADD_Code ,ADD_Desc ,ADD_Pelak ,ADD_Vahed ,Location ,Matn_M ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & Z_Costume1.S_Insert(True) & ") Values (" &
                      "@Code_M ,@Classe_M ,@Code_KH ,@Code_SL_Sahm ,@Code_SL_Elat ,@Code_SL_Vaziat ,@Code_SL_Masir ,@Code_SL_Maskan ,@List_Khadamat ,@Date_Etebar ,@Date_Sabt_M" &
                      " ,@Tel1_M ,@Tel2_M ,@Mobile_M ,@Radif ,@ADD_Code ,@ADD_Desc ,@ADD_Pelak ,@ADD_Vahed ,@Location ,@Matn_M ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False) & ")"
        End Select

        ' For an edited case txtCode is locked to the stored code, so the member codes built from
        ' Code_M below match the Code_MA values already in M_Afrad.
        Dim Code_M As Long = txtCode.Z_Val
        Dim Prm As New Databank.ESH_ParametrCollection
        Prm.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Prm.Add("@Code_M", SqlDbType.Int, Code_M, False, 0)
        Prm.Add("@Classe_M", SqlDbType.VarChar, txtClasse.Text, False, 0)
        ' Code_KH is the only case field sent with True as the fourth argument, the flag
        ' Frm_M_Naghd.Add_Params uses to send NULL.
        Prm.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID_Null, True, 0)
        Prm.Add("@Code_SL_Sahm", SqlDbType.Int, Z_SL_Sahm.ID, False, 0)
        Prm.Add("@Code_SL_Elat", SqlDbType.Int, Z_SL_Elat.ID, False, 0)
        Prm.Add("@Code_SL_Vaziat", SqlDbType.Int, Z_SL_Vaziat.ID, False, 0)
        Prm.Add("@Code_SL_Masir", SqlDbType.Int, Z_SL_Masir.ID, False, 0)
        Prm.Add("@Code_SL_Maskan", SqlDbType.Int, Z_SL_Maskan.ID, False, 0)
        Prm.Add("@List_Khadamat", SqlDbType.VarChar, Z_List_Khadamat.Save_Data, False, 0)
        Prm.Add("@Date_Etebar", SqlDbType.VarChar, Z_Date_Etebar.Text, False, 0)
        Prm.Add("@Date_Sabt_M", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Prm.Add("@Tel1_M", SqlDbType.VarChar, txtTel1.Text, False, 0)
        Prm.Add("@Tel2_M", SqlDbType.VarChar, txtTel2.Text, False, 0)
        Prm.Add("@Mobile_M", SqlDbType.VarChar, txtMobile.Text, False, 0)
        Prm.Add("@Radif", SqlDbType.Int, txtRadif.Z_Val, False, 0)
        Prm.Add("@ADD_Code", SqlDbType.Int, Z_ADD1.ID, False, 0)
        Prm.Add("@ADD_Desc", SqlDbType.VarChar, Z_ADD1.ADD_Desc, False, 0)
        Prm.Add("@ADD_Pelak", SqlDbType.Real, Z_ADD1.ADD_Pelak, False, 0)
        Prm.Add("@ADD_Vahed", SqlDbType.Real, Z_ADD1.ADD_Vahed, False, 0)
        Prm.Add("@Matn_M", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Prm.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' The statement also names @Location, @Code_User, @Code_Shobe, @Save_Setting, @Level_U and
        ' the custom columns, which none of the Add calls above supply; these three calls have to
        ' add them before ExecuteNonquery.
        Z_ADD1.Save_Location(Prm)
        Z_User_Combo1.Save_Data(Prm, "@Code_User")
        Z_Costume1.Save_Data(Prm)

        ' The case row and every member change share one transaction: any failed statement jumps
        ' to RollBack, so the case and its member changes are kept or dropped together.
        If E_Data.Begin_Transaction("M_Madad" & MdlsLock.ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Prm.Params, True, 0) = False Then GoTo RollBack
        ' Rows marked deleted stay in Rows until AcceptChanges, and Unchanged rows need no
        ' statement. New rows were appended, so they come after the deleted ones; a deleted and a
        ' re-added member sharing a Code_MA are deleted before the insert.
        For Each R As DataRow In DT_Afrad.Rows
            If R.RowState = DataRowState.Unchanged Then Continue For
            Dim PA As New Databank.ESH_ParametrCollection
            If R.RowState = DataRowState.Deleted Then
                ' A deleted row's current values can't be read, so its Code_MA comes from the
                ' Original version loaded from M_Afrad.
                PA.Add("@Code_MA", SqlDbType.BigInt, R("Code_MA", DataRowVersion.Original), False, 0)
                If E_Data.ExecuteNonquery(Me, "Delete From M_Afrad Where Code_MA = @Code_MA", CommandType.Text, PA.Params, True, 0) = False Then GoTo RollBack
                Continue For
            End If
            ' Code_MA is Code_M * 100 + Code_MAM: case 52, member 3 gives 5203. This two-digit
            ' layout holds while Code_MAM stays below 100.
            PA.Add("@Code_MA", SqlDbType.BigInt, Code_M * 100 + CLng(R("Code_MAM")), False, 0)
            PA.Add("@Code_M", SqlDbType.Int, Code_M, False, 0)
            PA.Add("@Code_MAM", SqlDbType.Int, R("Code_MAM"), False, 0)
            PA.Add("@Name_M", SqlDbType.VarChar, R("Name_M"), False, 0)
            PA.Add("@Fame_M", SqlDbType.VarChar, R("Fame_M"), False, 0)
            PA.Add("@Name_Father", SqlDbType.VarChar, R("Name_Father"), False, 0)
            PA.Add("@Code_Meli", SqlDbType.VarChar, R("Code_Meli"), False, 0)
            PA.Add("@Shenasname", SqlDbType.VarChar, R("Shenasname"), False, 0)
            PA.Add("@Date_T", SqlDbType.VarChar, R("Date_T"), False, 0)
            PA.Add("@IS_Man", SqlDbType.Bit, R("IS_Man"), False, 0)
            PA.Add("@IS_Sarparast", SqlDbType.Bit, R("IS_Sarparast"), False, 0)
            PA.Add("@Code_SL_Nesbat", SqlDbType.Int, R("Code_SL_Nesbat"), False, 0)
            PA.Add("@Code_SL_Sahm", SqlDbType.Int, R("Code_SL_Sahm"), False, 0)
            PA.Add("@Code_SL_Salamati", SqlDbType.Int, R("Code_SL_Salamati"), False, 0)
            PA.Add("@Code_SL_Tahsilat", SqlDbType.Int, R("Code_SL_Tahsilat"), False, 0)
            PA.Add("@Code_SL_Jop", SqlDbType.Int, R("Code_SL_Jop"), False, 0)
            PA.Add("@Code_SL_Vaziat_MA", SqlDbType.Int, R("Code_SL_Vaziat_MA"), False, 0)
            PA.Add("@Mobile_MA", SqlDbType.VarChar, R("Mobile_MA"), False, 0)
            PA.Add("@Matn_MA", SqlDbType.VarChar, R("Matn_MA"), False, 0)
            PA.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
            ' Apart from the member fields, only Z_User_Combo1.Save_Data adds to PA, while both
            ' statements below also name @Code_Shobe, @Save_Setting and @Level_U.
            Z_User_Combo1.Save_Data(PA, "@Code_User")
            Dim SQL_A As String
            ' Added rows are inserted; Modified rows are updated through the same computed
            ' Code_MA, which needs Code_M unchanged since loading.
            If R.RowState = DataRowState.Added Then
                SQL_A = "INSERT INTO M_Afrad(Code_MA ,Code_M ,Code_MAM ,Name_M ,Fame_M ,Name_Father ,Code_Meli ,Shenasname ,Date_T ,IS_Man ,IS_Sarparast ,Code_SL_Nesbat ,Code_SL_Sahm ,Code_SL_Salamati ,Code_SL_Tahsilat ,Code_SL_Vaziat_MA ,Code_SL_Jop ,Mobile_MA ,Matn_MA ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U) Values (" &
                        "@Code_MA ,@Code_M ,@Code_MAM ,@Name_M ,@Fame_M ,@Name_Father ,@Code_Meli ,@Shenasname ,@Date_T ,@IS_Man ,@IS_Sarparast ,@Code_SL_Nesbat ,@Code_SL_Sahm ,@Code_SL_Salamati ,@Code_SL_Tahsilat ,@Code_SL_Vaziat_MA ,@Code_SL_Jop ,@Mobile_MA ,@Matn_MA ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U)"
            Else
                SQL_A = "UPDATE M_Afrad SET Name_M = @Name_M ,Fame_M = @Fame_M ,Name_Father = @Name_Father ,Code_Meli = @Code_Meli ,Shenasname = @Shenasname ,Date_T = @Date_T ,IS_Man = @IS_Man ,IS_Sarparast = @IS_Sarparast" &
                        " ,Code_SL_Nesbat = @Code_SL_Nesbat ,Code_SL_Sahm = @Code_SL_Sahm ,Code_SL_Salamati = @Code_SL_Salamati ,Code_SL_Tahsilat = @Code_SL_Tahsilat ,Code_SL_Vaziat_MA = @Code_SL_Vaziat_MA ,Code_SL_Jop = @Code_SL_Jop" &
                        " ,Mobile_MA = @Mobile_MA ,Matn_MA = @Matn_MA ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting ,Level_U = @Level_U WHERE Code_MA = @Code_MA"
            End If
            If E_Data.ExecuteNonquery(Me, SQL_A, CommandType.Text, PA.Params, True, 0) = False Then GoTo RollBack
        Next
        If E_Data.Commit_Transaction("M_Madad" & MdlsLock.ID_SYS_TMP) = False Then Return False
        ' AcceptChanges runs only after the commit: deleted rows leave the table and the rest
        ' become Unchanged, so a later save does not send them again. After a failure the row
        ' states stay and the next save resends every pending change.
        DT_Afrad.AcceptChanges()
        Return True
RollBack:
        E_Data.RollBack_Transaction(Me, "M_Madad" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function
End Class
