Imports System.IO
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The start-up login, the administration menu, the main window's own panels, shortcuts and timers,
''' and the generic list and report grid, behind the licence check: each job runs from the
''' menu item or the entry point the user reaches it by, on records the test makes (codes 9171...).
''' </summary>
<Collection("Database")>
Public Class AdminScreensTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. Every message box
    ''' is answered Yes, so confirmations such as the delete prompt never wait for a click. The
    ''' program is then started behind the licence check.
    ''' </summary>
    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
    End Sub

    ''' <summary>
    ''' Clears the auto-answer set in the constructor once the test ends.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    <Fact>
    Public Sub Start_SplashLogin_RightUserOpensTheMainWindow_WrongOneRefused()
        ' User 1's activity rows are counted before the login. The last assertion can then show
        ' that the successful login added at least one row.
        Dim Logins As Long = Count("Select Count(*) From User_Opr Where Code_User = 1")
        OnUI(Sub()
                 ' The splash is built and shown on the UI thread inside OnUI, like every form
                 ' step in these tests.
                 Dim S As New Frm_Splash()
                 ' The splash's stages (and its lock stage) are not run: only its login panel is used.
                 S.Timer1.Enabled = False
                 Try
                     S.Show()
                     S.PnlUser.Visible = True
                     ' The first attempt uses user 1 with the wrong password. The refusal must
                     ' leave the known error message and set the failed-try counter to 1.
                     S.TextBoxUsername.Text = "1"
                     S.TextBoxPassword.Text = "2"
                     S.cmdOK.PerformClick()
                     Assert.Equal("اطلاعات كاربري شما اشتباه است", ESH_Error.Last_Message)
                     Assert.Equal(1, S.ErrTry)
                     ' The second attempt uses the right password. The splash must then be closed
                     ' or hidden, and the main window shown.
                     S.TextBoxPassword.Text = "1"
                     S.cmdOK.PerformClick()
                     Assert.True(S.IsDisposed OrElse Not S.Visible)
                     Assert.True(Main.Visible)
                 Finally
                     ' These handlers are detached from the shared events in Finally, so this also
                     ' happens when an assertion above fails.
                     RemoveHandler E_Public.User_Log_Event, AddressOf MdlUser.Amval_User_Log
                     RemoveHandler E_User.MSG_Box, AddressOf subMain.MSH_BOX
                     S.Dispose()
                 End Try
             End Sub)
        ' After the login, the current user's code is read back on the UI thread. It must be 1.
        Assert.Equal(1L, CLng(OnUI(Function() E_User.z_User.Code_User)))
        Assert.True(Count("Select Count(*) From User_Opr Where Code_User = 1") > Logins)
    End Sub

    <Fact>
    Public Sub User_NewUserFromItsList_LogsInWithItsPassword_ThenDeleted()
        ' A test user left by an earlier run is removed by name, so the row count below starts
        ' from zero.
        Exec("Delete From User_Setting Where Name_User = N'کاربر آزمون'")
        Dim Code As Long
        ' The fill callback records the code the form proposes, then gives a name, a matching
        ' password in both boxes, unit 1 and a mobile.
        Fill_And_Save(Of Frm_ST_User)(Sub(F)
                                          Code = CLng(F.txtCode.Z_Val)
                                          F.TextBox2.Text = "کاربر آزمون"
                                          F.txtPass.Text = "9171"
                                          F.txtPass2.Text = "9171"
                                          F.Z_Vahed.ID = 1
                                          F.txtMobile.Text = "09120009171"
                                          ' First() throws if the rights page has no check box at
                                          ' all. Ticking the first one gives the user at least one
                                          ' right.
                                          Dim C As CheckBox = F.TP_User.Controls.OfType(Of CheckBox).First()
                                          C.Checked = True
                                      End Sub)
        ' The list opened from the menu has its New button pressed. Code > 1 shows that the fill
        ' callback ran and read a code; if not, the last message is printed.
        Menu_Click(Function(M) M.Mt_ST_U_Tarif, Sub(L)
                                                    L.CmdNew_Click(Nothing, Nothing)
                                                    Assert.True(Code > 1, ESH_Error.Last_Message)
                                                    Assert.True(L.MSH.Rows.Any(Function(R) CLng(R(0)) = Code), "the new user is not in the list")
                                                End Sub)
        ' Exactly one row must carry the new code together with the name and mobile typed in the
        ' form.
        Assert.Equal(1L, Count("Select Count(*) From User_Setting Where Code_User = " & Code & " AND Name_User = N'کاربر آزمون' AND Mobile_User = '09120009171'"))
        ' The new user's password and rights are read as the login reads them, then user 1 logs back in.
        OnUI(Sub()
                 Try
                     ' The login check is run directly. The wrong password is refused; the right
                     ' one logs in as the test user and loads a non-blank PLW.
                     Assert.False(Mdl_UserCheck(Nothing, Code, "1"))
                     Assert.True(Mdl_UserCheck(Nothing, Code, "9171"))
                     Assert.Equal("کاربر آزمون", E_User.z_User.Name_User)
                     Assert.True(E_User.PLW.Trim <> "")
                 Finally
                     ' User 1 logs back in inside Finally, so later tests run as user 1 even when
                     ' an assertion here fails.
                     Assert.True(Mdl_UserCheck(Nothing, 1, "1"))
                 End Try
             End Sub)
        Menu_Click(Function(M) M.Mt_ST_U_Tarif, Sub(L)
                                                    ' The list is filtered by the new code and refreshed
                                                    ' before the row is chosen. FindIndex returns -1 if
                                                    ' the row is not there.
                                                    L.MSH.TXT_Find.Text = CStr(Code)
                                                    L.SMA()
                                                    L.MSH.Grid.Row = L.MSH.Rows.ToList.FindIndex(Function(R) CLng(R(0)) = Code)
                                                    L.cmdDelete_Click(Nothing, Nothing)
                                                End Sub)
        ' The delete confirmation is auto-answered Yes, so the user's row must be gone.
        Assert.Equal(0L, Count("Select Count(*) From User_Setting Where Code_User = " & Code))
    End Sub

    <Fact>
    Public Sub User_CopyOfAnOlderUser_TakesANewCode()
        ' An older user row: no Android rights (EN_X NULL).
        Exec("Delete From User_Setting Where Code_User = 9176")
        ' Only the listed columns are written, so every other column, the Android rights among
        ' them, is left NULL.
        Exec("INSERT INTO User_Setting (Code_User, Name_User, Code_User_S, Level_U, Code_S_Vahed, IS_Private_Edit, IS_Private_Delete, IS_Mobile_View_K) VALUES (9176, N'کاربر قدیمی 9176', 1, 4, 1, 0, 0, 0)")
        ' The form is opened with user 9176 and True, which asks for a copy. The copy must propose
        ' a code other than 9176.
        With_Form(Function() New Frm_ST_User(9176, True), Sub(F)
                                                              Assert.NotEqual(9176L, CLng(F.txtCode.Z_Val))
                                                          End Sub)
        ' The cleanup is not in Finally. A failed run leaves the row behind, and the Delete at the
        ' start of the next run removes it.
        Exec("Delete From User_Setting Where Code_User = 9176")
    End Sub

    <Fact>
    Public Sub User_Setting_ChangesTheUsersOwnDetails()
        ' The settings form opens on user 1's own record, so the password box shows "1", the
        ' password the other tests log in with.
        Fill_And_Save(Of Frm_ST_User_Setting)(Sub(F)
                                                  Assert.Equal("1", F.txtPass.Text)
                                                  F.txtMobile.Text = "09120009172"
                                                  F.txtEmail.Text = "user9172@example.org"
                                              End Sub)
        ' The fill callback runs, and the form saves, when the menu opens the form.
        Menu_Click(Function(M) M.Mt_ST_U_Setting)
        Assert.Equal(1L, Count("Select Count(*) From User_Setting Where Code_User = 1 AND Mobile_User = '09120009172' AND Email_User = 'user9172@example.org'"))
        ' The rights written back are the ones the user had: the login still reads them.
        OnUI(Sub() Assert.True(Mdl_UserCheck(Nothing, 1, "1")))
        ' User 1 must still be granted the settings form after the save.
        Assert.True(OnUI(Function() E_User.Mdl_User_FormS("Frm_ST_Setting", False)))
    End Sub

    <Fact>
    Public Sub G_User_ReportsTheActivityOfItsText()
        ' Two activity rows are inserted: one with exactly the search text, one with the text plus
        ' a suffix. Both should match the text filter.
        Exec("Delete From User_Opr Where Matn_SU Like N'%فرم آزمون 9173%'")
        Exec("INSERT INTO User_Opr (Code_User, DTF, Name_Com, Code_SU, Matn_SU, Noe_SU) VALUES (1, '1401/01/01', 'PC', '0', N'فرم آزمون 9173', 1), (1, '1401/01/02', 'PC', '0', N'فرم آزمون 9173 دوم', 2)")
        ' -1 makes a report that never opens fail the count check, instead of passing with a stale
        ' value.
        Dim Rows As Integer = -1
        ' The preview callback is registered first because the report button, pressed inside the
        ' next callback, is what opens the preview. It records the grid's row count and closes the
        ' preview.
        ProgramHarness.WhenShown(Of Frm_Prv)(Sub(P)
                                                 Rows = P.MSH.RowCount
                                                 P.Close()
                                             End Sub)
        ProgramHarness.WhenShown(Of Frm_ST_G_User)(Sub(F)
                                                       F.CHB_Matn.Checked = True
                                                       F.txt_Text.Text = "فرم آزمون 9173"
                                                       F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                       F.Close()
                                                   End Sub)
        Menu_Click(Function(M) M.Mt_ST_U_Report)
        ' Both inserted rows must appear in the report.
        Assert.Equal(2, Rows)
    End Sub

    <Fact>
    Public Sub Setting_SavesTheCompanyAndVoipSettings()
        ' The report title is kept so that Finally can put it back.
        Dim Titr As String = Convert.ToString(Find("Select Titr_Report From Setting Where Code_Set = 1"))
        Fill_And_Save(Of Frm_ST_Setting)(Sub(F)
                                             F.txtname.Text = "خیریه آزمون 9174"
                                             F.Voip_hostname.Text = "pbx.example.org"
                                             F.Voip_port.Text = "5038"
                                             ' Index 1 in the finger combo is stored as IS_Finger
                                             ' = 1, which the assertion checks.
                                             F.CMB_Finger.SelectedIndex = 1
                                         End Sub)
        Try
            Menu_Click(Function(M) M.Mt_ST_Setting)
            Assert.Equal(1L, Count("Select Count(*) From Setting Where Code_Set = 1 AND Titr_Report = N'خیریه آزمون 9174' AND Voip_hostname = 'pbx.example.org' AND Voip_port = 5038 AND IS_Finger = 1"))
        Finally
            ' Single quotes in the old title are doubled so it stays one SQL string literal. The
            ' host and finger flag go back to NULL and 0, not to their earlier values.
            Exec("Update Setting Set Titr_Report = N'" & Titr.Replace("'", "''") & "', Voip_hostname = NULL, IS_Finger = 0 Where Code_Set = 1")
        End Try
    End Sub

    <Fact>
    Public Sub Back_Up_WritesTheDatabaseToTheFileChosen()
        ' Any old file is deleted first, so finding it afterwards proves this run wrote it.
        Dim Bak As String = Path.Combine(Path.GetTempPath(), "Renbeno_9175.BAK")
        If File.Exists(Bak) Then File.Delete(Bak)
        ProgramHarness.WhenShown(Of Frm_ST_Back_Up)(Sub(F)
                                                        ' If the save button is disabled, the assertion
                                                        ' shows the last message, which gives the form's
                                                        ' reason.
                                                        Assert.True(F.CmdSave.Enabled, ESH_Error.Last_Message)
                                                        F.txtDir.Text = Bak
                                                        ' The handlers are called directly: save to the
                                                        ' typed path, then exit.
                                                        F.CmdSave_Click(Nothing, Nothing)
                                                        F.CmdExit_Click(Nothing, Nothing)
                                                    End Sub)
        Menu_Click(Function(M) M.Mt_S_B_BackDore)
        Assert.True(File.Exists(Bak), ESH_Error.Last_Message)
        ' The final message must name the file that was written.
        Assert.Contains(Bak, ESH_Error.Last_Message)
        File.Delete(Bak)
    End Sub

    <Fact>
    Public Sub Back_Up_Setting_SavesTheFolderAndFlags()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "Renbeno_9176")
        ' The folder is created first, so it exists when the form saves it.
        Directory.CreateDirectory(Dir)
        Fill_And_Save(Of Frm_ST_Back_UP_Setting)(Sub(F)
                                                     F.txt_Dir.Text = Dir
                                                     F.Che_Sub.Checked = True
                                                     F.Che_Enc.Checked = False
                                                 End Sub)
        Try
            Menu_Click(Function(M) M.Mt_S_B_Setting)
            Assert.Equal(1L, Count("Select Count(*) From Setting Where Back_Dir = '" & Dir & "' AND Back_Sub = 1 AND Back_Enc = 0"))
            ' The in-memory backup folder must follow the saved row as well.
            Assert.Equal(Dir, OnUI(Function() E_Back.Back_UP_Dir))
        Finally
            ' This update has no Where clause, so it resets the folder and sub flag on every
            ' Setting row. MDL_Back_UP_Setting is then run again on the UI thread.
            Exec("Update Setting Set Back_Dir = '', Back_Sub = 0")
            OnUI(Sub() MDL_Back_UP_Setting())
        End Try
    End Sub
    <Fact>
    Public Sub Desktop_TheTimersRefreshShowsTheUsersReferralsAndNotes()
        ' A note and a referral for user 1 are inserted with today's date (MeDate). Each is
        ' deleted first so the run can repeat.
        Exec("Delete From R_Note Where Code_R_Note = 917101")
        Exec("INSERT INTO R_Note (Code_R_Note, Date_R_Note, Time_R_Note, Onvan_R_Note, Fori_R_Note, BGN, Code_User) VALUES (917101, '" & MeDate & "', getdate(), N'یادداشت آزمون 9171', 2, 1, 1)")
        Exec("Delete From R_Erja Where Matn_R_Erja = N'ارجاع آزمون 9171'")
        Exec("INSERT INTO R_Erja (Date_R_Erja, Fori_R_Erja, Matn_R_Erja, BGN, Code_User) VALUES ('" & MeDate & "', 1, N'ارجاع آزمون 9171', 1, 1)")
        ' What Tim_SMA's tick runs every minute.
        OnUI(Sub() Main.SMA(False))
        ' The note grid's first column holds the note code. In the referral grid, the fourth
        ' column holds the text.
        Assert.True(OnUI(Function() Main.DGW_Note.Rows.Cast(Of DataGridViewRow).Any(Function(R) Val(R.Cells(0).Value) = 917101)))
        Assert.True(OnUI(Function() Main.DGW_Erja.Rows.Cast(Of DataGridViewRow).Any(Function(R) Convert.ToString(R.Cells(3).Value) = "ارجاع آزمون 9171")))
        ' These deletes are not in Finally. A failed run leaves the rows, and the deletes at the
        ' top of the next run clear them.
        Exec("Delete From R_Note Where Code_R_Note = 917101")
        Exec("Delete From R_Erja Where Matn_R_Erja = N'ارجاع آزمون 9171'")
    End Sub

    <Fact>
    Public Sub Report_Save_SavedReportButtonRunsEditedDeleted()
        Exec("Delete From User_Save_Report Where Name_SR Like N'گزارش آزمون 9172%'")
        Exec("Delete From User_Opr Where Matn_SU = N'اجرای گزارش 9172'")
        ' The saved report is stored for user 1 with IS_Main 1, and its kind is the enum value
        ' cast to Integer. Its SQL_Create writes a User_Opr row with a known text, so running the
        ' report can be proved by that row appearing.
        Exec("INSERT INTO User_Save_Report (Code_User, Name_SR, Description_SR, IS_Public, IS_Main, Noe_Report, SQL_Del, SQL_Create, SQL_Create2, Parametr, BGN) VALUES (1, N'گزارش آزمون 9172', N'', 0, 1, " &
             CInt(Frm_Prv.Enum_Noe_Prv.K_Khayerin) & ", N'', N'Insert Into User_Opr (Code_User, Matn_SU, Noe_SU) Values (1, char(39)اجرای گزارش 9172char(39), 1)', N'', N'', 1)")
        ' Count returns the first cell of the query, which here is the new report's ID.
        Dim ID As Long = Count("Select ID_SR From User_Save_Report Where Name_SR = N'گزارش آزمون 9172'")
        ' The button is found again on each call by a Name equal to the ID, because the panel's
        ' buttons can be rebuilt after an edit.
        Dim Btn As Func(Of Button) = Function() Main.Report_Panel.Controls.OfType(Of Button).FirstOrDefault(Function(B) B.Name = CStr(ID))
        OnUI(Sub()
                 ' Load_Report_Short builds the panel. Clicking the report's button must run its
                 ' SQL once.
                 Main.Load_Report_Short()
                 Assert.True(Btn() IsNot Nothing, "no button for the saved report")
                 Btn().PerformClick()
             End Sub)
        Assert.Equal(1L, Count("Select Count(*) From User_Opr Where Matn_SU = N'اجرای گزارش 9172'"))
        Fill_And_Save(Of Frm_Report_Save)(Sub(F)
                                              ' The edit form shows the saved name in txtCode.
                                              ' Renaming it there is what the save must write
                                              ' back.
                                              Assert.Equal("گزارش آزمون 9172", F.txtCode.Text)
                                              F.txtCode.Text = "گزارش آزمون 9172 دوم"
                                          End Sub)
        ' The panel's menu (TS_SR_Edit) opens it so; under Mono the menu loses its SourceControl before the handler runs.
        OnUI(Sub() MDL_Form_Load(Main, New Frm_Report_Save("", "", "", "", 0, ID), True, True))
        ' The rename must reach both the table row and the panel button's text.
        Assert.Equal(1L, Count("Select Count(*) From User_Save_Report Where ID_SR = " & ID & " AND Name_SR = N'گزارش آزمون 9172 دوم'"))
        OnUI(Sub()
                 Assert.Equal("گزارش آزمون 9172 دوم", Btn().Text)
             End Sub)
        Exec("Delete From User_Save_Report Where ID_SR = " & ID)
        Exec("Delete From User_Opr Where Matn_SU = N'اجرای گزارش 9172'")
    End Sub

    <Fact>
    Public Sub Shortcut_NewButtonSavedReloadedAndRun()
        ' All of user 1's shortcuts are cleared, so the saved row and the button below are the
        ' only ones.
        Exec("Delete From User_ShortCut Where Code_User = 1")
        ' Looks through Short_z_Obj entries 0 to 550 for the one whose zName is K_Khayer and takes
        ' its caption. First() throws if there is none.
        Dim Caption As String = OnUI(Function() Enumerable.Range(0, 551).Select(Function(i) E_User.Short_z_Obj(i)).First(Function(O) O.zName = "K_Khayer").zCaption)
        ' The shortcut form's callback chooses that operation, gives the caption and hot key 7,
        ' and saves.
        ProgramHarness.WhenShown(Of Frm_ST_Shotcut)(Sub(F)
                                                        F.ComboBox1.SelectedItem = Caption
                                                        F.TextBox3.Text = "کاربران آزمون"
                                                        F.ComboBox2.Text = "7"
                                                        F.CmdSave_Click(Nothing, Nothing)
                                                    End Sub)
        OnUI(Sub()
                 ' The toolbar is pressed in this order: edit mode, new, save. The callback above
                 ' is for the form this sequence opens.
                 Main.TL_Short_Edit.PerformClick()
                 Main.TL_Short_New.PerformClick()
                 Main.TL_Short_Save.PerformClick()
             End Sub)
        Assert.Equal(1L, Count("Select Count(*) From User_ShortCut Where Code_User = 1 AND Operation = 'K_Khayer' AND Caption = N'کاربران آزمون' AND HotKey = 7"))
        OnUI(Sub()
                 ' SH_Create rebuilds the desktop buttons. Single() throws unless exactly one
                 ' button carries the caption. Pressing it must add one list, which is then
                 ' disposed.
                 Main.SH_Create()
                 Dim Lists As Integer = Main.Controls.OfType(Of Frm_MSH).Count
                 Main.Controls.OfType(Of Button).Single(Function(B) B.Name.StartsWith("BTN_") AndAlso B.Text = "کاربران آزمون").PerformClick()
                 Assert.Equal(Lists + 1, Main.Controls.OfType(Of Frm_MSH).Count)
                 Main.Controls.OfType(Of Frm_MSH).Last().Dispose()
             End Sub)
        ' The shortcut is deleted and the buttons rebuilt, so the test's button does not stay on
        ' the desktop.
        Exec("Delete From User_ShortCut Where Code_User = 1")
        OnUI(Sub() Main.SH_Create())
    End Sub

    <Fact>
    Public Sub G_Taghvim_CalendarShowsTheMonthsOccasionsAndNotes()
        Dim Day As String = OnUI(Function() MeDate)
        Exec("Delete From ST_Taghvim Where ID_STG = 917101")
        ' The occasion's date is today's date with the first four characters replaced by 1300, so
        ' the month and day are kept. The calendar must still show it in today's cell.
        Exec("INSERT INTO ST_Taghvim (ID_STG, Date_STG, Name_Noe_STG, BGN) VALUES (917101, '1300" & Day.Substring(4) & "', N'مناسبت آزمون', 1)")
        Exec("Delete From R_Note Where Code_R_Note = 917102")
        Exec("INSERT INTO R_Note (Code_R_Note, Date_R_Note, Time_R_Note, Onvan_R_Note, BGN, Code_User) VALUES (917102, '" & Day & "', getdate(), N'یادداشت تقویم', 1, 1)")
        Dim Cell As Z_Taghvim = Nothing, Data1 As String = Nothing, Data3 As String = Nothing
        ProgramHarness.WhenShown(Of Frm_ST_G_Taghvim)(Sub(F)
                                                          ' Single() requires exactly one visible cell for
                                                          ' today. Its data is copied out before the form
                                                          ' closes.
                                                          Cell = F.Controls.OfType(Of Z_Taghvim).Single(Function(Z) Z.Visible AndAlso Z.z_Date = Day)
                                                          Data1 = Convert.ToString(Cell.Z_Data1)
                                                          Data3 = Convert.ToString(Cell.Z_Data3)
                                                          F.Close()
                                                      End Sub)
        OnUI(Sub() Main.Tsl_Calender.PerformClick())
        ' Today's cell must be selected. The occasion goes in its first data field and the note in
        ' its third.
        Assert.True(Cell IsNot Nothing AndAlso Cell.z_IS_Select)
        Assert.Equal("مناسبت آزمون", Data1)
        Assert.Contains("یادداشت", Data3)
        Exec("Delete From ST_Taghvim Where ID_STG = 917101")
        Exec("Delete From R_Note Where Code_R_Note = 917102")
    End Sub

    <Fact>
    Public Sub MSH_K_Khayer_ArchivedWithAReason_ThenActivated()
        Exec("Delete From ST_Child Where Code_ST_Child = 917101")
        ' A reason row is added to the archive-reason group, so Frm_BGN can choose it by ID.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (917101, N'انصراف آزمون', " & CInt(Z_Select.Noe_SMA.Z_BGN) & ", 1)")
        Exec("Delete From K_Khayer Where Code_KH = 917101")
        ' The test person gets the current user's branch, so the active list shows them.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (917101, N'حسن', N'بایگانی آزمون', '09120009171', 1, 1, " & MdlUser.Code_Shobe & ", 4)")
        ' The archive form picks the test reason. The activation form is given a date, which the
        ' final assertion reads back.
        Fill_And_Save(Of Frm_BGN)(Sub(F) F.Z_SL_BGN.ID = 917101)
        Fill_And_Save(Of Frm_Active)(Sub(F) F.Z_Date1.Text = "1402/02/02")
        Menu_Click(Function(M) M.Mt_K_Khayer_Edit, Sub(L)
                                                       ' The row index is looked up again each time,
                                                       ' because archiving and the filter change rebuild
                                                       ' the grid.
                                                       Dim Row As Func(Of Integer) = Function() L.MSH.Rows.ToList.FindIndex(Function(R) CLng(R(0)) = 917101)
                                                       L.MSH.Grid.Row = Row()
                                                       Assert.True(L.CmdBGN.Visible)
                                                       L.CmdBGN.PerformClick()
                                                       Assert.Equal(1L, Count("Select Count(*) From K_Khayer Where Code_KH = 917101 AND BGN = 2 AND Code_SL_BGN = 917101"))
                                                       ' Once archived, the person leaves the active list,
                                                       ' so the lookup returns -1.
                                                       Assert.Equal(-1, Row())
                                                       L.MSH.BGN.SelectedIndex = 2
                                                       ' Setting SelectedIndex in code does not raise
                                                       ' SelectionChangeCommitted. The protected
                                                       ' OnSelectionChangeCommitted is therefore invoked
                                                       ' through reflection, so the list reacts as it would
                                                       ' to the user's choice.
                                                       GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(L.MSH.BGN, New Object() {EventArgs.Empty})
                                                       ' With the archived filter chosen, the same button
                                                       ' becomes the activation button.
                                                       Assert.Equal("فعال سازی", L.CmdBGN.Text)
                                                       L.MSH.Grid.Row = Row()
                                                       L.CmdBGN.PerformClick()
                                                   End Sub)
        ' Activation must set BGN back to 1 and store the date given in the activation form.
        Assert.Equal(1L, Count("Select Count(*) From K_Khayer Where Code_KH = 917101 AND BGN = 1 AND Date_BGN = '1402/02/02'"))
        Exec("Delete From K_Khayer Where Code_KH = 917101")
    End Sub
End Class
