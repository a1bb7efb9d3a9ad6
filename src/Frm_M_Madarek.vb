''' <summary>
''' A dialog that shows, edits and stores one M_Madarek record together with its attached files. The
''' constructor receives the record code, and the Load handler either fills the controls through
''' L_Data or asks E_Data.Max_Data for a code for a new record. CmdSave_Click runs the validations
''' and then calls Save_Data, which builds a parameterised INSERT or UPDATE. That statement and the
''' attachment rewrite run inside one named transaction, so they commit or roll back together. The
''' EditMode flag set by L_Data decides whether a nonzero TableCode is treated as an update.
''' </summary>
Public Class Frm_M_Madarek
    ''' <summary>
    ''' Key of the record being edited, where 0 means a new record; Save_Data may reset it to 0
    ''' before saving.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Becomes True only after L_Data has actually found the row.
    ''' </summary>
    Dim EditMode As Boolean = False

#Region "Form"

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' When IS_Editable is False, CmdSave is both hidden and disabled, so the form is view-only.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Editable As Boolean = True)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CmdSave.Visible = IS_Editable
        CmdSave.Enabled = IS_Editable
        Call Z_Date1.Reset()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Z_User_Combo1.z_Load()

        Z_Costume1.Z_Costume_Load(False)

        ' A positive code loads the existing row; zero or a negative code starts a new record.
        If TableCode > 0 Then
            Call L_Data()
        Else
            'Add New Data
            txtCode.Text = E_Data.Max_Data(Me, "M_Madarek", "Code_SMD", 1)
        End If


    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check exits without saving on failure. Only a custom-field failure also switches to
        ' TabPage3 so the user sees the problem field.
        If Not txtCode.Check_Validate() Then Exit Sub
        If Not Z_Afrad.Check_Validate Then Exit Sub
        If Not Z_Sl_Noe.Check_Validate Then Exit Sub
        If Not Z_SL_Mohal.Check_Validate Then Exit Sub

        If Not Z_Costume1.Check_Validate Then
            TabControl1.SelectedTab = TabPage3
            Exit Sub
        End If

        If Not Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub


        ' DialogResult is set to Yes only when the whole transaction committed.
        If Save_Data() Then
            Me.DialogResult = DialogResult.Yes
        End If

    End Sub

    Public Sub L_Data()
        On Error GoTo Err
        Dim Dt_1 As New DataTable

        Call E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")

        Dim Rc As Integer = E_Data.Open_Data(Me, Dt_1, "Select * from M_Madarek Where Code_SMD = " & Val(TableCode), True)

        ' On failure the wait message is removed before leaving, because the error handler below
        ' is skipped.
        If Not Rc Then
            Call E_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If

        With Dt_1
            ' When no row is found, EditMode stays False, so a later save inserts instead of
            ' updating.
            If .Rows.Count = 0 Then Call E_Public.Mdl_Wait_Remove(Me) : Exit Sub
            'Check User
            CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"))
            EditMode = True

            txtCode.Text = .Rows(0)("Code_SMD")
            Z_Date1.Text = .Rows(0)("Date_SMD")
            ' The column name comes from the control's Name_Code rather than a fixed string.
            Z_Afrad.ID = .Rows(0)(Z_Afrad.Name_Code)
            Z_Sl_Noe.ID = .Rows(0)("Code_SL_Noe")
            Z_SL_Mohal.ID = .Rows(0)("Code_SL_Mohal")
            txtMatn.Text = .Rows(0)("Matn_SMD")

            Z_User_Combo1.L_Data(Dt_1)

            Z_Costume1.L_Data(Dt_1)

            Dim At() As ESH.Tools.Z_Atach.File_Atach = Atach_Load_SQL(Me, TableCode, "M_Madarek")
            Call Z_Atach1.Load_Atach(At)

            Call E_Public.Mdl_Wait_Remove(Me)

            Exit Sub
        End With

' The error handler also clears the wait message, so the form is not left blocked.
Err:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
        Call E_Public.Mdl_Wait_Remove(Me)
    End Sub

    Private Function Save_Data() As Boolean
        ' Example: the form is opened with TableCode 5 but L_Data found no row, so EditMode is
        ' False, TableCode becomes 0 and the INSERT branch runs.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        Call E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Madarek", "Code_SMD", TableCode)

        Dim Q As String = ""
        ' A positive code updates the row whose Code_SMD equals @STID, and 0 inserts. A negative
        ' code matches neither case and leaves Q empty.
        Select Case TableCode
            Case Is > 0
                'Update
                Q = "UPDATE M_Madarek SET "
                Q &= "Code_SMD = @Code_SMD ,"
                Q &= "Date_SMD = @Date_SMD ,"
                Q &= "Code_MA = @Code_MA ,"
                Q &= "Code_SL_Noe = @Code_SL_Noe ,"
                Q &= "Code_SL_Mohal = @Code_SL_Mohal ,"
                Q &= "Matn_SMD = @Matn_SMD ,"
                Q &= "BGN = @BGN ,"
                Q &= "Code_Shobe = @Code_Shobe ,"
                Q &= "Code_User = @Code_User ,"
                Q &= "Date_Update = Getdate() ,"
                Q &= "Save_Setting = @Save_Setting ,"
                ' Extra custom-field columns are appended before the WHERE clause.
                Q &= "Level_U = @Level_U  " & Z_Costume1.S_Update
                Q &= " WHERE Code_SMD = @STID "
            Case 0
                'Insert
                Q = "INSERT INTO M_Madarek("
                Q &= "Code_SMD ,Date_SMD ,Code_MA ,Code_SL_Noe ,Code_SL_Mohal ,Matn_SMD ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U" & Z_Costume1.S_Insert(True)
                Q &= ") Values ("
                Q &= "@Code_SMD ,@Date_SMD ,@Code_MA ,@Code_SL_Noe ,@Code_SL_Mohal ,@Matn_SMD ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U" & Z_Costume1.S_Insert(False)
                Q &= ")"
        End Select

        Dim sc As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is always added, even though only the UPDATE statement uses it.
        sc.Add("@STID", SqlDbType.Int, TableCode)
        sc.Add("@Code_SMD", SqlDbType.Int, txtCode.Z_Val)
        sc.Add("@Date_SMD", SqlDbType.VarChar, Z_Date1.Text)
        sc.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID)
        sc.Add("@Code_SL_Noe", SqlDbType.Int, Z_Sl_Noe.ID)
        sc.Add("@Code_SL_Mohal", SqlDbType.Int, Z_SL_Mohal.ID)
        sc.Add("@Matn_SMD", SqlDbType.VarChar, txtMatn.Text.Trim)
        sc.Add("@BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data(sc, "@Code_User")

        Z_Costume1.Save_Data(sc)

        ' If the transaction cannot be started, nothing is executed and the save reports failure.
        If Not E_Data.Begin_Transaction("M_Madarek" & ID_SYS_TMP) Then
            Return False
        End If

        Dim _Backup_ID_Data As Long = 0
        If Not E_Data.ExecuteNonquery(Me, Q, CommandType.Text, sc.Params, True, _Backup_ID_Data) Then
            E_Data.RollBack_Transaction(Me, "M_Madarek" & ID_SYS_TMP)
            Return False
        End If

        ' Attachments are replaced as a whole: those stored under TableCode are deleted, then
        ' every attachment currently in Z_Atach1 is saved again.
        Call Atach_Delete(Me, "M_Madarek", TableCode, "ID_Data")

        For Each At As ESH.Tools.Z_Atach.File_Atach In Z_Atach1.File_Atachs
            ' Any failed attachment rolls back the record row as well.
            If Not Atach_Save_SQL(Me, TableCode, Val(txtCode.Text), "M_Madarek", At.FileName, At.ZipByte(Pass_Atach), At.FileType) Then
                E_Data.RollBack_Transaction(Me, "M_Madarek" & ID_SYS_TMP)
                Return False
            End If
        Next At

        ' The save succeeds only if the commit itself succeeds.
        Return E_Data.Commit_Transaction("M_Madarek" & ID_SYS_TMP)
    End Function

#End Region

End Class
