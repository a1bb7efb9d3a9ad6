Imports System.Linq
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The donors' screens of the first commit, opened as the user opens them: the
''' main menu's item (or MDL_Form_Load / MDL_Form_SMA where the program opens them so), filled and saved,
''' and the rows they wrote read back; the donor report forms show the records the test made. The rows
''' the screens look up (donors, an account, a cash box, a collector) have codes of their own (9181...).
''' </summary>
<Collection("Database")>
Public Class DonorScreensTests
    Implements IDisposable

    ''' <summary>
    ''' The screens' donor is 918101, and the account, cash box and collector share the code 9181.
    ''' The report tests use donor 918103, which Seed gives one record of each kind.
    ''' </summary>
    Private Const Code_KH As Long = 918101, Code_HS As Long = 9181, Code_SN As Long = 9181, Code_KT As Long = 9181
    ''' <summary>
    ''' Shared, so Seed runs once for the whole class even though xUnit builds a new instance for
    ''' each test. Its rows persist between tests.
    ''' </summary>
    Private Shared Seeded As Boolean

    ''' <summary>
    ''' AutoAnswer is set before the program starts, so questions asked during startup are answered
    ''' too.
    ''' </summary>
    Public Sub New()
        ' Yes to every question but "print the receipt?".
        ESH_Error.AutoAnswer = Function(m) If(m.Contains("چاپ"), DialogResult.No, DialogResult.Yes)
        ' Emptied so that a failure in Saved reports only what this test was told.
        ESH_Error.Last_Message = ""
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Clears and writes every row the screens and reports look up. Records that refer to donors go
    ''' before the donors they refer to.
    ''' </summary>
    Private Shared Sub Seed()
        ' U closes each VALUES list with BGN 1, user 1, the current branch and Level_U 0. For
        ' branch 5 it reads ", 1, 1, 5, 0)".
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM S_Hesab WHERE Code_HS = " & Code_HS)
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'درآمد خیرین صفحه', 1" & U)
        Exec("DELETE FROM S_Sandogh WHERE Code_SN = " & Code_SN)
        Exec("INSERT INTO S_Sandogh (Code_SN, Name_SN, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_SN & ", N'صندوق خیرین صفحه', " & Code_HS & U)
        Exec("DELETE FROM S_Tahsildar WHERE Code_KT = " & Code_KT)
        Exec("INSERT INTO S_Tahsildar (Code_KT, Name_KT, Fame_KT, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KT & ", N'رضا', N'تحصیلدار صفحه', '09120009181'" & U)
        ' The donor records of 918101 to 918109 are deleted before the donors themselves, at the
        ' next step.
        For Each T As String In {"K_Naghd", "K_Ghabz", "K_Zebh", "K_Other", "K_Sandogh", "K_Aytam", "K_Tahod", "K_Tahod_M", "K_Taj"}
            Exec("DELETE FROM " & T & " WHERE Code_KH BETWEEN 918101 AND 918109")
        Next
        Exec("DELETE FROM K_Khayer WHERE Code_KH BETWEEN 918101 AND 918109")
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, Date_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH & ", N'حسین', N'صفحه خیرین', '09120009181', '1400/01/01'" & U)
        ' The reports' donor 918103: one record of each kind the donor reports list, all coded 918103.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, Date_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103, N'علی', N'گزارش صفحه', '09120009183', '1400/01/01'" & U)
        ' D supplies the date, donor 918103, price 1000 and account after each record's code. Each
        ' insert below then adds its own extra columns before U; K_Zebh, for example, adds ", 1,
        ' 1" for Vazn and Num_Zebh.
        Dim D As String = ", '1402/01/01', 918103, 1000, " & Code_HS
        ' The slip's detail rows are removed before the slip.
        Exec("DELETE FROM K_Havale_DTL WHERE Code_KA = 918103")
        Exec("DELETE FROM K_Havale WHERE Code_KA = 918103")
        Exec("DELETE FROM K_Takhlie WHERE Code_Takhlie = 918103")
        ' Item 9181 is the goods that the detail row of slip 918103 refers to.
        Exec("DELETE FROM A_T_Kala WHERE Code_K = 9181")
        Exec("INSERT INTO A_T_Kala (Code_K, Name_K, BGN) VALUES (9181, N'برنج صفحه', 1)")
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Code_KH, Price_K_Naghd, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & U)
        Exec("INSERT INTO K_Havale (Code_KA, Date_KA, Code_KH, Price_Kol, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & U)
        Exec("INSERT INTO K_Havale_DTL (Code_KA, Code_K, Num_F, Zarib, Price) VALUES (918103, 9181, 1, 1, 1000)")
        Exec("INSERT INTO K_Tahod (Code_K_Tahod, Date_K_Tahod, Code_KH, Price_K_Tahod, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & U)
        Exec("INSERT INTO K_Tahod_M (Code_K_Tahod_M, Date_K_Tahod_M_Az, Code_KH, Price_K_Tahod_M, Code_HS, Date_K_Tahod_M_Ta, Modat_Tahod, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & ", '1409/01/01', 30" & U)
        Exec("INSERT INTO K_Ghabz (Code_K_Ghabz, Date_K_Ghabz, Code_KH, Price, Code_HS, Noe_Ghabz, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & ", 25" & U)
        Exec("INSERT INTO K_Taj (Code_K_Taj, Date_K_Taj, Code_KH, Price_K_Taj, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & U)
        Exec("INSERT INTO K_Zebh (Code_K_Zebh, Date_K_Zebh, Code_KH, Price_K_Zebh, Code_HS, Vazn, Num_Zebh, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & ", 1, 1" & U)
        ' Box 918103 belongs to donor 918103. Emptying 918103 is tied to it through Code_S, and
        ' that box and emptying are what the box reports find.
        Exec("INSERT INTO K_Sandogh (Code_S, Date_S, Code_KH, Modat, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103, '1401/01/01', 918103, 30, " & Code_HS & U)
        Exec("INSERT INTO K_Takhlie (Code_Takhlie, Date_Takhlie, Code_S, Price_Takhlie, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103, '1402/01/01', 918103, 1000" & U)
        ' Members go before their family. Member 918101 of family 9181 is the orphan whom donor
        ' 918103 sponsors for 30 days in the K_Aytam row.
        Exec("DELETE FROM M_Afrad WHERE Code_M = 9181")
        Exec("DELETE FROM M_Madad WHERE Code_M = 9181")
        Exec("INSERT INTO M_Madad (Code_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (9181" & U)
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (918101, 9181, 1, N'زهرا', N'یتیم صفحه', 1" & U)
        Exec("INSERT INTO K_Aytam (Code_K_Aytam, Date_K_Aytam_Az, Code_KH, Price_K_Aytam, Code_HS_D, Code_MA, Modat_Aytam, BGN, Code_User, Code_Shobe, Level_U) VALUES (918103" & D & ", 918101, 30" & U)
    End Sub

    ''' <summary>One row answers "From ...", or the test fails with what the user was told.</summary>
    Private Shared Sub Saved(ByVal From_Where As String)
        ' A failure shows the last message the program gave, followed by any errors caught on the
        ' UI thread, joined with " | ".
        Assert.True(Count("Select Count(*) From " & From_Where) = 1, "not saved: " & ESH_Error.Last_Message & String.Join(" | ", ProgramHarness.UI_Errors.Select(Function(E) E.ToString)))
    End Sub

    <Fact>
    Public Sub Naghd_FromTheMenu_SavesTheCashAid()
        Dim Code As Long
        ' Fill_And_Save only registers the filling and the save; the form opens at the menu click
        ' below.
        Fill_And_Save(Of Frm_K_Naghd)(Sub(F)
                                          Code = CLng(F.txtCode.Z_Val)
                                          F.Z_Khayer.ID = Code_KH
                                          F.Z_Price.z_Price = 250000
                                          F.Z_Hesab.ID = Code_HS
                                          F.Z_Sandogh.ID = Code_SN
                                          F.txtMatn.Text = "کمک نقدی صفحه"
                                      End Sub)
        Menu_Click(Function(M) M.MT_K_Naghd)
        ' The test never chooses a payment method, so Noe_Pardakht 0 is what the form writes by
        ' itself. Noe_Naghd must mark the record as a plain cash aid.
        Saved("K_Naghd Where Code_K_Naghd = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Naghd = 250000 AND Noe_Pardakht = 0 AND Code_SN = " & Code_SN & " AND Noe_Naghd = " & CInt(Z_SH.Noe_SMA.K_Naghd))
    End Sub

    <Fact>
    Public Sub Naghd_AChequePartlyUsed_ShowsWhatIsLeftOfIt()
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd = 918107")
        ' The cheque is worth 8,000,000 and this record has already used 3,000,000 of it, with the
        ' same payment method 3 that the form is set to.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Code_KH, Price_K_Naghd, Code_HS, Noe_Pardakht, Code_SN, Code_Fish, Price_Check, BGN, Code_User, Code_Shobe, Level_U) VALUES (918107, '1402/01/01', " & Code_KH & ", 3000000, " & Code_HS & ", 3, " & Code_SN & ", '918107', 8000000, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        With_Form(Function() New Frm_K_Naghd(),
                  Sub(F)
                      F.txtCheck.Text = "918107"
                      F.CMB_Shive.SelectedIndex = 3
                      ' The remainder shown is 8,000,000 − 3,000,000 = 5,000,000.
                      Assert.Equal(5000000.0, F.Z_Price3.z_Price)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Naghd_NextToAReceiptWithoutABill_LeavesTheOthersBillSettled()
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd IN (918108, 918109)")
        Exec("DELETE FROM KD_Ghabz WHERE Code_KD_Ghabz = 918108")
        ' The printed bill 918108 is already settled (BGN 3), with the receipt next to it pointing
        ' at it.
        Exec("INSERT INTO KD_Ghabz (Code_KD_Ghabz, SN_KD_Ghabz, Code_KT, Date_KD_Tahvil, BGN, Code_User, Code_Shobe, Level_U) VALUES (918108, 918108, " & Code_KT & ", '1402/01/01', 3, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' Receipt 918108 is tied to the printed bill 918108; the next receipt, 918109, to none.
        Dim V As String = ", 0, " & CInt(Z_SH.Noe_SMA.K_Naghd) & ", 0, 1, '1402/01/01', " & Code_KH & ", 1000, " & Code_HS & ", " & Code_SN & ", N'قبض صفحه', 1, 1, " & MdlUser.Code_Shobe & ", 0, 1, "
        ' Both receipts share V and differ only in the last column: 918108 points at bill 918108,
        ' and 918109 at none.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Code_Ghabz, Noe_Naghd, Noe_Pardakht, Code_SL_Monasebat, Date_K_Naghd, Code_KH, Price_K_Naghd, Code_HS, Code_SN, Matn_K_Naghd, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN, Code_KD_Ghabz) VALUES (918108" & V & "918108), (918109" & V & "NULL)")
        With_Form(Function() New Frm_K_Naghd(918108),
                  Sub(F)
                      ' Moving to the next record must load 918109 before the save. The save must
                      ' not clear the bill of the record shown before it.
                      F.Cmd_Next.PerformClick()
                      Assert.Equal("918109", F.txtCode.Text)
                      F.IS_Ghabz.Checked = False
                      F.CmdSave_Click(F.CmdSave, EventArgs.Empty)
                  End Sub)
        Saved("K_Naghd Where Code_K_Naghd = 918109 AND Code_KD_Ghabz IS NULL")
        ' The bill of the earlier receipt must stay settled.
        Saved("KD_Ghabz Where Code_KD_Ghabz = 918108 AND BGN = 3")
    End Sub

    <Fact>
    Public Sub Zebh_FromTheMenu_SavesTheOrderAndSettlesItInCash()
        Dim Code As Long
        ' Handlers run in this order: the order form saves, the receipt form it opens for settling
        ' is filled, and the menu click starts the chain.
        ProgramHarness.WhenShown(Of Frm_K_Zebh)(Sub(F)
                                                    Code = CLng(F.txtCode.Z_Val)
                                                    F.Z_Khayer.ID = Code_KH
                                                    F.Z_Hesab.ID = Code_HS
                                                    F.txtNum.Text = "2"
                                                    F.txtVazn.Text = "40"
                                                    F.Z_Price.z_Price = 9000000
                                                    F.txtNiat.Text = "سلامتی"
                                                    ' Passing cmdTasvie as the sender is what makes the
                                                    ' save also settle the order. The test expects a
                                                    ' cash receipt for the same price afterwards.
                                                    F.CmdSave_Click(F.cmdTasvie, EventArgs.Empty)
                                                    If F.Visible Then F.Close()
                                                End Sub)
        ' The settling receipt opens on the order, with the donor and the debt locked.
        Fill_And_Save(Of Frm_K_Naghd)(Sub(F)
                                          Assert.False(F.Z_Khayer.Enabled)
                                          F.Z_Sandogh.ID = Code_SN
                                      End Sub)
        ' Opening the order form from its menu item sets the chain off.
        Menu_Click(Function(M) M.Mt_K_Zebh)
        Saved("K_Zebh Where Code_K_Zebh = " & Code & " AND Code_KH = " & Code_KH & " AND Num_Zebh = 2 AND Price_K_Zebh = 9000000 AND Niat = N'سلامتی'")
        ' The settling receipt is linked to the order through Code_K_Zebh, for the full price of
        ' 9,000,000.
        Saved("K_Naghd Where Code_K_Zebh = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Naghd = 9000000 AND Noe_Naghd = " & CInt(Z_SH.Noe_SMA.K_Zebh))
    End Sub

    <Fact>
    Public Sub Other_FromTheMenu_SavesTheMiscDonation()
        Dim Code As Long
        Fill_And_Save(Of Frm_K_Other)(Sub(F)
                                          Code = CLng(F.txtCode.Z_Val)
                                          F.Z_Khayer.ID = Code_KH
                                          ' Each box is ticked before the value that follows it is
                                          ' set. The assertion expects both the price and the
                                          ' collector to be saved.
                                          F.Checkbox1.Checked = True
                                          F.Z_Price.z_Price = 70000
                                          F.Checkbox2.Checked = True
                                          F.Z_Tahsildar.ID = Code_KT
                                          F.Z_Hesab.ID = Code_HS
                                          F.txtMatn.Text = "کتاب"
                                      End Sub)
        Menu_Click(Function(M) M.Mt_K_Other)
        Saved("K_Other Where Code_K_Other = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Other = 70000 AND Code_KT = " & Code_KT & " AND Matn_K_Other = N'کتاب'")
    End Sub

    ''' <summary>Once Frm_G_Khayer shows as a filter, chooses the donors From..To by code and returns.</summary>
    Private Shared Sub Donor_Filter(ByVal Code_1 As Long, ByVal Code_2 As Long)
        ProgramHarness.WhenShown(Of Frm_G_Khayer)(Sub(G)
                                                      G.CHB_Code_KH.Checked = True
                                                      G.txt_Code_KH1.Text = Code_1.ToString
                                                      G.txt_Code_KH2.Text = Code_2.ToString
                                                      G.CmdReport_Click(G.CmdReport, EventArgs.Empty)
                                                  End Sub)
    End Sub

    <Fact>
    Public Sub G_Sodor_FromTheMenu_IssuesTheMonthlyReceiptOfTheFilteredDonor()
        ' Donor 918102 pays 100,000 every 30 days to account 9181. That should yield one monthly
        ' receipt of 100,000 (Noe_Ghabz 25).
        Exec("DELETE FROM K_Ghabz WHERE Code_KH = 918102")
        Exec("DELETE FROM K_Khayer WHERE Code_KH = 918102")
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, IS_K, Price_K, Modat_K, Code_HS_K, Date_KM, BGN, Code_User, Code_Shobe, Level_U) VALUES (918102, N'مریم', N'مشارکت صفحه', 1, 100000, 30, " & Code_HS & ", '1400/01/01', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Dim Rows As Integer = -1
        Donor_Filter(918102, 918102)
        ProgramHarness.WhenShown(Of Frm_K_G_Sodor)(Sub(F)
                                                       F.Cmd_Filter.PerformClick()
                                                       ' After filtering, the field must read "1", matching
                                                       ' the single donor chosen.
                                                       Assert.Equal("1", F.txtFilter.Text)
                                                       F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                       If F.Visible Then F.Close()
                                                   End Sub)
        ProgramHarness.WhenShown(Of Frm_S_Pr)(Sub(P)
                                                  ' The preview's row count is kept, so the assertion
                                                  ' checks that exactly one donor is due.
                                                  Rows = P.MSH.RowCount
                                                  P.CmdSave_Click(P.CmdSave, EventArgs.Empty)
                                                  If P.Visible Then P.Close()
                                              End Sub)
        Fill_And_Save(Of Frm_K_G_Sodor_Dtl)(Sub(D)
                                                D.Z_Tahsildar.ID = Code_KT
                                                D.txtMatn.Text = "قبض ماهانه صفحه"
                                            End Sub)
        ' The chain runs donor filter, issue form, preview and detail form, all started from the
        ' receipts menu item.
        Menu_Click(Function(M) M.MT_K_Ghabz)
        Assert.Equal(1, Rows)
        Saved("K_Ghabz Where Code_KH = 918102 AND Price = 100000 AND Noe_Ghabz = 25 AND BGN = 1 AND Code_KT = " & Code_KT & " AND Code_HS = " & Code_HS & " AND Babat = N'قبض ماهانه صفحه'")
    End Sub

    <Fact>
    Public Sub G_Sodor_APledgeOnTheLastDayOfA31DayMonth_GetsItsReceipt()
        Exec("DELETE FROM K_Ghabz WHERE Code_KH = 918107")
        Exec("DELETE FROM K_Tahod WHERE Code_KH = 918107")
        Exec("DELETE FROM K_Khayer WHERE Code_KH = 918107")
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (918107, N'سارا', N'روز آخر صفحه', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' The pledge is dated the 31st of the first month of 1402. The issue form below is set to
        ' that year and to the first month.
        Exec("INSERT INTO K_Tahod (Code_K_Tahod, Date_K_Tahod, Code_KH, Price_K_Tahod, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (918107, '1402/01/31', 918107, 300000, " & Code_HS & ", 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Donor_Filter(918107, 918107)
        ProgramHarness.WhenShown(Of Frm_K_G_Sodor)(Sub(F)
                                                       F.CMB_List.SelectedIndex = 0
                                                       F.CHB_SUM_Ghabz.Checked = False
                                                       ' Only pledges are summed, not participation
                                                       ' receipts. The receipt is therefore expected as a
                                                       ' pledge receipt (Noe_Ghabz 19) for the full
                                                       ' 300,000.
                                                       F.CHB_SUM_Tahod.Checked = True
                                                       F.txtSal.Text = "1402"
                                                       F.CMB_Mah.SelectedIndex = 0
                                                       F.Cmd_Filter.PerformClick()
                                                       F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                       If F.Visible Then F.Close()
                                                   End Sub)
        ProgramHarness.WhenShown(Of Frm_S_Pr)(Sub(P)
                                                  P.CmdSave_Click(P.CmdSave, EventArgs.Empty)
                                                  If P.Visible Then P.Close()
                                              End Sub)
        Fill_And_Save(Of Frm_K_G_Sodor_Dtl)(Sub(D) D.Z_Tahsildar.ID = Code_KT)
        Menu_Click(Function(M) M.MT_K_Ghabz)
        Saved("K_Ghabz Where Code_K_Tahod = 918107 AND Code_KH = 918107 AND Price = 300000 AND Noe_Ghabz = 19")
    End Sub

    ''' <summary>
    ''' Runs a report as the user runs it and returns the rows its Frm_Prv shows: Open (a menu click) opens
    ''' the hub; when it is the donors' report (Frm_G_Khayer), its donor code range is set to 918103 and
    ''' Button is clicked; the report form T then gets Steps and its Report button (CmdReport) is clicked.
    ''' </summary>
    Private Shared Function Report_Rows(Of T As Form)(ByVal Open As Func(Of MdiMainForm, ToolStripItem), ByVal Button As Func(Of Frm_G_Khayer, Control), ByVal Steps As Action(Of T), Optional ByVal Report As String = "CmdReport") As Integer
        ' N stays -1 if the preview never opens, which makes every caller's assertion fail.
        Dim N As Integer = -1
        ' The handlers are registered from the end of the chain back to its start: preview, report
        ' form, then hub. The menu click at the end sets the chain off.
        ProgramHarness.WhenShown(Of Frm_Prv)(Sub(P)
                                                 N = P.MSH.RowCount
                                                 P.Close()
                                             End Sub)
        ProgramHarness.WhenShown(Of T)(Sub(F)
                                           Steps(F)
                                           ' T is known only as a Form, so CmdReport_Click is
                                           ' called late-bound. Its sender is the control named
                                           ' Report, searched for among nested controls; if none
                                           ' is found, indexing the empty result throws.
                                           CallByName(F, "CmdReport_Click", CallType.Method, F.Controls.Find(Report, True)(0), EventArgs.Empty)
                                           If F.Visible Then F.Close()
                                       End Sub)
        ' A Nothing Button skips the donors' hub, and the menu item then opens T directly.
        If Button IsNot Nothing Then
            ProgramHarness.WhenShown(Of Frm_G_Khayer)(Sub(G)
                                                          G.CHB_Code_KH.Checked = True
                                                          G.txt_Code_KH1.Text = "918103"
                                                          G.txt_Code_KH2.Text = "918103"
                                                          G.CmdReport_Click(Button(G), EventArgs.Empty)
                                                          If G.Visible Then G.Close()
                                                      End Sub)
        End If
        Menu_Click(Open)
        Return N
    End Function

    Private Shared Function From_Hub(Of T As Form)(ByVal Button As Func(Of Frm_G_Khayer, Control), Optional ByVal Steps As Action(Of T) = Nothing) As Integer
        ' An empty action stands in when no steps are given, and every call goes through the
        ' donors' report menu item.
        Return Report_Rows(Of T)(Function(M) M.Mt_K_Report, Button, If(Steps, Sub(F)
                                                                                End Sub))
    End Function

    <Fact>
    Public Sub DonorHub_EachAidReportShowsTheDonorsRecords()
        ' Aids (cash, goods, box emptying) and debts (pledge, wreath, qurbani, receipt) of the donor.
        Assert.Equal(Count("Select Count(*) From V_K_Komak Where Code_KH = 918103") + Count("Select Count(*) From V_K_Bedehi Where Code_KH = 918103"), CLng(From_Hub(Of Frm_G_Komak)(Function(G) G.CmdReport_Komak)))
        ' Seed made exactly one record of each of these kinds for donor 918103, so each report
        ' shows one row.
        Assert.Equal(1, From_Hub(Of Frm_G_Naghd)(Function(G) G.CmdReport_Naghd))
        Assert.Equal(1, From_Hub(Of Frm_G_Havale)(Function(G) G.CmdReport_Havale))
        Assert.Equal(1, From_Hub(Of Frm_G_Tahod)(Function(G) G.CmdReport_Tahod))
        Assert.Equal(1, From_Hub(Of Frm_G_Tahod_M)(Function(G) G.CmdReport_Tahod_M))
        Assert.Equal(1, From_Hub(Of Frm_G_K_Ghabz)(Function(G) G.CmdReport_Ghabz))
        Assert.Equal(1, From_Hub(Of Frm_G_K_Taj)(Function(G) G.CmdReport_Taj))
        Assert.Equal(1, From_Hub(Of Frm_G_K_Zebh)(Function(G) G.CmdReport_Zebh))
    End Sub

    <Fact>
    Public Sub Sandogh_ReportsTheBoxAndItsEmptyings()
        ' Chooses box 918103 by its code range. The action is reused by both reports below.
        Dim Box As Action(Of Frm_G_Sandogh) = Sub(F)
                                                  F.CHB_Code_CC.Checked = True
                                                  F.txtCC1.Text = "918103"
                                                  F.txtCC2.Text = "918103"
                                              End Sub
        Assert.Equal(1, Report_Rows(Function(M) M.Mt_S_Report, Nothing, Box))
        ' Box report's second button opens the emptyings report, which must list emptying 918103
        ' of that box.
        ProgramHarness.WhenShown(Of Frm_G_Sandogh)(Sub(F)
                                                       Box(F)
                                                       F.CmdReport_Click(F.CmdReport_Komak, EventArgs.Empty)
                                                       If F.Visible Then F.Close()
                                                   End Sub)
        ' The emptyings report needs no steps of its own, because the box was already chosen in
        ' Frm_G_Sandogh.
        Assert.Equal(1, Report_Rows(Of Frm_G_Takhlie)(Function(M) M.Mt_S_Report, Nothing, Sub(F)
                                                                          End Sub))
    End Sub

    <Fact>
    Public Sub Aytam_ReportsTheSponsorship()
        ' The sponsorship report, limited to donor 918103, must show the single K_Aytam row from
        ' Seed.
        Assert.Equal(1, Report_Rows(Of Frm_G_Aytam)(Function(M) M.Mt_Report_K_Aytam, Nothing, Sub(F)
                                                                                            F.CHB_Contact.Checked = True
                                                                                            F.txtCode1.Text = "918103"
                                                                                            F.txtCode2.Text = "918103"
                                                                                        End Sub))
    End Sub

    <Fact>
    Public Sub G_Vosol_FromTheMenu_CollectsTheFilteredDonorsReceiptInCash()
        Exec("DELETE FROM K_Naghd WHERE Code_KH = 918104")
        Exec("DELETE FROM K_Ghabz WHERE Code_KH = 918104")
        Exec("DELETE FROM K_Khayer WHERE Code_KH = 918104")
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (918104, N'رضا', N'وصول صفحه', '09120009184', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' An uncollected receipt of 50,000 for donor 918104 with collector 9181; it must be the
        ' only row listed.
        Exec("INSERT INTO K_Ghabz (Code_K_Ghabz, Date_K_Ghabz, Code_KH, Code_KT, Code_HS, Price, Noe_Ghabz, BGN, Code_User, Code_Shobe, Level_U) VALUES (918104, '1402/01/01', 918104, " & Code_KT & ", " & Code_HS & ", 50000, 25, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Dim Rows As Integer = -1
        Donor_Filter(918104, 918104)
        ProgramHarness.WhenShown(Of Frm_K_G_Vosol)(Sub(F)
                                                       F.Cmd_Filter.PerformClick()
                                                       F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                       If F.Visible Then F.Close()
                                                   End Sub)
        ' The receipt is checked in the list and collected in cash; the bulk SMS form that follows is closed.
        ProgramHarness.WhenShown(Of Frm_S_Pr)(Sub(P)
                                                  Rows = P.MSH.RowCount
                                                  ' Column 0 is the check box of each row. Every
                                                  ' listed row is ticked before the cash collection.
                                                  For Each R As DataRow In P.MSH.Rows
                                                      R(0) = True
                                                  Next
                                                  P.cmdNaghd.PerformClick()
                                                  P.Close()
                                              End Sub)
        ' The cash form opened for the receipt only needs the cash box; the donor, price and
        ' collector are expected to come from the receipt.
        Fill_And_Save(Of Frm_K_Naghd)(Sub(F) F.Z_Sandogh.ID = Code_SN)
        ProgramHarness.WhenShown(Of ESH.SMS.frm_SMS_All)(Sub(S) S.Close())
        Menu_Click(Function(M) M.MT_K_Vosol)
        Assert.Equal(1, Rows)
        ' Collecting marks the receipt as paid (BGN 9), with a collection date.
        Saved("K_Ghabz Where Code_K_Ghabz = 918104 AND BGN = 9 AND Date_K_Ghabz_V IS NOT NULL")
        ' The cash record is linked back through Code_K_Ghabz and carries the receipt's price and
        ' collector.
        Saved("K_Naghd Where Code_K_Ghabz = 918104 AND Code_KH = 918104 AND Price_K_Naghd = 50000 AND Code_KT = " & Code_KT & " AND Code_SN = " & Code_SN & " AND Noe_Naghd = " & CInt(Z_SH.Noe_SMA.K_Ghabz))
    End Sub

    <Fact>
    Public Sub G_Ghabz_EditedFromTheCollectionList_SavesTheReceipt()
        Exec("DELETE FROM K_Ghabz WHERE Code_KH = 918106")
        Exec("DELETE FROM K_Khayer WHERE Code_KH = 918106")
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (918106, N'سارا', N'ویرایش قبض', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Exec("INSERT INTO K_Ghabz (Code_K_Ghabz, Date_K_Ghabz, Code_KH, Code_KT, Code_HS, Price, Babat, Noe_Ghabz, BGN, Code_User, Code_Shobe, Level_U) VALUES (918106, '1402/01/01', 918106, " & Code_KT & ", " & Code_HS & ", 50000, N'مشارکت', 25, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Donor_Filter(918106, 918106)
        ProgramHarness.WhenShown(Of Frm_K_G_Vosol)(Sub(F)
                                                       F.Cmd_Filter.PerformClick()
                                                       F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                       If F.Visible Then F.Close()
                                                   End Sub)
        ' The list's save button edits the receipt of the current row.
        ProgramHarness.WhenShown(Of Frm_S_Pr)(Sub(P)
                                                  ' Save button of the list edits the receipt of the
                                                  ' row that is current when the list opens.
                                                  P.CmdSave_Click(P.CmdSave, EventArgs.Empty)
                                                  P.Close()
                                              End Sub)
        Fill_And_Save(Of Frm_K_G_Ghabz)(Sub(F)
                                            ' The edit form must open with the receipt's price,
                                            ' 50,000, before the test changes it to 70,000.
                                            Assert.Equal(50000.0, F.Z_Price1.z_Price)
                                            F.Z_Price1.z_Price = 70000
                                            F.txtMatn.Text = "مشارکت ویرایش شده"
                                        End Sub)
        Menu_Click(Function(M) M.MT_K_Vosol)
        ' Editing must keep the receipt uncollected (BGN 1) and its donor, with the new price and
        ' text.
        Saved("K_Ghabz Where Code_K_Ghabz = 918106 AND Price = 70000 AND Babat = N'مشارکت ویرایش شده' AND Code_KH = 918106 AND BGN = 1")
    End Sub

    <Fact>
    Public Sub KD_Tasvie_FromTheListOfPrintedReceipts_SettlesTheReceipt()
        Exec("DELETE FROM KD_Ghabz WHERE Code_KD_Ghabz = 918105")
        ' The printed receipt starts as handed to the collector (BGN 2), which should place it in
        ' the list of printed receipts.
        Exec("INSERT INTO KD_Ghabz (Code_KD_Ghabz, SN_KD_Ghabz, Code_KT, Date_KD_Tahvil, Matn_KD_Tahvil, BGN, Code_User, Code_Shobe, Level_U) VALUES (918105, 918105, " & Code_KT & ", '1402/01/01', N'تحویل صفحه', 2, 1, " & MdlUser.Code_Shobe & ", 0)")
        Fill_And_Save(Of Frm_KD_Tasvie)(Sub(F)
                                            Assert.Equal("918105", F.txt_Code.Text)
                                            F.Z_Date2.Text = "1402/02/15"
                                            F.Z_Price.z_Price = 30000
                                            F.txtMatn.Text = "تسویه صفحه"
                                        End Sub)
        ' The list must contain the receipt before SMN(918105) opens its settlement form, which
        ' the handler above checks by its code.
        Menu_Click(Function(M) M.Mt_KD_Ghabz, Sub(L)
                                                  Assert.True(L.MSH.Rows.Any(Function(R) CLng(R(0)) = 918105), "the receipt is not in its list")
                                                  L.SMN(918105)
                                              End Sub)
        ' Settlement sets BGN 3 and records the price, text and date entered.
        Saved("KD_Ghabz Where Code_KD_Ghabz = 918105 AND BGN = 3 AND Price_KD_Ghabz = 30000 AND Matn_KD_Tasvie = N'تسویه صفحه' AND Date_KD_Tasvie = '1402/02/15'")
    End Sub

    <Fact>
    Public Sub Komaks_DonationHub_OpensTheCashAidOfItsDonor()
        ' The hub's cash button opens the cash form for the hub's donor, which must arrive locked.
        ProgramHarness.WhenShown(Of Frm_K_Komaks)(Sub(H)
                                                      H.Cmd_Naghd.PerformClick()
                                                      If H.Visible Then H.Close()
                                                  End Sub)
        Dim Code As Long
        Fill_And_Save(Of Frm_K_Naghd)(Sub(F)
                                          Assert.False(F.Z_Khayer.Enabled)
                                          Code = CLng(F.txtCode.Z_Val)
                                          F.Z_Price.z_Price = 120000
                                          F.Z_Hesab.ID = Code_HS
                                          F.Z_Sandogh.ID = Code_SN
                                      End Sub)
        ' Opens the hub for donor 918101 through MDL_Form_Load. The text passed in is expected to
        ' become the cash record's description.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Renbeno.My.MyProject.Forms.MdiMainForm, New Frm_K_Komaks(Code_KH, "کمک از میز خیرین"), True, True))
        Saved("K_Naghd Where Code_K_Naghd = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Naghd = 120000 AND Matn_K_Naghd = N'کمک از میز خیرین'")
    End Sub

    <Fact>
    Public Sub Sanad_FromTheMenu_ArchivesTheChosenCashAids()
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd = 918106")
        ' Cash aid 918106 starts unarchived (ACC_BGN 1) and is the only code in the chosen range.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Code_KH, Price_K_Naghd, Code_HS, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES (918106, '1402/01/01', " & Code_KH & ", 1000, " & Code_HS & ", 1, 1, " & MdlUser.Code_Shobe & ", 0, 1)")
        ProgramHarness.WhenShown(Of Frm_K_Sanad)(Sub(F)
                                                     F.CHB_Code.Checked = True
                                                     F.txtCode1.Text = "918106"
                                                     F.txtCode2.Text = "918106"
                                                     F.CB_Naghd.Checked = True
                                                     ' Sending Cmd_BGN as the sender runs the archiving
                                                     ' action instead of a report.
                                                     F.CmdReport_Click(F.Cmd_BGN, EventArgs.Empty)
                                                     If F.Visible Then F.Close()
                                                 End Sub)
        Menu_Click(Function(M) M.Mt_K_Sanad)
        Saved("K_Naghd Where Code_K_Naghd = 918106 AND ACC_BGN = 2")
        ' The seeded cash aid 918103 lies outside the range and must still read ACC_BGN 1.
        Saved("K_Naghd Where Code_K_Naghd = 918103 AND ACC_BGN = 1")
    End Sub
End Class
