' Creates or edits one M_Class record together with its M_Class_Item list rows and attached files.
' The constructor copies the record's existing item rows into a "#" temp table and gives that
' table to the list control. On load, a positive TableCode fills the controls through L_Data,
' while zero asks Max_Data for a new code. Saving validates the required controls, then runs the
' main insert or update, the list control's merge SQL and the attachment rewrite inside one named
' transaction, rolling back if any step fails.
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Class

    Public Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Key of the record being edited, with 0 meaning a new record; it picks insert or update in
    ''' Save_Data and decides whether Frm_Load reads data.
    ''' </summary>
    Dim TableCode As Long

    Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_Date1.Reset()
        ' The "#" prefix makes this a SQL Server local temp table, visible only to the connection
        ' that created it, so later statements that read it must run on that connection.
        Dim TableListSelect As String = "#" & MdlsPoblic.E_Public.Get_TMP_Name(Me.Name, True)
        ' SELECT INTO creates the temp table with M_Class_Item's columns; for a new record
        ' (TableCode 0) it copies only rows whose Code_Class is 0.
        Dim Str As String = "Select * INTO " & TableListSelect & " from M_Class_Item Where Code_Class =" & Val(TableCode)
        ' If the copy fails, the constructor returns before Set_New, leaving the list control
        ' unconfigured.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me.ParentForm, Str) = False Then Exit Sub
        Z_Lists_SH_M.Set_New(Z_SH.Noe_SMA.M_Afrad, "Code_Class", "M_Class_Item", TableListSelect, True)
    End Sub

    Private Sub Frm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Costume1.Z_Costume_Load(False)
        Z_Lists_SH_M.SMA()
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = CStr(MdlsPoblic.E_Data.Max_Data(Me, "M_Class", "Code_Class", 1))
        End If
    End Sub

    Public Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles CmdSave.Click
        ' Checks stop at the first failing control, so Save_Data runs only when all five pass.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txt_Name.Check_Validate(Nothing) = False Then Exit Sub
        If cmb_Jens.Check_Validate(Nothing) = False Then Exit Sub
        If txt_Jalase.Check_Validate(Nothing) = False Then Exit Sub
        If Z_SL_ClassType.Check_Validate() = False Then Exit Sub
        ' The caller sees Yes only when Save_Data returns True, which requires the commit to
        ' succeed.
        If Save_Data() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub L_Data()
        On Error GoTo L0
        Dim Dt As New DataTable
        MdlsPoblic.E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        ' Each early exit removes the wait message shown above, including the no-row case below.
        If MdlsPoblic.E_Data.Open_Data(Me, Dt, "Select * from M_Class Where Code_Class = " & Val(TableCode), True) = False Then MdlsPoblic.E_Public.Mdl_Wait_Remove(Me) : Exit Sub
        With Dt
            If .Rows.Count = 0 Then MdlsPoblic.E_Public.Mdl_Wait_Remove(Me) : Exit Sub

            ' Whether the Save button is visible follows Mdl_User_Level's answer for the row's
            ' stored Level_U and Code_User.
            CmdSave.Visible = Mdl_User_Level(CInt(.Rows(0)("Level_U")), CLng(.Rows(0)("Code_User")), False)
            txtCode.Text = .Rows(0)("Code_Class")
            Z_Date1.Text = .Rows(0)("Date_Class")
            txt_Name.Text = .Rows(0)("Name_Class")
            Z_SL_ClassType.ID = CLng(.Rows(0)("Code_SL_ClassType"))
            ' Jens_Class holds the combo index, matching Save_Data, which writes SelectedIndex.
            cmb_Jens.SelectedIndex = .Rows(0)("Jens_Class")
            Z_Price_Class.z_Price = .Rows(0)("Price_Class")
            txt_Jalase.Text = .Rows(0)("Jalase_Class")
            txt_Modat.Text = .Rows(0)("Modat_Class")
            txt_Gheybat.Text = .Rows(0)("Gheybat_Class")
            txtMatn.Text = .Rows(0)("Matn_Class")

            Z_User_Combo1.L_Data(Dt)
            Z_Costume1.L_Data(Dt)

            '------------ Load Atach ------------------------
            Dim MyList As Z_Atach.File_Atach() = Atach_Load_SQL(Me, TableCode, "M_Class")
            Z_Atach1.Load_Atach(MyList)
            '------------ End Load Atach --------------------
            MdlsPoblic.E_Public.Mdl_Wait_Remove(Me)
        End With
        Exit Sub
L0:
        ' Any runtime error after On Error jumps here; the error is shown and the wait message
        ' removed.
        MdlsPoblic.E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
        MdlsPoblic.E_Public.Mdl_Wait_Remove(Me)
    End Sub

    Private Function Save_Data() As Boolean
        MdlsPoblic.E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Class", "Code_Class", TableCode)
        Dim Str As String = ""
        ' The update locates the row by @STID, the code the form was opened with, so Code_Class
        ' itself can be changed to the typed value.
        Select Case TableCode
            Case Is > 0
                Str = "Update M_Class SET Code_Class=@Code_Class, Date_Class=@Date_Class, Name_Class=@Name_Class, Code_SL_ClassType=@Code_SL_ClassType, Jens_Class=@Jens_Class, Price_Class=@Price_Class, Jalase_Class=@Jalase_Class, Modat_Class=@Modat_Class, Gheybat_Class=@Gheybat_Class, Matn_Class=@Matn_Class, BGN=@BGN, Code_Shobe=@Code_Shobe, Code_User=@Code_User, Date_Update=Getdate(), Save_Setting=@Save_Setting, Level_U=@Level_U " &
                    " WHERE Code_Class = @STID "
            Case Is = 0
                Str = "INSERT INTO M_Class("
                Str &= "Code_Class, Date_Class, Name_Class, Code_SL_ClassType, Jens_Class, Price_Class, Jalase_Class, Modat_Class, Gheybat_Class, Matn_Class, BGN, Code_Shobe, Code_User, Date_Update, Save_Setting, Level_U"
                Str &= ") Values ("
                Str &= "@Code_Class ,@Date_Class ,@Name_Class ,@Code_SL_ClassType ,@Jens_Class ,@Price_Class ,@Jalase_Class ,@Modat_Class ,@Gheybat_Class ,@Matn_Class ,@BGN ,@Code_Shobe ,@Code_User ,Getdate() ,@Save_Setting ,@Level_U"
                Str &= ")"
        End Select

        Dim Str_Parm As New Databank.ESH_ParametrCollection()
        ' Added in both cases; the insert text never references @STID.
        Str_Parm.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Str_Parm.Add("@Code_Class", SqlDbType.Int, txtCode.Z_Val, False, 0)
        Str_Parm.Add("@Date_Class", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Str_Parm.Add("@Name_Class", SqlDbType.VarChar, txt_Name.Text, False, 0)
        Str_Parm.Add("@Code_SL_ClassType", SqlDbType.Int, Z_SL_ClassType.ID, False, 0)
        Str_Parm.Add("@Jens_Class", SqlDbType.SmallMoney, cmb_Jens.SelectedIndex, False, 0)
        Str_Parm.Add("@Price_Class", SqlDbType.Int, Z_Price_Class.z_Price, False, 0)
        Str_Parm.Add("@Jalase_Class", SqlDbType.SmallMoney, txt_Jalase.Z_Val, False, 0)
        Str_Parm.Add("@Modat_Class", SqlDbType.TinyInt, txt_Modat.Z_Val, False, 0)
        Str_Parm.Add("@Gheybat_Class", SqlDbType.TinyInt, txt_Gheybat.Z_Val, False, 0)
        Str_Parm.Add("@Matn_Class", SqlDbType.VarChar, txtMatn.Text.Trim, False, 0)
        Str_Parm.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' The SQL also names @Code_Shobe, @Save_Setting and @Level_U, which are not added above,
        ' so this call has to supply them.
        Z_User_Combo1.Save_Data(Str_Parm, "@Code_User")
        '----------------------------------------------------------
        If MdlsPoblic.E_Data.Begin_Transaction("M_Class" & MdlsLock.ID_SYS_TMP) = False Then Return False
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, Str, 1, Str_Parm.Params, True, 0) = False Then GoTo RollBack
        ' Runs after the main statement inside the same transaction, so item rows and the class
        ' row are saved or rolled back together.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, Z_Lists_SH_M.Merg_SQL, 1, Str_Parm.Params, True, 0) = False Then GoTo RollBack

        '------------ Save Atach ------------------------
        Atach_Delete(Me, "M_Class", TableCode, "ID_Data")
        For Each Atach_Item As Z_Atach.File_Atach In Z_Atach1.File_Atachs
            ' Each file is stored zipped with Pass_Atach; one failure rolls back the whole save,
            ' class row included.
            If Atach_Save_SQL(Me, TableCode, Val(txtCode.Text), "M_Class", Atach_Item.FileName, Atach_Item.ZipByte(Pass_Atach), Atach_Item.FileType) = False Then
                GoTo RollBack
            End If
        Next
        '------------ End Save Atach --------------------

        Return MdlsPoblic.E_Data.Commit_Transaction("M_Class" & MdlsLock.ID_SYS_TMP)

' Every failure after the transaction begins ends here, returning False so DialogResult is not
' set.
RollBack:
        MdlsPoblic.E_Data.RollBack_Transaction(Me, "M_Class" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

End Class
