' Stand-in for SQL Server: the TDS wire format (packets, login, RPC parameters, result tokens).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>A value with its T-SQL type, as a parameter or a variable holds it.</summary>
Friend Class TVal
    Public TType As String      ' T-SQL type name, lower case: int, nvarchar, datetime...
    Public Value As Object      ' Nothing for NULL
    Public Args As List(Of String)  ' (n) or (p, s) of a declared type
    Public Sub New(ByVal t As String, ByVal v As Object)
        TType = t : Value = v
    End Sub
End Class

''' <summary>One result column as sent in COLMETADATA.</summary>
Friend Class TCol
    Public Name As String
    Public Kind As Byte         ' TDS type token
    Public Size As Integer      ' INTN/FLTN/DATETIMN length; varchar max bytes (-1 = MAX)
    Public Prec As Byte
    Public Scale As Byte
End Class

Friend Class TdsStream
    Private ReadOnly S As NetworkStream
    Public PacketSize As Integer = 4096
    Public ResetFlag As Boolean
    Private ReadOnly Outb As New MemoryStream
    Public ReadOnly W As BinaryWriter
    Private PacketId As Byte

    Public Shared ReadOnly Collation As Byte() = {&H29, &H4, &HD0, &H0, &H0}   ' Persian (LCID 1065), case-insensitive

    Public Sub New(ByVal ns As NetworkStream)
        S = ns
        W = New BinaryWriter(Outb)
    End Sub

    Private Sub ReadFull(ByVal b As Byte(), ByVal n As Integer)
        Dim o = 0
        While o < n
            Dim r = S.Read(b, o, n - o)
            If r <= 0 Then Throw New EndOfStreamException()
            o += r
        End While
    End Sub

    ''' <summary>Reads one whole message (all its packets); returns its type.</summary>
    Public Function ReadMessage(ByRef data As Byte()) As Byte
        Dim ms As New MemoryStream
        Dim h(7) As Byte
        Dim type As Byte = 0
        Dim first = True
        Do
            ReadFull(h, 8)
            If first Then
                type = h(0) : ResetFlag = (h(1) And &H8) <> 0 : first = False
            End If
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body(len - 9) As Byte
            If len > 8 Then ReadFull(body, len - 8)
            ms.Write(body, 0, len - 8)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        data = ms.ToArray()
        Return type
    End Function

    ''' <summary>Sends what was written to W as one message of the given type.</summary>
    Public Sub Flush(Optional ByVal type As Byte = 4)
        W.Flush()
        Dim all = Outb.ToArray()
        Outb.SetLength(0)
        Dim max = PacketSize - 8
        Dim o = 0
        Dim buf As New MemoryStream
        Do
            Dim n = Math.Min(max, all.Length - o)
            Dim last = (o + n >= all.Length)
            buf.WriteByte(type) : buf.WriteByte(CByte(If(last, 1, 0)))
            buf.WriteByte(CByte((n + 8) >> 8)) : buf.WriteByte(CByte((n + 8) And 255))
            ' The SPID field of every packet header is 0, unlike SQL Server, which puts the
            ' session's id there.
            buf.WriteByte(0) : buf.WriteByte(0) : buf.WriteByte(PacketId) : buf.WriteByte(0)
            PacketId = CByte((PacketId + 1) And 255)
            buf.Write(all, o, n)
            o += n
            If last Then Exit Do
        Loop
        Dim b = buf.ToArray()
        S.Write(b, 0, b.Length)
    End Sub

    ' ---------- writing helpers ----------
    Public Sub BVarChar(ByVal s As String)
        s = If(s, "")
        W.Write(CByte(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(ByVal s As String)
        s = If(s, "")
        W.Write(CUShort(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(ByVal type As Byte, ByVal newV As String, ByVal oldV As String)
        Dim n = Encoding.Unicode.GetBytes(newV), o = Encoding.Unicode.GetBytes(oldV)
        W.Write(CByte(&HE3)) : W.Write(CUShort(3 + n.Length + o.Length)) : W.Write(type)
        W.Write(CByte(newV.Length)) : W.Write(n) : W.Write(CByte(oldV.Length)) : W.Write(o)
    End Sub
    Public Sub EnvChangeBytes(ByVal type As Byte, ByVal newV As Byte(), ByVal oldV As Byte())
        W.Write(CByte(&HE3)) : W.Write(CUShort(3 + newV.Length + oldV.Length)) : W.Write(type)
        W.Write(CByte(newV.Length)) : W.Write(newV) : W.Write(CByte(oldV.Length)) : W.Write(oldV)
    End Sub

    Public Sub Done(ByVal token As Byte, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
        W.Write(token) : W.Write(CUShort(status)) : W.Write(CUShort(curCmd)) : W.Write(count)
    End Sub

    Public Sub Message(ByVal token As Byte, ByVal number As Integer, ByVal cls As Byte, ByVal text As String, ByVal proc As String)
        Dim ms As New MemoryStream, bw As New BinaryWriter(ms)
        bw.Write(number) : bw.Write(CByte(1)) : bw.Write(cls)
        bw.Write(CUShort(text.Length)) : bw.Write(Encoding.Unicode.GetBytes(text))
        ' The server name is always empty and the line number always 1, while SQL Server sends its
        ' own name and the line of the failing statement in the batch.
        bw.Write(CByte(0))
        bw.Write(CByte(proc.Length)) : bw.Write(Encoding.Unicode.GetBytes(proc))
        bw.Write(1)
        bw.Flush()
        W.Write(token) : W.Write(CUShort(ms.Length)) : W.Write(ms.ToArray())
    End Sub

    Public Sub LoginAck()
        Dim name = "Microsoft SQL Server"
        W.Write(CByte(&HAD)) : W.Write(CUShort(1 + 4 + 1 + name.Length * 2 + 4))
        ' The TDS version in this acknowledgement is fixed and not chosen from the version the
        ' client offered, as SQL Server does.
        W.Write(CByte(1)) : W.Write(New Byte() {&H74, 0, 0, 4})
        BVarChar(name)
        W.Write(New Byte() {11, 0, &H1B, &H59})   ' 11.0.7001
    End Sub

    ' ---------- result sets ----------
    Public Sub ColMetadata(ByVal cols As List(Of TCol))
        W.Write(CByte(&H81)) : W.Write(CUShort(cols.Count))
        For Each c In cols
            ' Every column is flagged nullable, while SQL Server reports each column's declared
            ' nullability.
            W.Write(0) : W.Write(CUShort(&H9))   ' user type; nullable, updatable unknown
            W.Write(c.Kind)
            Select Case c.Kind
                Case &H26, &H68, &H6D, &H6E, &H6F : W.Write(CByte(c.Size))
                ' Decimals always declare 17 bytes, the size for the largest precision, while SQL
                ' Server sends 5, 9, 13 or 17 according to the precision.
                Case &H6A, &H6C : W.Write(CByte(17)) : W.Write(c.Prec) : W.Write(c.Scale)
                Case &HE7 : W.Write(CUShort(If(c.Size < 0, &HFFFF, c.Size))) : W.Write(Collation)
                Case &HA5 : W.Write(CUShort(&HFFFF))
                Case &H24 : W.Write(CByte(16))
            End Select
            BVarChar(c.Name)
        Next
    End Sub

    Public Sub Row(ByVal cols As List(Of TCol), ByVal vals As Object())
        W.Write(CByte(&HD1))
        For i = 0 To cols.Count - 1
            WriteValue(cols(i), vals(i))
        Next
    End Sub

    Private Sub Plp(ByVal b As Byte())
        If b Is Nothing Then W.Write(ULong.MaxValue) : Return
        W.Write(CULng(b.Length))
        If b.Length > 0 Then W.Write(b.Length) : W.Write(b)
        W.Write(0)
    End Sub

    Private Sub WriteValue(ByVal c As TCol, ByVal v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Kind
            Case &H26
                If isNull Then W.Write(CByte(0)) : Return
                W.Write(CByte(c.Size))
                Select Case c.Size
                    Case 1 : W.Write(CByte(v))
                    Case 2 : W.Write(CShort(v))
                    Case 4 : W.Write(CInt(v))
                    Case Else : W.Write(CLng(v))
                End Select
            Case &H68
                If isNull Then W.Write(CByte(0)) : Return
                W.Write(CByte(1)) : W.Write(CByte(If(CBool(v), 1, 0)))
            Case &H6D
                If isNull Then W.Write(CByte(0)) : Return
                If c.Size = 4 Then W.Write(CByte(4)) : W.Write(CSng(v)) Else W.Write(CByte(8)) : W.Write(CDbl(v))
            Case &H6A, &H6C
                If isNull Then W.Write(CByte(0)) : Return
                Dim d = Math.Round(CDec(v), c.Scale, MidpointRounding.AwayFromZero)
                Dim scaled = Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, c.Scale)))
                Dim bits = Decimal.GetBits(scaled)
                W.Write(CByte(17)) : W.Write(CByte(If(d < 0, 0, 1)))
                W.Write(bits(0)) : W.Write(bits(1)) : W.Write(bits(2)) : W.Write(0)
            Case &H6F
                If isNull Then W.Write(CByte(0)) : Return
                Dim dt = CDate(v)
                Dim days = CInt((dt.Date - New Date(1900, 1, 1)).TotalDays)
                Dim ticks = CInt(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then ticks = 25919999
                W.Write(CByte(8)) : W.Write(days) : W.Write(ticks)
            Case &HE7
                Dim b = If(isNull, Nothing, Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                If c.Size < 0 Then Plp(b) : Return
                If b Is Nothing Then W.Write(CUShort(&HFFFF)) : Return
                W.Write(CUShort(b.Length)) : W.Write(b)
            Case &HA5
                Plp(If(isNull, Nothing, DirectCast(v, Byte())))
            Case &H24
                If isNull Then W.Write(CByte(0)) : Return
                W.Write(CByte(16)) : W.Write(DirectCast(v, Guid).ToByteArray())
        End Select
    End Sub
End Class

''' <summary>Reads the parts of a client message.</summary>
Friend Class TdsReader
    Public ReadOnly B As Byte()
    Public P As Integer
    Private Shared ReadOnly Ansi As Encoding = MakeAnsi()

    Private Shared Function MakeAnsi() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Return Encoding.GetEncoding(1256)
    End Function

    Public Sub New(ByVal data As Byte())
        B = data
    End Sub
    Public Function U8() As Byte
        P += 1 : Return B(P - 1)
    End Function
    Public Function U16() As Integer
        P += 2 : Return BitConverter.ToUInt16(B, P - 2)
    End Function
    Public Function I32() As Integer
        P += 4 : Return BitConverter.ToInt32(B, P - 4)
    End Function
    Public Function I64() As Long
        P += 8 : Return BitConverter.ToInt64(B, P - 8)
    End Function
    Public Function Bytes(ByVal n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(B, P, r, 0, n) : P += n
        Return r
    End Function
    Public Function UStr(ByVal chars As Integer) As String
        P += chars * 2 : Return Encoding.Unicode.GetString(B, P - chars * 2, chars * 2)
    End Function
    Public Sub SkipAllHeaders()
        If B.Length - P >= 4 Then
            Dim total = BitConverter.ToInt32(B, P)
            If total >= 4 AndAlso total <= B.Length - P Then P += total
        End If
    End Sub

    Private Function ReadPlp() As Byte()
        Dim total = CULng(I64() And &H7FFFFFFFFFFFFFFFL) : P -= 8
        If BitConverter.ToUInt64(B, P) = ULong.MaxValue Then P += 8 : Return Nothing
        P += 8
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(B, P, n) : P += n
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads one RPC parameter's TYPE_INFO and value.</summary>
    Public Function Param(ByRef name As String, ByRef output As Boolean) As TVal
        name = UStr(U8())
        output = (U8() And 1) <> 0
        Dim t = U8()
        Select Case t
            Case &H26, &H30, &H34, &H38, &H7F                       ' INTN and fixed ints
                Dim len = If(t = &H26, CInt(U8()), If(t = &H30, 1, If(t = &H34, 2, If(t = &H38, 4, 8))))
                If t = &H26 Then len = U8() : If len = 0 Then Return New TVal("int", Nothing)
                Select Case len
                    Case 1 : Return New TVal("tinyint", CInt(U8()))
                    Case 2 : P += 2 : Return New TVal("smallint", CInt(BitConverter.ToInt16(B, P - 2)))
                    Case 4 : Return New TVal("int", I32())
                    Case Else : Return New TVal("bigint", I64())
                End Select
            Case &H68, &H32
                If t = &H68 Then U8() : If U8() = 0 Then Return New TVal("bit", Nothing)
                Return New TVal("bit", U8() <> 0)
            Case &H6A, &H6C, &H37, &H3F
                U8() : U8() : Dim scale = U8()
                Dim len = U8()
                If len = 0 Then Return New TVal("decimal", Nothing)
                Dim sign = U8()
                Dim parts(3) As Integer
                For i = 0 To (len - 1) \ 4 - 1 : parts(i) = I32() : Next
                Dim d As New Decimal(parts(0), parts(1), parts(2), sign = 0, scale)
                Return New TVal("decimal", d)
            Case &H6E, &H3C, &H7A
                Dim len = If(t = &H6E, CInt(U8()), If(t = &H3C, 8, 4))
                If t = &H6E Then len = U8() : If len = 0 Then Return New TVal("money", Nothing)
                Dim raw As Long = I32()
                If len = 8 Then raw = (raw << 32) Or (CLng(I32()) And &HFFFFFFFFL)
                Return New TVal("money", CDec(raw) / 10000D)
            Case &H6D, &H3E, &H3B
                Dim len = If(t = &H6D, CInt(U8()), If(t = &H3E, 8, 4))
                If t = &H6D Then len = U8() : If len = 0 Then Return New TVal("float", Nothing)
                If len = 4 Then P += 4 : Return New TVal("float", CDbl(BitConverter.ToSingle(B, P - 4)))
                P += 8 : Return New TVal("float", BitConverter.ToDouble(B, P - 8))
            Case &H6F, &H3D, &H3A
                Dim len = If(t = &H6F, CInt(U8()), If(t = &H3D, 8, 4))
                If t = &H6F Then len = U8() : If len = 0 Then Return New TVal("datetime", Nothing)
                If len = 4 Then
                    Dim days = U16(), mins = U16()
                    Return New TVal("datetime", New Date(1900, 1, 1).AddDays(days).AddMinutes(mins))
                End If
                Dim dd = I32(), tk = I32()
                Return New TVal("datetime", New Date(1900, 1, 1).AddDays(dd).AddMilliseconds(Math.Round(tk / 0.3)))
            Case &H28                                                ' DATEN
                Dim len = U8()
                If len = 0 Then Return New TVal("date", Nothing)
                Dim days = CInt(B(P)) Or (CInt(B(P + 1)) << 8) Or (CInt(B(P + 2)) << 16) : P += 3
                Return New TVal("date", New Date(1, 1, 1).AddDays(days))
            Case &H2A                                                ' DATETIME2N
                Dim scale = U8(), len = U8()
                If len = 0 Then Return New TVal("datetime", Nothing)
                Dim tb(7) As Byte
                Array.Copy(B, P, tb, 0, len - 3) : P += len - 3
                Dim tl = BitConverter.ToInt64(tb, 0)
                For i = scale To 6 : tl *= 10 : Next
                Dim days = CInt(B(P)) Or (CInt(B(P + 1)) << 8) Or (CInt(B(P + 2)) << 16) : P += 3
                Return New TVal("datetime", New Date(1, 1, 1).AddDays(days).AddTicks(tl))
            Case &H24
                U8() : Dim len = U8()
                If len = 0 Then Return New TVal("uniqueidentifier", Nothing)
                Return New TVal("uniqueidentifier", New Guid(Bytes(16)))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim maxLen = U16()
                Dim isText = (t = &HE7 Or t = &HEF Or t = &HA7 Or t = &HAF)
                ' The collation sent with a character parameter is skipped, and varchar values are
                ' always decoded with code page 1256, while SQL Server uses the collation that
                ' came with the parameter.
                If isText Then P += 5
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    data = ReadPlp()
                Else
                    Dim len = U16()
                    data = If(len = &HFFFF, Nothing, Bytes(len))
                End If
                Select Case t
                    Case &HE7, &HEF : Return New TVal("nvarchar", If(data Is Nothing, Nothing, Encoding.Unicode.GetString(data)))
                    Case &HA7, &HAF : Return New TVal("varchar", If(data Is Nothing, Nothing, Ansi.GetString(data)))
                    Case Else : Return New TVal("varbinary", data)
                End Select
            Case &H63, &H23, &H22                                     ' NTEXT, TEXT, IMAGE
                I32()
                If t <> &H22 Then P += 5
                Dim len = I32()
                Dim data = If(len = -1, Nothing, Bytes(len))
                Select Case t
                    Case &H63 : Return New TVal("ntext", If(data Is Nothing, Nothing, Encoding.Unicode.GetString(data)))
                    Case &H23 : Return New TVal("text", If(data Is Nothing, Nothing, Ansi.GetString(data)))
                    Case Else : Return New TVal("image", data)
                End Select
            Case Else
                ' Types not listed, such as time, datetimeoffset, sql_variant and table-valued
                ' parameters, fail here, while SQL Server accepts them.
                Throw New NotSupportedException("TDS parameter type 0x" & t.ToString("X2") & " is not supported")
        End Select
    End Function
End Class
