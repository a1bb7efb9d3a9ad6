' Tests of the SQL Server stand-in (stubs/SqlServer) through System.Data.SqlClient, as the program talks to it.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports Xunit

''' <summary>A database of its own for these tests, made anew once per run.</summary>
Public Class SqlServerFixture
    ''' <summary>
    ''' Tests the database server the program connects to through System.Data.SqlClient. Areas
    ''' covered include parameter types, functions, views and procedures, transactions and error
    ''' numbers, TOP, string concatenation, ISNULL and bit, identity and temp tables, cross-database
    ''' names and catalog views, batches with dates and file reads, backup and restore, and parallel
    ''' connections. SqlServerFixture runs once for the test class: it drops T_SqlServer and its _2
    ''' and _B databases, then creates T_SqlServer with K_Test. Tests keep adding K_Test rows, so
    ''' counts are read from the table rather than assumed. Exec and Scalar take parameters as
    ''' alternating name and value pairs.
    ''' </summary>
    Public Const Db As String = "T_SqlServer"
    Public Sub New()
        ' CREATE DATABASE fails if the name already exists, so the databases the tests make are
        ' dropped in case an earlier run left them.
        Harness.DropDatabase(Db)
        Harness.DropDatabase(Db & "_2")
        Harness.DropDatabase(Db & "_B")
        Using con = Harness.Connect("master")
            ' Created from master, since the new database cannot be connected to before it exists.
            Dim cmd As New SqlCommand("CREATE DATABASE [" & Db & "]", con)
            cmd.ExecuteNonQuery()
        End Using
        Using con = Harness.Connect(Db)
            ' K_Test holds the types the tests check: an int identity, nvarchar, money, a bit
            ' defaulting to 0, varbinary(max), datetime and smallint.
            SqlServerTests.Exec(con, "CREATE TABLE [dbo].[K_Test]([Code_K] [int] IDENTITY(1,1) NOT NULL, [Name_K] [nvarchar](50) NULL, [Price] [money] NULL, " &
                "[IS_Ok] [bit] NOT NULL DEFAULT ((0)), [Pic] [varbinary](max) NULL, [Date_K] [datetime] NULL, [Tedad] [smallint] NULL, " &
                "CONSTRAINT [PK_K_Test] PRIMARY KEY CLUSTERED ([Code_K] ASC) WITH (PAD_INDEX = OFF) ON [PRIMARY]) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]")
        End Using
    End Sub
End Class

Public Class SqlServerTests
    Implements IClassFixture(Of SqlServerFixture)

    Private Const Db As String = SqlServerFixture.Db

    Friend Shared Function Exec(ByVal con As SqlConnection, ByVal sql As String, ByVal ParamArray pars As Object()) As Integer
        Using cmd As New SqlCommand(sql, con)
            ' pars must hold an even number of items: index k is the parameter name and k + 1 is
            ' its value.
            For k = 0 To pars.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(pars(k)), pars(k + 1))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Function Scalar(ByVal con As SqlConnection, ByVal sql As String, ByVal ParamArray pars As Object()) As Object
        Using cmd As New SqlCommand(sql, con)
            For k = 0 To pars.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(pars(k)), pars(k + 1))
            Next
            ' ExecuteScalar gives the first column of the first row: DBNull for a NULL value and
            ' Nothing when no row comes back.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Table(ByVal con As SqlConnection, ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(sql, con)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>A row of K_Test made for one test; returns its code.</summary>
    Private Shared Function NewRow(ByVal con As SqlConnection, ByVal name As String, Optional ByVal price As Decimal = 1D) As Integer
        ' The insert and SELECT SCOPE_IDENTITY() run as one batch. SCOPE_IDENTITY returns a
        ' numeric value, which is why CInt is applied.
        Return CInt(Scalar(con, "INSERT INTO K_Test (Name_K, Price) VALUES (@n, @p) SELECT SCOPE_IDENTITY()", "@n", name, "@p", price))
    End Function

    ' ---------------- a round trip through a plain SqlCommand ----------------
    <Fact>
    Public Sub Insert_With_Parameters_And_Select_Gives_SqlServer_Types()
        Using con = Harness.Connect(Db)
            ' datetime stores time in steps of 1/300 second, and .500 is exactly 150 steps, so the
            ' value reads back unchanged.
            Dim at As New DateTime(2024, 3, 1, 10, 20, 30, 500)
            Dim code As Object
            Using cmd As New SqlCommand("INSERT INTO K_Test (Name_K, Price, IS_Ok, Pic, Date_K, Tedad) VALUES (@Name, @Price, @Ok, @Pic, @Date, @Tedad); SELECT SCOPE_IDENTITY()", con)
                cmd.Parameters.AddWithValue("@Name", "خیر نیکوکار")
                cmd.Parameters.AddWithValue("@Price", 1234.5D)
                cmd.Parameters.AddWithValue("@Ok", True)
                ' VarBinary and SmallInt are set explicitly. AddWithValue would infer the type
                ' from the value, and 3 would go as int.
                cmd.Parameters.Add("@Pic", SqlDbType.VarBinary).Value = New Byte() {0, 1, 2, 255}
                cmd.Parameters.AddWithValue("@Date", at)
                cmd.Parameters.Add("@Tedad", SqlDbType.SmallInt).Value = 3
                code = cmd.ExecuteScalar()
            End Using
            Dim dt = Table(con, "SELECT * FROM K_Test WHERE Code_K = " & CInt(code))
            Assert.Equal(1, dt.Rows.Count)
            Dim r = dt.Rows(0)
            ' SELECT * must return the columns in the table's order.
            Assert.Equal({"Code_K", "Name_K", "Price", "IS_Ok", "Pic", "Date_K", "Tedad"}, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
            Assert.IsType(Of Integer)(r("Code_K"))
            Assert.Equal("خیر نیکوکار", r("Name_K"))
            Assert.Equal(1234.5D, CDec(r("Price")))
            Assert.Equal(True, r("IS_Ok"))
            Assert.Equal(New Byte() {0, 1, 2, 255}, DirectCast(r("Pic"), Byte()))
            Assert.Equal(at, r("Date_K"))
            Assert.IsType(Of Short)(r("Tedad"))
            ' Adding 0.5 to 1234.5 gives 1235, which is read back below.
            Assert.Equal(1, Exec(con, "UPDATE K_Test SET Price = Price + @x WHERE Code_K = @c", "@x", 0.5D, "@c", code))
            Assert.Equal(1235D, CDec(Scalar(con, "SELECT Price FROM K_Test WHERE Code_K = @c", "@c", code)))
            Assert.Equal(1, Exec(con, "DELETE FROM K_Test WHERE Code_K = @c", "@c", code))
            ' A second delete of the same code affects no row and returns 0, not an error.
            Assert.Equal(0, Exec(con, "DELETE FROM K_Test WHERE Code_K = @c", "@c", code))
        End Using
    End Sub

    <Fact>
    Public Sub Scalar_Function_View_And_Procedure_By_Name()
        Using con = Harness.Connect(Db)
            Dim code = NewRow(con, "تابع", 10D)
            ' @Ret is assigned only when @Code is positive, so -1 returns NULL. ltrim turns the
            ' int code into text for the 'name (code)' form.
            Exec(con, "CREATE FUNCTION dbo.Get_Name_K (@Code int) RETURNS nvarchar(100) AS BEGIN DECLARE @Ret nvarchar(100) " &
                 "IF @Code > 0 BEGIN SELECT @Ret = Name_K + N' (' + ltrim(Code_K) + ')' FROM K_Test WHERE Code_K = @Code END RETURN @Ret END")
            Assert.Equal("تابع (" & code & ")", Scalar(con, "SELECT dbo.Get_Name_K(" & code & ")"))
            Assert.Equal(DBNull.Value, Scalar(con, "SELECT dbo.Get_Name_K(-1)"))
            ' The view calls the function on each row and doubles the price, so 10 becomes 20.
            Exec(con, "CREATE VIEW V_K_Test AS SELECT Code_K, dbo.Get_Name_K(Code_K) AS Name_Full, Price * 2 AS Price2 FROM K_Test")
            Dim dt = Table(con, "SELECT * FROM dbo.V_K_Test WHERE Code_K = " & code)
            Assert.Equal("Name_Full", dt.Columns(1).ColumnName)
            Assert.Equal(20D, CDec(dt.Rows(0)("Price2")))
            Exec(con, "ALTER VIEW V_K_Test AS SELECT Code_K FROM K_Test")
            Assert.Equal(1, Table(con, "SELECT * FROM V_K_Test").Columns.Count)
            ' Drops a view or a table of the given name, whichever exists, through dynamic SQL.
            Exec(con, "CREATE PROCEDURE Del_Filde @Name nvarchar(100) AS BEGIN " &
                 "IF OBJECT_ID(@Name, 'V') IS NOT NULL EXEC('DROP VIEW ' + @Name) IF OBJECT_ID(@Name, 'U') IS NOT NULL EXEC('DROP TABLE ' + @Name) END")
            Exec(con, "CREATE TABLE TMP_Del (a int)")
            ' A batch that starts with a procedure name runs it without EXEC. The leading space
            ' does not change that.
            Exec(con, " Del_Filde TMP_Del")
            Assert.Equal(DBNull.Value, Scalar(con, "SELECT OBJECT_ID('TMP_Del')"))
            Using cmd As New SqlCommand("Del_Filde", con) With {.CommandType = CommandType.StoredProcedure}
                cmd.Parameters.AddWithValue("@Name", "V_K_Test")
                cmd.ExecuteNonQuery()
            End Using
            Assert.Equal(DBNull.Value, Scalar(con, "SELECT OBJECT_ID('dbo.V_K_Test')"))
            ' @Price defaults to 7, and the procedure returns 5 as its status.
            Exec(con, "CREATE PROC Set_Price @Code int, @Price money = 7 AS UPDATE K_Test SET Price = @Price WHERE Code_K = @Code RETURN 5")
            Exec(con, "EXEC Set_Price @Code = " & code)
            Assert.Equal(7D, CDec(Scalar(con, "SELECT Price FROM K_Test WHERE Code_K = " & code)))
            ' EXEC @r captures the return status 5, while the positional arguments set the price
            ' to 8.
            Assert.Equal(5, Scalar(con, "DECLARE @r int EXEC @r = Set_Price " & code & ", 8 SELECT @r"))
        End Using
    End Sub

    <Fact>
    Public Sub Transaction_Rolled_Back_And_Errors_Reach_SqlException()
        Using con = Harness.Connect(Db)
            ' While a transaction is open, every command on the connection is given tr.
            Dim tr = con.BeginTransaction()
            Dim code = CInt(New SqlCommand("INSERT INTO K_Test (Name_K) VALUES (N'موقت') SELECT SCOPE_IDENTITY()", con, tr).ExecuteScalar())
            Dim ex = Assert.Throws(Of SqlException)(Sub() Call New SqlCommand("SELECT No_Column FROM K_Test", con, tr).ExecuteNonQuery())
            ' 207 is the invalid column error, and the failure leaves the transaction usable.
            Assert.Equal(207, ex.Number)
            Assert.Contains("no_column", ex.Message)
            ' the transaction goes on after a failed statement, as in SQL Server
            Assert.Equal(1, New SqlCommand("SELECT COUNT(*) FROM K_Test WHERE Code_K = " & code, con, tr).ExecuteScalar())
            ' Rollback removes the uncommitted row, so the count afterwards is 0.
            tr.Rollback()
            Assert.Equal(0, Scalar(con, "SELECT COUNT(*) FROM K_Test WHERE Code_K = " & code))
            tr = con.BeginTransaction()
            code = CInt(New SqlCommand("INSERT INTO K_Test (Name_K) VALUES (N'ماندنی') SELECT SCOPE_IDENTITY()", con, tr).ExecuteScalar())
            tr.Commit()
            Assert.Equal(1, Scalar(con, "SELECT COUNT(*) FROM K_Test WHERE Code_K = " & code))
            ex = Assert.Throws(Of SqlException)(Sub() Exec(con, "SELECT * FROM No_Table"))
            ' 208 is the invalid object error, raised at severity 16.
            Assert.Equal(208, ex.Number)
            Assert.Equal(16, CInt(ex.Class))
            ' RAISERROR fills %s with the argument before the message reaches the exception.
            ex = Assert.Throws(Of SqlException)(Sub() Exec(con, "RAISERROR('خطای %s', 16, 1, 'آزمون')"))
            Assert.Contains("خطای آزمون", ex.Message)
            ' 4060 is a transient error: SqlClient would try again after ten seconds
            ex = Assert.Throws(Of SqlException)(Sub() Call New SqlConnection(Harness.ConnectionString("No_Such_Db") & ";ConnectRetryCount=0").Open())
            Assert.Equal(4060, ex.Number)
        End Using
    End Sub

    ' ---------------- translation rules ----------------
    <Fact>
    Public Sub Top_And_String_Plus()
        Using con = Harness.Connect(Db)
            ' Rows from other tests stay in K_Test, so the counts below are based on n read from
            ' the table.
            For k = 1 To 4 : NewRow(con, "ردیف" & k, k) : Next
            Assert.Equal(2, Table(con, "SELECT TOP 2 * FROM K_Test ORDER BY Code_K DESC").Rows.Count)
            Assert.Equal(1, Table(con, "SELECT TOP (1) Name_K FROM K_Test").Rows.Count)
            Dim n = CInt(Scalar(con, "SELECT COUNT(*) FROM K_Test"))
            ' TOP PERCENT rounds up: with n = 9, 4.5 becomes 5 rows.
            Assert.Equal(CInt(Math.Ceiling(n / 2.0)), Table(con, "SELECT TOP 50 PERCENT Code_K FROM K_Test").Rows.Count)
            Assert.Equal(n, Table(con, "SELECT TOP 100 PERCENT Code_K FROM K_Test ORDER BY Code_K").Rows.Count)
            Dim maxCode = Scalar(con, "SELECT MAX(Code_K) FROM K_Test")
            Assert.Equal(maxCode, Scalar(con, "SELECT Code_K FROM K_Test WHERE Code_K = (SELECT TOP 1 Code_K FROM K_Test ORDER BY Code_K DESC)"))
            ' '00' + '7' gives '007', right keeps '07', and appending that to '123' gives '12307'.
            Assert.Equal("12307", Scalar(con, "SELECT '123' + right('00' + ltrim(7), 2)"))
            Assert.Equal("نام: ردیف1 - 1.0000", Scalar(con, "SELECT TOP 1 N'نام: ' + Name_K + ' - ' + ltrim(Price) FROM K_Test WHERE Name_K = N'ردیف1'"))
            Assert.Equal(DBNull.Value, Scalar(con, "SELECT 'a' + NULL"))
            ' After a UNION, ORDER BY may name a column that the first SELECT renamed.
            Assert.Equal(maxCode, Scalar(con, "SELECT Code_K AS [کد] FROM K_Test UNION ALL SELECT Code_K FROM K_Test WHERE Code_K < 0 ORDER BY Code_K DESC"))
        End Using
    End Sub

    <Fact>
    Public Sub IsNull_And_Bit()
        Using con = Harness.Connect(Db)
            Dim code = NewRow(con, Nothing)
            ' The new row has NULL name, count and date, giving '', 0 and day zero (1900-01-01 as
            ' datetime). Price was set to 1 by NewRow's default.
            Dim r = Table(con, "SELECT ISNULL(Name_K, '') AS A, ISNULL(Tedad, 0) AS B, ISNULL(Date_K, 0) AS C, ISNULL(Price, 0) AS D FROM K_Test WHERE Code_K = " & code).Rows(0)
            Assert.Equal("", r("A"))
            Assert.Equal(0, CInt(r("B")))
            Assert.Equal(New DateTime(1900, 1, 1), r("C"))
            Assert.Equal(1D, CDec(r("D")))
            ' IS_Ok took its default of 0 and reads back as False.
            Assert.Equal(False, Scalar(con, "SELECT IS_Ok FROM K_Test WHERE Code_K = " & code))
            Assert.Equal(1, Exec(con, "UPDATE K_Test SET IS_Ok = 1 WHERE Code_K = @c AND IS_Ok = 0", "@c", code))
            ' The bit matches the string 'True', a nonzero test and a Boolean parameter, and each
            ' query counts the one row.
            Assert.Equal(1, Scalar(con, "SELECT COUNT(*) FROM K_Test WHERE IS_Ok = 'True' AND Code_K = " & code))
            Assert.Equal(1, Scalar(con, "SELECT COUNT(*) FROM K_Test WHERE IS_Ok <> 0 AND Code_K = @c", "@c", code))
            Assert.Equal(1, Scalar(con, "SELECT COUNT(*) FROM K_Test WHERE IS_Ok = @b AND Code_K = @c", "@b", True, "@c", code))
            Assert.Equal(True, Scalar(con, "SELECT ISNULL(IS_Ok, 0) FROM K_Test WHERE Code_K = " & code))
            Assert.Equal(True, Scalar(con, "SELECT CAST(1 AS bit)"))
        End Using
    End Sub

    <Fact>
    Public Sub Identity_And_Temp_Tables()
        Using con = Harness.Connect(Db)
            ' IDENTITY(10,5) starts at 10 and steps by 5, so the first two rows get 10 and 15.
            Exec(con, "CREATE TABLE T_Ident (ID bigint IDENTITY(10,5) NOT NULL, Name_I nvarchar(20))")
            Assert.Equal(1, Exec(con, "INSERT INTO T_Ident VALUES (N'الف')"))
            ' @@IDENTITY is 15 after the second insert, and 15 - 5 = 10. The value is numeric,
            ' hence CDec.
            Assert.Equal(10D, CDec(Scalar(con, "INSERT INTO T_Ident (Name_I) VALUES (N'ب') SELECT @@IDENTITY - 5")))
            ' With IDENTITY_INSERT on, the explicit 100 is stored, and the next generated value
            ' continues from it at 105.
            Exec(con, "SET IDENTITY_INSERT T_Ident ON INSERT INTO T_Ident (ID, Name_I) VALUES (100, N'ج') SET IDENTITY_INSERT T_Ident OFF")
            Assert.Equal(105L, Scalar(con, "INSERT INTO T_Ident (Name_I) VALUES (N'د') SELECT MAX(ID) FROM T_Ident"))
            ' Copies the two rows below 100 (10 and 15) into a # table.
            Exec(con, "SELECT ID, Name_I INTO #Tmp_Ident FROM T_Ident WHERE ID < 100")
            Assert.Equal(2, Scalar(con, "SELECT COUNT(*) FROM #Tmp_Ident"))
            Using other = Harness.Connect(Db)
                ' A # table belongs to the connection that made it, so a second connection cannot
                ' see it.
                Assert.Throws(Of SqlException)(Sub() Scalar(other, "SELECT COUNT(*) FROM #Tmp_Ident"))
            End Using
            Assert.NotEqual(DBNull.Value, Scalar(con, "SELECT OBJECT_ID('tempdb..#Tmp_Ident')"))
            Exec(con, "DROP TABLE #Tmp_Ident")
            Assert.Equal(DBNull.Value, Scalar(con, "SELECT OBJECT_ID('tempdb..#Tmp_Ident')"))
        End Using
    End Sub

    <Fact>
    Public Sub Databases_Are_Schemas_With_Catalog_Views()
        Using con = Harness.Connect(Db)
            ' DB_ID gives NULL for a database that does not exist.
            Assert.Equal(DBNull.Value, Scalar(con, "SELECT DB_ID('" & Db & "_2')"))
            Exec(con, "CREATE DATABASE " & Db & "_2")
            Assert.NotEqual(DBNull.Value, Scalar(con, "SELECT DB_ID('" & Db & "_2')"))
            Exec(con, "CREATE TABLE " & Db & "_2.dbo.E_Atach (ID_Data bigint, ID_Soft smallint NOT NULL, [Data] varbinary(max))")
            ' The two-dot form leaves out the schema, which then resolves to dbo.
            Exec(con, "INSERT INTO " & Db & "_2..E_Atach (ID_Data, ID_Soft, Data) VALUES (1, 100, 0x0A0B)")
            Assert.Equal(1, Scalar(con, "SELECT Count(*) FROM " & Db & "_2.sys.tables st INNER JOIN " & Db & "_2.sys.columns sc ON st.object_id = sc.object_id " &
                                        "WHERE st.name = 'E_Atach' AND sc.name = 'ID_Soft' AND system_type_id = 52"))
            ' Name_K is K_Test's second column, so column_id 2 minus 1 gives 1.
            Assert.Equal(1, Scalar(con, "SELECT column_id FROM sys.tables st INNER JOIN sys.columns sc ON st.object_id = sc.object_id WHERE sc.name LIKE '%Name_K%' AND st.name LIKE '%K_Test%'") - 1)
            ' USE changes the connection's Database property, and unqualified names then resolve
            ' in _2.
            Exec(con, "USE " & Db & "_2")
            Assert.Equal(Db & "_2", con.Database)
            Assert.Equal(New Byte() {10, 11}, DirectCast(Scalar(con, "SELECT Data FROM dbo.E_Atach"), Byte()))
            ' Switches back first, because a database in use by this connection cannot be dropped.
            Exec(con, "USE " & Db)
            Exec(con, "DROP DATABASE " & Db & "_2")
            Assert.Equal(DBNull.Value, Scalar(con, "SELECT DB_ID('" & Db & "_2')"))
        End Using
    End Sub

    <Fact>
    Public Sub Batches_With_Variables_Dates_And_Files()
        Using con = Harness.Connect(Db)
            ' The loop adds 1, 2 and 3 to @s, making 6, so the IF branch returns 6 rather than -1.
            Assert.Equal(6, Scalar(con, "DECLARE @i int = 0, @s int = 0 WHILE @i < 3 BEGIN SET @i = @i + 1 SET @s += @i END IF @s = 6 SELECT @s ELSE SELECT -1"))
            ' Adding a month to 31 January 2024 clamps to 29 February. From 1 January to 1 March
            ' is 31 + 29 = 60 days. varchar(5) cuts the style-14 time to '13:45'.
            Dim r = Table(con, "SELECT DATEADD(month, 1, '2024-01-31') AS A, DATEDIFF(Day, '2024-01-01', '2024-03-01') AS B, DATEPART(hh, '2024-01-01 13:45') AS C, " &
                               "CONVERT(varchar(5), CAST('2024-01-01 13:45:10' AS datetime), 14) AS D, YEAR(GETDATE()) AS E").Rows(0)
            Assert.Equal(New DateTime(2024, 2, 29), r("A"))
            Assert.Equal(60, r("B"))
            Assert.Equal(13, r("C"))
            Assert.Equal("13:45", r("D"))
            Assert.Equal(DateTime.Now.Year, r("E"))
            Dim f = Path.GetTempFileName()
            File.WriteAllBytes(f, New Byte() {7, 8, 9})
            ' OPENROWSET BULK with SINGLE_BLOB returns the whole file as one row with one
            ' varbinary column.
            Dim dt = Table(con, "Select * FROM OPENROWSET(BULK '" & f & "', SINGLE_BLOB) image")
            Assert.Equal(New Byte() {7, 8, 9}, DirectCast(dt.Rows(0)(0), Byte()))
            File.Delete(f)
        End Using
    End Sub

    <Fact>
    Public Sub Backup_And_Restore_A_Database()
        ' A GUID in the file name keeps runs from sharing a backup file.
        Dim f = Path.Combine(Path.GetTempPath(), "T_SqlServer_" & Guid.NewGuid().ToString("N") & ".BAK")
        Using con = Harness.Connect("master")
            Exec(con, "CREATE DATABASE T_SqlServer_B")
            Exec(con, "CREATE TABLE T_SqlServer_B.dbo.Back_T (ID int IDENTITY(1,1), Name_B nvarchar(20), Ok bit)")
            Exec(con, "INSERT INTO T_SqlServer_B.dbo.Back_T (Name_B, Ok) VALUES (N'پشتیبان', 1)")
            Exec(con, "BACKUP DATABASE [T_SqlServer_B] TO DISK = '" & f & "'")
            ' The row is deleted after the backup, so the restore has something to bring back.
            Exec(con, "DELETE FROM T_SqlServer_B.dbo.Back_T")
            Exec(con, "RESTORE DATABASE [T_SqlServer_B] FROM DISK = '" & f & "'")
            Assert.Equal("پشتیبان", Scalar(con, "SELECT Name_B FROM T_SqlServer_B.dbo.Back_T WHERE Ok = 1"))
            ' The restored identity continues from 1, so the next row gets 2.
            Assert.Equal(2, Scalar(con, "INSERT INTO T_SqlServer_B.dbo.Back_T (Name_B) VALUES ('x') SELECT MAX(ID) FROM T_SqlServer_B.dbo.Back_T"))
            Exec(con, "DROP DATABASE T_SqlServer_B")
        End Using
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub Connections_Work_In_Parallel()
        Dim errors As New Concurrent.ConcurrentBag(Of Exception)
        ' Eight threads each open their own connection, then insert and read back 20 rows named
        ' after their thread number.
        Dim threads = Enumerable.Range(0, 8).Select(Function(k) New Threading.Thread(
            Sub()
                Try
                    Using con = Harness.Connect(Db)
                        For j = 1 To 20
                            Dim c = NewRow(con, "موازی" & k)
                            Assert.Equal("موازی" & k, Scalar(con, "SELECT Name_K FROM K_Test WHERE Code_K = @c", "@c", c))
                        Next
                    End Using
                Catch ex As Exception
                    ' A failure inside a thread would not reach xUnit, so exceptions are collected
                    ' and checked once all threads are joined.
                    errors.Add(ex)
                End Try
            End Sub)).ToList()
        ' All threads are started before any is joined, so they run at the same time.
        threads.ForEach(Sub(t) t.Start())
        threads.ForEach(Sub(t) t.Join())
        Assert.Empty(errors)
    End Sub
End Class
