' Stand-in for SQL Server: one client connection (TDS on one side, a PostgreSQL connection on the other).
Imports System.Collections.Concurrent
Imports System.Net.Sockets
Imports System.Text
Imports Npgsql

Partial Friend Class Session
    Public Shared ConnString As String
    Public Shared ReadOnly Debug As Boolean = Environment.GetEnvironmentVariable("TSQL_DEBUG") IsNot Nothing
    ''' <summary>Column and object names as their CREATE wrote them (lower case -> as written).</summary>
    Public Shared ReadOnly NameCase As New ConcurrentDictionary(Of String, String)

    Private ReadOnly Client As TcpClient
    Private Tds As TdsStream
    Private Pg As NpgsqlConnection
    Private DbName As String = "master"
    Private LoginDb As String = "master"
    Private TranDepth As Integer
    Private TranId As Long
    Private NoCount As Boolean
    Private ProcDepth As Integer       ' > 0: statements answer with DONEINPROC
    Private LastCount As Long          ' @@ROWCOUNT

    ' the DONE token not yet written: it gets DONE_MORE when anything follows it
    Private HasPend As Boolean, PendTok As Byte, PendStatus As Integer, PendCmd As Integer, PendCount As Long

    Public Sub New(ByVal c As TcpClient)
        Client = c
    End Sub

    Public Sub Run()
        Try
            Client.NoDelay = True
            Tds = New TdsStream(Client.GetStream())
            Dim data As Byte() = Nothing
            Do
                Dim type = Tds.ReadMessage(data)
                If Tds.ResetFlag AndAlso Pg IsNot Nothing Then ResetSession()
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : If Not Login(data) Then Exit Do
                    Case &H1 : SqlBatch(data)
                    Case &H3 : Rpc(data)
                    Case &HE : TranRequest(data)
                    Case &H6 : Tds.Done(&HFD, &H20, 0, 0) : Tds.Flush()
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As IO.EndOfStreamException
        Catch ex As IO.IOException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            Try
                If Pg IsNot Nothing Then Pg.Dispose()
            Catch
            End Try
            Client.Close()
        End Try
    End Sub

    ' ---------------- login ----------------
    Private Sub PreLogin()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS
        Dim opts As Byte()() = {New Byte() {11, 0, &H1B, &H59, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim hdr = 5 * 5 + 1
        Dim off = hdr
        For k = 0 To opts.Length - 1
            Tds.W.Write(CByte(k)) : Tds.W.Write(CByte(off >> 8)) : Tds.W.Write(CByte(off And 255))
            Tds.W.Write(CByte(0)) : Tds.W.Write(CByte(opts(k).Length))
            off += opts(k).Length
        Next
        Tds.W.Write(CByte(&HFF))
        For Each o In opts : Tds.W.Write(o) : Next
        Tds.Flush(4)
    End Sub

    ''' <summary>
    ''' Only the database name is read from the login packet. The user name and password are never
    ''' checked, so any credentials succeed if the named database exists as a PostgreSQL schema,
    ''' unlike SQL Server, which authenticates the login.
    ''' </summary>
    Private Function Login(ByVal data As Byte()) As Boolean
        ' the offset and length of the database name follow eight others after the 36-byte fixed part
        Dim dbOff = BitConverter.ToUInt16(data, 36 + 4 * 8), dbLen = BitConverter.ToUInt16(data, 36 + 4 * 8 + 2)
        Dim db = Encoding.Unicode.GetString(data, dbOff, dbLen * 2)
        If db = "" Then db = "master"
        Try
            Pg = New NpgsqlConnection(ConnString)
            Pg.Open()
            If Not SchemaExists(db) Then
                Tds.Message(&HAA, 4060, 11, "Cannot open database """ & db & """ requested by the login. The login failed.", "")
                Tds.Message(&HAA, 18456, 14, "Login failed for user 'sa'.", "")
                Tds.Done(&HFD, 2, 0, 0)
                Tds.Flush()
                Return False
            End If
        Catch ex As Exception
            Tds.Message(&HAA, 18456, 14, "Login failed: " & ex.Message, "")
            Tds.Done(&HFD, 2, 0, 0)
            Tds.Flush()
            Return False
        End Try
        SetDatabase(db)
        LoginDb = DbName
        Tds.EnvChange(1, DbName, "master")
        Tds.EnvChangeBytes(7, TdsStream.Collation, New Byte() {})
        Tds.EnvChange(2, "us_english", "")
        Tds.LoginAck()
        ' The packet size is always 4096 here, whatever the client asked for in its login, unlike
        ' SQL Server, which adopts the requested size within its limits.
        Tds.EnvChange(4, "4096", "4096")
        Tds.Done(&HFD, 0, 0, 0)
        Tds.Flush()
        Return True
    End Function

    Private Function SchemaExists(ByVal db As String) As Boolean
        Using cmd As New NpgsqlCommand("SELECT 1 FROM pg_namespace WHERE nspname = $1", Pg)
            cmd.Parameters.Add(New NpgsqlParameter With {.Value = db.ToLowerInvariant()})
            Return cmd.ExecuteScalar() IsNot Nothing
        End Using
    End Function

    Private Sub SetDatabase(ByVal db As String)
        PgExec("SET search_path TO " & Xl.Q(db) & ", tsql")
        ' keep the name as the catalog knows it
        Dim known As String = Nothing
        DbName = If(NameCase.TryGetValue("db:" & db.ToLowerInvariant(), known), known, db)
    End Sub

    Private Sub ResetSession()
        If TranDepth > 0 Then PgExec("ROLLBACK") : TranDepth = 0
        PgExec("DISCARD TEMP")
        NoCount = False
        If DbName <> LoginDb Then SetDatabase(LoginDb)
    End Sub

    ' ---------------- requests ----------------
    Private Sub SqlBatch(ByVal data As Byte())
        Dim r As New TdsReader(data)
        r.SkipAllHeaders()
        Dim text = Encoding.Unicode.GetString(data, r.P, data.Length - r.P)
        ProcDepth = 0
        RunText(text, Nothing)
        EndResponse()
    End Sub

    Private Sub Rpc(ByVal data As Byte())
        Dim r As New TdsReader(data)
        r.SkipAllHeaders()
        Dim nameLen = r.U16()
        Dim procName As String
        If nameLen = &HFFFF Then
            Dim id = r.U16()
            procName = If(id = 10, "sp_executesql", If(id = 12, "sp_prepexec", "proc#" & id))
        Else
            procName = r.UStr(nameLen)
        End If
        r.U16()
        Dim pars As New List(Of KeyValuePair(Of String, TVal))
        While r.P < data.Length
            ' Reading stops at the first batch separator byte, so only the first RPC of a batched
            ' request runs, unlike SQL Server, which runs each RPC in the message.
            If data(r.P) = &H80 OrElse data(r.P) = &HFF Then Exit While
            Dim pname As String = Nothing, output As Boolean
            ' The OUTPUT flag read here is passed neither to sp_executesql nor to CallProc, while
            ' SQL Server returns a RETURNVALUE token for each output parameter.
            Dim v = r.Param(pname, output)
            pars.Add(New KeyValuePair(Of String, TVal)(pname, v))
        End While
        ProcDepth = 1
        Dim status = 0
        Try
            If procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim vars = NewVars()
                ' The second argument of sp_executesql, its parameter declaration string, is
                ' skipped, and values bind by the names and types the client sent; SQL Server
                ' checks them against that declaration.
                For k = 2 To pars.Count - 1
                    vars(pars(k).Key) = pars(k).Value
                Next
                InTempScope(Sub() RunText(CStr(pars(0).Value.Value), vars))
            Else
                status = CallProc(procName, pars.ConvertAll(Function(p) New ProcArg With {.Name = p.Key, .Value = p.Value}), Nothing)
            End If
        Catch ex As Exception
            SendError(ex)
        End Try
        BeforeToken()
        Tds.W.Write(CByte(&H79)) : Tds.W.Write(status)
        Done(&HFE, 0, 0, 0)
        EndResponse()
    End Sub

    Private Sub TranRequest(ByVal data As Byte())
        Dim r As New TdsReader(data)
        r.SkipAllHeaders()
        Dim kind = r.U16()
        Try
            Select Case kind
                Case 5 : BeginTran()
                Case 7 : CommitTran(True)
                Case 8 : RollbackTran()
                Case Else
                    ' Only begin, commit and rollback requests are handled, and others such as
                    ' save transaction get error 8509 here, while SQL Server supports them.
                    Throw New TSqlError(8509, "The transaction request is not supported.")
            End Select
            Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            SendError(ex)
        End Try
        EndResponse()
    End Sub

    Private Sub BeginTran()
        If TranDepth = 0 Then
            PgExec("BEGIN")
            TranId += 1
            BeforeToken()
            Tds.EnvChangeBytes(8, BitConverter.GetBytes(TranId), New Byte() {})
        End If
        TranDepth += 1
    End Sub

    Private Sub CommitTran(ByVal all As Boolean)
        If TranDepth = 0 Then Throw New TSqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        TranDepth = If(all, 0, TranDepth - 1)
        If TranDepth = 0 Then
            PgExec("COMMIT")
            BeforeToken()
            Tds.EnvChangeBytes(9, New Byte() {}, BitConverter.GetBytes(TranId))
        End If
    End Sub

    Private Sub RollbackTran()
        If TranDepth = 0 Then Throw New TSqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        TranDepth = 0
        PgExec("ROLLBACK")
        BeforeToken()
        Tds.EnvChangeBytes(10, New Byte() {}, BitConverter.GetBytes(TranId))
    End Sub

    ' ---------------- output ----------------
    Private Sub BeforeToken()
        If HasPend Then
            Tds.Done(PendTok, PendStatus Or 1, PendCmd, PendCount)
            HasPend = False
        End If
    End Sub

    Private Sub Done(ByVal token As Byte, ByVal status As Integer, ByVal cmd As Integer, ByVal count As Long)
        BeforeToken()
        HasPend = True : PendTok = token : PendStatus = status : PendCmd = cmd : PendCount = count
    End Sub

    ''' <summary>The DONE of one statement; counted rows unless SET NOCOUNT ON.</summary>
    Private Sub StmtDone(ByVal cmd As Integer, ByVal count As Long, ByVal counted As Boolean)
        LastCount = If(counted, count, 0)
        Done(If(ProcDepth > 0, &HFF, &HFD), If(counted AndAlso Not NoCount, &H10, 0), cmd, If(counted, count, 0))
    End Sub

    Private Sub EndResponse()
        If HasPend Then
            Tds.Done(PendTok, PendStatus And Not 1, PendCmd, PendCount)
            HasPend = False
        Else
            Tds.Done(&HFD, 0, 0, 0)
        End If
        Tds.Flush()
    End Sub

    Private Sub SendError(ByVal ex As Exception)
        ' Errors with no mapping keep number 50000, which SQL Server uses for user-raised
        ' messages, not for its own errors.
        Dim num = 50000, cls As Byte = 16, msg = ex.Message
        Dim te = TryCast(ex, TSqlError)
        Dim pe = TryCast(ex, PostgresException)
        If te IsNot Nothing Then
            num = te.Number : cls = te.Cls
        ElseIf pe IsNot Nothing Then
            msg = pe.MessageText
            Dim qn = RegularExpressions.Regex.Match(msg, """([^""]+)""")
            Dim obj = If(qn.Success, OutName(qn.Groups(1).Value, Nothing), "")
            Select Case pe.SqlState
                ' Every unique violation is reported as a PRIMARY KEY violation with number 2627,
                ' while SQL Server words UNIQUE KEY violations differently and gives 2601 for a
                ' unique index.
                Case "23505" : num = 2627 : msg = "Violation of PRIMARY KEY constraint '" & pe.ConstraintName & "'. Cannot insert duplicate key in object 'dbo." & pe.TableName & "'. " & pe.Detail
                Case "23503" : num = 547 : msg = "The statement conflicted with a FOREIGN KEY constraint. " & pe.Detail
                Case "23502" : num = 515 : msg = "Cannot insert the value NULL into column '" & pe.ColumnName & "', table '" & pe.TableName & "'; column does not allow nulls."
                Case "42P01" : num = 208 : msg = "Invalid object name '" & obj & "'."
                Case "42703" : num = 207 : msg = "Invalid column name '" & obj & "'."
                Case "42P06" : num = 1801 : msg = "Database '" & obj & "' already exists. Choose a different database name."
                Case "42P07", "42723", "42710" : num = 2714 : msg = "There is already an object named '" & obj & "' in the database."
                Case "22012" : num = 8134 : msg = "Divide by zero error encountered."
                Case "22001" : num = 8152 : msg = "String or binary data would be truncated."
                Case "22P02", "22007", "22008" : num = 245 : msg = "Conversion failed: " & pe.MessageText
                Case "22003" : num = 8115 : msg = "Arithmetic overflow error: " & pe.MessageText
                Case "42883" : num = 4121 : msg = pe.MessageText
            End Select
        Else
            Console.Error.WriteLine("error: " & ex.ToString())   ' not a T-SQL error: a fault of the stand-in or of the connection
            If TypeOf ex Is ArgumentOutOfRangeException OrElse TypeOf ex Is IndexOutOfRangeException Then num = 102 : msg = "Incorrect syntax near the end of the statement."
        End If
        BeforeToken()
        Tds.Message(&HAA, num, cls, msg, "")
        Done(If(ProcDepth > 0, &HFF, &HFD), 2, 0, 0)
    End Sub

    ' ---------------- PostgreSQL ----------------
    Private Sub PgExec(ByVal sql As String)
        Using cmd As New NpgsqlCommand(sql, Pg)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Rows of an internal query (no output to the client).</summary>
    Private Function PgRows(ByVal sql As String) As List(Of Object())
        Dim r As New List(Of Object())
        RunPg(sql, Sub(rd)
                       While rd.Read()
                           Dim v(rd.FieldCount - 1) As Object
                           rd.GetValues(v)
                           r.Add(v)
                       End While
                   End Sub)
        Return r
    End Function

    Private Function PgScalar(ByVal sql As String) As Object
        Dim rows = PgRows(sql)
        If rows.Count = 0 OrElse rows(0).Length = 0 OrElse TypeOf rows(0)(0) Is DBNull Then Return Nothing
        Return rows(0)(0)
    End Function

    ''' <summary>Runs one statement; inside a transaction a savepoint keeps an error from ending it, as SQL Server does.
    ''' Returns the rows affected (or -1 when the statement reports none).</summary>
    Private Function RunPg(ByVal sql As String, ByVal onResult As Action(Of NpgsqlDataReader)) As Long
        Dim sp = TranDepth > 0
        Using batch As New NpgsqlBatch(Pg)
            batch.Timeout = 0
            If sp Then batch.BatchCommands.Add(New NpgsqlBatchCommand("SAVEPOINT tsql_sp"))
            Dim main As New NpgsqlBatchCommand(sql)
            batch.BatchCommands.Add(main)
            If sp Then batch.BatchCommands.Add(New NpgsqlBatchCommand("RELEASE SAVEPOINT tsql_sp"))
            Try
                Using rd = batch.ExecuteReader()
                    Do
                        If rd.FieldCount > 0 AndAlso onResult IsNot Nothing Then onResult(rd)
                    Loop While rd.NextResult()
                End Using
            Catch ex As PostgresException
                If Debug Then Console.Error.WriteLine("pg error: " & ex.MessageText & vbLf & "  in: " & sql)
                If sp AndAlso Pg.FullState = Data.ConnectionState.Open Then
                    Try
                        PgExecRaw("ROLLBACK TO SAVEPOINT tsql_sp")
                        PgExecRaw("RELEASE SAVEPOINT tsql_sp")
                    Catch
                    End Try
                End If
                Throw
            End Try
            Return main.Rows
        End Using
    End Function

    Private Sub PgExecRaw(ByVal sql As String)
        Using batch As New NpgsqlBatch(Pg)
            batch.BatchCommands.Add(New NpgsqlBatchCommand(sql))
            batch.ExecuteNonQuery()
        End Using
    End Sub

    ' ---------------- result sets ----------------
    ''' <summary>Sends the reader's current result set as COLMETADATA + ROWs; returns the row count.</summary>
    Private Function SendResult(ByVal rd As NpgsqlDataReader, ByVal x As Xl) As Long
        Dim n = rd.FieldCount
        Dim rows As New List(Of Object())
        While rd.Read()
            Dim v(n - 1) As Object
            For k = 0 To n - 1
                v(k) = If(rd.IsDBNull(k), Nothing, ReadValue(rd, k))
            Next
            rows.Add(v)
        End While
        Dim cols As New List(Of TCol)
        For k = 0 To n - 1
            cols.Add(ColumnFor(rd, k, rows, x))
        Next
        BeforeToken()
        Tds.ColMetadata(cols)
        For Each v In rows
            Tds.Row(cols, v)
        Next
        Return rows.Count
    End Function

    Private Shared Function ReadValue(ByVal rd As NpgsqlDataReader, ByVal k As Integer) As Object
        Dim t = rd.GetFieldType(k)
        If t Is GetType(Decimal) Then
            Try
                Return rd.GetDecimal(k)
            Catch ex As OverflowException
                Return CDec(rd.GetDouble(k))
            End Try
        End If
        If t Is GetType(DateTime) Then Return rd.GetDateTime(k)
        If t Is GetType(DateOnly) Then Return rd.GetFieldValue(Of DateTime)(k)
        Return rd.GetValue(k)
    End Function

    Private Shared ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Private Function ColumnFor(ByVal rd As NpgsqlDataReader, ByVal k As Integer, ByVal rows As List(Of Object()), ByVal x As Xl) As TCol
        Dim c As New TCol With {.Name = OutName(rd.GetName(k), x)}
        Dim t = rd.GetFieldType(k)
        Select Case True
            Case t Is GetType(Short) : c.Kind = &H26 : c.Size = 2
            Case t Is GetType(Integer) : c.Kind = &H26 : c.Size = 4
            Case t Is GetType(Long) : c.Kind = &H26 : c.Size = 8
            Case t Is GetType(Boolean) : c.Kind = &H68 : c.Size = 1
            Case t Is GetType(Double) : c.Kind = &H6D : c.Size = 8
            Case t Is GetType(Single) : c.Kind = &H6D : c.Size = 4
            ' Date columns are sent as the 8-byte datetime type here, while SQL Server sends a
            ' date column as the DATEN type.
            Case t Is GetType(DateTime), t Is GetType(DateOnly) : c.Kind = &H6F : c.Size = 8
            Case t Is GetType(Byte()) : c.Kind = &HA5
            Case t Is GetType(Guid) : c.Kind = &H24
            Case t Is GetType(Decimal)
                c.Kind = &H6A
                Dim dn = rd.GetDataTypeName(k)
                Dim m = RegularExpressions.Regex.Match(dn, "\((\d+),(\d+)\)")
                Dim sc = 0, whole = 1
                For Each v In rows
                    If v(k) Is Nothing Then Continue For
                    sc = Math.Max(sc, (Decimal.GetBits(CDec(v(k)))(3) >> 16) And 255)
                    whole = Math.Max(whole, Decimal.Truncate(Math.Abs(CDec(v(k)))).ToString(Inv).Length)
                Next
                If m.Success Then
                    c.Prec = CByte(Math.Min(38, CInt(m.Groups(1).Value))) : c.Scale = CByte(CInt(m.Groups(2).Value))
                Else
                    c.Prec = 38 : c.Scale = CByte(Math.Min(sc, 18))
                End If
                ' the scaled value must fit a .NET decimal (28 digits)
                c.Scale = CByte(Math.Max(0, Math.Min(c.Scale, 28 - whole)))
            Case Else
                c.Kind = &HE7
                Dim maxLen = 0
                For Each v In rows
                    If v(k) IsNot Nothing Then
                        If Not TypeOf v(k) Is String Then v(k) = Convert.ToString(v(k), Inv)
                        maxLen = Math.Max(maxLen, CStr(v(k)).Length)
                    End If
                Next
                ' String columns report 8000 bytes, or MAX once a fetched value passes 4000
                ' characters, judged from the values and not the column's declared length as SQL
                ' Server reports.
                c.Size = If(maxLen > 4000, -1, 8000)
        End Select
        Return c
    End Function

    Private Function OutName(ByVal pgName As String, ByVal x As Xl) As String
        If pgName = "$noname" OrElse pgName = "?column?" Then Return ""
        Dim s As String = Nothing
        If x IsNot Nothing AndAlso x.Aliases.TryGetValue(pgName, s) Then Return s
        If NameCase.TryGetValue(pgName, s) Then Return s
        If x IsNot Nothing AndAlso x.Idents.TryGetValue(pgName, s) Then Return s
        Return pgName
    End Function
End Class
