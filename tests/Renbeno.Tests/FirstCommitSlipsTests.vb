Imports System.Linq
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' Slips of first-commit files that gave a wrong result, each job run as the user runs it: the
''' orphan sponsors' report of a branch user, the branch a head-office user picks there and in the
''' charity-box report, the charity-box report's SMS, the users' activity report after
''' a user is saved, a needy request edited from its list, and a picture looked up by its folder and code
''' (which nothing calls). The rows have codes of their own (9241...), in branch 9241.
''' </summary>
<Collection("Database")>
Public Class FirstCommitSlipsTests
    Implements IDisposable

    ''' <summary>
    ''' Branch is both the branch code and the family's Code_M. Code keys the orphan, his
    ''' sponsorship, his request, the request subject and the first donor and box.
    ''' </summary>
    Private Const Branch As Long = 9241, Code As Long = 924101
    ''' <summary>
    ''' Seeded is Shared, so Seed runs only in the first constructed instance, and later tests of
    ''' the class reuse its rows.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' Resetting Last_Message keeps a failure message to what the current test caused.
        ESH_Error.Last_Message = ""
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Leftovers are deleted first, the sponsorship and box rows before their donors. Then one
    ''' branch, two donors with a box each, a family with one orphan member, his sponsorship, a
    ''' request subject and his active request are inserted.
    ''' </summary>
    Private Shared Sub Seed()
        ' U ends each VALUES tuple with BGN 1, Code_User 1, Code_Shobe 9241 and Level_U 0.
        ' U.Replace(")", "), ") turns ", 1, 1, 9241, 0)" into ", 1, 1, 9241, 0), ", so one INSERT
        ' carries two rows.
        Dim U As String = ", 1, 1, " & Branch & ", 0)"
        ' Each of these tables is keyed to the donors by Code_KH.
        For Each T As String In {"K_Aytam", "K_Sandogh", "K_Khayer"}
            Exec("DELETE FROM " & T & " WHERE Code_KH IN (924101, 924102)")
        Next
        Exec("DELETE FROM M_Darkhast WHERE Code_MA = " & Code)
        Exec("DELETE FROM M_Afrad WHERE Code_M = " & Branch)
        Exec("DELETE FROM M_Madad WHERE Code_M = " & Branch)
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child = " & Code)
        Exec("DELETE FROM S_Shobe WHERE Code_Shobe = " & Branch)
        ' The branch, which the reports' branch box looks up.
        Exec("INSERT INTO S_Shobe (Code_Shobe, Name_Shobe, BGN) VALUES (" & Branch & ", N'شعبه لغزش', 1)")
        ' Two donors, each with a box; the donor filter keeps the first. The first sponsors an orphan.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (924101, N'حسن', N'لغزش', '09120924101'" & U.Replace(")", "), ") &
             "(924102, N'رضا', N'لغزش', '09120924102'" & U)
        ' Each box belongs to the donor with the same code and repeats his name and mobile, which
        ' the SMS test reads back.
        Exec("INSERT INTO K_Sandogh (Code_S, Date_S, Code_KH, Name_S, Fame_S, Mobile, Modat, BGN, Code_User, Code_Shobe, Level_U) VALUES (924101, '1401/01/01', 924101, N'حسن', N'لغزش', '09120924101', 30" & U.Replace(")", "), ") &
             "(924102, '1401/01/01', 924102, N'رضا', N'لغزش', '09120924102', 30" & U)
        Exec("INSERT INTO M_Madad (Code_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Branch & U)
        ' The orphan is the family's member Code, with IS_Sarparast 1.
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code & ", " & Branch & ", 1, N'زهرا', N'لغزش', 1" & U)
        ' The sponsorship links donor 924101 to the orphan, in branch 9241.
        Exec("INSERT INTO K_Aytam (Code_K_Aytam, Date_K_Aytam_Az, Code_KH, Price_K_Aytam, Code_MA, Modat_Aytam, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code & ", '1402/01/01', 924101, 1000, " & Code & ", 30" & U)
        ' The subject is placed in the request group Noe_SMA.M_Darkhast.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & Code & ", N'درخواست لغزش', " & CInt(Z_Select.Noe_SMA.M_Darkhast) & ", 1)")
        ' An active request of the orphan.
        Exec("INSERT INTO M_Darkhast (Code_M_Darkhast, Date_M_Darkhast, Code_MA, Price_M_Darkhast, Code_Sl_Noe, Code_SL_Natije, Z_List_Darkhast, Matn_M_Darkhast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" &
             Code & ", '1402/01/01', " & Code & ", 0, 0, 0, '," & Code & ",', N''" & U)
    End Sub

    ''' <summary>Opens the report form T from the menu item, runs Steps on it (they click its report button) and returns the rows Frm_Prv shows.</summary>
    Private Shared Function Prv_Rows(Of T As Form)(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Steps As Action(Of T)) As Integer
        ' N stays -1 if no preview appears, so a report that opens none fails any row-count
        ' assertion.
        Dim N As Integer = -1
        ProgramHarness.WhenShown(Of Frm_Prv)(Sub(P)
                                                 N = P.MSH.RowCount
                                                 P.Close()
                                             End Sub)
        ' The Frm_Prv handler is registered before Menu_Dialog opens T and runs Steps, so it
        ' catches the preview the report button shows.
        Menu_Dialog(Item, Steps)
        Return N
    End Function

    ''' <summary>A branch user gets his branch's sponsorship; a branch-100 user who picks branch 100 in the branch box
    ''' gets neither the sponsorship nor the box of branch 9241.</summary>
    <Fact>
    Public Sub BranchReports_ShowTheUsersBranchOrTheBranchPicked()
        ' The global branch switch and the user's branch are saved here so Finally can restore
        ' them for other tests.
        Dim Shobe_On As Boolean = Mdls_Amval.IS_Shobe, Code_Shobe As Long = MdlUser.Code_Shobe
        Dim Aytam As Func(Of Integer) = Function() Prv_Rows(Of Frm_G_Aytam)(Function(M) M.Mt_Report_K_Aytam, Sub(F)
                                                                                                                   ' Only a branch-100 user ticks the branch filter and
                                                                                                                   ' picks branch 100. A branch user relies on his own
                                                                                                                   ' branch.
                                                                                                                   If MdlUser.Code_Shobe = 100 Then F.CHB_Shobe.Checked = True : F.Z_Shobe.ID = 100
                                                                                                                   F.CHB_Contact.Checked = True
                                                                                                                   F.txtCode1.Text = CStr(Code)
                                                                                                                   F.txtCode2.Text = CStr(Code)
                                                                                                                   F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                                                                               End Sub)
        ' With branch mode on and the user in branch 9241, the orphan's one sponsorship is
        ' reported.
        Mdls_Amval.IS_Shobe = True : MdlUser.Code_Shobe = Branch
        Try
            Assert.Equal(1, Aytam())
            ' As a branch-100 user picking branch 100, the sponsorship of branch 9241 must not
            ' appear.
            MdlUser.Code_Shobe = 100
            Assert.Equal(0, Aytam())
            ' The box report filtered to branch 100 and box code 924101 must also return no rows.
            Assert.Equal(0, Prv_Rows(Of Frm_G_Sandogh)(Function(M) M.Mt_S_Report, Sub(F)
                                                                                    F.CHB_Shobe.Checked = True
                                                                                    F.Z_Shobe.ID = 100
                                                                                    F.CHB_Code_CC.Checked = True
                                                                                    F.txtCC1.Text = CStr(Code)
                                                                                    F.txtCC2.Text = CStr(Code)
                                                                                    F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                                                End Sub))
        Finally
            Mdls_Amval.IS_Shobe = Shobe_On : MdlUser.Code_Shobe = Code_Shobe
        End Try
    End Sub

    <Fact>
    Public Sub Sandogh_SMS_GoesToTheBoxesOfTheFilteredDonorsOnly()
        Dim Mobiles As String() = Nothing
        ' The donor filter form opens from the box report's Cmd_Filter. It is set to donor 924101
        ' only.
        ProgramHarness.WhenShown(Of Frm_G_Khayer)(Sub(G)
                                                      G.CHB_Code_KH.Checked = True
                                                      G.txt_Code_KH1.Text = "924101"
                                                      G.txt_Code_KH2.Text = "924101"
                                                      G.CmdReport_Click(G.CmdReport, EventArgs.Empty)
                                                  End Sub)
        ProgramHarness.WhenShown(Of ESH.SMS.frm_SMS_All)(Sub(S)
                                                            ' The recipients are read from the Mobile column of
                                                            ' the DataTable behind the SMS form's first grid.
                                                            Mobiles = DirectCast(S.Controls.OfType(Of DataGridView).First.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(R) CStr(R("Mobile"))).ToArray
                                                            S.Close()
                                                        End Sub)
        ' The box range 924101 to 924102 covers both boxes, so only the donor filter can drop the
        ' second. CmdReport_Click is called with cmdSMS as its sender, the path that opens the SMS
        ' form handled above.
        Menu_Dialog(Of Frm_G_Sandogh)(Function(M) M.Mt_S_Report, Sub(F)
                                                                     F.CHB_Code_CC.Checked = True
                                                                     F.txtCC1.Text = "924101"
                                                                     F.txtCC2.Text = "924102"
                                                                     F.Cmd_Filter.PerformClick()
                                                                     F.CmdReport_Click(F.cmdSMS, EventArgs.Empty)
                                                                 End Sub)
        Assert.Equal({"09120924101"}, Mobiles)
    End Sub

    <Fact>
    Public Sub User_SavedFromItsList_IsReportedAsANewSave()
        ' Leftover users of the test's name and activity rows of the user form's text are cleared,
        ' so the report counts one row.
        Exec("Delete From User_Setting Where Name_User = N'کاربر لغزش'")
        Exec("Delete From User_Opr Where Matn_SU = N'تعريف كاربران'")
        Dim Code_User As Long
        Fill_And_Save(Of Frm_ST_User)(Sub(F)
                                          ' The code the form proposes is kept, so the report can
                                          ' be narrowed to this user.
                                          Code_User = CLng(F.txtCode.Z_Val)
                                          F.TextBox2.Text = "کاربر لغزش"
                                          F.txtPass.Text = "9241"
                                          F.txtPass2.Text = "9241"
                                          F.Z_Vahed.ID = 1
                                      End Sub)
        ' The user list's New button is clicked after the save. The report must still show that
        ' save once, as a new save.
        Menu_List(Function(M) M.Mt_ST_U_Tarif, Sub(L) L.CmdNew_Click(Nothing, Nothing))
        ' The activity report on the form's saves of that code, of the kind "ذخیره جدید".
        Assert.Equal(1, Prv_Rows(Of Frm_ST_G_User)(Function(M) M.Mt_ST_U_Report, Sub(F)
                                                                                   F.CHB_Delete.Checked = True
                                                                                   F.TxTCode1.Text = CStr(Code_User)
                                                                                   F.TxTCode2.Text = CStr(Code_User)
                                                                                   F.CHB_Matn.Checked = True
                                                                                   F.txt_Text.Text = "تعريف كاربران"
                                                                                   F.CHB_Noe.Checked = True
                                                                                   ' Index 7 of CMB_Report is the kind of the save
                                                                                   ' being counted. The code range, text filter and
                                                                                   ' kind narrow the report to one row.
                                                                                   F.CMB_Report.SelectedIndex = 7
                                                                                   F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                                               End Sub))
        ' The activity rows stay and are cleared by name at the next run's start.
        Exec("Delete From User_Setting Where Code_User = " & Code_User)
    End Sub

    <Fact>
    Public Sub Darkhast_EditedFromItsList_StaysActive()
        Fill_And_Save(Of Frm_M_Darkhast)(Sub(F) F.txtMatn.Text = "اصلاح لغزش")
        Menu_List(Function(M) M.Mt_M_Darkhast_Edit, Sub(L)
                                                        ' FindIndex returns the row whose first column is
                                                        ' the seeded request, or -1 when it is not listed.
                                                        L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code)
                                                        ' Edit opens Frm_M_Darkhast, filled with the new
                                                        ' text by Fill_And_Save. The request must keep BGN 1
                                                        ' after the save.
                                                        L.CmdEdit_Click(Nothing, Nothing)
                                                    End Sub)
        Assert.Equal(1L, Count("Select Count(*) From M_Darkhast Where Code_M_Darkhast = " & Code & " AND Matn_M_Darkhast = N'اصلاح لغزش' AND BGN = 1"))
    End Sub

    <Fact>
    Public Sub Load_Image_OfAFolderAndACode_WithNoPictureIsNothing()
        ' No picture is stored for folder "Khayer" and code 924101, so the load returns Nothing.
        Assert.Null(ProgramHarness.OnUI(Function() MdlsGraphic.MDL_Load_Image(Main, "Khayer", Code)))
    End Sub
End Class
