Imports System.IO
Imports ESH.Data
Imports ESH.Error
Imports ESH.Public
Imports Xunit

''' <summary>E_Data's round trip against the SQL Server stand-in, on a small database of its own
''' (made by Database_Open from a script, as the program makes ESH_Renbeno).</summary>
<Collection("Database")>
Public Class DataTests
    Implements IDisposable

    ''' <summary>
    ''' Name of the database every test here works in; the constructor drops it and has
    ''' Database_Open rebuild it from the script, and all tests then share it through E_Data.
    ''' </summary>
    Private Const DB As String = "ESH_DataTest"
    ''' <summary>
    ''' Built once and handed to every Databank made in this class.
    ''' </summary>
    Private Shared ReadOnly E_Public As New Poblic(Color.White, Color.LightGray)
    ''' <summary>
    ''' The log that E_Error appends to, as the path passed on the next line names it; the error
    ''' test reads its last line to see which call failed.
    ''' </summary>
    Private Shared ReadOnly Log_File As String = Path.Combine(Harness.AppDir, "Error", "DataTests.Log")
    Private Shared ReadOnly E_Error As New ESH_Error(E_Public, Harness.AppDir & "\Error\DataTests.Log")
    ''' <summary>
    ''' Shared so the database is built once per run: xUnit makes a new DataTests for each test, and
    ''' the constructor returns early once this is set.
    ''' </summary>
    Private Shared E_Data As Databank

    Public Sub New()
        ' Makes ESH_Error answer Yes to its questions without a user; set on every construction
        ' because Dispose clears it after each test.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        If E_Data IsNot Nothing Then Exit Sub
        ' Script that Database_Open runs for a missing database: T_Test with the single row 5,
        ' which tests use as the baseline and clean back to, and T_Empty with no rows, for the
        ' empty Max_Data case.
        File.WriteAllText(Path.Combine(Harness.AppDir, "DataTests_DB.sql"),
            "CREATE TABLE T_Test (Code_T int NOT NULL PRIMARY KEY, Name_T nvarchar(50) NULL, Price bigint NULL)" & vbLf &
            "CREATE TABLE T_Empty (Code_E int NULL)" & vbLf &
            "GO" & vbLf & "INSERT INTO T_Test (Code_T, Name_T, Price) VALUES (5, N'پنج', 500)" & vbLf)
        Harness.WriteServerSetting()
        ' Dropping first makes Database_Open find the database missing, so the script always runs
        ' on a fresh copy.
        Harness.DropDatabase(DB)
        Dim D As New Databank(DB, "sa", "<DB_PASSWORD>", E_Public, E_Error, 300, False)
        ' Dir_Server must succeed before Database_Open; the last test shows it returns False when
        ' Setting\Server.ini is absent.
        Assert.True(D.Dir_Server(-1))
        Assert.True(D.Database_Open(DB, "DataTests_DB", "\", True, Nothing))
        ' Assigned only after both asserts pass, so a failed setup leaves E_Data Nothing and the
        ' next test tries again.
        E_Data = D
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Cleared so other classes in the Database collection do not inherit a Yes.
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Where is appended as raw SQL, and the single value Find_Data returns is converted to Long.
    ''' </summary>
    Private Shared Function Count(ByVal Where As String) As Long
        Return CLng(E_Data.Find_Data(Nothing, "SELECT COUNT(*) FROM T_Test WHERE " & Where))
    End Function

    <Fact>
    Public Sub DatabaseOpen_MakesTheMissingDatabaseFromItsScript_OnlyOnce()
        Assert.Equal(DB, E_Data.Con.Database)
        Assert.Equal("پنج", E_Data.Find_Data(Nothing, "SELECT Name_T FROM T_Test WHERE Code_T = 5"))
        Dim Again As New Databank(DB, "sa", "<DB_PASSWORD>", E_Public, E_Error, 300, False)
        Assert.True(Again.Dir_Server(-1))
        ' A second open on the same database must still succeed and must leave exactly one row 5,
        ' which it would not if the script ran again.
        Assert.True(Again.Database_Open(DB, "DataTests_DB", "\", True, Nothing))   ' exists: the script is not run again
        Assert.Equal(1L, CLng(Again.Find_Data(Nothing, "SELECT COUNT(*) FROM T_Test WHERE Code_T = 5")))
        ' Only this Databank's connection is disposed; the shared E_Data stays open.
        Again.Con.Dispose()
    End Sub

    <Fact>
    Public Sub Parameters_Insert_ThenOpen_Find_Max()
        ' Removes rows left by other tests so exactly rows 5 and 7 remain after the insert.
        E_Data.ExecuteNonquery(Nothing, "DELETE FROM T_Test WHERE Code_T <> 5")
        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@Code_T", SqlDbType.Int, "7", False, 0)
        P.Add("@Name_T", SqlDbType.VarChar, "هفت 'ها'", False, 0)
        ' With a Nothing value and True as the fourth argument, Price is stored as NULL, as the
        ' DBNull check below shows.
        P.Add("@Price", SqlDbType.BigInt, Nothing, True)
        Dim Eff As Long
        Assert.True(E_Data.ExecuteNonquery(Nothing, "INSERT INTO T_Test (Code_T, Name_T, Price) VALUES (@Code_T, @Name_T, @Price)", CommandType.Text, P.Params, True, Eff))
        Assert.Equal(1L, Eff)
        Dim DT As New DataTable
        Assert.True(E_Data.Open_Data(Nothing, DT, "SELECT Code_T, Name_T, Price FROM T_Test ORDER BY Code_T", True))
        Assert.Equal(2, DT.Rows.Count)
        ' ORDER BY Code_T puts 5 first, so index 1 is the new row 7; the apostrophes come back
        ' unchanged through the parameter.
        Assert.Equal("هفت 'ها'", DT.Rows(1)("Name_T"))
        Assert.True(IsDBNull(DT.Rows(1)("Price")))
        Dim DS As New DataSet
        Assert.True(E_Data.Open_Data(Nothing, DS, "SELECT * FROM T_Test WHERE Code_T = @Code_T", P.Params, True, "تست"))
        Assert.Equal(1, DS.Tables("تست").Rows.Count)
        Dim Name As String = Nothing, Price As Long = 99
        ' Returns the first column and fills Name and Price from the next two; Price's 99 must be
        ' replaced by 500.
        Assert.Equal(5, CInt(E_Data.Find_Dual_Data(Nothing, "SELECT Code_T, Name_T, Price FROM T_Test WHERE Code_T = 5", Name, Price)))
        Assert.Equal("پنج", Name)
        Assert.Equal(500L, Price)
        Assert.Null(E_Data.Find_Data(Nothing, "SELECT Name_T FROM T_Test WHERE Code_T = 1000"))
        Assert.Null(E_Data.Find_Data(Nothing, "SELECT Price FROM T_Test WHERE Code_T = 7"))
        ' Codes are 5 and 7, so the result is 7 + 1 = 8.
        Assert.Equal(8L, E_Data.Max_Data(Nothing, "T_Test", "Code_T", 1))
        Assert.Equal(40L, E_Data.Max_Data(Nothing, "T_Empty", "Code_E", 40))           ' no rows: the start value
        E_Data.ExecuteNonquery(Nothing, "DELETE FROM T_Test WHERE Code_T <> 5")
    End Sub

    <Fact>
    Public Sub Transaction_RolledBack_LeavesNothing_Committed_Stays()
        Assert.True(E_Data.Begin_Transaction("T1"))
        Assert.True(E_Data.ExecuteNonquery(Nothing, "INSERT INTO T_Test (Code_T, Name_T) VALUES (20, N'بیست')"))
        ' Count goes through E_Data's own connection, so it sees the uncommitted row.
        Assert.Equal(1L, Count("Code_T = 20"))                  ' seen inside the transaction
        Assert.True(E_Data.RollBack_Transaction(Nothing, "T1"))
        Assert.Equal(0L, Count("Code_T = 20"))
        Assert.True(E_Data.Begin_Transaction("T2"))
        Assert.True(E_Data.ExecuteNonquery(Nothing, "INSERT INTO T_Test (Code_T, Name_T) VALUES (21, N'بیست و یک')"))
        Assert.True(E_Data.Commit_Transaction("T2"))
        Assert.Equal(1L, Count("Code_T = 21"))
        E_Data.ExecuteNonquery(Nothing, "DELETE FROM T_Test WHERE Code_T = 21")
    End Sub

    <Fact>
    Public Sub Errors_ReachEError_AndGiveFalseOrNothing()
        Assert.False(E_Data.ExecuteNonquery(Nothing, "INSERT INTO T_Test (Code_T) VALUES (5)", CommandType.Text, Nothing, False))   ' duplicate key
        Assert.Contains("ExecuteNonquery", File.ReadAllLines(Log_File).Last)
        ' Reset so the check below sees only Open_Data's message.
        ESH_Error.Last_Message = Nothing
        Assert.False(E_Data.Open_Data(Nothing, New DataTable, "SELECT No_Such_Column FROM T_Test", True))
        Assert.Contains("خطا", ESH_Error.Last_Message)
        Assert.Null(E_Data.Find_Data(Nothing, "SELECT * FROM No_Such_Table"))
        Assert.Contains("No_Such_Table", File.ReadAllLines(Log_File).Last)
    End Sub

    <Fact>
    Public Sub CodeTekrar_TakenCodeIsReplaced_AndTold()
        Dim Code As String = "5"
        ' Code 5 is the record's own code (last argument 5), so it is accepted unchanged.
        Assert.True(E_Data.Get_Code_Tekrar(Nothing, Code, "T_Test", "Code_T", 5))     ' the record's own code
        ' With 0 (a new record) code 5 is taken; Code is replaced by "6", the next free code after
        ' row 5, and the user is told.
        Assert.False(E_Data.Get_Code_Tekrar(Nothing, Code, "T_Test", "Code_T", 0))
        Assert.Equal("6", Code)
        Assert.Contains("تکراری", ESH_Error.Last_Message)
        Assert.True(E_Data.Get_Code_Tekrar(Nothing, Code, "T_Test", "Code_T", 0))
    End Sub

    <Fact>
    Public Sub MsgBoxDelete_DeletesOnlyWhenTheUserAgrees()
        E_Data.ExecuteNonquery(Nothing, "INSERT INTO T_Test (Code_T) VALUES (30)")
        ' A No answer must make MsgBox_Delete return False and leave row 30 in place.
        ESH_Error.AutoAnswer = Function(m) DialogResult.No
        Assert.False(E_Data.MsgBox_Delete(Nothing, "T_Test", "Code_T", 30, "", "", True, False))
        Assert.Equal(1L, Count("Code_T = 30"))
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        Assert.True(E_Data.MsgBox_Delete(Nothing, "T_Test", "Code_T", 30, "", "", True, False))
        Assert.Equal(0L, Count("Code_T = 30"))
    End Sub

    <Fact>
    Public Sub DirServer_WithoutTheSettingFile_IsFalse()
        Dim Ini As String = Path.Combine(Harness.AppDir, "Setting", "Server.ini")
        ' Moved aside and moved back in Finally, so later tests still find the setting file.
        File.Move(Ini, Ini & ".away")
        Try
            Assert.False(New Databank(DB, "sa", "<DB_PASSWORD>", E_Public, E_Error, 300, False).Dir_Server(-1))
        Finally
            File.Move(Ini & ".away", Ini)
        End Try
    End Sub

    <Fact>
    Public Sub BackUp_ThenRestore_BringsTheRowsBack()
        ' A fresh temporary folder per run, ending in a backslash.
        Dim B As New BackUP(E_Data.Con, E_Data.IS_Server) With {.Back_UP_Dir = Path.Combine(Path.GetTempPath(), "ESH_Back_" & Guid.NewGuid.ToString("N")) & "\"}
        ' Returns the path of the backup file it wrote.
        Dim Bak As String = B.BackUp_Auto(Nothing, DB, False, Nothing)
        Assert.True(File.Exists(Bak), Bak)
        ' Deletes every row, row 5 included, so only the restore can bring it back.
        E_Data.ExecuteNonquery(Nothing, "DELETE FROM T_Test")
        Assert.True(B.Restore_Data(E_Data, Bak))
        Assert.Equal("پنج", E_Data.Find_Data(Nothing, "SELECT Name_T FROM T_Test WHERE Code_T = 5"))
        ' Removes the temporary folder along with the backup.
        Directory.Delete(Path.GetDirectoryName(Bak), True)
    End Sub

End Class
