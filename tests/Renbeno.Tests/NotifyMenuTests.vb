Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit
Imports System.Linq

''' <summary>
''' The SMS and email menu, run from the main menu's items as the user runs them:
''' the settings dialogs save the line, the panel and the sender; messages go to the stand-in gateway
''' (SMS/Sent.txt) and the pickup folder (Email/Pickup) and into SMS_Send; the gateway's inbox comes into
''' SMS_Recive; the lists and the report show the rows the tests make (numbers 09129177xx, codes 9177xx,
''' texts with "پیام آزمون").
''' </summary>
<Collection("Database")>
Public Class NotifyMenuTests
    Implements IDisposable

    ''' <summary>How many lines the gateway's files held when the test began.</summary>
    Private ReadOnly Had As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' Each test gets a fresh instance, so this setup runs before every test. Any ESH_Error prompt
    ''' is answered Yes, the program is started behind the shared lock, the gateway files' current
    ''' lengths are recorded, and leftover SMS_Send rows with the test prefix are removed.
    ''' </summary>
    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
        ' Recording the lengths lets Gateway skip lines written by earlier tests. A missing file
        ' counts as zero lines through All_Lines.
        For Each N In {"Sent.txt", "USSD.txt"}
            Had(N) = All_Lines(N).Length
        Next
        ' Rows from an earlier failed run would break the exact Count assertions, so every number
        ' starting 09129177 is cleared first.
        Exec("DELETE FROM SMS_Send WHERE Mobile LIKE '09129177%'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resetting AutoAnswer lets later tests in the collection see real message boxes unless
        ' they set it themselves.
        ESH_Error.AutoAnswer = Nothing
        Exec("DELETE FROM SMS_Send WHERE Mobile LIKE '09129177%'")
    End Sub

    ''' <summary>A private field of a library screen (its text boxes, its grid) or of its base class.</summary>
    Private Shared Function Fld(Of T)(ByVal F As Object, ByVal Name As String, Optional ByVal Type As Type = Nothing) As T
        ' When Type is given, the lookup runs on that type, because GetField on the derived type
        ' does not return a base class's private fields. An unknown name makes GetField return
        ' Nothing, so the GetValue call then fails.
        Return CType(If(Type, F.GetType()).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), T)
    End Function

    ''' <summary>The rows a library screen's grid shows.</summary>
    Private Shared Function Shown(ByVal F As Form) As DataRow()
        ' This assumes the grid is bound straight to a DataTable. The rows are copied into an
        ' array, so later changes to the grid do not affect the result.
        Return CType(Fld(Of DataGridView)(F, "Grid").DataSource, DataTable).Rows.Cast(Of DataRow).ToArray
    End Function

    ''' <summary>Once the modal form T shows, runs Steps on it and closes it if they left it open.</summary>
    Private Shared Sub Answer(Of T As Form)(ByVal Steps As Action(Of T))
        ' The handler must be registered before the menu click, because the click does not return
        ' until the modal form is closed.
        ProgramHarness.WhenShown(Of T)(Sub(F)
                                           Try
                                               Steps(F)
                                           Finally
                                               ' Closing in Finally ends the modal loop even when
                                               ' Steps throw, so the menu click cannot hang. The
                                               ' Visible check skips forms that a button in Steps
                                               ' already closed.
                                               If F.Visible Then F.Close()
                                           End Try
                                       End Sub)
    End Sub

    ''' <summary>The menu item opens T inside the main window; Steps run on it and it is closed.</summary>
    Private Shared Sub In_Main(Of T As Form)(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Steps As Action(Of T))
        ' Here the item opens an MDI child without blocking, so Menu_Click returns and the form is
        ' then found among the main window's controls.
        Menu_Click(Item)
        ProgramHarness.OnUI(Sub()
                                ' Last picks the most recently added T. It throws if the item
                                ' opened no such form.
                                Dim F As T = Main.Controls.OfType(Of T).Last()
                                Try
                                    Steps(F)
                                Finally
                                    ' Disposing removes the child from the main window, so the
                                    ' next In_Main for the same type finds the new one.
                                    F.Dispose()
                                End Try
                            End Sub)
    End Sub

    Private Shared Function All_Lines(ByVal Name As String) As String()
        Dim F As String = Path.Combine(Harness.AppDir, "SMS", Name)
        ' A missing file reads as empty instead of throwing.
        Return If(File.Exists(F), File.ReadAllLines(F), New String() {})
    End Function

    ''' <summary>The lines the gateway wrote into SMS/Name during the test, split at their tabs.</summary>
    Private Function Gateway(ByVal Name As String) As String()()
        Return All_Lines(Name).Skip(Had(Name)).Select(Function(L) L.Split(ControlChars.Tab)).ToArray
    End Function

    ''' <summary>Whether the gateway sent Text to Number during the test (SMS/Sent.txt).</summary>
    Private Function Sent(ByVal Number As String, ByVal Text As String) As Boolean
        ' In a Sent.txt line, field index 3 is the number and index 4 the text. A line with fewer
        ' than five fields would throw here.
        Return Gateway("Sent.txt").Any(Function(P) P(3) = Number AndAlso P(4) = Text)
    End Function

    Private Shared Function Why() As String
        ' This builds the assertion message from the last ESH_Error message and every error caught
        ' on the UI thread, so a failure shows what the program reported.
        Return ESH_Error.Last_Message & " | " & String.Join(" / ", ProgramHarness.UI_Errors.Select(Function(E) E.Message))
    End Function

    <Fact>
    Public Sub Settings_AreSavedFromTheirMenuItems()
        ' Both settings files are deleted so each asserted value can only come from this run's
        ' dialogs.
        File.Delete(ESH.SMS.Z_SMS.Setting_File)
        File.Delete(ESH.Email.Z_Email.Setting_File)
        ' The modem's line.
        Answer(Of ESH.SMS.frm_SMS_Setting)(Sub(F)
                                               Fld(Of TextBox)(F, "txt_Line").Text = "09129177001"
                                               Fld(Of TextBox)(F, "txt_Interval").Text = "0"
                                               Button_Of(F, "ذخیره").PerformClick()
                                           End Sub)
        Menu_Click(Function(M) M.Mt_SMS_Modem_Setting)
        Assert.True(ESH.SMS.Z_SMS.Setting("Modem_Line") = "09129177001", Why())
        ' A panel picked from the SMS_I_Panel list, its line given in the panel's form.
        Exec("DELETE FROM SMS_I_Panel WHERE Code_IPn = 917701")
        ' The panel row gets code 917701 so the list picker below has a known row to select.
        Exec("INSERT INTO SMS_I_Panel (Code_IPn, Name_IPn, BGN, Code_User) VALUES (917701, N'پنل پیام آزمون', 1, 1)")
        ' Each handler waits for its own form type, so the order of registration does not decide
        ' the order in which the panel form, the list and the Internet settings form appear.
        Answer(Of ESH.SMS.frm_SMS_Panel)(Sub(F)
                                             Fld(Of TextBox)(F, "txt_Line").Text = "09129177002"
                                             Button_Of(F, "ذخیره").PerformClick()
                                         End Sub)
        Answer(Of Frm_MSH)(Sub(L)
                               ' FindIndex returns -1 if the inserted row is missing, and the
                               ' selection then does not point at the 917701 row.
                               L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = 917701)
                               L.CmdEdit_Click(Nothing, Nothing)
                               L.cmdSelect_Click(Nothing, Nothing)
                           End Sub)
        Answer(Of ESH.SMS.frm_SMS_Internet)(Sub(F)
                                                Fld(Of TextBox)(F, "txt_Interval").Text = "0"
                                                Button_Of(F, "انتخاب پنل").PerformClick()
                                                Button_Of(F, "ذخیره").PerformClick()
                                            End Sub)
        Menu_Click(Function(M) M.Mt_SMS_Setting)
        Assert.True(ESH.SMS.Z_SMS.Setting("Code_IPn") = "917701", Why())
        ' The panel's line is stored under a key built from its code, which here gives
        ' Panel_917701_Line.
        Assert.Equal("09129177002", ESH.SMS.Z_SMS.Setting("Panel_917701_Line"))
        ' The panel row is removed so later runs and other tests do not see it.
        Exec("DELETE FROM SMS_I_Panel WHERE Code_IPn = 917701")
        ' The general sender.
        Answer(Of ESH.Email.frm_Email_Setting)(Sub(F)
                                                   Fld(Of TextBox)(F, "txt_From").Text = "office917701@test.example"
                                                   Button_Of(F, "ذخیره").PerformClick()
                                               End Sub)
        Menu_Click(Function(M) M.Mt_Email_Setting)
        Assert.True(ESH.Email.Z_Email.Setting("From") = "office917701@test.example", Why())
    End Sub

    <Fact>
    Public Sub InstantSms_IsSentAndListed()
        Answer(Of ESH.SMS.Frm_SMS_One)(Sub(F)
                                           Fld(Of TextBox)(F, "txt_Mobile").Text = "09129177011"
                                           Fld(Of TextBox)(F, "txt_Matn").Text = "پیام آزمون فوری"
                                           Button_Of(F, "ارسال").PerformClick()
                                       End Sub)
        Menu_Click(Function(M) M.Mt_SMS_SendOne)
        Assert.True(Sent("09129177011", "پیام آزمون فوری"), Why())
        ' The exact count of 1 holds because the constructor removed earlier rows with this
        ' number.
        Assert.Equal(1L, Count("Select Count(*) From SMS_Send Where Mobile = '09129177011' AND Matn_Send = N'پیام آزمون فوری' AND BGN = 2"))
        ' Starting at -1 means a list that never opened fails the assertion, where a 0 could be
        ' mistaken for an empty result.
        Dim Listed As Integer = -1
        ' The Send List menu item opens the same form type that is used for received messages.
        Answer(Of ESH.SMS.frm_SMS_Recive_List)(Sub(F) Listed = Shown(F).Count(Function(R) R("شماره").ToString = "09129177011"))
        Menu_Click(Function(M) M.Mt_SMS_Send_List)
        Assert.Equal(1, Listed)
    End Sub

    <Fact>
    Public Sub Ussd_GoesToTheModem()
        ' Clearing AutoAnswer lets the input box really show. The handler restores it at once, so
        ' messages after the input are answered Yes again.
        ESH_Error.AutoAnswer = Nothing
        Answer(Of ESH_Error.Frm_Msg)(Sub(F)
                                         ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
                                         ' Single requires the message form to hold exactly one
                                         ' text box.
                                         F.Controls.OfType(Of TextBox).Single().Text = "*9177#"
                                         F.DialogResult = DialogResult.OK
                                     End Sub)
        Menu_Click(Function(M) M.Mt_SMS_USSD)
        ' In USSD.txt, field index 2 holds the code that was sent.
        Assert.True(Gateway("USSD.txt").Any(Function(P) P(2) = "*9177#"), Why())
    End Sub

    <Fact>
    Public Sub Outbox_IsSentAndDelivered()
        ' The row is inserted directly with BGN 1, so it reaches the outbox list without going
        ' through a send dialog.
        Exec("INSERT INTO SMS_Send (Code_User, Mobile, Matn_Send, BGN) VALUES (1, '09129177021', N'پیام آزمون صندوق', 1)")
        Dim Listed As Boolean
        Answer(Of ESH.SMS.frm_SMS_Send_List)(Sub(F)
                                                 Listed = Shown(F).Any(Function(R) R("شماره").ToString = "09129177021")
                                                 Button_Of(F, "ارسال همه").PerformClick()
                                             End Sub)
        Menu_Click(Function(M) M.Mt_SMS_SendList)
        Assert.True(Listed, Why())
        Assert.True(Sent("09129177021", "پیام آزمون صندوق"), Why())
        ' The status form opens inside the main window rather than as a modal dialog, so it goes
        ' through In_Main instead of Answer.
        In_Main(Of ESH.SMS.frm_SMS_Status)(Function(M) M.Mt_SMS_SendBGN, Sub(F) Button_Of(F, "بررسی وضعیت").PerformClick())
        ' After the status check, the row sent from the outbox is expected to hold BGN 3.
        Assert.Equal(1L, Count("Select Count(*) From SMS_Send Where Mobile = '09129177021' AND BGN = 3"))
    End Sub

    <Fact>
    Public Sub Received_IsFetchedAndListed()
        Exec("DELETE FROM SMS_Recive WHERE Mobile = '09129177031'")
        ' This writes one inbox line in the gateway's tab-separated layout, ending with a line
        ' feed: time, number and text.
        File.AppendAllText(Path.Combine(Harness.AppDir, "SMS", "Inbox.txt"), "2024-05-01 10:00:00" & vbTab & "09129177031" & vbTab & "پیام آزمون دریافتی" & vbLf)
        Menu_Click(Function(M) M.Mt_SMS_Recive)
        ' The DELETE at the start makes a count of exactly 1 meaningful.
        Assert.True(Count("Select Count(*) From SMS_Recive Where Mobile = '09129177031' AND Matn_Rcv = N'پیام آزمون دریافتی'") = 1, Why())
        Dim Listed As Integer = -1
        Answer(Of ESH.SMS.frm_SMS_Recive_List)(Sub(F) Listed = Shown(F).Count(Function(R) R("شماره").ToString = "09129177031"))
        Menu_Click(Function(M) M.Mt_SMS_Recive_List)
        Assert.Equal(1, Listed)
        Exec("DELETE FROM SMS_Recive WHERE Mobile = '09129177031'")
    End Sub

    <Fact>
    Public Sub SentReport_ShowsTheMessage()
        Exec("INSERT INTO SMS_Send (Code_User, Mobile, Matn_Send, BGN) VALUES (1, '09129177041', N'پیام آزمون گزارش', 2)")
        Dim Rows As Integer = -1
        ' The report button opens the preview, which is handled directly so its row count can be
        ' read before it is closed. Rows stays -1 if the preview never shows.
        ProgramHarness.WhenShown(Of Frm_Prv)(Sub(P)
                                                 Rows = P.MSH.RowCount
                                                 P.Close()
                                             End Sub)
        Answer(Of ESH.SMS.frm_SMS_G_Send)(Sub(F)
                                              Fld(Of TextBox)(F, "txt_Mobile").Text = "09129177041"
                                              Button_Of(F, "گزارش").PerformClick()
                                          End Sub)
        Menu_Click(Function(M) M.Mt_SMS_G_Send)
        Assert.True(Rows = 1, Rows & " | " & Why())
    End Sub

    <Fact>
    Public Sub ExcelList_IsSentToEachRow()
        ' The CSV sits in its own temporary folder. Answer_File_Dialog makes the next open-file
        ' dialog return this path.
        Dim Csv As String = Path.Combine(Path.GetTempPath(), "Renbeno_917751", "Renbeno_917751.csv")
        Directory.CreateDirectory(Path.GetDirectoryName(Csv))
        File.WriteAllText(Csv, "Mobile,Name" & vbLf & "09129177051,علی" & vbLf & "09129177052,مریم" & vbLf)
        Answer_File_Dialog(Csv)
        Answer(Of ESH.SMS.frm_SMS_Send_Excell)(Sub(F)
                                                   Button_Of(F, "انتخاب فایل").PerformClick()
                                                   ' The [Name] placeholder is filled from each row's
                                                   ' Name column, so 09129177051 should receive "علی
                                                   ' گرامی، پیام آزمون اکسل".
                                                   Fld(Of TextBox)(F, "txt_Matn").Text = "[Name] گرامی، پیام آزمون اکسل"
                                                   Button_Of(F, "ارسال").PerformClick()
                                               End Sub)
        Menu_Click(Function(M) M.Mt_SMS_Send_All)
        Assert.True(Sent("09129177051", "علی گرامی، پیام آزمون اکسل"), Why())
        Assert.True(Sent("09129177052", "مریم گرامی، پیام آزمون اکسل"), Why())
    End Sub

    <Fact>
    Public Sub Email_IsSentFromTheUsersAddressAndListed()
        ' The settings file is deleted so the sender can only come from the user form saved below.
        File.Delete(ESH.Email.Z_Email.Setting_File)
        Answer(Of ESH.Email.frm_Email_User)(Sub(F)
                                                Fld(Of TextBox)(F, "txt_Email").Text = "user917761@test.example"
                                                Fld(Of TextBox)(F, "txt_Sign").Text = "امضای پیام آزمون"
                                                Button_Of(F, "ذخیره").PerformClick()
                                            End Sub)
        Menu_Click(Function(M) M.Mt_Email_User)
        ' These are the .eml files already in the folder. Except then leaves only the file this
        ' send creates. SingleOrDefault gives Nothing if there is none and throws if there are
        ' several.
        Dim Before As String() = Directory.GetFiles(ESH.Email.Z_Email.Pickup_Folder, "*.eml")
        Answer(Of ESH.Email.Frm_Email_Send)(Sub(F)
                                                Fld(Of TextBox)(F, "txt_To").Text = "donor917761@test.example"
                                                Fld(Of TextBox)(F, "txt_Subject").Text = "پیام آزمون ایمیل"
                                                Fld(Of TextBox)(F, "txt_Body").Text = "متن پیام آزمون"
                                                Button_Of(F, "ارسال").PerformClick()
                                            End Sub)
        Menu_Click(Function(M) M.Mt_Email_Send)
        Dim Eml As String = Directory.GetFiles(ESH.Email.Z_Email.Pickup_Folder, "*.eml").Except(Before).SingleOrDefault()
        Assert.True(Eml IsNot Nothing, Why())
        Dim Mail As ESH.Email.EMail = ESH.Email.EMail.Load(Eml, Nothing)
        ' The three fields are joined so a single assertion shows all of them when it fails.
        Assert.Equal("user917761@test.example|donor917761@test.example|پیام آزمون ایمیل", Mail.From & "|" & Mail.To & "|" & Mail.Subject)
        Assert.Contains("امضای پیام آزمون", Mail.Body)
        ' The sent-mail list is shown through the received-list form type, and its "فایل" column
        ' holds the .eml file name.
        In_Main(Of ESH.Email.frm_Email_Recive_List)(Function(M) M.Mt_Email_Send_List, Sub(F) Assert.Contains(Shown(F), Function(R) R("فایل").ToString = Path.GetFileName(Eml)))
    End Sub

    <Fact>
    Public Sub ReceivedEmails_AreListed()
        ' Deleting the row both before and after keeps the Contains check tied to this run's
        ' single inserted row.
        Exec("DELETE FROM Email_Recive WHERE Subject_Mail = N'پیام آزمون دریافتی'")
        Exec("INSERT INTO Email_Recive (From_Mail, Subject_Mail, Matn_Mail) VALUES ('sender917771@test.example', N'پیام آزمون دریافتی', N'متن')")
        In_Main(Of ESH.Email.frm_Email_Recive_List)(Function(M) M.Mt_Email_Reciv_List, Sub(F) Assert.Contains(Shown(F), Function(R) R("موضوع").ToString = "پیام آزمون دریافتی"))
        Exec("DELETE FROM Email_Recive WHERE Subject_Mail = N'پیام آزمون دریافتی'")
    End Sub
End Class
