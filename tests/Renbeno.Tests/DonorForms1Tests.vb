Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit
Imports System.Linq

''' <summary>
''' The donors' own forms: donor, box, orphan sponsor, pledges, wreath order, goods
''' received, merge and card. Behind the licence check, each form saves its record from its fields,
''' reads it back, edits it and refuses an empty required field; the record is then deleted as
''' Frm_MSH deletes it. The rows the forms look up have codes of their own (9121...).
''' </summary>
<Collection("Database")>
Public Class DonorForms1Tests
    Implements IDisposable

    ''' <summary>
    ''' Codes of the rows the forms look up; the orphan and the donor use 912101, and the merge test
    ''' derives its two donors from Code_KH.
    ''' </summary>
    Private Const Code_HS As Long = 9121, Code_M As Long = 9121, Code_MA As Long = 912101, Code_AN As Long = 9121, Code_K As Long = 9121
    Private Const Code_KH As Long = 912101
    ''' <summary>
    ''' Shared, so the look-up rows are seeded once per run although xUnit builds a new instance for
    ''' every test.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ' Lets save and delete confirmations go through without a user; Dispose clears it after
        ' each test.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' Runs on every construction, before any form is made, so each test starts behind the
        ' licence check.
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>The record is a row of its Frm_MSH list (the list's own query, filtered to the record).</summary>
    Private Shared Sub In_List(ByVal Noe As Z_SH.Noe_SMA, ByVal Filter As String, ByVal Code As Long)
        ' Set inside the UI-thread lambda and checked afterwards, because the list form must be
        ' built on the UI thread.
        Dim Found As Boolean
        ProgramHarness.OnUI(Sub()
                                Dim L As New Frm_MSH(Noe, False, Filter)
                                Try
                                    ' The first column of each list row holds the record's code.
                                    Found = L.MSH.Rows.Any(Function(R) CLng(R(0)) = Code)
                                Finally
                                    ' In Finally so the form is released even when reading its
                                    ' rows throws.
                                    L.Dispose()
                                End Try
                            End Sub)
        ' The failure message carries ESH_Error's last message, which explains an empty list.
        Assert.True(Found, Noe.ToString & " " & Code & ": " & ESH_Error.Last_Message)
    End Sub

    ''' <summary>
    ''' A donor of the tests' own, in the user's branch (the look-up boxes filter by it), at the most open
    ''' level (4), as Z_User_Combo saves it by default.
    ''' </summary>
    Private Shared Sub Donor(ByVal Code As Long, ByVal Fame As String)
        ' Deleting first lets a rerun insert the same code without a key clash.
        Exec("Delete From K_Khayer Where Code_KH = " & Code)
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code & ", N'حسن', N'" & Fame & "', '09120000000', 1, 1, " & MdlUser.Code_Shobe & ", 4)")
    End Sub

    Private Shared Sub Seed()
        ' Closes each seed INSERT: Code_User 1, the user's branch and Level_U 0.
        Dim U As String = ", 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM S_Hesab WHERE Code_HS = " & Code_HS)
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'درآمد خیرین آزمون', 1, 1" & U)
        Exec("DELETE FROM A_T_Anbar WHERE Code_AN = " & Code_AN)
        Exec("INSERT INTO A_T_Anbar (Code_AN, Name_AN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_AN & ", N'انبار خیرین آزمون', 1" & U)
        Exec("DELETE FROM A_T_Kala WHERE Code_K = " & Code_K)
        Exec("INSERT INTO A_T_Kala (Code_K, Name_K, Price_Pish, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_K & ", N'روغن آزمون', 2000, 1" & U)
        Exec("DELETE FROM M_Madad WHERE Code_M = " & Code_M)
        ' Both the household and its members are cleared before reinserting, so reruns start
        ' clean.
        Exec("DELETE FROM M_Afrad WHERE Code_M = " & Code_M)
        Exec("INSERT INTO M_Madad (Code_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_M & ", 1" & U)
        ' Orphan Code_MA belongs to household Code_M and is marked as its head; the orphan-sponsor
        ' form looks it up.
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_MA & ", " & Code_M & ", 1, N'رضا', N'یتیم آزمون', 1, 1" & U)
        ' The test donor; with first name حسن and this family name, the card test expects "حسن
        ' آزمون".
        Donor(Code_KH, "آزمون")
    End Sub

    <Fact>
    Public Sub Khayer_Donor_SavedReadBackEditedDeleted_NoFamilyRefused()
        Dim Code As Long
        ' Code 0 opens the form for a new record, and txtCode already holds the code it will save
        ' under.
        With_Form(Function() New Frm_K_Khayer(0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.txtName.Text = "محمد"
                      ' The first save lacks a family name and must be refused; only after the
                      ' remaining fields are set does the second save return Yes.
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no family name
                      F.txtFame.Text = "نیکوکار"
                      F.txtMobile.Text = "09121112233"
                      F.CHB_IS_K.Checked = True
                      F.Z_Price_K.z_Price = 300000
                      F.Z_Hesab_K.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("محمد نیکوکار", Find("Select Name_KH + ' ' + Fame_KH From K_Khayer Where Code_KH = " & Code))
        ' Modat_K is never set on the form, so 30 must be the form's default; the birth date stays
        ' NULL.
        Assert.Equal(1L, Count("Select Count(*) From K_Khayer Where Code_KH = " & Code & " AND IS_K = 1 AND Price_K = 300000 AND Modat_K = 30 AND Code_HS_K = " & Code_HS & " AND BGN = 1 AND Date_Kh_Tavalod IS NULL"))

        ' Passing the saved code reopens the record, so the fields read back must match what was
        ' saved.
        With_Form(Function() New Frm_K_Khayer(Code),
                  Sub(F)
                      Assert.Equal("نیکوکار", F.txtFame.Text)
                      Assert.True(F.CHB_IS_K.Checked)
                      F.txtMobile.Text = "09124445566"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("09124445566", Find("Select Mobile From K_Khayer Where Code_KH = " & Code))
        In_List(Z_SH.Noe_SMA.K_Khayer, " AND Code_KH = " & Code, Code)
        ' The record is removed the way Frm_MSH removes it.
        Delete_Row("K_Khayer", "Code_KH", Code)
    End Sub

    <Fact>
    Public Sub Sandogh_Box_SavedReadBackEditedDeleted_NoDonorRefused()
        Dim Code As Long
        With_Form(Function() New Frm_K_Sandogh(0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.txtFame.Text = "صندوق مغازه"
                      F.txtSerial.Text = "4455"
                      ' The account is set before the first save, so only the missing donor can
                      ' refuse it.
                      F.Z_Hesab_K.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no donor
                      F.Z_Khayer.ID = Code_KH
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' The serial typed in txtSerial is stored as Code_SS; Modat defaults to 30 and Code_KT
        ' stays NULL.
        Assert.Equal(1L, Count("Select Count(*) From K_Sandogh Where Code_S = " & Code & " AND Code_KH = " & Code_KH & " AND Code_SS = 4455 AND Modat = 30 AND Code_KT IS NULL AND Fame_S = N'صندوق مغازه'"))

        With_Form(Function() New Frm_K_Sandogh(Code),
                  Sub(F)
                      Assert.Equal("4455", F.txtSerial.Text)
                      F.txtMobile.Text = "09351234567"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("09351234567", Find("Select Mobile From K_Sandogh Where Code_S = " & Code))
        In_List(Z_SH.Noe_SMA.K_Sandogh, " AND Code_S = " & Code, Code)
        Delete_Row("K_Sandogh", "Code_S", Code)
    End Sub

    <Fact>
    Public Sub Aytam_Sponsor_SavedReadBackEditedDeleted_NoOrphanRefused()
        Dim Code As Long
        With_Form(Function() New Frm_K_Aytam(0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Khayer.ID = Code_KH
                      F.Z_Price.z_Price = 1500000
                      F.Z_Hesab_D.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no orphan
                      F.Z_Afrad.ID = Code_MA
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1L, Count("Select Count(*) From K_Aytam Where Code_K_Aytam = " & Code & " AND Code_KH = " & Code_KH & " AND Code_MA = " & Code_MA & " AND Price_K_Aytam = 1500000 AND Modat_Aytam = 30 AND ACC_BGN = 1"))
        ' Before any receipt the next due date is the start date.
        Assert.Equal(Find("Select Date_K_Aytam_Az From K_Aytam Where Code_K_Aytam = " & Code), Find("Select dbo.DateNext_Aytam(" & Code & ")"))

        With_Form(Function() New Frm_K_Aytam(Code),
                  Sub(F)
                      ' z_Price is a Double, hence the 1500000.0.
                      Assert.Equal(1500000.0, F.Z_Price.z_Price)
                      F.Z_Price.z_Price = 2000000
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' Cast to bigint so Count's CLng reads the price as a whole number.
        Assert.Equal(2000000L, Count("Select cast(Price_K_Aytam as bigint) From K_Aytam Where Code_K_Aytam = " & Code))
        In_List(Z_SH.Noe_SMA.K_Aytam, " AND K_Aytam.Code_K_Aytam = " & Code, Code)
        Delete_Row("K_Aytam", "Code_K_Aytam", Code)
    End Sub

    <Fact>
    Public Sub Tahod_CashPledge_FromTheDonorsMenu_SavedEditedCopiedDeleted_NoAccountRefused()
        Dim Code As Long
        ' Opened from a donor with a preset text: the donor box is filled and disabled, and the
        ' text becomes Matn_K_Tahod.
        With_Form(Function() New Frm_K_Tahod(Code_KH, "تعهد ساخت مدرسه", False),
                  Sub(F)
                      Assert.False(F.Z_Khayer.Enabled)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Price.z_Price = 5000000
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no income account
                      F.Z_Hesab.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1L, Count("Select Count(*) From K_Tahod Where Code_K_Tahod = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Tahod = 5000000 AND Matn_K_Tahod = N'تعهد ساخت مدرسه' AND ACC_BGN = 1"))

        ' False reopens the record for editing and keeps its code.
        With_Form(Function() New Frm_K_Tahod(Code, False),
                  Sub(F)
                      F.Z_Price.z_Price = 6000000
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(6000000L, Count("Select cast(Price_K_Tahod as bigint) From K_Tahod Where Code_K_Tahod = " & Code))

        ' The list's copy saves a second pledge with the same terms.
        Dim Copy As Long
        ' True opens a copy: the form proposes a new code and saving it adds a second pledge with
        ' the same terms.
        With_Form(Function() New Frm_K_Tahod(Code, True),
                  Sub(F)
                      Copy = CLng(F.txtCode.Z_Val)
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.NotEqual(Code, Copy)
        Assert.Equal(6000000L, Count("Select cast(Price_K_Tahod as bigint) From K_Tahod Where Code_K_Tahod = " & Copy))
        In_List(Z_SH.Noe_SMA.K_Tahod, " AND K_Tahod.Code_K_Tahod = " & Code, Code)
        ' Both the copy and the original are removed.
        Delete_Row("K_Tahod", "Code_K_Tahod", Copy)
        Delete_Row("K_Tahod", "Code_K_Tahod", Code)
    End Sub

    <Fact>
    Public Sub Tahod_M_RecurringPledge_SavedReadBackEditedDeleted_NoCountRefused()
        Dim Code As Long
        With_Form(Function() New Frm_K_Tahod_M(0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Khayer.ID = Code_KH
                      F.Z_Price.z_Price = 200000
                      F.Z_Hesab.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no count
                      ' A count of months is the last required field; saved as Mah_Count.
                      F.txtCount.Text = "12"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1L, Count("Select Count(*) From K_Tahod_M Where Code_K_Tahod_M = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Tahod_M = 200000 AND Modat_Tahod = 30 AND Mah_Count = 12"))
        ' Read before reopening, because the form shows the next due date in lblNext.
        Dim Start As Object = Find("Select Date_K_Tahod_M_Az From K_Tahod_M Where Code_K_Tahod_M = " & Code)

        With_Form(Function() New Frm_K_Tahod_M(Code),
                  Sub(F)
                      ' Before any receipt the next due date (dbo.DateNext_Tahod_M) is the start date.
                      Assert.Contains(CStr(Start).Trim, F.lblNext.Text)
                      ' Halving the count must update the same row, not add one.
                      F.txtCount.Text = "6"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(6L, Count("Select Mah_Count From K_Tahod_M Where Code_K_Tahod_M = " & Code))
        In_List(Z_SH.Noe_SMA.K_Tahod_M, " AND K_Tahod_M.Code_K_Tahod_M = " & Code, Code)
        Delete_Row("K_Tahod_M", "Code_K_Tahod_M", Code)
    End Sub

    <Fact>
    Public Sub Tahod_H_GoodsPledge_SavedReadBackEditedDeleted_NoGoodsRefused()
        Dim Code As Long
        With_Form(Function() New Frm_K_Tahod_H(0, False),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Khayer.ID = Code_KH
                      F.txtNum.Text = "10"
                      F.Z_Hesab.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no goods
                      ' Choosing the goods fills the price from the seeded Price_Pish of 2000.
                      F.Z_Kala.ID = Code_K
                      Assert.Equal(2000.0, F.Z_Price.z_Price)                ' the goods' default price
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' The goods' name is copied into Sharh_K when saved.
        Assert.Equal(1L, Count("Select Count(*) From K_Tahod_H Where Code_K_Tahod_H = " & Code & " AND Code_K = " & Code_K & " AND Num_F = 10 AND Price_K_Tahod_H = 2000 AND Sharh_K = N'روغن آزمون'"))

        With_Form(Function() New Frm_K_Tahod_H(Code, False),
                  Sub(F)
                      F.txtNum.Text = "4"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(4L, Count("Select cast(Num_F as bigint) From K_Tahod_H Where Code_K_Tahod_H = " & Code))
        In_List(Z_SH.Noe_SMA.K_Tahod_H, " AND K_Tahod_H.Code_K_Tahod_H = " & Code, Code)
        Delete_Row("K_Tahod_H", "Code_K_Tahod_H", Code)
    End Sub

    <Fact>
    Public Sub Taj_WreathOrder_SavedReadBackEditedDeleted_NoDeceasedRefused()
        Dim Code As Long
        ' A name unique to this run, so the check that it is kept once counts only this test's
        ' rows.
        Dim Marhom As String = "مرحوم آزمون " & Now.Ticks Mod 100000
        With_Form(Function() New Frm_K_Taj(0, False),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Khayer.ID = Code_KH
                      F.Z_Price.z_Price = 800000
                      F.Z_Hesab.ID = Code_HS
                      F.txtNameTaj.Text = "خانواده آزمون"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no deceased
                      F.txtMarhom.Text = Marhom
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' The deceased's name lives in K_Taj_Marhom and is reached through Code_K_Taj_Marhom.
        Assert.Equal(Marhom, Find("Select KT.Name_K_Taj_Marhom From K_Taj Inner Join K_Taj_Marhom KT On K_Taj.Code_K_Taj_Marhom = KT.Code_K_Taj_Marhom Where Code_K_Taj = " & Code))
        Assert.Equal(1L, Count("Select Count(*) From K_Taj Where Code_K_Taj = " & Code & " AND Price_K_Taj = 800000 AND Name_Taj = N'خانواده آزمون' AND ACC_BGN = 1"))

        ' Saving the edited order must reuse the stored name rather than insert it again.
        With_Form(Function() New Frm_K_Taj(Code, False),
                  Sub(F)
                      Assert.Equal(Marhom, F.txtMarhom.Text)
                      F.Z_Price.z_Price = 900000
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(900000L, Count("Select cast(Price_K_Taj as bigint) From K_Taj Where Code_K_Taj = " & Code))
        ' The deceased's name is kept once.
        Assert.Equal(1L, Count("Select Count(*) From K_Taj_Marhom Where Name_K_Taj_Marhom = N'" & Marhom & "'"))
        In_List(Z_SH.Noe_SMA.K_Taj, " AND K_Taj.Code_K_Taj = " & Code, Code)
        Delete_Row("K_Taj", "Code_K_Taj", Code)
    End Sub

    <Fact>
    Public Sub Havale_GoodsReceived_SavedReadBackEditedDeleted_NoGoodsRefused()
        Dim Code As Long
        With_Form(Function() New Frm_K_Havale(Code_KH, "اهدای روغن", False),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Hesab.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' no goods
                      ' Warehouse, goods and quantity make one detail line; cmdAdd adds it, and
                      ' the total becomes 5 × 2000 = 10000.
                      F.Z_Anbar.ID = Code_AN
                      F.Z_Kala.ID = Code_K
                      F.txtNum.Text = "5"
                      F.cmdAdd_Click(Nothing, Nothing)
                      Assert.Equal(10000.0, F.Z_Price_Kol.z_Price)
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1L, Count("Select Count(*) From K_Havale Where Code_KA = " & Code & " AND Code_KH = " & Code_KH & " AND Price_Kol = 10000 AND Sharh_KA = N'اهدای روغن' AND ACC_BGN = 1"))
        Assert.Equal(1L, Count("Select Count(*) From K_Havale_DTL Where Code_KA = " & Code & " AND Code_AN = " & Code_AN & " AND Code_K = " & Code_K & " AND Num_F = 5 AND Price = 2000"))

        ' Reopening shows the one saved line; adding one more unit gives 10000 + 2000 = 12000 over
        ' two detail rows.
        With_Form(Function() New Frm_K_Havale(Code),
                  Sub(F)
                      Assert.Equal(1, F.DGV_DTL.Rows.Count)
                      F.Z_Anbar.ID = Code_AN
                      F.Z_Kala.ID = Code_K
                      F.txtNum.Text = "1"
                      F.cmdAdd_Click(Nothing, Nothing)
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(2L, Count("Select Count(*) From K_Havale_DTL Where Code_KA = " & Code))
        Assert.Equal(12000L, Count("Select cast(Price_Kol as bigint) From K_Havale Where Code_KA = " & Code))
        In_List(Z_SH.Noe_SMA.K_Havale, " AND K_Havale.Code_KA = " & Code, Code)
        Delete_Row("K_Havale", "Code_KA", Code)
        ' The detail rows are deleted directly, after the header.
        Exec("Delete From K_Havale_DTL Where Code_KA = " & Code)
    End Sub

    <Fact>
    Public Sub Merge_MovesEveryRecordToTheKeptDonor_ThenDeletesTheOther_SameDonorRefused()
        ' Two donors of the tests' own, 912108 and 912109, so the merge never touches the seeded
        ' donor.
        Dim Old As Long = Code_KH + 7, Kept As Long = Code_KH + 8
        Donor(Old, "تکراری")
        Donor(Kept, "اصلی")
        Exec("Delete From K_Tahod Where Code_K_Tahod = 9121999")
        ' A pledge owned by the donor to be merged away; after the merge it must belong to Kept.
        Exec("INSERT INTO K_Tahod (Code_K_Tahod, Date_K_Tahod, Code_KH, Price_K_Tahod, Code_HS, BGN, ACC_BGN, Code_User, Level_U) VALUES (9121999, '1402/01/01', " & Old & ", 1000, " & Code_HS & ", 1, 1, 1, 0)")
        With_Form(Function() New Frm_K_Merge(0),
                  Sub(F)
                      F.Z_Khayer_Old.ID = Old
                      ' The same donor on both sides must be refused.
                      F.Z_Khayer.ID = Old
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.NotEqual(DialogResult.Yes, F.DialogResult)      ' the same donor twice
                      F.Z_Khayer.ID = Kept
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.True(F.DialogResult = DialogResult.Yes, ESH_Error.Last_Message)
                  End Sub)
        Assert.Equal(Kept, Count("Select Code_KH From K_Tahod Where Code_K_Tahod = 9121999"))
        ' The merged donor is deleted and the kept one remains.
        Assert.Equal(0L, Count("Select Count(*) From K_Khayer Where Code_KH = " & Old))
        Assert.Equal(1L, Count("Select Count(*) From K_Khayer Where Code_KH = " & Kept))
        Exec("Delete From K_Tahod Where Code_K_Tahod = 9121999")
        Delete_Row("K_Khayer", "Code_KH", Kept)
    End Sub

    <Fact>
    Public Sub Kartex_ShowsTheDonorAndHisAid()
        Exec("Delete From K_Tahod Where Code_K_Tahod = 9121998")
        ' A pledge of 3000 for the seeded donor, so the card has at least one row and that sum.
        Exec("INSERT INTO K_Tahod (Code_K_Tahod, Date_K_Tahod, Code_KH, Price_K_Tahod, Code_HS, BGN, ACC_BGN, Code_User, Level_U) VALUES (9121998, '1402/01/01', " & Code_KH & ", 3000, " & Code_HS & ", 1, 1, 1, 0)")
        Dim Name As String = Nothing, Pledges As Integer = -1, Sum As Double = -1
        ' Registered before the card is opened; when it is shown, the handler reads the name, the
        ' number of pledge rows and the total, then closes it.
        ProgramHarness.WhenShown(Of Frm_K_Kartex)(Sub(F)
                                                      Name = F.lblName.Text
                                                      Pledges = F.DGV_Bedehi.Rows.Count
                                                      Sum = F.xTxtBedehi.z_Price
                                                      F.CmdExit_Click(Nothing, Nothing)
                                                  End Sub)
        ' The card is opened on the UI thread, which fires the handler above.
        ProgramHarness.OnUI(Sub() MDL_Khayerin.Show_Kartex_K(Code_KH))
        Assert.Contains("حسن آزمون", Name)
        ' At least, not exactly, since the donor may have other pledges from earlier runs or
        ' tests.
        Assert.True(Pledges >= 1)
        Assert.True(Sum >= 3000)
        Exec("Delete From K_Tahod Where Code_K_Tahod = 9121998")
    End Sub
End Class
