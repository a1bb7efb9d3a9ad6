Imports System.Linq
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The kinds the program numbers and the checks it applies: a recurring pledge's receipt keeps
''' the recurring pledge's kind from its issue to its collection, and the payments' error check applies
''' only the active formulas. The rows they need have codes of their own (9231...).
''' </summary>
<Collection("Database")>
Public Class KindsAndChecksTests
    Implements IDisposable

    Private Const Code_KH As Long = 923101, Code_KT As Long = 9231

    Public Sub New()
        ' Yes to every question but "print the receipt?".
        ESH_Error.AutoAnswer = Function(m) If(m.Contains("چاپ"), DialogResult.No, DialogResult.Yes)
        ProgramHarness.StartBehindLock()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>Once the donors' filter (Frm_G_Khayer) shows, chooses the test's donor and returns.</summary>
    Private Shared Sub The_Donor()
        ProgramHarness.WhenShown(Of Frm_G_Khayer)(Sub(G)
                                                      G.CHB_Code_KH.Checked = True
                                                      G.txt_Code_KH1.Text = Code_KH.ToString
                                                      G.txt_Code_KH2.Text = Code_KH.ToString
                                                      G.CmdReport_Click(G.CmdReport, EventArgs.Empty)
                                                  End Sub)
    End Sub

    <Fact>
    Public Sub RecurringPledgesReceipt_IsIssuedAndCollectedAsARecurringPledge()
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM K_Ghabz WHERE Code_KH = " & Code_KH)
        Exec("DELETE FROM K_Tahod_M WHERE Code_KH = " & Code_KH)
        Exec("DELETE FROM K_Khayer WHERE Code_KH = " & Code_KH)
        Exec("DELETE FROM S_Tahsildar WHERE Code_KT = " & Code_KT)
        Exec("INSERT INTO S_Tahsildar (Code_KT, Name_KT, Fame_KT, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KT & ", N'رضا', N'تحصیلدار نوع'" & U)
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Date_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH & ", N'زهرا', N'تعهد مستمر', '1400/01/01'" & U)
        Exec("INSERT INTO K_Tahod_M (Code_K_Tahod_M, Date_K_Tahod_M_Az, Code_KH, Price_K_Tahod_M, Date_K_Tahod_M_Ta, Modat_Tahod, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH & ", '1402/01/01', " & Code_KH & ", 200000, '1409/01/01', 30" & U)
        ' Issued: all donors, the recurring pledges' receipts only.
        The_Donor()
        ProgramHarness.WhenShown(Of Frm_K_G_Sodor)(Sub(F)
                                                       F.CMB_List.SelectedIndex = 0
                                                       F.CHB_SUM_Ghabz.Checked = False
                                                       F.CHB_SUM_Tahod_M.Checked = True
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
        Assert.Equal(1L, Count("Select Count(*) From K_Ghabz Where Code_KH = " & Code_KH & " AND Code_K_Tahod_M = " & Code_KH & " AND Price = 200000 AND Noe_Ghabz = " & CInt(Z_SH.Noe_SMA.K_Tahod_M)))
        ' Collected: the collection grid lists it under the recurring pledges.
        Dim Kinds As New List(Of String)
        The_Donor()
        ProgramHarness.WhenShown(Of Frm_K_G_Vosol)(Sub(F)
                                                       F.CHB_SUM_Tahod_M.Checked = True
                                                       F.Cmd_Filter.PerformClick()
                                                       F.CmdReport_Click(F.CmdReport, EventArgs.Empty)
                                                       If F.Visible Then F.Close()
                                                   End Sub)
        ProgramHarness.WhenShown(Of Frm_S_Pr)(Sub(P)
                                                  Kinds.AddRange(P.MSH.Rows.Cast(Of DataRow).Select(Function(R) R("نوع قبض").ToString))
                                                  P.Close()
                                              End Sub)
        Menu_Click(Function(M) M.MT_K_Vosol)
        Assert.Equal({"تعهدات مستمر"}, Kinds)
    End Sub

    <Fact>
    Public Sub Maly_Error_LeavesTheFaultsOfInactiveAndDeletedFormulas()
        ' A payment with every fault of SP_Maly_Check: no amount, no first and no second party.
        Exec("DELETE FROM S_Pardakht WHERE Code_S_Pardakht = 923101")
        Exec("INSERT INTO S_Pardakht (Code_S_Pardakht, Date_S_Pardakht, Noe_S_Pardakht, Type_Bed, Type_Bes, Price_S_Pardakht, BGN, Code_User, Code_Shobe, Level_U, ACC_BGN) VALUES (923101, '1403/01/01', 0, 0, 0, 0, 1, 1, " & MdlUser.Code_Shobe & ", 0, 1)")
        ' Only the new database's formulas of the first two kinds (the formula screen's test may have added one).
        Exec("DELETE FROM S_Maly_Check WHERE Type_Check IN (1, 2) AND Code_Check > 5")
        Try
            ' The zero amount's formula made inactive on its screen; the first party's deleted as its list deletes it.
            Menu_List(Function(M) M.TS_S_Maly_Check,
                      Sub(L) On_Dialog(Of Frm_S_Maly_Check)(Sub(F)
                                                               F.CHB_BGN.Checked = False
                                                               F.CmdSave_Click(Nothing, Nothing)
                                                               Assert.Equal(DialogResult.Yes, F.DialogResult)
                                                           End Sub, Sub() L.SMN(1)))
            Delete_Row("S_Maly_Check", "Code_Check", 2)
            Menu_List(Function(M) M.TS_S_Maly_Error, Sub(L) Assert.True(L.MSH.Rows.Any(Function(R) CLng(R(0)) = 923101), "the payment is not in the list"))
            Assert.Equal("طرف دوم سند مشخص نیست", Find("SELECT Error_String FROM S_Pardakht WHERE Code_S_Pardakht = 923101 AND Error_Type = 3"))
        Finally
            Exec("DELETE FROM S_Maly_Check WHERE Code_Check IN (1, 2)")
            Exec("INSERT INTO S_Maly_Check (Code_Check, Name_Check, Type_Check, BGN, Code_User, Code_Shobe) VALUES (1, N'مبلغ سند صفر است', 1, 1, 1, 100), (2, N'طرف اول سند مشخص نیست', 2, 1, 1, 100)")
        End Try
    End Sub

End Class
