Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit
Imports WinButton = System.Windows.Forms.Button

''' <summary>
''' Main-menu items whose job opens a window or a list: the item is clicked (Menu_Click) and what it opens is
''' driven once it shows, then closed, so that a failed step fails the test instead of hanging it.
''' </summary>
Public Module MenuWindows
    ''' <summary>The item's job shows the modal form T (MDL_Form_Load or ShowDialog).</summary>
    Public Sub Menu_Dialog(Of T As Form)(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Steps As Action(Of T))
        ' The menu click is the action that opens the dialog, so the steps run on the T it shows.
        On_Dialog(Steps, Sub() Menu_Click(Item))
    End Sub

    ''' <summary>The item's job opens a Frm_MSH list in the main window.</summary>
    Public Sub Menu_List(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Steps As Action(Of Frm_MSH))
        ' The guard's timer closes the list if the steps or its job hang.
        Guarded(Sub() Menu_Click(Item, Steps))
    End Sub

    ''' <summary>Open (a click on a list's or a form's button) shows the modal form T.</summary>
    Public Sub On_Dialog(Of T As Form)(ByVal Steps As Action(Of T), ByVal Open As Action)
        ' Err carries a failure out of the UI handler; Shown records that T appeared; Done makes
        ' the handler ignore any later T.
        Dim Err As Exception = Nothing, Shown, Done As Boolean
        ' The handler is set before Open runs, because the modal form shows during Open and Open
        ' returns only once it closes.
        ProgramHarness.WhenShown(Of T)(Sub(F)
                                           If Done Then Return
                                           Shown = True
                                           Try
                                               Steps(F)
                                           Catch ex As Exception
                                               Err = ex
                                           Finally
                                               ' Closed only if it is still open and the steps set
                                               ' no DialogResult, so a failed step cannot leave the
                                               ' modal form waiting.
                                               If Not F.IsDisposed AndAlso F.Visible AndAlso F.DialogResult = DialogResult.None Then F.Close()
                                           End Try
                                       End Sub)
        Try
            Guarded(Open)
        Finally
            Done = True
        End Try
        ' The step's exception is thrown again with its own stack trace, so the test reports where
        ' the step failed.
        If Err IsNot Nothing Then ExceptionDispatchInfo.Capture(Err).Throw()
        ' If T never showed, the failure carries the last message the program gave the user.
        Assert.True(Shown, GetType(T).Name & " did not show: " & ESH_Error.Last_Message)
    End Sub

    ''' <summary>Runs Open; the windows it opened that are still open 30 s later are closed, so that a modal window
    ''' nothing answers fails the test instead of hanging it.</summary>
    Public Sub Guarded(ByVal Open As Action)
        Dim Guard As System.Windows.Forms.Timer = Nothing
        ProgramHarness.OnUI(Sub()
                                ' The forms open before Open runs are kept aside so that the guard
                                ' closes only the windows Open made.
                                Dim Before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
                                Guard = New System.Windows.Forms.Timer With {.Interval = 30000}
                                AddHandler Guard.Tick, Sub()
                                                           Guard.Stop()
                                                           ' Newest first, so a modal window closes before the
                                                           ' form under it; ToArray copies the list, since each
                                                           ' Close changes OpenForms.
                                                           For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(W) Not Before.Contains(W)).Reverse.ToArray
                                                               F.Close()
                                                           Next
                                                       End Sub
                                Guard.Start()
                            End Sub)
        Try
            Open()
        Finally
            ' The timer is disposed once Open returns, so it closes nothing that later steps open.
            ProgramHarness.OnUI(Sub() Guard.Dispose())
        End Try
    End Sub

    ''' <summary>The item's job shows the window T beside the main window (Show).</summary>
    Public Sub Menu_Window(Of T As Form)(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Steps As Action(Of T))
        ' Menu_Click returns once the window is shown (Show does not wait), so the window is then
        ' looked up.
        Menu_Click(Item)
        ProgramHarness.OnUI(Sub()
                                ' The last visible T is the one the click just opened, even if an
                                ' older one is still open.
                                Dim F As T = Application.OpenForms.OfType(Of T).LastOrDefault(Function(W) W.Visible)
                                Assert.True(F IsNot Nothing, GetType(T).Name & " did not show: " & ESH_Error.Last_Message)
                                Try
                                    Steps(F)
                                Finally
                                    ' Closed even when a step fails, so the next test starts
                                    ' without it.
                                    F.Close()
                                End Try
                            End Sub)
    End Sub

    ''' <summary>Answers the next file dialog (under Mono a form of a type of its own) with the file named, as the user
    ''' types it: first its folder (the dialog opens in the folder it last showed, which may be missing, and then refuses
    ''' any name), which should be small (it is read on a thread that fails once the dialog has closed), then its name. A
    ''' refusal (Mono's message box) closes the dialog, so that the test fails instead of hanging.</summary>
    Public Sub Answer_File_Dialog(ByVal File_Name As String)
        ' Mono's file dialog form is a non-public type nested in CommonDialog, reached only by
        ' reflection.
        Dim Dlg As Type = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)
        ' A message box here means the dialog refused a name: it and every open file dialog form
        ' are closed.
        Dim Refused As Action(Of Form) = Sub(B)
                                             B.Close()
                                             Application.OpenForms.Cast(Of Form).Where(Function(D) Dlg.IsInstanceOfType(D)).ToList().ForEach(Sub(D) D.Close())
                                         End Sub
        ' WhenShown is generic and these types are known only at run time, so it is made for the
        ' type by reflection.
        GetType(ProgramHarness).GetMethod("WhenShown").MakeGenericMethod(GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)).Invoke(Nothing, {Refused})
        Dim Answer As Action(Of Form) = Sub(F)
                                            ' The form's owner field holds the FileDialog whose
                                            ' private parts are read below.
                                            Dim D As Object = Dlg.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)
                                            Dim Part As Func(Of String, Object) = Function(N) GetType(FileDialog).GetField(N, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(D)
                                            Dim Box As ComboBox = CType(Part("fileNameComboBox"), ComboBox)
                                            Dim Open As WinButton = CType(Part("openSaveButton"), WinButton)
                                            Box.Text = Path.GetDirectoryName(File_Name)
                                            Open.PerformClick()
                                            ' The dialog reads the folder on a thread of its own, which fails if the dialog closes first.
                                            Dim View As ListView = CType(Part("mwfFileView"), ListView)
                                            ' Waits up to 300 × 10 ms = 3 s for the folder's
                                            ' listing to show one item, letting the UI run between
                                            ' checks.
                                            For i As Integer = 1 To 300
                                                If View.Items.Count > 0 Then Exit For
                                                Application.DoEvents()
                                                Threading.Thread.Sleep(10)
                                            Next
                                            Box.Text = File_Name
                                            Open.PerformClick()
                                            ' If the name was not taken, the dialog is still open
                                            ' and is closed so that the test does not hang.
                                            If F.Visible Then F.Close()
                                        End Sub
        GetType(ProgramHarness).GetMethod("WhenShown").MakeGenericMethod(Dlg).Invoke(Nothing, {Answer})
    End Sub

    ''' <summary>The button of a library window that has this text.</summary>
    Public Function Button_Of(ByVal F As Control, ByVal Text As String) As WinButton
        ' Breadth-first walk: the list grows as it is read, so every nested control is visited;
        ' First throws if no button has the text.
        Dim All As New List(Of Control)({F})
        ' The upper bound only lets the loop run; it ends when the index reaches the list's end.
        For i As Integer = 0 To Int32.MaxValue
            If i >= All.Count Then Exit For
            All.AddRange(All(i).Controls.Cast(Of Control))
        Next
        Return All.OfType(Of WinButton).First(Function(B) B.Text = Text)
    End Function
End Module

''' <summary>
''' The main-menu items no other test clicks: the dashboard, the address tree, the FTP backup, the
''' SQL console, the Excel import, the payments' error check and the read-only lists, each clicked as the
''' user clicks it, on records the test makes (codes 9176...), checked by what the job wrote or showed.
''' </summary>
<Collection("Database")>
Public Class MenuJobsTests
    Implements IDisposable

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
    End Sub

    ''' <summary>
    ''' Clears the answer, so questions after this class's tests show again.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Ends an insert's VALUES with BGN 1, Code_User 1, the user's branch and Level_U 0; with
    ''' branch 5 it gives ", 1, 1, 5, 0)".
    ''' </summary>
    Private Shared ReadOnly Property U As String
        Get
            Return ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        End Get
    End Property

    <Fact>
    Public Sub Dashboard_ShowsWhatItsFoldersQueryReads()
        Exec("DELETE FROM K_Khayer WHERE Code_KH = 917601")
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (917601, N'خیر', N'داشبورد آزمون'" & U)
        Dim Dir As String = Path.Combine(Harness.AppDir, "Dashboard")
        Directory.CreateDirectory(Dir)
        Dim Query As String = Path.Combine(Dir, "خیرین آزمون.sql")
        ' The tab is named after the file name without .sql, and its grid shows what this query
        ' returns.
        File.WriteAllText(Query, "SELECT Code_KH, Fame_KH FROM K_Khayer WHERE Code_KH = 917601")
        Try
            Menu_Window(Of ESH.Dashboard.frm_D_Viewer)(Function(M) M.Mt_D_Designer,
                Sub(F)
                    ' Single fails if the viewer made no tab, or two tabs, for this file.
                    Dim Page As TabPage = F.Controls.OfType(Of TabControl).Single.TabPages.Cast(Of TabPage).Single(Function(P) P.Text = "خیرین آزمون")
                    Dim DT As DataTable = Page.Controls.OfType(Of DataGridView).Single.DataSource
                    ' Exactly one row answers the query, and its Fame_KH is the one inserted.
                    Assert.Equal("داشبورد آزمون", Assert.Single(DT.Rows)("Fame_KH"))
                End Sub)
        Finally
            ' The query file is removed even on failure, so the viewer does not show it in later
            ' runs.
            File.Delete(Query)
        End Try
    End Sub

    <Fact>
    Public Sub ADD_Edit_RenamesAnAreaOfTheTree()
        Exec("DELETE FROM ST_ADD WHERE Code_ST_ADD = 917601")
        Exec("INSERT INTO ST_ADD (Code_ST_ADD, Name_ST_ADD, Code_ST_GH, NG) VALUES (917601, N'محله آزمون', 0, '0-917601')")
        Menu_Dialog(Of ESH.Tools.frm_ST_Groh)(Function(M) M.Mt_S_ADD_Edit,
            Sub(G)
                Dim Tree As TreeView = G.Controls.OfType(Of TreeView).Single
                ' Collects nodes breadth-first, the list growing as it is read, so the area is
                ' found at any depth of the tree.
                Dim Nodes As New List(Of TreeNode)(Tree.Nodes.Cast(Of TreeNode))
                For i As Integer = 0 To Int32.MaxValue
                    If i >= Nodes.Count Then Exit For
                    Nodes.AddRange(Nodes(i).Nodes.Cast(Of TreeNode))
                Next
                Tree.SelectedNode = Nodes.Single(Function(N) N.Text = "محله آزمون")
                ' The new name is typed into the input box.
                ProgramHarness.WhenShown(Of ESH_Error.Frm_Msg)(Sub(B)
                                                                   ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
                                                                   Try
                                                                       B.Controls.OfType(Of TextBox).Single.Text = "محله آزمون نو"
                                                                   Finally
                                                                       ' OK is clicked even if the box is not found, so
                                                                       ' that the modal input box cannot hang the test.
                                                                       B.AcceptButton.PerformClick()
                                                                   End Try
                                                               End Sub)
                ' With no automatic answer, the input box actually shows, so the handler above can
                ' type into it.
                ESH_Error.AutoAnswer = Nothing
                Try
                    Button_Of(G, "ویرایش").PerformClick()
                Finally
                    ' Restored in Finally so that the rest of the test, and Dispose, see the usual
                    ' answer.
                    ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
                End Try
            End Sub)
        Assert.Equal("محله آزمون نو", Find("SELECT Name_ST_ADD FROM ST_ADD WHERE Code_ST_ADD = 917601"))
    End Sub

    <Fact>
    Public Sub BackFTP_SendsTheBackupToTheServer()
        ' The FTP server's address is a local folder, so the file sent can be looked for on disk.
        Dim Server As String = Path.Combine(Path.GetTempPath(), "Renbeno_FTP_917601")
        ' A folder left by an earlier run is removed so that Single sees only this run's file.
        If Directory.Exists(Server) Then Directory.Delete(Server, True)
        Exec("DELETE FROM FTP_Server WHERE Code_FTP = 917601")
        Exec("INSERT INTO FTP_Server (Code_FTP, Name_FTP, Address_FTP, User_FTP, Pass_FTP, BGN, Code_User, Code_Shobe, Level_U) VALUES (917601, N'سرور آزمون', N'" & Server & "', '', ''" & U)
        Menu_Dialog(Of ESH.Tools.frm_FTP_Back)(Function(M) M.Mt_S_B_BackFTP, Sub(F) Button_Of(F, "پشتیبانگیری و ارسال").PerformClick())
        ' The file sent is named after the branch.
        Dim Sent As String = Path.GetFileName(Assert.Single(Directory.GetFiles(Server, MdlUser.Code_Shobe & "_ESH_Renbeno(*).BAK")))
        Directory.Delete(Server, True)
        ' The local copy in BackUp has the name without the branch prefix, that is, everything
        ' after the first underscore.
        File.Delete(Path.Combine(Harness.AppDir, "BackUp", Sent.Substring(Sent.IndexOf("_"c) + 1)))
    End Sub

    <Fact>
    Public Sub SQL_RunsTheCommandAndLogsItUnderTheUser()
        Exec("DELETE FROM S_Personel WHERE Code_Personel = 917602")
        Exec("INSERT INTO S_Personel (Code_Personel, Name_Personel, Fame_Personel, BGN, Code_User, Code_Shobe, Level_U) VALUES (917602, N'کارمند', N'فرمان آزمون'" & U)
        Dim Sql As String = "UPDATE S_Personel SET Semat = N'انباردار' WHERE Code_Personel = 917602"
        Menu_Dialog(Of ESH.Tools.frm_ST_SQL)(Function(M) M.Mt_S_B_SQL,
            Sub(F)
                F.Controls.OfType(Of SplitContainer).Single.Panel1.Controls.OfType(Of TextBox).Single.Text = Sql
                ' The first tool-strip item runs the text typed into the upper panel.
                F.Controls.OfType(Of ToolStrip).Single.Items(0).PerformClick()
            End Sub)
        Assert.Equal("انباردار", Find("SELECT Semat FROM S_Personel WHERE Code_Personel = 917602"))
        ' The command is logged under Code_SU '-100', its single quotes doubled so that it matches
        ' inside the SQL literal.
        Assert.Equal(1L, Count("SELECT Count(*) FROM User_Opr WHERE Code_User = 1 AND Code_SU = '-100' AND Matn_SU = N'" & Sql.Replace("'", "''") & "'"))
    End Sub

    <Fact>
    Public Sub Import_InsertsTheSheetsRowsUnderTheUser()
        Exec("DELETE FROM S_Personel WHERE Code_Personel = 917603")
        Dim Sheet As String = Path.Combine(Path.GetTempPath(), "Renbeno_917603.csv")
        ' The header row gives the column names the import matches to the table's columns.
        File.WriteAllText(Sheet, "Code_Personel,Name_Personel,Fame_Personel" & vbLf & "917603,کارمند,اکسل آزمون" & vbLf)
        Menu_Dialog(Of ESH.Tools.frm_Import_Excell)(Function(M) M.Mt_S_B_Import,
            Sub(F)
                ' The file is read as the file button reads the one chosen: Mono's file dialog is left out (under Xvfb
                ' it may end the process).
                Dim T As Type = GetType(ESH.Tools.frm_Import_Excell)
                ' Sets the form's private Sheet to what Read_Sheet makes of the file, as the file
                ' button would after its dialog.
                T.GetField("Sheet", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(F, T.GetMethod("Read_Sheet", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {Sheet}))
                Dim CMB As ComboBox = F.Controls.OfType(Of FlowLayoutPanel).Single.Controls.OfType(Of ComboBox).Single
                ' The table is chosen by name, ignoring case; FindIndex gives -1 if the list has
                ' no such table.
                CMB.SelectedIndex = CMB.Items.Cast(Of Object).ToList.FindIndex(Function(N) String.Equals(N.ToString, "S_Personel", StringComparison.OrdinalIgnoreCase))
                Button_Of(F, "دریافت").PerformClick()
            End Sub)
        Assert.Equal(1L, Count("SELECT Count(*) FROM S_Personel WHERE Code_Personel = 917603 AND Fame_Personel = N'اکسل آزمون' AND Code_User = 1"))
        ' The import is logged under the user on today's date (MeDate) with a text that contains
        ' N'اکسل'.
        Assert.True(Count("SELECT Count(*) FROM User_Opr WHERE Code_User = 1 AND DTF = '" & MeDate & "' AND Matn_SU Like N'%اکسل%'") > 0)
        File.Delete(Sheet)
    End Sub

    <Fact>
    Public Sub Maly_Error_MarksTheFaultyPaymentAndListsIt()
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht = 917602")
        ' A payment with a price of 0 is the fault the check must find.
        Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Type_Bes, Price_S_Pardakht, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES (917602, '1403/01/01', 0, 0, 0, 0, 1, 1, " & MdlUser.Code_Shobe & ", 0, 1)")
        Menu_List(Function(M) M.TS_S_Maly_Error, Sub(L) Assert.True(L.MSH.Rows.Any(Function(R) CLng(R(0)) = 917602), "the payment is not in the list"))
        ' The check writes Error_Type 1 with its message onto the payment row itself.
        Assert.Equal("مبلغ سند صفر است", Find("SELECT Error_String FROM S_Pardakht WHERE Code_S_Pardakht = 917602 AND Error_Type = 1"))
    End Sub

    <Fact>
    Public Sub ReadOnlyLists_ShowTheRowsMade()
        Exec("DELETE FROM S_Personel WHERE Code_Personel = 917601")
        Exec("INSERT INTO S_Personel (Code_Personel, Name_Personel, Fame_Personel, BGN, Code_User, Code_Shobe, Level_U) VALUES (917601, N'کارمند', N'فهرست آزمون'" & U)
        ' These rows get their IDs from the database, so the lists below look for the highest ID
        ' with this IP.
        Exec("INSERT INTO Android_Logins (Code_U_Android, IP_Login) VALUES (917601, '10.9.176.1')")
        Exec("INSERT INTO Android_Invalid (Code_Invalid, Pass_Invalid, IP_Invalid) VALUES ('917601', 'x', '10.9.176.1')")
        Exec("DELETE FROM M_Transfer_Get WHERE Code_Get = 917601")
        Exec("INSERT INTO M_Transfer_Get (Code_Get, Date_Get, Code_M_First, Code_M, Code_Shobe_First, BGN, Code_User, Code_Shobe, Level_U) VALUES (917601, '1403/01/01', 11, 12, 9176" & U)
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht = 917601")
        Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Type_Bes, Code_Shobe_Bes, Price_S_Pardakht, BGN, Code_User, Code_Shobe, Level_U) VALUES (917601, '1403/01/01', 0, 0, 5, 9176, 5000" & U)
        ' Each menu item is paired with the value its list must show in its first column; Count
        ' reads the single Max value of its query.
        Dim Lists As New Dictionary(Of Func(Of MdiMainForm, ToolStripItem), Long) From {
            {Function(M) M.Mt_S_Personel, 917601},
            {Function(M) M.MT_Android_Login, Count("SELECT Max(ID_Login) FROM Android_Logins WHERE IP_Login = '10.9.176.1'")},
            {Function(M) M.MT_Android_Invalid, Count("SELECT Max(ID_Invalid) FROM Android_Invalid WHERE IP_Invalid = '10.9.176.1'")},
            {Function(M) M.Mt_M_Transfer_Get, 917601},
            {Function(M) M.TS_S_Shobe_Sync_P, 917601}}
        For Each L In Lists
            ' Each item opens its own list, so one list that fails to show its row names itself in
            ' the message.
            Menu_List(L.Key, Sub(F) Assert.True(F.MSH.Rows.Any(Function(R) CLng(R(0)) = L.Value), F.Text & ": " & L.Value & " is not in the list"))
        Next
    End Sub

    <Fact>
    Public Sub Android_GPS_ShowsTheCollectorsLastPlace()
        Exec("DELETE FROM Android_Users WHERE Code_U_Android = 917601")
        Exec("INSERT INTO Android_Users (Code_U_Android, Name_U_Android, BGN, Code_User, Code_Shobe, Level_U) VALUES (917601, N'تحصیلدار نقشه آزمون'" & U)
        Exec("DELETE FROM Android_GPS WHERE Code_U_Android = 917601")
        ' Two places for one collector; the later ID_GPS, at 51.40 35.70, is the last one.
        Exec("INSERT INTO Android_GPS (Code_U_Android, Location_GPS) VALUES (917601, 'POINT(51.38 35.68)'), (917601, 'POINT(51.40 35.70)')")
        ' The branch gets a place so that the distance to the collector can be measured; it is
        ' reset in Finally.
        Exec("UPDATE S_Shobe SET Location = 'POINT(51.67 32.65)' WHERE Code_Shobe = " & MdlUser.Code_Shobe)
        Try
            ' The label starts with the number of collectors who have places, counted the way the
            ' map counts them.
            Dim Users As Long = Count("SELECT Count(Distinct G.Code_U_Android) FROM Android_GPS G INNER JOIN Android_Users A ON G.Code_U_Android = A.Code_U_Android")
            Menu_Window(Of ESH.GIS.frm_Map)(Function(M) M.MT_Android_GPS,
                Sub(F) Assert.StartsWith(Users & " نقطه", F.Controls.OfType(Of Label).Single.Text))
            ' the job's members on the collector's last place (Tehran) and its branch (Isfahan): 339.2 km on WGS 84
            Dim Last As String = " FROM Android_GPS G INNER JOIN Android_Users A ON G.Code_U_Android = A.Code_U_Android WHERE G.ID_GPS = (SELECT Max(ID_GPS) FROM Android_GPS WHERE Code_U_Android = 917601)"
            ' WKT points are written longitude first, so POINT(51.40 35.70) has a latitude of
            ' 35.7.
            Assert.Equal(35.7, CDbl(Find("SELECT G.Location_GPS.Lat" & Last)))
            Assert.Equal(51.4, CDbl(Find("SELECT G.Location_GPS.Long" & Last)))
            ' STDistance is in metres, rounded to whole metres, and must be within 1% of 339237.
            Assert.InRange(CDbl(Find("SELECT (SELECT Round(S.Location.STDistance(G.Location_GPS),0) FROM S_Shobe S WHERE S.Code_Shobe = A.Code_Shobe)" & Last)), 339237 * 0.99, 339237 * 1.01)
        Finally
            Exec("UPDATE S_Shobe SET Location = NULL WHERE Code_Shobe = " & MdlUser.Code_Shobe)
        End Try
    End Sub
    <Fact>
    Public Sub Map_TheShortcutIsRefusedWithoutTheGISLicence()
        ' Cleared so that the check reads the message from this shortcut alone.
        ESH_Error.Last_Message = ""
        OnUI(Sub() MDL_Short_Run("Frm_Map"))
        Assert.Contains("مجوز", ESH_Error.Last_Message)
        ' Without the licence, no map form is made and the field stays Nothing.
        Assert.Null(MDL_Map.Z_Form_Map)
    End Sub
End Class
