' Stand-in for the SMS gateway (the internet SMS panel or the GSM modem) that the maker's ESH.SMS screens talk to: a
' plain folder, <program folder>/SMS, where a test or a person can read what was sent and put what is to be received.
'   Sent.txt   one line a sent message:    time<TAB>reference<TAB>line<TAB>number<TAB>text
'   Inbox.txt  one line a waiting message: time<TAB>number<TAB>text   (taken into Recived.txt when read)
'   USSD.txt   one line a USSD command given to the modem: time<TAB>line<TAB>command
' In texts a line break is written \n, a tab \t and a backslash \\. Times are yyyy-MM-dd HH:mm:ss.
Imports System.IO
Imports System.Text

Namespace ESH.SMS

    Friend Module Sms_Gateway
        Private ReadOnly Lock As New Object

        Friend ReadOnly Property Folder As String
            Get
                Return ESH.Services.Host.Z_Dir("SMS")
            End Get
        End Property

        Friend Function Z_Escape(ByVal S As String) As String
            Return If(S, "").Replace("\", "\\").Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n").Replace(vbTab, "\t")
        End Function

        Friend Function Z_Unescape(ByVal S As String) As String
            Dim B As New StringBuilder
            Dim i As Integer = 0
            While i < S.Length
                If S(i) = "\"c AndAlso i + 1 < S.Length Then
                    i += 1
                    B.Append(If(S(i) = "n"c, vbCrLf, If(S(i) = "t"c, vbTab, S(i).ToString)))
                Else
                    B.Append(S(i))
                End If
                i += 1
            End While
            Return B.ToString
        End Function

        ''' <summary>A number as the gateway takes it: Persian/Arabic digits made plain, spaces and dashes removed.
        ''' Nothing when it is not a phone number.</summary>
        Friend Function Z_Number(ByVal Mobile As String) As String
            Dim B As New StringBuilder
            For Each C As Char In If(Mobile, "").Trim
                If C >= "۰"c AndAlso C <= "۹"c Then
                    B.Append(ChrW(AscW(C) - AscW("۰"c) + 48))
                ElseIf C >= "٠"c AndAlso C <= "٩"c Then
                    B.Append(ChrW(AscW(C) - AscW("٠"c) + 48))
                ElseIf Char.IsDigit(C) OrElse (C = "+"c AndAlso B.Length = 0) Then
                    B.Append(C)
                ElseIf C <> " "c AndAlso C <> "-"c Then
                    Return Nothing
                End If
            Next
            If B.ToString.TrimStart("+"c).Length < 4 Then Return Nothing
            Return B.ToString
        End Function

        ''' <summary>Hands a message to the gateway; returns the gateway's reference for it.</summary>
        Friend Function Send(ByVal Line As String, ByVal Mobile As String, ByVal Matn As String) As String
            Dim Number As String = Z_Number(Mobile)
            If Number Is Nothing Then Throw New ArgumentException("شماره همراه نامعتبر است: " & Mobile)
            If String.IsNullOrEmpty(Matn) Then Throw New ArgumentException("متن پیامک خالی است")
            SyncLock Lock
                Dim Ref As String = Now.ToString("yyMMddHHmmssfff") & Guid.NewGuid.ToString("N").Substring(0, 4)
                File.AppendAllText(Path.Combine(Folder, "Sent.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Ref & vbTab & Z_Escape(Line) &
                                   vbTab & Number & vbTab & Z_Escape(Matn) & Environment.NewLine, ESH.Services.Host.Utf8)
                Return Ref
            End SyncLock
        End Function

        ''' <summary>Whether the gateway has the message of this reference (the stand-in's delivery report).</summary>
        Friend Function Is_Sent(ByVal Ref As String) As Boolean
            Dim F As String = Path.Combine(Folder, "Sent.txt")
            If String.IsNullOrEmpty(Ref) OrElse Not File.Exists(F) Then Return False
            SyncLock Lock
                Return File.ReadLines(F, ESH.Services.Host.Utf8).Any(Function(L) L.Split(ControlChars.Tab).Length > 1 AndAlso L.Split(ControlChars.Tab)(1) = Ref)
            End SyncLock
        End Function

        ''' <summary>Takes the waiting messages: (time, number, text) each.</summary>
        Friend Function Recive() As List(Of Object())
            Dim L As New List(Of Object())
            Dim F As String = Path.Combine(Folder, "Inbox.txt")
            SyncLock Lock
                If Not File.Exists(F) Then Return L
                Dim Lines As String() = File.ReadAllLines(F, ESH.Services.Host.Utf8)
                For Each Line As String In Lines
                    Dim P As String() = Line.Split(ControlChars.Tab)
                    If P.Length < 3 Then Continue For
                    Dim T As Date
                    If Not Date.TryParse(P(0), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, T) Then T = Now
                    L.Add(New Object() {T, If(Z_Number(P(1)), P(1).Trim), Z_Unescape(P(2))})
                Next
                File.AppendAllLines(Path.Combine(Folder, "Recived.txt"), Lines, ESH.Services.Host.Utf8)
                File.Delete(F)
            End SyncLock
            Return L
        End Function

        Friend Sub USSD(ByVal Line As String, ByVal Code As String)
            SyncLock Lock
                File.AppendAllText(Path.Combine(Folder, "USSD.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Z_Escape(Line) & vbTab & Z_Escape(Code) & Environment.NewLine, ESH.Services.Host.Utf8)
            End SyncLock
        End Sub

        ''' <summary>How many SMS parts a text takes: 70/67 characters a part in Unicode (Persian), 160/153 in plain Latin.</summary>
        Friend Function Z_Parts(ByVal Matn As String) As Integer
            Dim N As Integer = If(Matn, "").Length
            If N = 0 Then Return 0
            Dim Uni As Boolean = Matn.Any(Function(C) AscW(C) > 127)
            If N <= If(Uni, 70, 160) Then Return 1
            Return CInt(Math.Ceiling(N / If(Uni, 67, 153)))
        End Function
    End Module

End Namespace
