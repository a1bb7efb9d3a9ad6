' Stand-in for the national needy registry's web service (Madad.asmx): it keeps the charities' accounts, the
' families they send and its answers to them in memory, and answers every call from what it keeps.
Imports Rec = System.Collections.Generic.Dictionary(Of String, String)

Public Class Madad_Service
    Private Shared ReadOnly Type_Ns As XNamespace = "http://webservice.org.example/"
    Private ReadOnly Users As New Dictionary(Of Long, Rec)          ' Code_User -> UserObject's fields
    Private ReadOnly Passwords As New Dictionary(Of Long, String)
    Private ReadOnly Families As New List(Of Rec)                   ' one per family and charity that sent it
    Private ReadOnly Messages As New List(Of Rec)                   ' with Code_Renbeno (to) and Read
    Private Next_Serial As Long = 100000, Next_Message As Long = 1

    Private Shared ReadOnly Errors As New Dictionary(Of Long, String) From {
        {-1, "کد کاربری یا رمز عبور سامانه ملی نادرست است"},
        {-2, "فهرست ارسالی خوانده نشد"},
        {-3, "تعداد مددجویان با فهرست ارسالی برابر نیست"},
        {-4, "موسسه با این کد در سامانه ثبت نشده است"}}

    Private Shared Function Shamsi() As String
        Dim P As New Globalization.PersianCalendar, D = Date.Now
        Return P.GetYear(D) & "/" & P.GetMonth(D).ToString("00") & "/" & P.GetDayOfMonth(D).ToString("00")
    End Function

    Private Shared Function Num(ByVal S As String) As Long
        Dim V As Long
        Long.TryParse(S, V)
        Return V
    End Function

    ''' <summary>The caller's account when its code and password match, else Nothing.</summary>
    Private Function Login(ByVal C As Soap_Call) As Rec
        Dim Code = Num(C.Arg("Code_User"))
        If Passwords.ContainsKey(Code) AndAlso Passwords(Code) = C.Arg("Password") Then Return Users(Code)
        Return Nothing
    End Function

    Private Function Count_Of(ByVal Code_Renbeno As Long) As Long
        Return Families.LongCount(Function(f) Num(f("Code_Renbeno")) = Code_Renbeno)
    End Function

    ''' <summary>A family as it is answered: with the count of charities that have sent the same national code.</summary>
    Private Function Family_Out(ByVal F As Rec) As Rec
        Dim D As New Rec(F)
        D("Count_Renbeno") = Families.Where(Function(x) x("Code_Meli") = F("Code_Meli")).Select(Function(x) x("Code_Renbeno")).Distinct.Count.ToString
        Return D
    End Function

    Private Function List_Out(ByVal C As Soap_Call, ByVal L As IEnumerable(Of Rec)) As List(Of XElement)
        Return L.Select(Function(f) C.Obj("MadadObject", Type_Ns, Family_Out(f))).ToList
    End Function

    Private Sub Tell(ByVal Code_Renbeno As Long, ByVal Onvan As String, ByVal Matn As String, ByVal F As Rec, ByVal Other As Long)
        Messages.Add(New Rec From {{"Code_Message", CStr(Next_Message)}, {"Date_Message", Shamsi()}, {"Onvan_Message", Onvan},
            {"Matn_Message", Matn}, {"Code_Meli", F("Code_Meli")}, {"Code_Madad", If(F.ContainsKey("Code_Madad"), F("Code_Madad"), "0")},
            {"Code_Renbeno_Other", CStr(Other)}, {"To", CStr(Code_Renbeno)}, {"Read", "0"}})
        Next_Message += 1
    End Sub

    Public Sub Answer(ByVal C As Soap_Call)
        Select Case C.Name
            Case "HelloWorld" : C.Result("Hello World")
            Case "Error_Description"
                Dim Code = Num(C.Arg("Erro_Code"))
                C.Result(If(Errors.ContainsKey(Code), Errors(Code), If(Code >= 0, "بدون خطا", "خطای ناشناخته " & Code)))
            Case "Get_Info" : Get_Info(C)
            Case "Send_List" : Send_List(C)
            Case "Find_Madad"
                Dim U = Login(C)
                If U Is Nothing Then C.Result(-1) : Exit Sub
                Dim T = C.Arg("txtFind").Trim
                Dim Found = Families.Where(Function(f) (C.Arg("Is_All_City") = "true" OrElse f("City") = U("City")) AndAlso
                    If(C.Arg("Noe_Find") = "Meli_Madad", f("Code_Meli") = T,
                    If(C.Arg("Noe_Find") = "Serial_Madad", f("Serial_Madad") = T,
                    T <> "" AndAlso (f.GetValueOrDefault("Name_Madad") & " " & f.GetValueOrDefault("Fame_Madad")).Contains(T)))).ToList
                C.Result(Found.Count)
                C.Add("List_Madad", List_Out(C, Found))
            Case "Get_Message"
                Dim U = Login(C)
                If U Is Nothing Then C.Result(-1) : Exit Sub
                Dim Mine = Messages.Where(Function(m) m("To") = U("Code_Renbeno") AndAlso m("Read") = "0").ToList
                For Each M In Mine : M("Read") = "1" : Next
                C.Result(Mine.Count)
                C.Add("Message", Mine.Select(Function(m) C.Obj("MessageObject", Type_Ns,
                    m.Where(Function(kv) kv.Key <> "To" AndAlso kv.Key <> "Read").ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value))).ToList)
            Case "Get_BlackList"
                Dim U = Login(C)
                If U Is Nothing Then C.Result(-1) : Exit Sub
                Dim Black = Families.Where(Function(f) (C.Arg("IS_Meli") = "true" OrElse f("City") = U("City")) AndAlso
                    Families.Any(Function(x) x("Code_Meli") = f("Code_Meli") AndAlso x("Code_Renbeno") <> f("Code_Renbeno"))).ToList
                C.Result(Black.Count)
                C.Add("List_Madad", List_Out(C, Black))
            Case "Get_Renbeno_Name"
                Dim Code = Num(C.Arg("Code_Renbeno"))
                Dim R = Users.Values.FirstOrDefault(Function(u) Num(u("Code_Renbeno")) = Code)
                If Login(C) Is Nothing Then C.Result(-1L) : Exit Sub
                If R Is Nothing Then C.Result(-4L) : C.Add("Name_Renbeno", "") : Exit Sub
                C.Result(Count_Of(Code))
                C.Add("Name_Renbeno", R("Name_Renbeno"))
            Case "Get_Renbeno_Info"
                Dim Code = Num(C.Arg("Code_Renbeno"))
                Dim R = Users.Values.FirstOrDefault(Function(u) Num(u("Code_Renbeno")) = Code)
                If Login(C) Is Nothing OrElse R Is Nothing Then Exit Sub
                Dim D As New Rec
                For Each K In {"Code_Renbeno", "Name_Renbeno", "City", "Tel", "Address", "Date_Sabt"}
                    D(K) = R.GetValueOrDefault(K, "")
                Next
                D("Count_Madad") = CStr(Count_Of(Code))
                C.Result(C.Obj("x", Type_Ns, D).Elements.ToList)
            Case "Get_Version" : C.Result(Environment.GetEnvironmentVariable("RENBENO_WEB_VERSION"))
            Case "Get_Update_Url" : C.Result(Environment.GetEnvironmentVariable("RENBENO_WEB_UPDATE_URL"))
            Case "Get_Version_Soft"
                C.Result(Environment.GetEnvironmentVariable("RENBENO_WEB_VERSION"))
                C.Add("Dir_Download", Environment.GetEnvironmentVariable("RENBENO_WEB_UPDATE_URL"))
                C.Add("_Size", "0")
            Case Else : Throw New InvalidOperationException("نام عملیات ناشناخته است: " & C.Name)
        End Select
    End Sub

    ''' <summary>The first call of a new user code opens its account with the password and the charity it sends;
    ''' later calls must give the same password; the account is answered with the registry's codes.</summary>
    Private Sub Get_Info(ByVal C As Soap_Call)
        Dim Code = Num(C.Arg("Code_User"))
        Dim Sent = Soap_Call.Fields(C.Arg_El("User_Obj"))
        If Code <= 0 Then C.Result(-1) : Exit Sub
        If Not Users.ContainsKey(Code) Then
            Passwords(Code) = C.Arg("Password")
            Dim Code_R = Num(Sent.GetValueOrDefault("Code_Renbeno", "0"))
            If Code_R <= 0 Then Code_R = 1 + Users.Values.Select(Function(x) Num(x("Code_Renbeno"))).DefaultIfEmpty(1000).Max
            Users(Code) = New Rec From {{"Code_User", CStr(Code)}, {"Code_Renbeno", CStr(Code_R)}, {"Date_Sabt", Shamsi()}}
        ElseIf Login(C) Is Nothing Then
            C.Result(-1) : Exit Sub
        End If
        Dim U = Users(Code)
        For Each K In {"Name_User", "Name_Renbeno", "City", "Tel", "Address"}
            If Sent.GetValueOrDefault(K, "") <> "" Then U(K) = Sent(K) Else If Not U.ContainsKey(K) Then U(K) = ""
        Next
        Dim D As New Rec(U)
        D("Count_Madad") = CStr(Count_Of(Num(U("Code_Renbeno"))))
        C.Result(0)
        C.Add("User_Obj", C.Obj("User_Obj", Type_Ns, D).Elements.ToList)
    End Sub

    ''' <summary>Registers the families of the list (GZip'd ArrayOfMadadObject): a family the charity sent before
    ''' is updated; each family gets the registry's serial of its national code and an answer (Get_Message).</summary>
    Private Sub Send_List(ByVal C As Soap_Call)
        Dim U = Login(C)
        If U Is Nothing Then C.Result(-1) : Exit Sub
        Dim Code_R = Num(C.Arg("Code_Renbeno"))
        If Code_R <> Num(U("Code_Renbeno")) Then C.Result(-4) : Exit Sub
        Dim Items As List(Of XElement)
        Try
            Items = Soap_Call.UnPack(C.Arg_Bytes("List_Madad"))
        Catch ex As Exception
            C.Result(-2) : Exit Sub
        End Try
        If Items.Count <> Num(C.Arg("Count_Madad")) Then C.Result(-3) : Exit Sub
        Dim Saved As Integer
        For Each It In Items
            Dim F = Soap_Call.Fields(It)
            Dim Meli = F.GetValueOrDefault("Code_Meli", "").Trim
            If Meli = "" Then
                Tell(Code_R, "ثبت نشد", "مددجوی " & F.GetValueOrDefault("Name_Madad") & " " & F.GetValueOrDefault("Fame_Madad") & " کد ملی ندارد", F, 0)
                Continue For
            End If
            F("Code_Meli") = Meli
            Dim Old = Families.FirstOrDefault(Function(x) x("Code_Meli") = Meli AndAlso Num(x("Code_Renbeno")) = Code_R)
            Dim Same = Families.FirstOrDefault(Function(x) x("Code_Meli") = Meli)
            F("Serial_Madad") = If(Same Is Nothing, CStr(Threading.Interlocked.Increment(Next_Serial)), Same("Serial_Madad"))
            F("Code_Renbeno") = CStr(Code_R)
            F("Name_Renbeno") = U("Name_Renbeno")
            F("City") = U("City")
            F("Date_Sabt") = If(Old Is Nothing, Shamsi(), Old("Date_Sabt"))
            F.Remove("Count_Renbeno")
            If Old IsNot Nothing Then Families(Families.IndexOf(Old)) = F Else Families.Add(F)
            Saved += 1
            Dim Others = Families.Where(Function(x) x("Code_Meli") = Meli AndAlso Num(x("Code_Renbeno")) <> Code_R).ToList
            If Others.Count = 0 Then
                Tell(Code_R, If(Old Is Nothing, "ثبت شد", "به روز شد"), "مددجوی " & F.GetValueOrDefault("Name_Madad") & " " & F.GetValueOrDefault("Fame_Madad") & " با شماره سریال " & F("Serial_Madad") & " در سامانه ملی ثبت شد", F, 0)
            Else
                For Each O In Others
                    Tell(Code_R, "تکراری", "مددجو با کد ملی " & Meli & " پیشتر توسط موسسه " & O("Name_Renbeno") & " (کد " & O("Code_Renbeno") & ") ثبت شده است", F, Num(O("Code_Renbeno")))
                    If Old Is Nothing Then Tell(Num(O("Code_Renbeno")), "تکراری", "مددجو با کد ملی " & Meli & " اکنون توسط موسسه " & U("Name_Renbeno") & " (کد " & Code_R & ") نیز ثبت شد", O, Code_R)
                Next
            End If
        Next
        C.Result(Saved)
    End Sub
End Class
