Imports System.Reflection
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit
Imports System.Linq

''' <summary>
''' The users' events and the desktop panel's items, run as the program runs them: the main
''' window's event timer pops up the user's new events, whose buttons forward them and open their item;
''' a double click on the desktop's referrals opens one, with its call, and signs it off; a mail taken
''' from the mail server is the user's event and is registered as an incoming letter. The rows the tests
''' make have codes of their own (9171...) and texts with "رویداد آزمون".
''' </summary>
<Collection("Database")>
Public Class EventScreensTests
    Implements IDisposable

    ''' <summary>
    ''' Code keys every row the first two tests insert: the note, the subject, the call and the
    ''' referral's subject and call. Code_TC keys the mail's contact. Each test deletes by these
    ''' keys before inserting, so rows left by an earlier failed run do not clash.
    ''' </summary>
    Private Const Code As Long = 917150, Code_TC As Long = 9171

    ''' <summary>
    ''' xUnit builds a new instance for each test. AutoAnswer answers every program question with
    ''' Yes, so no message box waits for a click, and the program is then started through
    ''' ProgramHarness before the test body runs.
    ''' </summary>
    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
    End Sub

    ''' <summary>
    ''' Clearing the automatic answer keeps it from answering questions raised after this class's
    ''' tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>The main window's event timer ticks; returns the pop-up open (now or before) with this title and item code.</summary>
    Private Shared Function Tick_Event(ByVal Titr As String, ByVal Code_Asl As Long) As Frm_Event_Show
        ' The timer handler and the form lookups touch WinForms controls, so both run on the UI
        ' thread through OnUI.
        Return ProgramHarness.OnUI(Function()
                                       ' Timer.OnTick is protected, so reflection calls it on
                                       ' Main.Time_Event; this raises Tick as the running timer
                                       ' would, without waiting for its interval.
                                       GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.Time_Event, New Object() {EventArgs.Empty})
                                       ' LastOrDefault returns the newest matching pop-up, so a
                                       ' form left open by an earlier tick is still found, and
                                       ' Nothing when none matches. The code label is compared as
                                       ' text, so 917150 matches the label "917150".
                                       Return Application.OpenForms.OfType(Of Frm_Event_Show).LastOrDefault(Function(F) F.lblTitr.Text = Titr AndAlso F.lblCode.Text = CStr(Code_Asl))
                                   End Function)
    End Function

    <Fact>
    Public Sub Event_Show_NoteEventPopsUp_ForwardedItPopsUpAgainOpensTheNoteAndIsArchived()
        ' Events are deleted before their note, so no event row is left pointing at a missing
        ' note.
        Exec("DELETE FROM R_Event WHERE Code_R_Note = " & Code)
        Exec("DELETE FROM R_Note WHERE Code_R_Note = " & Code)
        ' The note is written by and to user 1, unread, with BGS and BGN at 1. Its body text is
        ' what the pop-up shows as its subject, as the lblSubject assertion checks.
        Exec("INSERT INTO R_Note (Code_R_Note, Date_R_Note, Time_R_Note, Onvan_R_Note, Code_User_Note, Code_User, Fori_R_Note, Security_R_Note, is_Read, BGS, BGN, Matn_R_Note) VALUES (" &
             Code & ", '" & MeDate & "', GETDATE(), N'یادداشت رویداد آزمون', 1, 1, 2, 0, 0, 1, 1, N'متن رویداد آزمون')")
        ' The event starts at Status_Event 1. After the tick the test expects the same row at
        ' status 2 with Date_Recive set, so showing the pop-up updates the row rather than adding
        ' one.
        Exec("INSERT INTO R_Event (Code_User, Noe_Event, Status_Event, Fori_Event, Code_R_Note) VALUES (1, " & CInt(Event_Class.Event_Type.Note) & ", 1, 2, " & Code & ")")
        Dim Pop As Frm_Event_Show = Tick_Event("یادداشت", Code)
        Assert.True(Pop IsNot Nothing, "the note's event did not pop up: " & ESH_Error.Last_Message)
        Assert.Equal("متن رویداد آزمون", ProgramHarness.OnUI(Function() Pop.lblSubject.Text))
        Assert.Equal(1L, Count("Select Count(*) From R_Event Where Code_R_Note = " & Code & " AND Status_Event = 2 AND Date_Recive IS NOT NULL"))
        ' Forwarded to the user himself.
        Fill_And_Save(Of Frm_R_Event_Paraf)(Sub(F)
                                                 ' Forwarding to user 1, the user the program runs as
                                                 ' here, makes the forwarded event pop up on the next
                                                 ' tick of this same session.
                                                 F.Z_Users.ID = 1
                                                 F.txtMatn.Text = "پیگیری رویداد آزمون"
                                             End Sub)
        ' The forward button opens the paraf form filled by Fill_And_Save. A saved forward
        ' disposes the pop-up, which the next assertion uses as the sign the save went through.
        ProgramHarness.OnUI(Sub() Pop.cmdErja.PerformClick())
        Assert.True(Pop.IsDisposed, "the forward was not saved: " & ESH_Error.Last_Message)
        ' The forwarded event keeps the note's code but pops up under the forward title.
        Dim Fwd As Frm_Event_Show = Tick_Event("ارجاع", Code)
        Assert.True(Fwd IsNot Nothing, "the forwarded event did not pop up with its note")
        ' The reads and clicks stay in one OnUI call, so the note form opened by cmdContact is
        ' read before it is disposed.
        Dim Onvan As String = ProgramHarness.OnUI(Function()
                                                      Assert.Contains("پیگیری رویداد آزمون", Fwd.lblSubject.Text)
                                                      ' The subject carries both the forward text and the
                                                      ' sender's name.
                                                      Assert.Contains("مدیر سیستم", Fwd.lblSubject.Text)
                                                      Fwd.cmdContact.PerformClick()
                                                      ' Last() takes the note viewer cmdContact just
                                                      ' opened, and throws if it opened none, which fails
                                                      ' the test.
                                                      Dim N As Frm_E_Note = Application.OpenForms.OfType(Of Frm_E_Note).Last()
                                                      Dim Text As String = N.lblOnvan.Text
                                                      N.Dispose()
                                                      ' The later count expects cmdBGN to leave this Paraf
                                                      ' event at Status_Event 10.
                                                      Fwd.cmdBGN.PerformClick()
                                                      Return Text
                                                  End Function)
        Assert.Equal("یادداشت رویداد آزمون", Onvan)
        Assert.Equal(1L, Count("Select Count(*) From R_Event Where Code_R_Note = " & Code & " AND Noe_Event = " & CInt(Event_Class.Event_Type.Paraf) & " AND Status_Event = 10 AND Matn_Event = N'پیگیری رویداد آزمون'"))
        Exec("DELETE FROM R_Event WHERE Code_R_Note = " & Code)
        Exec("DELETE FROM R_Note WHERE Code_R_Note = " & Code)
    End Sub

    <Fact>
    Public Sub E_Erja_DoubleClickedReferralShowsItsCallAndIsSignedOffAndArchived()
        ' Referrals get their key from the table, so leftovers are found by the test's unique
        ' text.
        Exec("DELETE FROM R_Erja WHERE Matn_R_Erja = N'ارجاع رویداد آزمون'")
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child = " & Code)
        ' Both the referral's Code_SL_Mozo and the call's Code_C_Elat point at this subject row,
        ' so the referral form and the call form both show its name.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & Code & ", N'موضوع رویداد آزمون', 0, 1)")
        Exec("DELETE FROM R_Tamas WHERE Code_R_Tamas = " & Code)
        ' Code_C_Elat, Code_C_Natije and Code_C_Proje all reuse Code, so the call form's reason
        ' label resolves to the subject above.
        Exec("INSERT INTO R_Tamas (Code_R_Tamas, Code_IT, Date_IT, Time_IT, Tel_IT, Noe_IT, Fori, Security, Matn, Code_C_Elat, Code_C_Natije, Code_C_Proje, Code_User) VALUES (" &
             Code & ", " & Code & ", '" & MeDate & "', GETDATE(), '02100917150', 0, 0, 0, N'تماس رویداد آزمون', " & Code & ", " & Code & ", " & Code & ", 1)")
        ' The time part of Date_Update, 15:30, is what the referral form shows in lblTime.
        Exec("INSERT INTO R_Erja (Date_R_Erja, Code_User_Erja, Code_SL_Mozo, Code_R_Tamas, Fori_R_Erja, Security_R_Erja, is_Read, BGS, Matn_R_Erja, BGN, Code_User, Date_Update) VALUES ('" &
             MeDate & "', 1, " & Code & ", " & Code & ", 1, 0, 0, 1, N'ارجاع رویداد آزمون', 1, 1, '2024-03-25 15:30')")
        ' Count returns the query's single value, here the new referral's key, read back by its
        ' unique text.
        Dim Erja As Long = Count("Select Code_R_Erja From R_Erja Where Matn_R_Erja = N'ارجاع رویداد آزمون'")
        Dim Mozo As String = Nothing, Tamas As String = Nothing
        ' The paraf's text is what R_Paraf is later searched for. The assertions then expect the
        ' referral at BGN 3, BGS 2.
        Fill_And_Save(Of Frm_R_Paraf)(Sub(P)
                                          P.COM_BGN.SelectedIndex = 1
                                          P.txtMatn.Text = "انجام شد رویداد آزمون"
                                      End Sub)
        ' The handlers are registered before the double click that opens the forms. WhenShown runs
        ' each handler as its form appears.
        ProgramHarness.WhenShown(Of Frm_E_Tamas)(Sub(T)
                                                     Tamas = T.lblMatn.Text & "|" & T.lblElat.Text
                                                     T.Close()
                                                 End Sub)
        ' cmdTamas opens the call form handled above, and cmdParaf opens the paraf form filled by
        ' Fill_And_Save. Finally closes the referral form even if a click throws, so the double
        ' click can return.
        ProgramHarness.WhenShown(Of Frm_E_Erja)(Sub(E)
                                                    Try
                                                        Mozo = E.lblMozo.Text & "|" & E.lblTime.Text
                                                        E.cmdTamas.PerformClick()
                                                        E.cmdParaf.PerformClick()
                                                    Finally
                                                        E.Close()
                                                    End Try
                                                End Sub)
        ' The grid's first cell holds the referral key. Val compares it with Erja after the
        ' sign-off, to check the row left the desktop.
        Dim On_Desktop As Func(Of Boolean) = Function() Main.DGW_Erja.Rows.Cast(Of DataGridViewRow).Any(Function(R) Val(R.Cells(0).Value) = Erja)
        ProgramHarness.OnUI(Sub()
                                ' SMA_Erja(False) refills the desktop's referral grid, so the
                                ' newly inserted row is listed before it is looked up.
                                Main.SMA_Erja(False)
                                ' First throws if the referral is not on the desktop, which fails
                                ' the test at this point.
                                Dim Row As Integer = Main.DGW_Erja.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(0).Value) = Erja).Index
                                ' DataGridView.OnCellDoubleClick is protected. Invoking it for
                                ' column 1 of the row raises CellDoubleClick as a user's double
                                ' click would.
                                GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.DGW_Erja, New Object() {New DataGridViewCellEventArgs(1, Row)})
                            End Sub)
        Assert.Equal("موضوع رویداد آزمون|15:30", Mozo)
        Assert.Equal("تماس رویداد آزمون|موضوع رویداد آزمون", Tamas)
        Assert.Equal(1L, Count("Select Count(*) From R_Paraf Where Code_Erja = " & Erja & " AND Code_User = 1 AND Matn_R_Paraf = N'انجام شد رویداد آزمون'"))
        ' Casting both flags to varchar joins them into one string, so BGN 3 and BGS 2 compare as
        ' "3|2".
        Assert.Equal("3|2", Find("Select Cast(BGN As varchar(3)) + '|' + Cast(BGS As varchar(3)) From R_Erja Where Code_R_Erja = " & Erja))
        Assert.False(ProgramHarness.OnUI(On_Desktop), "the archived referral is still on the desktop")
        ' The paraf stays: frm_R_Paraf takes the next paraf's code as the largest one plus 1.
        Exec("DELETE FROM R_Event WHERE Code_R_Paraf IN (Select Code_R_Paraf From R_Paraf Where Code_Erja = " & Erja & ")")
        ' The subject row stays, since the insert above is always preceded by its own delete.
        Exec("DELETE FROM R_Erja WHERE Code_R_Erja = " & Erja)
        Exec("DELETE FROM R_Tamas WHERE Code_R_Tamas = " & Code)
    End Sub

    <Fact>
    Public Sub Email_ReceivedMailPopsUpAndIsRegisteredAsAnIncomingLetter()
        Const Subject As String = "درخواست رویداد آزمون"
        ' The contact's Email equals the mail's sender, which is how the registered letter is
        ' expected to take Code_TC 9171.
        Exec("DELETE FROM T_Contact WHERE Code_TC = " & Code_TC)
        Exec("INSERT INTO T_Contact (Code_TC, Name_TC, Email, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_TC & ", N'فرستنده رویداد آزمون', 'rooydad917150@test.example', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' Events pointing at earlier copies of this mail are deleted before the mails themselves.
        Exec("DELETE FROM R_Event WHERE Code_Mail IN (Select Code_Mail From Email_Recive Where Subject_Mail = N'" & Subject & "')")
        Exec("DELETE FROM Email_Recive WHERE Subject_Mail = N'" & Subject & "'")
        Dim Err As String = Nothing
        ' Pickup_Dir is set to Z_Email.Inbox_Folder, the folder the menu's receive step reads
        ' from.
        Dim Mail As New ESH.Email.EmailClass.ZE_Mail With {.Mail_From = "rooydad917150@test.example", .Mail_Add = "office@charity.example", .Mail_Subject = Subject,
                                                           .Mail_Body = "متن ایمیل رویداد آزمون", .Pickup_Dir = ESH.Email.Z_Email.Inbox_Folder}
        ' With an attachment, which the letter keeps (saved inside the letter's transaction).
        Dim File_Name As String = IO.Path.Combine(IO.Path.GetTempPath(), "Mail_917150.txt")
        IO.File.WriteAllText(File_Name, "پیوست ایمیل رویداد آزمون")
        Mail.Mail_Files.Add(File_Name)
        ' Any attachment row of the same file name is removed, so the count of one attachment
        ' below only sees this run.
        Exec("DELETE FROM E_Atachment.dbo.E_Atach WHERE FileName = 'Mail_917150.txt'")
        ' Send reports failure through its return value and puts the reason in Err, which becomes
        ' the assertion message.
        Assert.True(Mail.Send(Err), Err)
        ' The mail server's mails are taken from the menu.
        Menu_Click(Function(M) M.Mt_Email_Recive)
        ' The receive form is hosted among Main's controls rather than opened as its own window,
        ' so it is disposed from there once the mails are taken.
        ProgramHarness.OnUI(Sub() Main.Controls.OfType(Of ESH.Email.frm_Email_Recive).Last().Dispose())
        ' Count returns the received mail's key. It is 0 when the subject was not stored, which
        ' the next assertion reports.
        Dim Code_Mail As Long = Count("Select Code_Mail From Email_Recive Where Subject_Mail = N'" & Subject & "'")
        Assert.True(Code_Mail > 0, "the mail was not received: " & ESH_Error.Last_Message)
        Dim Pop As Frm_Event_Show = Tick_Event("ایمیل رسیده", Code_Mail)
        Assert.True(Pop IsNot Nothing, "the mail's event did not pop up: " & ESH_Error.Last_Message)
        ' A mail of some days back: the letter is received on the mail's date.
        Dim Kept As String = IO.Path.Combine(ESH.Email.Z_Email.Recive_Folder, Code_Mail & ".eml")
        ' With (?m), ^ matches at every line start, so only the header line that begins with
        ' "Date: " is replaced, up to its line end. The stored .eml then carries an older date,
        ' and the letter must take that date rather than today's.
        IO.File.WriteAllText(Kept, System.Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(Kept), "(?m)^Date: [^\r\n]*", "Date: Mon, 25 Mar 2024 10:00:00 +0000"))
        Dim Code_ANR As Long
        Fill_And_Save(Of Frm_AN_Recive)(Sub(F)
                                             ' The code the letter form proposes is read before
                                             ' the save, so the assertions can find the letter by
                                             ' it.
                                             Code_ANR = CLng(F.txtCode.Z_Val)
                                             F.Z_User.ID = 1
                                         End Sub)
        ProgramHarness.WhenShown(Of ESH.Email.Frm_Email_View)(Sub(V)
                                                                  Try
                                                                      ' The register button has no field of its own, so it
                                                                      ' is found by its text inside the viewer's single
                                                                      ' FlowLayoutPanel. Finally closes the viewer even if
                                                                      ' the lookup throws.
                                                                      V.Controls.OfType(Of FlowLayoutPanel).Single().Controls.OfType(Of System.Windows.Forms.Button).First(Function(B) B.Text = "ثبت در دبیرخانه").PerformClick()
                                                                  Finally
                                                                      V.Close()
                                                                  End Try
                                                              End Sub)
        ProgramHarness.OnUI(Sub()
                                ' cmdContact on a mail event opens the mail viewer handled above,
                                ' which registers the letter.
                                Pop.cmdContact.PerformClick()
                                Pop.Dispose()
                            End Sub)
        Assert.Equal("ایمیل در دبیرخانه ثبت شد", ESH_Error.Last_Message)
        ' The letter must carry the contact, the subject as KeyMatn and the received date taken
        ' from the mail's Date header.
        Assert.Equal(1L, Count("Select Count(*) From AN_Recive Where Code_ANR = " & Code_ANR & " AND Code_TC = " & Code_TC & " AND KeyMatn = N'" & Subject & "' AND Date_ANR_S = '1403/01/06'"))
        ' The attachment is stored in the attachment database under the AN_Recive table and the
        ' letter's key.
        Assert.Equal(1L, Count("Select Count(*) From E_Atachment.dbo.E_Atach Where Table_Name = 'AN_Recive' AND ID_Data = " & Code_ANR & " AND FileName = 'Mail_917150.txt'"))
        Assert.Equal(1L, Count("Select Count(*) From R_Event Where Code_Mail = " & Code_Mail & " AND Code_User = 1 AND Noe_Event = " & CInt(Event_Class.Event_Type.Email_Recive) & " AND Status_Event = 2"))
        ' Events pointing at either the mail or the new letter are deleted before the letter
        ' itself.
        Exec("DELETE FROM R_Event WHERE Code_Mail = " & Code_Mail & " OR Code_ANR = " & Code_ANR)
        Exec("DELETE FROM AN_Recive WHERE Code_ANR = " & Code_ANR)
        Exec("DELETE FROM T_Contact WHERE Code_TC = " & Code_TC)
    End Sub
End Class
