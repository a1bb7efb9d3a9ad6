Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' What the schema gives the lists' Delete: a record saved without a level is open to the
''' administrator, and a record deleted from its list takes its detail rows with it (codes 9195...).
''' </summary>
<Collection("Database")>
Public Class SchemaJobsTests
    Implements IDisposable

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>The list's row of the record Code chosen and deleted with the list's Delete.</summary>
    Private Shared Sub Delete_In_List(ByVal L As Frm_MSH, ByVal Code As Long)
        ' After SMA the grid row whose first column equals Code is selected. FindIndex gives -1
        ' when the code is not listed.
        L.MSH.TXT_Find.Text = CStr(Code)
        L.SMA()
        L.MSH.Grid.Row = L.MSH.Rows.ToList.FindIndex(Function(R) CLng(R(0)) = Code)
        ' The Yes set by AutoAnswer confirms the delete question.
        L.cmdDelete_Click(Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub Hesab_SavedWithoutLevel_TheAdministratorDeletesItFromItsList()
        ' The account is found by name, since its code is only given when it is saved.
        Exec("DELETE FROM S_Hesab WHERE Name_HS = N'حساب حذفی آزمون'")
        Fill_And_Save(Of Frm_S_Hesab)(Sub(F) F.txtName.Text = "حساب حذفی آزمون")
        Dim Code As Long
        Menu_List(Function(M) M.Mt_S_Hesab, Sub(L)
                                                L.CmdNew_Click(Nothing, Nothing)
                                                ' Max takes the newest account with that name; here
                                                ' the whole Select is passed to Count.
                                                Code = Count("Select Max(Code_HS) From S_Hesab Where Name_HS = N'حساب حذفی آزمون'")
                                                Delete_In_List(L, Code)
                                            End Sub)
        Assert.True(Code > 0)
        ' The account was saved with no level, yet the administrator's delete removed it.
        Assert.Equal(0L, Count("Select Count(*) From S_Hesab Where Name_HS = N'حساب حذفی آزمون'"))
    End Sub

    ''' <summary>Record 9195 of Master with a row of Detail (every column named holds 9195; the first is the key)
    ''' deleted from the list Item opens.</summary>
    Private Shared Sub Deleted_With_Detail(ByVal Item As Func(Of MdiMainForm, ToolStripItem), ByVal Master As String, ByVal Master_Cols As String, ByVal Detail As String, ByVal Detail_Cols As String)
        Dim Key As String = Master_Cols.Split(","c)(0)
        ' Each listed column becomes 9195, so "Code_KHD, Code_KH" gives "9195, 9195".
        Dim Vals As Func(Of String, String) = Function(Cols) String.Join(", ", Cols.Split(","c).Select(Function(C) "9195"))
        Exec("DELETE FROM " & Master & " WHERE " & Key & " = 9195")
        ' Master rows get BGN 1, Code_User 1 and the branch; detail rows get only their listed
        ' columns.
        Exec("INSERT INTO " & Master & " (" & Master_Cols & ", BGN, Code_User, Code_Shobe) VALUES (" & Vals(Master_Cols) & ", 1, 1, " & MdlUser.Code_Shobe & ")")
        Exec("INSERT INTO " & Detail & " (" & Detail_Cols & ") VALUES (" & Vals(Detail_Cols) & ")")
        Menu_List(Item, Sub(L) Delete_In_List(L, 9195))
        ' Last_Message is in the failure text, so a refused delete shows its reason.
        Assert.True(0L = Count("Select Count(*) From " & Master & " Where " & Key & " = 9195"), Master & ": " & ESH_Error.Last_Message)
        ' The detail row is found through the master's key column, which each detail table
        ' repeats.
        Assert.Equal(0L, Count("Select Count(*) From " & Detail & " Where " & Key & " = 9195"))
    End Sub

    <Fact>
    Public Sub Lists_DeletedRecord_TakesItsDetailRows_TheNextFileSavesUnderItsCode()
        ' The newest needy file, saved with its head, deleted from its list; the next file gets its code.
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (919501, 919502)")
        ' The two ST_Child rows give the family form a share value and a status value to pick.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (919501, N'سهم حذفی', " & CInt(Z_Select.Noe_SMA.M_Sahm) & ", 1), (919502, N'وضعیت حذفی', " & CInt(Z_Select.Noe_SMA.M_Vaziat) & ", 1)")
        Dim Code As Long
        Dim Save_File As Action(Of Frm_M_Madad) = Sub(F)
                                                      ' The code is read before saving; it is the code the
                                                      ' new form proposes.
                                                      Code = CLng(F.txtCode.Z_Val)
                                                      F.Z_SL_Sahm.ID = 919501
                                                      F.Z_SL_Vaziat.ID = 919502
                                                      F.txtName_M.Text = "علی"
                                                      F.txtFame_M.Text = "حذفی"
                                                      F.CHB_Sarparast.Checked = True
                                                      ' The head member is saved into the file before the
                                                      ' file itself is saved.
                                                      F.cmdAfrad_Save_Click(Nothing, Nothing)
                                                      F.CmdSave_Click(Nothing, Nothing)
                                                      Assert.True(F.DialogResult = DialogResult.Yes, ESH_Error.Last_Message)
                                                  End Sub
        With_Form(Function() New Frm_M_Madad(0), Save_File)
        Dim First As Long = Code
        Menu_List(Function(M) M.Mt_M_Madad_Edit, Sub(L) Delete_In_List(L, First))
        Assert.Equal(0L, Count("Select Count(*) From M_Afrad Where Code_M = " & First))
        With_Form(Function() New Frm_M_Madad(0), Save_File)
        ' After the delete, the next new file proposes the freed code again.
        Assert.Equal(First, Code)
        Delete_Row("M_Madad", "Code_M", Code)

        ' A needy goods voucher, a donor's in-kind receipt, services to a donor (of donor 9195), a cheque book
        ' (of bank 9195) and a printed-receipt book.
        Exec("DELETE FROM K_Khayer WHERE Code_KH = 9195")
        ' Donor 9195 and bank 9195 exist for the Code_KH and Code_Bank of the service and
        ' cheque-book rows.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, BGN) VALUES (9195, N'خیر حذفی', 1)")
        Exec("DELETE FROM S_Bank WHERE Code_Bank = 9195")
        Exec("INSERT INTO S_Bank (Code_Bank, Name_Bank, BGN) VALUES (9195, N'بانک حذفی', 1)")
        Deleted_With_Detail(Function(M) M.Mt_M_Havale_Edit, "M_Havale", "Code_MAH", "M_Havale_DTL", "Code_MAH")
        Deleted_With_Detail(Function(M) M.Mt_K_Havale_Edit, "K_Havale", "Code_KA", "K_Havale_DTL", "Code_KA")
        Deleted_With_Detail(Function(M) M.Mt_K_Khadamat_Edit, "S_Khadamat", "Code_KHD, Code_KH", "S_Khadamat_DTL", "Code_KHD")
        Deleted_With_Detail(Function(M) M.TS_S_Check_Daste, "S_Check_Daste", "Code_S_Daste, Code_Bank", "S_Check", "Code_S_Daste, Code_S_Check")
        Deleted_With_Detail(Function(M) M.Mt_KD_Daste_List, "KD_Daste", "Code_KD_Daste", "KD_Ghabz", "Code_KD_Daste, Code_KD_Ghabz")
    End Sub

    <Fact>
    Public Sub Vam_DeletedFromItsList_TakesItsInstalments_TheNextLoanDrawsItsOwn()
        Exec("DELETE FROM M_Madad WHERE Code_M = 9195")
        Exec("INSERT INTO M_Madad (Code_M, BGN, Code_User, Code_Shobe) VALUES (9195, 1, 1, " & MdlUser.Code_Shobe & ")")
        Exec("INSERT INTO M_Afrad (Code_MA, Code_M, Code_MAM, Name_M, Fame_M, IS_Sarparast, BGN) VALUES (919501, 9195, 1, N'مریم', N'وامی', 1, 1), (919502, 9195, 2, N'سارا', N'وامی', 0, 1)")
        Exec("DELETE FROM S_Hesab WHERE Code_HS = 9195")
        ' Account 9195, with Noe_HS 2, is the one the loan is booked to.
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe) VALUES (9195, N'وام آزمون', 2, 1, 1, " & MdlUser.Code_Shobe & ")")
        Dim Code As Long
        ' Loan builds the form steps for a member, amount and instalment count. The amount and
        ' Price_Baz are set equal.
        Dim Loan As Func(Of Long, Long, Integer, Action(Of Frm_M_Vam)) = Function(MA, Price, Num) Sub(F)
                                                                                                   Code = CLng(F.txtCode.Z_Val)
                                                                                                   F.Z_Afrad.ID = MA
                                                                                                   F.Z_Price.z_Price = Price
                                                                                                   F.Z_Price_Baz.z_Price = Price
                                                                                                   F.Z_Hesab.ID = 9195
                                                                                                   F.txtNum_Gest.Text = CStr(Num)
                                                                                                   F.CmdSave_Click(Nothing, Nothing)
                                                                                                   Assert.True(F.DialogResult = DialogResult.Yes, ESH_Error.Last_Message)
                                                                                               End Sub
        Menu_Dialog(Of Frm_M_Vam)(Function(M) M.Mt_MV_Vam, Loan(919501, 900000, 3))
        Dim First As Long = Code
        ' Its first instalment paid (as Frm_M_Vam_G saves a payment), the loan is deleted from its list.
        Exec("UPDATE M_Vam_G SET BGN = 10 WHERE Code_G_Vam = 1 AND Code_M_VAM = " & First)
        Menu_List(Function(M) M.Mt_MV_Vam_List, Sub(L) Delete_In_List(L, First))
        Assert.Equal(0L, Count("Select Count(*) From M_Vam_G Where Code_M_VAM = " & First))
        Menu_Dialog(Of Frm_M_Vam)(Function(M) M.Mt_MV_Vam, Loan(919502, 600000, 6))
        Assert.Equal(First, Code)
        ' 600000 over 6 instalments gives six unpaid rows of 100000, none carried over from the
        ' deleted loan.
        Assert.Equal(6L, Count("Select Count(*) From M_Vam_G Where BGN = 1 AND Price_G_Vam = 100000 AND Code_M_VAM = " & Code))
        Delete_Row("M_Vam", "Code_M_Vam", Code)
        ' The family is removed after its loan.
        Exec("DELETE FROM M_Madad WHERE Code_M = 9195")
    End Sub
End Class
