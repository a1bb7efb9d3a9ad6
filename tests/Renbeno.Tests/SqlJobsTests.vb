Imports System.Linq
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' Jobs that stopped on the T-SQL they send: the trial balance's ledger (SELECT ... INTO with a
''' UNION), the medical referrals' print (FROM .M_Doctor), the shortcut editor's letter hotkeys, and an empty text
''' into a whole-number column. The records have codes of their own (9247...).
''' </summary>
<Collection("Database")>
Public Class SqlJobsTests
    Implements IDisposable

    ''' <summary>
    ''' Drives program forms end to end against the database to check the SQL they build: the trial
    ''' balance opening an account's ledger, the medical referral print, the shortcut editor saving
    ''' a letter hotkey, and a blank text parameter sent into integer columns. The constructor
    ''' starts the program behind its lock, resets Last_Message and makes error prompts answer Yes;
    ''' Dispose clears that answer again. Each test deletes its rows before inserting them and again
    ''' at the end. Its codes are built from 9247 (9247, 924701 and so on), apart from the shortcut
    ''' test, which clears user 1's shortcuts.
    ''' </summary>
    Private Const Code As Long = 9247

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ESH_Error.Last_Message = ""
        ProgramHarness.StartBehindLock()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    <Fact>
    Public Sub Taraz_SelectedAccount_ShowsItsLedger()
        ' U ends each VALUES tuple: BGN 1, user 1, the signed-in user's branch, level 0, and the
        ' closing parenthesis.
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM S_Hesab WHERE Code_HS IN (9247, 9248)")
        ' Two accounts are needed so each payment has a debit side and a credit side.
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Code_ACC, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (9247, N'حساب دفتر آزمون', '9247001', 1" & U & ", (9248, N'طرف دفتر آزمون', '9247002', 1" & U)
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht IN (924701, 924702)")
        ' The two documents put the accounts on opposite sides, 5000 and then 2000. They share the
        ' text the report is filtered on below.
        Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Code_HS, Type_Bes, Code_HS_Bes, Price_S_Pardakht, Matn_S_Pardakht, BGN, Code_User, Code_Shobe, Level_U) VALUES " &
             "(924701, '1401/01/01', 0, 0, 9247, 0, 9248, 5000, N'سند دفتر آزمون'" & U & ", (924702, '1401/02/01', 0, 0, 9248, 0, 9247, 2000, N'سند دفتر آزمون'" & U)
        Dim Ledger As String() = Nothing
        Menu_Dialog(Of frm_G_Mali)(Function(M) M.TS_S_Report_Maly,
                                   Sub(F)
                                       ' Filtering on the shared text limits the trial balance to
                                       ' these two documents.
                                       F.CHB_Matn.Checked = True
                                       F.txt_Matn.Text = "سند دفتر آزمون"
                                       ' The trial balance shows; its account's row is selected, and the ledger opens over it.
                                       ProgramHarness.WhenShown(Of Frm_Prv)(Sub(T)
                                                                                ' Selects the row whose Code_H is account code
                                                                                ' 9247001.
                                                                                T.MSH.CurrentRowIndex = Array.FindIndex(T.MSH.Rows, Function(R) CStr(R("Code_H")) = "9247001")
                                                                                ' Registered before cmdSelect is clicked, so the
                                                                                ' preview that the click opens is caught when it
                                                                                ' shows.
                                                                                ProgramHarness.WhenShown(Of Frm_Prv)(Sub(X)
                                                                                                                         ' The trial balance preview is still open at this
                                                                                                                         ' point, so the last open Frm_Prv is the ledger.
                                                                                                                         Dim L As Frm_Prv = Application.OpenForms.OfType(Of Frm_Prv).Last()
                                                                                                                         ' Columns 1 and 2 of each row are joined with a
                                                                                                                         ' space, and the first one is trimmed.
                                                                                                                         Ledger = L.MSH.Rows.Select(Function(R) Convert.ToString(R(1)).Trim & " " & Convert.ToString(R(2))).ToArray
                                                                                                                         L.Close()
                                                                                                                     End Sub)
                                                                                T.cmdSelect_Click(T.cmdSelect, EventArgs.Empty)
                                                                                T.Close()
                                                                            End Sub)
                                       ' Pressed only after the handlers are in place, so the
                                       ' trial balance preview is caught when it shows.
                                       F.CmdReport_Click(F.CmdReport_Taraz, EventArgs.Empty)
                                   End Sub)
        ' The balance carried from before (no type), then the account's two documents.
        Assert.Equal({"مانده از قبل ", "1401/01/01 سند نقدی", "1401/02/01 سند نقدی"}, Ledger)
        ' Payments are removed before the accounts they reference.
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht IN (924701, 924702)")
        Exec("DELETE FROM S_Hesab WHERE Code_HS IN (9247, 9248)")
    End Sub

    <Fact>
    Public Sub Darman_List_Print_ShowsTheReferralAndTheDoctors()
        Exec("DELETE FROM M_Doctor WHERE Code_Dr = " & Code)
        Exec("INSERT INTO M_Doctor (Code_Dr, Name_Dr, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code & ", N'دکتر چاپ آزمون', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Exec("DELETE FROM M_Darman WHERE Code_M_Darman = 924701")
        Exec("INSERT INTO M_Darman (Code_M_Darman, Date_M_Darman, Code_MA, Code_Dr, Price_M_Darman, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES (924701, '1401/01/01', 924701, " & Code & ", 1000, 1, 1, " & MdlUser.Code_Shobe & ", 0, 1)")
        Dim Pages As String() = Nothing
        ' Registered before printing, so the report form's tab captions are read when the form
        ' appears.
        ListButtonsTests.When_Form(Function(F) F.Name = "Rpt_M_Darman", Sub(F) Pages = F.Controls.OfType(Of TabControl).First.TabPages.Cast(Of TabPage).Select(Function(P) P.Text).ToArray)
        Menu_List(Function(M) M.Mt_M_Darman_Edit, Sub(L)
                                                       ' Selects the referral by its code in column 0, then
                                                       ' prints it.
                                                       L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = 924701)
                                                       L.cmdPrint_Click(L.cmdPrint, EventArgs.Empty)
                                                   End Sub)
        ' The second tab counts every doctor in the table. The count is read at assert time, so
        ' seeded doctors do not upset the expectation.
        Assert.Equal({"درمان (1)", "پزشکان (" & Count("Select Count(*) From M_Doctor") & ")"}, Pages.Take(2))
        Exec("DELETE FROM M_Darman WHERE Code_M_Darman = 924701")
        Exec("DELETE FROM M_Doctor WHERE Code_Dr = " & Code)
    End Sub

    <Fact>
    Public Sub Shotcut_LetterHotKey_IsSavedAndReloaded()
        ' Clearing user 1's shortcuts means the button looked up below can only come from this
        ' test's save.
        Exec("Delete From User_ShortCut Where Code_User = 1")
        ' Among shortcut objects 0 to 550, finds the caption of the one whose zName is K_Khayer.
        ' First throws if there is none.
        Dim Caption As String = OnUI(Function() Enumerable.Range(0, 551).Select(Function(i) E_User.Short_z_Obj(i)).First(Function(O) O.zName = "K_Khayer").zCaption)
        ' The editor handler picks that caption, names the shortcut and gives it a letter hotkey
        ' before saving.
        ProgramHarness.WhenShown(Of Frm_ST_Shotcut)(Sub(F)
                                                        F.ComboBox1.SelectedItem = Caption
                                                        F.TextBox3.Text = "میانبر حرفی آزمون"
                                                        F.ComboBox2.Text = "ب"
                                                        F.CmdSave_Click(Nothing, Nothing)
                                                    End Sub)
        Dim Key As String = OnUI(Function()
                                     ' Cycles the main window's edit, new and save buttons, then
                                     ' rebuilds the shortcut buttons with SH_Create, so the key is
                                     ' read from the rebuilt button.
                                     Main.TL_Short_Edit.PerformClick()
                                     Main.TL_Short_New.PerformClick()
                                     Main.TL_Short_Save.PerformClick()
                                     Main.SH_Create()
                                     ' Single throws unless exactly one BTN_ button carries the
                                     ' test caption.
                                     Return Main.Controls.OfType(Of Button).Single(Function(B) B.Name.StartsWith("BTN_") AndAlso B.Text = "میانبر حرفی آزمون").ShortKey
                                 End Function)
        Assert.Equal("ب", Key)
        Exec("Delete From User_ShortCut Where Code_User = 1")
        ' Rebuilds after the rows are removed, so the test button leaves the main window.
        OnUI(Sub() Main.SH_Create())
    End Sub

    ''' <summary>
    ''' No job of the program sends '' into a whole-number column once HotKey holds text, so the shortcut save's
    ''' statements are sent as E_Data sends them, with a blank text parameter for a size: SQL Server stores 0.
    ''' </summary>
    <Fact>
    Public Sub EmptyText_IntoAWholeNumberColumn_IsStoredAsZero()
        Exec("Delete From User_ShortCut Where Code_User = " & Code)
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Code_User", SqlDbType.Int, Code, False, 0)
        ' The same empty VarChar parameter feeds three integer columns, two in the insert and one
        ' in the update.
        P.Add("@cWidth", SqlDbType.VarChar, "", False, 0)
        OnUI(Sub()
                 Assert.True(E_Data.ExecuteNonquery(Nothing, "Insert Into User_ShortCut (Code_User,cWidth,cHeight) Values (@Code_User,@cWidth,@cWidth) ", CommandType.Text, P.Params, True, 0))
                 Assert.True(E_Data.ExecuteNonquery(Nothing, "Update User_ShortCut Set cTop = @cWidth Where Code_User = @Code_User ", CommandType.Text, P.Params, True, 0))
             End Sub)
        ' Exactly one row of user 9247 must hold 0 in all three columns, so the empty text became
        ' 0 in both the insert and the update.
        Assert.Equal(1L, Count("Select Count(*) From User_ShortCut Where Code_User = " & Code & " AND cWidth = 0 AND cHeight = 0 AND cTop = 0"))
        Exec("Delete From User_ShortCut Where Code_User = " & Code)
    End Sub
End Class
