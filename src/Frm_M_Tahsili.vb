' Edits a single M_Tahsili record. The TableCode field picks the mode: when it is above zero the
' form loads that row and saves with UPDATE, and when it is zero the form proposes a code and
' saves with INSERT. Saving first passes a chain of control checks, then builds the SQL and binds
' parameters from the controls. The row and its attachments are then written inside one named
' transaction.
Imports ESH.Data
Public Class Frm_M_Tahsili
    ''' <summary>
    ''' Key of the record being edited, with zero meaning a new record; Frm_Load, Save_Data and the
    ''' attachment calls all read it.
    ''' </summary>
    Dim TableCode As Long
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New(Optional ByVal TableCode As Long = 0)
        ' Stored before the form loads, so Frm_Load can already choose between filling from the
        ' database and proposing a new code.
        Me.TableCode = TableCode
        InitializeComponent()
        Z_Date1.Reset()
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' For a new record, the code box is filled from E_Data.Max_Data over Code_Tahsili. The
            ' user can still change it, and that edited value is what gets saved.
            txtCode.Text = E_Data.Max_Data(Me, "M_Tahsili", "Code_Tahsili", 1)
        End If

    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks run in order and stop at the first failure, so nothing is written unless all
        ' of them pass. Only a custom-field failure also switches to TabPage3 so the user can see
        ' the problem.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Afrad.Check_Validate Then Exit Sub
        If Not Z_SL_Reshte.Check_Validate Then Exit Sub
        If Not Z_SL_Paye_Tahsil.Check_Validate Then Exit Sub
        If Not Z_Amozehgah.Check_Validate Then Exit Sub
        If Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub
        If Not Z_Costume1.Check_Validate Then
            TabControl1.SelectedTab = TabPage3
            Exit Sub
        End If
        ' DialogResult is set to Yes only when the whole transaction commits; a failed save leaves
        ' the form open.
        If Save_Data() Then Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
    Sub L_Data()
        ' Any runtime error while filling jumps to LE, which reports it and removes the wait
        ' message. The two early exits below also remove that message before leaving.
        On Error GoTo LE
        Dim t_Tabale As DataTable = New DataTable
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        If Not E_Data.Open_Data(Me, t_Tabale, "Select * from M_Tahsili Where Code_Tahsili = " & Val(TableCode), True) Then E_Public.Mdl_Wait_Remove(Me) : Exit Sub
        With t_Tabale
            ' With no matching row, the controls keep their defaults and the attachment list is
            ' not loaded.
            If .Rows.Count = 0 Then E_Public.Mdl_Wait_Remove(Me) : Exit Sub
            ' Whether saving is allowed depends on the stored Level_U and Code_User, checked
            ' through Mdl_User_Level.
            CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)
            txtCode.Text = .Rows(0).Item("Code_Tahsili")
            Z_Date1.Text = .Rows(0).Item("Date_Tahsili")
            ' The column read here is named by Z_Afrad.Name_Code, while Save_Data writes the same
            ' control's ID to Code_MA.
            Z_Afrad.ID = .Rows(0).Item(Z_Afrad.Name_Code)
            Z_SL_Paye_Tahsil.ID = .Rows(0).Item("Code_SL_Paye_Tahsil")
            Z_SL_Reshte.ID = .Rows(0).Item("Code_SL_Reshte")
            txt_Sal.Text = .Rows(0).Item("Sal_Amozesh")
            Z_Amozehgah.ID = .Rows(0).Item("Code_SL_Amozehgah")
            txt_Doros.Text = .Rows(0).Item("Doros_Zaif")
            txt_Moadel.Text = .Rows(0).Item("Moadel")
            txt_Vahed_Pas.Text = .Rows(0).Item("Vahed_Pas")
            txt_Vahed_Rad.Text = .Rows(0).Item("Vahed_Rad")
            txtMatn.Text = .Rows(0).Item("Matn_Tahsili")
            ' The user combo and the custom fields each read their own columns from the same
            ' DataTable.
            Z_User_Combo1.L_Data(t_Tabale)
            Z_Costume1.L_Data(t_Tabale)
            Dim c_txt() As ESH.Tools.Z_Atach.File_Atach = Atach_Load_SQL(Me, TableCode, "M_Tahsili")
            Z_Atach1.Load_Atach(c_txt)
        End With
        E_Public.Mdl_Wait_Remove(Me)
        Exit Sub
LE:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
        E_Public.Mdl_Wait_Remove(Me)
    End Sub
    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Tahsili", "Code_Tahsili", TableCode)
        Dim sqlQury As String = ""
        ' A positive key builds an UPDATE that finds the row by @STID, the original key, so
        ' Code_Tahsili itself can be changed. Zero builds an INSERT. A negative key matches
        ' neither case, which leaves sqlQury empty.
        Select Case TableCode
            Case Is > 0
                ' The custom-field assignments from Z_Costume1.S_Update are placed after Level_U
                ' and before the WHERE clause.
                sqlQury = "UPDATE M_Tahsili SET " & _
                    "Code_Tahsili = @Code_Tahsili " & _
                    ",Date_Tahsili = @Date_Tahsili " & _
                    ",Code_MA = @Code_MA " & _
                    ",Code_SL_Reshte = @Code_SL_Reshte " & _
                    ",Code_SL_Paye_Tahsil = @Code_SL_Paye_Tahsil " & _
                    ",Sal_Amozesh=@Sal_Amozesh " & _
                    ",Code_SL_Amozehgah=@Code_SL_Amozehgah " & _
                    ",Doros_Zaif= @Doros_Zaif " & _
                    ",Moadel= @Moadel " & _
                    ",Vahed_Pas=@Vahed_Pas " & _
                    ",Vahed_Rad =@Vahed_Rad " & _
                    ",Matn_Tahsili = @Matn_Tahsili " & _
                    ",BGN = @BGN " & _
                    ",Code_Shobe = @Code_Shobe " & _
                    ",Code_User = @Code_User " & _
                    ",Date_Update = Getdate() " & _
                    ",Save_Setting = @Save_Setting " & _
                    ",Level_U = @Level_U " & _
                    Z_Costume1.S_Update & _
                    " WHERE Code_Tahsili = @STID "
            Case Is = 0
                ' S_Insert(True) adds the custom column names and S_Insert(False) adds their
                ' values; the two lists must stay in the same order.
                sqlQury = "INSERT INTO M_Tahsili("
                sqlQury &= "Code_Tahsili " & _
                    ",Date_Tahsili " & _
                    ",Code_MA " & _
                    ",Code_SL_Reshte " & _
                    ",Code_SL_Paye_Tahsil" & _
                    ",Sal_Amozesh" & _
                    ",Code_SL_Amozehgah" & _
                    ",Doros_Zaif" & _
                    ",Moadel" & _
                    ",Vahed_Pas" & _
                    ",Vahed_Rad " & _
                    ",Matn_Tahsili " & _
                    ",BGN " & _
                    ",Code_Shobe " & _
                    ",Code_User " & _
                    ",Date_Update " & _
                    ",Save_Setting " & _
                    ",Level_U" & _
                    Z_Costume1.S_Insert(True)
                sqlQury &= ") Values ("
                sqlQury &= "@Code_Tahsili " & _
                    ",@Date_Tahsili " & _
                    ",@Code_MA " & _
                    ",@Code_SL_Reshte " & _
                    ",@Code_SL_Paye_Tahsil " & _
                    ",@Sal_Amozesh" & _
                    ",@Code_SL_Amozehgah" & _
                    ",@Doros_Zaif" & _
                    ",@Moadel" & _
                    ",@Vahed_Pas" & _
                    ",@Vahed_Rad " & _
                    ",@Matn_Tahsili " & _
                    ",@BGN " & _
                    ",@Code_Shobe " & _
                    ",@Code_User " & _
                    ",GetDate() " & _
                    ",@Save_Setting " & _
                    ",@Level_U" & _
                    Z_Costume1.S_Insert(False)
                sqlQury &= ")"
        End Select

        Dim PR As Databank.ESH_ParametrCollection = New Databank.ESH_ParametrCollection
        ' @STID is added in both modes, even though only the UPDATE text refers to it.
        PR.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        PR.Add("@Code_Tahsili", SqlDbType.Int, txtCode.Z_Val, False, 0)
        PR.Add("@Date_Tahsili", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        PR.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID, False, 0)
        PR.Add("@Code_SL_Paye_Tahsil", SqlDbType.Int, Z_SL_Paye_Tahsil.ID, False, 0)
        PR.Add("@Code_SL_Reshte", SqlDbType.Int, Z_SL_Reshte.ID, False, 0)
        PR.Add("@Sal_Amozesh", SqlDbType.SmallInt, txt_Sal.Z_Val, False, 0)
        PR.Add("@Code_SL_Amozehgah", SqlDbType.Int, Z_Amozehgah.ID, False, 0)
        PR.Add("@Doros_Zaif", SqlDbType.VarChar, txt_Doros.Text, False, 0)
        ' Moadel is taken from Z_Val_Ashar rather than Z_Val and is bound as SmallMoney.
        PR.Add("@Moadel", SqlDbType.SmallMoney, txt_Moadel.Z_Val_Ashar, False, 0)
        PR.Add("@Vahed_Pas", SqlDbType.TinyInt, txt_Vahed_Pas.Z_Val, False, 0)
        PR.Add("@Vahed_Rad", SqlDbType.TinyInt, txt_Vahed_Rad.Z_Val, False, 0)
        PR.Add("@Matn_Tahsili", SqlDbType.VarChar, txtMatn.Text.Trim, False, 0)
        ' BGN is written as 1 on every save.
        PR.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Z_User_Combo1.Save_Data(PR, "@Code_User")
        Z_Costume1.Save_Data(PR)
        ' The transaction name is the table name joined with ID_SYS_TMP, and the same string is
        ' used for rollback and commit.
        If E_Data.Begin_Transaction("M_Tahsili" & ID_SYS_TMP) = False Then Exit Function
        If E_Data.ExecuteNonquery(Me, sqlQury, CommandType.Text, PR.Params, True, 0) = False Then
            E_Data.RollBack_Transaction(Me, "M_Tahsili" & ID_SYS_TMP)
            Exit Function
        End If
        ' The stored attachments are deleted and then every attachment in the list is inserted
        ' again, so the control's list replaces them entirely. Any failed insert rolls back the
        ' main row as well.
        Mdls_Andikator.Atach_Delete(Me, "M_Tahsili", TableCode, "ID_Data")
        For Each sF As ESH.Tools.Z_Atach.File_Atach In Z_Atach1.File_Atachs
            If Not Atach_Save_SQL(Me, TableCode, Val(txtCode.Text), "M_Tahsili", sF.FileName, sF.ZipByte(Pass_Atach), sF.FileType) Then
                E_Data.RollBack_Transaction(Me, "M_Tahsili" & ID_SYS_TMP)
                Exit Function
            End If
        Next
        ' The caller's success is exactly the result of the commit.
        Return E_Data.Commit_Transaction("M_Tahsili" & ID_SYS_TMP)
    End Function
End Class
