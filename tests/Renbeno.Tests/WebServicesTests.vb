Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>The stand-in of the two web services (stubs/WebServices) on two free loopback ports, for one test class.</summary>
Public Class WebServicesServer
    Implements IDisposable
    ''' <summary>
    ''' The child dotnet process that hosts both services; the constructor starts it with stdout
    ''' redirected, and Dispose kills it if it is still running.
    ''' </summary>
    Private ReadOnly Proc As Process
    ''' <summary>
    ''' Both URLs are built from the ports picked in New, with P1 serving Madad.asmx and P2 serving
    ''' WS_Data.asmx; the tests pass them to the proxies' Url property or to the forms' URL boxes.
    ''' </summary>
    Public ReadOnly Madad_Url, Sync_Url As String

    ''' <summary>
    ''' Gets a port number by binding a listener to loopback port 0, reading the port the system
    ''' assigned, and then releasing the listener.
    ''' </summary>
    Private Shared Function Free_Port() As Integer
        Dim L As New TcpListener(IPAddress.Loopback, 0)
        L.Start()
        Free_Port = CType(L.LocalEndpoint, IPEndPoint).Port
        L.Stop()
    End Function

    ''' <summary>
    ''' Starts dotnet with redirected stdout. With Wait, it reads stdout to the end before
    ''' WaitForExit, so a child that fills the pipe cannot stall the wait. Without Wait, the caller
    ''' owns the output and reads it itself.
    ''' </summary>
    Private Shared Function Run(ByVal Args As String, Optional ByVal Wait As Boolean = True) As Process
        Dim P = Process.Start(New ProcessStartInfo("dotnet", Args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        If Wait Then P.StandardOutput.ReadToEnd() : P.WaitForExit()
        Return P
    End Function

    ''' <summary>
    ''' Walks up from the test assembly's folder to the first ancestor that holds stubs/WebServices.
    ''' It builds that project in Release only when the DLL is absent, then launches the DLL with
    ''' two fresh ports and this process's id as arguments.
    ''' </summary>
    Public Sub New()
        Dim Root As DirectoryInfo = New FileInfo(GetType(WebServicesServer).Assembly.Location).Directory
        ' The loop ends at the first folder that has the subfolder, or once Parent returns Nothing
        ' above the root.
        Do Until Root Is Nothing OrElse Directory.Exists(Path.Combine(Root.FullName, "stubs", "WebServices"))
            Root = Root.Parent
        Loop
        Dim Dir = Path.Combine(Root.FullName, "stubs", "WebServices")
        Dim Dll = Path.Combine(Dir, "bin", "Release", "net10.0", "WebServices.dll")
        ' The build runs through Run with Wait left True, so the DLL has been written before the
        ' launch below.
        If Not File.Exists(Dll) Then Run("build -c Release """ & Path.Combine(Dir, "WebServices.vbproj") & """")
        Dim P1 = Free_Port(), P2 = Free_Port()
        ' This launch uses Wait False, so Run returns at once and leaves the child's stdout unread
        ' for the check that follows.
        Proc = Run("""" & Dll & """ " & P1 & " " & P2 & " " & Process.GetCurrentProcess.Id, False)
        ' Blocks until the child writes its first output line and requires that line to start with
        ' "listening"; the fixture's constructor returns only after this.
        Assert.StartsWith("listening", Proc.StandardOutput.ReadLine())
        Madad_Url = "http://127.0.0.1:" & P1 & "/Madad.asmx"
        Sync_Url = "http://127.0.0.1:" & P2 & "/WS_Data.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Proc.HasExited Then Proc.Kill()
    End Sub
End Class

''' <summary>
''' The branches' sync server and the national needy registry, through the program's proxies
''' (Sync_Server.WS_Data, Web_Madad_Service.Madad) and its two forms, against the stand-in: what a branch or a
''' charity sends comes back. Records of the form tests have codes of their own (9151..., 9152...).
''' </summary>
<Collection("Database")>
Public Class WebServicesTests
    Implements IClassFixture(Of WebServicesServer), IDisposable
    ''' <summary>
    ''' xUnit creates one fixture for the whole class and injects it into every test instance.
    ''' </summary>
    Private ReadOnly Srv As WebServicesServer

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets an AutoAnswer that returns
    ''' DialogResult.Yes for any message, and Dispose resets it to Nothing afterwards.
    ''' </summary>
    Public Sub New(ByVal Srv As WebServicesServer)
        Me.Srv = Srv
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Wraps one table as a Sync_Class. The table is written as XML with its schema so Read can
    ''' restore the typed columns. Code_Transfer is 5 only when Noe is 2. Example: Item(T, "Code_M",
    ''' 2, 11, 12) gives Code_Shobe 11, Code_Shobe_To 12 and Code_Transfer 5.
    ''' </summary>
    Private Shared Function Item(ByVal DT As DataTable, ByVal Key As String, ByVal Noe As Integer, ByVal Shobe As Integer, Optional ByVal Shobe_To As Integer = 0) As Sync_Class
        Dim SW As New StringWriter
        DT.WriteXml(SW, XmlWriteMode.WriteSchema)
        Return New Sync_Class With {.Code_Shobe = Shobe, .Code_Shobe_To = Shobe_To, .Noe_Sync = Noe, .Name_Table = DT.TableName, .Name_Key = Key,
            .Code_Transfer = If(Noe = 2, 5, 0), .Count_Row = DT.Rows.Count, .Data_Table = SW.ToString}
    End Function

    ''' <summary>
    ''' Each column whose name starts with "Code" becomes Long and every other column becomes
    ''' String. For this reason the row literals give Long values such as 91001L, listed in the same
    ''' order as Cols.
    ''' </summary>
    Private Shared Function Table(ByVal Name As String, ByVal Cols As String, ByVal ParamArray Rows()() As Object) As DataTable
        Dim DT As New DataTable(Name)
        For Each C In Cols.Split(","c)
            DT.Columns.Add(C, If(C.StartsWith("Code"), GetType(Long), GetType(String)))
        Next
        For Each R In Rows : DT.Rows.Add(R) : Next
        Return DT
    End Function

    ''' <summary>
    ''' The inverse of Item: it rebuilds the table from Data_Table, and the embedded schema brings
    ''' back the Long columns that the tests read with CLng.
    ''' </summary>
    Private Shared Function Read(ByVal It As Sync_Class) As DataTable
        Dim DT As New DataTable
        DT.ReadXml(New StringReader(It.Data_Table))
        Return DT
    End Function

    <Fact>
    Public Sub Sync_BranchSendsRows_OtherBranchReceivesThem_TransferGetsNewCodes()
        ' Code_Shobe 11 sends one item with Noe 1 and three items with Noe 2 addressed to 12. The
        ' Noe 1 item comes back through _Get_Update and the Noe 2 items through _Get_Transfer.
        Dim WS As New Sync_Server.WS_Data With {.Url = Srv.Sync_Url}
        Dim Err As String = Nothing
        Dim Items = {Item(Table("S_Pardakht", "Code_S_Pardakht,Matn_S_Pardakht", {91001L, "واریز به شعبه مرکزی"}, {91002L, "برگشت"}), "Code_S_Pardakht", 1, 11),
                     Item(Table("M_Transfer", "Code_Transfer,Code_M", {5L, 7L}), "Code_Transfer", 2, 11, 12),
                     Item(Table("M_Madad", "Code_M,Matn_M", {7L, "خانواده منتقل شده"}), "Code_M", 2, 11, 12),
                     Item(Table("M_Afrad", "Code_MA,Code_M,Name_M", {701L, 7L, "مریم"}, {702L, 7L, "سارا"}), "Code_MA", 2, 11, 12)}
        ' With the right password for "11" the send succeeds and Err is empty. The same pack sent
        ' with a wrong password returns False and sets Err.
        Assert.True(WS._Send_Data(Mdls_Web_Pack.Pack(Items), "11", "pa", Err))
        Assert.Equal("", Err)
        Assert.False(WS._Send_Data(Mdls_Web_Pack.Pack(Items), "11", "wrong", Err))
        Assert.NotEqual("", Err)

        ' Code 12 receives exactly one item, the S_Pardakht rows in their original order. The
        ' sender 11 receives nothing, and so does a second request from 12 that passes the
        ' server's own _Get_Date as the last argument.
        Dim Got = Mdls_Web_Pack.UnPack(Of Sync_Class)(WS._Get_Update("Renbeno", "12", "pb", ""))
        Dim Rows = Read(Assert.Single(Got)).Rows
        Assert.Equal({91001L, 91002L}, Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Code_S_Pardakht"))))
        Assert.Equal("واریز به شعبه مرکزی", Rows(0)("Matn_S_Pardakht"))
        Assert.Empty(Mdls_Web_Pack.UnPack(Of Sync_Class)(WS._Get_Update("Renbeno", "11", "pa", "")))
        Assert.Empty(Mdls_Web_Pack.UnPack(Of Sync_Class)(WS._Get_Update("Renbeno", "12", "pb", WS._Get_Date())))

        ' With "40" as the argument, M_Transfer keeps Code_M 7, while M_Madad is moved to Code_M
        ' 41. Each M_Afrad code is renumbered as new Code_M * 100 plus the old code's last two
        ' digits, so 701 becomes 4101 and 702 becomes 4102. A second request with "41" returns
        ' nothing.
        Dim Tr = Mdls_Web_Pack.UnPack(Of Sync_Class)(WS._Get_Transfer("Renbeno", "12", "pb", "40"))
        Assert.Equal(3, Tr.Length)
        Assert.Equal(7L, CLng(Read(Tr.Single(Function(x) x.Name_Table = "M_Transfer")).Rows(0)("Code_M")))
        Assert.Equal(41L, CLng(Read(Tr.Single(Function(x) x.Name_Table = "M_Madad")).Rows(0)("Code_M")))
        Assert.Equal({4101L, 4102L}, Read(Tr.Single(Function(x) x.Name_Table = "M_Afrad")).Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Code_MA"))))
        Assert.Empty(Mdls_Web_Pack.UnPack(Of Sync_Class)(WS._Get_Transfer("Renbeno", "12", "pb", "41")))
        ' One item together with one Sync_Atach of two bytes gives 2 from Check_Sync_Class; the
        ' test only pins that value.
        Assert.Equal(2, CInt(WS.Check_Sync_Class(Items.Take(1).ToArray, {New Sync_Atach With {.Data = {1, 2}}})))
    End Sub

    <Fact>
    Public Sub Registry_FamilySent_FoundAgain_AnswersAndDuplicatesFromStore()
        ' User 7001 first gets a positive Code_Renbeno through Get_Info, and every call after that
        ' carries it.
        Dim WS As New Web_Madad_Service.Madad With {.Url = Srv.Madad_Url}
        Dim U As New UserObject With {.Name_Renbeno = "خیریه آزمون", .City = "قم"}
        Assert.Equal(0, WS.Get_Info(7001, "pw", U))
        Assert.True(U.Code_Renbeno > 0)
        Dim L = {New MadadObject With {.Code_Madad = 15, .Code_Meli = "0012345678", .Name_Madad = "زهرا", .Fame_Madad = "احمدی", .Count_Afrad = 4}}
        ' The same list returns -3 when the fourth argument is 2 and returns 1 when it is 1.
        Assert.Equal(-3, WS.Send_List(7001, "pw", U.Code_Renbeno, 2, Mdls_Web_Pack.Pack(L)))
        Assert.Equal(1, WS.Send_List(7001, "pw", U.Code_Renbeno, 1, Mdls_Web_Pack.Pack(L)))

        Dim Found() As MadadObject = Nothing
        ' The search by Code_Meli returns the sender's Name_Renbeno and City from U, and
        ' Count_Renbeno is 1 until a second user sends the same list.
        Assert.Equal(1, WS.Find_Madad(7001, "pw", Web_Madad_Service.Find_Type.Meli_Madad, "0012345678", True, Found))
        Dim F = Found(0)
        Assert.Equal({"زهرا", "احمدی", "خیریه آزمون", "قم"}, {F.Name_Madad, F.Fame_Madad, F.Name_Renbeno, F.City})
        Assert.Equal({15L, 4L, U.Code_Renbeno, 1L}, {F.Code_Madad, CLng(F.Count_Afrad), F.Code_Renbeno, CLng(F.Count_Renbeno)})
        ' Searching by the Serial_Madad of the first result, and by the family name with the flag
        ' False, each find one record.
        Assert.Equal(1, WS.Find_Madad(7001, "pw", Web_Madad_Service.Find_Type.Serial_Madad, F.Serial_Madad.ToString, True, Found))
        Assert.Equal(1, WS.Find_Madad(7001, "pw", Web_Madad_Service.Find_Type.Name_Madad, "احمدی", False, Found))
        Dim Msg() As MessageObject = Nothing
        Assert.Equal(1, WS.Get_Message(7001, "pw", Msg))
        Assert.Equal("0012345678", Msg(0).Code_Meli)
        ' A wrong password gives -1, and Error_Description turns that code into the expected
        ' message text.
        Assert.Equal(-1, WS.Find_Madad(7001, "bad", Web_Madad_Service.Find_Type.Meli_Madad, "0012345678", True, Found))
        Assert.Equal("کد کاربری یا رمز عبور سامانه ملی نادرست است", WS.Error_Description(-1))

        ' A second user 7002 sends the same list. After that, 7001 sees 2 from Get_BlackList,
        ' Count_Renbeno becomes 2, and 7001's message gives U2's code in Code_Renbeno_Other.
        Dim U2 As New UserObject With {.Name_Renbeno = "خیریه دوم", .City = "قم"}
        Assert.Equal(0, WS.Get_Info(7002, "pw2", U2))
        Assert.Equal(1, WS.Send_List(7002, "pw2", U2.Code_Renbeno, 1, Mdls_Web_Pack.Pack(L)))
        Assert.Equal(2, WS.Get_BlackList(7001, "pw", False, Found))
        Assert.Equal(2, Found(0).Count_Renbeno)
        Assert.Equal(1, WS.Get_Message(7001, "pw", Msg))
        Assert.Equal(U2.Code_Renbeno, Msg(0).Code_Renbeno_Other)
        Dim Name As String = Nothing
        ' Looking up the second user from the first user's account returns its name and a
        ' Count_Madad of 1.
        Assert.Equal(1L, WS.Get_Renbeno_Name(7001, "pw", U2.Code_Renbeno, Name))
        Assert.Equal("خیریه دوم", Name)
        Assert.Equal(1L, WS.Get_Renbeno_Info(7001, "pw", U2.Code_Renbeno).Count_Madad)
    End Sub

    ''' <summary>
    ''' Fills in the URL and credentials and sets CHB_Recive opposite to whatever CHB_Send holds, so
    ''' each form does only one direction. It then calls the save handler directly and requires the
    ''' completion text in the log.
    ''' </summary>
    Private Sub Sync(ByVal F As Frm_ST_Sync, ByVal Shobe As String, ByVal Pass As String)
        F.txtUrl.Text = Srv.Sync_Url
        F.txtUser.Text = Shobe
        F.txtPass.Text = Pass
        F.CHB_Recive.Checked = Not F.CHB_Send.Checked
        F.CmdSave_Click(Nothing, Nothing)
        Assert.Contains("همگام سازی پایان یافت", F.txtLog.Text)
    End Sub

    <Fact>
    Public Sub SyncForm_BranchSendsPaymentAndFamily_OtherBranchReceivesThem()
        ProgramHarness.StartBehindLock()
        ' Deletes the copy received in an earlier run, which is found through M_Transfer_Get by
        ' its first Code_M and first Code_Shobe 9151, so that the lookups at the end match only
        ' this run's rows.
        Dim Old = Find("Select Code_M From M_Transfer_Get Where Code_M_First = 9151 AND Code_Shobe_First = 9151")
        If Old IsNot Nothing Then
            Exec("Delete From M_Afrad Where Code_M = " & Old) : Exec("Delete From M_Madad Where Code_M = " & Old)
            Exec("Delete From M_Transfer_Get Where Code_M = " & Old)
        End If
        ' The common end of each Insert: BGN 1, Code_User 1, Code_Shobe 9151 and Level_U 0, plus
        ' the closing parenthesis.
        Dim U As String = ", 1, 1, 9151, 0)"
        Exec("Delete From S_Pardakht Where Code_S_Pardakht = 915101")
        Exec("Insert Into S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Type_Bes, Code_Shobe_Bes, Price_S_Pardakht, Matn_S_Pardakht, BGN, Code_User, Code_Shobe, Level_U) " &
             "Values (915101, '1403/01/15', 0, 0, 5, 9152, 1500000, N'واریز به شعبه دوم'" & U)
        ' Family 9151 with member 915101 (9151 * 100 + 1) and transfer 9151 to Code_Shobe_List
        ' 9152; each row is deleted first so the test can run again.
        Exec("Delete From M_Madad Where Code_M = 9151") : Exec("Delete From M_Afrad Where Code_M = 9151") : Exec("Delete From M_Transfer Where Code_Transfer = 9151")
        Exec("Insert Into M_Madad (Code_M, Mobile_M, BGN, Code_User, Code_Shobe, Level_U) Values (9151, '09120000000'" & U)
        Exec("Insert Into M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) Values (915101, 9151, 1, N'مریم', N'انتقالی', 1" & U)
        Exec("Insert Into M_Transfer (Code_Transfer, Date_Transfer, Code_M, Code_SL_Transfer, Code_Shobe_List, Matn_Transfer, BGN, Code_User, Code_Shobe, Level_U) " &
             "Values (9151, '1403/02/02', 9151, 0, 9152, N'انتقال آزمون'" & U)

        ' The sending branch's sync (the main window's test button); the other branch receives from the menu.
        With_Form(Function() New Frm_ST_Sync(True), Sub(F) Sync(F, "9151", "s1"))
        ' Once this row is gone, any 915101 row found later with Code_Shobe 9151 can only have
        ' arrived through the receive below.
        Exec("Delete From S_Pardakht Where Code_S_Pardakht = 915101")      ' the other branch's database has not the row
        ' The receiving branch's menu item shows only where Setting.UIS4 holds the server's key, which no test writes.
        Assert.False(OnUI(Function() Renbeno.My.MyProject.Forms.MdiMainForm.Mt_ST_Server.Available))
        ' With the menu item unavailable, the form is built directly with False and synced as 9152
        ' using password s2.
        With_Form(Function() New Frm_ST_Sync(False), Sub(F) Sync(F, "9152", "s2"))

        ' The payment is back with the sender's Code_Shobe 9151, and one S_Sync_Maly row refers to
        ' it.
        Assert.Equal("واریز به شعبه دوم", Find("Select Matn_S_Pardakht From S_Pardakht Where Code_S_Pardakht = 915101 AND Code_Shobe = 9151"))
        Assert.Equal(1L, CLng(Find("Select Count(*) From S_Sync_Maly Where Code_S_Pardakht = 915101")))
        ' The family received here has a new Code_M above 9151, so its member's code is Code_M *
        ' 100 + 1. For example, Code_M 9160 would give 916001, by the same rule as 41 giving 4101
        ' in the first test.
        Dim Code_M As Long = CLng(Find("Select Code_M From M_Transfer_Get Where Code_M_First = 9151 AND Code_Shobe_First = 9151"))
        Assert.True(Code_M > 9151)
        Assert.Equal("09120000000", Find("Select Mobile_M From M_Madad Where Code_M = " & Code_M & " AND Code_Shobe = 9152"))
        Assert.Equal("مریم", Find("Select Name_M From M_Afrad Where Code_MA = " & Code_M * 100 + 1))
        Assert.Equal("انتقال آزمون", Find("Select Matn_Get From M_Transfer_Get Where Code_M = " & Code_M))
    End Sub

    <Fact>
    Public Sub WebSendForm_ChosenFamilySent_FoundInRegistry()
        ProgramHarness.StartBehindLock()
        ' The common end of each Insert here uses the logged-in user's Code_Shobe instead of a
        ' fixed code.
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("Delete From M_Madad Where Code_M = 9152") : Exec("Delete From M_Afrad Where Code_M = 9152")
        Exec("Insert Into M_Madad (Code_M, Mobile_M, BGN, Code_User, Code_Shobe, Level_U) Values (9152, '09121111111'" & U)
        ' Both members have a Code_Meli. The registry later reports the first member's name,
        ' family name and the family's mobile, with Count_Afrad 2.
        Exec("Insert Into M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, Code_Meli, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) Values " &
             "(915201, 9152, 1, N'رضا', N'آزمون', '0099887766', 1, 1, 1, " & MdlUser.Code_Shobe & ", 0), (915202, 9152, 2, N'علی', N'آزمون', '0099887767', 0" & U)
        ' Opens Frm_Web_Send through its menu item and marks Sel on row 9152 of the grid's table.
        ' After sending it expects one answer carrying the expected title, then searches with
        ' CMB_Find at index 1 and expects one result with Code_Madad 9152.
        Menu_Dialog(Of Frm_Web_Send)(Function(M) M.Mt_ST_WebSend,
                  Sub(F)
                      F.txtUrl.Text = Srv.Madad_Url
                      F.txtCode.Text = "8001"
                      F.txtPass.Text = "w1"
                      Dim DT As DataTable = F.GRD_Madad.DataSource
                      DT.Select("Code_M = 9152")(0)("Sel") = True
                      F.CmdSend_Click(Nothing, Nothing)
                      Dim Answers As MessageObject() = F.GRD_Answer.DataSource
                      Assert.Equal("ثبت شد", Assert.Single(Answers).Onvan_Message)
                      F.CMB_Find.SelectedIndex = 1
                      F.txtFind.Text = "0099887766"
                      F.CmdFind_Click(F.CmdFind, Nothing)
                      Assert.Equal(9152L, Assert.Single(CType(F.GRD_Answer.DataSource, MadadObject())).Code_Madad)
                  End Sub)
        ' A separate proxy using the form's credentials confirms the record on the server itself,
        ' without relying on the form's grids.
        Dim WS As New Web_Madad_Service.Madad With {.Url = Srv.Madad_Url}
        Dim Found() As MadadObject = Nothing
        Assert.Equal(1, WS.Find_Madad(8001, "w1", Web_Madad_Service.Find_Type.Meli_Madad, "0099887766", True, Found))
        Assert.Equal({"رضا", "آزمون", "09121111111"}, {Found(0).Name_Madad, Found(0).Fame_Madad, Found(0).Mobile})
        Assert.Equal(2, Found(0).Count_Afrad)
    End Sub
End Class
