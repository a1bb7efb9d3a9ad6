' Stand-in for SQL Server: translates T-SQL token ranges into PostgreSQL SQL.
Imports System.Text

Friend Class Xl
    Public Toks As List(Of Tok)
    Public Src As String                         ' the text the tokens came from
    Public Db As String                          ' current database = schema, lower case
    Public DbName As String                      ' current database as the login or USE wrote it
    Public VarFn As Func(Of Tok, String)         ' renders @var and @@var
    Public ReadFile As Func(Of String, Byte())   ' OPENROWSET(BULK ...)
    Public ReadOnly Aliases As New Dictionary(Of String, String)   ' lower -> as written (AS aliases)
    Public ReadOnly Idents As New Dictionary(Of String, String)    ' lower -> as written (any name)

    Public Shared ReadOnly Keywords As New HashSet(Of String)(("SELECT FROM WHERE AND OR NOT NULL IS IN EXISTS BETWEEN LIKE AS ON JOIN INNER LEFT RIGHT FULL OUTER CROSS " &
        "UNION ALL DISTINCT ORDER BY GROUP HAVING ASC DESC CASE WHEN THEN ELSE END INSERT INTO VALUES UPDATE SET DELETE TOP PERCENT OVER PARTITION " &
        "ROWS RANGE UNBOUNDED PRECEDING FOLLOWING CURRENT ROW EXCEPT INTERSECT WITH TIES DEFAULT ESCAPE ANY SOME PRIMARY KEY FOREIGN REFERENCES " &
        "CONSTRAINT UNIQUE CHECK CASCADE TABLE VIEW COLUMN ADD DROP ALTER CREATE RETURN RETURNS BEGIN DECLARE IF WHILE EXEC EXECUTE NOCHECK").Split(" "c), StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly Hints As New HashSet(Of String)("NOLOCK READUNCOMMITTED ROWLOCK UPDLOCK HOLDLOCK TABLOCK TABLOCKX PAGLOCK NOWAIT READPAST XLOCK SERIALIZABLE READCOMMITTED REPEATABLEREAD INDEX FORCESEEK".Split(" "c), StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly Units As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"year", "year"}, {"yy", "year"}, {"yyyy", "year"}, {"quarter", "quarter"}, {"qq", "quarter"}, {"q", "quarter"},
        {"month", "month"}, {"mm", "month"}, {"m", "month"}, {"dayofyear", "dayofyear"}, {"dy", "dayofyear"}, {"y", "dayofyear"},
        {"day", "day"}, {"dd", "day"}, {"d", "day"}, {"week", "week"}, {"wk", "week"}, {"ww", "week"}, {"weekday", "weekday"},
        {"dw", "weekday"}, {"w", "weekday"}, {"hour", "hour"}, {"hh", "hour"}, {"minute", "minute"}, {"mi", "minute"}, {"n", "minute"},
        {"second", "second"}, {"ss", "second"}, {"s", "second"}, {"millisecond", "millisecond"}, {"ms", "millisecond"}}

    Public Sub New(ByVal tokens As List(Of Tok), ByVal dbName_ As String)
        Toks = tokens
        DbName = dbName_
        Db = dbName_.ToLowerInvariant()
    End Sub

    ' ---------------- helpers ----------------
    Public Function At(ByVal i As Integer) As Tok
        If i >= 0 AndAlso i < Toks.Count Then Return Toks(i)
        Return EofTok
    End Function
    Private Shared ReadOnly EofTok As New Tok With {.Kind = TokKind.Op, .Text = "", .U = ""}

    ''' <summary>Index of the ")" that closes the "(" at i.</summary>
    Public Function Close(ByVal i As Integer) As Integer
        Dim d = 0
        For j = i To Toks.Count - 1
            If Toks(j).Kind = TokKind.Op Then
                If Toks(j).Text = "(" Then d += 1
                If Toks(j).Text = ")" Then d -= 1 : If d = 0 Then Return j
            End If
        Next
        Throw New TSqlError(102, "Incorrect syntax near '('.")
    End Function

    ''' <summary>Splits [a,b) at depth-0 commas.</summary>
    Public Function SplitCommas(ByVal a As Integer, ByVal b As Integer) As List(Of Integer())
        Dim r As New List(Of Integer()), st = a, d = 0, cs = 0
        For i = a To b - 1
            Dim t = Toks(i)
            If t.Kind = TokKind.Op Then
                If t.Text = "(" Then d += 1
                If t.Text = ")" Then d -= 1
                If t.Text = "," AndAlso d = 0 AndAlso cs = 0 Then r.Add({st, i}) : st = i + 1
            ElseIf t.Kind = TokKind.Word AndAlso d = 0 Then
                If t.U = "CASE" Then cs += 1
                If t.U = "END" AndAlso cs > 0 Then cs -= 1
            End If
        Next
        If b > st OrElse r.Count > 0 Then r.Add({st, b})
        Return r
    End Function

    ''' <summary>First depth-0 word among words in [a,b), or -1.</summary>
    Public Function FindTop(ByVal a As Integer, ByVal b As Integer, ByVal ParamArray words As String()) As Integer
        Dim d = 0
        For i = a To b - 1
            Dim t = Toks(i)
            If t.Kind = TokKind.Op Then
                If t.Text = "(" Then d += 1
                If t.Text = ")" Then d -= 1
            ElseIf t.Kind = TokKind.Word AndAlso d = 0 AndAlso Array.IndexOf(words, t.U) >= 0 Then
                Return i
            End If
        Next
        Return -1
    End Function

    Public Shared Function Q(ByVal name As String) As String
        Return """" & name.ToLowerInvariant().Replace("""", """""") & """"
    End Function
    Public Shared Function Lit(ByVal s As String) As String
        If s Is Nothing Then Return "NULL"
        ' NUL characters are removed from every string literal here, while SQL Server keeps them
        ' in string values.
        Return "'" & s.Replace(ChrW(0), "").Replace("'", "''") & "'"
    End Function
    Private Sub Note(ByVal name As String)
        Dim l = name.ToLowerInvariant()
        If Not Idents.ContainsKey(l) Then Idents(l) = name
    End Sub

    ' ---------------- names ----------------
    ''' <summary>Reads a multi-part name at i: a.b.c, a..c. Returns the parts (empty string for a skipped part).</summary>
    Public Function ReadName(ByRef i As Integer) As List(Of String)
        Dim parts As New List(Of String)
        If At(i).Kind = TokKind.Var Then parts.Add(At(i).Text) : i += 1 : Return parts   ' a table variable
        Do
            If At(i).IsName Then
                parts.Add(At(i).Text) : i += 1
            Else
                parts.Add("")
            End If
            If At(i).Is_(".") AndAlso (At(i + 1).IsName OrElse At(i + 1).Is_(".") OrElse At(i + 1).Is_("*")) Then
                i += 1
                If At(i).Is_("*") Then parts.Add("*") : i += 1 : Exit Do
            Else
                Exit Do
            End If
        Loop
        Return parts
    End Function

    ''' <summary>Renders a multi-part object or column name.</summary>
    Public Function Name(ByVal p As List(Of String)) As String
        For Each s In p
            If s <> "" AndAlso s <> "*" Then Note(s)
        Next
        Dim n = p.Count
        Dim f = Function(s As String) If(s = "*", "*", Q(s))
        Select Case n
            Case 1 : Return f(p(0))
            Case 2
                If p(0).Equals("dbo", StringComparison.OrdinalIgnoreCase) OrElse p(0) = "" Then Return Q(Db) & "." & f(p(1))
                If p(0).Equals("sys", StringComparison.OrdinalIgnoreCase) Then Return SysView(Db, p(1))
                Return f(p(0)) & "." & f(p(1))
            Case 3
                If p(0).Equals("dbo", StringComparison.OrdinalIgnoreCase) Then Return Q(Db) & "." & f(p(1)) & "." & f(p(2))
                If p(1).Equals("sys", StringComparison.OrdinalIgnoreCase) Then Return SysView(p(0).ToLowerInvariant(), p(2))
                If p(2).StartsWith("#") Then Return Q(p(2))
                Return Q(p(0)) & "." & f(p(2))
            Case Else
                Return Q(p(n - 4)) & "." & f(p(n - 2)) & "." & f(p(n - 1))
        End Select
    End Function

    Private Function SysView(ByVal db As String, ByVal v As String) As String
        Return "tsql.sys_" & v.ToLowerInvariant() & "(" & Lit(db) & ")"
    End Function

    ' ---------------- types ----------------
    ''' <summary>Reads a T-SQL type at i: name, optional (n[,m]) or (max).</summary>
    Public Function ReadType(ByRef i As Integer, ByRef tname As String, ByRef args As List(Of String)) As Boolean
        args = New List(Of String)
        If Not At(i).IsName Then Return False
        Dim p = ReadName(i)
        tname = p(p.Count - 1).ToLowerInvariant()
        If tname = "double" AndAlso At(i).U = "PRECISION" Then i += 1 : tname = "float"
        If At(i).Is_("(") Then
            Dim c = Close(i)
            For j = i + 1 To c - 1
                If Not At(j).Is_(",") Then args.Add(At(j).Text.ToLowerInvariant())
            Next
            i = c + 1
        End If
        Return True
    End Function

    ''' <summary>The PostgreSQL type for a T-SQL type. wide: parameter types of functions.</summary>
    Public Shared Function PgType(ByVal t As String, ByVal args As List(Of String), Optional ByVal inCast As Boolean = False, Optional ByVal wide As Boolean = False) As String
        Dim a0 = If(args IsNot Nothing AndAlso args.Count > 0, args(0), Nothing)
        Select Case t
            Case "int", "integer" : Return If(wide, "bigint", "integer")
            Case "bigint" : Return "bigint"
            Case "smallint", "tinyint" : Return If(wide, "bigint", "smallint")
            Case "bit" : Return "boolean"
            Case "money" : Return If(wide, "numeric", "numeric(19,4)")
            Case "smallmoney" : Return If(wide, "numeric", "numeric(10,4)")
            Case "decimal", "numeric", "dec"
                If wide Then Return "numeric"
                If a0 Is Nothing Then Return "numeric(18,0)"
                Return "numeric(" & a0 & "," & If(args.Count > 1, args(1), "0") & ")"
            Case "float", "double" : Return "double precision"
            Case "real" : Return "real"
            Case "varchar", "nvarchar", "sysname"
                If wide OrElse a0 = "max" Then Return "text"
                If t = "sysname" Then Return "varchar(128)"
                ' A varchar with no length inside CAST or CONVERT becomes unbounded varchar here.
                ' SQL Server gives it a length of 30 and truncates longer values. In a
                ' declaration, both give a length of 1.
                If a0 Is Nothing Then Return If(inCast, "varchar", "varchar(1)")
                Return "varchar(" & a0 & ")"
            Case "char", "nchar"
                If wide Then Return "text"
                ' As with varchar, char with no length inside CAST becomes unbounded varchar here
                ' instead of SQL Server's length of 30.
                If a0 Is Nothing Then Return If(inCast, "varchar", "char(1)")
                Return "char(" & a0 & ")"
            Case "text", "ntext", "xml", "sql_variant", "geography", "geometry", "hierarchyid" : Return "text"
            ' All four date-time types become timestamp(3) here. This keeps milliseconds and drops
            ' any time zone offset. SQL Server keeps up to seven fractional digits for datetime2
            ' and stores the offset in datetimeoffset.
            Case "datetime", "datetime2", "smalldatetime", "datetimeoffset" : Return If(wide, "timestamp", "timestamp(3)")
            Case "date" : Return "date"
            Case "time" : Return "time"
            Case "image", "varbinary", "binary", "timestamp", "rowversion" : Return "bytea"
            Case "uniqueidentifier" : Return "uuid"
            Case Else : Throw New TSqlError(2715, "Column, parameter, or variable: Cannot find data type " & t & ".")
        End Select
    End Function

    ' ---------------- expressions ----------------
    ''' <summary>Translates tokens [a,b): any SQL fragment (expressions, FROM clauses, predicates).</summary>
    Public Function Tr(ByVal a As Integer, ByVal b As Integer) As String
        Dim sb As New StringBuilder
        Dim i = a
        While i < b
            Dim t = Toks(i)
            Dim piece As String
            Select Case t.Kind
                Case TokKind.Str : piece = Lit(t.Text) : i += 1
                Case TokKind.Num : piece = If(t.U.Contains("E"c), t.Text & "::float8", t.Text) : i += 1
                Case TokKind.Bin : piece = "'\x" & t.Text & "'::bytea" : i += 1
                Case TokKind.Var : piece = VarFn(t) : i += 1
                Case TokKind.Op
                    If t.Text = "." AndAlso At(i + 1).IsName AndAlso At(i - 1).Kind = TokKind.Word AndAlso Keywords.Contains(At(i - 1).U) Then
                        piece = Word(i, b)   ' FROM .table: an empty schema part names the current database
                    ElseIf t.Text = "(" Then
                        Dim c = Close(i)
                        If c > b Then Throw New TSqlError(102, "Incorrect syntax near '('.")
                        If IsQueryStart(i + 1) Then
                            piece = "(" & Query(i + 1, c, False) & ")"
                        Else
                            piece = "(" & Tr(i + 1, c) & ")"
                        End If
                        i = c + 1
                    Else
                        ' T-SQL operators PostgreSQL spells otherwise
                        piece = If(t.Text = "!<", ">=", If(t.Text = "!>", "<=", If(t.Text = "^", "#", t.Text))) : i += 1
                    End If
                Case Else
                    piece = Word(i, b)
            End Select
            If sb.Length > 0 Then sb.Append(" "c)
            sb.Append(piece)
        End While
        Return sb.ToString()
    End Function

    Public Function IsQueryStart(ByVal i As Integer) As Boolean
        Return At(i).Kind = TokKind.Word AndAlso (At(i).U = "SELECT" OrElse At(i).U = "WITH")
    End Function

    ''' <summary>A word or quoted name at i (keywords, function calls, names, hints).</summary>
    Private Function Word(ByRef i As Integer, ByVal b As Integer) As String
        Dim t = Toks(i)
        If t.Kind = TokKind.Word AndAlso Keywords.Contains(t.U) AndAlso Not (At(i + 1).Is_("(") AndAlso (t.U = "LEFT" OrElse t.U = "RIGHT")) Then
            i += 1
            Select Case t.U
                ' LIKE always matches without regard to case here. SQL Server follows the
                ' collation, so under a case-sensitive collation it does tell case apart.
                Case "LIKE" : Return "ILIKE"
                Case "WITH"
                    If At(i).Is_("(") AndAlso Hints.Contains(At(i + 1).U) Then i = Close(i) + 1 : Return ""
                    Return "WITH"
                Case "AS"
                    If At(i).IsName AndAlso Not At(i + 1).Is_(".") AndAlso Not At(i + 1).Is_("(") Then
                        ' whatever follows AS is a name, even a keyword
                        Aliases(At(i).Text.ToLowerInvariant()) = At(i).Text
                        i += 1
                        Return "AS " & Q(Toks(i - 1).Text)
                    ElseIf At(i).Kind = TokKind.Str Then
                        Aliases(At(i).Text.ToLowerInvariant()) = At(i).Text
                        i += 1
                        Return "AS " & Q(Toks(i - 1).Text)
                    End If
                    Return "AS"
                Case Else : Return t.U
            End Select
        End If
        If t.Kind = TokKind.Word Then
            Select Case t.U
                Case "CURRENT_TIMESTAMP" : i += 1 : Return "tsql.getdate()"
                Case "OPENROWSET" : Return OpenRowset(i)
            End Select
        End If
        If t.Kind = TokKind.Word AndAlso t.Text.StartsWith("$") Then i += 1 : Return t.Text
        Dim p = ReadName(i)
        Dim geo = Geography(p, i)
        If geo IsNot Nothing Then Return geo
        If At(i).Is_("(") Then
            Dim c = Close(i)
            ' FROM t (NOLOCK)
            If c = i + 2 AndAlso Hints.Contains(At(i + 1).U) Then i = c + 1 : Return Name(p)
            Dim r = Func(p, i + 1, c)
            i = c + 1
            If At(i).Kind = TokKind.Word AndAlso At(i).U = "OVER" AndAlso r.StartsWith("CAST(count(") Then
                ' COUNT(...) OVER (...): the cast goes around the window call
                Dim oc = Close(i + 1)
                r = "CAST(" & r.Substring(5, r.Length - 5 - " AS integer)".Length) & " OVER (" & Tr(i + 2, oc) & ") AS integer)"
                i = oc + 1
            End If
            Return r
        End If
        Return Name(p)
    End Function

    ''' <summary>The geography members the program reads, for the name p read up to i: x.Lat, x.Long and
    ''' x.STDistance(y), x a geography column (text holding WKT; Compat's tsql.geo_ functions read it). No table of the
    ''' program has a column named Lat or Long, so a name that ends in one of them is a member. Nothing when p is none.</summary>
    Private Function Geography(ByVal p As List(Of String), ByRef i As Integer) As String
        If p.Count < 2 OrElse p(p.Count - 2) = "" Then Return Nothing
        Dim m = p(p.Count - 1).ToUpperInvariant()
        If (m = "LAT" OrElse m = "LONG") AndAlso Not At(i).Is_("(") Then Return "tsql.geo_" & m.ToLowerInvariant() & "(" & Name(p.GetRange(0, p.Count - 1)) & ")"
        If m = "STDISTANCE" AndAlso At(i).Is_("(") Then
            Dim c = Close(i)
            Dim r = "tsql.geo_distance(" & Name(p.GetRange(0, p.Count - 1)) & ", " & Tr(i + 1, c) & ")"
            i = c + 1
            Return r
        End If
        Return Nothing
    End Function

    Private Function Args(ByVal a As Integer, ByVal b As Integer) As List(Of String)
        Dim r As New List(Of String)
        For Each seg In SplitCommas(a, b)
            r.Add(Tr(seg(0), seg(1)))
        Next
        Return r
    End Function

    Private Function Unit(ByVal i As Integer) As String
        Dim u As String = Nothing
        If Not Units.TryGetValue(Toks(i).Text, u) Then Throw New TSqlError(155, "'" & Toks(i).Text & "' is not a recognized datepart option.")
        Return Lit(u)
    End Function

    ''' <summary>A function call name(args) where args are tokens [a,b).</summary>
    Private Function Func(ByVal p As List(Of String), ByVal a As Integer, ByVal b As Integer) As String
        If p.Count > 1 Then
            ' dbo.F(...) and db.dbo.F(...) are user functions
            Return Name(p) & "(" & String.Join(", ", Args(a, b)) & ")"
        End If
        Dim fname = p(0).ToUpperInvariant()
        Select Case fname
            Case "CHAR", "NCHAR" : Return "chr(" & Tr(a, b) & ")"
            ' Any seed passed to RAND is dropped, so RAND(seed) does not repeat its value as it
            ' does in SQL Server.
            Case "RAND" : Return "random()"
            Case "CAST", "TRY_CAST"
                Dim asAt = FindTop(a, b, "AS")
                Dim j = asAt + 1, tn As String = Nothing, ta As List(Of String) = Nothing
                ReadType(j, tn, ta)
                Return "CAST(" & Tr(a, asAt) & " AS " & PgType(tn, ta, True) & ")"
            Case "CONVERT", "TRY_CONVERT"
                Dim segs = SplitCommas(a, b)
                Dim j = segs(0)(0), tn As String = Nothing, ta As List(Of String) = Nothing
                ReadType(j, tn, ta)
                Dim v = Tr(segs(1)(0), segs(1)(1))
                If segs.Count > 2 Then v = "tsql.t_convert_style(" & v & ", " & Tr(segs(2)(0), segs(2)(1)) & ")"
                Return "CAST(" & v & " AS " & PgType(tn, ta, True) & ")"
            Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                Dim segs = SplitCommas(a, b)
                Dim rest As New List(Of String)
                For k = 1 To segs.Count - 1 : rest.Add(Tr(segs(k)(0), segs(k)(1))) : Next
                Dim fn = "tsql.t_" & fname.ToLowerInvariant() & "(" & Unit(segs(0)(0)) & ", " & String.Join(", ", rest) & ")"
                ' DATENAME gives the datepart number as text here. DATENAME(month, d) or
                ' DATENAME(weekday, d) thus yields a number where SQL Server yields the month's or
                ' day's name.
                If fname = "DATENAME" Then Return "CAST(tsql.t_datepart(" & Unit(segs(0)(0)) & ", " & rest(0) & ") AS text)"
                Return fn
            Case "YEAR", "MONTH", "DAY"
                Return "tsql.t_datepart('" & fname.ToLowerInvariant() & "', " & Tr(a, b) & ")"
            Case "IIF"
                Dim x = Args(a, b)
                Return "(CASE WHEN " & x(0) & " THEN " & x(1) & " ELSE " & x(2) & " END)"
            Case "COUNT", "COUNT_BIG"
                Dim inner = Tr(a, b)
                If fname = "COUNT_BIG" Then Return "count(" & inner & ")"
                Return "CAST(count(" & inner & ") AS integer)"
            Case "GETDATE", "SYSDATETIME" : Return "tsql.getdate()"
            Case "GETUTCDATE", "SYSUTCDATETIME" : Return "CAST(timezone('utc', now()) AS timestamp(3))"
            Case "NEWID" : Return "gen_random_uuid()"
            ' The table argument of IDENT_CURRENT is ignored, and it returns the same value as
            ' SCOPE_IDENTITY. In SQL Server it returns the last identity made for the named table
            ' in any session and scope.
            Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return "tsql.scope_identity()"
            Case "DB_NAME" : Return Lit(DbName)
            Case "OBJECT_ID"
                Dim x = Args(a, b)
                Return "tsql.object_id(" & x(0) & ", " & If(x.Count > 1, x(1), "NULL") & ", " & Lit(Db) & ")"
            Case "ISNULL", "LEN", "LTRIM", "RTRIM", "LEFT", "RIGHT", "SUBSTRING", "CHARINDEX", "REPLACE", "STR", "ROUND", "DB_ID",
                 "HASHBYTES", "SERVERPROPERTY", "ISNUMERIC", "DATALENGTH", "QUOTENAME", "SPACE", "REPLICATE", "STUFF"
                Return "tsql.t_" & fname.ToLowerInvariant() & "(" & String.Join(", ", Args(a, b)) & ")"
            Case Else
                Note(p(0))
                Return p(0).ToLowerInvariant() & "(" & String.Join(", ", Args(a, b)) & ")"
        End Select
    End Function

    ''' <summary>OPENROWSET(BULK 'file', SINGLE_BLOB): the stand-in reads the file.</summary>
    Private Function OpenRowset(ByRef i As Integer) As String
        Dim c = Close(i + 1)
        Dim f = Toks(i + 3)
        If Not Toks(i + 2).U = "BULK" OrElse f.Kind <> TokKind.Str Then Throw New TSqlError(102, "Incorrect syntax near 'OPENROWSET'.")
        Dim data = ReadFile(f.Text)
        i = c + 1
        Idents("bulkcolumn") = "BulkColumn"
        Return "(SELECT '\x" & Convert.ToHexString(data) & "'::bytea AS bulkcolumn)"
    End Function

    ' ---------------- queries ----------------
    ''' <summary>A query [a,b): SELECT ... [UNION ...], or WITH cte AS (...) SELECT. top: the statement's own result (unnamed columns are marked).</summary>
    Public Function Query(ByVal a As Integer, ByVal b As Integer, ByVal top As Boolean, Optional ByRef intoName As String = Nothing) As String
        If At(a).U = "WITH" Then
            ' WITH name [(cols)] AS (query) [, ...] main
            Dim sb As New StringBuilder("WITH ")
            Dim i = a + 1
            Do
                Dim p = ReadName(i)
                sb.Append(Name(p))
                If At(i).Is_("(") Then
                    Dim c0 = Close(i) : sb.Append(" (" & Tr(i + 1, c0) & ")") : i = c0 + 1
                End If
                Dim c = Close(i + 1)
                sb.Append(" AS (" & Query(i + 2, c, False) & ")")
                i = c + 1
                If At(i).Is_(",") Then sb.Append(", ") : i += 1 Else Exit Do
            Loop
            Return sb.ToString() & " " & Query(i, b, top, intoName)
        End If
        ' split on UNION / EXCEPT / INTERSECT at depth 0
        Dim parts As New List(Of String)
        Dim st = a, first = True, firstB = a
        Dim d = 0
        Dim sbq As New StringBuilder
        For i = a To b
            Dim atEnd = (i = b)
            If Not atEnd Then
                Dim t = Toks(i)
                If t.Kind = TokKind.Op Then
                    If t.Text = "(" Then d += 1
                    If t.Text = ")" Then d -= 1
                    Continue For
                End If
                If d <> 0 OrElse t.Kind <> TokKind.Word OrElse Not (t.U = "UNION" OrElse t.U = "EXCEPT" OrElse t.U = "INTERSECT") Then Continue For
            End If
            Dim tail As String = Nothing
            If atEnd AndAlso Not first Then
                ' ORDER BY after the last member orders the whole union
                Dim ob = FindTop(st, b, "ORDER")
                If ob >= 0 Then tail = " " & UnionOrder(a, firstB, ob, b) : b = ob
                sbq.Append(SelectCore(st, b, top AndAlso first, intoName, True))
                sbq.Append(tail)
                Exit For
            End If
            If atEnd Then
                sbq.Append(SelectCore(st, b, top, intoName, False))
                Exit For
            End If
            sbq.Append(SelectCore(st, i, top AndAlso first, intoName, True))   ' the first SELECT's INTO takes the whole union
            If first Then firstB = i
            first = False
            sbq.Append(" " & Toks(i).U & " ")
            st = i + 1
            If At(st).U = "ALL" Then sbq.Append("ALL ") : st += 1
        Next
        Return sbq.ToString()
    End Function

    ''' <summary>ORDER BY [ob,b) of a union whose first SELECT is [a,fb): as in SQL Server, an item naming a column that
    ''' the first SELECT gave an alias orders by that alias.</summary>
    Private Function UnionOrder(ByVal a As Integer, ByVal fb As Integer, ByVal ob As Integer, ByVal b As Integer) As String
        Dim aliases As New Dictionary(Of String, Integer)
        If At(a).U = "SELECT" Then
            Dim lEnd = FindTop(a + 1, fb, "FROM")
            For Each seg In SplitCommas(a + 1, If(lEnd < 0, fb, lEnd))
                Dim e = seg(1) - 1
                If e - 2 >= seg(0) AndAlso At(e - 1).U = "AS" AndAlso At(e - 2).IsName Then aliases(At(e - 2).U) = e
            Next
        End If
        Dim items As New List(Of String)
        For Each seg In SplitCommas(ob + 2, b)
            Dim k = seg(0)
            If At(k).IsName AndAlso aliases.ContainsKey(At(k).U) AndAlso (k + 1 = seg(1) OrElse At(k + 1).U = "ASC" OrElse At(k + 1).U = "DESC") Then
                items.Add(Tr(aliases(At(k).U), aliases(At(k).U) + 1) & " " & Tr(k + 1, seg(1)))
            Else
                items.Add(Tr(seg(0), seg(1)))
            End If
        Next
        Return "ORDER BY " & String.Join(", ", items)
    End Function

    ''' <summary>One SELECT [DISTINCT] [TOP n [PERCENT]] list [INTO x] [FROM ...] ... ; inUnion: LIMIT needs parentheses.</summary>
    Private Function SelectCore(ByVal a As Integer, ByVal b As Integer, ByVal top As Boolean, ByRef intoName As String, ByVal inUnion As Boolean) As String
        If At(a).Is_("(") AndAlso Close(a) = b - 1 Then Return "(" & Query(a + 1, b - 1, top, intoName) & ")"
        If At(a).U <> "SELECT" Then Throw New TSqlError(102, "Incorrect syntax near '" & At(a).Text & "'.")
        Dim i = a + 1
        Dim head = "SELECT "
        If At(i).U = "DISTINCT" Then head &= "DISTINCT " : i += 1
        If At(i).U = "ALL" Then i += 1
        Dim limit As String = Nothing, percent = False
        If At(i).U = "TOP" Then
            i += 1
            If At(i).Is_("(") Then
                Dim c = Close(i) : limit = Tr(i + 1, c) : i = c + 1
            Else
                limit = Tr(i, i + 1) : i += 1
            End If
            If At(i).U = "PERCENT" Then percent = True : i += 1
            ' WITH TIES is skipped, so LIMIT stops at exactly n rows. SQL Server also returns
            ' further rows that tie with the last one on the ORDER BY.
            If At(i).U = "WITH" AndAlso At(i + 1).U = "TIES" Then i += 2
        End If
        Dim fromAt = FindTop(i, b, "FROM", "WHERE", "GROUP", "HAVING", "ORDER", "INTO", "OPTION", "FOR")
        Dim listEnd = If(fromAt < 0, b, fromAt)
        If fromAt >= 0 AndAlso Toks(fromAt).U = "INTO" Then top = False   ' a new table's columns all need names
        Dim items As New List(Of String)
        For Each seg In SplitCommas(i, listEnd)
            ' SELECT NULL ... INTO makes an int column in SQL Server (PostgreSQL would make it text); in a union the other branches type it
            If fromAt >= 0 AndAlso Not inUnion AndAlso Toks(fromAt).U = "INTO" AndAlso Toks(seg(0)).U = "NULL" AndAlso (seg(1) = seg(0) + 1 OrElse Toks(seg(0) + 1).U = "AS") Then
                items.Add("CAST(NULL AS integer)" & SelectItem(seg(0), seg(1), top).Substring(4))
            Else
                items.Add(SelectItem(seg(0), seg(1), top))
            End If
        Next
        Dim sb As New StringBuilder(head & String.Join(", ", items))
        Dim restA = listEnd
        If fromAt >= 0 AndAlso Toks(fromAt).U = "INTO" Then
            Dim j = fromAt + 1
            Dim p = ReadName(j)
            intoName = Name(p)
            If p(p.Count - 1).StartsWith("#") Then intoName = "#" & intoName
            restA = j
        End If
        Dim restB = b
        ' OPTION and FOR clauses are dropped. Query hints are therefore ignored, and FOR XML or
        ' FOR JSON yields plain rows instead of the single XML or JSON value SQL Server returns.
        Dim opt = FindTop(restA, b, "OPTION", "FOR")
        If opt >= 0 Then restB = opt
        Dim rest = Tr(restA, restB)
        If percent Then
            If limit.Trim() = "100" Then
                limit = Nothing
            Else
                Dim fromPart = rest
                Dim ob = FindTop(restA, restB, "ORDER")
                If ob >= 0 Then fromPart = Tr(restA, ob)
                limit = "(SELECT CEIL(count(*) * (" & limit & ") / 100.0) FROM (SELECT 1 " & fromPart & ") AS tsql_p)"
            End If
        End If
        If rest <> "" Then sb.Append(" " & rest)
        If limit IsNot Nothing Then
            sb.Append(" LIMIT " & limit)
            If inUnion Then Return "(" & sb.ToString() & ")"
        End If
        Return sb.ToString()
    End Function

    ''' <summary>One select-list item: expr [AS] alias, alias = expr, *, t.*.</summary>
    Private Function SelectItem(ByVal a As Integer, ByVal b As Integer, ByVal top As Boolean) As String
        ' alias = expr
        If b - a >= 3 AndAlso (Toks(a).IsName OrElse Toks(a).Kind = TokKind.Str) AndAlso Toks(a + 1).Is_("=") Then
            Aliases(Toks(a).Text.ToLowerInvariant()) = Toks(a).Text
            Return Tr(a + 2, b) & " AS " & Q(Toks(a).Text)
        End If
        ' expr alias (no AS)
        If b - a >= 2 AndAlso (Toks(b - 1).Kind = TokKind.QIdent OrElse Toks(b - 1).Kind = TokKind.Str OrElse (Toks(b - 1).Kind = TokKind.Word AndAlso Not Keywords.Contains(Toks(b - 1).U))) _
            AndAlso Not Toks(b - 2).Is_(".") AndAlso Not Toks(b - 2).Is_("AS") AndAlso Not IsOperator(Toks(b - 2)) Then
            Aliases(Toks(b - 1).Text.ToLowerInvariant()) = Toks(b - 1).Text
            Return Tr(a, b - 1) & " AS " & Q(Toks(b - 1).Text)
        End If
        Dim s = Tr(a, b)
        ' x.Lat and x.Long keep the member's name, as the program's map reads them
        Dim k = a, gp = ReadName(k)
        If k = b AndAlso gp.Count >= 2 AndAlso (gp(gp.Count - 1).Equals("Lat", StringComparison.OrdinalIgnoreCase) OrElse gp(gp.Count - 1).Equals("Long", StringComparison.OrdinalIgnoreCase)) Then
            Note(gp(gp.Count - 1))
            Return s & " AS " & Q(gp(gp.Count - 1))
        End If
        If top Then
            ' a plain column name or an alias keeps its name; other expressions have none, as in SQL Server
            Dim plain = True
            Dim j = a
            ReadName(j)
            If j <> b OrElse Not Toks(a).IsName Then plain = False
            If b = a + 1 AndAlso Toks(a).Is_("*") Then plain = True
            If FindTop(a, b, "AS") >= 0 Then plain = True
            If Not plain Then s &= " AS ""$noname"""
        End If
        Return s
    End Function

    Private Shared Function IsOperator(ByVal t As Tok) As Boolean
        Return t.Kind = TokKind.Op AndAlso t.Text <> ")"
    End Function
End Class
