Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit
Imports System.Linq

''' <summary>
''' The screens of the secretariat, finance, notification, definitions and Android menus, run
''' as the user runs them: the main menu's item (or the shortcut) opens the list or the form, the test
''' fills the entry form the list opens and saves it, and reads back what the job wrote or showed. The
''' rows the forms look up have codes of their own (9161...).
''' </summary>
<Collection("Database")>
Public Class OfficeScreensTests
    Implements IDisposable

    ''' <summary>
    ''' Each constant keys a row in its own table, so one number such as 9161 can serve as the
    ''' account, bank, cash box, collector, Android user and contact code without collision. Code_P
    ''' and Code_Leaf are both 916101: Code_P is the seeded payment and Code_Leaf is the cheque leaf
    ''' that Seed ties to it. Code_HS_In (9160) is a second account, so a record can name a debit
    ''' side and a credit side that differ.
    ''' </summary>
    Private Const Code_HS As Long = 9161, Code_HS_In As Long = 9160, Code_Bank As Long = 9161, Code_P As Long = 916101, Code_Leaf As Long = 916101, Code_UA As Long = 9161, Code_KT As Long = 9161, Code_SN As Long = 9161, Code_TC As Long = 9161
    ''' <summary>
    ''' Lookup children that Seed adds under three lookup kinds (unit, city, contact kind), so the
    ''' forms' lookup pickers have a known value to choose.
    ''' </summary>
    Private Const SL_Vahed As Long = 916101, SL_City As Long = 916102, SL_Contact As Long = 916103
    ''' <summary>
    ''' xUnit builds a new instance for every test, but this shared flag makes Seed run once per
    ''' test process; the rows it writes must therefore survive every test in the class.
    ''' </summary>
    Private Shared Seeded As Boolean

    ''' <summary>
    ''' Every question box is answered Yes, so a confirmation raised inside a save never blocks the
    ''' test. The program is then started through the harness, and the shared rows are seeded on the
    ''' first construction only.
    ''' </summary>
    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    ''' <summary>
    ''' Clears the automatic answer, so code that runs after this class gets the program's own
    ''' dialogs again.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Each row is deleted before it is inserted, so seeding a database that already holds rows
    ''' from an earlier run never hits a duplicate key. U closes a VALUES list with BGN 1, Code_User
    ''' 1, the current branch and Level_U 0. For example, the first account insert ends in "5, 1, 1,
    ''' &lt;branch&gt;, 0)".
    ''' </summary>
    Private Shared Sub Seed()
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM S_Hesab WHERE Code_HS = " & Code_HS)
        ' The two accounts differ only in name and in Noe_HS (5 here, 1 for the income account);
        ' the tests use Code_HS as the account that banks, cash boxes and collectors point at.
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'موجودی دفتر آزمون', 5" & U)
        Exec("DELETE FROM S_Hesab WHERE Code_HS = " & Code_HS_In)
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS_In & ", N'درآمد دفتر آزمون', 1" & U)
        Exec("DELETE FROM S_Bank WHERE Code_Bank = " & Code_Bank)
        ' The bank points at the Code_HS account, and the cheque book below points at the bank.
        Exec("INSERT INTO S_Bank (Code_Bank, Name_Bank, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Bank & ", N'بانک چک آزمون', " & Code_HS & U)
        ' The book and its leaves are both keyed by book 9161 and cleared together, so the single
        ' leaf below is the only one in the book.
        Exec("DELETE FROM S_Check_Daste WHERE Code_S_Daste = 9161")
        Exec("DELETE FROM S_Check WHERE Code_S_Daste = 9161")
        ' First_SN and End_SN are both 8001, so the book covers exactly one serial.
        Exec("INSERT INTO S_Check_Daste (Code_S_Daste, Name_S_Daste, Code_Bank, First_SN, End_SN, BGN, Code_User, Code_Shobe, Level_U) VALUES (9161, N'دسته چک دفتر', " & Code_Bank & ", 8001, 8001" & U)
        ' The leaf's Code_S_Pardakht is Code_P, which ties serial 8001 to the payment inserted
        ' next; the cheque list finds this leaf by Code_Leaf.
        Exec("INSERT INTO S_Check (Code_S_Check, Code_S_Daste, SN_S_Check, Code_S_Pardakht, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Leaf & ", 9161, '8001', " & Code_P & U)
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht = " & Code_P)
        ' The payment is bank-to-account: Type_Bed 4 names Code_Bank, Type_Bes 0 names the income
        ' account. Its Code_Fish '8001' matches the leaf's serial. This is the issued cheque that
        ' S_Check_PassesAnIssuedCheque_OnlyOnce passes.
        Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Code_Bank, Type_Bes, Code_HS_Bes, Price_S_Pardakht, Code_Fish, Date_Fish, ACC_BGN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" &
             Code_P & ", '1390/05/05', 1, 4, " & Code_Bank & ", 0, " & Code_HS_In & ", 300000, '8001', '1390/06/06', 1, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Exec("DELETE FROM Android_Users WHERE Code_U_Android = " & Code_UA)
        ' The Android user names collector Code_KT and cash box Code_SN, which are seeded just
        ' after; the chat test selects this user by name.
        Exec("INSERT INTO Android_Users (Code_U_Android, Name_U_Android, Code_KT, Code_SN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_UA & ", N'تحصیلدار همراه آزمون', " & Code_KT & ", " & Code_SN & U)
        Exec("DELETE FROM S_Tahsildar WHERE Code_KT = " & Code_KT)
        Exec("INSERT INTO S_Tahsildar (Code_KT, Name_KT, Fame_KT, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KT & ", N'علی', N'وصول آزمون', '09120009161'" & U)
        Exec("DELETE FROM S_Sandogh WHERE Code_SN = " & Code_SN)
        ' The cash box sits on the Code_HS account, the same account the bank uses.
        Exec("INSERT INTO S_Sandogh (Code_SN, Name_SN, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_SN & ", N'صندوق دفتر آزمون', " & Code_HS & U)
        Exec("DELETE FROM T_Contact WHERE Code_TC = " & Code_TC)
        Exec("INSERT INTO T_Contact (Code_TC, Name_TC, Email, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_TC & ", N'شهرداری آزمون', 'city@test.example', '09120019161'" & U)
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (" & SL_Vahed & "," & SL_City & "," & SL_Contact & ")")
        ' Each child gets Code_ST_GH equal to the integer of its Z_Select.Noe_SMA kind, which is
        ' how the form's picker for that kind finds it among the lookup rows.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & SL_Vahed & ", N'ساعت آزمون', " & CInt(Z_Select.Noe_SMA.Z_Vahed) & ", 1), (" &
             SL_City & ", N'شهر آزمون', " & CInt(Z_Select.Noe_SMA.Z_City) & ", 1), (" & SL_Contact & ", N'اداره آزمون', " & CInt(Z_Select.Noe_SMA.A_Noe_Contact) & ", 1)")
    End Sub

    ''' <summary>
    ''' The menu item opens its Frm_MSH list; the list's New opens the entry form T, which Fill fills and
    ''' saves; the new record (the largest code of Where) is then a row of the list. Its code is returned.
    ''' </summary>
    Private Shared Function New_From_Menu(Of T As Form)(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Fill As Action(Of T), ByVal Table As String, ByVal Code_Name As String, ByVal Where As String) As Long
        ' Rows matching Where are cleared first, so afterwards Max over Where can only find the
        ' record this call saves, and a row left by an earlier run cannot pass the check.
        Exec("DELETE FROM " & Table & " WHERE " & Where)
        ' The fill is arranged before the menu is clicked because the list's New opens the entry
        ' form inside that click, and the test has to be waiting for it already.
        Fill_And_Save(Fill)
        Dim Code As Long
        ' Menu_Click opens the list from the main menu item and hands it to the lambda. Code is
        ' captured from inside the lambda so the function can return it.
        Menu_Click(Item, Sub(L)
                             L.CmdNew_Click(Nothing, Nothing)
                             ' The entry form saves and closes within CmdNew_Click, so by this
                             ' line the row, if saved, is in the table. Count returns the scalar
                             ' of the query, here the largest matching code.
                             Code = Count("Select Max(" & Code_Name & ") From " & Table & " Where " & Where)
                             ' A zero or missing code means the save was refused; the message then
                             ' carries what the user was last told.
                             Assert.True(Code > 0, Table & ": " & ESH_Error.Last_Message)
                             ' Column 0 of each list row is the record's code. This checks that
                             ' the list reloaded after the save, not only that the table changed.
                             Assert.True(L.MSH.Rows.Any(Function(R) CLng(R(0)) = Code), Table & " " & Code & " is not in its list")
                         End Sub)
        Return Code
    End Function

    ''' <summary>One row answers the query; else the test fails with what the user was last told.</summary>
    Private Shared Sub Has_Row(ByVal Sql As String)
        ' The failure text joins the query, the last message and every UI error (separated by " /
        ' "), so a failed check shows why the job wrote nothing.
        Assert.True(Count(Sql) = 1, Sql & " | " & ESH_Error.Last_Message & " | " & String.Join(" / ", ProgramHarness.UI_Errors.Select(Function(E) E.Message)))
    End Sub

    <Fact>
    Public Sub Hesab_NewAccountFromItsList()
        New_From_Menu(Of Frm_S_Hesab)(Function(M) M.Mt_S_Hesab, Sub(F)
                                                                     F.txtName.Text = "هزینه دفتر آزمون"
                                                                     ' Index 1 of the kind combo is expected to be saved
                                                                     ' as Noe_HS = 2, which the Where below checks.
                                                                     F.CMB_Noe.SelectedIndex = 1
                                                                 End Sub, "S_Hesab", "Code_HS", "Name_HS = N'هزینه دفتر آزمون' AND Noe_HS = 2 AND BGN = 1")
    End Sub

    <Fact>
    Public Sub Sandogh_NewCashBoxOnItsAccount()
        New_From_Menu(Of Frm_S_Sandogh)(Function(M) M.Mt_S_Sandogh, Sub(F)
                                                                         F.txtName.Text = "تنخواه آزمون"
                                                                         ' Setting the picker's ID stands in for the user
                                                                         ' choosing the seeded account; the Where checks that
                                                                         ' the cash box was saved on Code_HS.
                                                                         F.Z_Hesab.ID = Code_HS
                                                                     End Sub, "S_Sandogh", "Code_SN", "Name_SN = N'تنخواه آزمون' AND Code_HS = " & Code_HS)
    End Sub

    <Fact>
    Public Sub Tahsildar_NewCollector()
        New_From_Menu(Of Frm_S_Tahsildar)(Function(M) M.Mt_S_Tahsildar, Sub(F)
                                                                             F.txtName.Text = "مهدی"
                                                                             F.txtFame.Text = "تحصیلدار آزمون"
                                                                             F.txtMobile.Text = "09121119161"
                                                                             ' The collector's account must be the seeded one;
                                                                             ' Fame_KT and Mobile in the Where tie the row to
                                                                             ' this fill.
                                                                             F.Z_Hesab.ID = Code_HS
                                                                         End Sub, "S_Tahsildar", "Code_KT", "Fame_KT = N'تحصیلدار آزمون' AND Mobile = '09121119161' AND Code_HS = " & Code_HS)
    End Sub

    <Fact>
    Public Sub Bank_NewBankAccount()
        New_From_Menu(Of Frm_S_Bank)(Function(M) M.Mt_S_Bank, Sub(F)
                                                                   F.txtName.Text = "بانک دفتر آزمون"
                                                                   ' The second text box is saved as Shobe_Bank, which
                                                                   ' the Where checks alongside the name and account.
                                                                   F.txtFame.Text = "شعبه مرکزی"
                                                                   F.Z_Hesab.ID = Code_HS
                                                               End Sub, "S_Bank", "Code_Bank", "Name_Bank = N'بانک دفتر آزمون' AND Shobe_Bank = N'شعبه مرکزی' AND Code_HS = " & Code_HS)
    End Sub

    <Fact>
    Public Sub Shobe_NewBranchInItsCity()
        New_From_Menu(Of Frm_S_Shobe)(Function(M) M.Mt_S_Shobe, Sub(F)
                                                                     F.txtName.Text = "شعبه آزمون"
                                                                     F.txtRais.Text = "رئیس آزمون"
                                                                     ' The city picker's choice SL_City is expected back
                                                                     ' as Code_SL_City on the branch row.
                                                                     F.Z_SL_City.ID = SL_City
                                                                 End Sub, "S_Shobe", "Code_Shobe", "Name_Shobe = N'شعبه آزمون' AND Code_SL_City = " & SL_City)
    End Sub

    <Fact>
    Public Sub Khadamat_List_NewServiceWithItsUnit()
        New_From_Menu(Of Frm_S_Khadamat_List)(Function(M) M.Mt_khadamat, Sub(F)
                                                                               F.txtName.Text = "خدمت آزمون"
                                                                               F.Z_Sl_Vahed.ID = SL_Vahed
                                                                               ' The price control's value 25000 must come back as
                                                                               ' Price_KHDS, and the unit picker's choice as
                                                                               ' Code_SL_Vahed.
                                                                               F.Z_Price1.z_Price = 25000
                                                                           End Sub, "S_Khadamat_List", "Code_KHDS", "Name_KHDS = N'خدمت آزمون' AND Price_KHDS = 25000 AND Code_SL_Vahed = " & SL_Vahed)
    End Sub

    <Fact>
    Public Sub Khadamat_List_ServiceGoneWhileOpen_IsSavedAsEntered()
        ' The service opened for editing was deleted meanwhile (by another user): what is entered is saved.
        Exec("DELETE FROM S_Khadamat_List WHERE Code_KHDS = 9162")
        ' The form is built for editing service 9162, which was just deleted, so the save must
        ' insert rather than update a row that no longer exists.
        With_Form(Function() New Frm_S_Khadamat_List(9162), Sub(F)
                                                                 F.txtCode.Text = "9162"
                                                                 F.txtName.Text = "خدمت آزمون 9162"
                                                                 F.Z_Sl_Vahed.ID = SL_Vahed
                                                                 ' Save is called directly on the UI's form; a
                                                                 ' DialogResult of Yes is the form's sign that the
                                                                 ' save went through.
                                                                 F.CmdSave_Click(Nothing, Nothing)
                                                                 Assert.Equal(DialogResult.Yes, F.DialogResult)
                                                             End Sub)
        ' Exactly one row with this code, name and unit shows that the entered values were saved
        ' under the code typed in.
        Assert.Equal(1L, Count("Select Count(*) From S_Khadamat_List Where Code_KHDS = 9162 AND Name_KHDS = N'خدمت آزمون 9162' AND Code_SL_Vahed = " & SL_Vahed))
        ' The row is removed again so the next run starts with 9162 absent.
        Exec("DELETE FROM S_Khadamat_List WHERE Code_KHDS = 9162")
    End Sub

    <Fact>
    Public Sub Anbar_NewWarehouse()
        ' The warehouse form writes to A_T_Anbar, and only the name is filled, so the name alone
        ' identifies the new row.
        New_From_Menu(Of Frm_A_Anbar)(Function(M) M.Mt_T_Anbar, Sub(F) F.txtName.Text = "انبار دفتر آزمون", "A_T_Anbar", "Code_AN", "Name_AN = N'انبار دفتر آزمون'")
    End Sub

    <Fact>
    Public Sub Contact_NewContact()
        New_From_Menu(Of Frm_AN_Contact)(Function(M) M.Mt_S_Contact, Sub(F)
                                                                          F.txtFame.Text = "اداره بهزیستی آزمون"
                                                                          F.Z_Sl_Takhasos.ID = SL_Contact
                                                                          ' The second text box is saved as Name_TC, and the
                                                                          ' contact-kind picker as Code_SL_NoeHB; both appear
                                                                          ' in the Where.
                                                                          F.txtEmail.Text = "office@test.example"
                                                                      End Sub, "T_Contact", "Code_TC", "Name_TC = N'اداره بهزیستی آزمون' AND Email = 'office@test.example' AND Code_SL_NoeHB = " & SL_Contact)
    End Sub

    <Fact>
    Public Sub Android_Users_NewUserOfACollector()
        ' Both password boxes hold the same text so the form accepts it. Z_SH_User is set to user
        ' 1.
        Dim Code As Long = New_From_Menu(Of Frm_Android_Users)(Function(M) M.MT_Android_Users, Sub(F)
                                                                                                   F.txt_name.Text = "کاربر اندروید آزمون"
                                                                                                   F.Code_KT.ID = Code_KT
                                                                                                   F.Code_SN.ID = Code_SN
                                                                                                   F.txtPass.Text = "pass9161"
                                                                                                   F.txtPass2.Text = "pass9161"
                                                                                                   F.Z_SH_User.ID = 1
                                                                                               End Sub, "Android_Users", "Code_U_Android", "Name_U_Android = N'کاربر اندروید آزمون' AND Code_KT = " & Code_KT & " AND Code_SN = " & Code_SN)
        ' The stored ID_S must equal the MD5 of the entered password, written by CONVERT style 2
        ' as hex with no prefix. The entered text is therefore expected back in that form, not as
        ' plain text.
        Has_Row("Select Count(*) From Android_Users Where Code_U_Android = " & Code & " AND ID_S = CONVERT(NVARCHAR(100), HashBytes('MD5', 'pass9161'), 2)")
    End Sub

    <Fact>
    Public Sub SMS_Setting_TemplateForBoxesKeepsItsKindWhenEdited()
        Dim Code As Long = New_From_Menu(Of Frm_S_SMS_Setting)(Function(M) M.Mt_SMS_Setting_Send, Sub(F)
                                                                                                      F.txt_Name.Text = "یادآوری صندوق آزمون"
                                                                                                      ' Index 1 of the form combo is expected to be saved
                                                                                                      ' as Noe_Form equal to K_Sandogh; the Where of the
                                                                                                      ' creating call already checks this.
                                                                                                      F.CB_Form.SelectedIndex = 1
                                                                                                      F.txt_Matn.Text = "صندوق شما آماده تخلیه است"
                                                                                                  End Sub, "SMS_Setting_Send", "ID_SSS", "Name_SS = N'یادآوری صندوق آزمون' AND Noe_Form = " & CInt(Z_SH.Noe_SMA.K_Sandogh))
        ' A second fill is arranged for the edit. It changes only the text, so the kind has to
        ' come through the edit unchanged.
        Fill_And_Save(Of Frm_S_SMS_Setting)(Sub(F) F.txt_Matn.Text = "صندوق شما فردا تخلیه می شود")
        ' SMN on the list opens the new template for editing; the fill arranged above then runs
        ' and saves it.
        Menu_Click(Function(M) M.Mt_SMS_Setting_Send, Sub(L) L.SMN(Code))
        ' After the edit, Noe_Form must still be K_Sandogh. Count here returns the column's value,
        ' not a row count.
        Assert.Equal(CLng(Z_SH.Noe_SMA.K_Sandogh), Count("Select Noe_Form From SMS_Setting_Send Where ID_SSS = " & Code))
    End Sub

    <Fact>
    Public Sub Costume_View_ListDefinedAndRunFromTheMenu()
        Dim Code As Long = New_From_Menu(Of frm_S_Costume_View)(Function(M) M.Mt_S_B_CV, Sub(F)
                                                                                              F.txtName.Text = "فهرست حسابهای آزمون"
                                                                                              ' The query is stored from txtSQL and limited to the
                                                                                              ' seeded account, so running the view can only show
                                                                                              ' that account.
                                                                                              F.txtSQL.Text = "Select Code_HS, Name_HS From S_Hesab Where Code_HS = " & Code_HS
                                                                                          End Sub, "S_Costume_View", "Code_CV", "Name_CV = N'فهرست حسابهای آزمون'")
    End Sub
    <Fact>
    Public Sub List_View_CustomListRunFromItsMenuItem()
        Exec("DELETE FROM S_Costume_View WHERE Code_CV = 9161")
        ' The view's SQL uses @Code_User, which is filled in when the view runs. The seeded
        ' account has Code_User 1, so the current user should get exactly that one row.
        ' Money_Columns and User_List are empty.
        Exec("INSERT INTO S_Costume_View (Code_CV, Name_CV, SQL_CV, Money_Columns, User_List, BGN, Code_User, Code_Shobe, Level_U) VALUES (9161, N'حسابهای من آزمون', " &
             "'Select Code_HS, Name_HS From S_Hesab Where Code_HS = " & Code_HS & " AND Code_User = @Code_User', '', '', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' The main form and its menus are touched only on the UI thread, so all of the following
        ' runs inside OnUI.
        ProgramHarness.OnUI(Sub()
                                Dim M As MdiMainForm = Renbeno.My.MyProject.Forms.MdiMainForm
                                ' Rebuilding the custom-view menu adds an item for each view under
                                ' MT_FM, named TM_FM_ followed by the view's code.
                                M.Menu_Custome_View()
                                ' Last is taken because rebuilding can leave more than one item
                                ' with the same name; the newest one is clicked.
                                M.MT_FM.DropDownItems.Find("TM_FM_9161", False).Last().PerformClick()
                                ' The view opens as a child inside the main form, so it is found
                                ' among the main form's controls rather than among the open forms.
                                Dim V As frm_S_List_View = M.Controls.OfType(Of frm_S_List_View).First()
                                Try
                                    Assert.Equal("حسابهای من آزمون", V.Text)
                                    Assert.Equal(1, V.MSH.Rows.Count())
                                    Assert.Equal("موجودی دفتر آزمون", V.MSH.Rows.First()(1).ToString)
                                Finally
                                    ' The view is disposed even when an assertion fails, so later
                                    ' tests that look up the first or last child form do not pick
                                    ' it up.
                                    V.Dispose()
                                End Try
                            End Sub)
    End Sub
    ''' <summary>The letter's copies dialog adds one copy through its detail dialog (to a contact, or to a user).</summary>
    Private Shared Sub Copy_To(ByVal To_User As Boolean, ByVal Code As Long, ByVal Matn As String)
        ' The detail dialog's one picker, Z_Users, takes the code for either kind of copy: a
        ' contact code or a user code, depending on which New button opens the dialog.
        Fill_And_Save(Of Frm_AN_Copy_Dtl)(Sub(D)
                                               D.Z_Users.ID = Code
                                               D.txtAdd.Text = Matn
                                           End Sub)
        ProgramHarness.WhenShown(Of Frm_AN_Copy)(Sub(C)
                                                     ' cmdSNew opens the detail dialog for a user copy
                                                     ' and cmdSNew2 opens it for a contact copy; the fill
                                                     ' arranged above runs there.
                                                     If To_User Then C.cmdSNew.PerformClick() Else C.cmdSNew2.PerformClick()
                                                     ' DGW holds user copies and DGW2 holds contact
                                                     ' copies, and only the grid for the kind just added
                                                     ' should have its one row.
                                                     Assert.Equal(1, If(To_User, C.DGW, C.DGW2).Rows.Count)
                                                     ' Column 0 of the contact grid holds the copy's code
                                                     ' and has to stay hidden from the user.
                                                     Assert.False(C.DGW2.Columns(0).Visible, "the copies' code column is shown: " & ESH_Error.Last_Message)
                                                     ' OK closes the copies dialog and returns the copies
                                                     ' to the letter form, which saves them with the
                                                     ' letter.
                                                     C.cmdOK_Click(Nothing, Nothing)
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub AN_Recive_IncomingLetterWithACopyToAContact()
        Dim Code As Long
        ' The copy is arranged before the letter because the letter form's copies button opens the
        ' copies dialog while the letter fill is still running.
        Copy_To(False, Code_TC, "جهت اطلاع")
        Fill_And_Save(Of Frm_AN_Recive)(Sub(F)
                                             ' The form shows the code it will save under before
                                             ' saving, so that code is read here and used to find
                                             ' both the letter and its copy.
                                             Code = CLng(F.txtCode.Z_Val)
                                             F.Z_Contact.ID = Code_TC
                                             F.Z_User.ID = 1
                                             F.txtSN.Text = "ش/9161"
                                             F.txtKeyMatn.Text = "درخواست همکاری آزمون"
                                             ' This opens the copies dialog, handled by Copy_To,
                                             ' before the letter is saved.
                                             F.Cmd_Ronevesht.PerformClick()
                                         End Sub)
        ' Opening the form from the menu runs the arranged fills in nesting order: letter, then
        ' copies dialog, then detail dialog.
        Menu_Click(Function(M) M.Mt_AN_Recive)
        Has_Row("Select Count(*) From AN_Recive Where Code_ANR = " & Code & " AND Code_TC = " & Code_TC & " AND Code_User_D = 1 AND SN_ANR = N'ش/9161' AND KeyMatn = N'درخواست همکاری آزمون'")
        ' The copy row carries the letter's code in Code_ANR and the contact in Code_TC, so the
        ' copy was saved with the incoming letter.
        Has_Row("Select Count(*) From AN_Copy Where Code_ANR = " & Code & " AND Code_TC = " & Code_TC & " AND Matn_ANC = N'جهت اطلاع'")
    End Sub

    <Fact>
    Public Sub AN_Send_OutgoingLetterWithACopyToAUser()
        Dim Code As Long
        Copy_To(True, 1, "پیگیری شود")
        Fill_And_Save(Of Frm_AN_Send)(Sub(F)
                                           Code = CLng(F.txtCode.Z_Val)
                                           F.Z_Contact.ID = Code_TC
                                           ' Z_User_1 is expected back as Code_User_D, and the
                                           ' text in txtMatn is expected back as KeyMatn.
                                           F.Z_User_1.ID = 1
                                           F.Z_User_2.ID = 1
                                           F.txtMatn.Text = "پاسخ نامه آزمون"
                                           F.Cmd_Ronevesht.PerformClick()
                                       End Sub)
        Menu_Click(Function(M) M.Mt_AN_Send)
        Has_Row("Select Count(*) From AN_Send Where Code_ANS = " & Code & " AND Code_TC = " & Code_TC & " AND Code_User_D = 1 AND KeyMatn = N'پاسخ نامه آزمون'")
        ' For an outgoing letter the copy is keyed by Code_ANS, and a copy to a user is stored in
        ' Code_User, not in Code_TC.
        Has_Row("Select Count(*) From AN_Copy Where Code_ANS = " & Code & " AND Code_User = 1 AND Matn_ANC = N'پیگیری شود'")
    End Sub

    <Fact>
    Public Sub AN_Send_List_Print_ShowsTheSentLetter()
        Exec("DELETE FROM AN_Send WHERE Code_ANS = 9161")
        ' The letter is inserted directly with code 9161, so the print test does not depend on the
        ' entry form.
        Exec("INSERT INTO AN_Send (Code_ANS, Date_ANS, Code_TC, Code_User_D, Code_User_E, KeyMatn, BGN, Code_User, Code_Shobe, Level_U) VALUES (9161, '1403/01/01', " & Code_TC & ", 1, 1, N'نامه چاپ آزمون', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Dim Letter As DataTable = Nothing
        ' The report form is caught by its name. The report's table is the DataSource of the first
        ' control on the first tab, taken as a DataGridView.
        ListButtonsTests.When_Form(Function(F) F.Name = "Rpt_AN_Send", Sub(F) Letter = CType(CType(F.Controls.OfType(Of TabControl).First.TabPages(0).Controls(0), DataGridView).DataSource, DataTable))
        Menu_List(Function(M) M.Mt_AN_Send_E, Sub(L)
                                                 ' FindIndex gives the row of letter 9161 in the
                                                 ' list. Making it current is what the print button
                                                 ' acts on.
                                                 L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = 9161)
                                                 L.TMI_Print.PerformClick()
                                             End Sub)
        Assert.True(Letter IsNot Nothing, "no report of the sent letter: " & ESH_Error.Last_Message)
        ' The report has exactly one row, and its first column and its keyword column, joined by a
        ' space, must give the letter's code and text.
        Assert.Equal("9161 نامه چاپ آزمون", Letter.Rows.Cast(Of DataRow).Select(Function(R) R(0) & " " & R("کلمات کلیدی")).Single)
        Exec("DELETE FROM AN_Send WHERE Code_ANS = 9161")
    End Sub

    <Fact>
    Public Sub AN_Letters_TheRightUnderEachCaptionOpensItsForm()
        ' A user granted only the entry the users' form shows under a caption opens the form of that caption.
        Dim Rights As String() = E_User.SC_ZObU
        ' Slot looks at the short objects 400 to 404 for the one whose caption the users' form
        ' shows, and returns its index as the only granted entry. First fails the test if no
        ' caption matches.
        Dim Slot As Func(Of String, String()) = Function(Caption) {ProgramHarness.OnUI(Function() Enumerable.Range(400, 5).First(Function(i) E_User.Short_z_Obj(i).zCaption = Caption)).ToString}
        Try
            ' With only this entry granted, the menu item must still open the outgoing-letter
            ' form; Menu_Dialog hands over the form once it is shown.
            E_User.SC_ZObU = Slot("ثبت نامه های صادره")
            Menu_Dialog(Of Frm_AN_Send)(Function(M) M.Mt_AN_Send, Sub(F) Assert.True(F.Visible))
            E_User.SC_ZObU = Slot("ثبت نامه های دریافتی")
            Menu_Dialog(Of Frm_AN_Recive)(Function(M) M.Mt_AN_Recive, Sub(F) Assert.True(F.Visible))
        Finally
            ' The rights are restored even on failure, because SC_ZObU is shared by every later
            ' test.
            E_User.SC_ZObU = Rights
        End Try
    End Sub

    <Fact>
    Public Sub R_Note_NoteSavedThenItsParafsShownFromTheList()
        ' Opening the note menu runs this fill, which saves a note for the current user.
        Fill_And_Save(Of Frm_R_Note)(Sub(F)
                                          F.txtOnvan.Text = "یادداشت آزمون"
                                          F.txtMatn.Text = "تماس با شهرداری"
                                      End Sub)
        Menu_Click(Function(M) M.Mt_AN_Note)
        ' The note is found by its title, its text and both user columns, all of which the form
        ' sets from the current user 1.
        Dim Code As Long = Count("Select Max(Code_R_Note) From R_Note Where Onvan_R_Note = N'یادداشت آزمون' AND Matn_R_Note = N'تماس با شهرداری' AND Code_User = 1 AND Code_User_Note = 1")
        Assert.True(Code > 0, ESH_Error.Last_Message)
        ' A paraf is written straight to the table for the new note, so the paraf window should
        ' show exactly one row.
        Exec("INSERT INTO R_Paraf (Code_R_Note, Date_R_Paraf, Time_R_Paraf, Matn_R_Paraf, Code_User) VALUES (" & Code & ", '1390/01/01', GETDATE(), N'انجام شد', 1)")
        Dim Parafs As Integer = -1
        ' This is arranged for the note opened again from the list. The paraf window is opened
        ' non-modally, so it is found among the open forms, counted and closed.
        ProgramHarness.WhenShown(Of Frm_R_Note)(Sub(F)
                                                    F.Cmd_Paraf.PerformClick()
                                                    Dim P As Frm_E_Paraf = Application.OpenForms.OfType(Of Frm_E_Paraf).First()
                                                    Parafs = P.DGW_Note.Rows.Count
                                                    P.Dispose()
                                                    F.Close()
                                                End Sub)
        Menu_Click(Function(M) M.Mt_AN_Note_E, Sub(L)
                                                   Assert.True(L.MSH.Rows.Any(Function(R) CLng(R(0)) = Code), "note not in its list")
                                                   ' SMN opens the saved note from its list, which sets
                                                   ' off the handler above.
                                                   L.SMN(Code)
                                               End Sub)
        Assert.Equal(1, Parafs)
    End Sub
    <Fact>
    Public Sub S_Check_PassesAnIssuedCheque_OnlyOnce()
        Exec("DELETE FROM S_Pardakht_Check WHERE Code_S_Pardakht = " & Code_P)
        ' Index 0 of the operation combo is expected to be saved as Noe_Check 1.
        Fill_And_Save(Of Frm_S_Check)(Sub(F)
                                           F.CMB_Noe.SelectedIndex = 0
                                           F.txtMatn.Text = "پاس شد"
                                       End Sub)
        Menu_Click(Function(M) M.TS_S_Check_VS, Sub(L)
                                                    ' The seeded leaf is made the current row; the next
                                                    ' assertion catches a missing leaf, where FindIndex
                                                    ' returns -1.
                                                    L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code_Leaf)
                                                    Assert.True(CLng(L.MSH.CurrentValue(0)) = Code_Leaf, "cheque not in the list")
                                                    Assert.True(L.cmdKartex.CanSelect, "the cheque-operation button cannot be clicked")
                                                    ' The cheque-operation button opens the operation
                                                    ' form for the current cheque, and the arranged fill
                                                    ' saves the operation against payment Code_P.
                                                    L.cmdKartex.PerformClick()
                                                End Sub)
        Has_Row("Select Count(*) From S_Pardakht_Check Where Code_S_Pardakht = " & Code_P & " AND Noe_Check = 1 AND Matn_Check = N'پاس شد'")
        ' A cheque with an operation is no longer offered to the cheque-operation button.
        Assert.Equal(0L, ProgramHarness.OnUI(Function() MDLS_Maly.Maly_IS_Check_BP(Nothing, Code_P)))
        Assert.Contains("قبلا عملیات", ESH_Error.Last_Message)
    End Sub

    ''' <summary>
    ''' The codes in the cheque-operations list (from the main menu) of a payment of its own: operation 31691 is
    ''' active, 31692 archived, and 31693, 31694 and 31695 were saved by users of unit 9170, of its sub-unit 9172
    ''' and of the unrelated unit 91709 (NG paths as the unit tree writes them).
    ''' </summary>
    Private Shared Function Cheque_Ops_Listed() As List(Of Long)
        ' U here closes a VALUES list with the current branch and Level_U 0; each insert supplies
        ' BGN and Code_User itself.
        Dim U As String = ", " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht = 916102")
        Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Price_S_Pardakht, ACC_BGN, BGN, Code_User, Code_Shobe, Level_U) VALUES (916102, '1390/05/05', 1, 1000, 1, 1, 1" & U)
        Exec("DELETE FROM S_Vahed WHERE Code_S_Vahed IN (9170, 9172, 91709)")
        ' NG is the path from the root, and a sub-unit's path begins with its parent's. '0-91709'
        ' also begins with the characters '0-9170', so the list has to tell a true sub-unit (9172)
        ' apart from a unit whose number only starts with 9170.
        Exec("INSERT INTO S_Vahed (Code_S_Vahed, Name_S_Vahed, NG) VALUES (9170, N'واحد آزمون', '0-9170'), (9172, N'زیرواحد آزمون', '0-9170-9172'), (91709, N'واحد دیگر آزمون', '0-91709')")
        Exec("DELETE FROM User_Setting WHERE Code_User IN (31691, 31692, 31693)")
        ' The three users sit in unit 9170, in its sub-unit 9172, and in the unrelated 91709.
        Exec("INSERT INTO User_Setting (Code_User, Name_User, Code_S_Vahed, BGN, Code_Shobe, Level_U) VALUES (31691, N'کاربر واحد', 9170, 1" & U &
             ", (31692, N'کاربر زیرواحد', 9172, 1" & U & ", (31693, N'کاربر واحد دیگر', 91709, 1" & U)
        Exec("DELETE FROM S_Pardakht_Check WHERE Code_S_Pardakht = 916102")
        ' 31691 is active with BGN 1 and 31692 has BGN 2. 31693, 31694 and 31695 are saved by the
        ' users of 9170, 9172 and 91709. All five belong to payment 916102.
        Exec("INSERT INTO S_Pardakht_Check (Code_Check, Code_S_Pardakht, Date_Check, Noe_Check, ACC_BGN, BGN, Code_User, Code_Shobe, Level_U) VALUES " &
             "(31691, 916102, '1390/06/01', 1, 1, 1, 1" & U & ", (31692, 916102, '1390/06/02', 1, 1, 2, 1" & U & ", (31693, 916102, '1390/06/03', 1, 1, 1, 31691" & U &
             ", (31694, 916102, '1390/06/04', 1, 1, 1, 31692" & U & ", (31695, 916102, '1390/06/05', 1, 1, 1, 31693" & U)
        Dim Codes As List(Of Long) = Nothing
        ' Column 0 of the list holds each operation's code; the list is read as soon as the menu
        ' opens it.
        Menu_Click(Function(M) M.TS_S_Pardakht_Check, Sub(L) Codes = L.MSH.Rows.Select(Function(R) CLng(R(0))).ToList)
        Return Codes
    End Function

    <Fact>
    Public Sub ChequeOperations_ListLeavesOutTheArchived()
        Dim Codes As List(Of Long) = Cheque_Ops_Listed()
        Assert.Contains(31691L, Codes)
        Assert.DoesNotContain(31692L, Codes)
    End Sub

    <Fact>
    Public Sub ChequeOperations_UnitUserSeesHisUnitAndItsSubUnits()
        ' The current user's unit and level are saved so the finally block can restore them. The
        ' user is then moved, on the UI thread, to a manager of unit 9170.
        Dim Vahed As Long = E_User.z_User.Vahed, Level As ESH.Public.User.ZS_User_Levle = E_User.z_User.Level_User
        ProgramHarness.OnUI(Sub()
                                E_User.z_User.Vahed = 9170
                                E_User.z_User.Level_User = ESH.Public.User.ZS_User_Levle.User_Modir
                            End Sub)
        Try
            Dim Codes As List(Of Long) = Cheque_Ops_Listed()
            Assert.Contains(31693L, Codes)
            Assert.Contains(31694L, Codes)
            ' The manager of 9170 sees operations saved in 9170 and in 9172, but not those saved
            ' in 91709.
            Assert.DoesNotContain(31695L, Codes)
        Finally
            ProgramHarness.OnUI(Sub()
                                    E_User.z_User.Vahed = Vahed
                                    E_User.z_User.Level_User = Level
                                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub S_Daryaft_CashReceiptFromTheShortcut()
        Dim Code As Long
        Fill_And_Save(Of Frm_S_Daryaft)(Sub(F)
                                             ' The receipt's code is read from the form before
                                             ' saving, so the row can be found by it afterwards.
                                             Code = CLng(F.txtCode.Z_Val)
                                             F.Z_Price.z_Price = 120000
                                             F.Z_Hesab.ID = Code_HS_In
                                             F.Z_Sandogh.ID = Code_SN
                                             F.txtMatn.Text = "دریافت نقدی آزمون"
                                         End Sub)
        ' The shortcut runner opens the receipt form by its name, and the arranged fill saves it.
        ProgramHarness.OnUI(Sub() MDL_Short_Run("Frm_S_Daryaft"))
        ' A cash receipt is expected as Noe 0, with the cash box set and Code_Bank left NULL.
        Has_Row("Select Count(*) From S_Daryaft Where Code_S_Daryaft = " & Code & " AND Noe_S_Daryaft = 0 AND Price_S_Daryaft = 120000 AND Code_HS = " & Code_HS_In & " AND Code_SN = " & Code_SN & " AND Code_Bank IS NULL")
    End Sub

    <Fact>
    Public Sub S_Dore_NewFiscalPeriodFromTheShortcutsList()
        ' Periods are found by name, so earlier ones with this name are removed and the lookup
        ' below returns only the new one.
        Exec("DELETE FROM A_T_Dore WHERE Name_Dore = N'دوره آزمون'")
        Fill_And_Save(Of Frm_S_Dore)(Sub(F)
                                          F.txtName.Text = "دوره آزمون"
                                          F.txtFame.Text = "1390"
                                      End Sub)
        ProgramHarness.OnUI(Sub()
                                MDL_Short_Run("S_Dore")
                                ' The shortcut opens the periods list as a child of the main form;
                                ' Last takes the newest in case an older list is still open.
                                Dim L As Frm_MSH = Renbeno.My.MyProject.Forms.MdiMainForm.Controls.OfType(Of Frm_MSH).Last()
                                Try
                                    L.CmdNew_Click(Nothing, Nothing)
                                    ' The second text box is expected to be saved as Data_Dore.
                                    Dim Code As Long = Count("Select Code_Dore From A_T_Dore Where Name_Dore = N'دوره آزمون' AND Data_Dore = '1390' AND BGN = 1")
                                    Assert.True(Code > 0, ESH_Error.Last_Message)
                                    Assert.True(L.MSH.Rows.Any(Function(R) CLng(R(0)) = Code), "period not in its list")
                                Finally
                                    ' The list is disposed even on failure, so it does not stay
                                    ' among the main form's children.
                                    L.Dispose()
                                End Try
                            End Sub)
    End Sub

    <Fact>
    Public Sub Android_Chat_ShowsTheCollectorsMessageAndSavesTheReply()
        ' The collector's earlier messages and any leftover message sent without a user are
        ' removed, so the counts below start clean.
        Exec("DELETE FROM Android_Chat WHERE Code_U_Android = " & Code_UA & " OR Matn_Message = N'پیام پیش از انتخاب کاربر'")
        ' One unread message from the collector (IS_U 0, Status 1) is seeded for the chat to show.
        Exec("INSERT INTO Android_Chat (Code_User, Code_U_Android, Matn_Message, IS_U, Status, Date_Create) VALUES (1, " & Code_UA & ", N'قبض ۱۲ وصول شد', 0, 1, GETDATE())")
        Dim Shown As Integer = -1
        ProgramHarness.WhenShown(Of Frm_Android_Chat)(Sub(F)
                                                          ' Sent before a user is chosen, a message is stored for no one.
                                                          CType(F.RadChat1.Controls.Find("Message_Text", True).Single, System.Windows.Forms.TextBox).Text = "پیام پیش از انتخاب کاربر"
                                                          CType(F.RadChat1.Controls.Find("Send", True).Single, System.Windows.Forms.Button).PerformClick()
                                                          ' Selecting the collector by display name loads that
                                                          ' user's messages into the chat.
                                                          F.ListView1.Items.Cast(Of ListViewItem).First(Function(I) I.Text = "تحصیلدار همراه آزمون").Selected = True
                                                          ' Only the seeded message is expected here, because
                                                          ' the message sent before selection must not appear.
                                                          Shown = F.RadChat1.ChatElement.MessagesViewElement.Items.Count
                                                          CType(F.RadChat1.Controls.Find("Message_Text", True).Single, System.Windows.Forms.TextBox).Text = "ممنون، ثبت شد"
                                                          CType(F.RadChat1.Controls.Find("Send", True).Single, System.Windows.Forms.Button).PerformClick()
                                                          F.Close()
                                                      End Sub)
        Menu_Click(Function(M) M.MT_Android_Message)
        Assert.Equal(1, Shown)
        ' After the chat has shown it, the collector's message has Status 3 rather than its seeded
        ' 1.
        Assert.Equal(3L, Count("Select Status From Android_Chat Where Code_U_Android = " & Code_UA & " AND IS_U = 0"))
        ' The reply is stored from user 1 to the collector with IS_U 1, the opposite side from the
        ' collector's own message.
        Has_Row("Select Count(*) From Android_Chat Where Code_User = 1 AND Code_U_Android = " & Code_UA & " AND IS_U = 1 AND Matn_Message = N'ممنون، ثبت شد'")
        Assert.Equal(0L, Count("Select Count(*) From Android_Chat Where Matn_Message = N'پیام پیش از انتخاب کاربر'"))
    End Sub

    <Fact>
    Public Sub Android_Setting_SavesVersionsAndTheEncryptedKey()
        Fill_And_Save(Of Frm_Android_Setting)(Sub(F)
                                                   F.txt_version_max.Text = "12"
                                                   F.txt_version_min.Text = "9"
                                                   F.TXT_Key.Text = "charity-9161"
                                               End Sub)
        Menu_Click(Function(M) M.MT_Android_Setting)
        ' Row 1 is the single settings row; the two version boxes are expected back as numbers.
        Has_Row("Select Count(*) From Android_Setting Where ID_AS = 1 AND Last_Version = 12 AND Minimum_Version = 9")
        ' The stored key is read as text so it can be compared and then decrypted.
        Dim Key As String = Convert.ToString(Find("Select CharityID From Android_Setting Where ID_AS = 1"))
        Assert.NotEqual("charity-9161", Key)
        ' The stored value differs from the entered key, yet decrypting it with this key string
        ' gives back the entered text, so the column holds a reversible encryption of the key.
        Assert.Equal("charity-9161", ProgramHarness.OnUI(Function() MdlsPoblic.E_Public.Mdl_DecryptStr(Key, "ENCRYPTION_KEY_PLACEHOLDER")))
    End Sub
End Class
