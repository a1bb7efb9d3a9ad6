Imports System.Reflection
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The box-emptying, participation-receipt, printed-receipt and warehouse-slip forms of the donors,
''' each on records the test makes, checked by the rows the form wrote. The program runs
''' behind its licence check (ProgramHarness); the forms are driven on its UI thread, opened from their
''' main-menu item where they have one.
''' </summary>
<Collection("Database")>
Public Class DonorForms2Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts behind the licence check, with every question answered Yes and its own code
    ''' ranges emptied and seeded again. It seeds collectors 901 and 902 and boxes 91001 to 91004,
    ''' all in group 55, with a 30-day period, under collector 901.
    ''' </summary>
    Public Sub New()
        ProgramHarness.StartBehindLock()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' Rows that refer to a box or a book are deleted before the boxes and books themselves.
        ' The ranges cover every code the tests below insert.
        Exec("DELETE FROM K_Takhlie WHERE Code_S BETWEEN 91001 AND 91009")
        Exec("DELETE FROM K_Sandogh WHERE Code_S BETWEEN 91001 AND 91009")
        Exec("DELETE FROM S_Tahsildar WHERE Code_KT BETWEEN 901 AND 909")
        ' The serial range 880001 to 880010 is cleared as well, because
        ' KD_Daste_SavesTheBookAndItsReceipts gets its book code from the form, not from the 8801
        ' to 8809 range.
        Exec("DELETE FROM KD_Ghabz WHERE Code_KD_Daste BETWEEN 8801 AND 8809 OR SN_KD_Ghabz BETWEEN 880001 AND 880010")
        ' That book is also found by its name, for the same reason: its code is not known in
        ' advance.
        Exec("DELETE FROM KD_Daste WHERE Code_KD_Daste BETWEEN 8801 AND 8809 OR Name_KD_Daste = N'دسته آزمون'")
        ' Collector 902 is kept apart from the boxes' collector 901, so an assertion can tell
        ' whether a form took the collector from the box or from what the test chose.
        Exec("INSERT INTO S_Tahsildar (Code_KT, Name_KT, Fame_KT, BGN) VALUES (901, N'تحصیلدار', N'یک', 1), (902, N'تحصیلدار', N'دو', 1)")
        For Code_S As Integer = 91001 To 91004
            Exec("INSERT INTO K_Sandogh (Code_S, Code_SS, Name_S, Fame_S, Code_KT, Modat, Date_S, BGN) VALUES (" & Code_S & ", 55, N'صندوق', N'آزمون', 901, 30, '1390/01/01', 1)")
        Next
    End Sub

    ''' <summary>
    ''' Clearing AutoAnswer stops the automatic Yes from reaching later tests in the Database
    ''' collection.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Runs the statement on the UI thread and fails the test when ExecuteNonquery returns False;
    ''' the SQL text itself is the failure message.
    ''' </summary>
    Private Shared Sub Exec(ByVal Sql As String)
        OnUI(Sub() Assert.True(E_Data.ExecuteNonquery(Nothing, Sql), Sql))
    End Sub

    ''' <summary>
    ''' Returns what Find_Data gives for the query, read on the UI thread like every other database
    ''' call here.
    ''' </summary>
    Private Shared Function Value(ByVal Sql As String) As Object
        Return OnUI(Function() E_Data.Find_Data(Nothing, Sql))
    End Function

    ''' <summary>
    ''' Callers pass only the FROM/WHERE part. For example, Count("FROM K_Takhlie WHERE BGN = 0")
    ''' runs SELECT COUNT(*) FROM K_Takhlie WHERE BGN = 0, and Val turns the result into a number.
    ''' </summary>
    Private Shared Function Count(ByVal Sql As String) As Long
        Return CLng(Val(Value("SELECT COUNT(*) " & Sql)))
    End Function

    ''' <summary>A receipt issued for a box and waiting for collection (BGN = 0).</summary>
    Private Shared Sub Issued(ByVal Code_Takhlie As Long, ByVal Code_S As Long)
        ' Deleting first lets a test call Issued for a code that an earlier run left behind. The
        ' row is written with collector 902 and serial 7000, which later assertions expect to
        ' survive.
        Exec("DELETE FROM K_Takhlie WHERE Code_Takhlie = " & Code_Takhlie)
        Exec("INSERT INTO K_Takhlie (Code_Takhlie, Code_S, Code_SS, Date_Sabt, Price_Takhlie, Code_KT, SN_Ghabz, BGN, Code_User, Level_U, ACC_BGN) VALUES (" &
             Code_Takhlie & ", " & Code_S & ", 55, '1402/01/01', 0, 902, 7000, 0, 1, 4, 1)")
    End Sub

    ''' <summary>
    ''' Reads the private Name_TMP_Data field by reflection: the table the preview form filled,
    ''' which the tests then query directly. If the field is missing, GetField returns Nothing and
    ''' the call throws.
    ''' </summary>
    Private Shared Function TMP_Name(ByVal Frm As Frm_S_Pr) As String
        Return CStr(GetType(Frm_S_Pr).GetField("Name_TMP_Data", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm))
    End Function

    <Fact>
    Public Sub Takhlie_New_SavesTheEmptyingOfTheBox()
        Dim Code As Long
        OnUI(Sub()
                 ' Code 0 opens the form on a new record. The code is read from txtCode before
                 ' saving so the assertion can find the row.
                 Dim F As New Frm_K_Takhlie(0, Frm_K_Takhlie.Enum_Noe_Takhlie.Takhlie)
                 F.Show()
                 F.Z_Sandogh.ID = 91001
                 F.Z_Price.z_Price = 120000
                 F.txtMatn.Text = "تخلیه آزمون"
                 Code = CLng(F.txtCode.Z_Val)
                 F.CmdSave_Click(Nothing, Nothing)
                 F.Dispose()
             End Sub)
        ' Code_SS 55 and Code_KT 901 are never typed in; they must come from box 91001 as seeded,
        ' so the check also covers what the form copies from the box.
        Assert.Equal(1L, Count("FROM K_Takhlie WHERE Code_Takhlie = " & Code & " AND Code_S = 91001 AND Code_SS = 55 AND Code_KT = 901 AND Price_Takhlie = 120000 AND BGN = 1 AND Matn_Takhlie = N'تخلیه آزمون'"))
    End Sub

    <Fact>
    Public Sub Takhlie_Vosol_CollectsAnIssuedReceipt()
        ' The receipt starts issued with BGN 0 and collector 902. Collecting it must set BGN to 1,
        ' the price and the date, and keep serial 7000.
        Issued(9100201, 91002)
        OnUI(Sub()
                 Dim F As New Frm_K_Takhlie(9100201, Frm_K_Takhlie.Enum_Noe_Takhlie.Vosol)
                 F.Show()
                 F.Z_Price.z_Price = 50000
                 F.Z_Date1.Text = "1402/02/02"
                 F.CmdSave_Click(Nothing, Nothing)
                 F.Dispose()
             End Sub)
        Assert.Equal(1L, Count("FROM K_Takhlie WHERE Code_Takhlie = 9100201 AND BGN = 1 AND Price_Takhlie = 50000 AND Date_Takhlie = '1402/02/02' AND SN_Ghabz = 7000"))
    End Sub

    <Fact>
    Public Sub S_Sodor_ListsTheBoxesDue_InItsTable()
        ' Rows starts at -1, so if the preview never opens the assertion fails instead of passing
        ' by chance.
        Dim Rows As Long = -1
        ' The handler is registered before the report is run. It counts the box in the preview's
        ' table while the preview is open, then closes it.
        WhenShown(Of Frm_S_Pr)(Sub(P)
                                   Rows = CLng(E_Data.Find_Data(Nothing, "SELECT COUNT(*) FROM " & TMP_Name(P) & " WHERE Code_S = 91003 AND Date_Next IS NOT NULL"))
                                   P.Close()
                               End Sub)
        OnUI(Sub()
                 ' The second argument is appended as an extra filter, so only box 91003 is
                 ' listed. The box is expected to have a next due date.
                 Dim F As New Frm_K_S_Sodor(Nothing, " AND Code_S = 91003")
                 F.Show()
                 F.CmdReport_Click(Nothing, Nothing)
                 ' The report run may already have disposed the form, so it is disposed only when
                 ' it still exists.
                 If Not F.IsDisposed Then F.Dispose()
             End Sub)
        Assert.Equal(1L, Rows)
    End Sub

    <Fact>
    Public Sub S_Sodor_Dtl_IssuesAReceiptForEachCheckedBox()
        ' Starts at -1. The assertions expect the constructor to replace it with a code at or
        ' above 0, below the codes of the receipts it issues.
        Dim Code_Takhlie As Long = -1
        ' Registered before the form is built, so the text is filled and saved whenever the form
        ' appears.
        WhenShown(Of Frm_K_S_Sodor_Dtl)(Sub(F)
                                            F.txtMatn.Text = "صدور آزمون"
                                            F.CmdSave_Click(Nothing, Nothing)
                                        End Sub)
        OnUI(Sub()
                 ' The temporary table gives the form a numbered row (N_Radif, ordered by Code_S)
                 ' for each checked box. It is created and dropped inside the same UI call, around
                 ' the form's construction.
                 Assert.True(E_Data.ExecuteNonquery(Nothing, "SELECT ROW_NUMBER() OVER (ORDER BY Code_S) AS N_Radif, Code_S, Code_SS, Code_KT INTO #T_D2_Sodor FROM K_Sandogh WHERE Code_S IN (91003, 91004)"))
                 Dim F As New Frm_K_S_Sodor_Dtl("#T_D2_Sodor", "91003,91004", Code_Takhlie, "1402/03/03")
                 E_Data.ExecuteNonquery(Nothing, "DROP TABLE #T_D2_Sodor")
             End Sub)
        Assert.True(Code_Takhlie >= 0)
        ' Both boxes must get a new issued receipt (BGN 0) with their box's collector 901, the
        ' date passed to the constructor, the text from the handler, and a code above the one
        ' reported.
        Assert.Equal(2L, Count("FROM K_Takhlie WHERE Code_S IN (91003, 91004) AND BGN = 0 AND Code_KT = 901 AND Date_Sabt = '1402/03/03' AND Matn_Takhlie = N'صدور آزمون' AND Code_Takhlie > " & Code_Takhlie))
    End Sub

    <Fact>
    Public Sub S_Vosol_ListsTheReceiptsWaitingForCollection()
        ' The receipt's collector is 902, the one the form is filtered on below, so it must be
        ' listed in the preview's table.
        Issued(9100401, 91004)
        Dim Rows As Long = -1
        WhenShown(Of Frm_S_Pr)(Sub(P)
                                   Rows = CLng(E_Data.Find_Data(Nothing, "SELECT COUNT(*) FROM " & TMP_Name(P) & " WHERE Code_Takhlie = 9100401"))
                                   P.Close()
                               End Sub)
        OnUI(Sub()
                 Dim F As New Frm_K_S_Vosol()
                 F.Show()
                 F.CHB_Tahsildar.Checked = True
                 F.Z_Tahsildar.ID = 902
                 F.CmdReport_Click(Nothing, Nothing)
                 If Not F.IsDisposed Then F.Dispose()
             End Sub)
        Assert.Equal(1L, Rows)
    End Sub

    <Fact>
    Public Sub S_OPR_SendsTheCheckedReceiptsForAnotherVisit()
        ' Two issued receipts of the same box are passed to the form as a comma-separated list
        ' along with their count, 2.
        Issued(9100101, 91001)
        Issued(9100102, 91001)
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child = 91117")
        ' Item 91117, under group 117, is the choice that Z_SL_Takhlie is set to.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, NG, BGN) VALUES (91117, N'مراجعه مجدد آزمون', 117, '117-91117', 1)")
        OnUI(Sub()
                 Dim F As New Frm_K_S_OPR("9100101,9100102", 2)
                 F.Show()
                 F.Z_SL_Takhlie.ID = 91117
                 F.Z_Date1.Text = "1402/04/04"
                 F.txtMatn.Text = "صاحب صندوق نبود"
                 F.CmdSave_Click(Nothing, Nothing)
                 F.Dispose()
             End Sub)
        ' Sending the receipts for another visit must leave both receipts issued (BGN 0) and write
        ' the chosen item, the date and the text on each.
        Assert.Equal(2L, Count("FROM K_Takhlie WHERE Code_Takhlie IN (9100101, 9100102) AND BGN = 0 AND Code_SL_Takhlie = 91117 AND Date_Sabt = '1402/04/04' AND Matn_Takhlie = N'صاحب صندوق نبود'"))
    End Sub

    <Fact>
    Public Sub Barcode_RecordsThePaymentOfTheReceipt()
        Exec("DELETE FROM K_Ghabz WHERE Code_K_Ghabz = 991001")
        ' The receipt starts at BGN 1. The barcode typed in is simply its code, which L_Data loads
        ' before saving.
        Exec("INSERT INTO K_Ghabz (Code_K_Ghabz, Date_K_Ghabz, Price, Babat, Noe_Ghabz, BGN, Code_User, Level_U, ACC_BGN) VALUES (991001, '1402/01/01', 30000, N'قبض آزمون', 25, 1, 1, 4, 1)")
        Menu_Dialog(Of Frm_K_Barcode)(Function(M) M.MT_K_Barcode,
                                      Sub(F)
                                          F.txtBarcode.Text = "991001"
                                          F.L_Data()
                                          F.Z_Date1.Text = "1402/05/05"
                                          F.CmdSave_Click(Nothing, Nothing)
                                      End Sub)
        ' Recording the payment must set BGN 9, the payment date, and the current user as the one
        ' who recorded it.
        Assert.Equal(1L, Count("FROM K_Ghabz WHERE Code_K_Ghabz = 991001 AND BGN = 9 AND Date_K_Ghabz_V = '1402/05/05' AND Code_User_V = " & E_User.z_User.Code_User))
    End Sub

    <Fact>
    Public Sub KD_Daste_SavesTheBookAndItsReceipts()
        Dim Code As Long
        OnUI(Sub()
                 Dim F As New Frm_KD_Daste(0)
                 F.Show()
                 F.txtName.Text = "دسته آزمون"
                 F.txtFirst.Text = "880001"
                 F.txtEnd.Text = "880010"
                 Code = CLng(F.txtCode.Z_Val)
                 F.CmdSave_Click(Nothing, Nothing)
                 F.Dispose()
             End Sub)
        ' The book runs from 880001 to 880010 inclusive, so 10 raw receipts (BGN 1) must be
        ' created with it.
        Assert.Equal(1L, Count("FROM KD_Daste WHERE Code_KD_Daste = " & Code & " AND Name_KD_Daste = N'دسته آزمون' AND First_Code = 880001 AND End_Code = 880010"))
        Assert.Equal(10L, Count("FROM KD_Ghabz WHERE Code_KD_Daste = " & Code & " AND BGN = 1 AND SN_KD_Ghabz BETWEEN 880001 AND 880010"))
        ' The test removes its own rows, since the book's code comes from the form and falls
        ' outside the ranges the constructor clears.
        Exec("DELETE FROM KD_Ghabz WHERE Code_KD_Daste = " & Code)
        Exec("DELETE FROM KD_Daste WHERE Code_KD_Daste = " & Code)
    End Sub

    ''' <summary>Book 8801 with five raw receipts, serials 770001 to 770005 (codes 8801001 on).</summary>
    Private Shared Sub Book()
        ' Book 8802, with an empty 0 to 0 range, exists only as the target of the transfer test.
        ' Both books fall in the range the constructor deletes, so Book can run in every test.
        Exec("INSERT INTO KD_Daste (Code_KD_Daste, Name_KD_Daste, First_Code, End_Code, BGN, Code_User, Level_U) VALUES (8801, N'دسته', 770001, 770005, 1, 1, 4), (8802, N'دسته دوم', 0, 0, 1, 1, 4)")
        For i As Integer = 1 To 5
            Exec("INSERT INTO KD_Ghabz (Code_KD_Ghabz, Code_KD_Daste, SN_KD_Ghabz, Price_KD_Ghabz, BGN, Code_User, Level_U, ACC_BGN) VALUES (" & (8801000 + i) & ", 8801, " & (770000 + i) & ", 0, 1, 1, 4, 1)")
        Next
    End Sub

    <Fact>
    Public Sub KD_Tahvil_HandsTheBookToTheCollector()
        Book()
        Menu_Dialog(Of Frm_KD_Tahvil)(Function(M) M.Mt_KD_Tahvil,
                                      Sub(F)
                                          F.Z_Daste.ID = 8801
                                          F.Z_Tahsildar.ID = 902
                                          F.Z_Date1.Text = "1402/06/06"
                                          F.CmdSave_Click(Nothing, Nothing)
                                      End Sub)
        ' Handing the book over must move all five receipts to BGN 2, with collector 902 and the
        ' chosen date.
        Assert.Equal(5L, Count("FROM KD_Ghabz WHERE Code_KD_Daste = 8801 AND BGN = 2 AND Code_KT = 902 AND Date_KD_Tahvil = '1402/06/06'"))
    End Sub

    <Fact>
    Public Sub KD_Enteghal_MovesTheReceiptToAnotherBookAndCollector()
        Book()
        ' Receipt 8801003 is first marked as handed to collector 901, so the transfer has a
        ' collector to change.
        Exec("UPDATE KD_Ghabz SET BGN = 2, Code_KT = 901 WHERE Code_KD_Ghabz = 8801003")
        OnUI(Sub()
                 Dim F As New Frm_KD_Enteghal(8801003)
                 F.Show()
                 F.Z_Daste.ID = 8802
                 F.Z_Tahsildar.ID = 902
                 F.CmdSave_Click(Nothing, Nothing)
                 F.Dispose()
             End Sub)
        ' The transfer must move the receipt to book 8802 and collector 902 and leave it handed
        ' over (BGN 2).
        Assert.Equal(1L, Count("FROM KD_Ghabz WHERE Code_KD_Ghabz = 8801003 AND Code_KD_Daste = 8802 AND Code_KT = 902 AND BGN = 2"))
    End Sub

    <Fact>
    Public Sub Faktor_IssuesTheDonorsAndTheNeedysSlipsToTheWarehouse()
        Exec("DELETE FROM K_Havale WHERE Code_KA IN (99001, 99002)")
        ' Two slips go in each table, and only 99001 is chosen, with From and To set to the same
        ' code. The unchosen 99002 shows that the form touches only the chosen range.
        Exec("INSERT INTO K_Havale (Code_KA, Date_KA, Price_Kol, BGN, ACC_BGN, Code_User, Level_U) VALUES (99001, '1390/01/01', 1000, 1, 1, 1, 4), (99002, '1390/01/02', 2000, 1, 1, 1, 4)")
        Exec("DELETE FROM M_Havale WHERE Code_MAH IN (99001, 99002)")
        Exec("INSERT INTO M_Havale (Code_MAH, Date_MAH, Price_Kol, BGN, ACC_BGN, Code_User, Level_U) VALUES (99001, '1390/01/01', 1000, 1, 1, 1, 4), (99002, '1390/01/02', 2000, 1, 1, 1, 4)")
        ' The donors' item (11) issues K_Havale's slips, the needy's (21) M_Havale's.
        For Each Item As Func(Of MdiMainForm, ToolStripItem) In {Function(M As MdiMainForm) M.Mt_K_Faktor, Function(M As MdiMainForm) M.Mt_M_Faktor}
            ' The same form is opened from both menu items, each with the same code range.
            Menu_Dialog(Of Frm_K_Faktor)(Item, Sub(F)
                                                   F.CHB_Code.Checked = True
                                                   F.txtCode1.Text = "99001"
                                                   F.txtCode2.Text = "99001"
                                                   F.CmdSave_Click(Nothing, Nothing)
                                               End Sub)
        Next
        ' The chosen slip moves from ACC_BGN 1 to 2 in each table, while 99002 stays at 1.
        Assert.Equal(1L, Count("FROM K_Havale WHERE Code_KA = 99001 AND ACC_BGN = 2"))
        Assert.Equal(1L, Count("FROM K_Havale WHERE Code_KA = 99002 AND ACC_BGN = 1"))
        Assert.Equal(1L, Count("FROM M_Havale WHERE Code_MAH = 99001 AND ACC_BGN = 2"))
        Assert.Equal(1L, Count("FROM M_Havale WHERE Code_MAH = 99002 AND ACC_BGN = 1"))
    End Sub
End Class
