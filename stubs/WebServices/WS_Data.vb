' Stand-in for the branches' sync server (WS_Data.asmx): it keeps, in memory, the branches' accounts (user name =
' branch code), the rows and attachments each branch sends, the transfers of needy families between branches and
' the accounting files, and answers every call from what it keeps.
Public Class Sync_Service
    Private Shared ReadOnly Type_Ns As XNamespace = "http://wbs.sync.example:7070/"
    Private Class Entry
        Public Time As Date, User As String, Item As XElement, Delivered As Boolean
    End Class
    Private ReadOnly Passwords As New Dictionary(Of String, String)
    Private ReadOnly Rows As New List(Of Entry)                       ' Sync_Class items
    Private ReadOnly Atachs As New List(Of Entry)                     ' Sync_Atach items
    Private ReadOnly Files As New List(Of Entry)                      ' Send_Sanad ... : Item = <Kind>base64</Kind>
    Private Top_Version As String = ""

    Private Shared Function F(ByVal Item As XElement, ByVal Name As String) As String
        Dim E = Item.Element(Type_Ns + Name)
        Return If(E Is Nothing, "", E.Value)
    End Function

    ''' <summary>A branch's first call opens its account with the password it gives; later calls must give the same.</summary>
    Private Function Login(ByVal C As Soap_Call) As Boolean
        Dim U = C.Arg("UserName").Trim
        If U = "" Then Return False
        If Not Passwords.ContainsKey(U) Then Passwords(U) = C.Arg("Password")
        Return Passwords(U) = C.Arg("Password")
    End Function

    Private Shared Function Since(ByVal LastDate As String) As Date
        Dim D As Date
        If Date.TryParse(LastDate, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, D) Then Return D
        Return Date.MinValue
    End Function

    Public Sub Answer(ByVal C As Soap_Call)
        Dim User = C.Arg("UserName").Trim
        Select Case C.Name
            Case "_Get_Date" : C.Result(Date.Now.ToString("yyyy-MM-dd HH:mm:ss.fff"))
            Case "_Check_Version"
                Dim Mine = C.Arg("MyVersion")
                If Compare(Mine, Top_Version) > 0 Then Top_Version = Mine
                C.Result(Compare(Mine, Top_Version) >= 0)
            Case "_Send_Data", "_Send_Atach", "_Send_Sanad", "_Send_Faktor", "_Send_Khazane", "_Send_Sarfasl", "_Send_DasteCheck"
                Dim Err As String = ""
                If Not Login(C) Then
                    Err = "نام کاربری یا رمز عبور سرور همگام سازی نادرست است"
                Else
                    Try
                        Receive(C, User)
                    Catch ex As Exception
                        Err = "اطلاعات ارسالی خوانده نشد: " & ex.Message
                    End Try
                End If
                C.Result(Err = "")
                C.Add("Error_Back", Err)
            Case "_Get_Update", "_Get_Update_New", "_Get_Transfer"
                If Not Login(C) Then Throw New UnauthorizedAccessException("نام کاربری یا رمز عبور سرور همگام سازی نادرست است")
                Dim L As New List(Of XElement)
                If C.Name <> "_Get_Transfer" Then
                    Dim After = Since(C.Arg("LastDate"))
                    L.AddRange(Rows.Where(Function(r) r.User <> User AndAlso F(r.Item, "Noe_Sync") <> "2" AndAlso r.Time > After).Select(Function(r) r.Item))
                End If
                If C.Name <> "_Get_Update" Then L.AddRange(Transfers(User, CLng(Val(C.Arg("MaxMadad")))))
                C.Result(Soap_Call.Pack("ArrayOfSync_Class", L))
            Case "Check_Sync_Class"
                Dim N = C.Arg_El("Sync_Class_Data")?.Elements.Count(Function(x) F(x, "Name_Table") <> "")
                C.Result(N.GetValueOrDefault + If(C.Arg_El("Sync_Atach")?.Elements.Count, 0), "xsd:int")
            Case "_Get_Maly_Check"
                If Not Login(C) Then Throw New UnauthorizedAccessException("نام کاربری یا رمز عبور سرور همگام سازی نادرست است")
                Dim Kind = If(C.Arg("IS_Hesab") = "true", "_Send_Sarfasl", "_Send_DasteCheck")
                Dim Last = Files.LastOrDefault(Function(x) x.Item.Name.LocalName = Kind)
                C.Result(If(Last Is Nothing, New Byte() {}, Convert.FromBase64String(Last.Item.Value)))
            Case Else : Throw New InvalidOperationException("نام عملیات ناشناخته است: " & C.Name)
        End Select
    End Sub

    Private Shared Function Compare(ByVal A As String, ByVal B As String) As Integer
        Dim VA As Version = Nothing, VB As Version = Nothing
        If Version.TryParse(A, VA) AndAlso Version.TryParse(B, VB) Then Return VA.CompareTo(VB)
        Return String.CompareOrdinal(A, B)
    End Function

    Private Sub Receive(ByVal C As Soap_Call, ByVal User As String)
        Dim xByte = C.Arg_Bytes("xByte")
        Select Case C.Name
            Case "_Send_Data"
                Dim Items = Soap_Call.UnPack(xByte)
                If Items.Any(Function(x) F(x, "Name_Table") = "") Then Throw New IO.InvalidDataException("Name_Table")
                For Each It In Items
                    ' A transfer sent again replaces its copy not yet delivered; one already delivered is not delivered twice.
                    Dim Same = Function(r As Entry) r.User = User AndAlso F(r.Item, "Noe_Sync") = "2" AndAlso F(It, "Noe_Sync") = "2" AndAlso F(r.Item, "Code_Transfer") = F(It, "Code_Transfer")
                    If Rows.Any(Function(r) Same(r) AndAlso r.Delivered) Then Continue For
                    Rows.RemoveAll(Function(r) Same(r) AndAlso F(r.Item, "Name_Table") = F(It, "Name_Table"))
                    Rows.Add(New Entry With {.Time = Date.Now, .User = User, .Item = It})
                Next
            Case "_Send_Atach"
                For Each It In Soap_Call.UnPack(xByte)
                    Atachs.RemoveAll(Function(a) a.User = User AndAlso F(a.Item, "ID_Atach") = F(It, "ID_Atach"))
                    Atachs.Add(New Entry With {.Time = Date.Now, .User = User, .Item = It})
                Next
            Case Else
                Files.Add(New Entry With {.Time = Date.Now, .User = User, .Item = New XElement(C.Name, Convert.ToBase64String(xByte))})
        End Select
    End Sub

    ''' <summary>The needy families that other branches transferred to this branch (Code_Shobe_To = its user name),
    ''' each once: the family's rows get the codes that follow MaxMadad, the branch's highest file code (Code_M; a
    ''' member's Code_MA and a member's attachment's ID_Data become the new Code_M followed by the member's two
    ''' digits); the M_Transfer row keeps the sending branch's codes.</summary>
    Private Function Transfers(ByVal User As String, ByVal MaxMadad As Long) As List(Of XElement)
        Dim L As New List(Of XElement)
        Dim Mine = Rows.Where(Function(r) Not r.Delivered AndAlso F(r.Item, "Noe_Sync") = "2" AndAlso F(r.Item, "Code_Shobe_To") = User).ToList
        For Each G In Mine.GroupBy(Function(r) r.User & "/" & F(r.Item, "Code_Transfer"))
            MaxMadad += 1
            For Each R In G
                Dim It As New XElement(R.Item)
                If F(It, "Name_Table") <> "M_Transfer" Then
                    Dim Doc = XDocument.Parse(F(It, "Data_Table"))
                    For Each Row In Doc.Root.Elements.Where(Function(x) x.Name.Namespace = XNamespace.None)
                        Renumber(Row, MaxMadad)
                    Next
                    It.Element(Type_Ns + "Data_Table").Value = Doc.ToString(SaveOptions.DisableFormatting)
                End If
                L.Add(It)
                R.Delivered = True
            Next
        Next
        Return L
    End Function

    Private Shared Sub Renumber(ByVal Row As XElement, ByVal Code_M As Long)
        Dim Member = Function(Old As String) (Code_M * 100 + CLng(Val(Old)) Mod 100).ToString
        If Row.Element("Code_M") IsNot Nothing Then Row.Element("Code_M").Value = Code_M.ToString
        If Row.Element("Code_MA") IsNot Nothing Then Row.Element("Code_MA").Value = Member(Row.Element("Code_MA").Value)
        Dim T = Row.Element("Table_Name")?.Value, ID = Row.Element("ID_Data")
        If ID IsNot Nothing AndAlso T IsNot Nothing Then
            If T.StartsWith("M_Afrad") Then ID.Value = Member(ID.Value) Else If T = "M_Madad" Then ID.Value = Code_M.ToString
        End If
    End Sub
End Class
