Imports System.Linq
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The social-work screens of the first commit, opened as the user opens them:
''' the main menu's item (or MDL_Form_Load / MDL_Form_SMA where the program opens them so), filled and
''' saved, and the rows they wrote read back; the needy report forms show the records the test made.
''' The rows the screens look up (a family and its member, an account, a cash box, a doctor, list items)
''' have codes of their own (9171...).
''' </summary>
<Collection("Database")>
Public Class NeedyScreensTests
    Implements IDisposable

    ''' <summary>
    ''' Codes in the 9171 range keep these rows apart from the other test class. The member code is
    ''' 9171 × 100 + 1 = 917101. Code_Vam is the seeded loan; Code_Vam + 1 is a second loan written
    ''' by one test.
    ''' </summary>
    Private Const Code_M As Long = 9171, Code_MA As Long = 917101, Code_HS As Long = 9171, Code_SN As Long = 9171, Code_Dr As Long = 9171, Code_AM As Long = 9171, Code_Vam As Long = 9171
    ''' <summary>
    ''' Two list items: a request kind and a deduction kind.
    ''' </summary>
    Private Const SL_Darkhast As Long = 917101, SL_Kasr As Long = 917102
    ''' <summary>
    ''' Seeding runs once per test run, because xUnit creates a new instance for each test.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' Clearing the last message means a failing Saved reports only what this test showed.
        ESH_Error.Last_Message = ""
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Sub Seed()
        ' U supplies the last four columns (BGN 1, Code_User 1, the branch, level 0) and closes
        ' the tuple.
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (" & SL_Darkhast & "," & SL_Kasr & ")")
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & SL_Darkhast & ", N'درخواست مسکن', " & CInt(Z_Select.Noe_SMA.M_Darkhast) & ", 1), (" &
             SL_Kasr & ", N'بیمه', " & CInt(Z_Select.Noe_SMA.M_HG_Kasr) & ", 1)")
        ' Three accounts with consecutive codes are cleared together: kind 2 for expenses, kind 1
        ' for the doctor and kind 6 for the loan deposit. Later tests pick them as Code_HS,
        ' Code_HS + 1 and Code_HS + 2.
        Exec("DELETE FROM S_Hesab WHERE Code_HS BETWEEN " & Code_HS & " AND " & Code_HS + 2)
        ' The three tuples come from one INSERT. Each U ends a tuple, and ", (" starts the next.
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'هزینه مددکاری', 2" & U & ", (" & Code_HS + 1 & ", N'حساب پزشک', 1" & U & ", (" & Code_HS + 2 & ", N'سپرده وام', 6" & U)
        Exec("DELETE FROM S_Sandogh WHERE Code_SN = " & Code_SN)
        Exec("INSERT INTO S_Sandogh (Code_SN, Name_SN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_SN & ", N'صندوق مددکاری'" & U)
        Exec("DELETE FROM M_Madad WHERE Code_M = " & Code_M)
        Exec("DELETE FROM M_Afrad WHERE Code_M = " & Code_M)
        Exec("INSERT INTO M_Madad (Code_M, Classe_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_M & ", '71'" & U)
        ' The member's first number, 1, makes its code 917101. She is head (IS_Sarparast 1) and
        ' not male (IS_Man 0).
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Man, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_MA & ", " & Code_M & ", 1, N'فاطمه', N'رضایی', 0, 1" & U)
        Exec("DELETE FROM M_Amozeshgah WHERE Code_Amozeshgah = " & Code_AM)
        Exec("INSERT INTO M_Amozeshgah (Code_Amozeshgah, Name_Amozeshgah, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_AM & ", N'هنرستان آزمون'" & U)
        Exec("DELETE FROM M_Doctor WHERE Code_Dr = " & Code_Dr)
        Exec("INSERT INTO M_Doctor (Code_Dr, Name_Dr, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Dr & ", N'دکتر آزمون'" & U)
        ' All the member's records of these kinds are cleared before the single rows below are
        ' written.
        For Each T As String In {"M_Naghd", "M_Other", "M_Darman", "M_Darkhast", "M_Madarek", "M_Tahghigh", "M_Tahsili", "M_Kasr", "M_Vam_Kasr"}
            Exec("DELETE FROM " & T & " WHERE Code_MA = " & Code_MA)
        Next
        ' A family to renumber (9172 becomes 9173), and one whose pension slip is issued (9174).
        For Each M As Long In {9172, 9173, 9174}
            Exec("DELETE FROM M_Madad WHERE Code_M = " & M)
            Exec("DELETE FROM M_Afrad WHERE Code_M = " & M)
            Exec("DELETE FROM M_Naghd WHERE Code_MA = " & M * 100 + 1)
            Exec("DELETE FROM M_Kasr WHERE Code_MA = " & M * 100 + 1)
            ' Slip detail lines are deleted through their slips before the slips themselves.
            Exec("DELETE FROM M_HG_DTL WHERE Code_M_HG IN (Select Code_M_HG From M_HG Where Code_M = " & M & ")")
            Exec("DELETE FROM M_HG WHERE Code_M = " & M)
            Exec("DELETE FROM M_Transfer WHERE Code_M = " & M)
        Next
        ' Only 9172 and 9174 are created. 9173 must stay empty.
        For Each M As Long In {9172, 9174}
            Exec("INSERT INTO M_Madad (Code_M, Classe_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & M & ", '72'" & U)
            Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Man, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & M * 100 + 1 & ", " & M & ", 1, N'حسن', N'کریمی', 1, 1" & U)
        Next
        ' A cash aid for member 917201. The renumbering test expects it to move to 917301.
        Exec("INSERT INTO M_Naghd (Code_M_Naghd, Date_M_Naghd, Code_MA, Price_M_Naghd, Code_HS, BGN, ACC_BGN) VALUES (" &
             Count("Select ISNULL(Max(Code_M_Naghd),0) + 1 From M_Naghd") & ", '1390/01/01', 917201, 10000, " & Code_HS & ", 1, 1)")
        ' A deduction of 250000 for member 917401, with a From/To range wide enough to cover any
        ' current month. The pension-slip test expects a slip of the same 250000.
        Exec("INSERT INTO M_Kasr (Code_M_Kasr, Date_M_Kasr, Code_MA, Price_M_Kasr, Noe_Kasr, Code_HS, Date_M_Kasr_AZ, Date_M_Kasr_TA, BGN) VALUES (" &
             Count("Select ISNULL(Max(Code_M_Kasr),0) + 1 From M_Kasr") & ", '1390/01/01', 917401, 250000, 0, " & Code_HS & ", '1300/01/01', '1499/12/29', 1)")
        ' One record of each kind the needy reports list, for the member 917101; a loan with one instalment.
        Exec("DELETE FROM M_Havale_DTL WHERE Code_MAH IN (Select Code_MAH From M_Havale Where Code_MA = " & Code_MA & ")")
        ' The slips of member 917101 are cleared before the single slip below is written.
        Exec("DELETE FROM M_Havale WHERE Code_MA = " & Code_MA)
        Exec("DELETE FROM A_T_Kala WHERE Code_K = 9171")
        ' Goods 9171 has no price of its own. The detail line below carries the price.
        Exec("INSERT INTO A_T_Kala (Code_K, Name_K, BGN) VALUES (9171, N'روغن', 1)")
        Dim MAH As Long = Count("Select ISNULL(Max(Code_MAH),0) + 1 From M_Havale")
        ' The slip total matches its one line: 5 × 1000 = 5000.
        Exec("INSERT INTO M_Havale (Code_MAH, Date_MAH, Code_MA, Code_HS, Price_Kol, BGN) VALUES (" & MAH & ", '1390/02/01', " & Code_MA & ", " & Code_HS & ", 5000, 1)")
        Exec("INSERT INTO M_Havale_DTL (Code_MAH, Code_Dore, Code_AN, Code_K, Num_F, Zarib, Price) VALUES (" & MAH & ", 0, 1, 9171, 5, 1, 1000)")
        ' A treatment record for the member with the seeded doctor.
        Exec("INSERT INTO M_Darman (Code_M_Darman, Date_M_Darman, Code_MA, Code_Dr, Price_M_Darman, Price_M_Darman2, Code_HS, BGN) VALUES (" &
             Count("Select ISNULL(Max(Code_M_Darman),0) + 1 From M_Darman") & ", '1390/02/01', " & Code_MA & ", " & Code_Dr & ", 1000, 1000, " & Code_HS & ", 1)")
        Exec("INSERT INTO M_Madarek (Code_SMD, Date_SMD, Code_MA, BGN) VALUES (" & Count("Select ISNULL(Max(Code_SMD),0) + 1 From M_Madarek") & ", '1390/02/01', " & Code_MA & ", 1)")
        Exec("INSERT INTO M_Tahghigh (Code_Tahghigh, Date_Tahghigh, Code_MA, BGN) VALUES (" & Count("Select ISNULL(Max(Code_Tahghigh),0) + 1 From M_Tahghigh") & ", '1390/02/01', " & Code_MA & ", 1)")
        Exec("INSERT INTO M_Kasr (Code_M_Kasr, Date_M_Kasr, Code_MA, Price_M_Kasr, Noe_Kasr, Code_HS, BGN) VALUES (" & Count("Select ISNULL(Max(Code_M_Kasr),0) + 1 From M_Kasr") & ", '1390/02/01', " & Code_MA & ", 1000, 0, " & Code_HS & ", 1)")
        ' A loan with one instalment of 200000 (BGN 1). The instalment test expects the next one
        ' to have the same amount and come a month later.
        Exec("DELETE FROM M_Vam WHERE Code_M_Vam = " & Code_Vam)
        Exec("INSERT INTO M_Vam (Code_M_Vam, Code_MA, BGN) VALUES (" & Code_Vam & ", " & Code_MA & ", 1)")
        Exec("INSERT INTO M_Vam_G (Code_M_VAM, Code_G_Vam, Price_G_Vam, Date_G_Vam, Code_SN, BGN) VALUES (" & Code_Vam & ", 1, 200000, '1402/05/10', " & Code_SN & ", 1)")
        ' An earlier cash aid, which the aid totals (Z_SUM_Madad) of the entry forms show.
        Exec("INSERT INTO M_Naghd (Code_M_Naghd, Date_M_Naghd, Code_MA, Price_M_Naghd, Code_HS, BGN, ACC_BGN) VALUES (" &
             Count("Select ISNULL(Max(Code_M_Naghd),0) + 1 From M_Naghd") & ", '1390/01/01', " & Code_MA & ", 40000, " & Code_HS & ", 1, 1)")
    End Sub

    ''' <summary>One row answers "From ...", or the test fails with what the user was told.</summary>
    Private Shared Sub Saved(ByVal From_Where As String)
        ' Exactly one row must match, since zero means not saved and two would mean a duplicate.
        ' On failure the message shows what the user was told and what the program reported as
        ' errors.
        Assert.True(Count("Select Count(*) From " & From_Where) = 1, "not saved: " & ESH_Error.Last_Message & String.Join(" | ", ProgramHarness.UI_Errors))
    End Sub

    ''' <summary>
    ''' Opens a needy report form as Frm_G_Madad's buttons open it (MDL_Form_Load, modal, with the family
    ''' filter " AND M_Madad.Code_M = 9171 ..."), clicks its report button, and returns the rows Frm_Prv shows.
    ''' </summary>
    Private Shared Function Report_Rows(Of T As Form)(ByVal Make As Func(Of String, T)) As Integer
        ' -1 means the preview never appeared.
        Dim N As Integer = -1
        ' The preview opens from inside the report click. This handler records its row count and
        ' closes it, so the click can return.
        ProgramHarness.WhenShown(Of Frm_Prv)(Sub(P)
                                                 N = P.MSH.RowCount
                                                 P.Close()
                                             End Sub)
        ' The report form is found by type. CmdReport_Click is called by name, with the CmdReport
        ' control (searched through nested controls) as sender, and the form is then closed so the
        ' modal load returns.
        ProgramHarness.WhenShown(Of T)(Sub(F)
                                           CallByName(F, "CmdReport_Click", CallType.Method, F.Controls.Find("CmdReport", True)(0), EventArgs.Empty)
                                           F.Close()
                                       End Sub)
        ' Both handlers are registered before this line because the modal load blocks until the
        ' form closes. The filter string limits the report to family 9171's active members.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Main(), Make(" AND M_Madad.Code_M = " & Code_M & " AND M_Afrad.BGN = 1 "), True, True))
        ' N holds the count read by the preview handler, or -1 if no preview appeared.
        Return N
    End Function

    ''' <summary>
    ''' This is the default instance of the program's main window. The screens opened inside it are
    ''' looked up among its controls.
    ''' </summary>
    Private Shared Function Main() As MdiMainForm
        Return Renbeno.My.MyProject.Forms.MdiMainForm
    End Function

    <Fact>
    Public Sub Paziresh_FromTheMenu_SavesTheApplicant()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Paziresh)(Sub(F)
                                              Code = CLng(F.txtCode.Z_Val)
                                              F.txtName.Text = "زینب"
                                              F.txtFame.Text = "پذیرش آزمون"
                                              ' The first gender option is stored as IS_MAN 0.
                                              F.cmb_Jens.SelectedIndex = 0
                                          End Sub)
        ' The menu item opens the form and the filling prepared above runs.
        Menu_Click(Function(M) M.Mt_M_Paziresh)
        Saved("M_Paziresh Where Code_Paziresh = " & Code & " AND Fame_Paziresh = N'پذیرش آزمون' AND IS_MAN = 0")
    End Sub

    <Fact>
    Public Sub Darkhast_FromTheMenu_SavesTheRequest()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Darkhast)(Sub(F)
                                              Code = CLng(F.txtCode.Z_Val)
                                              F.Z_Afrad.ID = Code_MA
                                              ' The aid total shown for a member must equal the
                                              ' sum of that member's rows in the aid view
                                              ' V_M_Komak. This includes the earlier 40000 cash
                                              ' aid seeded for the member.
                                              Assert.Equal(CDbl(Count("Select Sum(Price) From V_M_Komak Where Code_MA = " & Code_MA)), F.Z_SUM_Madad1.xTxtMande.z_Price) ' the member's aid so far
                                              F.Z_Afrad.ID = ""
                                              ' Clearing the member must also clear the household
                                              ' total to 0.
                                              Assert.Equal(0.0, F.Z_SUM_Madad1.Price_Kol)       ' no member, no household total
                                              F.Z_Afrad.ID = Code_MA
                                              F.Checkbox1.Checked = True
                                              F.Z_Price.z_Price = 300000
                                              ' The list is given as ",917101," and stored as
                                              ' "(917101)", the form the Saved query expects.
                                              F.Z_List_Darkhast.L_data("," & SL_Darkhast & ",")
                                          End Sub)
        Menu_Click(Function(M) M.Mt_M_Darkhast)
        Saved("M_Darkhast Where Code_M_Darkhast = " & Code & " AND Code_MA = " & Code_MA & " AND Price_M_Darkhast = 300000 AND Z_List_Darkhast = '(" & SL_Darkhast & ")'")
    End Sub

    <Fact>
    Public Sub Doctor_FromTheMenu_SavesTheDoctor()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Doctor)(Sub(F)
                                            Code = CLng(F.txtCode.Z_Val)
                                            F.txtFame.Text = "دکتر نیکو"
                                            F.txtMobile.Text = "09120009172"
                                            F.Z_Hesab_K.ID = Code_HS + 1                           ' a doctor's account is of kind 1
                                            F.CHB_S_2.Checked = True
                                        End Sub)
        Menu_Click(Function(M) M.Mt_M_Doctor)
        ' Ticking only the second option stores Dr_S_2 1 and leaves Dr_S_1 at 0.
        Saved("M_Doctor Where Code_Dr = " & Code & " AND Name_Dr = N'دکتر نیکو' AND Mobile = '09120009172' AND Dr_S_2 = 1 AND Dr_S_1 = 0")
    End Sub

    <Fact>
    Public Sub Darman_FromTheMenu_SavesTheReferral()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Darman)(Sub(F)
                                            Code = CLng(F.txtCode.Z_Val)
                                            F.Z_Afrad.ID = Code_MA
                                            F.Z_Doctor.ID = Code_Dr
                                            F.Z_Hesab.ID = Code_HS
                                            F.Z_Price.z_Price = 150000
                                            F.Z_Price1.z_Price = 120000
                                            F.txtBabat.Text = "دندان"
                                        End Sub)
        Menu_Click(Function(M) M.Mt_M_Darman)
        ' The two amounts and the note go to Price_M_Darman, Price_M_Darman2 and Tashkhis.
        Saved("M_Darman Where Code_M_Darman = " & Code & " AND Code_MA = " & Code_MA & " AND Code_Dr = " & Code_Dr & " AND Price_M_Darman = 150000 AND Price_M_Darman2 = 120000 AND Tashkhis = N'دندان'")
    End Sub

    <Fact>
    Public Sub Madarek_FromTheMenu_SavesTheDocument()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Madarek)(Sub(F)
                                             Code = CLng(F.txtCode.Z_Val)
                                             F.Z_Afrad.ID = Code_MA
                                             F.txtMatn.Text = "کپی شناسنامه"
                                         End Sub)
        Menu_Click(Function(M) M.Mt_M_Madarek)
        Saved("M_Madarek Where Code_SMD = " & Code & " AND Code_MA = " & Code_MA & " AND Matn_SMD = N'کپی شناسنامه'")
    End Sub

    <Fact>
    Public Sub Tahghigh_FromTheMenu_SavesTheVisit()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Tahghigh)(Sub(F)
                                              Code = CLng(F.txtCode.Z_Val)
                                              F.Z_Afrad.ID = Code_MA
                                              F.txtMatn_Darkhast.Text = "بازدید منزل"
                                              ' Index 1 in each combo is stored as 1 in
                                              ' Vaziat_Bazdid and Noe_Hemayat.
                                              F.CMB_BGN.SelectedIndex = 1
                                              F.CMB_Hemayat.SelectedIndex = 1
                                              F.txtMatn_Tahghigh.Text = "نیازمند"
                                          End Sub)
        Menu_Click(Function(M) M.Mt_M_Tahghigh)
        Saved("M_Tahghigh Where Code_Tahghigh = " & Code & " AND Code_MA = " & Code_MA & " AND Vaziat_Bazdid = 1 AND Noe_Hemayat = 1 AND Bazdid_Sharh = N'نیازمند'")
    End Sub

    <Fact>
    Public Sub Tahsili_FromTheMenu_SavesTheSchoolRecord()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Tahsili)(Sub(F)
                                             Code = CLng(F.txtCode.Z_Val)
                                             F.Z_Afrad.ID = Code_MA
                                             F.Z_Amozehgah.ID = Code_AM
                                             F.txt_Sal.Text = "1399"
                                             F.txt_Moadel.Text = "18.5"
                                         End Sub)
        Menu_Click(Function(M) M.Mt_M_Tahsili)
        ' The average is matched as the number 18.5, which shows the text was converted and not
        ' stored as written.
        Saved("M_Tahsili Where Code_Tahsili = " & Code & " AND Code_MA = " & Code_MA & " AND Sal_Amozesh = 1399 AND Moadel = 18.5")
    End Sub

    <Fact>
    Public Sub Amozeshgah_NewFromTheList_SavesTheSchoolAndListsIt()
        Dim Code As Long, Rows As Integer
        Fill_And_Save(Of Frm_M_Amozeshgah)(Sub(F)
                                                Code = CLng(F.txtCode.Z_Val)
                                                F.txtName.Text = "دبیرستان آزمون"
                                                F.txtNahie.Text = "3"
                                            End Sub)
        ' The shortcut opens the list in the main window; its New button (SMN) opens the entry form.
        ProgramHarness.OnUI(Sub()
                                ' The lists already open are recorded so the one the shortcut
                                ' opens can be told apart.
                                Dim Before As New List(Of Frm_MSH)(Main().Controls.OfType(Of Frm_MSH))
                                MDL_Short_Run("M_Amozeshgah")
                                ' The new list is the only Frm_MSH in the main window that is not
                                ' in Before.
                                Dim L As Frm_MSH = Main().Controls.OfType(Of Frm_MSH).First(Function(X) Not Before.Contains(X))
                                Dim N As Integer = L.MSH.RowCount
                                ' SMN(0) opens the entry form, which the prepared filling saves.
                                ' The list must then have grown by exactly one row.
                                L.SMN(0)
                                Rows = L.MSH.RowCount - N
                                ' The list is disposed here, since it was opened inside the main
                                ' window and not as a dialog.
                                L.Dispose()
                            End Sub)
        Assert.Equal(1, Rows)
        Saved("M_Amozeshgah Where Code_Amozeshgah = " & Code & " AND Name_Amozeshgah = N'دبیرستان آزمون'")
    End Sub

    <Fact>
    Public Sub Class_FromTheMenu_SavesTheClass()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Class)(Sub(F)
                                           Code = CLng(F.txtCode.Z_Val)
                                           ' The name box is found by its control name through
                                           ' nested controls and filled through its Text property.
                                           F.Controls.Find("txt_Name", True)(0).Text = "کلاس خیاطی"
                                           F.cmb_Jens.SelectedIndex = 1
                                           F.txt_Jalase.Text = "12"
                                       End Sub)
        Menu_Click(Function(M) M.Mt_M_Class)
        ' Index 1 in the gender combo is stored as Jens_Class 1.
        Saved("M_Class Where Code_Class = " & Code & " AND Name_Class = N'کلاس خیاطی' AND Jalase_Class = 12 AND Jens_Class = 1")
    End Sub

    <Fact>
    Public Sub Other_FromTheMenu_SavesTheAid()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Other)(Sub(F)
                                           Code = CLng(F.txtCode.Z_Val)
                                           F.Z_Afrad.ID = Code_MA
                                           F.Checkbox1.Checked = True
                                           F.Z_Price.z_Price = 80000
                                           F.Z_Hesab.ID = Code_HS
                                           F.txtMatn.Text = "لوازم التحریر"
                                       End Sub)
        Menu_Click(Function(M) M.Mt_M_Other)
        ' Nothing sets Code_KH, so the saved aid must leave it NULL.
        Saved("M_Other Where Code_M_Other = " & Code & " AND Code_MA = " & Code_MA & " AND Price_M_Other = 80000 AND Code_HS = " & Code_HS & " AND Code_KH IS NULL")
    End Sub

    <Fact>
    Public Sub HG_Avamel_FromTheMenu_SavesTheFactor()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_HG_Avamel)(Sub(F)
                                               Code = CLng(F.txtCode.Z_Val)
                                               F.txtName.Text = "حق اولاد"
                                               F.Z_Hesab.ID = Code_HS
                                               F.Z_Price.z_Price = 70000
                                               F.CHB_Aele.Checked = True
                                               F.txtAele1.Text = "3"
                                               F.txtAele2.Text = "5"
                                           End Sub)
        Menu_Click(Function(M) M.Mt_HG_Avamel)
        ' Ticking the family-size rule stores the range 3 to 5. The formula amount and the share
        ' list stay NULL because neither was set.
        Saved("M_Avamel Where Code_M_Avamel = " & Code & " AND Name_M_Avamel = N'حق اولاد' AND Price_M_Avamel = 70000 AND Num_Aele_Az = 3 AND Num_Aele_Ta = 5 AND Price_M_Furmul IS NULL AND Z_List_Sahm IS NULL")
    End Sub

    <Fact>
    Public Sub HG_Zakhire_FromTheMenu_SavesTheReserve()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_HG_Zakhire)(Sub(F)
                                                Code = CLng(F.txtCode.Z_Val)
                                                F.txtName.Text = "مستمری خانوار پرجمعیت"
                                                F.txtAele.Text = "17"
                                                F.Z_Price1.z_Price = 900000
                                            End Sub)
        Menu_Click(Function(M) M.Mt_HG_Zakhire)
        Saved("M_HG_Zakhire Where Code_Zakhire = " & Code & " AND Aele_Zakhire = 17 AND Price_Zakhire = 900000")
    End Sub

    <Fact>
    Public Sub HG_Kasr_FromTheMenu_SavesTheDeduction()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_HG_Kasr)(Sub(F)
                                             Code = CLng(F.txtCode.Z_Val)
                                             F.Z_Afrad.ID = Code_MA
                                             F.Z_Price.z_Price = 30000
                                             F.CB_Kasr.SelectedIndex = 1
                                             F.Z_Sl_Kasr.ID = SL_Kasr
                                             F.Z_Hesab.ID = Code_HS
                                             F.txtNUM.Text = "6"
                                         End Sub)
        Menu_Click(Function(M) M.Mt_HG_Kasr)
        ' Index 1 in the kind combo is stored as Noe_Kasr 1. The row has no decision behind it, so
        ' Code_M_Mosavabe stays NULL.
        Saved("M_Kasr Where Code_M_Kasr = " & Code & " AND Code_MA = " & Code_MA & " AND Price_M_Kasr = 30000 AND Noe_Kasr = 1 AND Code_SL_Kasr = " & SL_Kasr & " AND Num_Mah = 6 AND Code_M_Mosavabe IS NULL")
    End Sub

    <Fact>
    Public Sub Vam_Kasr_FromTheMenu_SavesTheDepositWithdrawalNegative()
        Dim Code As Long
        Fill_And_Save(Of Frm_M_Vam_Kasr)(Sub(F)
                                              Code = CLng(F.txtCode.Z_Val)
                                              F.Z_Afrad.ID = Code_MA
                                              F.Z_Price.z_Price = 50000
                                              F.CB_Kasr.SelectedIndex = 1
                                              ' The kind-6 deposit account seeded as Code_HS + 2.
                                              F.Z_Hesab.ID = Code_HS + 2
                                              F.Z_Sandogh.ID = Code_SN
                                          End Sub)
        Menu_Click(Function(M) M.Mt_MV_Kasr)
        ' With kind index 1 the amount is stored negated: 50000 becomes -50000.
        Saved("M_Vam_Kasr Where Code_M_Vam_Kasr = " & Code & " AND Code_MA = " & Code_MA & " AND Price_M_Vam_Kasr = -50000 AND Code_SN = " & Code_SN)
    End Sub

    <Fact>
    Public Sub Recode_FromTheMenu_RenumbersTheFamilyAndItsRecords()
        ' The seeded family 9172 is given the free code 9173.
        Fill_And_Save(Of Frm_M_Recode)(Sub(F)
                                            F.Z_Madad.ID = 9172
                                            F.txtCode.Text = "9173"
                                        End Sub)
        Menu_Click(Function(M) M.Mt_M_Recode)
        ' No row may remain under the old family code.
        Assert.Equal(0L, Count("Select Count(*) From M_Madad Where Code_M = 9172"))
        Saved("M_Madad Where Code_M = 9173")
        ' Members are renumbered with the family: 917201 becomes 917301.
        Saved("M_Afrad Where Code_MA = 917301 AND Code_M = 9173")
        ' The cash aid seeded for 917201 must now name 917301.
        Saved("M_Naghd Where Code_MA = 917301")
    End Sub

    <Fact>
    Public Sub Transfer_NewFromTheList_SavesTheTransferAndListsIt()
        Dim Code As Long, Rows As Integer
        Fill_And_Save(Of Frm_M_Transfer)(Sub(F)
                                              Code = CLng(F.txtCode.Z_Val)
                                              F.Z_Madad.ID = 9174
                                              ' Branch 100 is the destination of the transfer.
                                              F.Z_Shobe_List.ID = 100
                                              F.txtMatn.Text = "انتقال به دفتر مرکزی"
                                          End Sub)
        ' This menu item opens a list. Its New button (SMN) opens the entry form, and the rows
        ' counted before and after show that the saved transfer is listed.
        Menu_Click(Function(M) M.Mt_M_Transfer, Sub(L)
                                                      Dim N As Integer = L.MSH.RowCount
                                                      L.SMN(0)
                                                      Rows = L.MSH.RowCount - N
                                                  End Sub)
        Saved("M_Transfer Where Code_Transfer = " & Code & " AND Code_M = 9174 AND Code_Shobe_List = 100")
        Assert.Equal(1, Rows)
    End Sub

    <Fact>
    Public Sub HG_Sodor_FiltersCalculatesAndIssuesThePensionSlip()
        ' -1 means the calculated list never appeared.
        Dim Rows As Integer = -1
        ' The filter dialog (Frm_G_Madad) picks the family; Frm_S_Pr lists the calculated lines and its
        ' Save opens Frm_M_HG_Save, which writes the slips.
        ProgramHarness.WhenShown(Of Frm_G_Madad)(Sub(G)
                                                     G.CHB_Madad.Checked = True
                                                     G.Z_Madad.ID = 9174
                                                     ' This picks family 9174 in the filter dialog and
                                                     ' confirms it.
                                                     G.CmdReport.PerformClick()
                                                 End Sub)
        ProgramHarness.WhenShown(Of Frm_S_Pr)(Sub(P)
                                                  Rows = P.MSH.RowCount
                                                  ' The save form is prepared before Save is pressed,
                                                  ' since Save opens it.
                                                  Fill_And_Save(Of Frm_M_HG_Save)(Sub(S) S.txtMatn.Text = "مستمری آزمون")
                                                  P.CmdSave_Click(Nothing, EventArgs.Empty)
                                                  ' The list is closed only if the save left it open.
                                                  If P.Visible Then P.Close()
                                              End Sub)
        ProgramHarness.WhenShown(Of Frm_M_HG_Sodor)(Sub(F)
                                                        ' The filter step opens the dialog handled above.
                                                        F.Cmd_Filter.PerformClick()
                                                        ' After the filter, the filter box shows "1".
                                                        Assert.Equal("1", F.txtFilter.Text)
                                                        ' The three sum options are switched off before the
                                                        ' report runs.
                                                        F.CHB_SUM_Hoghogh.Checked = False
                                                        F.CHB_SUM_Avamel.Checked = False
                                                        F.CHB_SUM_Aytam.Checked = False
                                                        F.CmdReport_Click(Nothing, EventArgs.Empty)
                                                        If F.Visible Then F.Close()
                                                    End Sub)
        ' Every form in the chain already has its handler, so one menu click drives the whole
        ' path.
        Menu_Click(Function(M) M.Mt_HG_Sodor)
        ' One calculated line, for family 9174.
        Assert.Equal(1, Rows)
        ' The slip amount equals the 250000 deduction seeded for member 917401.
        Saved("M_HG Where Code_M = 9174 AND Price_M_HG = 250000 AND Matn_M_HG = N'مستمری آزمون'")
        Saved("M_HG_DTL Where Code_M_HG = (Select Code_M_HG From M_HG Where Code_M = 9174) AND Price = 250000")
    End Sub
    <Fact>
    Public Sub NeedyReports_ShowTheFamilysRecords()
        Dim Of_MA As String = " Where Code_MA = " & Code_MA
        ' Each report's row count must equal the number of that kind's rows held for member
        ' 917101. Report_Rows returns an Integer, so it is widened to Long for the comparison.
        Assert.Equal(Count("Select Count(*) From V_M_Komak" & Of_MA), CLng(Report_Rows(Function(S) New Frm_G_M_Komak(S))))
        Assert.Equal(Count("Select Count(*) From M_Havale" & Of_MA), CLng(Report_Rows(Function(S) New Frm_G_M_Havale(S))))
        Assert.Equal(Count("Select Count(*) From M_Tahghigh" & Of_MA), CLng(Report_Rows(Function(S) New Frm_G_M_Tahghigh(S))))
        Assert.Equal(Count("Select Count(*) From M_Darman" & Of_MA), CLng(Report_Rows(Function(S) New Frm_G_M_Darman(S))))
        Assert.Equal(Count("Select Count(*) From M_Kasr" & Of_MA), CLng(Report_Rows(Function(S) New Frm_G_M_HG_Kasr(S))))
        Assert.Equal(Count("Select Count(*) From M_Madarek" & Of_MA), CLng(Report_Rows(Function(S) New Frm_G_M_Madarek(S))))
    End Sub

    <Fact>
    Public Sub Havale_SMS_ListsAReceiptOfTwoLinesOnce()
        Exec("DELETE FROM M_Havale_DTL WHERE Code_MAH IN (Select Code_MAH From M_Havale Where Code_MA = 917501)")
        Exec("DELETE FROM M_Havale WHERE Code_MA = 917501")
        Exec("DELETE FROM M_Afrad WHERE Code_M = 9175")
        Exec("DELETE FROM M_Madad WHERE Code_M = 9175")
        ' A family with a mobile number, so the SMS list has a recipient.
        Exec("INSERT INTO M_Madad (Code_M, Mobile_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (9175, '09120917501', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Man, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (917501, 9175, 1, N'زهرا', N'احمدی', 0, 1, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Dim MAH As Long = Count("Select ISNULL(Max(Code_MAH),0) + 1 From M_Havale")
        Exec("INSERT INTO M_Havale (Code_MAH, Date_MAH, Code_MA, Code_HS, Price_Kol, BGN) VALUES (" & MAH & ", '1390/02/01', 917501, " & Code_HS & ", 2000, 1)")
        For i As Integer = 1 To 2
            ' The detail lines take Code_Dore from V_T_Kala for goods 9171. Running the insert
            ' twice gives one slip with two identical lines.
            Exec("INSERT INTO M_Havale_DTL (Code_MAH, Code_Dore, Code_AN, Code_K, Num_F, Zarib, Price) Select " & MAH & ", Code_Dore, 1, 9171, 1, 1, 1000 From V_T_Kala Where Code_K = 9171")
        Next
        Dim Rows As Integer = -1
        ' The SMS form's first grid is read for its row count, then the form is closed.
        ProgramHarness.WhenShown(Of ESH.SMS.frm_SMS_All)(Sub(S)
                                                            Rows = DirectCast(S.Controls.OfType(Of DataGridView).First.DataSource, DataTable).Rows.Count
                                                            S.Close()
                                                        End Sub)
        ProgramHarness.WhenShown(Of Frm_G_M_Havale)(Sub(F)
                                                        ' Passing cmdSMS as sender makes the report click
                                                        ' take its SMS path instead of the preview.
                                                        F.CmdReport_Click(F.cmdSMS, EventArgs.Empty)
                                                        F.Close()
                                                    End Sub)
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Main(), New Frm_G_M_Havale(" AND M_Madad.Code_M = 9175 "), True, True))
        ' A slip with two lines must appear once in the SMS list, not once per line.
        Assert.Equal(1, Rows)
    End Sub

    <Fact>
    Public Sub Havale_Report_FiltersByTheDescriptionsWords()
        ' Every detail line of member 917101's slips gets the same two-word description.
        Exec("UPDATE M_Havale_DTL SET Sharh_K = N'پتو زمستانی' WHERE Code_MAH IN (Select Code_MAH From M_Havale Where Code_MA = " & Code_MA & ")")
        Assert.Equal(1, Report_Rows(Function(S)
                                        Dim F As New Frm_G_M_Havale(S)
                                        F.CHB_BABAT.Checked = True
                                        ' The filter word is one word of that description, so a
                                        ' match requires searching for words within the text.
                                        F.txt_BABAT.Text = "پتو"
                                        Return F
                                    End Function))
    End Sub

    <Fact>
    Public Sub Taghvim_FromTheMenu_SavesTheDaysFamilySize()
        Dim Day As String = Nothing
        ' The calendar day is built from MeDate: its first eight characters (year, month and both
        ' slashes) followed by "10", which gives day 10 of the current month. Any earlier entry
        ' for that day is removed.
        Exec("DELETE FROM M_Taghvim WHERE Date_M_Taghvim = '" & Left(MeDate, 8) & "10'")
        ' With the program's setting for screens inside the main window (IS_Modal off), the menu item opens
        ' the calendar there and returns, once its Load has laid out the month.
        Mdls_Amval.IS_Modal = False
        Try
            Menu_Click(Function(M) M.Mt_M_TG)
        Finally
            Mdls_Amval.IS_Modal = True
        End Try
        ProgramHarness.OnUI(Sub()
                                ' The calendar is found among the main window's controls.
                                Dim F As Frm_M_Taghvim = Main().Controls.OfType(Of Frm_M_Taghvim).First()
                                Try
                                    ' The visible day box whose date ends in "/10" is the day
                                    ' built above.
                                    Dim Z As Z_Taghvim_Tozi = F.Controls.OfType(Of Z_Taghvim_Tozi).First(Function(X) X.Visible AndAlso Convert.ToString(X.z_Date).EndsWith("/10"))
                                    Day = Z.z_Date
                                    ' A household size of 99 is set for that day and then saved.
                                    Z.Z_Afrad = 99
                                    F.CmdSave_Click(Nothing, EventArgs.Empty)
                                Finally
                                    ' The calendar is closed and disposed even if the save throws,
                                    ' so it does not remain in the main window for later tests.
                                    F.Close()
                                    F.Dispose()
                                End Try
                            End Sub)
        ' The day box found must carry the date built from MeDate.
        Assert.Equal(Left(MeDate, 8) & "10", Day)
        Saved("M_Taghvim Where Date_M_Taghvim = '" & Day & "' AND Afrad = 99")
    End Sub

    <Fact>
    Public Sub Vam_G_PaysTheNextInstalment()
        Fill_And_Save(Of Frm_M_Vam_G)(Sub(F)
                                           ' The seeded loan has one instalment, so the next due
                                           ' date is a month after it.
                                           Assert.Equal("1402/06/10", F.Z_Date2.Text)           ' a month after the last instalment
                                           Assert.Equal(200000.0, F.Z_Price_D.z_Price)
                                           F.Z_Sandogh.ID = Code_SN
                                       End Sub)
        ' Loan code with instalment ID 0 opens the form for paying the next instalment.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Main(), New Frm_M_Vam_G(Code_Vam, 0), True, True))
        ' The payment is written as instalment 2, with the same amount and BGN 10.
        Saved("M_Vam_G Where Code_M_VAM = " & Code_Vam & " AND Code_G_Vam = 2 AND Date_G_Vam = '1402/06/10' AND Price_G_Vam = 200000 AND BGN = 10")
    End Sub

    <Fact>
    Public Sub Vam_G_EditingAnInstalment_KeepsAPaymentsDateAndNote_DatesADueOneToday()
        ' A second loan, separate from the seeded one, so the first Vam_G test's instalment 2 is
        ' not in its way.
        Const Vam As Long = Code_Vam + 1
        Exec("DELETE FROM M_Vam WHERE Code_M_Vam = " & Vam)
        Exec("INSERT INTO M_Vam (Code_M_Vam, Code_MA, BGN) VALUES (" & Vam & ", " & Code_MA & ", 1)")
        ' Instalment 1 is paid (BGN 10, with a payment date and a note). Instalment 2 is still due
        ' (BGN 1, no payment date).
        Exec("INSERT INTO M_Vam_G (Code_M_VAM, Code_G_Vam, Price_G_Vam, Date_G_Vam, Date_G_Pardakht, Matn_G_Vam, Code_SN, BGN) VALUES (" &
             Vam & ", 1, 200000, '1402/05/10', '1402/05/12', N'پرداخت با چک', " & Code_SN & ", 10), (" & Vam & ", 2, 200000, '1402/06/10', NULL, NULL, " & Code_SN & ", 1)")
        ' Each instalment is opened by its own ID and saved without changes.
        For Each G As Integer In {1, 2}
            Dim ID As Long = Count("Select ID_G_Vam From M_Vam_G Where Code_M_VAM = " & Vam & " AND Code_G_Vam = " & G)
            ' The saving is prepared before each load, because the modal load returns only once
            ' the form closes.
            Fill_And_Save(Of Frm_M_Vam_G)(Sub(F) Assert.Equal(200000.0, F.Z_Price_D.z_Price))
            ProgramHarness.OnUI(Sub() MDL_Form_Load(Main(), New Frm_M_Vam_G(Vam, ID), True, True))
        Next
        ' Re-saving a paid instalment keeps its payment date and note.
        Saved("M_Vam_G Where Code_M_VAM = " & Vam & " AND Code_G_Vam = 1 AND Date_G_Pardakht = '1402/05/12' AND Matn_G_Vam = N'پرداخت با چک'")
        ' Re-saving a due instalment marks it paid today: the payment date becomes MeDate and BGN
        ' becomes 10.
        Saved("M_Vam_G Where Code_M_VAM = " & Vam & " AND Code_G_Vam = 2 AND Date_G_Pardakht = '" & MeDate & "' AND BGN = 10")
    End Sub

    <Fact>
    Public Sub Taghvim_NextFromAMonthsLastDay_ShowsTheNextMonth()
        ' The titles of both calendars are collected, after Next and after a save.
        Dim Texts As New List(Of String)
        ProgramHarness.WhenShown(Of Frm_M_A_Taghvim)(Sub(F)
                                                         F.cmdNext.PerformClick()
                                                         Texts.Add(F.Text)
                                                         F.Close()
                                                     End Sub)
        ' This calendar is opened on the last day of month 10, then moved forward one month.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Main(), New Frm_M_A_Taghvim("1402/10/30"), True, True))
        ProgramHarness.WhenShown(Of Frm_M_Taghvim)(Sub(F)
                                                       F.cmdNext.PerformClick()
                                                       Texts.Add(F.Text)
                                                       F.CmdSave_Click(Nothing, EventArgs.Empty)
                                                       Texts.Add(F.Text)                   ' the save keeps the month shown
                                                       F.Close()
                                                   End Sub)
        ' The other calendar starts at the same last day and is moved forward the same way.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Main(), New Frm_M_Taghvim(1, "1402/10/30"), True, True))
        ' Three titles: one from the first calendar and two from the second.
        Assert.Equal(3, Texts.Count)
        Assert.All(Texts, Sub(T) Assert.EndsWith("بهمن 1402", T))     ' month 11 follows month 10
    End Sub

    <Fact>
    Public Sub A_Taghvim_ShowsTheMonthsDays()
        Dim Days As Integer = -1, Next_Days As Integer = -1
        ProgramHarness.WhenShown(Of Frm_M_A_Taghvim)(Sub(F)
                                                         ' Only the visible day boxes are counted, as the
                                                         ' month's days.
                                                         Days = F.Controls.OfType(Of Z_Taghvim).Count(Function(X) X.Visible)
                                                         F.cmdNext.PerformClick()
                                                         Next_Days = F.Controls.OfType(Of Z_Taghvim).Count(Function(X) X.Visible)
                                                         F.Close()
                                                     End Sub)
        ' This constructor takes only a year and a month.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Main(), New Frm_M_A_Taghvim("1403/07"), True, True))
        Assert.Equal(30, Days)          ' month 7 has 30 days
        Assert.Equal(30, Next_Days)     ' and month 8
    End Sub
End Class
