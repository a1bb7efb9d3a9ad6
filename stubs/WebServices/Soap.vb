' Stand-in for the SOAP 1.1 plumbing of an .asmx service (document/literal, wrapped): reads one call's
' parameters, writes its answer (<Op>Response with <Op>Result and the ByRef values) or a soap:Fault.
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Text

Public Class Soap_Call
    Private Shared ReadOnly Env As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly Xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
    Public ReadOnly Name As String
    Public ReadOnly Ns As XNamespace
    Private ReadOnly Call_El As XElement
    Private ReadOnly Out As New List(Of XElement)

    Private Sub New(ByVal El As XElement)
        Call_El = El
        Name = El.Name.LocalName
        Ns = El.Name.Namespace
    End Sub

    ''' <summary>Reads the call, lets Answer fill the reply, and sends it (a fault when Answer throws).</summary>
    Public Shared Sub Serve(ByVal C As HttpListenerContext, ByVal Answer As Action(Of Soap_Call))
        Dim Reply As XElement
        Try
            Dim Doc = XDocument.Load(C.Request.InputStream)
            Dim SC As New Soap_Call(Doc.Root.Element(Env + "Body").Elements.First)
            Answer(SC)
            Reply = New XElement(SC.Ns + (SC.Name & "Response"), SC.Out)
            C.Response.StatusCode = 200
        Catch ex As Exception
            Reply = New XElement(Env + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
            C.Response.StatusCode = 500
        End Try
        Dim Answer_Doc As New XDocument(New XElement(Env + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Env),
            New XAttribute(XNamespace.Xmlns + "xsi", Xsi), New XAttribute(XNamespace.Xmlns + "xsd", "http://www.w3.org/2001/XMLSchema"),
            New XElement(Env + "Body", Reply)))
        Dim Bytes = Encoding.UTF8.GetBytes(Answer_Doc.ToString(SaveOptions.DisableFormatting))
        C.Response.ContentType = "text/xml; charset=utf-8"
        C.Response.ContentLength64 = Bytes.Length
        C.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
        C.Response.Close()
    End Sub

    ''' <summary>A parameter's element (Nothing when the caller left it out).</summary>
    Public Function Arg_El(ByVal Param As String) As XElement
        Return Call_El.Elements.FirstOrDefault(Function(x) x.Name.LocalName = Param)
    End Function

    Public Function Arg(ByVal Param As String) As String
        Dim E = Arg_El(Param)
        Return If(E Is Nothing, "", E.Value)
    End Function

    Public Function Arg_Bytes(ByVal Param As String) As Byte()
        Dim S = Arg(Param)
        Return If(S = "", New Byte() {}, Convert.FromBase64String(S))
    End Function

    ''' <summary>Adds the return value (Name & "Result") or a ByRef value: text, number, Boolean, bytes or an element list.</summary>
    Public Sub Add(ByVal Param As String, ByVal Value As Object, Optional ByVal Xsi_Type As String = Nothing)
        Dim E As New XElement(Ns + Param)
        If TypeOf Value Is Boolean Then
            E.Value = If(CBool(Value), "true", "false")
        ElseIf TypeOf Value Is Byte() Then
            E.Value = Convert.ToBase64String(CType(Value, Byte()))
        ElseIf TypeOf Value Is IEnumerable(Of XElement) Then
            E.Add(Value)
        ElseIf Value Is Nothing Then
            Exit Sub
        Else
            E.Value = Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture)
        End If
        If Xsi_Type IsNot Nothing Then E.Add(New XAttribute(Xsi + "type", Xsi_Type))
        Out.Add(E)
    End Sub

    Public Sub Result(ByVal Value As Object, Optional ByVal Xsi_Type As String = Nothing)
        Add(Name & "Result", Value, Xsi_Type)
    End Sub

    ''' <summary>An object's fields as name/value pairs (the element names without their namespace).</summary>
    Public Shared Function Fields(ByVal El As XElement) As Dictionary(Of String, String)
        Dim D As New Dictionary(Of String, String)
        If El IsNot Nothing Then
            For Each F In El.Elements
                D(F.Name.LocalName) = F.Value
            Next
        End If
        Return D
    End Function

    ''' <summary>An object element of the service (Item) whose fields are in the type's namespace.</summary>
    Public Function Obj(ByVal Item As String, ByVal Type_Ns As XNamespace, ByVal D As Dictionary(Of String, String)) As XElement
        Return New XElement(Ns + Item, D.Select(Function(kv) New XElement(Type_Ns + kv.Key, kv.Value)))
    End Function

    ''' <summary>The program packs arrays as GZip'd XmlSerializer text (ArrayOf...): its item elements.</summary>
    Public Shared Function UnPack(ByVal xByte As Byte()) As List(Of XElement)
        If xByte.Length = 0 Then Return New List(Of XElement)
        Using GZ As New GZipStream(New MemoryStream(xByte), CompressionMode.Decompress)
            Return XDocument.Load(GZ).Root.Elements.ToList
        End Using
    End Function

    Public Shared Function Pack(ByVal Root As String, ByVal Items As IEnumerable(Of XElement)) As Byte()
        Dim Doc As New XDocument(New XElement(Root, New XAttribute(XNamespace.Xmlns + "xsi", Xsi), Items))
        Using MS As New MemoryStream
            Using GZ As New GZipStream(MS, CompressionMode.Compress)
                Doc.Save(GZ)
            End Using
            Return MS.ToArray
        End Using
    End Function
End Class
