' Stand-in for SQL Server: splits a T-SQL batch into statements and control flow.

Friend Enum SK
    Simple
    Block
    IfS
    WhileS
    DeclareS
    SetS
    ReturnS
    BreakS
    ContinueS
    ExecS
    TranS
    UseS
    Routine
    PrintS
    RaiseS
    TryS
    Nop
End Enum

Friend Class Stmt
    Public Kind As SK
    Public A As Integer         ' first token (condition start for IF/WHILE)
    Public B As Integer         ' end (exclusive)
    Public Body As Stmt
    Public Alt As Stmt
    Public Items As List(Of Stmt)
End Class

Friend Class Parser
    Private ReadOnly Toks As List(Of Tok)
    Private ReadOnly X As Xl

    Private Shared ReadOnly StartSet As New HashSet(Of String)(("SELECT INSERT UPDATE DELETE IF ELSE WHILE BEGIN END DECLARE SET RETURN EXEC EXECUTE CREATE ALTER DROP " &
        "TRUNCATE USE PRINT MERGE WITH BREAK CONTINUE RAISERROR COMMIT ROLLBACK SAVE GOTO BACKUP RESTORE THROW OPEN FETCH CLOSE DEALLOCATE GO").Split(" "c))

    Public Sub New(ByVal x_ As Xl)
        X = x_ : Toks = x_.Toks
    End Sub

    Public Function ParseAll() As List(Of Stmt)
        Dim r As New List(Of Stmt)
        Dim i = 0
        While i < Toks.Count
            If Toks(i).Is_(";") Then i += 1 : Continue While
            r.Add(One(i, r.Count = 0))
        End While
        Return r
    End Function

    Private Function At(ByVal i As Integer) As Tok
        Return X.At(i)
    End Function

    Private Function Mk(ByVal k As SK, ByVal a As Integer, ByVal b As Integer) As Stmt
        Return New Stmt With {.Kind = k, .A = a, .B = b}
    End Function

    Private Function Bad(ByVal i As Integer) As TSqlError
        Return New TSqlError(156, "Incorrect syntax near the keyword '" & At(i).Text & "'.", 15)
    End Function

    Public Function One(ByRef i As Integer, Optional ByVal first As Boolean = False) As Stmt
        While At(i).Is_(";") : i += 1 : End While
        Dim t = At(i)
        Dim a = i
        If t.Is_("(") AndAlso X.IsQueryStart(i + 1) Then i = SimpleEnd(i) : Return Mk(SK.Simple, a, i)
        If t.Kind <> TokKind.Word Then Throw New TSqlError(102, "Incorrect syntax near '" & t.Text & "'.", 15)
        Select Case t.U
            Case "BEGIN"
                Dim n = At(i + 1).U
                If n = "TRAN" OrElse n = "TRANSACTION" OrElse n = "DISTRIBUTED" Then
                    i += 2
                    If n = "DISTRIBUTED" Then i += 1
                    If (At(i).Kind = TokKind.Word AndAlso Not StartSet.Contains(At(i).U)) OrElse At(i).Kind = TokKind.Var Then i += 1
                    Return Mk(SK.TranS, a, i)
                End If
                If n = "TRY" Then
                    i += 2
                    Dim tryB = BlockUntil(i, "TRY")
                    If At(i).U <> "BEGIN" OrElse At(i + 1).U <> "CATCH" Then Throw Bad(i)
                    i += 2
                    Dim catchB = BlockUntil(i, "CATCH")
                    Return New Stmt With {.Kind = SK.TryS, .A = a, .B = i, .Body = tryB, .Alt = catchB}
                End If
                i += 1
                Dim blk = BlockUntil(i, Nothing)
                blk.A = a
                Return blk
            Case "IF", "WHILE"
                Dim ce = CondEnd(i + 1)
                Dim s = Mk(If(t.U = "IF", SK.IfS, SK.WhileS), i + 1, ce)
                i = ce
                s.Body = One(i)
                Dim j = i
                While At(j).Is_(";") : j += 1 : End While
                If t.U = "IF" AndAlso At(j).U = "ELSE" Then
                    i = j + 1
                    s.Alt = One(i)
                End If
                Return s
            Case "DECLARE", "SET", "PRINT", "RAISERROR", "THROW"
                i = SimpleEnd(i)
                Return Mk(If(t.U = "DECLARE", SK.DeclareS, If(t.U = "SET", SK.SetS, If(t.U = "PRINT", SK.PrintS, SK.RaiseS))), a, i)
            Case "RETURN"
                i += 1
                Dim n = At(i)
                If i >= Toks.Count OrElse n.Is_(";") OrElse (n.Kind = TokKind.Word AndAlso StartSet.Contains(n.U) AndAlso n.U <> "SELECT") Then Return Mk(SK.ReturnS, a + 1, a + 1)
                i = SimpleEnd(i)
                Return Mk(SK.ReturnS, a + 1, i)
            Case "BREAK" : i += 1 : Return Mk(SK.BreakS, a, i)
            Case "CONTINUE" : i += 1 : Return Mk(SK.ContinueS, a, i)
            ' GO passes as a statement that does nothing, whereas SQL Server does not know GO at
            ' all; only client tools treat it as a batch separator.
            Case "GO" : i += 1 : Return Mk(SK.Nop, a, i)
            Case "EXEC", "EXECUTE"
                i = SimpleEnd(i)
                Return Mk(SK.ExecS, a, i)
            Case "COMMIT", "ROLLBACK", "SAVE"
                i += 1
                If At(i).U = "TRAN" OrElse At(i).U = "TRANSACTION" OrElse At(i).U = "WORK" Then i += 1
                If (At(i).Kind = TokKind.Word AndAlso Not StartSet.Contains(At(i).U)) OrElse At(i).Kind = TokKind.Var Then i += 1
                Return Mk(SK.TranS, a, i)
            Case "USE"
                i += 2
                Return Mk(SK.UseS, a, i)
            Case "CREATE", "ALTER"
                Dim n = At(i + 1).U
                If n = "PROC" OrElse n = "PROCEDURE" OrElse n = "FUNCTION" OrElse n = "VIEW" OrElse n = "TRIGGER" Then
                    ' The routine takes all tokens to the end of the batch even when it is not the
                    ' first statement, while SQL Server raises an error unless CREATE or ALTER of
                    ' a view, procedure, function or trigger begins the batch.
                    i = Toks.Count
                    Return Mk(SK.Routine, a, i)
                End If
                i = SimpleEnd(i)
                Return Mk(SK.Simple, a, i)
            Case "SELECT", "INSERT", "UPDATE", "DELETE", "WITH", "DROP", "TRUNCATE", "MERGE", "BACKUP", "RESTORE"
                i = SimpleEnd(i)
                Return Mk(SK.Simple, a, i)
            Case Else
                If first AndAlso Not Xl.Keywords.Contains(t.U) Then
                    i = SimpleEnd(i)
                    Return Mk(SK.ExecS, a, i)
                End If
                Throw Bad(i)
        End Select
    End Function

    ''' <summary>Statements up to END [word]; i is left after it.</summary>
    Private Function BlockUntil(ByRef i As Integer, ByVal endWord As String) As Stmt
        Dim blk As New Stmt With {.Kind = SK.Block, .Items = New List(Of Stmt)}
        Do
            While At(i).Is_(";") : i += 1 : End While
            If i >= Toks.Count Then Throw New TSqlError(102, "Incorrect syntax near 'END'.", 15)
            If At(i).U = "END" Then
                i += 1
                ' A bare END also closes a TRY or CATCH block here, while SQL Server requires END
                ' TRY and END CATCH.
                If endWord IsNot Nothing AndAlso At(i).U = endWord Then i += 1
                Exit Do
            End If
            blk.Items.Add(One(i))
        Loop
        blk.B = i
        Return blk
    End Function

    Private Function CondEnd(ByVal i As Integer) As Integer
        Dim d = 0, cs = 0
        While i < Toks.Count
            Dim t = Toks(i)
            If t.Kind = TokKind.Op Then
                If t.Text = "(" Then d += 1
                If t.Text = ")" Then d -= 1
            ElseIf t.Kind = TokKind.Word AndAlso d = 0 Then
                If t.U = "CASE" Then
                    cs += 1
                ElseIf t.U = "END" AndAlso cs > 0 Then
                    cs -= 1
                ElseIf cs = 0 AndAlso StartSet.Contains(t.U) Then
                    Return i
                End If
            End If
            i += 1
        End While
        Throw New TSqlError(102, "Incorrect syntax near the end of the IF or WHILE condition.", 15)
    End Function

    ''' <summary>End of a simple statement starting at i0.</summary>
    Public Function SimpleEnd(ByVal i0 As Integer) As Integer
        Dim first = At(i0).U
        Dim isInsert = (first = "INSERT")
        Dim isAlterTable = (first = "ALTER" AndAlso At(i0 + 1).U = "TABLE")
        Dim isMerge = (first = "MERGE")
        Dim seenSet = False, seenSelect = False, seenMain = False, seenValues = False
        Dim d = If(At(i0).Is_("("), 1, 0), cs = 0
        For i = i0 + 1 To Toks.Count - 1
            Dim t = Toks(i)
            If t.Kind = TokKind.Op Then
                If t.Text = "(" Then d += 1
                If t.Text = ")" Then d -= 1
                If d = 0 AndAlso t.Text = ";" Then Return i
                Continue For
            End If
            If d > 0 OrElse t.Kind <> TokKind.Word Then Continue For
            If t.U = "VALUES" Then seenValues = True
            If t.U = "CASE" Then cs += 1 : Continue For
            If t.U = "END" AndAlso cs > 0 Then cs -= 1 : Continue For
            If cs > 0 OrElse Not StartSet.Contains(t.U) Then Continue For
            If isMerge AndAlso t.U <> "GO" Then Continue For
            Dim prev = Toks(i - 1).U
            Select Case t.U
                Case "SELECT"
                    If prev = "UNION" OrElse prev = "ALL" OrElse prev = "EXCEPT" OrElse prev = "INTERSECT" Then Continue For
                    If isInsert AndAlso Not seenSelect AndAlso Not seenValues Then seenSelect = True : Continue For
                    If first = "WITH" AndAlso Not seenMain Then seenMain = True : Continue For
                Case "INSERT", "UPDATE", "DELETE"
                    If prev = "ON" AndAlso t.U <> "INSERT" AndAlso (first = "CREATE" OrElse first = "ALTER") Then Continue For
                    If first = "WITH" AndAlso Not seenMain Then seenMain = True : Continue For
                Case "EXEC", "EXECUTE"
                    If isInsert AndAlso Not seenSelect AndAlso Not seenValues Then seenSelect = True : Continue For
                Case "SET"
                    If first = "UPDATE" AndAlso Not seenSet Then seenSet = True : Continue For
                    If isAlterTable Then Continue For
                Case "ALTER", "DROP"
                    If isAlterTable AndAlso (At(i + 1).U = "COLUMN" OrElse At(i + 1).U = "CONSTRAINT") Then Continue For
                Case "WITH"
                    If Not (At(i + 1).IsName AndAlso (At(i + 2).Is_("AS") OrElse At(i + 2).Is_("("))) Then Continue For
                    If At(i + 1).Kind = TokKind.Word AndAlso (At(i + 1).U = "CHECK" OrElse At(i + 1).U = "NOCHECK") Then Continue For
            End Select
            Return i
        Next
        Return Toks.Count
    End Function
End Class
