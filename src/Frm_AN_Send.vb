' Edits one AN_Send record along with its copy rows, its embedded office document and its
' attachments. On load it creates a per-form scratch table for the copy rows. It then either fills
' the controls from an existing record (TableCode > 0) or proposes a new Code_ANS. Copy rows are
' edited only in the scratch table, through Frm_AN_Copy. Saving validates the controls, then
' writes the main row, replaces AN_Copy, AN_Docs and the attachments, and logs an event, all
' inside one named transaction that is rolled back when any step fails.
Imports ESH.Public
Imports ESH.Tools
Imports ESH.Data
Imports ESH.Error

Public Class Frm_AN_Send

    ''' <summary>
    ''' Code_ANS of the record being edited. 0 means a new record, so Save_Data builds an INSERT. A
    ''' value above 0 loads the row in Frm_Load and makes Save_Data build an UPDATE keyed on it.
    ''' </summary>
    Public TableCode As Long
    Public TableName As String


#Region " Declare Public " '===========================
    ''' <summary>
    ''' Set to True only after L_Data has found the row.
    ''' </summary>
    Private EditMode As Boolean = False
    ''' <summary>
    ''' Key used by Save_Word to encrypt the read/write password pair into AN_Docs.G_ID, and by
    ''' L_Data to decrypt it. Both sides must use the same value, or stored passwords can no longer
    ''' be read back.
    ''' </summary>
    Private Encrypt_Word As String = "ENCRYPTION_KEY_PLACEHOLDER"
    ''' <summary>
    ''' Scratch table name from Get_TMP_Name, created in Frm_Load. L_Data and Frm_AN_Copy fill it,
    ''' and Save_Data copies it into AN_Copy, then drops it inside the transaction.
    ''' </summary>
    Private TMP_Ronevesht As String
    ''' <summary>
    ''' GRP_Office bounds saved when the office control maximizes, so they can be restored when it
    ''' shrinks back.
    ''' </summary>
    Private xWith As Long
    Private xHeight As Long
    Private xLocation As Point

#End Region '=============================================================

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' TableCode is stored before the form loads so Frm_Load can choose between loading and
    ''' numbering. Save_Visible only sets the initial state; L_Data recomputes CmdSave.Visible for
    ''' existing records.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal Save_Visible As Boolean = True)
        Me.TableCode = TableCode
        InitializeComponent()
        CmdSave.Visible = Save_Visible
    End Sub

    ''' <summary>
    ''' Defaults are set first so L_Data can overwrite them. The scratch table must exist before
    ''' L_Data inserts the stored copy rows into it.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Z_User_Combo1.z_Load()
        COM_Fori.SelectedIndex = 0
        COM_Security.SelectedIndex = 0
        Z_Date1.Reset()

        TMP_Ronevesht = E_Public.Get_TMP_Name("Copy", True)
        ' Columns mirror the copy fields of AN_Copy. Code_ANC is an identity local to the scratch
        ' table and is not copied on save.
        E_Data.ExecuteNonquery(Me, "CREATE TABLE " & TMP_Ronevesht & " ([Code_ANC] [int] IDENTITY(1,1) NOT NULL,[Code_User] [int] NULL,[Code_TC] [Smallint] NULL,[Matn_ANC] Varchar(50) Not null) ON [PRIMARY]")

        If TableCode > 0 Then
            L_Data()
        Else
            ' New record: txtCode gets a proposed code from Max_Data over AN_Send.Code_ANS. The
            ' user can still change it, and it is validated on save.
            txtCode.Text = CStr(E_Data.Max_Data(Me, "AN_Send", "Code_ANS", 1))
        End If
    End Sub

    ''' <summary>
    ''' Validation stops at the first failing control. Z_Khayerin is checked only when Checkbox1 is
    ''' ticked, matching Save_Data, which sends NULL for Code_KH otherwise.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_User_1.Check_Validate() = False Then Exit Sub
        If Z_Contact.Check_Validate() = False Then Exit Sub

        If Z_Noe_Send.Check_Validate() = False Then Exit Sub
        If Z_User_2.Check_Validate() = False Then Exit Sub
        If Z_Mozo.Check_Validate() = False Then Exit Sub

        If Checkbox1.Checked Then
            If Z_Khayerin.Check_Validate() = False Then Exit Sub
        End If

        ' O Save 
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        ' DialogResult Yes is set only on success, which closes the modal form for the caller. On
        ' failure the form stays open with its edits.
        If Save_Data() Then
            E_Public.Mdl_Wait_Remove(Me)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
        E_Public.Mdl_Wait_Remove(Me)

    End Sub

    ''' <summary>
    ''' Any runtime error jumps to L0, which removes the wait overlay, hides Save and reports the
    ''' error. Save starts hidden and is shown only by the level check or by the user matches
    ''' further down.
    ''' </summary>
    Public Sub L_Data() ' Load Data
        On Error GoTo L0

        CmdSave.Visible = False
        Dim MyTable As New Data.DataTable
        If Not E_Data.Open_Data(Me, MyTable, "Select * from AN_Send Where Code_ANS = " & Val(TableCode), True) Then Exit Sub
        With MyTable
            ' When no row exists the form keeps its defaults and Save stays hidden. No copies,
            ' document or attachments are loaded.
            If .Rows.Count = 0 Then Exit Sub


            CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)

            EditMode = True
            txtCode.Text = .Rows(0).Item("Code_ANS").ToString
            txtDabir.Text = .Rows(0).Item("Code_Dabir").ToString
            Z_Date1.Text = .Rows(0).Item("Date_ANS")



            ' Priority and security are stored as combo indexes, because Save_Data writes
            ' SelectedIndex back. The item order of these combos must match the stored numbers.
            COM_Fori.SelectedIndex = .Rows(0).Item("Foriat_ANS")
            COM_Security.SelectedIndex = .Rows(0).Item("Security_ANS")
            Z_User_1.ID = CStr(.Rows(0).Item("Code_User_D"))
            txtAtf.Text = .Rows(0).Item("Atf").ToString
            ' Code_KH and Code_MA may be NULL, so they go through Null_Load. Only an ID greater
            ' than 0 later ticks the matching checkbox.
            Z_Khayerin.ID = E_Public.Null_Load(.Rows(0).Item("Code_KH"))
            Z_Afrad.ID = E_Public.Null_Load(.Rows(0).Item("Code_MA"))
            Z_Contact.ID = CStr(.Rows(0).Item("Code_TC"))
            txtPeyro.Text = .Rows(0).Item("Peyro").ToString


            Z_User_2.ID = CStr(.Rows(0).Item("Code_User_E"))
            Z_Mozo.ID = .Rows(0).Item("Code_SL_Mozo")
            Z_Noe_Send.ID = .Rows(0).Item("Code_SL_Noe_Send")
            txtMatn.Text = .Rows(0).Item("KeyMatn").ToString

            ' Example: a record saved with Checkbox1 unchecked has NULL in Code_KH. It loads an ID
            ' that is not above 0, so the box stays unchecked and Z_Khayerin disabled.
            If Z_Khayerin.ID > 0 Then Checkbox1.Checked = True
            If Z_Afrad.ID > 0 Then Checkbox2.Checked = True


            ' Save is also shown when the current user matches either of the two user fields or
            ' the row's Code_User, even if the level check returned False.
            If Z_User_1.ID = E_User.z_User.Code_User Then CmdSave.Visible = True
            If Z_User_2.ID = E_User.z_User.Code_User Then CmdSave.Visible = True
            If .Rows(0).Item("Code_User") = E_User.z_User.Code_User Then CmdSave.Visible = True

            Z_User_Combo1.L_Data(MyTable)
        End With

        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        ' Stored copies are loaded into the scratch table, so edits in Frm_AN_Copy do not touch
        ' AN_Copy until Save_Data commits.
        E_Data.ExecuteNonquery(Me, "Insert into " & TMP_Ronevesht & " (Code_TC,Code_User,Matn_ANC) Select Code_TC,Code_User,Matn_ANC From AN_Copy Where Code_ANS = " & TableCode)
        Cmd_Ronevesht.Text = "رونوشتها (" & E_Data.Find_Data(Me, "Select Count(*) From " & TMP_Ronevesht) & ")"

        Dim Tbl_Doc As New Data.DataTable
        ' This exit skips L0, so the wait overlay is removed here before leaving.
        If E_Data.Open_Data(Me, Tbl_Doc, "Select Data,G_ID from AN_Docs Where Code_ANS = " & Val(TableCode), True) = False Then E_Public.Mdl_Wait_Remove(Me) : Exit Sub
        If Tbl_Doc.Rows.Count > 0 Then
            ' While the passwords are read, errors are skipped instead of jumping to L0. A G_ID that cannot be
            ' split into two parts still lets the rest of the load run.
            On Error Resume Next
            ' G_ID holds the read and write passwords joined by a newline, as built in Save_Word,
            ' so the split yields read then write.
            Dim xSplit() As String = Split(E_Public.Mdl_DecryptStr(Tbl_Doc.Rows(0).Item("G_ID"), Encrypt_Word), vbNewLine)
            Z_Office1.Read_Pass = xSplit(0)
            Z_Office1.Write_Pass = xSplit(1)
            On Error GoTo L0
            ' Item(0) is the Data column, the first one in the SELECT above.
            Z_Office1.Load_From_Byte(Tbl_Doc.Rows(0).Item(0))
        End If

        ' 26 Atach
        Dim List As ESH.Tools.Z_Atach.File_Atach() = Atach_Load_SQL(Me, TableCode, "AN_Send")
        Z_Atach1.Load_Atach(List)

        E_Public.Mdl_Wait_Remove(Me)
        Exit Sub

L0:
        E_Public.Mdl_Wait_Remove(Me)
        CmdSave.Visible = False
        Call E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    ''' <summary>
    ''' Returns True only when the commit succeeds. Any failed step jumps to L1 and rolls back. The
    ''' order is: main row, copies (delete then insert from the scratch table), document,
    ''' attachments, event, then the scratch table is dropped.
    ''' </summary>
    Private Function Save_Data() As Boolean

        Dim SQL As String = ""

        ' Example: TableCode 15 builds an UPDATE with WHERE Code_ANS = @STID (15), while @Code_ANS
        ' takes txtCode. A changed code therefore renumbers the row. TableCode 0 builds an INSERT.
        Select Case TableCode
            Case Is > 0
                SQL = "UPDATE AN_Send SET " & _
                    "Code_ANS = @Code_ANS " & _
                    ",Code_Dabir = @Code_Dabir " & _
                    ",Date_ANS = @Date_ANS " & _
                    ",Foriat_ANS = @Foriat_ANS " & _
                    ",Security_ANS = @Security_ANS " & _
                    ",Code_User_D = @Code_User_D " & _
                    ",Atf = @Atf " & _
                    ",Code_TC = @Code_TC " & _
                    ",Peyro = @Peyro " & _
                    ", Code_User_E = @Code_User_E " & _
                    ",Code_SL_Mozo = @Code_SL_Mozo " & _
                    ",Code_KH = @Code_KH " & _
                    ",Code_MA = @Code_MA " & _
                    ",Code_SL_Noe_Send = @Code_SL_Noe_Send " & _
                    ",KeyMatn = @KeyMatn " & _
                    ",BGM = @BGM " & _
                    ",BGN = @BGN " & _
                    ",Code_User = @Code_User " & _
                    ",Code_Shobe = @Code_Shobe " & _
                    ",Level_U = @Level_U " & _
                    ",Date_Update = Getdate() " & _
                    ",Save_Setting = @Save_Setting " & _
                    "WHERE Code_ANS = @STID "

            Case 0
                SQL = "INSERT INTO AN_Send("
                SQL &= "Code_ANS " & _
                    ",Code_Dabir " & _
                    ",Date_ANS " & _
                    ",Foriat_ANS " & _
                    ",Security_ANS " & _
                    ",Code_User_D " & _
                    ",Atf " & _
                    ",Code_TC " & _
                    ",Peyro " & _
                    ",Code_User_E " & _
                    ",Code_SL_Mozo " & _
                    ",Code_KH " & _
                    ",Code_MA " & _
                    ",Code_SL_Noe_Send " & _
                    ",KeyMatn " & _
                    ",BGM " & _
                    ",Code_Shobe " & _
                    ",BGN " & _
                    ",Code_User " & _
                    ",Date_Update " & _
                    ",Save_Setting " & _
                    ",Level_U "

                SQL &= ") Values ("
                SQL &= "@Code_ANS " & _
                    ",@Code_Dabir " & _
                    ",@Date_ANS " & _
                    ",@Foriat_ANS " & _
                    ",@Security_ANS " & _
                    ",@Code_User_D " & _
                    ",@Atf " & _
                    ",@Code_TC " & _
                    ",@Peyro " & _
                    ",@Code_User_E " & _
                    ",@Code_SL_Mozo " & _
                    ",@Code_KH " & _
                    ",@Code_MA " & _
                    ",@Code_SL_Noe_Send " & _
                    ",@KeyMatn " & _
                    ",@BGM " & _
                    ",@Code_Shobe " & _
                    ",@BGN " & _
                    ",@Code_User " & _
                    ",GetDate() " & _
                    ",@Save_Setting " & _
                    ",@Level_U "
                SQL &= ")"
        End Select

        Dim ESH_Parm As New Databank.ESH_ParametrCollection
        ' @STID is referenced only by the UPDATE but is added in both cases.
        ESH_Parm.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        ESH_Parm.Add("@Code_ANS", SqlDbType.Int, txtCode.Z_Val, False, 0)
        ESH_Parm.Add("@Code_Dabir", SqlDbType.VarChar, txtDabir.Text.Trim, False, 0)
        ESH_Parm.Add("@Date_ANS", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        ESH_Parm.Add("@Foriat_ANS", SqlDbType.TinyInt, COM_Fori.SelectedIndex, False, 0)
        ESH_Parm.Add("@Security_ANS", SqlDbType.TinyInt, COM_Security.SelectedIndex, False, 0)
        ESH_Parm.Add("@Code_User_D", SqlDbType.Int, Z_User_1.ID, False, 0)
        ESH_Parm.Add("@Atf", SqlDbType.VarChar, txtAtf.Text, False, 0)

        ' An unchecked box passes Nothing. The fourth argument is True only for these two
        ' parameters, the only ones that can receive Nothing.
        ESH_Parm.Add("@Code_KH", SqlDbType.Int, IIf(Checkbox1.Checked, Z_Khayerin.ID, Nothing), True, 0)
        ESH_Parm.Add("@Code_MA", SqlDbType.Int, IIf(Checkbox2.Checked, Z_Afrad.ID, Nothing), True, 0)

        ESH_Parm.Add("@Code_TC", SqlDbType.Int, Z_Contact.ID, False, 0)
        ESH_Parm.Add("@Peyro", SqlDbType.VarChar, txtPeyro.Text, False, 0)

        ESH_Parm.Add("@Code_User_E", SqlDbType.Int, Z_User_2.ID, False, 0)
        ESH_Parm.Add("@Code_SL_Mozo", SqlDbType.Int, Z_Mozo.ID, False, 0)
        ESH_Parm.Add("@Code_SL_Noe_Send", SqlDbType.Int, Z_Noe_Send.ID, False, 0)
        ESH_Parm.Add("@KeyMatn", SqlDbType.VarChar, txtMatn.Text.Trim, False, 0)
        ' BGM and BGN are written as 1 on both insert and update.
        ESH_Parm.Add("@BGM", SqlDbType.TinyInt, 1, False, 0)
        ESH_Parm.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        ' The user combo adds its own values to the collection under the name given here.
        Z_User_Combo1.Save_Data(ESH_Parm, "@Code_User")

        ' The same name, built from ID_SYS_TMP, must be used for commit and rollback.
        If E_Data.Begin_Transaction("AN_SN" & ID_SYS_TMP) = False Then Return False

        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, ESH_Parm.Params, True, 0) = False Then
            GoTo L1
        End If

        ' O Delete Copy
        If E_Data.ExecuteNonquery(Me, "Delete from AN_Copy Where Code_ANS=" & TableCode) = False Then GoTo L1

        ' O Add Copy
        If E_Data.ExecuteNonquery(Me, "Insert into AN_Copy(Code_ANS,Code_TC,Code_User,Matn_ANC) Select " & Val(txtCode.Text) & ",Code_TC,Code_User,Matn_ANC From " & TMP_Ronevesht) = False Then GoTo L1

        ' O Delete Office
        If E_Data.ExecuteNonquery(Me, "Delete from AN_Docs Where Code_ANS=" & TableCode) = False Then GoTo L1

        ' O Add Office
        If Save_Word(Val(txtCode.Text)) = False Then GoTo L1

        ' 29 O Delete Atach
        Atach_Delete(Me, "AN_Send", TableCode, "ID_Data")
        ' Each attachment is zipped with Pass_Atach and saved under the new code. The first
        ' failure rolls back everything written so far.
        For Each File As Z_Atach.File_Atach In Z_Atach1.File_Atachs
            ' 28 O Add Atach
            If Atach_Save_SQL(Me, TableCode, Val(txtCode.Text), "AN_Send", File.FileName, File.ZipByte(Pass_Atach), File.FileType) = False Then GoTo L1
        Next

        ' 102 Event_Save
        If Event_Save(Me, Event_Class.Event_Type.AN_Send, Val(txtCode.Text)) = False Then GoTo L1

        ' The scratch table is dropped only on the success path, before the commit.
        E_Data.ExecuteNonquery(Me, "Drop TABLE " & TMP_Ronevesht)


        ' The caller's success depends on the commit result alone.
        Return E_Data.Commit_Transaction("AN_SN" & ID_SYS_TMP)

L1:
        E_Data.RollBack_Transaction(Me, "AN_SN" & ID_SYS_TMP)
        Return False

    End Function


    ''' <summary>
    ''' With no document open it returns True without inserting. After Save_Data's delete, the
    ''' record then has no AN_Docs row. KeyExport is always sent as Nothing.
    ''' </summary>
    Public Function Save_Word(ByVal ID_Data As Long) As Boolean
        Dim KeyExport As String = Nothing
        If Z_Office1.xOffice.IsOpened = False Then Return True

        ' The passwords are joined with vbNewLine because L_Data splits on it. A password
        ' containing a newline would split into the wrong parts.
        Dim O_Read As String = Z_Office1.Read_Pass & vbNewLine & Z_Office1.Write_Pass
        O_Read = E_Public.Mdl_EncryptStr(O_Read, Encrypt_Word)


        Dim SQL As String = "insert into AN_Docs (Code_ANS,Date_Edit,KeyExport,G_ID,Data) values (@ID_Data,Getdate(),@KeyExport,@O_Read_Pass,@Data)"

        Dim ESH_Parm As New Databank.ESH_ParametrCollection

        ESH_Parm.Add("@ID_Data", SqlDbType.Int, ID_Data, False, 0)
        ESH_Parm.Add("@KeyExport", SqlDbType.VarChar, KeyExport, False, 0)
        ESH_Parm.Add("@O_Read_Pass", SqlDbType.VarChar, O_Read, False, 0)

        ' The document's current content is stored as binary in the Data column.
        ESH_Parm.Add("@Data", SqlDbType.Binary, Z_Office1.Save_Byte, False, 0)

        Return E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, ESH_Parm.Params, True, 0)

    End Function

    ''' <summary>
    ''' Handles only txtDabir's Z_Keylost. Leaving txtDabir by key moves focus to the date field.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDabir.Z_Keylost
        If sender.Name = txtDabir.Name Then
            Z_Date1.Focus()
        End If
    End Sub

    Private Sub cmdDaftar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDaftar.Click
        ' Asks the database function Get_Dabir_Send for a register number built from the date, the
        ' security index, the contact and the second user. Single quotes in the date are doubled
        ' so it stays one SQL string literal.
        txtDabir.Text = E_Data.Find_Data(Me, "Select dbo.Get_Dabir_Send('" & Z_Date1.Text.Replace("'", "''") & "'," & COM_Security.SelectedIndex & "," & Val(Z_Contact.ID) & "," & Val(Z_User_2.ID) & ")")
    End Sub


    Private Sub Cmd_Ronevesht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Ronevesht.Click
        ' Frm_AN_Copy edits the scratch table directly. The caption count is re-read after it
        ' closes.
        Dim frm As New Frm_AN_Copy(TMP_Ronevesht)
        frm.ShowDialog(Me)
        frm.Dispose()
        Cmd_Ronevesht.Text = "رونوشتها (" & E_Data.Find_Data(Me, "Select Count(*) From " & TMP_Ronevesht) & ")"
    End Sub

    ''' <summary>
    ''' One handler serves both boxes, so each change re-syncs both enabled states.
    ''' </summary>
    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged, Checkbox2.CheckedChanged
        Z_Khayerin.Enabled = Checkbox1.Checked
        Z_Afrad.Enabled = Checkbox2.Checked
    End Sub

    ''' <summary>
    ''' Maximizing saves the current bounds, then fills the form from 0,0. Restoring reapplies the
    ''' saved values, so a restore only works correctly after a maximize.
    ''' </summary>
    Private Sub Z_Office1_Z_Change_Size(ByVal IS_Max As Boolean) Handles Z_Office1.Z_Change_Size
        If IS_Max = True Then
            xWith = GRP_Office.Width
            xHeight = GRP_Office.Height
            xLocation = GRP_Office.Location

            GRP_Office.Width = Me.Width
            GRP_Office.Height = Me.Height
            GRP_Office.Location = New System.Drawing.Point(0, 0)
        Else
            GRP_Office.Width = xWith
            GRP_Office.Height = xHeight
            GRP_Office.Location = xLocation
        End If
    End Sub

End Class
