Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The report forms, behind the licence check: each (from its main-menu item where it
''' has one), with a filter checked, builds its view from records the test makes, and the rows Frm_Prv
''' shows are counted. The donor and family forms also return their filter as the receipts', boxes' and
''' pensions' forms read it. The records have codes of their own (9151...).
''' </summary>
<Collection("Database")>
Public Class ReportFormsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for every test, so this shared flag keeps Seed to one run per
    ''' process.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ' Answering Yes to every box stops confirmations from blocking the forms under test.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Sub Exec(ByVal Sql As String)
        ' The statement runs on the UI thread, and the SQL text is the failure message so the
        ' failing statement is named.
        OnUI(Sub() Assert.True(E_Data.ExecuteNonquery(Nothing, Sql), Sql))
    End Sub

    Private Shared Function Count(ByVal Sql As String) As Long
        ' Callers pass only the From and Where part. Val over the first value's text turns an
        ' empty or null result into 0.
        Return CLng(Val(Convert.ToString(OnUI(Function() E_Data.Find_Data(Nothing, "Select Count(*) " & Sql)))))
    End Function

    Private Shared Sub Seed()
        ' The closing values of Code_User, Code_Shobe, Level_U (and ACC_BGN).
        Dim U As String = ", 1, " & MdlUser.Code_Shobe & ", 0)"
        Dim UA As String = ", 1, " & MdlUser.Code_Shobe & ", 0, 1)"
        ' Each table's test codes are deleted before inserting, so a run after a failed one does
        ' not collide on keys.
        Exec("DELETE FROM K_Khayer WHERE Code_KH BETWEEN 915101 AND 915109")
        ' Donor 915103 has BGN 2, the archived one. Donors 915101 and 915102 are active.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, Date_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (915101, N'خیر', N'یک', '09120000001', '1400/01/01', 1" & U &
             ", (915102, N'خیر', N'دو', '09120000002', '1400/02/01', 1" & U & ", (915103, N'خیر', N'بایگانی', '09120000003', '1400/03/01', 2" & U)
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd BETWEEN 915101 AND 915109")
        ' Donor 915101 has receipts of 1000 and 3000 and donor 915102 one of 500. The sums test
        ' and the joined filter count rely on these.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Code_KH, Price_K_Naghd, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES " &
             "(915101, '1401/01/01', 915101, 1000, 1" & UA & ", (915102, '1401/05/01', 915101, 3000, 1" & UA & ", (915103, '1401/02/01', 915102, 500, 1" & UA)
        Exec("DELETE FROM R_Tamas WHERE Code_R_Tamas BETWEEN 915101 AND 915109")
        Exec("INSERT INTO R_Tamas (Code_R_Tamas, Date_R_Tamas, Name_R_Tamas, Tel_R_Tamas, Code_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES " &
             "(915101, '1401/01/01', N'تماس یک', '09120000001', 915101, 1" & U & ", (915102, '1401/01/02', N'تماس دو', '09120000002', 915102, 1" & U)
        ' The emptyings of the boxes are cleared before the boxes themselves.
        Exec("DELETE FROM K_Takhlie WHERE Code_S BETWEEN 915101 AND 915109")
        Exec("DELETE FROM K_Sandogh WHERE Code_S BETWEEN 915101 AND 915109")
        ' Both boxes have Modat 30 and date from 1390, so both would be due without the emptying
        ' below.
        Exec("INSERT INTO K_Sandogh (Code_S, Code_KH, Name_S, Fame_S, Modat, Date_S, BGN, Code_User, Code_Shobe, Level_U) VALUES " &
             "(915101, 915101, N'صندوق', N'یک', 30, '1390/01/01', 1" & U & ", (915102, 915102, N'صندوق', N'دو', 30, '1390/01/01', 1" & U)
        ' The second box was emptied today, so its next emptying is not due.
        Exec("INSERT INTO K_Takhlie (Code_Takhlie, Code_S, Date_Takhlie, Price_Takhlie, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES (915101, 915102, '" & MeDate & "', 100, 1" & UA)
        ' Members go before their families, since they carry the family's Code_M.
        Exec("DELETE FROM M_Afrad WHERE Code_M IN (9151, 9152)")
        Exec("DELETE FROM M_Madad WHERE Code_M IN (9151, 9152)")
        Exec("INSERT INTO M_Madad (Code_M, Classe_M, Date_Sabt_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (9151, '1', '1400/01/01', 1" & U & ", (9152, '2', '1400/01/01', 1" & U)
        ' Family 9151 has a man (born 1360/05/10, the head) and a woman (born 1380/05/10). Family
        ' 9152 has one woman head born 1370/01/01.
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Man, IS_Sarparast, Date_T, BGN, Code_User, Code_Shobe, Level_U) VALUES " &
             "(915101, 9151, 1, N'مددجو', N'یک', 1, 1, '1360/05/10', 1" & U & ", (915102, 9151, 2, N'مددجو', N'دو', 0, 0, '1380/05/10', 1" & U &
             ", (915201, 9152, 1, N'مددجو', N'سه', 0, 1, '1370/01/01', 1" & U)
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht BETWEEN 915101 AND 915109")
        ' Payments 915101 and 915102 share the text the payment and financial reports search for,
        ' and 915103 does not.
        Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Type_Bes, Price_S_Pardakht, Matn_S_Pardakht, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES " &
             "(915101, '1401/01/01', 0, 0, 2, 7000, N'پرداخت آزمون گزارش', 1" & UA & ", (915102, '1401/01/02', 0, 0, 2, 8000, N'پرداخت آزمون گزارش', 1" & UA & ", (915103, '1401/01/03', 0, 0, 2, 9000, N'پرداخت دیگر', 1" & UA)
        Exec("DELETE FROM A_Eftetahie WHERE Code_AE = 915101")
        Exec("DELETE FROM A_T_Kala WHERE Code_K = 9151")
        Exec("DELETE FROM A_T_Anbar WHERE Code_AN = 9151")
        Exec("INSERT INTO A_T_Anbar (Code_AN, Name_AN, BGN, Code_User, Code_Shobe, Level_U) VALUES (9151, N'انبار گزارش', 1" & U)
        Exec("INSERT INTO A_T_Kala (Code_K, Name_K, BGN, Code_User, Code_Shobe, Level_U) VALUES (9151, N'کالای گزارش', 1" & U)
        ' Goods 9151 opens with 12 units in warehouse 9151, the only stock line for it.
        Exec("INSERT INTO A_Eftetahie (Code_AE, Date_EF, Code_AN, Code_K, Num_F, Price, BGN, Code_User, Code_Shobe, Level_U) VALUES (915101, '1390/01/01', 9151, 9151, 12, 500, 1" & U)
        Exec("DELETE FROM M_Paziresh WHERE Code_Paziresh IN (9151, 9152)")
        ' Only 9151's surname contains the phrase the admission test searches for.
        Exec("INSERT INTO M_Paziresh (Code_Paziresh, Date_Paziresh, Name_Paziresh, Fame_Paziresh, IS_MAN, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES " &
             "(9151, '1401/01/01', N'پذیرش', N'آزمون گزارش', 1, '09120000009', 1" & U & ", (9152, '1401/01/01', N'پذیرش', N'دیگر', 0, '', 1" & U)
        Exec("DELETE FROM M_Class WHERE Code_Class IN (9151, 9152)")
        ' Only class 9151's name contains the searched phrase.
        Exec("INSERT INTO M_Class (Code_Class, Name_Class, Date_Class, BGN, Code_User, Code_Shobe, Level_U) VALUES (9151, N'کلاس آزمون گزارش', '1401/01/01', 1" & U &
             ", (9152, N'کلاس دیگر', '1401/01/01', 1" & U)
    End Sub

    ''' <summary>Runs the report button on the form and returns the rows of the Frm_Prv it opens.</summary>
    Private Shared Function Rows_Of(Of T As Form)(ByVal Make As Func(Of T), ByVal Steps As Action(Of T), ByVal Button As Func(Of T, System.Windows.Forms.Button)) As Integer
        ' -1 is left if no preview ever shows.
        Dim N As Integer = -1
        ' The callback is registered before the click. It reads the preview's row count and closes
        ' the preview, which lets the report call return.
        WhenShown(Of Frm_Prv)(Sub(P)
                                  N = P.MSH.RowCount
                                  P.Close()
                              End Sub)
        OnUI(Sub()
                 Dim F As T = Make()
                 Try
                     F.Show()
                     Steps(F)
                     Dim B As System.Windows.Forms.Button = Button(F)
                     ' The same handler serves every report button on a form, so the button passed
                     ' as sender decides which report runs.
                     CallByName(F, "CmdReport_Click", CallType.Method, B, EventArgs.Empty)
                 Finally
                     ' Disposing in Finally keeps a failed step from leaving the form open for
                     ' later tests.
                     F.Dispose()
                 End Try
             End Sub)
        Return N
    End Function

    ''' <summary>Clicks the report form's menu item and, once it shows, its report button; returns the rows of the Frm_Prv it opens.</summary>
    Private Shared Function Menu_Rows(Of T As Form)(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Steps As Action(Of T), ByVal Button As Func(Of T, System.Windows.Forms.Button)) As Integer
        Dim N As Integer = -1
        WhenShown(Of Frm_Prv)(Sub(P)
                                  N = P.MSH.RowCount
                                  P.Close()
                              End Sub)
        ' Menu_Dialog opens T through the main-menu item and runs the callback once the form
        ' shows.
        Menu_Dialog(Of T)(Item, Sub(F)
                                    Steps(F)
                                    CallByName(F, "CmdReport_Click", CallType.Method, Button(F), EventArgs.Empty)
                                End Sub)
        Return N
    End Function

    <Fact>
    Public Sub Khayer_CodeRange_ReportsTheActiveDonors()
        Dim Rows As Integer = Rows_Of(Function() New Frm_G_Khayer(False, Z_SH.Noe_SMA.K_Khayer),
                                      Sub(F)
                                          F.CHB_Code_KH.Checked = True
                                          ' Checking the code box enables the code range fields.
                                          Assert.True(F.txt_Code_KH1.Enabled)
                                          F.txt_Code_KH1.Text = "915101"
                                          F.txt_Code_KH2.Text = "915103"
                                      End Sub, Function(F) F.CmdReport)
        ' 915103 is archived, and the status box starts checked on the active donors.
        Assert.Equal(2, Rows)
    End Sub

    <Fact>
    Public Sub Khayer_AsFilter_ReturnsTheDonorsConditions()
        Dim SQL As String = OnUI(Function()
                                     ' Opened with True, the form does not preview: the report
                                     ' button closes it with OK and leaves its conditions in
                                     ' SQL_Filter.
                                     Dim F As New Frm_G_Khayer(True, Z_SH.Noe_SMA.K_Khayer_KM)
                                     F.Show()
                                     F.CHB_Code_KH.Checked = True
                                     F.txt_Code_KH1.Text = "915102"
                                     F.txt_Code_KH2.Text = "915103"
                                     F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                     Assert.Equal(DialogResult.OK, F.DialogResult)
                                     Dim S As String = F.SQL_Filter
                                     F.Dispose()
                                     Return S
                                 End Function)
        ' The range 915102 to 915103 with the active status leaves only 915102. SQL_Filter carries
        ' its own leading connective, so it appends after a Where.
        Assert.Equal(1L, Count("from K_Khayer Where Code_KH > 0 " & SQL))
        ' As Frm_K_G_Vosol joins it to the receipts.
        Assert.Equal(1L, Count("from K_Naghd Inner Join K_Khayer On K_Naghd.Code_KH = K_Khayer.Code_KH Where K_Naghd.BGN = 1 " & SQL))
    End Sub

    <Fact>
    Public Sub Madad_FamilyCode_ReportsTheFamilyAndItsMembers()
        Dim Setup As Action(Of Frm_G_Madad) = Sub(F)
                                                  F.CHB_Madad.Checked = True
                                                  ' Setting ID picks family 9151 without using the
                                                  ' selector's list.
                                                  F.Z_Madad.ID = 9151
                                                  F.CHB_Jensiat.Checked = True
                                                  F.ZC_Jensiat.SelectedIndex = 1
                                              End Sub
        ' CmdReport counts families, and only 9151 matches.
        Assert.Equal(1, Menu_Rows(Function(M) M.MT_M_Reprot, Setup, Function(F) F.CmdReport))
        ' Of the family's two members, the man.
        Assert.Equal(1, Menu_Rows(Function(M) M.MT_M_Reprot, Setup, Function(F) F.CmdReport_A))
    End Sub

    <Fact>
    Public Sub Madad_AsFilter_ReturnsTheFamilyAndMemberConditions()
        Dim SQL() As String = OnUI(Function()
                                       ' In filter mode the family conditions come back in
                                       ' SQL_Filter and the member conditions in SQL_Filter2.
                                       Dim F As New Frm_G_Madad(True)
                                       F.Show()
                                       F.CHB_Sal.Checked = True
                                       Assert.True(F.Z_Sal_1.Enabled)
                                       F.Z_Sal_1.Text = "1370/01"
                                       F.Z_Sal_2.Text = "1390/12"
                                       F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                       Dim S() As String = {F.SQL_Filter, F.SQL_Filter2}
                                       F.Dispose()
                                       Return S
                                   End Function)
        ' Of the members born 1360/05/10, 1380/05/10 and 1370/01/01, the range 1370/01 to 1390/12
        ' keeps the last two, one in each family.
        Assert.Equal(2L, Count("from M_Madad inner Join M_Afrad On M_Madad.Code_M = M_Afrad.Code_M Where M_Madad.Code_M In (9151, 9152) " & SQL(0) & SQL(1)))
    End Sub

    <Fact>
    Public Sub Pardakht_Text_ReportsThePayments()
        ' Payments 915101 and 915102 match the text; 915103 does not.
        Assert.Equal(2, Rows_Of(Function() New Frm_G_Pardakht(),
                                Sub(F)
                                    F.CHB_Matn.Checked = True
                                    Assert.True(F.txt_Matn_BGN.Enabled)
                                    F.txt_Matn_BGN.Text = "پرداخت آزمون گزارش"
                                End Sub, Function(F) F.CmdReport))
    End Sub

    <Fact>
    Public Sub Tamas_ReportsTheCallOfItsNameAndNumber()
        Assert.Equal(1, Menu_Rows(Of Frm_G_Tamas)(Function(M) M.Mt_AN_Report, Sub(F)
                                                                                F.CHB_Name.Checked = True
                                                                                F.txt_Name.Text = "تماس دو"
                                                                                F.CHB_Tel.Checked = True
                                                                                ' The partial number matches both seeded calls and
                                                                                ' the name only the second, so the two conditions
                                                                                ' are combined and one row is left.
                                                                                F.txt_Tel.Text = "0912000000"
                                                                            End Sub, Function(F) F.CmdReport))
    End Sub

    <Fact>
    Public Sub Takhlie_Not_ReportsTheBoxesDue()
        ' The constructor's extra condition limits the report to the two test boxes. The date box
        ' starts checked, and only 915101 is due because 915102 was emptied today.
        Assert.Equal(1, Rows_Of(Function() New Frm_G_Takhlie_Not(" AND K_Sandogh.Code_S In (915101, 915102)"), Sub(F) Assert.True(F.CHB_Date.Checked), Function(F) F.CmdReport))
    End Sub

    <Fact>
    Public Sub K_SUM_ReportsTheDonorsWhoseAidsSumBetween()
        Dim View As String = "T_Rpt_K_SUM_Test"
        ' Running Del_Filde with the view's name before and after keeps a leftover view from
        ' breaking Create View.
        Exec("Del_Filde " & View)
        ' The view gives each aid of the test donors with Bedehi 1, in the shape Frm_G_K_SUM
        ' reads.
        Exec("Create View " & View & " AS Select Noe_Komak,Code_Komak,Date_Komak,Price,Code_KH,1 as Bedehi From V_K_Komak Where Code_KH Between 915101 AND 915109")
        Assert.Equal(1, Rows_Of(Function() New Frm_G_K_SUM(View),
                                Sub(F)
                                    ' 915101 gave 1000 and 3000; 915102 gave 500 (and its box 100).
                                    F.CHB_Sum.Checked = True
                                    ' 915101's 4000 sits on the lower bound and is kept, so the
                                    ' bounds are inclusive. 915102's 600 is outside.
                                    F.Z_Price_1.z_Price = 4000
                                    F.Z_Price_2.z_Price = 5000
                                End Sub, Function(F) F.CmdReport))
        Exec("Del_Filde " & View)
    End Sub

    <Fact>
    Public Sub Anbar_Mojodi_ReportsTheStockOfTheGoods()
        ' The stock button lists goods 9151 in its one warehouse.
        Assert.Equal(1, Rows_Of(Function() New Frm_G_Anbar(),
                                Sub(F)
                                    F.CHB_Kala.Checked = True
                                    F.Z_Kala.ID = 9151
                                End Sub, Function(F) F.CmdReport_Mojodi))
    End Sub

    <Fact>
    Public Sub Anbar_Mojodi_FromADate_CarriesEachWarehousesOwnStock()
        Dim U As String = ", 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM A_Eftetahie WHERE Code_AE BETWEEN 915102 AND 915104")
        Exec("DELETE FROM A_T_Kala WHERE Code_K = 9152")
        Exec("DELETE FROM A_T_Anbar WHERE Code_AN = 9152")
        Exec("INSERT INTO A_T_Anbar (Code_AN, Name_AN, BGN, Code_User, Code_Shobe, Level_U) VALUES (9152, N'انبار دوم گزارش', 1" & U)
        Exec("INSERT INTO A_T_Kala (Code_K, Name_K, BGN, Code_User, Code_Shobe, Level_U) VALUES (9152, N'کالای دو انبار', 1" & U)
        ' Before the first date 12 in the first warehouse and 5 in the second; after it 2 more in the first.
        Exec("INSERT INTO A_Eftetahie (Code_AE, Date_EF, Code_AN, Code_K, Num_F, Price, BGN, Code_User, Code_Shobe, Level_U) VALUES (915102, '1390/01/01', 9151, 9152, 12, 500, 1" & U &
             ", (915103, '1390/01/01', 9152, 9152, 5, 500, 1" & U & ", (915104, '1401/01/01', 9151, 9152, 2, 500, 1" & U)
        Dim Row As DataRow = Nothing
        WhenShown(Of Frm_Prv)(Sub(P)
                                  Row = P.MSH.Rows.Single
                                  P.Close()
                              End Sub)
        OnUI(Sub()
                 Dim F As New Frm_G_Anbar()
                 Try
                     F.Show()
                     F.CHB_Kala.Checked = True
                     F.Z_Kala.ID = 9152
                     F.CHB_Date.Checked = True
                     ' The range starts after the 1390 openings and includes the 1401/01/01 one.
                     F.Z_Date1.Text = "1400/01/01"
                     F.Z_Date2.Text = "1402/12/29"
                     F.CmdReport_Click(F.CmdReport_Mojodi, EventArgs.Empty)
                 Finally
                     F.Dispose()
                 End Try
             End Sub)
        ' The first warehouse carries its own 12, not the 17 of both.
        Assert.Equal(12.0, CDbl(Row(3)))
        ' Column 6 is the stock at the end of the range: the 12 carried in plus the 2 added gives
        ' 14.
        Assert.Equal(14.0, CDbl(Row(6)))
    End Sub

    <Fact>
    Public Sub Madad_PensionSlips_PrintOnlyTheFamilysInstalments()
        Dim U As String = ", 1, " & MdlUser.Code_Shobe & ", 0)"
        ' Each family's slip of 1401/01 carries a loan with an instalment due that month.
        Exec("DELETE FROM M_HG WHERE Code_M_HG IN (915101, 915102)")
        Exec("DELETE FROM M_Vam WHERE Code_M_Vam IN (9151, 9152)")
        Exec("INSERT INTO M_Vam (Code_M_Vam, Date_M_Vam, Code_MA, Price_M_Vam, BGN, Code_User, Code_Shobe, Level_U) VALUES (9151, '1400/01/01', 915101, 1000, 1" & U & ", (9152, '1400/01/01', 915201, 1000, 1" & U)
        ' Instalment 1 of each loan is due on 1401/01/15, inside the slips' month.
        Exec("INSERT INTO M_Vam_G (Code_G_Vam, Code_M_VAM, Price_G_Vam, Date_G_Vam) VALUES (1, 9151, 100, '1401/01/15'), (1, 9152, 100, '1401/01/15')")
        ' Each family's slip of 1401/01 points to that family's loan.
        Exec("INSERT INTO M_HG (Code_M_HG, Date_M_HG, Code_M, Price_M_HG, Code_M_Vam, BGN, Code_User, Code_Shobe, Level_U) VALUES (915101, '1401/01/01', 9151, 500, 9151, 1" & U & ", (915102, '1401/01/01', 9152, 500, 9152, 1" & U)
        Exec("INSERT INTO M_HG_DTL (Code_M_HG, Title_HG, Price) VALUES (915101, N'مستمری', 500), (915102, N'مستمری', 500)")
        Dim Pages As String = Nothing
        WhenShown(Of Frm_Prv)(Sub(P)
                                  ' When_Form waits for the printed form named Rpt_M_HG and
                                  ' records its tab titles. It is registered before print is
                                  ' clicked.
                                  ListButtonsTests.When_Form(Function(R) R.Name = "Rpt_M_HG", Sub(R) Pages = String.Join("|", R.Controls.OfType(Of TabControl).Single.TabPages.Cast(Of TabPage).Select(Function(T) T.Text)))
                                  P.cmdPrint_Click(P.cmdPrint, EventArgs.Empty)
                                  P.Close()
                              End Sub)
        Menu_Dialog(Of Frm_G_Madad)(Function(M) M.MT_M_Reprot, Sub(F)
                                                                   F.CHB_Madad.Checked = True
                                                                   F.Z_Madad.ID = 9151
                                                                   ' CmdReport_Ghabz is the slip button, run for family
                                                                   ' 9151 only.
                                                                   F.CmdReport_Click(F.CmdReport_Ghabz, EventArgs.Empty)
                                                               End Sub)
        ' The instalment tab counts one, family 9151's own instalment, not family 9152's.
        Assert.Contains("اقساط (1)", Pages)
    End Sub

    <Fact>
    Public Sub Mali_Text_ReportsBothSidesOfThePayments()
        ' The two matching payments give four rows, because each payment shows on both its debit
        ' and its credit side.
        Assert.Equal(4, Menu_Rows(Of frm_G_Mali)(Function(M) M.TS_S_Report_Maly,
                                Sub(F)
                                    F.CHB_Matn.Checked = True
                                    F.txt_Matn.Text = "پرداخت آزمون گزارش"
                                End Sub, Function(F) F.CmdReport))
    End Sub

    <Fact>
    Public Sub Paziresh_Name_ReportsTheAdmission()
        ' Only admission 9151's surname holds the phrase.
        Assert.Equal(1, Menu_Rows(Of Frm_G_Paziresh)(Function(M) M.MT_M_Reprot_Paziresh,
                                Sub(F)
                                    F.CHB_Name.Checked = True
                                    F.txt_Name.Text = "آزمون گزارش"
                                End Sub, Function(F) F.CmdReport))
    End Sub

    <Fact>
    Public Sub Class_Name_ReportsTheClass()
        Assert.Equal(1, Menu_Rows(Of Frm_G_Class)(Function(M) M.MT_M_Reprot_Class,
                                Sub(F)
                                    F.CHB_Name.Checked = True
                                    F.txt_Name.Text = "آزمون گزارش"
                                End Sub, Function(F) F.CmdReport))
    End Sub

End Class
