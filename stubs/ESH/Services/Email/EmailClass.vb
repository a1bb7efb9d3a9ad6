' Stand-in for the maker's ESH.Email.EmailClass.ZE_Mail (a mail to send) and ESH.Email.EMail (a received mail). The
' mail server is a plain stand-in: sending goes through System.Net.Mail into a pickup folder (SmtpDeliveryMethod.
' SpecifiedPickupDirectory; <program folder>/Email/Pickup unless set), receiving reads the .eml files of a folder
' (<program folder>/Email/Inbox unless set), parsed here (MIME parts, base64 / quoted-printable, encoded words).
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports System.Text.RegularExpressions

Namespace ESH.Email.EmailClass

    Public Class ZE_Mail
        ''' <summary>The receivers, separated by commas or semicolons.</summary>
        Public Property Mail_Add As String
        Public Property Mail_Subject As String
        Public Property Mail_Body As String
        ''' <summary>Urgency: 0 normal, 1 urgent, 2 very urgent (high priority from 1).</summary>
        Public Property Mail_Fori As Integer
        Public Property Mail_From As String
        Public Property Mail_Name As String
        ''' <summary>Files to attach (paths).</summary>
        Public ReadOnly Property Mail_Files As New List(Of String)
        ''' <summary>The pickup folder; the email settings' folder when empty.</summary>
        Public Property Pickup_Dir As String

        ''' <summary>Hands the mail to the (stand-in) server. False with the reason in Str_Error when it can't.</summary>
        Public Function Send(ByRef Str_Error As String) As Boolean
            Try
                If String.IsNullOrEmpty(Mail_From) Then Throw New InvalidOperationException("آدرس ایمیل فرستنده در تنظیمات ایمیل تعریف نشده است")
                Using M As New MailMessage()
                    M.From = New MailAddress(Mail_From.Trim, If(Mail_Name, ""), Encoding.UTF8)
                    For Each A In If(Mail_Add, "").Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                        If A.Trim <> "" Then M.To.Add(A.Trim)
                    Next
                    If M.To.Count = 0 Then Throw New InvalidOperationException("آدرس گیرنده وارد نشده است")
                    M.Subject = If(Mail_Subject, "")
                    M.SubjectEncoding = Encoding.UTF8
                    M.Body = If(Mail_Body, "")
                    M.BodyEncoding = Encoding.UTF8
                    M.Priority = If(Mail_Fori > 0, MailPriority.High, MailPriority.Normal)
                    For Each F In Mail_Files
                        M.Attachments.Add(New Attachment(F))
                    Next
                    Using C As New SmtpClient With {.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory,
                                                    .PickupDirectoryLocation = ESH.Services.Host.Z_Folder(Pickup_Dir, ESH.Email.Z_Email.Pickup_Folder)}
                        C.Send(M)
                    End Using
                End Using
                Str_Error = ""
                Return True
            Catch ex As Exception
                Str_Error = ex.Message
                Return False
            End Try
        End Function
    End Class

End Namespace

Namespace ESH.Email

    Public Class EMail
        Public Property From As String
        Public Property Name As String
        Public Property [To] As String
        Public Property Subject As String
        Public Property Body As String
        Public Property [Date] As Date
        Public Property Attachments As ESH.Tools.Z_Atach.File_Atach() = {}
        Friend File_Name As String

        Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

        ''' <summary>Reads an .eml file; its attachments are written into Files_Dir (left out when Files_Dir is Nothing).</summary>
        Friend Shared Function Load(ByVal File_Name As String, ByVal Files_Dir As String) As EMail
            Dim M As New EMail With {.File_Name = File_Name, .Date = File.GetLastWriteTime(File_Name)}
            Dim Files As New List(Of ESH.Tools.Z_Atach.File_Atach)
            Dim H As Dictionary(Of String, String) = M.Z_Part(Latin1.GetString(File.ReadAllBytes(File_Name)), Files, Files_Dir)
            Dim Addr As Match = Regex.Match(Z_Words(Z_Get(H, "from")), "^\s*""?(.*?)""?\s*<([^>]*)>")
            If Addr.Success Then M.Name = Addr.Groups(1).Value.Trim : M.From = Addr.Groups(2).Value.Trim Else M.From = Z_Words(Z_Get(H, "from")).Trim : M.Name = ""
            M.To = Z_Words(Z_Get(H, "to"))
            M.Subject = Z_Words(Z_Get(H, "subject"))
            Dim D As Match = Regex.Match(Z_Get(H, "date"), "(\d{1,2}\s+\w{3}\s+\d{4}\s+\d{1,2}:\d{2}(:\d{2})?)\s*([+-]\d{2})(\d{2})")
            Dim T As DateTimeOffset
            If D.Success AndAlso DateTimeOffset.TryParse(D.Groups(1).Value & " " & D.Groups(3).Value & ":" & D.Groups(4).Value, Globalization.CultureInfo.InvariantCulture,
                                                         Globalization.DateTimeStyles.None, T) Then M.Date = T.LocalDateTime
            M.Body = If(M.Body, "")
            M.Attachments = Files.ToArray
            Return M
        End Function

        Private Shared Function Z_Get(ByVal H As Dictionary(Of String, String), ByVal Key As String, Optional ByVal Def As String = "") As String
            Dim V As String = Nothing
            Return If(H.TryGetValue(Key, V), V, Def)
        End Function

        Private Shared Function Z_Param(ByVal Header As String, ByVal Name As String) As String
            Dim M As Match = Regex.Match(Header, "(?i)(?:^|;)\s*" & Name & "\s*=\s*(""([^""]*)""|[^;\s]+)")
            Return If(Not M.Success, "", If(M.Groups(2).Success, M.Groups(2).Value, M.Groups(1).Value))
        End Function

        Private Shared Function Z_Charset(ByVal Content_Type As String) As Encoding
            Try
                Dim C As String = Z_Param(Content_Type, "charset")
                Return If(C = "", Encoding.UTF8, Encoding.GetEncoding(C))
            Catch ex As ArgumentException
                Return Encoding.UTF8
            End Try
        End Function

        Private Shared Function Z_QP(ByVal S As String, ByVal Under_Space As Boolean) As Byte()
            S = Regex.Replace(S, "=\r?\n", "")
            Dim L As New List(Of Byte)
            Dim i As Integer = 0
            While i < S.Length
                If S(i) = "="c AndAlso i + 2 < S.Length AndAlso Uri.IsHexDigit(S(i + 1)) AndAlso Uri.IsHexDigit(S(i + 2)) Then
                    L.Add(Convert.ToByte(S.Substring(i + 1, 2), 16)) : i += 3
                Else
                    L.Add(If(Under_Space AndAlso S(i) = "_"c, CByte(32), CByte(AscW(S(i)) And 255))) : i += 1
                End If
            End While
            Return L.ToArray
        End Function

        ''' <summary>Decodes the encoded words (=?charset?B|Q?...?=) of a header.</summary>
        Friend Shared Function Z_Words(ByVal S As String) As String
            S = Regex.Replace(If(S, ""), "(\?=)\s+(=\?)", "$1$2")
            Return Regex.Replace(S, "=\?([^?]+)\?([BbQq])\?([^?]*)\?=",
                Function(M As Match)
                    Dim Data As Byte() = If(M.Groups(2).Value.ToUpperInvariant = "B", Convert.FromBase64String(M.Groups(3).Value), Z_QP(M.Groups(3).Value, True))
                    Return Z_Charset("charset=" & M.Groups(1).Value).GetString(Data)
                End Function)
        End Function

        ''' <summary>One MIME part (the whole message first): fills Body and the attachments; returns its headers.</summary>
        Private Function Z_Part(ByVal Raw As String, ByVal Files As List(Of ESH.Tools.Z_Atach.File_Atach), ByVal Files_Dir As String) As Dictionary(Of String, String)
            Dim i As Integer = Raw.IndexOf(vbCrLf & vbCrLf), n As Integer = 4
            If i < 0 Then i = Raw.IndexOf(vbLf & vbLf) : n = 2
            Dim Head As String = If(i < 0, Raw, Raw.Substring(0, i)), Text As String = If(i < 0, "", Raw.Substring(i + n))
            Dim H As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim Key As String = Nothing
            For Each L As String In Head.Replace(vbCr, "").Split(ControlChars.Lf)
                If L.Length > 0 AndAlso (L(0) = " "c OrElse L(0) = ControlChars.Tab) AndAlso Key IsNot Nothing Then
                    H(Key) &= " " & L.Trim
                ElseIf L.IndexOf(":"c) > 0 Then
                    Key = L.Substring(0, L.IndexOf(":"c)).Trim
                    H(Key) = L.Substring(L.IndexOf(":"c) + 1).Trim
                End If
            Next
            Dim CT As String = Z_Get(H, "content-type", "text/plain")
            If CT.StartsWith("multipart/", StringComparison.OrdinalIgnoreCase) Then
                For Each P As String In Text.Split(New String() {"--" & Z_Param(CT, "boundary")}, StringSplitOptions.None).Skip(1)
                    If P.StartsWith("--") Then Exit For
                    Z_Part(Regex.Replace(P, "^\r?\n|\r?\n$", ""), Files, Files_Dir)
                Next
                Return H
            End If
            Dim Data As Byte()
            Select Case Z_Get(H, "content-transfer-encoding").ToLowerInvariant
                Case "base64" : Data = Convert.FromBase64String(Regex.Replace(Text, "[^A-Za-z0-9+/=]", ""))
                Case "quoted-printable" : Data = Z_QP(Text, False)
                Case Else : Data = Latin1.GetBytes(Text)
            End Select
            Dim Disp As String = Z_Get(H, "content-disposition")
            Dim File_N As String = Z_Words(If(Z_Param(Disp, "filename") <> "", Z_Param(Disp, "filename"), Z_Param(CT, "name")))
            If File_N <> "" OrElse Disp.StartsWith("attachment", StringComparison.OrdinalIgnoreCase) Then
                If Files_Dir Is Nothing Then Return H
                Directory.CreateDirectory(Files_Dir)
                File_N = Path.GetFileName(If(File_N = "", "File" & (Files.Count + 1), File_N))
                Dim Pth As String = Path.Combine(Files_Dir, File_N)
                File.WriteAllBytes(Pth, Data)
                Dim A As New ESH.Tools.Z_Atach.File_Atach
                A.Load(File_N, Pth, Data.Length, False)
                Files.Add(A)
            ElseIf CT.StartsWith("text/plain", StringComparison.OrdinalIgnoreCase) AndAlso Body Is Nothing Then
                Body = Z_Charset(CT).GetString(Data).TrimStart(ChrW(&HFEFF))
            ElseIf CT.StartsWith("text/html", StringComparison.OrdinalIgnoreCase) AndAlso Body Is Nothing Then
                Body = Net.WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(Z_Charset(CT).GetString(Data), "(?i)<br\s*/?>|</p>", vbCrLf), "<[^>]*>", ""))
            End If
            Return H
        End Function
    End Class

End Namespace
