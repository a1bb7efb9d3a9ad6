Imports System.Linq
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' Calls with their referral, conferences and meetings, run as the program runs them: the
''' main menu's item (or MDL_Form_Load, as the program opens a form), the entry form filled and saved,
''' and the rows it wrote read back. The rows the forms look up have codes of their own (91725x).
''' </summary>
<Collection("Database")>
Public Class MeetingScreensTests
    Implements IDisposable

    ''' <summary>
    ''' The family, the donor and the Mozo child all share 917251, each in its own table; the one
    ''' member, Code_MA, is 91725101 under family 917251.
    ''' </summary>
    Private Const Code_KH As Long = 917251, Code_M As Long = 917251, Code_MA As Long = 91725101, SL_Mozo As Long = 917251, SL_H_Noe As Long = 917252, SL_Davat As Long = 917253
    ''' <summary>
    ''' Shared so that Seed runs once per test process, although xUnit builds a new instance of the
    ''' class for each test.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ' With every question answered Yes, a confirmation a form asks while saving goes on
        ' instead of waiting for a click.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' Cleared here so that a message Has_Row reports on failure comes from this test and not
        ' from an earlier one.
        ESH_Error.Last_Message = ""
        ' Runs before Seed, whose inserts take MdlUser.Code_Shobe.
        ProgramHarness.StartBehindLock()
        ' The first test of the process seeds; the rest reuse the rows, which no test here
        ' deletes.
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Each table is cleared of these codes and then filled again, so a run after a failed one
    ''' finds the same rows and no key clash.
    ''' </summary>
    Private Shared Sub Seed()
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (" & SL_Mozo & "," & SL_H_Noe & "," & SL_Davat & ")")
        ' Each child's Code_ST_GH is the integer of a Z_Select.Noe_SMA value, placing it in the
        ' group the picker that uses it belongs to.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & SL_Mozo & ", N'پیگیری جلسه آزمون', " & CInt(Z_Select.Noe_SMA.AN_Note_Mozo) & ", 1), (" &
             SL_H_Noe & ", N'همایش آزمون سالانه', " & CInt(Z_Select.Noe_SMA.H_Noe) & ", 1), (" & SL_Davat & ", N'خیرین همایش آزمون', " & CInt(Z_Select.Noe_SMA.H_Davat) & ", 1)")
        Exec("DELETE FROM M_Madad WHERE Code_M = " & Code_M)
        ' Members go with their family, so both tables are cleared before the family is written
        ' again.
        Exec("DELETE FROM M_Afrad WHERE Code_M = " & Code_M)
        Exec("INSERT INTO M_Madad (Code_M, Classe_M, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_M & ", '72', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        ' IS_Sarparast = 1 makes Zahra the head of family 917251, the member Frm_R_Jalase picks.
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Man, IS_Sarparast, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_MA & ", " & Code_M & ", 1, N'زهرا', N'جلسه آزمون', 0, 1, 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Exec("DELETE FROM K_Khayer WHERE Code_KH = " & Code_KH)
        ' A saved call takes Name_KH and Fame_KH joined by a space, so the call test expects the
        ' name N'حسن جلسه آزمون'.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH & ", N'حسن', N'جلسه آزمون', '09120009172', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
    End Sub

    ''' <summary>One row answers the query; else the test fails with what the user was last told.</summary>
    Private Shared Sub Has_Row(ByVal Sql As String)
        ' Count must be exactly 1: none means the form did not save, two means a duplicate; the
        ' failure text joins the query, the last message and each UI error with " / ".
        Assert.True(Count(Sql) = 1, Sql & " | " & ESH_Error.Last_Message & " | " & String.Join(" / ", ProgramHarness.UI_Errors.Select(Function(E) E.Message)))
    End Sub

    <Fact>
    Public Sub Tamas_CallWithItsReferral_FromTheMenu()
        Dim Code As Long
        ' Clears referrals left by earlier runs with the same text; the check below also filters
        ' on this run's call code.
        Exec("DELETE FROM R_Erja WHERE Matn_R_Erja = N'جلسه آزمون: پیگیری شود'")
        ' The referral form's steps are set before the call form's, because that form opens when
        ' the call form's CmdErja is clicked.
        Fill_And_Save(Of Frm_R_Erja)(Sub(E)
                                          E.Z_Users.ID = 1
                                          E.Z_SL_Mozo.ID = SL_Mozo
                                          ' Index 2 is what the referral row stores as Fori_R_Erja
                                          ' = 2.
                                          E.COM_Fori.SelectedIndex = 2
                                          E.txtMatn.Text = "جلسه آزمون: پیگیری شود"
                                      End Sub)
        Fill_And_Save(Of Frm_R_Tamas)(Sub(F)
                                           ' The new code is read from txtCode before saving; the
                                           ' call and its referral rows are looked up under it.
                                           Code = CLng(F.txtCode.Z_Val)
                                           F.Z_CRM.ID = Code_KH
                                           F.CmdErja.PerformClick()
                                       End Sub)
        ' Opening the calls from the main menu runs the steps set above on the forms it shows.
        Menu_Click(Function(M) M.Mt_AN_Tamas)
        Has_Row("Select Count(*) From R_Tamas Where Code_R_Tamas = " & Code & " AND Code_KH = " & Code_KH & " AND Name_R_Tamas = N'حسن جلسه آزمون'")
        ' The referral is linked by Code_R_Tamas to the call it was made from, to and from user 1,
        ' and is_Read = 0.
        Has_Row("Select Count(*) From R_Erja Where Code_R_Tamas = " & Code & " AND Code_User = 1 AND Code_User_Erja = 1 AND Code_SL_Mozo = " & SL_Mozo & " AND Fori_R_Erja = 2 AND is_Read = 0 AND Matn_R_Erja = N'جلسه آزمون: پیگیری شود'")
    End Sub

    <Fact>
    Public Sub Hamayesh_ConferenceWithAnInvitee_FromTheMenu_ThenPrintedFromItsList()
        ' Pages is filled on the UI thread by the timer below and read only after the print
        ' returns.
        Dim Code As Long, Pages As String = Nothing
        Fill_And_Save(Of Frm_H_Hamayesh)(Sub(F)
                                              Code = CLng(F.txtCode.Z_Val)
                                              F.Z_Sl_Noe.ID = SL_H_Noe
                                              F.txt_name.Text = "همایش آزمون خیرین"
                                              F.Z_Users_Rais.ID = 1
                                              ' This picker takes its ID as text, unlike the
                                              ' others, which take a Long; the row stores the
                                              ' child's name as List_Davat.
                                              F.Z_SL_Davat.ID = SL_Davat.ToString
                                              Add_Invitee(F.TabControl1, F.TabPage4, F.Z_Lists_SH_K)
                                          End Sub)
        Menu_Click(Function(M) M.Mt_H_Hamayesh)
        Has_Row("Select Count(*) From H_Hamayesh Where Code_H_Hamayesh = " & Code & " AND Name_H_Hamayesh = N'همایش آزمون خیرین' AND Code_SL_Hamayesh = " & SL_H_Noe & " AND Code_User_Rais = 1 AND List_Davat = N'خیرین همایش آزمون'")
        Has_Row("Select Count(*) From H_Hamayesh_DTL Where Code_H_Hamayesh = " & Code & " AND Code_KH = " & Code_KH)
        ' The list's print shows the conference, its invitee and the invitee donor (Mdl_Reprot_Load's form, a tab each).
        ProgramHarness.OnUI(Sub()
                                ' The timer starts before the print and checks every 50 ms for the
                                ' report form, since the print opens it.
                                Dim tm As New Timer With {.Interval = 50}
                                AddHandler tm.Tick, Sub()
                                                        Dim R As Form = Application.OpenForms("Rpt_H_Hamayesh")
                                                        ' Until the report is open and visible, the tick
                                                        ' does nothing and waits for the next one.
                                                        If R Is Nothing OrElse Not R.Visible Then Exit Sub
                                                        ' Disposed before anything else, so the tick runs no
                                                        ' more once the report is found.
                                                        tm.Dispose()
                                                        Pages = String.Join(",", R.Controls.OfType(Of TabControl).First.TabPages.Cast(Of TabPage).Select(Function(P) P.Text))
                                                        R.Close()
                                                    End Sub
                                tm.Start()
                            End Sub)
        Menu_Click(Function(M) M.Mt_H_Hamayesh_Edit, Sub(L)
                                                         ' The row whose first column is this conference's
                                                         ' code is made current; FindIndex gives -1 if it is
                                                         ' not listed.
                                                         L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code)
                                                         ' The print handler is called directly, as a click
                                                         ' on cmdPrint would call it.
                                                         L.cmdPrint_Click(L.cmdPrint, EventArgs.Empty)
                                                     End Sub)
        ' Each tab caption carries its row count; the fourth is 0 since only a donor was invited.
        Assert.Equal("همایش (1),مدعوین (1),خیرین (1),مددجویان (0)", Pages)
    End Sub

    ''' <summary>On the invitees' tab, the list's picker takes the donor and its Add button lists him.</summary>
    Private Shared Sub Add_Invitee(ByVal Tabs As TabControl, ByVal Page As TabPage, ByVal List As Z_Lists_SH)
        ' The invitees' tab is selected first so that its list picker is the one in use.
        Tabs.SelectedTab = Page
        List.Z_Item.ID = Code_KH
        List.cmdAdd.PerformClick()
    End Sub

    <Fact>
    Public Sub Jalase_MeetingWithAnInvitee_AsTheProgramOpensIt_WithoutTheConferencesOwnColumns()
        Dim Code As Long
        ' A user's own column of the conferences (here one H_Hamayesh has) is not one of the meeting's table.
        Exec("INSERT INTO S_Costume_MSH (Name_Table, SQL_Column) VALUES ('H_Hamayesh', N',Makan_H_Hamayesh AS [مکان همایش آزمون]')")
        Fill_And_Save(Of Frm_AN_Jalase)(Sub(F)
                                             Code = CLng(F.txtCode.Z_Val)
                                             F.Z_Sl_Noe.ID = SL_Mozo
                                             F.txt_name.Text = "جلسه آزمون هیئت امنا"
                                             F.txt_Mozo.Text = "بودجه آزمون"
                                             F.txt_Makan.Text = "سالن آزمون"
                                             F.Z_Users_Rais.ID = 1
                                             F.Z_SL_Davat.ID = SL_Davat.ToString
                                             Add_Invitee(F.TabControl1, F.TabPage4, F.Z_Lists_SH_K)
                                         End Sub)
        Try
            ' Code 0 opens the form for a new meeting, and the steps set above fill and save it.
            ProgramHarness.OnUI(Sub() MDL_Form_Load(Renbeno.My.MyProject.Forms.MdiMainForm, New Frm_AN_Jalase(0), True, True))
        Finally
            ' Removed in Finally so that a failed open does not leave the extra column on later
            ' lists of conferences.
            Exec("DELETE FROM S_Costume_MSH WHERE SQL_Column = N',Makan_H_Hamayesh AS [مکان همایش آزمون]'")
        End Try
        Has_Row("Select Count(*) From AN_Jalase Where Code_AN_Jalase = " & Code & " AND Name_AN_Jalase = N'جلسه آزمون هیئت امنا' AND Code_SL_Hamayesh = " & SL_Mozo & " AND Code_User_Rais = 1")
        Has_Row("Select Count(*) From AN_Jalase_DTL Where Code_AN_Jalase = " & Code & " AND Code_KH = " & Code_KH)
        ' Opened again, its text edited and saved, the meeting keeps its subject and place.
        Fill_And_Save(Of Frm_AN_Jalase)(Sub(F) F.txt_Matn.Text = "صورت جلسه آزمون")
        ' Opened with the saved code, the form edits that meeting instead of making a new one.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Renbeno.My.MyProject.Forms.MdiMainForm, New Frm_AN_Jalase(Code), True, True))
        Has_Row("Select Count(*) From AN_Jalase Where Code_AN_Jalase = " & Code & " AND Matn_AN_Jalase = N'صورت جلسه آزمون' AND Mozo_AN_Jalase = N'بودجه آزمون' AND Makan_AN_Jalase = N'سالن آزمون'")
    End Sub

    <Fact>
    Public Sub R_Jalase_MinutesSaveTheirRequestRow_AsTheProgramOpensIt()
        Dim Code As Long
        Fill_And_Save(Of Frm_R_Jalase)(Sub(F)
                                            Code = CLng(F.txtCode.Z_Val)
                                            F.Z_Afrad.ID = Code_MA
                                            F.Textbox1.Text = "جلسه آزمون: درخواست بررسی شد"
                                        End Sub)
        ' As with the meeting, code 0 opens a new record, which the steps above fill and save.
        ProgramHarness.OnUI(Sub() MDL_Form_Load(Renbeno.My.MyProject.Forms.MdiMainForm, New Frm_R_Jalase(0), True, True))
        ' The minutes are written to M_Darkhast under the form's code, for member Code_MA, with a
        ' price of 0.
        Has_Row("Select Count(*) From M_Darkhast Where Code_M_Darkhast = " & Code & " AND Code_MA = " & Code_MA & " AND Price_M_Darkhast = 0 AND Matn_M_Darkhast = N'جلسه آزمون: درخواست بررسی شد'")
    End Sub
End Class
