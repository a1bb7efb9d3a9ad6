' Stand-in for SQL Server: splits T-SQL text into tokens.
Imports System.Text

Friend Enum TokKind
    Word        ' identifier or keyword, unquoted (also #temp names)
    QIdent      ' [name] or "name"
    Str         ' 'text' or N'text'
    Num
    Bin         ' 0x0A1B
    Var         ' @name or @@name
    Op
End Enum

Friend Class Tok
    Public Kind As TokKind
    Public Text As String       ' Word: as written; QIdent: the name; Str: the value; Op: the symbol
    Public U As String          ' upper-case Text (Word, Var, Op)
    Public Pos As Integer
    Public Overrides Function ToString() As String
        Return Text
    End Function
    Public Function Is_(ByVal u_ As String) As Boolean
        Return (Kind = TokKind.Word OrElse Kind = TokKind.Op) AndAlso U = u_
    End Function
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.QIdent
        End Get
    End Property
End Class

Friend Module Lexer
    Public Function Lex(ByVal s As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then i += 1 : Continue While
            If c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf(0) : i += 1 : End While
                Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim depth = 0
                Do
                    If i + 1 < n AndAlso s(i) = "/"c AndAlso s(i + 1) = "*"c Then
                        depth += 1 : i += 2
                    ElseIf i + 1 < n AndAlso s(i) = "*"c AndAlso s(i + 1) = "/"c Then
                        depth -= 1 : i += 2
                    Else
                        i += 1
                    End If
                Loop While depth > 0 AndAlso i < n
                Continue While
            End If
            Dim t As New Tok With {.Pos = i}
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                i += 1
                Dim sb As New StringBuilder
                While i < n
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(i)) : i += 1
                End While
                ' Error 105 leaves here with the default class 16, whereas SQL Server reports it
                ' at severity 15.
                If i >= n Then Throw New TSqlError(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                i += 1
                t.Kind = TokKind.Str : t.Text = sb.ToString()
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                i += 1
                Dim sb As New StringBuilder
                While i < n
                    If s(i) = close Then
                        If i + 1 < n AndAlso s(i + 1) = close Then sb.Append(close) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(i)) : i += 1
                End While
                ' An unclosed [ or double quote takes the rest of the text as the name without
                ' error, while SQL Server reports an unclosed quotation mark.
                i += 1
                t.Kind = TokKind.QIdent : t.Text = sb.ToString()
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                Dim st = i + 2
                i = st
                While i < n AndAlso Uri.IsHexDigit(s(i)) : i += 1 : End While
                t.Kind = TokKind.Bin : t.Text = s.Substring(st, i - st)
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim st = i
                While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                If i < n AndAlso (s(i) = "e"c OrElse s(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(s(i + 1)) OrElse ((s(i + 1) = "-"c OrElse s(i + 1) = "+"c) AndAlso i + 2 < n AndAlso Char.IsDigit(s(i + 2)))) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                End If
                t.Kind = TokKind.Num : t.Text = s.Substring(st, i - st)
            ElseIf c = "@"c Then
                Dim st = i
                i += 1
                While i < n AndAlso (IsWordChar(s(i)) OrElse s(i) = "@"c) : i += 1 : End While
                t.Kind = TokKind.Var : t.Text = s.Substring(st, i - st)
            ElseIf IsWordChar(c) OrElse c = "#"c OrElse c = "$"c Then
                Dim st = i
                i += 1
                While i < n AndAlso (IsWordChar(s(i)) OrElse s(i) = "#"c OrElse s(i) = "$"c OrElse s(i) = "@"c) : i += 1 : End While
                t.Kind = TokKind.Word : t.Text = s.Substring(st, i - st)
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                ' Only += and -= form one token; the other compound operators that SQL Server
                ' accepts, such as *= and |=, split here into two Op tokens.
                If two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "!<" OrElse two = "!>" OrElse two = "+=" OrElse two = "-=" Then
                    t.Text = two : i += 2
                Else
                    t.Text = c : i += 1
                End If
                t.Kind = TokKind.Op
            End If
            t.U = t.Text.ToUpperInvariant()
            r.Add(t)
        End While
        Return r
    End Function

    Private Function IsWordChar(ByVal c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse Char.GetUnicodeCategory(c) = Globalization.UnicodeCategory.NonSpacingMark
    End Function
End Module

''' <summary>An error to report to the client as SQL Server would.</summary>
Friend Class TSqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Cls As Byte
    Public Sub New(ByVal number As Integer, ByVal msg As String, Optional ByVal cls As Byte = 16)
        MyBase.New(msg)
        Me.Number = number : Me.Cls = cls
    End Sub
End Class
