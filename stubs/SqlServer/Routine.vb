' Stand-in for SQL Server: CREATE/ALTER VIEW, FUNCTION (as PL/pgSQL) and PROCEDURE (kept as T-SQL, run by the stand-in).
Imports System.Text

Partial Friend Class Session
    Private Sub DoRoutine(ByVal sc As Scope, ByVal a As Integer, ByVal b As Integer)
        Dim x = sc.X
        Dim isAlter = (x.Toks(a).U = "ALTER")
        Dim kind = x.Toks(a + 1).U
        Dim i = a + 2
        Dim p = x.ReadName(i)
        Dim sch = SchemaOfName(x, p)
        Dim obj = p(p.Count - 1)
        Dim target = Xl.Q(sch) & "." & Xl.Q(obj)
        Select Case kind
            Case "VIEW"
                ' A column list after the view name is refused here, though SQL Server accepts
                ' one.
                If x.At(i).Is_("(") Then Throw New TSqlError(102, "A column list on CREATE VIEW is not supported by this server.")
                ' Only one option word after WITH is skipped; SQL Server also accepts several view
                ' attributes separated by commas.
                If x.At(i).U = "WITH" Then i += 2
                If x.At(i).U <> "AS" Then Throw Fail(x, i)
                Dim q = x.Query(i + 1, b, False)
                If isAlter Then
                    Try
                        ' ALTER VIEW creates the view when it does not exist yet, because CREATE
                        ' OR REPLACE does so, while SQL Server reports an invalid object name.
                        RunPg("CREATE OR REPLACE VIEW " & target & " AS " & q, Nothing)
                    Catch ex As Npgsql.PostgresException When ex.SqlState = "42P16" OrElse ex.SqlState = "42804"
                        ' the columns changed: made anew, with the views that use it
                        KeepingViews(target, Sub()
                                                 RunPg("DROP VIEW " & target, Nothing)
                                                 RunPg("CREATE VIEW " & target & " AS " & q, Nothing)
                                             End Sub)
                    End Try
                Else
                    RunPg("CREATE VIEW " & target & " AS " & q, Nothing)
                End If
                Dim cols As New List(Of String())
                For Each r In PgRows("SELECT attname FROM pg_attribute WHERE attrelid = to_regclass(" & Xl.Lit(target) & ") AND attnum > 0 ORDER BY attnum")
                    Dim n = CStr(r(0)), s As String = Nothing
                    If x.Aliases.TryGetValue(n, s) OrElse NameCase.TryGetValue(n, s) OrElse x.Idents.TryGetValue(n, s) Then cols.Add({s, Nothing})
                Next
                RegisterNames(sch, obj, cols, True)
            Case "PROC", "PROCEDURE"
                Dim asAt = x.FindTop(i, b, "AS")
                While asAt > 0 AndAlso x.Toks(asAt - 1).Kind = TokKind.Var      ' @p AS int is a parameter
                    asAt = x.FindTop(asAt + 1, b, "AS")
                End While
                If asAt < 0 Then Throw Fail(x, b - 1)
                Dim pe = asAt
                Dim wi = x.FindTop(i, asAt, "WITH")
                If wi >= 0 Then pe = wi
                Dim params = ""
                If pe > i Then
                    Dim ps = i, pend = pe
                    If x.Toks(ps).Is_("(") AndAlso x.Close(ps) = pe - 1 Then ps += 1 : pend -= 1
                    params = x.Src.Substring(x.Toks(ps).Pos, x.Toks(pend).Pos - x.Toks(ps).Pos)
                End If
                Dim body = If(asAt + 1 < x.Toks.Count, x.Src.Substring(x.Toks(asAt + 1).Pos), "")
                Dim vals = "(" & Xl.Lit(sch) & ", " & Xl.Lit(obj.ToLowerInvariant()) & ", " & Xl.Lit(params) & ", " & Xl.Lit(body) & ")"
                If isAlter Then
                    If RunPg("UPDATE tsql.procs SET params = " & Xl.Lit(params) & ", body = " & Xl.Lit(body) & " WHERE sch = " & Xl.Lit(sch) & " AND name = " & Xl.Lit(obj.ToLowerInvariant()), Nothing) = 0 Then
                        Throw New TSqlError(208, "Invalid object name '" & obj & "'.")
                    End If
                Else
                    If PgScalar("SELECT tsql.object_id(" & Xl.Lit(obj) & ", NULL, " & Xl.Lit(sch) & ")") IsNot Nothing Then
                        Throw New TSqlError(2714, "There is already an object named '" & obj & "' in the database.")
                    End If
                    RunPg("INSERT INTO tsql.procs (sch, name, params, body) VALUES " & vals, Nothing)
                End If
                RegisterNames(sch, obj, New List(Of String()), True)
            Case "FUNCTION"
                Dim f As New FnEmit(Me, x, sch)
                ' For ALTER, Emit writes CREATE OR REPLACE, so ALTER FUNCTION on a missing
                ' function creates it, whereas SQL Server reports an invalid object name.
                Dim sql = f.Emit(i, b, target, isAlter)
                Try
                    RunPg(sql, Nothing)
                Catch ex As Npgsql.PostgresException When isAlter AndAlso (ex.SqlState = "42P13" OrElse ex.SqlState = "42725")
                    RunPg("DROP FUNCTION " & target, Nothing)
                    RunPg(sql, Nothing)
                End Try
                RegisterNames(sch, obj, f.OutCols, True)
            Case Else
                ' CREATE TRIGGER, which SQL Server supports, reaches this branch and fails here.
                Throw New TSqlError(102, "CREATE " & kind & " is not supported by this server.")
        End Select
        StmtDone(0, 0, False)
    End Sub

    ''' <summary>Column names and types of a query, found through a temporary view.</summary>
    Friend Function QueryColumns(ByVal q As String) As List(Of Object())
        PgExec("DROP VIEW IF EXISTS pg_temp.tsql_cols")
        RunPg("CREATE TEMP VIEW tsql_cols AS " & q, Nothing)
        Dim r = PgRows("SELECT attname, format_type(atttypid, atttypmod) FROM pg_attribute WHERE attrelid = 'pg_temp.tsql_cols'::regclass AND attnum > 0 ORDER BY attnum")
        PgExec("DROP VIEW pg_temp.tsql_cols")
        Return r
    End Function
End Class

''' <summary>Writes a T-SQL function as a PostgreSQL function.</summary>
Friend Class FnEmit
    Private ReadOnly S As Session
    Private ReadOnly X As Xl
    Private ReadOnly Sch As String
    Private ReadOnly Decls As New List(Of String)
    Private ReadOnly Types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private NullParams As Boolean
    Private RetType As String
    Public ReadOnly OutCols As New List(Of String())   ' columns of a table-valued function, as written

    Friend Sub New(ByVal s_ As Session, ByVal x_ As Xl, ByVal sch_ As String)
        S = s_ : Sch = sch_
        X = x_
        X.VarFn = AddressOf VarRef
    End Sub

    Private Function VarRef(ByVal t As Tok) As String
        If t.U = "@@ROWCOUNT" Then Return "tsql_rc"
        If t.U = "@@IDENTITY" Then Return "tsql.scope_identity()"
        If t.Text.StartsWith("@@") Then Throw New TSqlError(137, "Must declare the scalar variable """ & t.Text & """.", 15)
        If Not Types.ContainsKey(t.Text) Then Throw New TSqlError(137, "Must declare the scalar variable """ & t.Text & """.", 15)
        If NullParams Then Return "CAST(NULL AS " & Types(t.Text) & ")"
        Return Xl.Q(t.Text)
    End Function

    Public Function Emit(ByVal i As Integer, ByVal b As Integer, ByVal target As String, ByVal isAlter As Boolean) As String
        ' ( params )
        Dim pars As New List(Of String)
        If Not X.At(i).Is_("(") Then Throw New TSqlError(102, "Incorrect syntax near '" & X.At(i).Text & "'.", 15)
        Dim c = X.Close(i)
        For Each seg In X.SplitCommas(i + 1, c)
            If seg(1) <= seg(0) Then Continue For
            Dim j = seg(0)
            Dim name = X.Toks(j).Text : j += 1
            If X.At(j).U = "AS" Then j += 1
            Dim tn As String = Nothing, ta As List(Of String) = Nothing
            X.ReadType(j, tn, ta)
            Dim pt = Xl.PgType(tn, ta, True, True)
            Types(name) = pt
            Dim def = ""
            If X.At(j).Is_("=") Then def = " DEFAULT " & X.Tr(j + 1, seg(1))
            pars.Add(Xl.Q(name) & " " & pt & def)
        Next
        i = c + 1
        If X.At(i).U <> "RETURNS" Then Throw New TSqlError(102, "Incorrect syntax near '" & X.At(i).Text & "'.", 15)
        i += 1
        Dim head = "CREATE " & If(isAlter, "OR REPLACE ", "") & "FUNCTION " & target & "(" & String.Join(", ", pars) & ")"
        Dim setPath = " SET search_path = " & Xl.Q(Sch) & ", tsql"
        If X.At(i).U = "TABLE" Then
            ' inline table-valued function: RETURNS TABLE AS RETURN (query)
            i += 1
            i = SkipWith(i)
            If X.At(i).U = "AS" Then i += 1
            If X.At(i).U <> "RETURN" Then Throw New TSqlError(102, "Incorrect syntax near '" & X.At(i).Text & "'.", 15)
            i += 1
            Dim qa = i, qb = b
            While X.At(qb - 1).Is_(";") : qb -= 1 : End While
            If X.At(qa).Is_("(") AndAlso X.Close(qa) = qb - 1 Then qa += 1 : qb -= 1
            NullParams = True
            Dim cols = S.QueryColumns(X.Query(qa, qb, False))
            NullParams = False
            Dim q = X.Query(qa, qb, False)
            Dim outs = cols.ConvertAll(Function(r) Xl.Q(CStr(r(0))) & " " & CStr(r(1)))
            For Each r In cols
                Dim n = CStr(r(0)), w As String = Nothing
                If X.Aliases.TryGetValue(n, w) OrElse X.Idents.TryGetValue(n, w) Then OutCols.Add({w, Nothing})
            Next
            Return head & " RETURNS TABLE(" & String.Join(", ", outs) & ") LANGUAGE sql STABLE" & setPath & " AS $tsqlfn$ " & q & " $tsqlfn$"
        End If
        ' SQL Server supports multi-statement table-valued functions that return a table variable;
        ' they are refused here.
        If X.At(i).Kind = TokKind.Var Then Throw New TSqlError(102, "Multi-statement table-valued functions are not supported by this server.")
        Dim rn As String = Nothing, ra As List(Of String) = Nothing
        X.ReadType(i, rn, ra)
        RetType = Xl.PgType(rn, ra, True)
        i = SkipWith(i)
        If X.At(i).U = "AS" Then i += 1
        Dim stmts As New List(Of Stmt)
        Dim ps As New Parser(X)
        While i < b
            If X.At(i).Is_(";") Then i += 1 : Continue While
            stmts.Add(ps.One(i))
        End While
        Dim body As New StringBuilder
        For Each s1 In stmts
            EmitStmt(s1, body)
        Next
        Return head & " RETURNS " & RetType & " LANGUAGE plpgsql STABLE" & setPath & " AS $tsqlfn$ DECLARE tsql_r record; tsql_rc bigint := 0; " &
            String.Join(" ", Decls) & " BEGIN " & body.ToString() & " END $tsqlfn$"
    End Function

    Private Function SkipWith(ByVal i As Integer) As Integer
        If X.At(i).U = "WITH" Then
            i += 1
            While X.At(i).IsName AndAlso X.At(i).U <> "AS" AndAlso X.At(i).U <> "BEGIN" AndAlso X.At(i).U <> "RETURN"
                i += 1
                If X.At(i).Is_(",") Then i += 1
            End While
        End If
        Return i
    End Function

    Private Sub EmitStmt(ByVal st As Stmt, ByVal sb As StringBuilder)
        Select Case st.Kind
            Case SK.Block
                For Each s1 In st.Items : EmitStmt(s1, sb) : Next
            Case SK.IfS
                sb.Append("IF " & X.Tr(st.A, st.B) & " THEN ")
                EmitStmt(st.Body, sb)
                If st.Alt IsNot Nothing Then sb.Append(" ELSE ") : EmitStmt(st.Alt, sb)
                sb.Append(" END IF; ")
            Case SK.WhileS
                sb.Append("WHILE " & X.Tr(st.A, st.B) & " LOOP ")
                EmitStmt(st.Body, sb)
                sb.Append(" END LOOP; ")
            Case SK.DeclareS
                For Each seg In X.SplitCommas(st.A + 1, st.B)
                    Dim j = seg(0)
                    Dim name = X.Toks(j).Text : j += 1
                    If X.At(j).U = "AS" Then j += 1
                    Dim tn As String = Nothing, ta As List(Of String) = Nothing
                    X.ReadType(j, tn, ta)
                    Dim pt = Xl.PgType(tn, ta, True)
                    Types(name) = pt
                    Decls.Add(Xl.Q(name) & " " & pt & ";")
                    If X.At(j).Is_("=") Then sb.Append(Xl.Q(name) & " := (" & X.Tr(j + 1, seg(1)) & "); ")
                Next
            Case SK.SetS
                Dim v = X.Toks(st.A + 1)
                If v.Kind <> TokKind.Var Then Return
                VarRef(v)
                Dim op = X.Toks(st.A + 2).Text
                Dim e = X.Tr(st.A + 3, st.B)
                If op = "+=" OrElse op = "-=" Then e = Xl.Q(v.Text) & " " & op.Substring(0, 1) & " (" & e & ")"
                sb.Append(Xl.Q(v.Text) & " := (" & e & "); ")
            Case SK.ReturnS
                sb.Append("RETURN " & If(st.A < st.B, "CAST((" & X.Tr(st.A, st.B) & ") AS " & RetType & ")", "NULL") & "; ")
            Case SK.BreakS : sb.Append("EXIT; ")
            Case SK.ContinueS : sb.Append("CONTINUE; ")
            Case SK.Simple
                ' SELECT @a = x, @b = y [FROM ...]: the last row wins, as in SQL Server
                Dim i = st.A + 1
                If X.Toks(st.A).U <> "SELECT" Then Throw New TSqlError(443, "Invalid use of a side-effecting operator within a function.")
                Dim head = "SELECT "
                ' TOP in a function's SELECT assignment is refused here, though SQL Server allows
                ' it.
                If X.At(i).U = "TOP" Then Throw New TSqlError(102, "TOP in a function's assignment is not supported by this server.")
                Dim listEnd = X.FindTop(i, st.B, "FROM", "WHERE", "GROUP", "HAVING", "ORDER")
                If listEnd < 0 Then listEnd = st.B
                Dim names As New List(Of String), exprs As New List(Of String)
                Dim k = 0
                For Each seg In X.SplitCommas(i, listEnd)
                    If X.Toks(seg(0)).Kind <> TokKind.Var OrElse Not X.At(seg(0) + 1).Is_("=") Then Throw New TSqlError(444, "Select statements included within a function cannot return data to a client.")
                    VarRef(X.Toks(seg(0)))
                    names.Add(Xl.Q(X.Toks(seg(0)).Text))
                    exprs.Add(X.Tr(seg(0) + 2, seg(1)) & " AS c" & k)
                    k += 1
                Next
                sb.Append("tsql_rc := 0; FOR tsql_r IN " & head & String.Join(", ", exprs) & " " & X.Tr(listEnd, st.B) & " LOOP ")
                For k = 0 To names.Count - 1
                    sb.Append(names(k) & " := tsql_r.c" & k & "; ")
                Next
                sb.Append("tsql_rc := tsql_rc + 1; END LOOP; ")
            Case SK.Nop
            Case Else
                Throw New TSqlError(443, "This statement is not supported inside a function by this server.")
        End Select
    End Sub
End Class
