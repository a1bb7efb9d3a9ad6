Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The needy side's forms, behind the licence check: each saves its record, reads it back,
''' edits it, and refuses an empty required field; the record is then deleted as Frm_MSH deletes it.
''' The rows the forms look up (a family, an account, a cash box, a store and a goods with stock, a
''' class, a request, list items) have codes of their own (9131...).
''' </summary>
<Collection("Database")>
Public Class NeedyFormsTests
    Implements IDisposable

    ''' <summary>
    ''' Every lookup row gets its own code in the 9131 range, so seeding can delete and re-insert it
    ''' without touching other data. A member code is its family code times 100 plus the member's
    ''' number: 9131 × 100 + 1 = 913101, the seeded head, and the second member is 913102.
    ''' </summary>
    Private Const Code_M As Long = 9131, Code_MA As Long = 913101, Code_HS As Long = 9131, Code_SN As Long = 9131
    Private Const Code_AN As Long = 9131, Code_K As Long = 9131, Code_Class As Long = 9131, Code_Darkhast As Long = 9131
    ''' <summary>
    ''' The four list items go into ST_Child under different list groups (Noe_SMA values). One table
    ''' can hold them all because their codes, 913101 to 913104, do not overlap.
    ''' </summary>
    Private Const SL_Sahm As Long = 913101, SL_Vaziat As Long = 913102, SL_Natije As Long = 913103, SL_Darkhast As Long = 913104
    ''' <summary>
    ''' xUnit makes a new instance for each test, but this Shared flag outlives those instances.
    ''' Seed therefore runs once per test run, on the first constructor call.
    ''' </summary>
    Private Shared Seeded As Boolean

    ''' <summary>
    ''' This runs before every test. Questions get answered, the program is started, and the fixed
    ''' rows exist before any form opens.
    ''' </summary>
    Public Sub New()
        ' Every message the program shows is answered Yes through this hook, so confirmation
        ' prompts do not wait for a user. Dispose puts it back to Nothing.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' The program is started behind the licence check the class summary names, before any form
        ' is created.
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    ''' <summary>
    ''' Only the answer hook is reset here. The rows each test writes are deleted at the end of that
    ''' test itself.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>The save did not go through, and the user was told why.</summary>
    Private Shared Sub Refused(ByVal F As Form, ByVal Reason As String)
        ' A successful save leaves the form's DialogResult at Yes, as the other asserts show, so
        ' anything else means the save stopped.
        Assert.NotEqual(DialogResult.Yes, F.DialogResult)
        ' Last_Message holds the text last shown to the user. Only a fragment naming the missing
        ' field is matched, not the whole sentence.
        Assert.Contains(Reason, ESH_Error.Last_Message)
    End Sub

    ''' <summary>
    ''' Each seeded table is first cleared of its fixed code and then filled again. A rerun after a
    ''' failed test therefore meets no duplicate keys and no leftovers.
    ''' </summary>
    Private Shared Sub Seed()
        ' The seeded rows carry the current user's branch (Code_Shobe).
        Dim Sh As Long = MdlUser.Code_Shobe
        ' U ends each INSERT by supplying the last columns: Code_User 1, the branch, and the guest
        ' user level. It also closes the VALUES parenthesis, so every statement below stops right
        ' before it.
        Dim U As String = ", 1, " & Sh & ", " & CInt(ESH.Public.User.ZS_User_Levle.User_Mehman) & ")"
        ' Removing all four list items by code lets the single multi-row INSERT below succeed on
        ' every run.
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (" & SL_Sahm & "," & SL_Vaziat & "," & SL_Natije & "," & SL_Darkhast & ")")
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & SL_Sahm & ", N'سهم آزمون', " & CInt(Z_Select.Noe_SMA.M_Sahm) & ", 1), (" &
             SL_Vaziat & ", N'وضعیت آزمون', " & CInt(Z_Select.Noe_SMA.M_Vaziat) & ", 1), (" & SL_Natije & ", N'موضوع آزمون', " & CInt(Z_Select.Noe_SMA.M_Darkhast_Mozo) & ", 1), (" &
             SL_Darkhast & ", N'درخواست آزمون', " & CInt(Z_Select.Noe_SMA.M_Darkhast) & ", 1)")
        ' This is the expense account (Noe_HS 2) that the aid forms below charge.
        Exec("DELETE FROM S_Hesab WHERE Code_HS = " & Code_HS)
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'هزینه مددجویان آزمون', 2, 1" & U)
        ' The cash box used by the cash and slip forms.
        Exec("DELETE FROM S_Sandogh WHERE Code_SN = " & Code_SN)
        Exec("INSERT INTO S_Sandogh (Code_SN, Name_SN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_SN & ", N'صندوق آزمون', 1" & U)
        ' The store that the goods slip and the basket take goods from.
        Exec("DELETE FROM A_T_Anbar WHERE Code_AN = " & Code_AN)
        Exec("INSERT INTO A_T_Anbar (Code_AN, Name_AN, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_AN & ", N'انبار آزمون', 1" & U)
        ' One goods item with a price of 1000. The slip and basket tests enter the same price per
        ' unit.
        Exec("DELETE FROM A_T_Kala WHERE Code_K = " & Code_K)
        Exec("INSERT INTO A_T_Kala (Code_K, Name_K, Price_Pish, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_K & ", N'برنج آزمون', 1000, 1" & U)
        ' The opening-stock row reuses the goods code as its own key. That gives the goods 1000
        ' units at 1000 in the store above, so issuing 3 or 5 units has stock behind it.
        Exec("DELETE FROM A_Eftetahie WHERE Code_AE = " & Code_K)
        Exec("INSERT INTO A_Eftetahie (Code_AE, Date_EF, Code_AN, Code_K, Num_F, Price, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_K & ", '1390/01/01', " & Code_AN & ", " & Code_K & ", 1000, 1000, 1" & U)
        ' Members are cleared along with the family, so the two INSERTs below cannot collide with
        ' members left by an earlier run.
        Exec("DELETE FROM M_Madad WHERE Code_M = " & Code_M)
        Exec("DELETE FROM M_Afrad WHERE Code_M = " & Code_M)
        ' The family row needs its share list item (Code_SL_Sahm). This is the item the family
        ' form also picks.
        Exec("INSERT INTO M_Madad (Code_M, Code_SL_Sahm, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_M & ", " & SL_Sahm & ", 1" & U)
        ' The first member is marked head of family (IS_Sarparast 1). The pension-slip test
        ' expects its cash row to name this member.
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_MA & ", " & Code_M & ", 1, N'مریم', N'آزمون', 1, 1" & U)
        ' The second member's code is Code_MA + 1 = 913102. It is not a head.
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_MA + 1 & ", " & Code_M & ", 2, N'سارا', N'آزمون', 0, 1" & U)
        ' A class with both members enrolled. The attendance test expects its grid to show exactly
        ' these two rows.
        Exec("DELETE FROM M_Class WHERE Code_Class = " & Code_Class)
        Exec("DELETE FROM M_Class_Item WHERE Code_Class = " & Code_Class)
        Exec("INSERT INTO M_Class (Code_Class, Name_Class, Date_Class, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_Class & ", N'کلاس آزمون', '1390/01/01', 1" & U)
        ' Item order matters here: the attendance test edits grid row 1 and then reads that change
        ' back under Code_MA + 1.
        Exec("INSERT INTO M_Class_Item (Code_Class, Code_MA, Name_MA) VALUES (" & Code_Class & ", " & Code_MA & ", N'مریم آزمون'), (" & Code_Class & ", " & Code_MA + 1 & ", N'سارا آزمون')")
        ' The request the decision test starts from. It names member 913101, asks for 250000, and
        ' carries a request list in the ",code," form.
        Exec("DELETE FROM M_Darkhast WHERE Code_M_Darkhast = " & Code_Darkhast)
        Exec("INSERT INTO M_Darkhast (Code_M_Darkhast, Date_M_Darkhast, Code_MA, Price_M_Darkhast, Code_SL_Natije, Z_List_Darkhast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" &
             Code_Darkhast & ", '1390/01/01', " & Code_MA & ", 250000, " & SL_Natije & ", '," & SL_Darkhast & ",', 1" & U)
    End Sub

    <Fact>
    Public Sub Madad_Family_SavedReadBackEditedDeleted_NoHeadRefused()
        ' The code is captured inside the form's action so the queries after the form closes can
        ' use it.
        Dim Code As Long
        ' Passing 0 opens the form empty, for a new family.
        With_Form(Function() New Frm_M_Madad(0),
                  Sub(F)
                      ' The form shows the code the new record will get before it saves, so it is
                      ' read here first.
                      Code = CLng(F.txtCode.Z_Val)
                      F.txtClasse.Text = "الف-12"
                      F.Z_SL_Sahm.ID = SL_Sahm
                      F.Z_SL_Vaziat.ID = SL_Vaziat
                      ' Click handlers are called directly with no sender, as the button would.
                      F.CmdSave_Click(Nothing, Nothing)
                      ' At this point there are no members yet, so the save must stop and ask for
                      ' a head of family.
                      Refused(F, "سرپرست")                  ' no head of family yet
                      F.txtName_M.Text = "علی"
                      F.txtFame_M.Text = "کریمی"
                      ' Only the first member added is ticked as head.
                      F.CHB_Sarparast.Checked = True
                      ' This adds the typed member to the family's grid. Two calls give two
                      ' members, and both are written by the family save below.
                      F.cmdAfrad_Save_Click(Nothing, Nothing)
                      F.txtName_M.Text = "زهرا"
                      F.txtFame_M.Text = "کریمی"
                      F.cmdAfrad_Save_Click(Nothing, Nothing)
                      ' Saving again on the same form, after the refusal, now succeeds.
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("الف-12", Find("Select Classe_M From M_Madad Where Code_M = " & Code))
        Assert.Equal(2L, Count("Select Count(*) From M_Afrad Where Code_M = " & Code))
        ' Get_Name_M gives the head's first and last name joined by a space, so this checks which
        ' member became head.
        Assert.Equal("علی کریمی", Find("Select dbo.Get_Name_M(" & Code & ")"))
        ' Members are numbered family code × 100 + member number. For a family code of 57, the
        ' second member is 5702.
        Assert.Equal(1L, Count("Select Count(*) From M_Afrad Where Code_MA = " & Code * 100 + 2))

        ' Opening with the saved code reloads the record, so the field and the two-row grid must
        ' show what was saved.
        With_Form(Function() New Frm_M_Madad(Code),
                  Sub(F)
                      Assert.Equal("الف-12", F.txtClasse.Text)
                      Assert.Equal(2, F.DGV_Afrad.Rows.Count)
                      F.txtClasse.Text = "ب-7"
                      ' The edit must keep both members, not drop or duplicate them.
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("ب-7", Find("Select Classe_M From M_Madad Where Code_M = " & Code))
        Assert.Equal(2L, Count("Select Count(*) From M_Afrad Where Code_M = " & Code))

        ' The family row goes through Delete_Row, the same deletion the class summary ties to
        ' Frm_MSH. Its members are removed by a direct statement.
        Delete_Row("M_Madad", "Code_M", Code)
        Exec("Delete From M_Afrad Where Code_M = " & Code)
    End Sub

    <Fact>
    Public Sub Naghd_CashAid_SavedReadBackEditedDeleted_NoFamilyRefused()
        Dim Code As Long
        ' Opening with 0 and False starts a new cash aid.
        With_Form(Function() New Frm_M_Naghd(0, False),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      ' Amount, account, payment method and cash box are all set first, so the
                      ' only field missing is the member.
                      F.Z_Price.z_Price = 500000
                      F.Z_Hesab.ID = Code_HS
                      F.CMB_Shive.SelectedIndex = 0
                      F.Z_Sandogh.ID = Code_SN
                      F.CmdSave_Click(Nothing, Nothing)
                      Refused(F, "مددجو")                   ' no family member
                      F.Z_Afrad.ID = Code_MA
                      F.txtBabat.Text = "کمک اجاره"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' Count reads a single scalar as Long. The cast to bigint makes the stored amount
        ' comparable to the Long 500000.
        Assert.Equal(500000L, Count("Select cast(Price_M_Naghd as bigint) From M_Naghd Where Code_M_Naghd = " & Code))
        ' The chosen cash box must be stored on the row.
        Assert.Equal(Code_SN, Count("Select Code_SN From M_Naghd Where Code_M_Naghd = " & Code))

        With_Form(Function() New Frm_M_Naghd(Code, False),
                  Sub(F)
                      ' On reload the amount comes back as a Double, hence 500000.0.
                      Assert.Equal(500000.0, F.Z_Price.z_Price)
                      Assert.Equal("کمک اجاره", F.txtBabat.Text)
                      F.Z_Price.z_Price = 700000
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' Saving an existing record overwrites its amount: 500000 becomes 700000.
        Assert.Equal(700000L, Count("Select cast(Price_M_Naghd as bigint) From M_Naghd Where Code_M_Naghd = " & Code))
        Delete_Row("M_Naghd", "Code_M_Naghd", Code)
    End Sub

    <Fact>
    Public Sub Naghd_PaysPensionSlips_SlipMarkedPaid()
        ' This takes the next free slip code, the highest plus one. On an empty table ISNULL makes
        ' it 0 + 1 = 1.
        Dim Code_HG As Long = Count("Select ISNULL(Max(Code_M_HG),0) + 1 From M_HG")
        ' The pension slip is written with BGN 1, belongs to family 9131 and is worth 900000.
        Exec("INSERT INTO M_HG (Code_M_HG, Date_M_HG, Code_M, Price_M_HG, Matn_M_HG, BGN, ACC_BGN) VALUES (" & Code_HG & ", '1390/02/01', " & Code_M & ", 900000, N'مستمری', 1, 1)")
        ' This constructor takes a comma-terminated list of slip codes and the total to pay. For
        ' slip 42 the list is "42,".
        With_Form(Function() New Frm_M_Naghd(Code_HG & ",", 900000),
                  Sub(F)
                      ' Only the account and the cash box are set. The amount comes from the
                      ' constructor.
                      F.Z_Hesab.ID = Code_HS
                      F.Z_Sandogh.ID = Code_SN
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' After payment the slip's BGN moves from 1 to 9.
        Assert.Equal(9L, Count("Select BGN From M_HG Where Code_M_HG = " & Code_HG))
        ' The slip names only the family, yet the cash row is stored under member 913101, the
        ' family's seeded head.
        Assert.Equal(Code_MA, Count("Select Code_MA From M_Naghd Where Code_M_HG = " & Code_HG))
        ' The cash row is found by slip code, since its own code is never read.
        Exec("Delete From M_Naghd Where Code_M_HG = " & Code_HG)
        Delete_Row("M_HG", "Code_M_HG", Code_HG)
    End Sub

    ''' <summary>
    ''' Goods slip: the first save is refused for lack of goods lines, then one line is added and
    ''' the record is saved, reloaded, edited and deleted.
    ''' </summary>
    <Fact>
    Public Sub Havale_GoodsSlip_SavedReadBackEditedDeleted_NoGoodsRefused()
        Dim Code As Long
        With_Form(Function() New Frm_M_Havale(0, False),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Afrad.ID = Code_MA
                      F.Z_Hesab.ID = Code_HS
                      ' A member and an account are set, but the detail grid is still empty.
                      F.CmdSave_Click(Nothing, Nothing)
                      Refused(F, "کالا")                    ' no goods
                      F.Z_Anbar.ID = Code_AN
                      F.Z_Kala.ID = Code_K
                      ' 3 units at 1000 each.
                      F.txtNum.Text = "3"
                      F.Z_Price_K.z_Price = 1000
                      ' The add button moves the line into the grid and updates the total: 3 ×
                      ' 1000 = 3000.
                      F.cmdAdd_Click(Nothing, Nothing)
                      Assert.Equal(3000.0, F.Z_Price_Kol.z_Price)
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(3000L, Count("Select cast(Price_Kol as bigint) From M_Havale Where Code_MAH = " & Code))
        ' Exactly one detail line must be stored for this goods item.
        Assert.Equal(1L, Count("Select Count(*) From M_Havale_DTL Where Code_MAH = " & Code & " AND Code_K = " & Code_K))

        With_Form(Function() New Frm_M_Havale(Code, False),
                  Sub(F)
                      Assert.Equal(1, F.DGV_DTL.Rows.Count)
                      F.txtMatn.Text = "تحویل شد"
                      ' Saving only the note must leave the single detail line as it is, not add a
                      ' second copy.
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("تحویل شد", Find("Select Sharh_MAH From M_Havale Where Code_MAH = " & Code))
        Assert.Equal(1L, Count("Select Count(*) From M_Havale_DTL Where Code_MAH = " & Code))
        ' The header row is deleted first and its detail lines after it.
        Delete_Row("M_Havale", "Code_MAH", Code)
        Exec("Delete From M_Havale_DTL Where Code_MAH = " & Code)
    End Sub

    <Fact>
    Public Sub Sabad_Basket_SavedReadBackEditedDeleted_NoTitleRefused()
        Dim Code As Long
        With_Form(Function() New Frm_M_Sabad(0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Anbar.ID = Code_AN
                      F.Z_Kala.ID = Code_K
                      F.txtNum.Text = "2"
                      F.Z_Price_K.z_Price = 1000
                      ' 2 units at 1000 each. The detail sum checked below is 2 × 1000 = 2000.
                      F.cmdAdd_Click(Nothing, Nothing)
                      F.CmdSave_Click(Nothing, Nothing)
                      ' The refusal message is a general prompt, matched on its opening word.
                      Refused(F, "لطفا")                    ' no title
                      F.txtName.Text = "سبد ماه رمضان"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("سبد ماه رمضان", Find("Select Sharh_Sabad From M_Sabad Where Code_Sabad = " & Code))
        ' This sums quantity times price over all the basket's lines, so an extra or changed line
        ' would change the 2000.
        Assert.Equal(2000L, Count("Select cast(Sum(Num_F * Price) as bigint) From M_Sabad_DTL Where Code_Sabad = " & Code))

        With_Form(Function() New Frm_M_Sabad(Code),
                  Sub(F)
                      Assert.Equal("سبد ماه رمضان", F.txtName.Text)
                      Assert.Equal(1, F.DGV_DTL.Rows.Count)
                      F.txtName.Text = "سبد عید"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("سبد عید", Find("Select Sharh_Sabad From M_Sabad Where Code_Sabad = " & Code))
        ' After renaming, the basket still has exactly one line.
        Assert.Equal(1L, Count("Select Count(*) From M_Sabad_DTL Where Code_Sabad = " & Code))
        Delete_Row("M_Sabad", "Code_Sabad", Code)
        Exec("Delete From M_Sabad_DTL Where Code_Sabad = " & Code)
    End Sub

    <Fact>
    Public Sub Havale_Groh_IssuesBasketToFamilies_NoFamilyRefused()
        ' The basket is written directly: one line of 5 units at 1000, coefficient (Zarib) 1.
        Dim Code_Sabad As Long = Count("Select ISNULL(Max(Code_Sabad),0) + 1 From M_Sabad")
        Exec("INSERT INTO M_Sabad (Code_Sabad, Sharh_Sabad, BGN) VALUES (" & Code_Sabad & ", N'سبد گروهی', 1)")
        Exec("INSERT INTO M_Sabad_DTL (Code_Sabad, Code_AN, Code_K, Sharh_K, Num_F, Zarib, Price) VALUES (" & Code_Sabad & ", " & Code_AN & ", " & Code_K & ", N'برنج', 5, 1, 1000)")
        ' This is the next slip code before the form saves. The first slip the group issue writes
        ' gets this code, which is how the asserts find it.
        Dim First As Long = Count("Select ISNULL(Max(Code_MAH),0) + 1 From M_Havale")
        With_Form(Function() New Frm_M_Havale_Groh(),
                  Sub(F)
                      ' A basket and an account are set, but no family yet.
                      F.Z_Sabad.ID = Code_Sabad
                      F.Z_Hesab.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      Refused(F, "مددجو")                   ' no family picked
                      ' The family list is a comma-terminated string of family codes, here the
                      ' single seeded family 9131.
                      F.Set_List(Code_M & ",")
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' The slip is written under the family's head member, 913101.
        Assert.Equal(Code_MA, Count("Select Code_MA From M_Havale Where Code_MAH = " & First))
        ' The slip total comes from the basket line: 5 × 1000 = 5000.
        Assert.Equal(5000L, Count("Select cast(Price_Kol as bigint) From M_Havale Where Code_MAH = " & First))
        Assert.Equal(1L, Count("Select Count(*) From M_Havale_DTL Where Code_MAH = " & First))
        Delete_Row("M_Havale", "Code_MAH", First)
        Exec("Delete From M_Havale_DTL Where Code_MAH = " & First)
        ' The basket lines are deleted along with the basket header, since this test wrote them
        ' itself.
        Exec("Delete From M_Sabad_DTL Where Code_Sabad = " & Code_Sabad)
        Delete_Row("M_Sabad", "Code_Sabad", Code_Sabad)
    End Sub

    <Fact>
    Public Sub HG_Vosol_ListsTheSlipsChosen_EmptyCodeRefused()
        ' A new pension slip (BGN 1) with the next free code, for the seeded family.
        Dim Code_HG As Long = Count("Select ISNULL(Max(Code_M_HG),0) + 1 From M_HG")
        Exec("INSERT INTO M_HG (Code_M_HG, Date_M_HG, Code_M, Price_M_HG, Matn_M_HG, BGN, ACC_BGN) VALUES (" & Code_HG & ", '1390/03/01', " & Code_M & ", 400000, N'مستمری', 1, 1)")
        ' -1 means the list form never appeared.
        Dim Rows As Integer = -1
        ' The handler is registered before the report runs, because the list opens from inside the
        ' click. It records the row count and closes the list so the click can return.
        ProgramHarness.WhenShown(Of Frm_S_Pr)(Sub(P)
                                                  Rows = P.MSH.RowCount
                                                  P.Close()
                                              End Sub)
        With_Form(Function() New Frm_M_HG_Vosol(),
                  Sub(F)
                      ' Filtering by code is switched on while both code boxes are still empty.
                      F.CHB_Code.Checked = True
                      F.CmdReport_Click(Nothing, Nothing)
                      ' With empty codes the report stops with a prompt, so the handler never ran
                      ' and Rows is still -1.
                      Assert.Equal(-1, Rows)                                  ' no codes: the list does not open
                      Assert.Contains("لطفا", ESH_Error.Last_Message)
                      ' Both ends of the code range are the new slip, so at most that slip can
                      ' match.
                      F.txtCode1.Text = Code_HG
                      F.txtCode2.Text = Code_HG
                      ' The first status option, which the slip's BGN of 1 falls under.
                      F.CMB_BGN.SelectedIndex = 0
                      F.CmdReport_Click(Nothing, Nothing)
                  End Sub)
        ' The second report listed exactly the one slip.
        Assert.Equal(1, Rows)
        Delete_Row("M_HG", "Code_M_HG", Code_HG)
    End Sub

    <Fact>
    Public Sub Mosavabe_Decision_SavedReadBackEditedDeleted_NoRequestRefused()
        ' The constructor takes a request code and a decision code. With both 0 there is no
        ' request to decide on.
        With_Form(Function() New Frm_M_Mosavabe(0, 0),
                  Sub(F)
                      F.CmdSave_Click(Nothing, Nothing)
                      Refused(F, "درخواست")                 ' no request
                  End Sub)
        Dim Code As Long
        ' A request code with decision 0 starts a new decision for that request.
        With_Form(Function() New Frm_M_Mosavabe(Code_Darkhast, 0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      ' The member ID is compared as a string because the control may hold it in
                      ' another type.
                      Assert.Equal(Code_MA.ToString, Convert.ToString(F.Z_Afrad.ID))   ' taken from the request
                      ' The amount is prefilled from the request's 250000 and then lowered before
                      ' saving.
                      Assert.Equal(250000.0, F.Z_Price.z_Price)
                      F.Z_Price.z_Price = 200000
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' The decision keeps a link to its request.
        Assert.Equal(Code_Darkhast, Count("Select Code_M_Darkhast From M_Mosavabe Where Code_M_Mosavabe = " & Code))
        Assert.Equal(200000L, Count("Select cast(Price_M_Mosavabe as bigint) From M_Mosavabe Where Code_M_Mosavabe = " & Code))

        ' Request 0 with a decision code reloads the saved decision, without a request to fill
        ' from.
        With_Form(Function() New Frm_M_Mosavabe(0, Code),
                  Sub(F)
                      Assert.Equal(200000.0, F.Z_Price.z_Price)
                      F.txtMatn.Text = "تصویب شد"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("تصویب شد", Find("Select Matn_M_Mosavabe From M_Mosavabe Where Code_M_Mosavabe = " & Code))
        ' Editing only the note must leave the approved amount at 200000.
        Assert.Equal(200000L, Count("Select cast(Price_M_Mosavabe as bigint) From M_Mosavabe Where Code_M_Mosavabe = " & Code))
        Delete_Row("M_Mosavabe", "Code_M_Mosavabe", Code)
    End Sub

    <Fact>
    Public Sub Vam_LoanAndInstalments_SavedReadBackEditedDeleted_NoCountRefused()
        Dim Code As Long
        With_Form(Function() New Frm_M_Vam(0),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      F.Z_Afrad.ID = Code_MA
                      F.Z_Price.z_Price = 1000000
                      F.Z_Price_Baz.z_Price = 1000000
                      F.Z_Hesab.ID = Code_HS
                      F.CmdSave_Click(Nothing, Nothing)
                      ' The instalment count is the missing field, and the refusal message is a
                      ' general prompt.
                      Refused(F, "لطفا")                    ' no number of instalments
                      F.txtNum_Gest.Text = "3"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(1000000L, Count("Select cast(Price_M_Vam as bigint) From M_Vam Where Code_M_Vam = " & Code))
        ' The save writes one M_Vam_G row per instalment: 3.
        Assert.Equal(3L, Count("Select Count(*) From M_Vam_G Where Code_M_VAM = " & Code))
        ' The instalments must add up to the whole loan. Here 1000000 is split over 3.
        Assert.Equal(1000000L, Count("Select cast(Sum(Price_G_Vam) as bigint) From M_Vam_G Where Code_M_VAM = " & Code))

        With_Form(Function() New Frm_M_Vam(Code),
                  Sub(F)
                      Assert.Equal(3, F.DGV_Ghest.Rows.Count)
                      ' Saving with 4 instead of 3 rebuilds the schedule.
                      F.txtNum_Gest.Text = "4"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' The schedule now has 4 rows, not 3 + 4, and they still add up to 1000000.
        Assert.Equal(4L, Count("Select Count(*) From M_Vam_G Where Code_M_VAM = " & Code))
        Assert.Equal(1000000L, Count("Select cast(Sum(Price_G_Vam) as bigint) From M_Vam_G Where Code_M_VAM = " & Code))
        Delete_Row("M_Vam", "Code_M_Vam", Code)
        Exec("Delete From M_Vam_G Where Code_M_VAM = " & Code)
    End Sub

    <Fact>
    Public Sub Sanad_IssuesToAccounting_NoKindRefused()
        ' A cash aid is written directly with ACC_BGN 1, which is the value the issue changes.
        Dim Code As Long = Count("Select ISNULL(Max(Code_M_Naghd),0) + 1 From M_Naghd")
        Exec("INSERT INTO M_Naghd (Code_M_Naghd, Date_M_Naghd, Code_MA, Price_M_Naghd, Code_HS, BGN, ACC_BGN) VALUES (" & Code & ", '1389/12/29', " & Code_MA & ", 1000, " & Code_HS & ", 1, 1)")
        ' The issuing form is opened through its main-menu item, and the action runs while it is
        ' open.
        Menu_Dialog(Of Frm_M_Sanad)(Function(M) M.Mt_M_Sanad,
                  Sub(F)
                      F.CHB_D1.Checked = True
                      F.Z_Date_Az_D1.Text = "1389/12/29"
                      F.Z_Date_Ta_D1.Text = "1389/12/29"
                      ' All six record kinds are unticked, so the issue has nothing to post.
                      For Each C As CheckBox In {F.CHB_Naghd, F.CHB_Havale, F.CHB_Darman, F.CHB_Other, F.CHB_Vam, F.CHB_HG}
                          C.Checked = False
                      Next
                      ' With no kind ticked, the issue button must refuse.
                      F.Cmd_BGN_Click(Nothing, Nothing)
                      Refused(F, "نوع سند")                 ' no kind ticked
                      F.CHB_Naghd.Checked = True
                      ' The report fills the grid before issuing, and its first row carries 1 in
                      ' its second column.
                      F.CmdReport_Click(Nothing, Nothing)
                      Assert.Equal(1L, CLng(CType(F.DGV_Sanad.DataSource, DataTable).Rows(0)(1)))
                      F.Cmd_BGN_Click(Nothing, Nothing)
                      ' Once cash aids are ticked, issuing completes with DialogResult Yes.
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        ' After issuing, the cash row's ACC_BGN moves from 1 to 2.
        Assert.Equal(2L, Count("Select ACC_BGN From M_Naghd Where Code_M_Naghd = " & Code))
        Delete_Row("M_Naghd", "Code_M_Naghd", Code)
    End Sub

    <Fact>
    Public Sub Class_Attendance_SavedReadBackEditedDeleted_NoClassRefused()
        ' The constructor takes an attendance code and a class code. With both 0 there is no class
        ' to take attendance for.
        With_Form(Function() New Frm_M_Class_Attendance(0, 0),
                  Sub(F)
                      F.CmdSave_Click(Nothing, Nothing)
                      Refused(F, "کلاس")                    ' no class
                  End Sub)
        Dim Code As Long
        ' A class code loads that class's enrolled members as grid rows.
        With_Form(Function() New Frm_M_Class_Attendance(0, Code_Class),
                  Sub(F)
                      Code = CLng(F.txtCode.Z_Val)
                      Assert.Equal(2, F.DGV_Item.Rows.Count)
                      ' Grid row 1 is the second enrolled member, 913102, as the lookup below
                      ' confirms.
                      F.DGV_Item.Rows(1).Cells("IS_Hozor").Value = False
                      F.DGV_Item.Rows(1).Cells("Matn_Attendance").Value = "بیمار"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal(Code_Class, Count("Select Code_Class From M_Class_Attendance Where Code_Class_Attendance = " & Code))
        ' Both members get an attendance row, whether present or not.
        Assert.Equal(2L, Count("Select Count(*) From M_Class_Attendance_Item Where Code_Class_Attendance = " & Code))
        Assert.Equal("بیمار", Find("Select Matn_Attendance From M_Class_Attendance_Item Where Code_Class_Attendance = " & Code & " AND Code_MA = " & Code_MA + 1))

        ' Opening by attendance code reloads the rows saved above.
        With_Form(Function() New Frm_M_Class_Attendance(Code, 0),
                  Sub(F)
                      Assert.Equal(2, F.DGV_Item.Rows.Count)
                      F.txtMatn.Text = "جلسه دوم"
                      F.CmdSave_Click(Nothing, Nothing)
                      Assert.Equal(DialogResult.Yes, F.DialogResult)
                  End Sub)
        Assert.Equal("جلسه دوم", Find("Select Matn_Class_Attendance From M_Class_Attendance Where Code_Class_Attendance = " & Code))
        ' Re-saving keeps exactly one absent member, the one marked in the first pass.
        Assert.Equal(1L, Count("Select Count(*) From M_Class_Attendance_Item Where Code_Class_Attendance = " & Code & " AND IS_Hozor = 0"))
        Delete_Row("M_Class_Attendance", "Code_Class_Attendance", Code)
        Exec("Delete From M_Class_Attendance_Item Where Code_Class_Attendance = " & Code)
    End Sub
End Class
