' Enters or edits one received-letter record in AN_Recive, together with its copy recipients in
' AN_Copy and its file attachments. The form opens blank or on an existing code, or prefilled from
' an email's date, body, subject, attachments and sender. Frm_Load creates a temporary table that
' holds the copy rows while the form is open. L_Data fills that table from AN_Copy, and the copy
' dialog edits it. Save_Data writes the main row, replaces the copies from that table, rewrites
' the attachments and logs an event, all in one named transaction.
Imports ESH.Data
Imports ESH.Public
Imports ESH.Tools


Imports System.Data
Imports System.Data.SqlClient

Public Class Frm_AN_Recive
    Inherits ESH.Tools.Form
    ''' <summary>
    ''' Code_ANR of the record being edited. Zero means a new record: Frm_Load then proposes the
    ''' next code, and Save_Data builds an INSERT instead of an UPDATE.
    ''' </summary>
    Public TableCode As Long
    Public TableName As String
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Name of the temporary copy table created in Frm_Load. L_Data, Cmd_Ronevesht_Click and
    ''' Save_Data all work on it, so it must exist before any of them runs.
    ''' </summary>
    Private TMP_Ronevesht As String
    ''' <summary>
    ''' Set by the email constructor so that Frm_Load keeps the received date taken from the mail
    ''' instead of resetting it.
    ''' </summary>
    Private From_Mail As Boolean = False
#Region "Proc Form"

#Region "Open Form"

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Save_Visible sets only the initial state of the save button; for an existing record L_Data
    ''' recalculates it.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal Save_Visible As Boolean = True)
        Me.TableCode = TableCode
        InitializeComponent()
        Z_Atach1.Is_No_Byte = False
        CmdSave.Visible = Save_Visible
    End Sub
#End Region
    Public Sub New(ByVal xMail As ESH.Email.EMail)
        InitializeComponent()
        Z_Atach1.Is_No_Byte = False

        ' Loads the mail's date into the second date picker; From_Mail then stops Frm_Load from
        ' resetting it.
        Z_Date2.Text = E_Date.Mdl_Date_Load(xMail.Date)
        From_Mail = True


        ' Mid clips the body to the text box limit, so with a MaxLength of 500 only the first 500
        ' characters are kept.
        txtMatn.Text = Mid(xMail.Body, 1, txtMatn.MaxLength)
        txtKeyMatn.Text = xMail.Subject

        Dim i As Integer
        For i = 0 To xMail.Attachments.Length - 1

            ' Each attachment is added to the attachment list, and the list control is reloaded
            ' after every addition.
            Z_Atach1.File_Atachs.Add(xMail.Attachments(i))
            Z_Atach1.Load_Atach(Nothing)
        Next i


        ' Looks up the contact whose Email column contains the sender address, using a LIKE
        ' pattern with single quotes doubled, and selects that contact.
        Dim CodeContact As Long = E_Data.Find_Data(Me, "Select Code_TC From T_Contact Where Email like '%" & Replace(xMail.From, "'", "''") & "%'")
        Z_Contact.ID = CodeContact

    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setup runs in this order: combos default to their first entry, dates reset, and a daftar
        ' number is proposed. The temporary table is created before L_Data because L_Data inserts
        ' into it. For an existing record, L_Data then overwrites the proposed daftar number with
        ' the stored one.
        Z_User_Combo1.z_Load()
        COM_Fori.SelectedIndex = 0
        COM_Security.SelectedIndex = 0


        Z_Date1.Reset()
        If Not From_Mail Then Z_Date2.Reset()
        cmdDaftar_Click(cmdDaftar, Nothing)


        TMP_Ronevesht = E_Public.Get_TMP_Name("Copy", True)
        ' The temp table's columns match those copied to and from AN_Copy; the identity column
        ' gives each copy row its own key.
        E_Data.ExecuteNonquery(Me, "CREATE TABLE " & TMP_Ronevesht & " ([Code_ANC] [int] IDENTITY(1,1) NOT NULL,[Code_User] [int] NULL,[Code_TC] [Smallint] NULL,[Matn_ANC] Varchar(50) Not null) ON [PRIMARY]")

        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "AN_Recive", "Code_ANR", 1)
        End If
    End Sub
#Region "Save"

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Z_Khayerin is validated only when Checkbox1 is checked, matching Save_Data, which stores
        ' Code_KH only in that case.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub

        If Z_Contact.Check_Validate = False Then Exit Sub
        If Z_Noe_Send.Check_Validate = False Then Exit Sub
        If Z_Mohal.Check_Validate = False Then Exit Sub

        If Z_Mozo.Check_Validate = False Then Exit Sub
        If Z_User.Check_Validate = False Then Exit Sub
        If Checkbox1.Checked = True Then
            If Z_Khayerin.Check_Validate = False Then Exit Sub
        End If


        Call E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        ' On success the form closes with DialogResult.Yes; on failure it stays open with its data
        ' for correction.
        If Save_Data() = True Then
            Call E_Public.Mdl_Wait_Remove(Me)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Dispose()
        End If
        Call E_Public.Mdl_Wait_Remove(Me)
    End Sub

#End Region

#Region "Load Data"
    Public Sub L_Data()
        ' Any runtime error jumps to Err_, which removes the wait indicator and reports the error
        ' under the form's title.
        On Error GoTo Err_
        Me.CmdSave.Visible = False

        Dim DT As New DataTable
        ' Returns without loading anything if the query fails or no row has this code.
        If E_Data.Open_Data(Me, DT, "Select * from AN_Recive Where Code_ANR = " & Val(TableCode), True) = False Then Exit Sub
        With DT
            If .Rows.Count = 0 Then Exit Sub

            ' Save is allowed by the stored level and creator. It is also forced visible below
            ' when the current user is the assigned recipient (Code_User_D) or the creator.
            Me.CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"))

            EditMode = True
            txtCode.Text = .Rows(0)("Code_ANR").ToString
            txtSN.Text = .Rows(0)("SN_ANR").ToString
            Z_Date1.Text = .Rows(0)("Date_ANR").ToString
            COM_Fori.SelectedIndex = .Rows(0)("Foriat_ANR").ToString
            COM_Security.SelectedIndex = .Rows(0)("Security_ANR")
            Z_Contact.ID = .Rows(0)("Code_TC")
            Z_Date2.Text = .Rows(0)("Date_ANR_S").ToString
            Z_Noe_Send.ID = .Rows(0)("Code_SL_Noe_Send")
            txtDabir.Text = .Rows(0)("Code_Dabir").ToString
            txtAtf.Text = .Rows(0)("Atf").ToString
            txtPeyro.Text = .Rows(0)("Peyro").ToString
            Z_User.ID = .Rows(0)("Code_User_D")

            Z_Mozo.ID = .Rows(0)("Code_SL_Mozo")
            Z_Khayerin.ID = E_Public.Null_Load(.Rows(0)("Code_KH"))
            Z_Afrad.ID = E_Public.Null_Load(.Rows(0)("Code_MA"))
            txtMatn.Text = .Rows(0)("Matn_ANR").ToString
            txtKeyMatn.Text = .Rows(0)("KeyMatn").ToString
            Z_Mohal.ID = .Rows(0)("Code_SL_Mohal")

            ' Positive optional codes tick their checkboxes, and the CheckedChanged handler then
            ' enables the matching pickers.
            If CDbl(Z_Khayerin.ID) > 0 Then
                Checkbox1.Checked = True
            End If
            If CDbl(Z_Afrad.ID) > 0 Then
                Checkbox2.Checked = True
            End If

            If CDbl(Z_User.ID) = E_User.z_User.Code_User Then Me.CmdSave.Visible = True
            If .Rows(0)("Code_User") = E_User.z_User.Code_User Then Me.CmdSave.Visible = True


            Z_User_Combo1.L_Data(DT)


        End With
        ' Copies the record's existing AN_Copy rows into the temp table; the button caption then
        ' shows how many there are.
        E_Data.ExecuteNonquery(Me, "Insert into " & TMP_Ronevesht & " (Code_TC,Code_User,Matn_ANC) Select Code_TC,Code_User,Matn_ANC From AN_Copy Where Code_ANR = " & TableCode)
        Cmd_Ronevesht.Text = "رونوشتها (" & E_Data.Find_Data(Me, "Select Count(*) From " & TMP_Ronevesht) & ")"


        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        Dim mf_List() As ESH.Tools.Z_Atach.File_Atach = Atach_Load_SQL(Me, TableCode, "AN_Recive")

        Z_Atach1.Load_Atach(mf_List)

        Call E_Public.Mdl_Wait_Remove(Me)
        Exit Sub
Err_:
        Call E_Public.Mdl_Wait_Remove(Me)
        E_Error.Error_Box(Err, Me, "L_Data_" & _
                       Me.Text, True, "")
    End Sub
#End Region

#Region "Save Data"
    Private Function Save_Data() As Boolean

        ' The UPDATE also rewrites Code_ANR itself, so the record can be renumbered. For that
        ' reason AN_Copy rows are deleted by the old TableCode and reinserted under the code in
        ' txtCode.
        Dim STR_SQL As String = ""

        If TableCode > 0 Then
            STR_SQL = "UPDATE AN_Recive SET "
            STR_SQL &= "Code_ANR = @Code_ANR ,SN_ANR = @SN_ANR ,Date_ANR = @Date_ANR ,Foriat_ANR = @Foriat_ANR ,Security_ANR = @Security_ANR ,Code_TC = @Code_TC ,Date_ANR_S = @Date_ANR_S ,Code_SL_Noe_Send = @Code_SL_Noe_Send ,Code_Dabir = @Code_Dabir ,Code_KH = @Code_KH ,Code_MA = @Code_MA ,Atf = @Atf ,Peyro = @Peyro ,Code_User_D = @Code_User_D ,Code_SL_Mozo = @Code_SL_Mozo ,Matn_ANR = @Matn_ANR ,KeyMatn = @KeyMatn ,Code_SL_Mohal = @Code_SL_Mohal ,BGM = @BGM ,Code_Shobe = @Code_Shobe ,Code_User = @Code_User ,BGN = @BGN ,Level_U = @Level_U ,Date_Update = Getdate() ,Save_Setting = @Save_Setting "
            STR_SQL &= "WHERE Code_ANR = @STID "
        ElseIf TableCode = 0 Then
            STR_SQL = "INSERT INTO AN_Recive("
            STR_SQL &= "Code_ANR ,SN_ANR ,Date_ANR ,Foriat_ANR ,Security_ANR ,Code_TC ,Date_ANR_S ,Code_SL_Noe_Send ,Code_Dabir ,Code_KH ,Code_MA ,Atf ,Peyro ,Code_User_D ,Code_SL_Mozo ,Matn_ANR ,KeyMatn ,Code_SL_Mohal ,BGM ,Code_Shobe ,Code_User ,BGN ,Level_U ,Date_Update ,Save_Setting "
            STR_SQL &= ") Values ("
            STR_SQL &= "@Code_ANR ,@SN_ANR ,@Date_ANR ,@Foriat_ANR ,@Security_ANR ,@Code_TC ,@Date_ANR_S ,@Code_SL_Noe_Send ,@Code_Dabir ,@Code_KH ,@Code_MA ,@Atf ,@Peyro ,@Code_User_D ,@Code_SL_Mozo ,@Matn_ANR ,@KeyMatn ,@Code_SL_Mohal ,@BGM ,@Code_Shobe ,@Code_User ,@BGN ,@Level_U ,GetDate() ,@Save_Setting "
            STR_SQL &= ")"
        End If

        Dim mPerametr As New Databank.ESH_ParametrCollection
        ' @STID is referenced only by the UPDATE's WHERE clause.
        mPerametr.Add("@STID", SqlDbType.Int, TableCode)
        mPerametr.Add("@Code_ANR", SqlDbType.Int, txtCode.Z_Val())
        mPerametr.Add("@SN_ANR", SqlDbType.VarChar, txtSN.Text.Trim)
        mPerametr.Add("@Date_ANR", SqlDbType.VarChar, Z_Date1.Text)
        mPerametr.Add("@Foriat_ANR", SqlDbType.TinyInt, COM_Fori.SelectedIndex)
        mPerametr.Add("@Security_ANR", SqlDbType.TinyInt, COM_Security.SelectedIndex)
        mPerametr.Add("@Code_TC", SqlDbType.Int, Z_Contact.ID)
        mPerametr.Add("@Date_ANR_S", SqlDbType.VarChar, Z_Date2.Text)
        mPerametr.Add("@Code_SL_Noe_Send", SqlDbType.Int, Z_Noe_Send.ID)
        mPerametr.Add("@Code_Dabir", SqlDbType.VarChar, txtDabir.Text.Trim)
        mPerametr.Add("@Atf", SqlDbType.VarChar, txtAtf.Text)
        mPerametr.Add("@Peyro", SqlDbType.VarChar, txtPeyro.Text)
        mPerametr.Add("@Code_User_D", SqlDbType.Int, Z_User.ID)

        mPerametr.Add("@Code_SL_Mozo", SqlDbType.Int, Z_Mozo.ID)
        ' When a checkbox is unchecked, Nothing is passed instead of the picker's ID, so that
        ' optional link is not saved from the hidden picker.
        mPerametr.Add("@Code_KH", SqlDbType.Int, IIf(Checkbox1.Checked = True, Z_Khayerin.ID, Nothing), True)
        mPerametr.Add("@Code_MA", SqlDbType.Int, IIf(Checkbox2.Checked = True, Z_Afrad.ID, Nothing), True)
        mPerametr.Add("@Matn_ANR", SqlDbType.VarChar, txtMatn.Text.Trim)
        mPerametr.Add("@KeyMatn", SqlDbType.VarChar, txtKeyMatn.Text.Trim)
        mPerametr.Add("@Code_SL_Mohal", SqlDbType.Int, Z_Mohal.ID)
        mPerametr.Add("@BGM", SqlDbType.TinyInt, 1)
        mPerametr.Add("@BGN", SqlDbType.TinyInt, 1)
        ' Both statements also use @Code_Shobe, @Code_User, @Level_U and @Save_Setting, which are
        ' not added above. This call is the only other place here that adds to the collection.
        Z_User_Combo1.Save_Data(mPerametr)


        ' Every later step that fails rolls back this named transaction and returns False, leaving
        ' the form open.
        If E_Data.Begin_Transaction("AN_RN" & ID_SYS_TMP) = False Then Exit Function
        If E_Data.ExecuteNonquery(Me, STR_SQL, , mPerametr.Params, True) = False Then E_Data.RollBack_Transaction(Me, "AN_RN" & ID_SYS_TMP) : Return False
        ' Example: editing record 12 renumbered to 15 deletes the copies stored under 12 and
        ' inserts the temp rows under 15. For a new record this deletes rows under code 0.
        If E_Data.ExecuteNonquery(Me, "Delete from AN_Copy Where Code_ANR=" & TableCode) = False Then E_Data.RollBack_Transaction(Me, "AN_RN" & ID_SYS_TMP) : Return False
        If E_Data.ExecuteNonquery(Me, "Insert into AN_Copy(Code_ANR,Code_TC,Code_User,Matn_ANC) Select " & Val(txtCode.Text) & ",Code_TC,Code_User,Matn_ANC From " & TMP_Ronevesht) = False Then E_Data.RollBack_Transaction(Me, "AN_RN" & ID_SYS_TMP) : Return False

        ' All stored attachments are removed, then every file currently in the list is saved
        ' again, zipped with Pass_Atach.
        Atach_Delete(Me, "AN_Recive", TableCode)
        For Each xAtach As Z_Atach.File_Atach In Me.Z_Atach1.File_Atachs
            If Atach_Save_SQL(Me, TableCode, Val(txtCode.Text), "AN_Recive", xAtach.FileName, xAtach.ZipByte(Pass_Atach), xAtach.FileType) = False Then E_Data.RollBack_Transaction(Me, "AN_RN" & ID_SYS_TMP) : Return False
        Next
        ' Logs an AN_Recive event for the saved code; if logging fails, the whole save is undone.
        If Not Event_Save(Me, Event_Class.Event_Type.AN_Recive, Val(txtCode.Text)) Then E_Data.RollBack_Transaction(Me, "AN_RN" & ID_SYS_TMP) : Return False


        ' The temp table is dropped before the commit, and the drop's result is not checked.
        E_Data.ExecuteNonquery(Me, "Drop TABLE " & TMP_Ronevesht)
        Return E_Data.Commit_Transaction("AN_RN" & ID_SYS_TMP)
    End Function
#End Region

#End Region




    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDabir.Z_Keylost, _
        Z_Mozo.z_KeyLost
        ' Moves focus on key-lost by comparing the sender's Name: txtDabir goes to txtAtf, and
        ' Z_Mozo goes to Checkbox1.
        Dim Name As Object = sender.Name
        If Name = txtDabir.Name Then
            txtAtf.Focus()
        ElseIf Name = Z_Mozo.Name Then
            Checkbox1.Focus()
        End If
    End Sub

    Private Sub cmdDaftar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDaftar.Click
        ' Asks the database function Get_Dabir_Recive for a daftar number built from the received
        ' date (quotes doubled), the security index, and the contact and user codes.
        txtDabir.Text = E_Data.Find_Data(Me, "Select dbo.Get_Dabir_Recive('" & Replace(Z_Date2.Text, "'", "''") & "'," & COM_Security.SelectedIndex & "," & Val(Z_Contact.ID) & "," & Val(Z_User.ID) & ")")
    End Sub

    Private Sub Cmd_Ronevesht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Ronevesht.Click

        ' The copy dialog gets the temp table's name and edits its rows directly; the count in the
        ' caption is refreshed after it closes.
        Dim Ronevesht As New Frm_AN_Copy(TMP_Ronevesht)
        Ronevesht.ShowDialog(Me)
        Ronevesht.Dispose()

        Cmd_Ronevesht.Text = "رونوشتها (" & E_Data.Find_Data(Me, "Select Count(*) From " & TMP_Ronevesht) & ")"
    End Sub

#Region "Check Limite"

    ''' <summary>
    ''' Shared by both checkboxes; each picker's Enabled state follows its own checkbox.
    ''' </summary>
    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged, Checkbox2.CheckedChanged

        Z_Khayerin.Enabled = Checkbox1.Checked
        Z_Afrad.Enabled = Checkbox2.Checked

    End Sub

#End Region



End Class
