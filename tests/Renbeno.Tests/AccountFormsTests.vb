Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The forms of accounts, calls and settings, behind the licence check: each saves what it
''' is for and the test reads the rows back; a form that a main-menu item (or its list) opens is opened
''' so. The rows they look up (accounts, a cash box, a bank with a cheque book, a donor, list items,
''' areas, a conference) have codes of their own (9141...).
''' </summary>
<Collection("Database")>
Public Class AccountFormsTests
    Implements IDisposable

    ''' <summary>
    ''' Several constants share the value 9141, and several share 914101. They can do so because
    ''' each one keys a different table. The accounts need two codes because the accounting tests
    ''' post to both a debit side and a credit side.
    ''' </summary>
    Private Const Code_HS As Long = 9141, Code_HS2 As Long = 9142, Code_SN As Long = 9141, Code_Bank As Long = 9141, Code_KH As Long = 9141
    Private Const Code_Daste As Long = 9141, Code_Leaf As Long = 914101, Code_KHDS As Long = 9141, Code_H As Long = 9141
    Private Const SL_BGN As Long = 914101, SL_Noe As Long = 914102, SL_Elat As Long = 914103, SL_Natije As Long = 914104
    Private Const ADD_Az As Long = 914101, ADD_Ta As Long = 914102
    ''' <summary>
    ''' The seeded donor's mobile number. It comes back in the call form's phone box and in R_Tamas.
    ''' It is also the only donor data given to the incoming-call form, which must find the donor
    ''' from it.
    ''' </summary>
    Private Const Tel_KH As String = "09120009141"
    ''' <summary>
    ''' Shared across instances, so Seed runs once per test run even though the constructor runs
    ''' before every test. The tests then share these rows, so a test that depends on a field it or
    ''' another test changes sets that field itself first.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ' Every message passed to the answer hook gets DialogResult.Yes. Dispose puts Nothing back
        ' after each test.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Sub Seed()
        ' The common tail of the seeded INSERTs, closing the value list: BGN = 1, Code_User = 1,
        ' the current branch's Code_Shobe and Level_U = 0. Each INSERT that uses it must end its
        ' column list with BGN, Code_User, Code_Shobe, Level_U in that order.
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        ' Each table is cleared of the test codes before its INSERT, so Seed also runs against a
        ' database that still holds rows from an earlier run.
        Exec("DELETE FROM S_Hesab WHERE Code_HS IN (" & Code_HS & "," & Code_HS2 & ")")
        ' Account numbers '9141001' (income) and '9141002' (balance) are what the Sanad tests look
        ' for in the document grid's account column.
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Code_ACC, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'درآمد آزمون', '9141001', 1" & U)
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Code_ACC, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS2 & ", N'موجودی آزمون', '9141002', 5" & U)
        Exec("DELETE FROM S_Sandogh WHERE Code_SN = " & Code_SN)
        ' The cash box's account is Code_HS2. A donor's cash paid into this box is therefore
        ' debited to '9141002'.
        Exec("INSERT INTO S_Sandogh (Code_SN, Name_SN, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_SN & ", N'صندوق آزمون', " & Code_HS2 & U)
        Exec("DELETE FROM S_Bank WHERE Code_Bank = " & Code_Bank)
        Exec("INSERT INTO S_Bank (Code_Bank, Name_Bank, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Bank & ", N'بانک آزمون', " & Code_HS2 & U)
        Exec("DELETE FROM S_Check_Daste WHERE Code_S_Daste = " & Code_Daste)
        ' The leaves are cleared together with their book, so no leaf of an earlier run stays
        ' behind.
        Exec("DELETE FROM S_Check WHERE Code_S_Daste = " & Code_Daste)
        ' First_SN and End_SN are both 5001, so this book has exactly one leaf, inserted next with
        ' serial '5001'.
        Exec("INSERT INTO S_Check_Daste (Code_S_Daste, Name_S_Daste, Code_Bank, First_SN, End_SN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Daste & ", N'دسته آزمون', " & Code_Bank & ", 5001, 5001" & U)
        Exec("INSERT INTO S_Check (Code_S_Check, Code_S_Daste, SN_S_Check, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Leaf & ", " & Code_Daste & ", '5001'" & U)
        Exec("DELETE FROM K_Khayer WHERE Code_KH = " & Code_KH)
        ' First name and family name are stored apart. The forms show them joined with one space,
        ' which is the "رضا آزمون" the tests expect.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, ADD_Code, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH & ", N'رضا', N'آزمون', '" & Tel_KH & "', " & ADD_Az & U)
        Exec("DELETE FROM S_Khadamat_List WHERE Code_KHDS = " & Code_KHDS)
        ' Unit price 100,000. The invoice test's quantity of 2 gives a line total of 200,000.
        Exec("INSERT INTO S_Khadamat_List (Code_KHDS, Name_KHDS, Price_KHDS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KHDS & ", N'مشاوره آزمون', 100000" & U)
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (" & SL_BGN & "," & SL_Noe & "," & SL_Elat & "," & SL_Natije & ")")
        ' Four list items, each under its own group code. The archive form picks SL_BGN, and the
        ' call form picks the other three by code.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & SL_BGN & ", N'انصراف آزمون', " & CInt(Z_Select.Noe_SMA.Z_BGN) & ", 1), (" &
             SL_Noe & ", N'ورودی آزمون', 119, 1), (" & SL_Elat & ", N'پیگیری آزمون', 120, 1), (" & SL_Natije & ", N'موفق آزمون', 121, 1)")
        Exec("DELETE FROM ST_ADD WHERE Code_ST_ADD IN (" & ADD_Az & "," & ADD_Ta & ")")
        ' Two areas. ADD_Convert finds them in its combos by these exact names.
        Exec("INSERT INTO ST_ADD (Code_ST_ADD, Name_ST_ADD, Code_ST_GH) VALUES (" & ADD_Az & ", N'محله آزمون الف', 0), (" & ADD_Ta & ", N'محله آزمون ب', 0)")
        Exec("DELETE FROM H_Hamayesh WHERE Code_H_Hamayesh = " & Code_H)
        Exec("DELETE FROM H_Hamayesh_DTL WHERE Code_H_Hamayesh = " & Code_H)
        ' A conference with one detail row, for the seeded donor. Frm_H_Operation is expected to
        ' show exactly that one row.
        Exec("INSERT INTO H_Hamayesh (Code_H_Hamayesh, Name_H_Hamayesh, Date_H_Hamayesh, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_H & ", N'همایش آزمون', '1390/02/02'" & U)
        Exec("INSERT INTO H_Hamayesh_DTL (Code_H_Hamayesh, Code_KH) VALUES (" & Code_H & ", " & Code_KH & ")")
    End Sub

    <Fact>
    Public Sub Pardakht_ChequeFromBank_TakesItsLeaf_CopyIsANewDocument()
        ' Kept outside the dialogs so the queries after the forms close can find both saved
        ' documents.
        Dim Code, Copy As Long
        Menu_List(Function(M) M.TS_S_Pardakht,
                   Sub(L)
                       ' The first lambda works the dialog. The second, the list's New, is what
                       ' opens it.
                       On_Dialog(Of Frm_S_Pardakht)(Sub(F)
                                                        Code = CLng(F.txtCode.Z_Val)
                                                        ' Index 1 of type, 4 of debit kind and 0 of credit
                                                        ' kind are the values the final query expects stored
                                                        ' as Noe_S_Pardakht = 1, Type_Bed = 4 and Type_Bes =
                                                        ' 0.
                                                        F.CMB_Noe.SelectedIndex = 1
                                                        F.CMB_Type_Bed.SelectedIndex = 4
                                                        F.Z_Bed.ID = Code_Bank
                                                        F.CMB_Type_Bes.SelectedIndex = 0
                                                        F.Z_Bes.ID = Code_HS
                                                        F.Z_Price.z_Price = 500000
                                                        F.Z_Check.ID = Code_Leaf
                                                        ' Choosing leaf Code_Leaf fills the slip box with
                                                        ' that leaf's serial, '5001' from Seed.
                                                        Assert.Equal("5001", F.txtFish.Text)
                                                        F.CmdSave_Click(Nothing, Nothing)
                                                        Assert.Equal(DialogResult.Yes, F.DialogResult)
                                                    End Sub, Sub() L.CmdNew_Click(Nothing, Nothing))
                       ' The list's copy opens the document as a new one.
                       L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code)
                       On_Dialog(Of Frm_S_Pardakht)(Sub(F)
                                                        Copy = CLng(F.txtCode.Z_Val)
                                                        Assert.NotEqual(Code, Copy)
                                                        F.CmdSave_Click(Nothing, Nothing)
                                                        Assert.Equal(DialogResult.Yes, F.DialogResult)
                                                    End Sub, Sub() L.TMI_Copy.PerformClick())
                   End Sub)
        ' The credit account is stored in Code_HS_Bes, and Code_HS stays NULL.
        Assert.Equal(1L, Count("Select Count(*) From S_Pardakht Where Code_S_Pardakht = " & Code & " AND Noe_S_Pardakht = 1 AND Type_Bed = 4 AND Code_Bank = " & Code_Bank &
                               " AND Type_Bes = 0 AND Code_HS_Bes = " & Code_HS & " AND Code_HS IS NULL AND Price_S_Pardakht = 500000 AND Code_Fish = '5001'"))
        ' Count is used here to read a single field, the copy's price, not to count rows.
        Assert.Equal(500000L, Count("Select Price_S_Pardakht From S_Pardakht Where Code_S_Pardakht = " & Copy))
        ' The leaf stays linked to the first document's code, not to the copy's.
        Assert.Equal(Code, Count("Select Code_S_Pardakht From S_Check Where Code_S_Check = " & Code_Leaf))
    End Sub

    <Fact>
    Public Sub Khadamat_InvoiceWithALine_SavesSumsAndLine()
        Dim Code As Long
        ' Registered before the invoice form opens, so the line form that cmdAdd shows is filled
        ' with service Code_KHDS and quantity 2, saved and closed. Closing it returns control to
        ' the invoice form.
        ProgramHarness.WhenShown(Of Frm_S_Khadamat_Dtl)(Sub(D)
                                                             D.Z_KH_DTL.ID = Code_KHDS
                                                             D.txtNUM.Text = "2"
                                                             D.CmdSave_Click(Nothing, Nothing)
                                                             D.Close()
                                                         End Sub)
        With_Form(Function() New Frm_S_Khadamat("خدمات به خیرین", Z_SH.Noe_SMA.K_Khadamat, 0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Khayer.ID = Code_KH
                      ' Choosing the donor fills the name from the seeded first and family names.
                      Assert.Equal("رضا آزمون", F.txtName.Text)
                      F.Z_Hesab.ID = Code_HS
                      F.cmdAdd.PerformClick()
                      ' If the line was not added, the failure shows ESH_Error.Last_Message.
                      Assert.True(F.DGV_DTL.Rows.Count = 1, ESH_Error.Last_Message)
                      ' 2 × 100,000 = 200,000.
                      Assert.Equal(200000.0, F.Z_Price_KHD.z_Price)
                      F.Z_Takhfif.z_Price = 20000
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' Price_Kol = 200,000 − the 20,000 discount = 180,000. Price_KHD keeps the amount before
        ' the discount.
        Assert.Equal(1L, Count("Select Count(*) From S_Khadamat Where Code_KHD = " & Code & " AND Code_KH = " & Code_KH & " AND Price_KHD = 200000 AND Price_Kol = 180000 AND ACC_BGN = 1"))
        ' The line keeps the unit price 100,000 and the quantity 2, not the line total.
        Assert.Equal(1L, Count("Select Count(*) From S_Khadamat_DTL Where Code_KHD = " & Code & " AND Code_KHDS = " & Code_KHDS & " AND Num_KH = 2 AND Price = 100000"))
    End Sub

    <Fact>
    Public Sub Khadamat_Line_TotalTypedWithADiscount_GivesTheUnitPrice()
        ' Opened without an invoice form.
        With_Form(Function() New Frm_S_Khadamat_Dtl(Nothing, 0, "S_Khadamat_DTL"),
                  Sub(D)
                      D.txtNUM.Text = "2"
                      D.Price_Takhfif.z_Price = 10000
                      ' The total typed: (unit - discount) * quantity = 180,000.
                      D.Price_Jame.z_Price = 180000
                      ' The non-public handler is called by reflection with the total control as
                      ' sender. That call is what works the unit price back from the total.
                      GetType(Frm_S_Khadamat_Dtl).GetMethod("Price_Jame_Z_Change", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(D, {D.Price_Jame, EventArgs.Empty})
                      ' 180,000 / 2 = 90,000, plus the 10,000 discount, gives a unit price of
                      ' 100,000. The typed total is left unchanged.
                      Assert.Equal(100000.0, D.Price_Vahed.z_Price)
                      Assert.Equal(180000.0, D.Price_Jame.z_Price)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Sanad_DonorCash_DebitsTheCashBoxAndCreditsTheIncome()
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd = 914101")
        ' A donor's 70,000 paid into cash box Code_SN (Noe_Pardakht 0), with income account
        ' Code_HS.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Code_KH, Price_K_Naghd, Code_HS, Code_SN, Noe_Pardakht, ACC_BGN, BGN, Code_User, Code_Shobe, Level_U) VALUES (914101, '1390/03/03', " &
             Code_KH & ", 70000, " & Code_HS & ", " & Code_SN & ", 0, 1, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' The filter narrows the list to this one record. The date range 1390/03/01 to 1390/03/31
        ' includes its date, 1390/03/03.
        With_Form(Function() New Frm_S_Sanad(" AND Code_Komak = 914101 AND Noe_Komak in (0,15)", Frm_S_Sanad.Noe_Sanad_enum.Khayerin, "1390/03/01", "1390/03/31"),
                  Sub(F)
                      Dim DT As DataTable = CType(F.DGV_Sanad.DataSource, DataTable)
                      ' One debit row and one credit row.
                      Assert.Equal(2, DT.Rows.Count)
                      ' Debit to the cash box's account Code_HS2 ('9141002'), credit to the income
                      ' account '9141001'.
                      Assert.Equal(1, DT.Select("[کد حساب] = '9141002' AND [بدهکار] = 70000").Length)
                      Assert.Equal(1, DT.Select("[کد حساب] = '9141001' AND [بستانکار] = 70000").Length)
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Sanad_DonorCashDepositedWithNoCashBox_CreditsTheIncome()
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd = 914102")
        ' The same donation, but deposited to the bank (Noe_Pardakht 1, Code_Bank, no Code_SN).
        ' Only the credit to income is checked.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Code_KH, Price_K_Naghd, Code_HS, Code_Bank, Noe_Pardakht, ACC_BGN, BGN, Code_User, Code_Shobe, Level_U) VALUES (914102, '1390/03/03', " &
             Code_KH & ", 70000, " & Code_HS & ", " & Code_Bank & ", 1, 1, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        With_Form(Function() New Frm_S_Sanad(" AND Code_Komak = 914102 AND Noe_Komak in (0,15)", Frm_S_Sanad.Noe_Sanad_enum.Khayerin, "1390/03/01", "1390/03/31"),
                  Sub(F) Assert.Equal(1, CType(F.DGV_Sanad.DataSource, DataTable).Select("[کد حساب] = '9141001' AND [بستانکار] = 70000").Length))
    End Sub

    <Fact>
    Public Sub Sanad_Maly_SendsTheDocumentsOfItsDates()
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht IN (914101, 914102)")
        ' Two documents with ACC_BGN 1, one inside the date range chosen below and one two months
        ' after it.
        For Each R As String() In {New String() {"914101", "1390/04/04"}, New String() {"914102", "1390/06/06"}}
            Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Type_Bes, Code_HS, Code_HS_Bes, Price_S_Pardakht, ACC_BGN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" &
                 R(0) & ", '" & R(1) & "', 0, 0, 0, " & Code_HS & ", " & Code_HS2 & ", 1000, 1, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Next
        Menu_Dialog(Of Frm_S_Sanad_Maly)(Function(M) M.TS_S_Send_Sanad,
                  Sub(F)
                      F.CHB_D1.Checked = True
                      ' The fourth month 1390/04/01 to 1390/04/31 holds only 914101 (1390/04/04).
                      ' 914102 (1390/06/06) is outside it.
                      F.Z_Date_Az_D1.Text = "1390/04/01"
                      F.Z_Date_Ta_D1.Text = "1390/04/31"
                      F.CmdReport_Click(Nothing, Nothing)
                      Assert.Equal(1, F.DGV_Maly.Rows.Count)
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' Sending marks the sent document with ACC_BGN 2. The document outside the range keeps 1.
        Assert.Equal(2L, Count("Select ACC_BGN From S_Pardakht Where Code_S_Pardakht = 914101"))
        Assert.Equal(1L, Count("Select ACC_BGN From S_Pardakht Where Code_S_Pardakht = 914102"))
    End Sub

    <Fact>
    Public Sub Maly_Check_SavesItsFaultKind()
        Dim Code As Long
        Menu_List(Function(M) M.TS_S_Maly_Check,
                   Sub(L) On_Dialog(Of Frm_S_Maly_Check)(Sub(F)
                                                            Code = CLng(F.txtCode.Z_Val)
                                                            F.txtName.Text = "کنترل مبلغ"
                                                            ' Index 0 is stored as Type_Check = 1, as the query
                                                            ' below expects.
                                                            F.CMB_Type.SelectedIndex = 0
                                                            F.CmdSave_Click(Nothing, Nothing)
                                                            Assert.Equal(DialogResult.Yes, F.DialogResult)
                                                        End Sub, Sub() L.CmdNew_Click(Nothing, Nothing)))
        Assert.Equal(1L, Count("Select Type_Check From S_Maly_Check Where Code_Check = " & Code))
    End Sub

    <Fact>
    Public Sub Check_Daste_MakesItsLeaves_KeepsAUsedOne()
        Dim Code As Long
        Menu_List(Function(M) M.TS_S_Check_Daste,
                   Sub(L)
                       On_Dialog(Of Frm_S_Check_Daste)(Sub(F)
                                                           Code = CLng(F.txtCode.Z_Val)
                                                           F.txtName.Text = "دسته دوم"
                                                           F.Z_Bank.ID = Code_Bank
                                                           ' Serials 7001 to 7010 make ten leaves.
                                                           F.txtFirst.Text = "7001"
                                                           F.txtEnd.Text = "7010"
                                                           F.CmdSave_Click(Nothing, Nothing)
                                                           Assert.Equal(DialogResult.Yes, F.DialogResult)
                                                       End Sub, Sub() L.CmdNew_Click(Nothing, Nothing))
                       Assert.Equal(10L, Count("Select Count(*) From S_Check Where Code_S_Daste = " & Code))
                       ' Leaf 7008 is marked used by giving it a Code_M_Naghd.
                       Exec("UPDATE S_Check SET Code_M_Naghd = 1 WHERE Code_S_Daste = " & Code & " AND SN_S_Check = '7008'")
                       L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code)
                       On_Dialog(Of Frm_S_Check_Daste)(Sub(F)
                                                           ' Shortening the book to 7004 keeps leaves 7001 to
                                                           ' 7004 and the used 7008. That is 5 leaves, not 4.
                                                           F.txtEnd.Text = "7004"
                                                           F.CmdSave_Click(Nothing, Nothing)
                                                           Assert.Equal(DialogResult.Yes, F.DialogResult)
                                                       End Sub, Sub() L.CmdEdit_Click(Nothing, Nothing))
                   End Sub)
        Assert.Equal(5L, Count("Select Count(*) From S_Check Where Code_S_Daste = " & Code))
        Assert.Equal(1L, Count("Select Count(*) From S_Check Where Code_S_Daste = " & Code & " AND SN_S_Check = '7008'"))
    End Sub

    <Fact>
    Public Sub ADD_Convert_MovesTheAreasRecords()
        ' Puts the donor in area A first, so the move does not rest on the seed or on an earlier
        ' run of this test.
        Exec("UPDATE K_Khayer SET ADD_Code = " & ADD_Az & " WHERE Code_KH = " & Code_KH)
        Menu_Dialog(Of Frm_S_ADD_Convert)(Function(M) M.Mt_S_ADD_Convert,
                  Sub(F)
                      F.CMB_Az.SelectedIndex = F.CMB_Az.FindStringExact("محله آزمون الف")
                      F.CMB_Ta.SelectedIndex = F.CMB_Ta.FindStringExact("محله آزمون ب")
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' The donor's ADD_Code is now area B.
        Assert.Equal(ADD_Ta, Count("Select ADD_Code From K_Khayer Where Code_KH = " & Code_KH))
    End Sub

    <Fact>
    Public Sub Taghvim_OccasionOnItsDay()
        Dim Code As Long
        ' A new occasion for the given day. The saved row is expected with that date, the typed
        ' name and BGN = 1.
        With_Form(Function() New Frm_ST_Taghvim(0, "1390/01/13"),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.txtName.Text = "روز طبیعت"
                      F.CMB_Tatil.Text = "تعطیل رسمی"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1L, Count("Select Count(*) From ST_Taghvim Where ID_STG = " & Code & " AND Date_STG = '1390/01/13' AND Name_Noe_STG = N'روز طبیعت' AND BGN = 1"))
    End Sub

    <Fact>
    Public Sub Tamas_WithADonor_AndFromThePhoneLine()
        Dim Code As Long
        ' Opened for donor Code_KH, so name and phone are filled from the donor before the three
        ' list items are chosen.
        With_Form(Function() New Frm_R_Tamas(0, Z_SH.Noe_SMA.K_Khayer, Code_KH),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      Assert.Equal("رضا آزمون", F.txtName.Text)
                      Assert.Equal(Tel_KH, F.txtTel.Text)
                      F.Z_SL_Noe.ID = SL_Noe
                      F.Z_SL_Elat.ID = SL_Elat
                      F.Z_SL_Natije.ID = SL_Natije
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1L, Count("Select Count(*) From R_Tamas Where Code_R_Tamas = " & Code & " AND Code_KH = " & Code_KH & " AND Tel_R_Tamas = '" & Tel_KH & "' AND Code_SL_Natije = " & SL_Natije))
        ' Reopening by the saved code with no donor code loads the donor and the chosen reason
        ' back.
        With_Form(Function() New Frm_R_Tamas(Code, Z_SH.Noe_SMA.K_Khayer, 0),
                  Sub(F)
                      Assert.Equal(Code_KH, F.Z_CRM.Val_ID)
                      Assert.Equal(SL_Elat, CLng(F.Z_SL_Elat.ID))
                  End Sub)
        ' An incoming call given only the phone number Tel_KH. The saved row gets Code_KH, found
        ' from that number.
        With_Form(Function() New Frm_R_Tamas(Tel_KH, "تماس ورودی", "1", True),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(Code_KH, Count("Select Code_KH From R_Tamas Where Code_R_Tamas = " & Code))
    End Sub

    <Fact>
    Public Sub H_Operation_SavesAttendanceAndScore()
        With_Form(Function() New Frm_H_Operation(Code_H),
                  Sub(F)
                      ' The single detail row that Seed gave the conference.
                      Assert.Equal(1, F.DGV_DTL.Rows.Count)
                      ' Attendance True is stored as Hozor_Noe = 1, and the score and note as
                      ' typed.
                      F.DGV_DTL.Rows(0).Cells("Hozor").Value = True
                      F.DGV_DTL.Rows(0).Cells("Survey").Value = 4
                      F.DGV_DTL.Rows(0).Cells("Matn_Hamayesh_DTL").Value = "خوب بود"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1L, Count("Select Count(*) From H_Hamayesh_DTL Where Code_H_Hamayesh = " & Code_H & " AND Hozor_Noe = 1 AND Survey = 4 AND Matn_Hamayesh_DTL = N'خوب بود'"))
    End Sub

    <Fact>
    Public Sub BGN_ArchivesWithDateAndReason_OrTheStatusAlone()
        ' Resets the donor to BGN 1 with no archive date, so the archiving below starts from a
        ' known state.
        Exec("UPDATE K_Khayer SET BGN = 1, Date_BGN = NULL WHERE Code_KH = " & Code_KH)
        With_Form(Function() New Frm_BGN("K_Khayer", "Code_KH", Code_KH, "رضا آزمون"),
                  Sub(F)
                      F.Z_Date1.Text = "1390/07/07"
                      F.Z_SL_BGN.ID = SL_BGN
                      F.txtMatn.Text = "نقل مکان"
                      F.CmdSave_Click(Nothing, Nothing)
                      ' This form answers OK, where the other forms answer Yes.
                      Assert.Equal(DialogResult.OK, F.DialogResult)
                  End Sub)
        ' Archiving sets BGN to 2 and stores the date, reason code and note.
        Assert.Equal(1L, Count("Select Count(*) From K_Khayer Where Code_KH = " & Code_KH & " AND BGN = 2 AND Date_BGN = '1390/07/07' AND Code_SL_BGN = " & SL_BGN & " AND Matn_BGN = N'نقل مکان'"))
        ' Restores the donor to BGN 1.
        Exec("UPDATE K_Khayer SET BGN = 1 WHERE Code_KH = " & Code_KH)
        With_Form(Function() New Frm_BGN("S_Bank", "Code_Bank", Code_Bank, "بانک آزمون"),
                  Sub(F)
                      ' Saved with nothing filled in, the bank still gets BGN 2.
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.OK, F.DialogResult)
                  End Sub)
        Assert.Equal(2L, Count("Select BGN From S_Bank Where Code_Bank = " & Code_Bank))
        ' Puts the bank back to BGN 1, the value Seed gives it.
        Exec("UPDATE S_Bank SET BGN = 1 WHERE Code_Bank = " & Code_Bank)
    End Sub

    <Fact>
    Public Sub About_ShowsTitleAndCompany()
        Menu_Window(Of frm_About)(Function(M) M.Mt_ST_About,
                                  Sub(F)
                                      ' The About title must equal the main window's title.
                                      Assert.Equal(Renbeno.My.MyProject.Forms.MdiMainForm.Text, F.lblTitle.Text)
                                      ' The company label need only contain the company name, not
                                      ' equal it.
                                      Assert.Contains(MdlsPoblic.E_Public.Company_Name, F.lblCompany.Text)
                                  End Sub)
    End Sub
End Class
