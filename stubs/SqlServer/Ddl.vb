' Stand-in for SQL Server: data and definition statements (INSERT, UPDATE, DELETE, CREATE/ALTER/DROP ...).
Imports System.Text

Partial Friend Class Session
    Private Shared Function Fail(ByVal x As Xl, ByVal i As Integer) As TSqlError
        Return New TSqlError(102, "Incorrect syntax near '" & x.At(i).Text & "'.", 15)
    End Function

    ''' <summary>The schema (database) a multi-part object name lives in.</summary>
    Private Shared Function SchemaOfName(ByVal x As Xl, ByVal p As List(Of String)) As String
        If p.Count >= 3 AndAlso p(p.Count - 3) <> "" Then Return p(p.Count - 3).ToLowerInvariant()
        Return x.Db
    End Function

    Private Sub ExecSimple(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer)
        Dim x = sc.X
        Select Case x.Toks(a).U
            Case "SELECT", "WITH", "("
                If x.Toks(a).U = "SELECT" AndAlso IsAssignSelect(x, a, b) Then DoAssignSelect(sc, a, b) : Return
                Dim into As String = Nothing
                Dim q = x.Query(a, b, True, into)
                If into IsNot Nothing Then
                    Dim temp = into.StartsWith("#")
                    StmtDone(&HC1, RunPg("CREATE " & If(temp, "TEMP ", "") & "TABLE " & into.TrimStart("#"c) & " AS " & q, Nothing), True)
                    If temp AndAlso Not into.StartsWith("#""##") Then NoteTemp(into.TrimStart("#"c)) ' a ## table outlives its batch
                    Return
                End If
                Dim rows As Long = 0
                RunPg(q, Sub(rd) rows += SendResult(rd, x))
                StmtDone(&HC1, rows, True)
            Case "INSERT"
                Dim rows As Long = 0, ret = False
                Dim n = RunPg(TrInsert(x, a, b, ret), Sub(rd) rows += SendResult(rd, x))
                StmtDone(&HC3, If(ret, rows, n), True)
            Case "UPDATE" : StmtDone(&HC5, RunPg(TrUpdate(x, a, b), Nothing), True)
            Case "DELETE" : StmtDone(&HC4, RunPg(TrDelete(x, a, b), Nothing), True)
            Case "CREATE", "ALTER", "DROP", "TRUNCATE" : DoDdl(x, a, b) : StmtDone(0, 0, False)
            Case "BACKUP", "RESTORE" : DoBackup(x, a, b) : StmtDone(0, 0, False)
            Case Else : Throw Fail(x, a)
        End Select
    End Sub

    ' ---------------- INSERT / UPDATE / DELETE ----------------
    Private Function TrInsert(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer, ByRef returning As Boolean) As String
        Dim i = a + 1
        If x.At(i).U = "INTO" Then i += 1
        Dim target = x.Name(x.ReadName(i))
        If x.At(i).U = "WITH" AndAlso x.At(i + 1).Is_("(") Then i = x.Close(i + 1) + 1
        Dim cols = "", names As New List(Of String)
        If x.At(i).Is_("(") AndAlso Not x.IsQueryStart(i + 1) Then
            Dim c = x.Close(i)
            cols = " (" & x.Tr(i + 1, c) & ")"
            names = x.SplitCommas(i + 1, c).ConvertAll(Function(s) x.Toks(s(0)).Text)
            i = c + 1
        End If
        Dim ret = ""
        If x.At(i).U = "OUTPUT" Then
            Dim e = x.FindTop(i + 1, b, "VALUES", "SELECT", "DEFAULT", "WITH")
            Dim outs As New List(Of String)
            For Each seg In x.SplitCommas(i + 1, e)
                Dim j = seg(0)
                If x.Toks(j).U = "INSERTED" AndAlso x.At(j + 1).Is_(".") Then j += 2
                outs.Add(x.Tr(j, seg(1)))
            Next
            ret = " RETURNING " & String.Join(", ", outs)
            returning = True
            i = e
        End If
        Dim rest As String
        Select Case x.At(i).U
            Case "VALUES"
                Dim rows As New List(Of String)
                For Each r In x.SplitCommas(i + 1, b)
                    Dim vals As New List(Of String)
                    For Each v In x.SplitCommas(r(0) + 1, r(1) - 1)
                        vals.Add(Blank0(target, If(vals.Count < names.Count, names(vals.Count), ""), x.Tr(v(0), v(1))))
                    Next
                    rows.Add("(" & String.Join(", ", vals) & ")")
                Next
                rest = "VALUES " & String.Join(", ", rows)
            Case "DEFAULT" : rest = "DEFAULT VALUES"
            Case "SELECT", "WITH", "(" : rest = x.Query(i, b, False)
            Case Else : Throw Fail(x, i)
        End Select
        If cols = "" AndAlso rest <> "DEFAULT VALUES" Then
            ' SQL Server leaves identity columns out of an INSERT without a column list
            Dim r = PgRows("SELECT string_agg(quote_ident(attname), ', ' ORDER BY attnum) FILTER (WHERE attidentity = ''), bool_or(attidentity <> '') FROM pg_attribute WHERE attrelid = to_regclass(" & Xl.Lit(target) & ") AND attnum > 0 AND NOT attisdropped")
            If r.Count > 0 AndAlso TypeOf r(0)(1) Is Boolean AndAlso CBool(r(0)(1)) Then cols = " (" & CStr(r(0)(0)) & ")"
        End If
        Return "INSERT INTO " & target & cols & " " & rest & ret
    End Function

    ''' <summary>SQL Server stores '' as 0 in a whole-number column, where PostgreSQL refuses it: v, or 0 for '' into such a column of table t.</summary>
    Private Function Blank0(ByVal t As String, ByVal col As String, ByVal v As String) As String
        If v <> "''" OrElse col = "" Then Return v
        Dim r = PgRows("SELECT 1 FROM pg_attribute WHERE attrelid = to_regclass(" & Xl.Lit(t) & ") AND attname = " & Xl.Lit(col.ToLowerInvariant()) & " AND atttypid IN ('smallint'::regtype, 'integer'::regtype, 'bigint'::regtype)")
        Return If(r.Count > 0, "0", v)
    End Function

    ''' <summary>UPDATE/DELETE target ... FROM ...: PostgreSQL names the target once, so the FROM clause is rewritten.
    ''' With inner joins the target leaves the FROM list and its join conditions go to WHERE; with outer joins
    ''' the target row is found again by its ctid; a target not in FROM stays as it is.</summary>
    Private Function FromClause(ByVal x As Xl, ByVal verb As String, ByVal targetP As List(Of String), ByVal setPart As String,
                                ByVal a As Integer, ByVal b As Integer, ByVal where As String) As String
        Dim target = targetP(targetP.Count - 1)
        Dim items As New List(Of Integer())   ' {refStart, refEnd, condStart, condEnd}
        Dim outer = False
        Dim d = 0, st = a, onAt = -1
        For j = a To b
            If j < b Then
                Dim t = x.Toks(j)
                If t.Is_("(") Then d += 1
                If t.Is_(")") Then d -= 1
                If d > 0 Then Continue For
                Dim sep = t.Is_(",") OrElse (t.Kind = TokKind.Word AndAlso Array.IndexOf({"JOIN", "INNER", "LEFT", "RIGHT", "FULL", "OUTER", "CROSS"}, t.U) >= 0)
                If t.Kind = TokKind.Word AndAlso t.U = "ON" Then onAt = j
                If Not sep Then Continue For
                If t.U <> "JOIN" AndAlso t.U <> "INNER" AndAlso t.U <> "," Then outer = True
            End If
            If j > st Then items.Add({st, If(onAt >= 0, onAt, j), If(onAt >= 0, onAt + 1, j), j})
            onAt = -1
            st = j + 1
        Next
        Dim found = -1
        Dim refs As New List(Of String), conds As New List(Of String), tables As New List(Of String), aliases As New List(Of String)
        For Each it In items
            Dim k = it(0)
            Dim p = x.ReadName(k)
            Dim al As String = Nothing
            If x.At(k).U = "AS" Then k += 1
            If k < it(1) AndAlso x.At(k).IsName AndAlso Not x.At(k).Is_("WITH") Then al = x.At(k).Text
            If found < 0 AndAlso x.Toks(it(0)).IsName AndAlso (target.Equals(al, StringComparison.OrdinalIgnoreCase) OrElse target.Equals(p(p.Count - 1), StringComparison.OrdinalIgnoreCase)) Then found = refs.Count
            tables.Add(x.Name(p)) : aliases.Add(If(al, p(p.Count - 1)))
            refs.Add(x.Tr(it(0), it(1)))
            If it(3) > it(2) Then conds.Add("(" & x.Tr(it(2), it(3)) & ")")
        Next
        Dim whereAnd = If(where IsNot Nothing, " AND (" & where & ")", "")
        Dim fromWord = If(verb = "UPDATE", " FROM ", " USING ")
        Dim head = If(verb = "UPDATE", "UPDATE ", "DELETE FROM ")
        If found < 0 Then
            Return head & x.Name(targetP) & setPart & fromWord & x.Tr(a, b) & If(where IsNot Nothing, " WHERE " & where, "")
        End If
        If outer Then
            Return head & tables(found) & " AS tsql_u" & setPart & fromWord & x.Tr(a, b) & " WHERE tsql_u.ctid = " & Xl.Q(aliases(found)) & ".ctid" & whereAnd
        End If
        Dim others = refs.Where(Function(r, n) n <> found).ToList()
        If where IsNot Nothing Then conds.Add("(" & where & ")")
        Return head & refs(found) & setPart & If(others.Count > 0, fromWord & String.Join(", ", others), "") &
            If(conds.Count > 0, " WHERE " & String.Join(" AND ", conds), "")
    End Function

    Private Function TrUpdate(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer) As String
        Dim i = a + 1
        ' UPDATE TOP (n) is refused here with error 102, unlike SQL Server, which accepts it and
        ' updates at most n rows.
        If x.At(i).U = "TOP" Then Throw Fail(x, i)
        Dim p = x.ReadName(i)
        If x.At(i).U = "WITH" AndAlso x.At(i + 1).Is_("(") Then i = x.Close(i + 1) + 1
        If x.At(i).U <> "SET" Then Throw Fail(x, i)
        Dim setEnd = x.FindTop(i + 1, b, "FROM", "WHERE", "OUTPUT")
        If setEnd < 0 Then setEnd = b
        Dim sets As New List(Of String)
        For Each seg In x.SplitCommas(i + 1, setEnd)
            Dim j = seg(0)
            Dim lhs = x.ReadName(j)
            If Not x.At(j).Is_("=") Then Throw Fail(x, j)
            sets.Add(Xl.Q(lhs(lhs.Count - 1)) & " = " & Blank0(x.Name(p), lhs(lhs.Count - 1), x.Tr(j + 1, seg(1))))
        Next
        Dim setPart = " SET " & String.Join(", ", sets)
        Dim whereAt = x.FindTop(setEnd, b, "WHERE")
        Dim where = If(whereAt >= 0, x.Tr(whereAt + 1, b), Nothing)
        If setEnd < b AndAlso x.Toks(setEnd).U = "FROM" Then Return FromClause(x, "UPDATE", p, setPart, setEnd + 1, If(whereAt >= 0, whereAt, b), where)
        Return "UPDATE " & x.Name(p) & setPart & If(where IsNot Nothing, " WHERE " & where, "")
    End Function

    Private Function TrDelete(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer) As String
        Dim i = a + 1
        ' DELETE TOP (n) is refused here with error 102, whereas SQL Server accepts it and deletes
        ' at most n rows.
        If x.At(i).U = "TOP" Then Throw Fail(x, i)
        If x.At(i).U = "FROM" Then i += 1
        Dim p = x.ReadName(i)
        If x.At(i).U = "WITH" AndAlso x.At(i + 1).Is_("(") Then i = x.Close(i + 1) + 1
        Dim whereAt = x.FindTop(i, b, "WHERE")
        Dim where = If(whereAt >= 0, x.Tr(whereAt + 1, b), Nothing)
        If x.At(i).U = "FROM" Then Return FromClause(x, "DELETE", p, "", i + 1, If(whereAt >= 0, whereAt, b), where)
        Return "DELETE FROM " & x.Name(p) & If(where IsNot Nothing, " WHERE " & where, "")
    End Function

    ' ---------------- tables ----------------
    ''' <summary>Column definitions and table constraints of CREATE TABLE (tokens [a,b) inside the parentheses).</summary>
    Private Function TableBody(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer, ByVal cols As List(Of String())) As String
        Dim parts As New List(Of String)
        For Each seg In x.SplitCommas(a, b)
            If seg(1) <= seg(0) Then Continue For
            Dim f = x.Toks(seg(0))
            Dim s As String
            If f.Kind = TokKind.Word AndAlso (f.U = "CONSTRAINT" OrElse f.U = "PRIMARY" OrElse f.U = "UNIQUE" OrElse f.U = "FOREIGN" OrElse f.U = "CHECK" OrElse f.U = "INDEX") Then
                s = ConstraintDef(x, seg(0), seg(1))
            Else
                s = ColumnDef(x, seg(0), seg(1), cols)
            End If
            If s <> "" Then parts.Add(s)
        Next
        Return String.Join(", ", parts)
    End Function

    Private Shared ReadOnly ColStops As String() = {"NOT", "NULL", "CONSTRAINT", "PRIMARY", "UNIQUE", "REFERENCES", "CHECK", "IDENTITY", "FOREIGN", "COLLATE", "ROWGUIDCOL", "DEFAULT"}

    Private Function ColumnDef(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer, ByVal cols As List(Of String())) As String
        Dim name = x.Toks(a).Text
        Dim j = a + 1
        If x.At(j).U = "AS" Then Throw New TSqlError(102, "Computed columns are not supported by this server.")
        Dim tn As String = Nothing, ta As List(Of String) = Nothing
        If Not x.ReadType(j, tn, ta) Then Throw Fail(x, j)
        Dim sb As New StringBuilder(Xl.Q(name) & " " & Xl.PgType(tn, ta))
        If cols IsNot Nothing Then cols.Add({name, tn & If(ta.Count > 0, "(" & String.Join(",", ta) & ")", "")})
        While j < b
            Dim t = x.Toks(j)
            Select Case t.U
                Case "IDENTITY"
                    Dim s0 = "1", inc = "1"
                    j += 1
                    If x.At(j).Is_("(") Then
                        Dim c = x.Close(j)
                        Dim nums = x.SplitCommas(j + 1, c)
                        s0 = x.Tr(nums(0)(0), nums(0)(1)) : If nums.Count > 1 Then inc = x.Tr(nums(1)(0), nums(1)(1))
                        j = c + 1
                    End If
                    ' The column becomes GENERATED BY DEFAULT, so an INSERT may give it an
                    ' explicit value without complaint; SQL Server rejects an explicit value for
                    ' an identity column unless IDENTITY_INSERT is ON for that table.
                    sb.Append(" GENERATED BY DEFAULT AS IDENTITY (START WITH " & s0 & " INCREMENT BY " & inc & ")")
                Case "NOT"
                    If x.At(j + 1).U = "NULL" Then sb.Append(" NOT NULL") : j += 2 Else j += 3  ' NOT FOR REPLICATION
                Case "NULL" : sb.Append(" NULL") : j += 1
                ' A column constraint's name and a column collation are skipped, so the collation
                ' never takes effect, unlike SQL Server, which compares and sorts the column by
                ' it.
                Case "CONSTRAINT", "COLLATE" : j += 2
                Case "DEFAULT"
                    Dim e = j + 1
                    Dim d = 0
                    While e < b AndAlso Not (d = 0 AndAlso x.Toks(e).Kind = TokKind.Word AndAlso Array.IndexOf(ColStops, x.Toks(e).U) >= 0)
                        If x.Toks(e).Is_("(") Then d += 1
                        If x.Toks(e).Is_(")") Then d -= 1
                        e += 1
                    End While
                    sb.Append(" DEFAULT " & x.Tr(j + 1, e))
                    j = e
                Case "PRIMARY" : sb.Append(" PRIMARY KEY") : j += 2
                Case "UNIQUE" : sb.Append(" UNIQUE") : j += 1
                Case "REFERENCES"
                    j += 1
                    sb.Append(" REFERENCES " & x.Name(x.ReadName(j)))
                    If x.At(j).Is_("(") Then
                        Dim c = x.Close(j) : sb.Append(" (" & x.Tr(j + 1, c) & ")") : j = c + 1
                    End If
                    sb.Append(RefActions(x, j, b))
                Case "CHECK"
                    Dim c = x.Close(j + 1)
                    sb.Append(" CHECK (" & x.Tr(j + 2, c) & ")") : j = c + 1
                Case "WITH"
                    j = If(x.At(j + 1).Is_("("), x.Close(j + 1) + 1, j + 2)
                Case "ON" : j += 2
                Case "CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE", "FILESTREAM", "ASC", "DESC" : j += 1
                Case Else : Throw Fail(x, j)
            End Select
        End While
        Return sb.ToString()
    End Function

    Private Function RefActions(ByVal x As Xl, ByRef j As Integer, ByVal b As Integer) As String
        Dim r = ""
        While j < b AndAlso x.Toks(j).U = "ON" AndAlso (x.At(j + 1).U = "DELETE" OrElse x.At(j + 1).U = "UPDATE")
            Dim what = x.Toks(j + 1).U
            j += 2
            If x.At(j).U = "NO" Then
                j += 2
            ElseIf x.At(j).U = "SET" Then
                r &= " ON " & what & " SET " & x.At(j + 1).U : j += 2
            Else
                r &= " ON " & what & " " & x.At(j).U : j += 1
            End If
        End While
        If j < b AndAlso x.Toks(j).U = "NOT" Then j += 3
        Return r
    End Function

    ''' <summary>The names in (a [ASC], b [DESC]) at i.</summary>
    Private Shared Function KeyCols(ByVal x As Xl, ByRef i As Integer) As String
        Dim c = x.Close(i)
        Dim names As New List(Of String)
        For Each seg In x.SplitCommas(i + 1, c)
            names.Add(Xl.Q(x.Toks(seg(0)).Text))
        Next
        i = c + 1
        Return "(" & String.Join(", ", names) & ")"
    End Function

    Private Function ConstraintDef(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer) As String
        Dim j = a
        ' The constraint name is dropped, so PostgreSQL picks a name of its own; in SQL Server the
        ' constraint keeps the name given, and later statements can refer to it by that name.
        If x.Toks(j).U = "CONSTRAINT" Then j += 2
        Dim r As String
        Select Case x.At(j).U
            Case "PRIMARY", "UNIQUE"
                r = If(x.Toks(j).U = "PRIMARY", "PRIMARY KEY ", "UNIQUE ")
                j += If(x.Toks(j).U = "PRIMARY", 2, 1)
                While x.At(j).U = "CLUSTERED" OrElse x.At(j).U = "NONCLUSTERED" : j += 1 : End While
                r &= KeyCols(x, j)
            Case "FOREIGN"
                j += 2
                r = "FOREIGN KEY " & KeyCols(x, j)
                If x.At(j).U <> "REFERENCES" Then Throw Fail(x, j)
                j += 1
                r &= " REFERENCES " & x.Name(x.ReadName(j))
                If x.At(j).Is_("(") Then r &= " " & KeyCols(x, j)
                r &= RefActions(x, j, b)
            Case "CHECK"
                j += 1
                If x.At(j).U = "NOT" Then j += 3
                Dim c = x.Close(j)
                r = "CHECK (" & x.Tr(j + 1, c) & ")"
            ' An inline INDEX clause creates no index here, whereas SQL Server builds that index
            ' together with the table.
            Case "INDEX" : Return ""
            Case "DEFAULT" : Return ""
            Case Else : Throw Fail(x, j)
        End Select
        Return r
    End Function

    ''' <summary>Keeps the names of a table and its columns as written (for result columns and sys views).</summary>
    Private Sub RegisterNames(ByVal sch As String, ByVal tbl As String, ByVal cols As List(Of String()), ByVal persist As Boolean)
        Dim lt = tbl.ToLowerInvariant()
        NameCase(lt) = tbl
        For Each c In cols
            NameCase(c(0).ToLowerInvariant()) = c(0)
        Next
        If Not persist Then Return
        Dim vals As New List(Of String) From {"(" & Xl.Lit(sch) & ", " & Xl.Lit(lt) & ", '', " & Xl.Lit(tbl) & ", NULL)"}
        For Each c In cols
            vals.Add("(" & Xl.Lit(sch) & ", " & Xl.Lit(lt) & ", " & Xl.Lit(c(0).ToLowerInvariant()) & ", " & Xl.Lit(c(0)) & ", " & Xl.Lit(c(1)) & ")")
        Next
        RunPg("INSERT INTO tsql.names (sch, tbl, col, name, ttype) VALUES " & String.Join(", ", vals) &
              " ON CONFLICT (sch, tbl, col) DO UPDATE SET name = EXCLUDED.name, ttype = EXCLUDED.ttype", Nothing)
    End Sub

    Private Sub ForgetNames(ByVal sch As String, ByVal tbl As String, Optional ByVal col As String = Nothing)
        RunPg("DELETE FROM tsql.names WHERE sch = " & Xl.Lit(sch) & If(tbl IsNot Nothing, " AND tbl = " & Xl.Lit(tbl.ToLowerInvariant()), "") &
              If(col IsNot Nothing, " AND col = " & Xl.Lit(col.ToLowerInvariant()), ""), Nothing)
    End Sub

    ' ---------------- CREATE / ALTER / DROP ----------------
    Private Sub DoDdl(ByVal x As Xl, ByVal a As Integer, ByVal b As Integer)
        Dim verb = x.Toks(a).U
        Dim what = x.At(a + 1).U
        Dim i = a + 2
        If verb = "TRUNCATE" Then
            RunPg("TRUNCATE TABLE " & x.Name(x.ReadName(i)) & " RESTART IDENTITY", Nothing)
            Return
        End If
        If verb = "CREATE" AndAlso (what = "UNIQUE" OrElse what = "CLUSTERED" OrElse what = "NONCLUSTERED") Then
            Dim uniq = (what = "UNIQUE")
            i = a + 1
            While x.At(i).U <> "INDEX" AndAlso i < b : i += 1 : End While
            CreateIndex(x, i + 1, b, uniq) : Return
        End If
        Select Case verb & " " & what
            Case "CREATE TABLE"
                Dim p = x.ReadName(i)
                Dim tname = x.Name(p)
                Dim isTemp = p(p.Count - 1).StartsWith("#")
                If Not x.At(i).Is_("(") Then Throw Fail(x, i)
                Dim c = x.Close(i)
                Dim cols As New List(Of String())
                RunPg("CREATE " & If(isTemp, "TEMP ", "") & "TABLE " & tname & " (" & TableBody(x, i + 1, c, cols) & ")", Nothing)
                If isTemp Then NoteTemp(tname)
                RegisterNames(SchemaOfName(x, p), p(p.Count - 1), cols, Not isTemp)
            Case "CREATE INDEX" : CreateIndex(x, i, b, False)
            Case "CREATE DATABASE"
                Dim db = x.Toks(i).Text
                RunPg("CREATE SCHEMA " & Xl.Q(db), Nothing)
                NameCase("db:" & db.ToLowerInvariant()) = db
                RunPg("INSERT INTO tsql.names (sch, tbl, col, name) VALUES (" & Xl.Lit(db.ToLowerInvariant()) & ", '', '', " & Xl.Lit(db) & ") ON CONFLICT DO NOTHING", Nothing)
            Case "DROP DATABASE"
                Dim db = x.Toks(i).Text.ToLowerInvariant()
                If db = x.Db Then Throw New TSqlError(3702, "Cannot drop database """ & x.Toks(i).Text & """ because it is currently in use.")
                RunPg("DROP SCHEMA " & Xl.Q(db) & " CASCADE", Nothing)
                ForgetNames(db, Nothing)
                RunPg("DELETE FROM tsql.procs WHERE sch = " & Xl.Lit(db), Nothing)
            ' These statements are accepted and do nothing here; SQL Server would change the
            ' database settings, create or drop the statistics, or drop the trigger.
            Case "ALTER DATABASE", "CREATE STATISTICS", "DROP STATISTICS", "DROP TRIGGER"
            Case "ALTER TABLE" : AlterTable(x, i, b)
            Case "DROP TABLE", "DROP VIEW", "DROP FUNCTION", "DROP PROCEDURE", "DROP PROC", "DROP INDEX"
                Dim ifExists = False
                If x.At(i).U = "IF" AndAlso x.At(i + 1).U = "EXISTS" Then ifExists = True : i += 2
                For Each seg In x.SplitCommas(i, b)
                    Dim j = seg(0)
                    Dim p = x.ReadName(j)
                    Dim sch = SchemaOfName(x, p)
                    Dim obj = p(p.Count - 1)
                    Select Case what
                        Case "PROCEDURE", "PROC"
                            If RunPg("DELETE FROM tsql.procs WHERE sch = " & Xl.Lit(sch) & " AND name = " & Xl.Lit(obj.ToLowerInvariant()), Nothing) = 0 AndAlso Not ifExists Then
                                Throw New TSqlError(3701, "Cannot drop the procedure '" & obj & "', because it does not exist or you do not have permission.")
                            End If
                        Case "INDEX"
                            Dim tbl As String
                            If x.At(j).U = "ON" Then
                                j += 1 : Dim tp = x.ReadName(j) : tbl = tp(tp.Count - 1) : sch = SchemaOfName(x, tp)
                            Else
                                tbl = p(p.Count - 2) : sch = If(p.Count >= 3, SchemaOfName(x, p.GetRange(0, p.Count - 1)), x.Db)
                            End If
                            ' IF EXISTS is always sent, so dropping an index that does not exist
                            ' succeeds silently; SQL Server raises an error for that unless the
                            ' statement itself said IF EXISTS.
                            RunPg("DROP INDEX IF EXISTS " & Xl.Q(sch) & "." & Xl.Q(tbl & "_" & obj), Nothing)
                            Continue For
                        Case Else
                            ' views on a dropped table or view go with it (SQL Server would leave them unusable)
                            RunPg("DROP " & what & If(ifExists, " IF EXISTS ", " ") & x.Name(p) & If(what = "FUNCTION", "", " CASCADE"), Nothing)
                    End Select
                    If Not obj.StartsWith("#") Then ForgetNames(sch, obj)
                Next
            Case Else : Throw Fail(x, a + 1)
        End Select
    End Sub

    Private Sub CreateIndex(ByVal x As Xl, ByVal i As Integer, ByVal b As Integer, ByVal uniq As Boolean)
        Dim iname = x.Toks(i).Text
        i += 1
        If x.At(i).U <> "ON" Then Throw Fail(x, i)
        i += 1
        Dim p = x.ReadName(i)
        RunPg("CREATE " & If(uniq, "UNIQUE ", "") & "INDEX " & Xl.Q(p(p.Count - 1) & "_" & iname) & " ON " & x.Name(p) & " " & KeyCols(x, i), Nothing)
    End Sub

    Private Sub AlterTable(ByVal x As Xl, ByVal i As Integer, ByVal b As Integer)
        Dim p = x.ReadName(i)
        Dim tname = x.Name(p)
        Dim sch = SchemaOfName(x, p)
        ' WITH CHECK or WITH NOCHECK is skipped, so an added CHECK or FOREIGN KEY constraint is
        ' always validated against existing rows by PostgreSQL, while SQL Server's WITH NOCHECK
        ' leaves those rows unchecked.
        If x.At(i).U = "WITH" Then i += 2
        Select Case x.At(i).U
            Case "ADD"
                Dim j = i + 1
                Dim f = x.At(j).U
                If f = "CONSTRAINT" AndAlso x.At(j + 2).U = "DEFAULT" OrElse f = "DEFAULT" Then
                    ' ADD [CONSTRAINT n] DEFAULT (expr) FOR col
                    If f = "CONSTRAINT" Then j += 2
                    Dim forAt = x.FindTop(j + 1, b, "FOR")
                    RunPg("ALTER TABLE " & tname & " ALTER COLUMN " & Xl.Q(x.Toks(forAt + 1).Text) & " SET DEFAULT " & x.Tr(j + 1, forAt), Nothing)
                ElseIf f = "CONSTRAINT" OrElse f = "PRIMARY" OrElse f = "UNIQUE" OrElse f = "FOREIGN" OrElse f = "CHECK" Then
                    Dim s = ConstraintDef(x, j, b)
                    If s <> "" Then RunPg("ALTER TABLE " & tname & " ADD " & s, Nothing)
                Else
                    Dim cols As New List(Of String())
                    Dim adds As New List(Of String)
                    For Each seg In x.SplitCommas(j, b)
                        adds.Add("ADD COLUMN " & ColumnDef(x, seg(0), seg(1), cols))
                    Next
                    RunPg("ALTER TABLE " & tname & " " & String.Join(", ", adds), Nothing)
                    If Not p(p.Count - 1).StartsWith("#") Then RegisterNames(sch, TableCase(p(p.Count - 1)), cols, True)
                End If
            Case "ALTER"
                Dim j = i + 2
                Dim col = x.Toks(j).Text
                j += 1
                Dim tn As String = Nothing, ta As List(Of String) = Nothing
                x.ReadType(j, tn, ta)
                Dim pg = Xl.PgType(tn, ta)
                Dim sql = "ALTER TABLE " & tname & " ALTER COLUMN " & Xl.Q(col) & " TYPE " & pg & " USING CAST(" & Xl.Q(col) & " AS " & pg & ")"
                If x.At(j).U = "NOT" Then sql &= ", ALTER COLUMN " & Xl.Q(col) & " SET NOT NULL"
                If x.At(j).U = "NULL" Then sql &= ", ALTER COLUMN " & Xl.Q(col) & " DROP NOT NULL"
                KeepingViews(tname, Sub() RunPg(sql, Nothing))
                If Not p(p.Count - 1).StartsWith("#") Then RegisterNames(sch, TableCase(p(p.Count - 1)), New List(Of String()) From {New String() {col, tn & If(ta.Count > 0, "(" & String.Join(",", ta) & ")", "")}}, True)
            Case "DROP"
                ' DROP CONSTRAINT returns without doing anything, so the constraint stays in
                ' force, unlike SQL Server, which removes it.
                If x.At(i + 1).U = "CONSTRAINT" Then Return
                Dim j = i + 1
                If x.At(j).U = "COLUMN" Then j += 1
                Dim drops As New List(Of String)
                For Each seg In x.SplitCommas(j, b)
                    drops.Add("DROP COLUMN " & Xl.Q(x.Toks(seg(0)).Text))
                    ForgetNames(sch, p(p.Count - 1), x.Toks(seg(0)).Text)
                Next
                RunPg("ALTER TABLE " & tname & " " & String.Join(", ", drops), Nothing)
            ' Enabling or disabling constraint checks or triggers, and the SET options, are
            ' accepted with no effect here, unlike in SQL Server, where they change how later
            ' statements behave.
            Case "CHECK", "NOCHECK", "SET", "ENABLE", "DISABLE"
            Case Else : Throw Fail(x, i)
        End Select
    End Sub

    ''' <summary>Runs a change that PostgreSQL refuses while views use the object: the views on it are
    ''' dropped first and made again afterwards, as they stay in SQL Server.</summary>
    Private Sub KeepingViews(ByVal rel As String, ByVal change As Action)
        If TranDepth = 0 Then
            ' all or nothing: inside a transaction of its own, each statement in a savepoint
            PgExec("BEGIN")
            TranDepth = 1
            Try
                KeepingViews(rel, change)
                PgExec("COMMIT")
            Catch
                PgExec("ROLLBACK")
                Throw
            Finally
                TranDepth = 0
            End Try
            Return
        End If
        Try
            change()
            Return
        Catch ex As Npgsql.PostgresException When ex.SqlState = "0A000" OrElse ex.SqlState = "2BP01" OrElse ex.SqlState = "42P16" OrElse ex.SqlState = "42804"
        End Try
        Dim views = PgRows("WITH RECURSIVE d(o, lvl) AS (SELECT to_regclass(" & Xl.Lit(rel) & ")::oid, 0 UNION " &
            "SELECT r.ev_class, d.lvl + 1 FROM d JOIN pg_depend dep ON dep.refobjid = d.o AND dep.classid = 'pg_rewrite'::regclass " &
            "JOIN pg_rewrite r ON r.oid = dep.objid WHERE r.ev_class <> d.o AND d.lvl < 20) " &
            "SELECT o::regclass::text, pg_get_viewdef(o), max(lvl) FROM d WHERE lvl > 0 GROUP BY o ORDER BY 3")
        For Each v In Enumerable.Reverse(views)
            RunPg("DROP VIEW IF EXISTS " & CStr(v(0)), Nothing)
        Next
        change()
        For Each v In views
            Try
                RunPg("CREATE VIEW " & CStr(v(0)) & " AS " & CStr(v(1)), Nothing)
            Catch ex As Npgsql.PostgresException
                ' a view that no longer fits is left out, as SQL Server would leave it unusable
            End Try
        Next
    End Sub

    Private Shared Function TableCase(ByVal t As String) As String
        Dim s As String = Nothing
        Return If(NameCase.TryGetValue(t.ToLowerInvariant(), s), s, t)
    End Function
End Class
