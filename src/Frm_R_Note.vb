' Creates or edits a note in R_Note and addresses it to one or more users. The constructor sets
' the form's defaults and remembers the note code. On load, L_Data fills the controls from the
' stored row when that code is positive, and sets EditMode when the row exists. CmdSave_Click
' validates the input, then Save_Data writes one statement per selected user, choosing UPDATE or
' INSERT from TableCode and EditMode. After each write it raises a save event with that row's
' code.
Imports ESH.Data

Public Class Frm_R_Note
    Public TableCode As Long
    Public TableName As String
    ''' <summary>
    ''' Set only by L_Data when the row is found; Save_Data relies on it to tell a real edit from a
    ''' code that matched nothing.
    ''' </summary>
    Dim EditMode As Boolean = False
#Region "Form"
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        MyBase.Dispose()
    End Sub
#End Region
#Region "General"
    ''' <summary>
    ''' A positive Code_R_Note makes Load read that note. isSave hides the save button, and
    ''' Description pre-fills the text, though a loaded row overwrites it.
    ''' </summary>
    Public Sub New(Optional ByVal Description As String = Nothing, Optional ByVal Code_R_Note As Long = 0, Optional ByVal isSave As Boolean = True)
        TableCode = Code_R_Note
        Me.InitializeComponent()
        CmdSave.Visible = isSave
        COM_Fori.SelectedIndex = 0
        COM_Mahr.SelectedIndex = 0
        ' The recipient list starts with the current user selected.
        Z_List_Users.ID = E_User.z_User.Code_User

        Z_Date1.Reset()
        Z_Time1.Reset(Date.MinValue)

        txtMatn.Text = Description
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With a code of zero the constructor defaults stay and the form acts as a new note.
        If TableCode > 0 Then L_Data()
    End Sub
    Private Sub Cmd_Paraf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Paraf.Click
        ' The child form is placed 100 units down and right of this one and given a filter clause
        ' tying it to this note's code.
        Dim frm As New Frm_E_Paraf(Me.Top + 100, Me.Left + 100, " AND Code_R_Note = " & TableCode)
        frm.Show(Me)
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Recipients are checked before the text; a failure in either leaves the form open and
        ' writes nothing.
        If Z_List_Users.Check_Validate = False Then Exit Sub
        If txtMatn.Check_Validate(Nothing) = False Then Exit Sub
        If Save_Data() Then Me.DialogResult = DialogResult.Yes
    End Sub
    Public Sub L_Data()
        On Error GoTo L0
        Dim sw As New DataSet
        With E_Data
            If .Open_Data(Me, sw, "Select * from R_Note Where Code_R_Note = " & TableCode, Nothing, "DB") = False Then Exit Sub
            With sw.Tables("DB")
                ' With no matching row EditMode stays False and Cmd_Paraf is not shown, so a later
                ' save inserts.
                If .Rows.Count = 0 Then Exit Sub
                EditMode = True
                Z_List_Users.ID = .Rows(0)("Code_User")
                Z_Date1.Text = .Rows(0)("Date_R_Note")
                Z_Time1.L_Data(CDate(.Rows(0)("Time_R_Note")))
                ' The combo indexes map straight to the stored numbers: a Fori_R_Note of 2 selects
                ' item 2, and Save_Data writes SelectedIndex back.
                COM_Fori.SelectedIndex = CInt(.Rows(0)("Fori_R_Note"))
                COM_Mahr.SelectedIndex = CInt(.Rows(0)("Security_R_Note"))
                txtMatn.Text = CStr(.Rows(0)("Matn_R_Note"))
                txtOnvan.Text = CStr(.Rows(0)("Onvan_R_Note"))

                ' Recipients can't be changed once a stored note is loaded.
                Z_List_Users.Enabled = False
            End With
        End With
        Cmd_Paraf.Visible = True
        Exit Sub
L0:
        ' Any error above jumps here and is reported through E_Error.Error_Box.
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQLString As String = Nothing
        Dim Code_R_Note As Long
        ' A code that L_Data never matched, e.g. 15 with no row, becomes 0, so the loop inserts
        ' new rows instead of updating.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        For I As Integer = 0 To Z_List_Users.ID_List.Length - 1
            Select Case TableCode
                Case Is > 0
                    SQLString = "UPDATE R_Note SET " & _
                                          "Date_R_Note = @Date_R_Note ," & _
                                          "Time_R_Note = @Time_R_Note ," & _
                                          "Security_R_Note = @Security_R_Note ," & _
                                          "Fori_R_Note = @Fori_R_Note ," & _
                                          "Matn_R_Note = @Matn_R_Note ," & _
                                          "Code_User_Note = @Code_User_Note ," & _
                                          "Code_User = @Code_User ," & _
                                          "is_Read = @is_Read ," & _
                                          "BGN = @BGN ," & _
                                          "BGS = @BGS ," & _
                                          "Code_R_Tamas = @Code_R_Tamas ," & _
                                          "Code_Shobe = @Code_Shobe ," & _
                                          "Date_Update = Getdate() ," & _
                                          "Save_Setting = @Save_Setting," & _
                                          "Onvan_R_Note=@Onvan_R_Note" & _
                                    " WHERE Code_R_Note = @STID "

                    ' An edit keeps the existing key.
                    Code_R_Note = TableCode
                Case 0
                    SQLString = "INSERT INTO R_Note("
                    SQLString &= "Code_R_Note ,Date_R_Note ,Time_R_Note ,Security_R_Note ,Fori_R_Note ,Matn_R_Note ,Code_User_Note ,Code_User ,is_Read ,BGN ,BGS ,Code_R_Tamas ,Code_Shobe ,Date_Update ,Save_Setting,Onvan_R_Note "
                    SQLString &= ") Values ("
                    SQLString &= "@Code_R_Note ,@Date_R_Note ,@Time_R_Note ,@Security_R_Note ,@Fori_R_Note ,@Matn_R_Note ,@Code_User_Note ,@Code_User ,@is_Read ,@BGN ,@BGS ,@Code_R_Tamas ,@Code_Shobe ,GetDate() ,@Save_Setting,@Onvan_R_Note "
                    SQLString &= ")"

                    ' Each inserted row gets its own key from E_Data.Max_Data, so three recipients
                    ' give three rows with three codes.
                    Code_R_Note = E_Data.Max_Data(Me, "R_Note", "Code_R_Note", 1)
            End Select
            Dim SQLParam As New Databank.ESH_ParametrCollection
            With SQLParam
                ' Both key parameters go in every time; UPDATE reads only @STID and INSERT only
                ' @Code_R_Note.
                .Add("@STID", SqlDbType.Int, TableCode, False, 0)
                .Add("@Code_R_Note", SqlDbType.Int, Code_R_Note, False, 0)
                .Add("@Date_R_Note", SqlDbType.VarChar, Z_Date1.Text, False, 0)
                ' The stored time is built by combining the time control with the date text.
                .Add("@Time_R_Note", SqlDbType.SmallDateTime, Z_Time1.Save_Data(Z_Date1.Text), False, 0)
                .Add("@Security_R_Note", SqlDbType.TinyInt, COM_Mahr.SelectedIndex, False, 0)
                .Add("@Fori_R_Note", SqlDbType.TinyInt, COM_Fori.SelectedIndex, False, 0)
                .Add("@Matn_R_Note", SqlDbType.VarChar, txtMatn.Text, False, 0)
                .Add("@Onvan_R_Note", SqlDbType.VarChar, txtOnvan.Text, False, 0)
                .Add("@Code_User_Note", SqlDbType.Int, E_User.z_User.Code_User, False, 0)
                .Add("@Code_User", SqlDbType.Int, Z_List_Users.ID_List(I), False, 0)
                .Add("@Code_Shobe", SqlDbType.Int, Code_Shobe, False, 0)
                ' Each write sets the note back to unread.
                .Add("@Is_Read", SqlDbType.TinyInt, 0, False, 0)
                .Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
                .Add("@BGS", SqlDbType.TinyInt, 1, False, 0)
                .Add("@Code_R_Tamas", SqlDbType.Int, Nothing, True, 0)
                .Add("@Save_Setting", SqlDbType.VarChar, Save_Setting(), False, 0)
            End With
            ' A failed write returns False at once, but rows already written for earlier
            ' recipients stay.
            If Not E_Data.ExecuteNonquery(Me, SQLString, CommandType.Text, SQLParam.Params, True, 0) Then Return False
            Event_Save(Me, Event_Class.Event_Type.Note, Code_R_Note)
        Next
        Return True
    End Function
#End Region
End Class
