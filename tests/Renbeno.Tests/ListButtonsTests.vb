Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The buttons of the lists (Frm_MSH) and of the report grid (Frm_Prv), the birthday greetings of the
''' status bar and the phone line: each button is clicked on a list or report opened from the
''' main menu, and what it wrote is read back: a message of the SMS gateway stand-in (SMS_Send), a mail in
''' the pickup folder, a call placed on the VOIP stand-in (VOIP/Calls.txt), R_Tamas and K_Naghd rows, or
''' the window it showed. The records have codes of their own (9175...).
''' </summary>
<Collection("Database")>
Public Class ListButtonsTests
    Implements IDisposable

    ''' <summary>
    ''' Code_KH and Code_Rec share 917501, so the donor, contact, user, cash aid and pledge rows all
    ''' carry the same code, and List finds each of them by it. Code_HS and Code_SN share 9175. The
    ''' filter ":91750" in the last test keeps exactly these seeded codes.
    ''' </summary>
    Private Const Code_KH As Long = 917501, Code_HS As Long = 9175, Code_SN As Long = 9175, Code_Rec As Long = 917501
    Private Const Mobile As String = "09120917501"
    ''' <summary>
    ''' Shared, so the seed runs once per test process, even though xUnit builds a new instance of
    ''' the class for every test.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ' Yes to every question but "print the receipt?".
        ESH_Error.AutoAnswer = Function(m) If(m.Contains("چاپ"), DialogResult.No, DialogResult.Yes)
        ' Cleared here so that the text Saved adds to a failure comes from this test and not from
        ' an earlier one.
        ESH_Error.Last_Message = ""
        ProgramHarness.StartBehindLock()
        ' Seed runs after the start, because its rows read MdlUser.Code_Shobe and MeDate. Rows
        ' that tests add later (copies, calls) stay for the rest of the run. Each test therefore
        ' filters on values of its own instead of expecting an empty table.
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the answer function the constructor set, so it does not carry on into the next
        ' class that shares the Database collection.
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Sub Seed()
        ' U is the common tail of the VALUES lists: BGN 1, user 1, the current branch, Level_U 0,
        ' and the closing parenthesis. Every insert that appends it ends its own list with a
        ' comma-free last value.
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        ' Each insert is preceded by a DELETE on the same code, so the seed can be repeated on a
        ' database left by an earlier run without key clashes.
        Exec("DELETE FROM S_Hesab WHERE Code_HS = " & Code_HS)
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'درآمد فهرست آزمون', 1" & U)
        Exec("DELETE FROM S_Sandogh WHERE Code_SN = " & Code_SN)
        Exec("INSERT INTO S_Sandogh (Code_SN, Name_SN, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_SN & ", N'صندوق فهرست آزمون', " & Code_HS & U)
        ' The donor's birthday is today (month and day), for the greetings of the status bar.
        Exec("DELETE FROM K_Khayer WHERE Code_KH BETWEEN 917501 AND 917503")
        ' The birth date is "1360/" plus the last five characters of MeDate. For MeDate
        ' "1403/05/20" that gives "1360/05/20": today's month and day in another year. Date_KH
        ' '1400/01/15' is what the chart test reads back as the label "1400/01".
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, Date_KH, Date_Kh_Tavalod, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH &
             ", N'حسین', N'فهرست آزمون', '" & Mobile & "', '1400/01/15', '1360/" & Strings.Right(MeDate, 5) & "'" & U)
        ' Born on another day, and born today but archived: no greeting.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, Date_Kh_Tavalod, BGN, Code_User, Code_Shobe, Level_U) VALUES (917502, N'علی', N'فهرست آزمون', '09120917502', '1360/" &
             Mid(MeDate, 6, 3) & If(Strings.Right(MeDate, 2) = "01", "02", "01") & "', 1, 1, " & MdlUser.Code_Shobe & ", 0), (917503, N'رضا', N'فهرست آزمون', '09120917503', '1360/" & Strings.Right(MeDate, 5) & "', 2, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' Tel_TC2 keeps its leading zero in the seed. Contacts_SMS_KeepsTheNumbersLeadingZero
        ' expects SMS_Send to hold '09120917508' unchanged.
        Exec("DELETE FROM T_Contact WHERE Code_TC = " & Code_Rec)
        Exec("INSERT INTO T_Contact (Code_TC, Name_TC, Tel_TC2, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Rec & ", N'اداره فهرست آزمون', '09120917508'" & U)
        ' The user 917501 carries the mail address that List_Email_MailsTheUser expects as the
        ' recipient.
        Exec("DELETE FROM User_Setting WHERE Code_User = " & Code_Rec)
        Exec("INSERT INTO User_Setting (Code_User, Name_User, Mobile_User, Email_User, BGN, Code_Shobe, Level_U) VALUES (" & Code_Rec & ", N'کاربر فهرست آزمون', '09120917509', 'user@list.example', 1, " & MdlUser.Code_Shobe & ", 0)")
        ' Deletes every cash aid of the donor, including copies saved by List_Copy in earlier
        ' runs. This leaves the one row inserted next.
        Exec("DELETE FROM K_Naghd WHERE Code_KH = " & Code_KH)
        ' Noe_Naghd is the K_Naghd value of Z_SH.Noe_SMA, and the price is 70000. List_Copy checks
        ' that its copy keeps this price and text.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Code_Ghabz, Noe_Naghd, Noe_Pardakht, Code_SL_Monasebat, Date_K_Naghd, Code_KH, Price_K_Naghd, Code_HS, Code_SN, Matn_K_Naghd, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES (" &
             Code_Rec & ", 0, " & CInt(Z_SH.Noe_SMA.K_Naghd) & ", 0, 1, '1403/01/01', " & Code_KH & ", 70000, " & Code_HS & ", " & Code_SN & ", N'کمک فهرست آزمون', 1, 1, " & MdlUser.Code_Shobe & ", 0, 1)")
        ' The pledge of 500000 is the amount List_Naghd expects on the cash aid that settles it.
        Exec("DELETE FROM K_Tahod WHERE Code_K_Tahod = " & Code_Rec)
        Exec("INSERT INTO K_Tahod (Code_K_Tahod, Date_K_Tahod, Code_KH, Price_K_Tahod, Code_HS, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES (" & Code_Rec &
             ", '1403/01/01', " & Code_KH & ", 500000, " & Code_HS & ", 1, 1, " & MdlUser.Code_Shobe & ", 0, 1)")
        ' The donor's calls are cleared; the calls the tests log are told apart by their note
        ' (Matn_R_Tamas).
        Exec("DELETE FROM R_Tamas WHERE Code_KH = " & Code_KH)
    End Sub

#Region "Helpers"
    ''' <summary>One row answers "From ...", or the test fails with what the user was last told.</summary>
    Private Shared Sub Saved(ByVal From_Where As String)
        ' Exactly one row must match. The failure text joins the table filter, the last message
        ' shown to the user and every UI error the harness caught.
        Assert.True(Count("Select Count(*) From " & From_Where) = 1, From_Where & " | " & ESH_Error.Last_Message & " | " & String.Join(" / ", ProgramHarness.UI_Errors.Select(Function(E) E.Message)))
    End Sub

    ''' <summary>A control and all the controls inside it.</summary>
    Private Shared Function All(ByVal C As Control) As IEnumerable(Of Control)
        ' Depth-first: C comes first, then each child followed by all of its own descendants, at
        ' every level.
        Return {C}.Concat(C.Controls.Cast(Of Control).SelectMany(Function(x) All(x)))
    End Function

    ''' <summary>Once a window the program builds as a plain Form (a report, a chart) shows, runs the action on it and closes it.</summary>
    Friend Shared Sub When_Form(ByVal Which As Func(Of Form, Boolean), ByVal Action As Action(Of Form))
        ' The timer is created on the UI thread, so its ticks run there and can read
        ' Application.OpenForms. When_Form has to be called before the click that shows the
        ' window, because it only polls every 50 ms from then on.
        ProgramHarness.OnUI(Sub()
                                Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler tm.Tick, Sub()
                                                        ' Only visible forms count, so one that is hidden or
                                                        ' not yet shown is passed over until a later tick.
                                                        Dim F As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso Which(x))
                                                        If F Is Nothing Then Exit Sub
                                                        ' The timer is stopped before Action. The handler
                                                        ' then runs at most once per call, even if Action
                                                        ' takes longer than the interval.
                                                        tm.Dispose()
                                                        Try
                                                            Action(F)
                                                        Finally
                                                            ' The form is closed even when Action throws, such
                                                            ' as a failed assertion.
                                                            F.Close()
                                                        End Try
                                                    End Sub
                                tm.Start()
                            End Sub)
    End Sub

    ''' <summary>Once the bulk SMS form shows, writes the text, sends it to the recipients it lists and closes it.</summary>
    Private Shared Sub Send_SMS(ByVal Matn As String)
        ' The message is taken to be the form's only multiline text box. The form is closed after
        ' the send so the next step of the test can go on.
        ProgramHarness.WhenShown(Of ESH.SMS.frm_SMS_All)(Sub(S)
                                                            All(S).OfType(Of TextBox).First(Function(T) T.Multiline).Text = Matn
                                                            Button_Of(S, "ارسال به انتخاب شده ها").PerformClick()
                                                            S.Close()
                                                        End Sub)
    End Sub

    ''' <summary>
    ''' Counts the rows SMS_Send got for the donor's mobile with exactly this text; the tests expect
    ''' 1.
    ''' </summary>
    Private Shared Function SMS_Sent(ByVal Matn As String) As Long
        Return Count("Select Count(*) From SMS_Send Where Mobile = '" & Mobile & "' AND Matn_Send = N'" & Matn & "'")
    End Function

    ''' <summary>The main window's phone line, logged in as the program logs it in when the setting names a host.</summary>
    Private Shared Function Line() As ESH.VOIP.CallLine
        ' Voip_Connect reads the setting, so the host is written first.
        Exec("UPDATE Setting SET Voip_hostname = 'localhost', Voip_port = 5038 WHERE Code_Set = 1")
        Return ProgramHarness.OnUI(Function()
                                       ' The line is the main window's own control, and connecting
                                       ' goes through OnUI so that the control is touched on the
                                       ' UI thread.
                                       Dim L As ESH.VOIP.CallLine = Renbeno.My.MyProject.Forms.MdiMainForm.CallLine1
                                       Mdls_Voip.Voip_Connect(Renbeno.My.MyProject.Forms.MdiMainForm, L)
                                       Return L
                                   End Function)
    End Function

    ''' <summary>The last call placed on the line (VOIP/Calls.txt): action and number.</summary>
    Private Shared Function Last_Call() As String
        ' Takes the last line of Calls.txt and joins its second and fourth tab-separated fields.
        ' For a dialled donor the result is "DIAL 09120917501".
        Dim P As String() = File.ReadAllLines(Path.Combine(Harness.AppDir, "VOIP", "Calls.txt")).Last.Split(ControlChars.Tab)
        Return P(1) & " " & P(3)
    End Function

    ''' <summary>
    ''' Ends the line's call, if one is on (else a later call's end would open a call form no test answers);
    ''' the call form it opens saves the call with the note Matn.
    ''' </summary>
    Private Shared Sub Hang_Up(ByVal L As ESH.VOIP.CallLine, ByVal Matn As String)
        ' Relies on the order of Status_Line: any status below Ringing means no call is on. In
        ' that case nothing is armed and no button is clicked.
        If ProgramHarness.OnUI(Function() L.Status) < ESH.VOIP.Z_Asterisk.Status_Line.Ringing Then Return
        ' The call form is armed before "end" is clicked, because ending the call is what opens
        ' it.
        Fill_And_Save(Of Frm_R_Tamas)(Sub(F) F.txtMatn.Text = Matn)
        ProgramHarness.OnUI(Sub() Button_Of(L, "پایان").PerformClick())
    End Sub

    ''' <summary>The donors' list from the main menu, on the test's donor.</summary>
    Private Shared Sub Donors(ByVal Steps As Action(Of Frm_MSH))
        ' Mt_K_Khayer_Edit is the donors' list in the main menu.
        List(Function(M) M.Mt_K_Khayer_Edit, Code_KH, Steps)
    End Sub

    Private Shared Sub List(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Code As Long, ByVal Steps As Action(Of Frm_MSH))
        Menu_Click(Item, Sub(L)
                             ' The grid's first column holds the record code. Setting
                             ' CurrentRowIndex makes the clicked button act on that row.
                             Dim i As Integer = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code)
                             Assert.True(i >= 0, Code & " is not in the list")
                             L.MSH.CurrentRowIndex = i
                             Steps(L)
                         End Sub)
    End Sub

    ''' <summary>The donors' report (Frm_G_Khayer from the main menu) on the test's donor: Button is clicked.</summary>
    Private Shared Sub Hub(ByVal Button As Func(Of Frm_G_Khayer, Control))
        ' Armed before the menu click that opens the report form. Both ends of the code range are
        ' the donor, so the report covers that one donor.
        ProgramHarness.WhenShown(Of Frm_G_Khayer)(Sub(G)
                                                      G.CHB_Code_KH.Checked = True
                                                      G.txt_Code_KH1.Text = CStr(Code_KH)
                                                      G.txt_Code_KH2.Text = CStr(Code_KH)
                                                      ' The same handler is called with the chosen button
                                                      ' as sender, which is how one helper drives the
                                                      ' report, the SMS and the chart.
                                                      G.CmdReport_Click(Button(G), EventArgs.Empty)
                                                      ' Closed only if still visible, since the job the
                                                      ' handler ran may already have closed the form.
                                                      If G.Visible Then G.Close()
                                                  End Sub)
        Menu_Click(Function(M) M.Mt_K_Report)
    End Sub

    ''' <summary>The donors' report grid (Frm_Prv) as the report opens it, on the test's donor: Steps run on it.</summary>
    Private Shared Sub Report(ByVal Steps As Action(Of Frm_Prv))
        ' Armed before Hub opens the report, since the grid is shown from inside the report's
        ' handler.
        ProgramHarness.WhenShown(Of Frm_Prv)(Sub(P)
                                                 Try
                                                     ' With the code range narrowed to one donor, the
                                                     ' grid must hold exactly one row, and that row is
                                                     ' selected.
                                                     Assert.Equal(1, P.MSH.RowCount)
                                                     P.MSH.CurrentRowIndex = 0
                                                     Steps(P)
                                                 Finally
                                                     ' Closed even after a failed assertion, so a later
                                                     ' test does not find the grid still open.
                                                     If P.Visible Then P.Close()
                                                 End Try
                                             End Sub)
        Hub(Function(G) G.CmdReport)
    End Sub
#End Region

#Region "The lists' buttons"
    <Fact>
    Public Sub List_SMS_SendsTheTextToTheDonorsMobile()
        ' The SMS form is armed before the button that opens it is clicked.
        Send_SMS("پیامک فهرست آزمون")
        Donors(Sub(L) L.cmdSMS.PerformClick())
        Assert.Equal(1L, SMS_Sent("پیامک فهرست آزمون"))
    End Sub

    <Fact>
    Public Sub List_Email_MailsTheUser()
        File.Delete(ESH.Email.Z_Email.Setting_File)         ' no signature or sender left by another class
        ' The settings file was just deleted, so the sender written here is its only entry.
        ESH.Services.Host.Z_Ini_Save(ESH.Email.Z_Email.Setting_File, "From", "charity@list.example")
        Dim Pickup As String = ESH.Email.Z_Email.Pickup_Folder
        ' The files already in the pickup folder are kept, so Except(...).Single below picks the
        ' one mail this click wrote.
        Dim Before As String() = Directory.GetFiles(Pickup, "*.eml")
        ProgramHarness.WhenShown(Of ESH.Email.Frm_Email_Send)(Sub(F)
                                                                 All(F).OfType(Of TextBox).First(Function(T) T.Multiline).Text = "ایمیل فهرست آزمون"
                                                                 Button_Of(F, "ارسال").PerformClick()
                                                                 If F.Visible Then F.Close()
                                                             End Sub)
        ' Mt_ST_U_Tarif is the users' list, with the seeded user 917501 selected.
        List(Function(M) M.Mt_ST_U_Tarif, Code_Rec, Sub(L) L.cmdEmail.PerformClick())
        Dim Sent As ESH.Email.EMail = ESH.Email.EMail.Load(Directory.GetFiles(Pickup, "*.eml").Except(Before).Single, Nothing)
        Assert.Equal("user@list.example", Sent.To)
        Assert.Equal("ایمیل فهرست آزمون", Sent.Body.Trim)
    End Sub

    <Fact>
    Public Sub List_Kartex_ShowsTheDonorsCard()
        ' Filled in on the UI thread when the donor's card shows, and compared only after Donors
        ' returns.
        Dim Code As String = Nothing
        ProgramHarness.WhenShown(Of Frm_K_Kartex)(Sub(K)
                                                      Code = K.txtCode.Text
                                                      K.Close()
                                                  End Sub)
        Donors(Sub(L) L.cmdKartex.PerformClick())
        Assert.Equal(CStr(Code_KH), Code)
    End Sub

    <Fact>
    Public Sub List_VOIP_DialsTheDonor()
        ' The line is connected before the click, so the dial goes through it and is logged in
        ' Calls.txt.
        Dim L As ESH.VOIP.CallLine = Line()
        Try
            Donors(Sub(D) D.cmdVOIP.PerformClick())
            Assert.Equal("DIAL " & Mobile, Last_Call())
        Finally
            ' Hanging up opens the call form, which saves the call with this note; Saved then
            ' checks for that row.
            Hang_Up(L, "تماس فهرست آزمون")
        End Try
        Saved("R_Tamas Where Code_KH = " & Code_KH & " AND Tel_R_Tamas = '" & Mobile & "' AND Matn_R_Tamas = N'تماس فهرست آزمون'")
    End Sub

    <Fact>
    Public Sub List_Tamas_LogsACallWithTheDonor()
        ' Cmd_Tamas opens the call form. The form must come up with the donor's mobile as the
        ' number.
        Fill_And_Save(Of Frm_R_Tamas)(Sub(F) F.txtMatn.Text = "ثبت تماس فهرست آزمون")
        Donors(Sub(L) L.Cmd_Tamas.PerformClick())
        Saved("R_Tamas Where Code_KH = " & Code_KH & " AND Tel_R_Tamas = '" & Mobile & "' AND Matn_R_Tamas = N'ثبت تماس فهرست آزمون'")
    End Sub

    <Fact>
    Public Sub List_Copy_SavesACopyOfTheCashAid()
        Dim Code As Long
        ' The code is read from the form the copy opens. It has to differ from 917501 to show that
        ' a new record was saved.
        Fill_And_Save(Of Frm_K_Naghd)(Sub(F) Code = CLng(F.txtCode.Z_Val))
        List(Function(M) M.MT_K_Naghd_Edit, Code_Rec, Sub(L) L.TMI_Copy.PerformClick())
        Assert.NotEqual(Code_Rec, Code)
        Saved("K_Naghd Where Code_K_Naghd = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Naghd = 70000 AND Matn_K_Naghd = N'کمک فهرست آزمون'")
    End Sub

    <Fact>
    Public Sub List_Naghd_SettlesThePledgeInCash()
        ' The fund is set to the seeded Code_SN before saving. The saved row must point at the
        ' pledge, carry its full 500000 and have Noe_Naghd K_Tahod.
        Fill_And_Save(Of Frm_K_Naghd)(Sub(F) F.Z_Sandogh.ID = Code_SN)
        List(Function(M) M.MT_K_Tahod_Edit, Code_Rec, Sub(L) L.TMI_Naghd.PerformClick())
        Saved("K_Naghd Where Code_K_Tahod = " & Code_Rec & " AND Code_KH = " & Code_KH & " AND Price_K_Naghd = 500000 AND Code_HS = " & Code_HS & " AND Noe_Naghd = " & CInt(Z_SH.Noe_SMA.K_Tahod))
    End Sub
#End Region

#Region "The report grid's buttons"
    <Fact>
    Public Sub Report_Select_ShowsTheDonorsCard()
        Dim Code As String = Nothing
        ProgramHarness.WhenShown(Of Frm_K_Kartex)(Sub(K)
                                                      Code = K.txtCode.Text
                                                      K.Close()
                                                  End Sub)
        ' cmdSelect on the report grid opens the donor's card, like cmdKartex on the list.
        Report(Sub(P) P.cmdSelect.PerformClick())
        Assert.Equal(CStr(Code_KH), Code)
    End Sub

    <Fact>
    Public Sub Report_Print_ShowsTheReportOfTheDonors()
        Dim Pages As String() = Nothing
        ' The print window is found by its name. Its tab titles are read, and one tab with the
        ' count 1 is expected.
        When_Form(Function(F) F.Name = "Rpt_K_Khayer", Sub(F) Pages = All(F).OfType(Of TabPage).Select(Function(T) T.Text).ToArray)
        Report(Sub(P) P.cmdPrint.PerformClick())
        Assert.Equal({"خیرین (1)"}, Pages)
    End Sub

    <Fact>
    Public Sub Report_VOIP_DialsTheDonor()
        ' Same as the list's VOIP test, but from the report grid. Only the donor and the note are
        ' checked on the saved call.
        Dim L As ESH.VOIP.CallLine = Line()
        Try
            Report(Sub(P) P.cmdVOIP.PerformClick())
            Assert.Equal("DIAL " & Mobile, Last_Call())
        Finally
            Hang_Up(L, "تماس گزارش فهرست آزمون")
        End Try
        Saved("R_Tamas Where Code_KH = " & Code_KH & " AND Matn_R_Tamas = N'تماس گزارش فهرست آزمون'")
    End Sub

    <Fact>
    Public Sub Report_Tamas_LogsACallWithTheDonor()
        ' Armed before cmdTamas, so that the call form it opens is filled and saved.
        Fill_And_Save(Of Frm_R_Tamas)(Sub(F) F.txtMatn.Text = "ثبت تماس گزارش فهرست آزمون")
        Report(Sub(P) P.cmdTamas.PerformClick())
        Saved("R_Tamas Where Code_KH = " & Code_KH & " AND Tel_R_Tamas = '" & Mobile & "' AND Matn_R_Tamas = N'ثبت تماس گزارش فهرست آزمون'")
    End Sub

    <Fact>
    Public Sub Report_SMS_SendsTheTextToTheReportsDonors()
        ' The report form's SMS job sends to the donors of the report directly, without the grid.
        Send_SMS("پیامک گزارش فهرست آزمون")
        Hub(Function(G) G.cmdSMS)
        Assert.Equal(1L, SMS_Sent("پیامک گزارش فهرست آزمون"))
    End Sub

    <Fact>
    Public Sub Report_Chart_CountsTheDonorsByMonth()
        Dim Labels As List(Of String) = Nothing, Values As List(Of Double()) = Nothing
        When_Form(Function(F) F.Text = "نمودار",
                  Sub(F)
                      ' The first entry of the combo box picks what the chart counts. Labels and
                      ' Values are private fields of Z_Chart, so they are read by reflection.
                      All(F).OfType(Of ComboBox).First.SelectedIndex = 0
                      Dim C As Z_Chart = All(F).OfType(Of Z_Chart).First
                      Labels = CType(GetType(Z_Chart).GetField("Labels", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(C), List(Of String))
                      Values = CType(GetType(Z_Chart).GetField("Values", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(C), List(Of Double()))
                  End Sub)
        Hub(Function(G) G.Cmd_Chart)
        ' The one donor has Date_KH '1400/01/15'. That gives one month label, "1400/01", and one
        ' value of 1.
        Assert.Equal({"1400/01"}, Labels)
        Assert.Equal(1.0, Values.Single.Single)
    End Sub
#End Region

#Region "Birthdays and the phone line"
    <Fact>
    Public Sub Birthday_StatusBarGreetsTheDonorsBornToday()
        Dim KH As ToolStripItem = ProgramHarness.OnUI(Function()
                                                          Dim M As MdiMainForm = Renbeno.My.MyProject.Forms.MdiMainForm
                                                          ' MDL_SMS_Date is private and is invoked directly.
                                                          ' It fills the status bar item with the donors whose
                                                          ' birthday is today.
                                                          GetType(MdiMainForm).GetMethod("MDL_SMS_Date", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(M, Nothing)
                                                          Return M.Tsl_Tavalod_KH
                                                      End Function)
        Assert.True(KH.Visible)
        Assert.StartsWith("سالروز تولد برای ", KH.Text)
        ' Clicking the status item opens the bulk SMS form, so that form is armed first.
        Send_SMS("تولدتان مبارک، فهرست آزمون")
        ProgramHarness.OnUI(Sub() KH.PerformClick())
        Assert.Equal(1L, SMS_Sent("تولدتان مبارک، فهرست آزمون"))
    End Sub

    <Fact>
    Public Sub IncomingCall_IsNamedAndSavedWithTheDonor()
        Dim L As ESH.VOIP.CallLine = Line()
        ' One waiting call, the donor's mobile. The line picks it up on its own.
        File.WriteAllText(Path.Combine(Harness.AppDir, "VOIP", "Incoming.txt"), Mobile & vbLf)
        ' The line takes the waiting call on its next tick (2 s) and rings.
        For i As Integer = 1 To 50
            ' Polls for up to 50 × 200 ms = 10 s for the line to ring, enough for several of its
            ' ticks.
            Threading.Thread.Sleep(200)
            If ProgramHarness.OnUI(Function() L.Status) = ESH.VOIP.Z_Asterisk.Status_Line.Ringing Then Exit For
        Next
        Try
            ' The line's labels must show the number, a line break and the donor's name with the
            ' list it came from.
            Assert.Contains(Mobile & vbCrLf & " حسین فهرست آزمون (خیرین)", ProgramHarness.OnUI(Function() String.Join("|", All(L).OfType(Of Label).Select(Function(x) x.Text))))
        Finally
            ' Hanging up on the incoming call opens the call form, which saves the call under the
            ' donor and his number.
            Hang_Up(L, "تماس ورودی فهرست آزمون")
        End Try
        Saved("R_Tamas Where Code_KH = " & Code_KH & " AND Tel_R_Tamas = '" & Mobile & "' AND Matn_R_Tamas = N'تماس ورودی فهرست آزمون'")
    End Sub
#End Region

#Region "Rules"
    <Fact>
    Public Sub Lists_OfferTheButtonsTheirHandlersServe()
        ' The users' list must show its SMS, mail and VOIP buttons, and the calls list its VOIP
        ' button.
        Menu_Click(Function(M) M.Mt_ST_U_Tarif, Sub(L)
                                                    Assert.True(L.cmdSMS.Visible, "users: SMS")
                                                    Assert.True(L.cmdEmail.Visible, "users: email")
                                                    Assert.True(L.cmdVOIP.Visible, "users: VOIP")
                                                End Sub)
        Menu_Click(Function(M) M.Mt_AN_Tamas_E, Sub(L) Assert.True(L.cmdVOIP.Visible, "calls: VOIP"))
    End Sub

    <Fact>
    Public Sub Contacts_SMS_KeepsTheNumbersLeadingZero()
        Send_SMS("پیامک مخاطب فهرست آزمون")
        ' Mt_S_Contact is the contacts list, with the seeded contact 917501 selected.
        List(Function(M) M.Mt_S_Contact, Code_Rec, Sub(L) L.cmdSMS.PerformClick())
        Assert.Equal(1L, Count("Select Count(*) From SMS_Send Where Mobile = '09120917508' AND Matn_Send = N'پیامک مخاطب فهرست آزمون'"))
    End Sub

    <Fact>
    Public Sub Birthday_GreetsOnlyActiveDonorsBornToday_TheOthersLeaveDonorsOut()
        ' Each entry is the Noe value (concatenation turns the enum into its number) and the row's
        ' Code_SMS.
        Dim Codes As New List(Of String)
        For Each Noe As Z_SH.Noe_SMA In {Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.S_Khadamat_DTL}
            ProgramHarness.WhenShown(Of ESH.SMS.frm_SMS_All)(Sub(S)
                                                                For Each R As DataRow In DirectCast(All(S).OfType(Of DataGridView).First.DataSource, DataTable).Rows
                                                                    Codes.Add(Noe & ":" & R("Code_SMS").ToString)
                                                                Next
                                                                S.Close()
                                                            End Sub)
            ' Runs the birthday send for the donors and then for S_Khadamat_DTL. Each run fills
            ' the SMS form armed just before it.
            ProgramHarness.OnUI(Sub() Mdls_SMS.Mdl_SMS_Date_Send(Renbeno.My.MyProject.Forms.MdiMainForm, Noe))
        Next
        Dim Ours As String() = Codes.Where(Function(C) C.Contains(":91750")).ToArray
        ' Only 917501 may appear, under K_Khayer: 917502 was born on another day, and 917503 has
        ' BGN 2.
        Assert.Equal({CInt(Z_SH.Noe_SMA.K_Khayer) & ":" & Code_KH}, Ours)
    End Sub
#End Region

End Class
