''' <summary>
''' The security level a record is saved with (its Level_U), chosen among the levels the user may see
''' himself; Save_Data also writes who saved the record, from which branch and which computer.
''' Mdl_User_Level later refuses the record to users of a less trusted level.
''' </summary>
Public Class Z_User_Combo

    Private Shared ReadOnly Level_Names() As String = {"مدیر سیستم", "مدیران", "کاربران", "همه کاربران"}
    Private ReadOnly Levels As New List(Of Integer)

    ''' <summary>Lists the levels from the user's own to the most open, and chooses the most open.</summary>
    Public Sub z_Load()
        cmbLevel.Items.Clear()
        Levels.Clear()
        Dim All As Array = [Enum].GetValues(GetType(ESH.Public.User.ZS_User_Levle))
        For i As Integer = 0 To All.Length - 1
            Dim Level As Integer = CInt(All.GetValue(i))
            If Level >= E_User.z_User.Level_User AndAlso Not Levels.Contains(Level) Then Add_Level(Level, i)
        Next
        cmbLevel.SelectedIndex = cmbLevel.Items.Count - 1
    End Sub

    Private Sub Add_Level(ByVal Level As Integer, ByVal Index As Integer)
        Levels.Add(Level)
        cmbLevel.Items.Add(If(Index >= 0 AndAlso Index < Level_Names.Length, Level_Names(Index), "سطح " & Level))
    End Sub

    ''' <summary>Shows the level of the record in Data (a DataTable, DataSet or DataRow with Level_U).</summary>
    Public Sub L_Data(ByVal Data As Object)
        Dim Row As DataRow = Z_Costume.First_Row(Data)
        If Row Is Nothing OrElse Not Row.Table.Columns.Contains("Level_U") OrElse IsDBNull(Row("Level_U")) Then Exit Sub
        Dim Level As Integer = CInt(Row("Level_U"))
        If Not Levels.Contains(Level) Then Add_Level(Level, -1)
        cmbLevel.SelectedIndex = Levels.IndexOf(Level)
    End Sub

    ''' <summary>
    ''' Adds the record's owner (the user, under Name_User), @Code_Shobe, @Save_Setting and @Level_U to
    ''' the parameters of a save.
    ''' </summary>
    Public Sub Save_Data(ByVal Params As Object, Optional ByVal Name_User As String = "@Code_User")
        If Not Name_User.StartsWith("@") Then Name_User = "@" & Name_User
        If Levels.Count = 0 Then z_Load()
        Params.Add(Name_User, SqlDbType.Int, E_User.z_User.Code_User, False, 0)
        Params.Add("@Code_Shobe", SqlDbType.Int, Code_Shobe, False, 0)
        Params.Add("@Save_Setting", SqlDbType.VarChar, Mdls_Amval.Save_Setting(), False, 0)
        Params.Add("@Level_U", SqlDbType.TinyInt, Levels(Math.Max(cmbLevel.SelectedIndex, 0)), False, 0)
    End Sub

End Class
