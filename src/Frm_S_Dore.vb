' A dialog that edits one A_T_Dore record, keyed by the code passed to the constructor. On load, a
' positive code fills the three text boxes from the matching row and turns on EditMode; otherwise
' the code box is given a value from E_Data.Max_Data. Save validates the boxes, runs a
' parameterised UPDATE or INSERT depending on EditMode, and closes with DialogResult.Yes only if
' the statement succeeds.
Imports ESH.Data.Databank
Imports ESH.Tools

Public Class Frm_S_Dore
    ''' <summary>
    ''' Key of the row to edit, fixed at construction; zero or less means a new record.
    ''' </summary>
    Private ReadOnly TableCode As Long
    ''' <summary>
    ''' Set only when L_Data finds the row, and Save_Data reads it to choose UPDATE over INSERT.
    ''' </summary>
    Private EditMode As Boolean = False

    '------------------------------------------------------------------------------
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    '------------------------------------------------------------------------------
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub
    '------------------------------------------------------------------------------
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' For a new record, Max_Data is given the table, the key column, and characters 3 and 4 of
        ' MeDate converted to an integer.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "A_T_Dore", "Code_Dore", CInt(Mid(MeDate, 3, 2)))
        End If
    End Sub
    '------------------------------------------------------------------------------
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check returns early, so once one box fails the later boxes are not validated and
        ' nothing is saved.
        If Not txtCode.Check_Validate(Nothing) Then Return
        If Not txtName.Check_Validate(Nothing) Then Return
        If Not txtFame.Check_Validate(Nothing) Then Return

        ' A failed save leaves DialogResult unset, so the form stays open.
        If Save_Data() Then DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    '------------------------------------------------------------------------------
    Public Sub L_Data()
        Dim TB As New DataTable
        Dim Str_SQL As String = "Select * from A_T_Dore " & _
                                "Where Code_Dore = " & Val(TableCode)

        If Not E_Data.Open_Data(Me, TB, Str_SQL, True) Then Exit Sub
        Try
            With TB
                ' With no matching row, EditMode stays False and a later save inserts instead of
                ' updating.
                If .Rows.Count = 0 Then Exit Sub
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_Dore")
                txtName.Text = .Rows(0).Item("Name_Dore").ToString
                txtFame.Text = .Rows(0).Item("Data_Dore").ToString

            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try

    End Sub
    '------------------------------------------------------------------------------
    Private Function Save_Data() As Boolean
        Dim SQL As String = Nothing
        ' With EditMode on and TableCode 12 the UPDATE branch runs; with EditMode off the value is
        ' 0 and the INSERT branch runs, so SQL is always assigned.
        Select Case If(EditMode, TableCode, 0)
            Case Is > 0
                ' The WHERE uses @STID, the original key, so changing the code box moves the row:
                ' editing row 12 with 15 typed in saves it as code 15.
                SQL = "UPDATE A_T_Dore SET " & _
                                    "Code_Dore=@Code_Dore ," & _
                                    "Name_Dore =@Name_Dore ," & _
                                    "Data_Dore=@Data_Dore ," & _
                                    "BGN = @BGN ," & _
                                     "Date_Update = Getdate() " & _
                                "WHERE Code_Dore = @STID "

            Case 0
                SQL = "INSERT INTO A_T_Dore("
                SQL &= "Code_Dore ,Name_Dore ,Data_Dore ,BGN ,Date_Update "
                SQL &= ") Values ("
                SQL &= "@Code_Dore ,@Name_Dore ,@Data_Dore ,@BGN ,GetDate() "
                SQL &= ")"
        End Select

        Dim Params As New ESH_ParametrCollection
        ' @STID is added for both statements, but the INSERT text never references it.
        Params.Add("@STID", SqlDbType.SmallInt, TableCode, False, 0)
        Params.Add("@Code_Dore", SqlDbType.SmallInt, txtCode.Z_Val(), False, 0)
        Params.Add("@Name_Dore", SqlDbType.VarChar, txtName.Text, False, 0)
        Params.Add("@Data_Dore", SqlDbType.VarChar, txtFame.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)


        If Not E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Params.Params, True, 0) Then Return False
        Return True
    End Function
    '------------------------------------------------------------------------------
End Class
