''' <summary>
''' Shows one record of the M_Paziresh table for viewing, editing or creating, and writes it back in
''' a single database transaction. The constructor's TableCode picks the mode: zero means a new
''' record, and a positive value is the Code_Paziresh of the row to load. Load fills the form from
''' that row, or proposes a code for a new one. CmdSave validates the inputs, then Save_Data runs an
''' UPDATE or INSERT and replaces the attachments. Any failure inside the transaction rolls back the
''' whole save.
''' </summary>
Public Class Frm_M_Paziresh
    Private TableCode As Long
    Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Dispose()
    End Sub
    ''' <summary>
    ''' The date controls are reset and the gender combo is set to index 0 after
    ''' InitializeComponent, because the controls do not exist before it runs.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
        Me.Z_Date1.Reset()
        Me.Z_Date_Tavalod.Reset()

        Me.cmb_Jens.SelectedIndex = 0
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Costume1.Z_Costume_Load(False)
        ' With TableCode 0 no row is read, and txtCode gets whatever E_Data.Max_Data returns for
        ' Code_Paziresh in M_Paziresh.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Paziresh", "Code_Paziresh", 1)

        End If
    End Sub
   

    Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        ' Checks run in order, and the first failing check ends the save. Only a Z_Costume1
        ' failure switches tabs, to TabPage3, so the user sees the invalid field.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtFame.Check_Validate(Nothing) = False Then Exit Sub
        If Z_SL_Sahm.Check_Validate() = False Then Exit Sub
        If Z_SL_Mohaghegh.Check_Validate = False Then Exit Sub
        If Z_Costume1.Check_Validate = False Then
            Me.TabControl1.SelectedTab = Me.TabPage3
            Exit Sub
        End If
        If Save_Data() = True Then
            ' If the form was opened with ShowDialog, setting DialogResult closes it and hands Yes
            ' back to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
    Sub L_Data()
        ' Any runtime error jumps to Err_, which reports it and removes the wait message. Every
        ' other exit path also removes that message, so it never stays on screen.
        On Error GoTo Err_

        Dim Dt As New DataTable

        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        If E_Data.Open_Data(Me, Dt, "Select * from M_Paziresh Where Code_Paziresh = " & Val(TableCode), True) = False Then E_Public.Mdl_Wait_Remove(Me) : Return

        With Dt
            ' If no row matches, the form keeps its constructor defaults and no error is shown.
            If .Rows.Count = 0 Then
                E_Public.Mdl_Wait_Remove(Me)
                Exit Sub
            End If

            ' The Save button appears only when Mdl_User_Level accepts the row's Level_U and
            ' Code_User, so a user without rights can view the record but not save it.
            Me.CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)
            Me.txtCode.Text = .Rows(0).Item("Code_Paziresh")
            Me.Z_Date1.Text = .Rows(0).Item("Date_Paziresh")
            Me.Z_SL_Mohaghegh.ID = .Rows(0).Item("Code_SL_Mohageg")
            Me.txtName.Value = .Rows(0).Item("Name_Paziresh")
            Me.txtFame.Value = .Rows(0).Item("Fame_Paziresh")
            ' A stored IS_MAN of True selects index 1 and False selects index 0. Save_Data writes
            ' SelectedIndex back as a Bit, so index 1 becomes True again.
            Me.cmb_Jens.SelectedIndex = IIf(.Rows(0).Item("IS_MAN") = True, 1, 0)
            Me.txtShenasname.Value = .Rows(0).Item("Shenasname")
            Me.txtFather.Value = .Rows(0).Item("Father")
            Me.txtCode_Meli.Value = .Rows(0).Item("Code_Meli")
            Me.Z_Date_Tavalod.Value = .Rows(0).Item("Date_Tavalod")
            Me.txtMobile.Value = .Rows(0).Item("Mobile")
            Me.txtHamsar.Value = .Rows(0).Item("Hamsar")
            Me.Z_SL_Sahm.ID = .Rows(0).Item("Code_SL_Sahm")
            Me.txtMatn.Value = .Rows(0).Item("Matn_Paziresh")
            ' The same DataTable goes to the user combo and the costume control, so each reads its
            ' own columns from the row fetched above.
            Z_User_Combo1.L_Data(Dt)
            Z_Costume1.L_Data(Dt)
            Dim Atachs() As ESH.Tools.Z_Atach.File_Atach = Mdls_Andikator.Atach_Load_SQL(Me, TableCode, "M_Paziresh")
            Z_Atach1.Load_Atach(Atachs)
            E_Public.Mdl_Wait_Remove(Me)

        End With
        Exit Sub
Err_:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
        E_Public.Mdl_Wait_Remove(Me)
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Paziresh", "Code_Paziresh", TableCode)

        Dim SQL As String = ""
        ' In the update branch, WHERE uses @STID (the loaded key), so the user may change
        ' Code_Paziresh itself. Z_Costume1 appends its extra columns to both statements.
        ' S_Insert(True) adds to the column list and S_Insert(False) adds to the values list, and
        ' the two lists must stay in the same order.
        Select Case TableCode
            Case Is > 0
                SQL = "Update M_Paziresh SET Code_Paziresh=@Code_Paziresh, Date_Paziresh=@Date_Paziresh, Code_SL_Mohageg=@Code_SL_Mohageg, Name_Paziresh=@Name_Paziresh, Fame_Paziresh=@Fame_Paziresh, IS_MAN=@IS_MAN, Shenasname=@Shenasname, Father=@Father, Code_Meli=@Code_Meli, Date_Tavalod=@Date_Tavalod, Mobile=@Mobile, Hamsar=@Hamsar, Code_SL_Sahm=@Code_SL_Sahm, Matn_Paziresh=@Matn_Paziresh, BGN=@BGN, Code_Shobe=@Code_Shobe, Code_User=@Code_User, Date_Update=Getdate(), Save_Setting=@Save_Setting, Level_U=@Level_U   " & Z_Costume1.S_Update & " WHERE Code_Paziresh = @STID"
            Case Is = 0
                SQL = "INSERT INTO M_Paziresh("
                SQL &= "Code_Paziresh, Date_Paziresh, Code_SL_Mohageg, Name_Paziresh, Fame_Paziresh, IS_MAN, Shenasname, Father, Code_Meli, Date_Tavalod, Mobile, Hamsar, Code_SL_Sahm, Matn_Paziresh, BGN, Code_Shobe, Code_User, Date_Update, Save_Setting, Level_U" & Z_Costume1.S_Insert(True)
                SQL &= ") Values ("
                SQL &= "@Code_Paziresh ,@Date_Paziresh ,@Code_SL_Mohageg ,@Name_Paziresh ,@Fame_Paziresh ,@IS_MAN ,@Shenasname ,@Father ,@Code_Meli ,@Date_Tavalod ,@Mobile ,@Hamsar ,@Code_SL_Sahm ,@Matn_Paziresh ,@BGN ,@Code_Shobe ,@Code_User ,Getdate() ,@Save_Setting ,@Level_U" & Z_Costume1.S_Insert(False)
                SQL &= ")"
        End Select

        Dim Pra As New ESH_ParametrCollection
        Pra.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Pra.Add("@Code_Paziresh", SqlDbType.Int, Me.txtCode.Z_Val(), False, 0)
        Pra.Add("@Date_Paziresh", SqlDbType.VarChar, Me.Z_Date1.Text, False, 0)
        Pra.Add("@Code_SL_Mohageg", SqlDbType.Int, Me.Z_SL_Mohaghegh.ID, False, 0)
        Pra.Add("@Name_Paziresh", SqlDbType.VarChar, Me.txtName.Value, False, 0)
        Pra.Add("@Fame_Paziresh", SqlDbType.VarChar, Me.txtFame.Value, False, 0)
        Pra.Add("@IS_MAN", SqlDbType.Bit, Me.cmb_Jens.SelectedIndex, False, 0)
        Pra.Add("@Shenasname", SqlDbType.VarChar, Me.txtShenasname.Value, False, 0)
        Pra.Add("@Father", SqlDbType.VarChar, Me.txtFather.Value, False, 0)
        Pra.Add("@Code_Meli", SqlDbType.VarChar, Me.txtCode_Meli.Value, False, 0)
        Pra.Add("@Date_Tavalod", SqlDbType.Char, Me.Z_Date_Tavalod.Value, False, 0)
        Pra.Add("@Mobile", SqlDbType.VarChar, Me.txtMobile.Value, False, 0)
        Pra.Add("@Hamsar", SqlDbType.VarChar, Me.txtHamsar.Value, False, 0)
        Pra.Add("@Code_SL_Sahm", SqlDbType.Int, Me.Z_SL_Sahm.ID, False, 0)
        Pra.Add("@Matn_Paziresh", SqlDbType.VarChar, Me.txtMatn.Text.Trim, False, 0)
        ' BGN is always written as 1, whatever the record held before.
        Pra.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        Z_User_Combo1.Save_Data(Pra, "@Code_User")
        Z_Costume1.Save_Data(Pra)

        ' Begin, commit and rollback must all use the same name, "M_Paziresh" & ID_SYS_TMP, so
        ' they act on one transaction.
        If E_Data.Begin_Transaction("M_Paziresh" & ID_SYS_TMP) = False Then Return False

        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Pra.Params, True, 0) = False Then GoTo Err_

        ' Attachments are replaced, not merged: all stored rows for TableCode are deleted, then
        ' every file in Z_Atach1 is zipped with Pass_Atach and saved again. If any single save
        ' fails, the record update is undone along with it.
        Mdls_Andikator.Atach_Delete(Me, "M_Paziresh", TableCode, "ID_Data")
        For Each xi As ESH.Tools.Z_Atach.File_Atach In Z_Atach1.File_Atachs
            With xi
                If Mdls_Andikator.Atach_Save_SQL(Me, TableCode, Val(Me.txtCode.Text), "M_Paziresh", .FileName, .ZipByte(Mdls_Andikator.Pass_Atach), .FileType) = False Then GoTo Err_
            End With

        Next

        ' Returns the commit result. The Err_ label below is reached only through GoTo.
        Return E_Data.Commit_Transaction("M_Paziresh" & ID_SYS_TMP)
Err_:
        E_Data.RollBack_Transaction(Me, "M_Paziresh" & ID_SYS_TMP)
        Return False
    End Function
End Class
