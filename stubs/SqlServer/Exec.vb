' Stand-in for SQL Server: runs T-SQL batches and procedures (control flow here, each statement on PostgreSQL).
Imports System.Text.RegularExpressions

Friend Class ProcArg
    Public Name As String           ' @name = value, or Nothing (by position)
    Public Value As TVal            ' Nothing: DEFAULT
    Public OutVar As String         ' caller variable for OUTPUT
End Class

Partial Friend Class Session
    Private Class Scope
        Public X As Xl
        Public Vars As Dictionary(Of String, TVal)
    End Class

    Private Enum Flow
        Normal
        Brk
        Cont
        Ret
    End Enum

    Private RetVal As Object
    Private LastError As String = ""

    Friend Shared Function NewVars() As Dictionary(Of String, TVal)
        Return New Dictionary(Of String, TVal)(StringComparer.OrdinalIgnoreCase)
    End Function

    Private Shared Function SplitGo(ByVal text As String) As String()
        Return Regex.Split(text, "^[ \t]*GO[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
    End Function

    ''' <summary>A client batch: each GO part on its own; an error ends its part and goes to the client.</summary>
    Private Sub RunText(ByVal text As String, ByVal vars As Dictionary(Of String, TVal))
        For Each part In SplitGo(text)
            If part.Trim() = "" Then Continue For
            Try
                RunBatch(part, If(vars, NewVars()))
            Catch ex As Exception
                SendError(ex)
            End Try
        Next
    End Sub

    Private Function NewXl(ByVal toks As List(Of Tok), ByVal db As String) As Xl
        Dim x As New Xl(toks, db)
        x.ReadFile = AddressOf ReadServerFile
        Return x
    End Function

    Private Sub RunBatch(ByVal text As String, ByVal vars As Dictionary(Of String, TVal))
        Dim sc As New Scope With {.X = NewXl(Lex(text), DbName), .Vars = vars}
        sc.X.Src = text
        sc.X.VarFn = Function(t) VarLit(sc, t)
        Dim stmts = New Parser(sc.X).ParseAll()
        ExecList(stmts, sc)
    End Sub

    Private Shared Function ReadServerFile(ByVal path As String) As Byte()
        If Not IO.File.Exists(path) AndAlso path.Contains("\") Then path = path.Replace("\", "/")
        If Not IO.File.Exists(path) Then Throw New TSqlError(4860, "Cannot bulk load. The file """ & path & """ does not exist.")
        Return IO.File.ReadAllBytes(path)
    End Function

    ' ---------------- values ----------------
    Private Function VarLit(ByVal sc As Scope, ByVal t As Tok) As String
        If t.Text.StartsWith("@@") Then
            Select Case t.U
                Case "@@IDENTITY" : Return "tsql.scope_identity()"
                Case "@@ROWCOUNT" : Return LastCount.ToString()
                ' Always gives 0 in this stub, unlike SQL Server, where @@ERROR holds the error
                ' number of the statement just run.
                Case "@@ERROR" : Return "0"
                Case "@@TRANCOUNT" : Return TranDepth.ToString()
                Case "@@SPID" : Return "pg_backend_pid()"
                ' Always gives -1 in this stub, whereas SQL Server reports the outcome of the last
                ' FETCH, with 0 for a fetched row.
                Case "@@FETCH_STATUS" : Return "-1"
                Case "@@VERSION" : Return Xl.Lit("Microsoft SQL Server 2012 - 11.0.7001.0 (stand-in on PostgreSQL)")
                Case "@@SERVERNAME" : Return Xl.Lit(Environment.MachineName)
                Case Else : Throw New TSqlError(137, "Must declare the scalar variable """ & t.Text & """.", 15)
            End Select
        End If
        Dim v As TVal = Nothing
        If Not sc.Vars.TryGetValue(t.Text, v) Then Throw New TSqlError(137, "Must declare the scalar variable """ & t.Text & """.", 15)
        If v.TType = "table" Then Return Xl.Q(t.Text)
        Return Literal(v)
    End Function

    ''' <summary>A value as a PostgreSQL literal: text stays untyped, as a T-SQL literal would be converted.</summary>
    Friend Shared Function Literal(ByVal v As TVal) As String
        Dim o = v.Value
        If o Is Nothing OrElse TypeOf o Is DBNull Then Return "NULL"
        Dim s As String
        Select Case v.TType
            Case "int", "bigint", "smallint", "tinyint", "integer"
                s = Convert.ToInt64(o).ToString(Inv)
            Case "bit"
                Return If(ToBool(o), "1", "0")
            Case "decimal", "numeric", "money", "smallmoney", "dec"
                s = Convert.ToDecimal(o, Inv).ToString(Inv)
            Case "float", "real"
                s = Convert.ToDouble(o, Inv).ToString("R", Inv) & "::float8"
            Case "datetime", "smalldatetime", "datetime2", "date"
                If Not TypeOf o Is DateTime Then Return Xl.Lit(Convert.ToString(o, Inv))
                Return "'" & CDate(o).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv) & "'::timestamp"
            Case "varbinary", "image", "binary", "timestamp", "rowversion"
                Return "'\x" & Convert.ToHexString(DirectCast(o, Byte())) & "'::bytea"
            Case "uniqueidentifier"
                Return "'" & o.ToString() & "'::uuid"
            Case Else
                If TypeOf o Is DateTime Then Return "'" & CDate(o).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv) & "'"
                If TypeOf o Is Boolean Then Return If(CBool(o), "'1'", "'0'")
                Return Xl.Lit(Convert.ToString(o, Inv))
        End Select
        Return If(s.StartsWith("-"), "(" & s & ")", s)
    End Function

    Private Shared Function ToBool(ByVal o As Object) As Boolean
        If TypeOf o Is Boolean Then Return CBool(o)
        If TypeOf o Is String Then
            Dim s = CStr(o).Trim()
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
            Return Decimal.Parse(s, Inv) <> 0
        End If
        Return Convert.ToDecimal(o) <> 0
    End Function

    ''' <summary>The T-SQL type of a value read from PostgreSQL.</summary>
    Private Shared Function TypeOfValue(ByVal o As Object) As String
        If o Is Nothing Then Return "nvarchar"
        Select Case True
            Case TypeOf o Is Integer, TypeOf o Is Short : Return "int"
            Case TypeOf o Is Long : Return "bigint"
            Case TypeOf o Is Decimal : Return "decimal"
            Case TypeOf o Is Double, TypeOf o Is Single : Return "float"
            Case TypeOf o Is Boolean : Return "bit"
            Case TypeOf o Is DateTime : Return "datetime"
            Case TypeOf o Is Byte() : Return "varbinary"
            Case TypeOf o Is Guid : Return "uniqueidentifier"
            Case Else : Return "nvarchar"
        End Select
    End Function

    ''' <summary>Converts a value to a variable's T-SQL type, as an assignment would.</summary>
    Private Function ConvertTo(ByVal o As Object, ByVal tt As String, ByVal targs As List(Of String)) As Object
        If o Is Nothing OrElse TypeOf o Is DBNull Then Return Nothing
        Select Case tt
            Case "int", "bigint", "smallint", "tinyint", "integer"
                If TypeOf o Is Boolean Then Return If(CBool(o), 1L, 0L)
                If TypeOf o Is String Then Return If(CStr(o).Trim() = "", 0L, Long.Parse(CStr(o).Trim(), Inv))
                Return Convert.ToInt64(o)
            Case "bit" : Return ToBool(o)
            Case "decimal", "numeric", "money", "smallmoney", "dec"
                If TypeOf o Is String Then Return Decimal.Parse(CStr(o).Trim(), Inv)
                Return Convert.ToDecimal(o)
            Case "float", "real"
                If TypeOf o Is String Then Return Double.Parse(CStr(o).Trim(), Inv)
                Return Convert.ToDouble(o)
            Case "varbinary", "image", "binary"
                If TypeOf o Is Byte() Then Return o
            Case "nvarchar", "varchar", "nchar", "char", "ntext", "text", "sysname"
                If TypeOf o Is String Then Return o
            Case "datetime", "smalldatetime", "datetime2", "date"
                If TypeOf o Is DateTime Then Return o
            Case "table" : Return o
        End Select
        ' anything else: let PostgreSQL convert it
        Return PgScalar("SELECT CAST(" & Literal(New TVal(TypeOfValue(o), o)) & " AS " & Xl.PgType(tt, targs, True) & ")")
    End Function

    Private Function Eval(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer) As TVal
        Dim x = sc.X
        If b - a = 1 Then
            Dim t = x.Toks(a)
            If t.Kind = TokKind.Str Then Return New TVal("nvarchar", t.Text)
            If t.Kind = TokKind.Num AndAlso Not t.Text.Contains("."c) AndAlso Not t.Text.Contains("e"c) AndAlso t.Text.Length < 10 Then Return New TVal("int", CLng(t.Text))
            If t.Is_("NULL") Then Return New TVal("nvarchar", Nothing)
            If t.Kind = TokKind.Var AndAlso Not t.Text.StartsWith("@@") AndAlso sc.Vars.ContainsKey(t.Text) Then Return sc.Vars(t.Text)
        End If
        Dim v = PgScalar("SELECT " & x.Tr(a, b))
        Return New TVal(TypeOfValue(v), v)
    End Function

    Private Function EvalBool(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer) As Boolean
        Return CInt(PgScalar("SELECT CASE WHEN " & sc.X.Tr(a, b) & " THEN 1 ELSE 0 END")) = 1
    End Function

    Private Sub Assign(ByVal sc As Scope, ByVal name As String, ByVal value As Object)
        Dim v As TVal = Nothing
        If Not sc.Vars.TryGetValue(name, v) Then Throw New TSqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        v.Value = ConvertTo(value, v.TType, v.Args)
    End Sub

    ' ---------------- statements ----------------
    Private Function ExecList(ByVal items As List(Of Stmt), ByVal sc As Scope) As Flow
        For Each s In items
            Dim f = ExecStmt(s, sc)
            If f <> Flow.Normal Then Return f
        Next
        Return Flow.Normal
    End Function

    Private Function ExecStmt(ByVal s As Stmt, ByVal sc As Scope) As Flow
        Dim x = sc.X
        Select Case s.Kind
            Case SK.Simple : ExecSimple(sc, s.A, s.B)
            Case SK.Block : Return ExecList(s.Items, sc)
            Case SK.IfS
                If EvalBool(sc, s.A, s.B) Then Return ExecStmt(s.Body, sc)
                If s.Alt IsNot Nothing Then Return ExecStmt(s.Alt, sc)
            Case SK.WhileS
                While EvalBool(sc, s.A, s.B)
                    Dim f = ExecStmt(s.Body, sc)
                    If f = Flow.Brk Then Exit While
                    If f = Flow.Ret Then Return f
                End While
            Case SK.DeclareS : DoDeclare(sc, s.A, s.B)
            Case SK.SetS : DoSet(sc, s.A, s.B)
            Case SK.ReturnS
                RetVal = If(s.A < s.B, Eval(sc, s.A, s.B).Value, Nothing)
                Return Flow.Ret
            Case SK.BreakS : Return Flow.Brk
            Case SK.ContinueS : Return Flow.Cont
            Case SK.ExecS : DoExec(sc, s.A, s.B)
            Case SK.TranS
                Select Case x.Toks(s.A).U
                    Case "BEGIN" : BeginTran()
                    Case "COMMIT" : CommitTran(False)
                    Case "ROLLBACK" : RollbackTran()
                End Select
            Case SK.UseS
                Dim db = x.Toks(s.A + 1).Text
                If Not SchemaExists(db) Then Throw New TSqlError(911, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
                Dim old = DbName
                SetDatabase(db)
                x.DbName = DbName : x.Db = DbName.ToLowerInvariant()
                BeforeToken()
                Tds.EnvChange(1, DbName, old)
            Case SK.Routine : DoRoutine(sc, s.A, s.B)
            Case SK.PrintS
                Dim m = Eval(sc, s.A + 1, s.B)
                BeforeToken()
                Tds.Message(&HAB, 0, 0, Convert.ToString(m.Value, Inv), "")
            Case SK.RaiseS : DoRaise(sc, s.A, s.B)
            Case SK.TryS
                Try
                    Return ExecStmt(s.Body, sc)
                Catch ex As Exception When TypeOf ex Is TSqlError OrElse TypeOf ex Is Npgsql.PostgresException
                    LastError = ex.Message
                    Return ExecStmt(s.Alt, sc)
                End Try
        End Select
        Return Flow.Normal
    End Function

    Private Sub DoRaise(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer)
        Dim x = sc.X
        If x.Toks(a).U = "THROW" Then
            Dim segs = x.SplitCommas(a + 1, b)
            ' THROW with no arguments re-raises here as error 50000 with the last caught message,
            ' whereas SQL Server re-raises the caught error with its original number.
            If segs.Count < 2 Then Throw New TSqlError(50000, LastError)
            Throw New TSqlError(CInt(Eval(sc, segs(0)(0), segs(0)(1)).Value), Convert.ToString(Eval(sc, segs(1)(0), segs(1)(1)).Value, Inv))
        End If
        Dim c = x.Close(a + 1)
        Dim args = x.SplitCommas(a + 2, c)
        ' A numeric first argument is used here as the message text itself, whereas SQL Server
        ' treats it as a message id and looks it up among its stored messages.
        Dim msg = Convert.ToString(Eval(sc, args(0)(0), args(0)(1)).Value, Inv)
        Dim sev = If(args.Count > 1, CInt(Eval(sc, args(1)(0), args(1)(1)).Value), 16)
        For k = 3 To args.Count - 1
            Dim pv = Convert.ToString(Eval(sc, args(k)(0), args(k)(1)).Value, Inv)
            Dim m = Regex.Match(msg, "%[-+ 0#]*\d*[dislux]")
            ' Each %d, %s or similar placeholder is swapped for the argument's plain string form,
            ' and its width, precision and flags are dropped, whereas SQL Server applies them when
            ' it formats the message.
            If m.Success Then msg = msg.Substring(0, m.Index) & pv & msg.Substring(m.Index + m.Length)
        Next
        If sev > 10 Then Throw New TSqlError(50000, msg, CByte(Math.Min(sev, 18)))
        BeforeToken()
        Tds.Message(&HAB, 50000, CByte(sev), msg, "")
    End Sub

    Private Sub DoDeclare(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer)
        Dim x = sc.X
        For Each seg In x.SplitCommas(a + 1, b)
            Dim j = seg(0)
            Dim name = x.Toks(j).Text
            j += 1
            If x.At(j).U = "AS" Then j += 1
            If x.At(j).U = "TABLE" Then
                Dim c = x.Close(j + 1)
                PgExec("DROP TABLE IF EXISTS " & Xl.Q(name))
                RunPg("CREATE TEMP TABLE " & Xl.Q(name) & " (" & TableBody(x, j + 2, c, Nothing) & ")", Nothing)
                sc.Vars(name) = New TVal("table", name)
                Continue For
            End If
            ' DECLARE CURSOR always fails in this stub, while SQL Server supports cursors.
            If x.At(j).U = "CURSOR" Then Throw New TSqlError(16916, "Cursors are not supported by this server.")
            Dim tn As String = Nothing, ta As List(Of String) = Nothing
            x.ReadType(j, tn, ta)
            Xl.PgType(tn, ta)
            Dim v As New TVal(tn, Nothing) With {.Args = ta}
            ' Declaring a name that already exists here just replaces the old variable, whereas
            ' SQL Server rejects a second DECLARE of the same name in one batch.
            sc.Vars(name) = v
            If x.At(j).Is_("=") Then v.Value = ConvertTo(Eval(sc, j + 1, seg(1)).Value, tn, ta)
        Next
    End Sub

    Private Sub DoSet(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer)
        Dim x = sc.X
        Dim t = x.Toks(a + 1)
        If t.Kind = TokKind.Var Then
            Dim op = x.Toks(a + 2).Text
            Dim v = Eval(sc, a + 3, b)
            If op = "+=" OrElse op = "-=" Then
                Dim cur As TVal = Nothing
                If Not sc.Vars.TryGetValue(t.Text, cur) Then Throw New TSqlError(137, "Must declare the scalar variable """ & t.Text & """.", 15)
                v = New TVal(v.TType, PgScalar("SELECT " & Literal(cur) & " " & op.Substring(0, 1) & " " & Literal(v)))
            End If
            Assign(sc, t.Text, v.Value)
            Return
        End If
        ' Only NOCOUNT and IDENTITY_INSERT OFF have an effect here. Any other SET option, such as
        ' XACT_ABORT, is silently ignored, whereas SQL Server applies it.
        Select Case t.U
            Case "NOCOUNT" : NoCount = (x.Toks(a + 2).U = "ON")
            Case "IDENTITY_INSERT"
                Dim j = a + 2
                Dim tbl = x.Name(x.ReadName(j))
                If x.At(j).U = "OFF" Then ResyncIdentity(tbl)
        End Select
    End Sub

    ''' <summary>After rows with explicit identity values, the next generated value follows the largest one.</summary>
    Private Sub ResyncIdentity(ByVal tbl As String)
        For Each r In PgRows("SELECT attname FROM pg_attribute WHERE attrelid = to_regclass(" & Xl.Lit(tbl) & ") AND attidentity <> ''")
            Dim col = Xl.Q(CStr(r(0)))
            PgScalar("SELECT setval(pg_get_serial_sequence(" & Xl.Lit(tbl) & ", " & Xl.Lit(CStr(r(0))) & "), max(" & col & ")) FROM " & tbl & " HAVING max(" & col & ") IS NOT NULL")
        Next
    End Sub

    ''' <summary>SELECT @a = x, @b = y [FROM ...]: the last row's values are assigned.</summary>
    Private Function IsAssignSelect(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer) As Boolean
        Dim i = a + 1
        If x.At(i).U = "DISTINCT" Then i += 1
        If x.At(i).U = "TOP" Then i += If(x.At(i + 1).Is_("("), x.Close(i + 1) - i + 1, 2)
        Return x.At(i).Kind = TokKind.Var AndAlso Not x.At(i).Text.StartsWith("@@") AndAlso x.At(i + 1).Is_("=")
    End Function

    Private Sub DoAssignSelect(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer)
        Dim x = sc.X
        Dim i = a + 1
        Dim head = "SELECT "
        If x.At(i).U = "DISTINCT" Then head &= "DISTINCT " : i += 1
        Dim limit = ""
        If x.At(i).U = "TOP" Then
            If x.At(i + 1).Is_("(") Then
                Dim c = x.Close(i + 1) : limit = " LIMIT " & x.Tr(i + 2, c) : i = c + 1
            Else
                limit = " LIMIT " & x.Tr(i + 1, i + 2) : i += 2
            End If
        End If
        Dim listEnd = x.FindTop(i, b, "FROM", "WHERE", "GROUP", "HAVING", "ORDER", "OPTION")
        If listEnd < 0 Then listEnd = b
        Dim names As New List(Of String), exprs As New List(Of String)
        For Each seg In x.SplitCommas(i, listEnd)
            names.Add(x.Toks(seg(0)).Text)
            exprs.Add(x.Tr(seg(0) + 2, seg(1)))
        Next
        Dim rows = PgRows(head & String.Join(", ", exprs) & " " & x.Tr(listEnd, b) & limit)
        If rows.Count > 0 Then
            Dim last = rows(rows.Count - 1)
            For k = 0 To names.Count - 1
                Assign(sc, names(k), If(TypeOf last(k) Is DBNull, Nothing, last(k)))
            Next
        End If
        LastCount = rows.Count
    End Sub

    ' ---------------- EXEC ----------------
    Private Sub DoExec(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer)
        Dim x = sc.X
        Dim i = a
        If x.Toks(i).U = "EXEC" OrElse x.Toks(i).U = "EXECUTE" Then i += 1
        If x.At(i).Is_("(") Then
            Dim c = x.Close(i)
            Dim text = Convert.ToString(Eval(sc, i + 1, c).Value, Inv)
            RunNested(text, NewVars())
            Return
        End If
        Dim retVar As String = Nothing
        If x.At(i).Kind = TokKind.Var AndAlso x.At(i + 1).Is_("=") Then retVar = x.Toks(i).Text : i += 2
        Dim procName As String
        If x.At(i).Kind = TokKind.Var Then
            procName = Convert.ToString(sc.Vars(x.Toks(i).Text).Value, Inv) : i += 1
        Else
            Dim st = i
            x.ReadName(i)
            procName = String.Join("", x.Toks.GetRange(st, i - st).Select(Function(t) If(t.Kind = TokKind.QIdent, "[" & t.Text & "]", t.Text)))
        End If
        Dim args As New List(Of ProcArg)
        For Each seg In x.SplitCommas(i, b)
            If seg(1) <= seg(0) Then Continue For
            Dim pa As New ProcArg
            Dim j = seg(0), e = seg(1)
            If x.Toks(j).Kind = TokKind.Var AndAlso x.At(j + 1).Is_("=") Then pa.Name = x.Toks(j).Text : j += 2
            If x.Toks(e - 1).U = "OUTPUT" OrElse x.Toks(e - 1).U = "OUT" Then
                e -= 1
                If x.Toks(j).Kind = TokKind.Var Then pa.OutVar = x.Toks(j).Text
            End If
            If e - j = 1 AndAlso x.Toks(j).Is_("DEFAULT") Then
                pa.Value = Nothing
            ElseIf e - j = 1 AndAlso x.Toks(j).IsName AndAlso Not x.Toks(j).Is_("NULL") Then
                pa.Value = New TVal("nvarchar", x.Toks(j).Text)      ' a bare word is a string
            Else
                pa.Value = Eval(sc, j, e)
            End If
            args.Add(pa)
        Next
        If procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim vars = NewVars()
            ' The parameter-definition string, args(1), is skipped, and each parameter keeps its
            ' value's own type. OUTPUT parameters are never copied back to the caller. SQL Server,
            ' by contrast, declares the parameters from that definition and supports OUTPUT.
            For k = 2 To args.Count - 1
                If args(k).Name IsNot Nothing Then vars(args(k).Name) = args(k).Value
            Next
            RunNested(Convert.ToString(args(0).Value.Value, Inv), vars)
            Return
        End If
        Dim status = CallProc(procName, args, sc)
        If retVar IsNot Nothing Then Assign(sc, retVar, status)
    End Sub

    Private Sub RunNested(ByVal text As String, ByVal vars As Dictionary(Of String, TVal))
        Dim saved = RetVal
        InTempScope(Sub() RunBatch(text, vars))
        RetVal = saved
    End Sub

    Private ReadOnly TempScopes As New Stack(Of List(Of String))

    ''' <summary>Temporary tables made in a procedure or in dynamic SQL go away at its end, as in SQL Server.</summary>
    Private Sub InTempScope(ByVal body As Action)
        TempScopes.Push(New List(Of String))
        Try
            body()
        Finally
            For Each t In TempScopes.Pop()
                Try
                    RunPg("DROP TABLE IF EXISTS " & t, Nothing)
                Catch ex As Npgsql.PostgresException
                End Try
            Next
        End Try
    End Sub

    Private Sub NoteTemp(ByVal name As String)
        If TempScopes.Count > 0 Then TempScopes.Peek().Add(name)
    End Sub

    ''' <summary>Runs a stored procedure kept in tsql.procs; returns its RETURN status.</summary>
    Private Function CallProc(ByVal procName As String, ByVal args As List(Of ProcArg), ByVal caller As Scope) As Integer
        Dim nx As New Xl(Lex(procName), DbName)
        Dim ni = 0
        Dim parts = nx.ReadName(ni)
        Dim sch = If(parts.Count >= 3 AndAlso parts(0) <> "", parts(0).ToLowerInvariant(), DbName.ToLowerInvariant())
        Dim pname = parts(parts.Count - 1).ToLowerInvariant()
        Dim row = PgRows("SELECT params, body FROM tsql.procs WHERE sch = " & Xl.Lit(sch) & " AND name = " & Xl.Lit(pname))
        If row.Count = 0 Then Throw New TSqlError(2812, "Could not find stored procedure '" & parts(parts.Count - 1) & "'.")
        Dim procDb = If(sch = DbName.ToLowerInvariant(), DbName, sch)
        ' parameters
        Dim px = NewXl(Lex(CStr(row(0)(0))), procDb)
        Dim sc As New Scope With {.X = NewXl(Lex(CStr(row(0)(1))), procDb), .Vars = NewVars()}
        sc.X.Src = CStr(row(0)(1))
        Dim psc As New Scope With {.X = px, .Vars = NewVars()}
        px.VarFn = Function(t) VarLit(psc, t)
        sc.X.VarFn = Function(t) VarLit(sc, t)
        Dim pnames As New List(Of String)
        Dim pouts As New List(Of Boolean)
        For Each seg In px.SplitCommas(0, px.Toks.Count)
            If seg(1) <= seg(0) Then Continue For
            Dim j = seg(0), e = seg(1)
            Dim name = px.Toks(j).Text : j += 1
            If px.At(j).U = "AS" Then j += 1
            Dim tn As String = Nothing, ta As List(Of String) = Nothing
            px.ReadType(j, tn, ta)
            Dim isOut = False
            If px.Toks(e - 1).U = "OUTPUT" OrElse px.Toks(e - 1).U = "OUT" OrElse px.Toks(e - 1).U = "READONLY" Then isOut = px.Toks(e - 1).U <> "READONLY" : e -= 1
            Dim v As New TVal(tn, Nothing) With {.Args = ta}
            Dim k = pnames.Count
            ' Arguments with no matching parameter are ignored here, whether named and unknown or
            ' beyond the parameter count. In SQL Server both cases raise an error.
            Dim arg = args.Find(Function(p) p.Name IsNot Nothing AndAlso p.Name.Equals(name, StringComparison.OrdinalIgnoreCase))
            If arg Is Nothing AndAlso k < args.Count AndAlso args(k).Name Is Nothing Then arg = args(k)
            If arg IsNot Nothing AndAlso arg.Value IsNot Nothing Then
                v.Value = ConvertTo(arg.Value.Value, tn, ta)
            ElseIf px.At(j).Is_("=") Then
                v.Value = ConvertTo(Eval(psc, j + 1, e).Value, tn, ta)
            ElseIf arg Is Nothing Then
                Throw New TSqlError(201, "Procedure or function '" & parts(parts.Count - 1) & "' expects parameter '" & name & "', which was not supplied.")
            End If
            sc.Vars(name) = v
            pnames.Add(name) : pouts.Add(isOut)
        Next
        Dim stmts = New Parser(sc.X).ParseAll()
        Dim oldDb = DbName
        If procDb <> DbName Then SetDatabase(procDb)
        ProcDepth += 1
        Dim savedRet = RetVal
        RetVal = Nothing
        Dim status = 0
        Try
            InTempScope(Sub() If ExecList(stmts, sc) = Flow.Ret AndAlso RetVal IsNot Nothing Then status = Convert.ToInt32(RetVal))
        Finally
            ProcDepth -= 1
            RetVal = savedRet
            If DbName <> oldDb Then SetDatabase(oldDb)
        End Try
        If caller IsNot Nothing Then
            For Each pa In args
                If pa.OutVar Is Nothing Then Continue For
                Dim k = If(pa.Name IsNot Nothing, pnames.FindIndex(Function(n) n.Equals(pa.Name, StringComparison.OrdinalIgnoreCase)), args.IndexOf(pa))
                ' An argument marked OUTPUT for a parameter that is not OUTPUT is skipped silently
                ' in this stub, whereas SQL Server rejects the call with an error.
                If k >= 0 AndAlso pouts(k) Then Assign(caller, pa.OutVar, sc.Vars(pnames(k)).Value)
            Next
        End If
        Return status
    End Function
End Class
