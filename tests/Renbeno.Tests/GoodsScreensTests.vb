Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit
Imports System.Linq
Imports WinButton = System.Windows.Forms.Button

''' <summary>
''' The goods of the warehouse and the box kartex, run as the user runs them: the main menu's
''' goods item opens the goods list, whose New and Edit open the entry form of a good (its group field adds
''' a group); a report's goods field picks a good from the same list; the report of the boxes not emptied
''' opens a box's kartex. The records the tests make have codes of their own (9173...).
''' </summary>
<Collection("Database")>
Public Class GoodsScreensTests
    Implements IDisposable

    ''' <summary>
    ''' SL_Vahed and SL_Noe key ST_Child rows. Code_K and Code_S share the value 917301, but Code_K
    ''' keys A_T_Kala and Code_S keys K_Sandogh, so the equal values never meet in one table.
    ''' </summary>
    Private Const SL_Vahed As Long = 917301, SL_Noe As Long = 917302, Code_K As Long = 917301, Code_S As Long = 917301
    ''' <summary>
    ''' Shared, so every instance xUnit builds for each test sees it and Seed runs once per run. It
    ''' is set only after Seed returns, so a Seed that throws leaves it False and the next test
    ''' seeds again.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ' The lambda returns Yes whatever message m holds; Dispose puts Nothing back after each
        ' test.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>
    ''' Each table's rows are deleted by their fixed codes before they are inserted, so a database
    ''' that still holds them from an earlier run raises no duplicate keys.
    ''' </summary>
    Private Shared Sub Seed()
        ' U ends every INSERT below whose column list ends in BGN, Code_User, Code_Shobe, Level_U.
        ' It fills those four values and closes the parenthesis: with Code_Shobe 100 it reads ",
        ' 1, 1, 100, 0)".
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (" & SL_Vahed & "," & SL_Noe & ")")
        ' The enum values are cast to Integer so the group codes go into the SQL text as numbers.
        ' One row sits under the Z_Vahed group and one under z_NoeKala.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & SL_Vahed & ", N'کیسه آزمون', " & CInt(Z_Select.Noe_SMA.Z_Vahed) & ", 1), (" &
             SL_Noe & ", N'خوراکی آزمون', " & CInt(Z_Select.Noe_SMA.z_NoeKala) & ", 1)")
        ' A good already used in a slip of goods received.
        Exec("DELETE FROM A_T_Kala WHERE Code_K = " & Code_K)
        ' The edit test asserts that each of these values survives the save unchanged: Min 2, Max
        ' 50, Had 5, Price_Pish 3000, group 0, and the seeded unit and kind.
        Exec("INSERT INTO A_T_Kala (Code_K, Name_K, SN_K, Name_KE, Matn, Min_K, Max_K, Had_K, Code_VH, Code_A_KNoe, Code_A_T_Groh, Price_Pish, BGN, Code_User, Code_Shobe, Level_U) VALUES (" &
             Code_K & ", N'کالای آزمون در حواله', '917301', 'Test rice', N'انبار شمالی', 2, 50, 5, " & SL_Vahed & ", " & SL_Noe & ", 0, 3000" & U)
        Exec("DELETE FROM K_Havale WHERE Code_KA = 917301")
        Exec("INSERT INTO K_Havale (Code_KA, BGN) VALUES (917301, 1)")
        ' The detail line refers to Code_K, and the edit test expects the entry form to disable
        ' the unit field for this good.
        Exec("INSERT INTO K_Havale_DTL (Code_KA, Code_Dore, Code_AN, Code_K, Code_VH, Num_F, Zarib, Price) VALUES (917301, 0, 1, " & Code_K & ", " & SL_Vahed & ", 4, 1, 3000)")
        ' A box with two emptyings, as Frm_K_Sandogh and Frm_K_Takhlie keep them.
        Exec("DELETE FROM K_Khayer WHERE Code_KH = 917301")
        ' The kartex test expects this Fame_KH text in the kartex's txtFame.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, Date_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (917301, N'رضا', N'صندوق کالای آزمون', '09120009173', '1400/01/01'" & U)
        Exec("DELETE FROM K_Sandogh WHERE Code_S = " & Code_S)
        ' Code_KH 917301 ties the box to the donor inserted just above.
        Exec("INSERT INTO K_Sandogh (Code_S, Code_SS, Code_KH, Name_S, Fame_S, Tel, Mobile, Code_HS, Modat, Date_S, Radif, ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed, Matn_S, BGN, Code_User, Code_Shobe, Level_U) VALUES (" &
             Code_S & ", 7301, 917301, N'رضا', N'صندوق کالای آزمون', '0', '09120009173', 0, 30, '1400/01/01', 0, 0, N'', 0, 0, N''" & U)
        ' Deleting by both Code_S and the two emptying codes clears leftovers whichever key they
        ' were stored under.
        Exec("DELETE FROM K_Takhlie WHERE Code_S = " & Code_S & " OR Code_Takhlie IN (917301, 917302)")
        ' Each string supplies Code_Takhlie, date and price. The prices sum to 150000 + 50000 =
        ' 200000, over two rows, which are the Sum and Num the kartex test expects.
        For Each T As String In {"917301, '1400/01/20', 150000", "917302, '1400/02/20', 50000"}
            Exec("INSERT INTO K_Takhlie (Code_Takhlie, Date_Takhlie, Price_Takhlie, Code_S, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & T & ", " & Code_S & U)
        Next
    End Sub

    ''' <summary>The goods list that the main menu's item opens: Steps run on it (its root group chosen), then it closes.</summary>
    Private Shared Sub Goods_List(ByVal Steps As Action(Of Frm_A_Kala))
        ' The Finally closes the list only if it is still visible. A step that closes it itself,
        ' as the select step does, is skipped, and a failing step does not leave the form open.
        ProgramHarness.WhenShown(Of Frm_A_Kala)(Sub(L)
                                                     Try
                                                         ' Nodes(0) must exist; on an empty tree this throws,
                                                         ' and the Finally still closes the form.
                                                         L.TRV.SelectedNode = L.TRV.Nodes(0)
                                                         Steps(L)
                                                     Finally
                                                         If L.Visible Then L.Close()
                                                     End Try
                                                 End Sub)
    End Sub

    Private Shared Function Row_Of(ByVal L As Frm_A_Kala, ByVal Code As Long) As Integer
        ' Returns -1 when no row's first cell equals Code, and CLng throws on a cell that can't
        ' convert.
        Return Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code)
    End Function

    <Fact>
    Public Sub Kala_NewGoodInANewGroupFromTheMenu()
        ' Both are deleted by name, so a good or group left by an earlier run cannot make the
        ' later counts 2.
        Exec("DELETE FROM A_T_Kala WHERE Name_K = N'کالای آزمون تازه'")
        Exec("DELETE FROM A_T_Groh WHERE Name_A_T_Groh = N'گروه کالای آزمون'")
        ' The entry form's group field opens the groups' tree, where a group is added under the root and chosen.
        ProgramHarness.WhenShown(Of ESH.Tools.frm_ST_Groh)(Sub(G)
                                                               ' Single throws unless the form holds exactly one
                                                               ' FlowLayoutPanel, and First throws if no button
                                                               ' carries the text T.
                                                               Dim Cmd As Func(Of String, WinButton) = Function(T) G.Controls.OfType(Of FlowLayoutPanel).Single.Controls.OfType(Of WinButton).First(Function(B) B.Text = T)
                                                               Try
                                                                   Dim Tree As TreeView = G.Controls.OfType(Of TreeView).Single
                                                                   ' The root is chosen so the new group lands under
                                                                   ' it, which the asserts check through Code_A_GH = 0
                                                                   ' and NG.
                                                                   Tree.SelectedNode = Tree.Nodes(0)
                                                                   ' The group's name is typed into the input box; the message boxes after it are answered again.
                                                                   ProgramHarness.WhenShown(Of ESH_Error.Frm_Msg)(Sub(B)
                                                                                                                      ' Yes is restored here, while AutoAnswer is still
                                                                                                                      ' Nothing around the New click, so the questions
                                                                                                                      ' after the input are answered again.
                                                                                                                      ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
                                                                                                                      Try
                                                                                                                          B.Controls.OfType(Of TextBox).Single.Text = "گروه کالای آزمون"
                                                                                                                      Finally
                                                                                                                          ' The accept click sits in the Finally, so the box
                                                                                                                          ' closes even when the TextBox lookup throws.
                                                                                                                          B.AcceptButton.PerformClick()
                                                                                                                      End Try
                                                                                                                  End Sub)
                                                                   ' Cleared only for the New click. The Finally puts
                                                                   ' Yes back whether or not the click throws.
                                                                   ESH_Error.AutoAnswer = Nothing
                                                                   Try
                                                                       Cmd("جدید").PerformClick()
                                                                   Finally
                                                                       ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
                                                                   End Try
                                                                   Cmd("انتخاب").PerformClick()
                                                               Finally
                                                                   If G.Visible Then G.Close()
                                                               End Try
                                                           End Sub)
        ' The group button is clicked first, which runs the tree handler above, and then the name,
        ' unit and kind are set.
        Fill_And_Save(Of Frm_A_T_Kala)(Sub(F)
                                            F.Z_S_Groh.Controls.OfType(Of WinButton).Single.PerformClick()
                                            F.txtName.Text = "کالای آزمون تازه"
                                            F.Z_S_Vahed.ID = SL_Vahed
                                            F.Z_S_Noe.ID = SL_Noe
                                        End Sub)
        Dim Listed As Boolean
        ' Listed is read after CmdNew returns, once the entry form has saved, so it shows whether
        ' the list holds the new row.
        Goods_List(Sub(L)
                       L.CmdNew.PerformClick()
                       Listed = L.MSH.Rows.Any(Function(R) R(1).ToString = "کالای آزمون تازه")
                   End Sub)
        ' The menu click comes last, after every WhenShown and Fill_And_Save set-up is in place.
        Menu_Click(Function(M) M.Mt_T_Kala)
        ' Count here returns the selected code itself; the assert wants it above zero.
        Dim Code_G As Long = Count("Select Code_A_T_Groh From A_T_Groh Where Name_A_T_Groh = N'گروه کالای آزمون' AND Code_A_GH = 0")
        Assert.True(Code_G > 0, "no group: " & ESH_Error.Last_Message)
        ' NG must read '0-0-' followed by the group's code. A group coded 12, for example, needs
        ' '0-0-12'.
        Assert.Equal(1L, Count("Select Count(*) From A_T_Groh Where Code_A_T_Groh = " & Code_G & " AND NG = '0-0-" & Code_G & "'"))
        Assert.Equal(1L, Count("Select Count(*) From A_T_Kala Where Name_K = N'کالای آزمون تازه' AND Code_A_T_Groh = " & Code_G & " AND Code_VH = " & SL_Vahed & " AND Code_A_KNoe = " & SL_Noe & " AND BGN = 1"))
        Assert.True(Listed, "the new good is not in the goods list: " & ESH_Error.Last_Message)
    End Sub

    <Fact>
    Public Sub Kala_EditOfAGoodInUse_LocksItsUnitAndKeepsItsFields()
        ' The name is put back first, so the count below proves this run's edit wrote the new
        ' name.
        Exec("UPDATE A_T_Kala SET Name_K = N'کالای آزمون در حواله' WHERE Code_K = " & Code_K)
        Dim Unit_Locked As Boolean
        Fill_And_Save(Of Frm_A_T_Kala)(Sub(F)
                                            ' Read as the form opens, before anything on it is
                                            ' changed.
                                            Unit_Locked = Not F.Z_S_Vahed.Enabled
                                            F.txtName.Text = "کالای آزمون اصلاح شده"
                                        End Sub)
        Goods_List(Sub(L)
                       ' Row_Of gives -1 when the seeded good is not listed.
                       L.MSH.CurrentRowIndex = Row_Of(L, Code_K)
                       L.CmdEdit.PerformClick()
                   End Sub)
        Menu_Click(Function(M) M.Mt_T_Kala)
        Assert.True(Unit_Locked, "the unit of a good in a slip can be changed")
        ' Apart from Name_K, every column must keep the value Seed gave it.
        Assert.Equal(1L, Count("Select Count(*) From A_T_Kala Where Code_K = " & Code_K & " AND Name_K = N'کالای آزمون اصلاح شده' AND SN_K = '917301' AND Name_KE = 'Test rice' AND Matn = N'انبار شمالی'" &
                               " AND Min_K = 2 AND Max_K = 50 AND Had_K = 5 AND Price_Pish = 3000 AND Code_VH = " & SL_Vahed & " AND Code_A_KNoe = " & SL_Noe & " AND Code_A_T_Groh = 0"))
    End Sub

    <Fact>
    Public Sub Kala_Sel_ReportsGoodsFieldPicksAGoodFromTheList()
        Dim Select_Shown As Boolean
        Goods_List(Sub(L)
                       ' Read before the click, because selecting closes the list.
                       Select_Shown = L.CmdSelect.Visible
                       L.MSH.CurrentRowIndex = Row_Of(L, Code_K)
                       L.CmdSelect.PerformClick()
                   End Sub)
        Dim ID As Object = Nothing, Name As String = Nothing
        ' Checking CHB_Madad comes before the goods field's list button. That button opens the
        ' list, which the Goods_List handler answers.
        With_Form(Function() New Frm_G_Havale(), Sub(F)
                                                     F.CHB_Madad.Checked = True
                                                     F.Z_S_Kala.cmdList.PerformClick()
                                                     ID = F.Z_S_Kala.ID
                                                     Name = F.Z_S_Kala.lblName.Text
                                                 End Sub)
        Assert.True(Select_Shown, "the goods list has no select button")
        ' ID is an Object, so it must be the String "917301" to equal CStr(Code_K).
        Assert.Equal(CStr(Code_K), ID)
        ' The name is read from the database, so the assert holds whatever name the edit test may
        ' have left.
        Assert.Equal(Convert.ToString(Find("Select Name_K From A_T_Kala Where Code_K = " & Code_K)), Name)
    End Sub

    <Fact>
    Public Sub S_Kartex_ShowsTheBoxAndItsEmptyingsFromTheReportOfBoxesNotEmptied()
        ' -1 can't come from the seeded box, so a handler that never ran fails the asserts.
        Dim Name As String = Nothing, Sum As Double = -1, Num As Double = -1
        ProgramHarness.WhenShown(Of Frm_Prv)(Sub(P)
                                                 Try
                                                     ' Set up inside the Frm_Prv handler, before the
                                                     ' cmdSelect click opens the kartex.
                                                     ProgramHarness.WhenShown(Of Frm_K_S_Kartex)(Sub(K)
                                                                                                     Name = K.txtFame.Text
                                                                                                     Sum = K.xTxtMande.z_Price
                                                                                                     ' With the seeded emptyings, xTxtMande should hold
                                                                                                     ' 150000 + 50000 = 200000 and xTxt_C1 should hold 2.
                                                                                                     Num = K.xTxt_C1.z_Price
                                                                                                     K.Close()
                                                                                                 End Sub)
                                                     P.MSH.CurrentRowIndex = Array.FindIndex(P.MSH.Rows, Function(R) CLng(R(0)) = Code_S)
                                                     P.cmdSelect.PerformClick()
                                                 Finally
                                                     ' The Finally always closes Frm_Prv, even when the
                                                     ' row lookup or the click throws.
                                                     P.Close()
                                                 End Try
                                             End Sub)
        ' The extra condition limits the report to the seeded box; CmdReport is what shows
        ' Frm_Prv.
        With_Form(Function() New Frm_G_Takhlie_Not(" AND K_Sandogh.Code_S = " & Code_S), Sub(F) F.CmdReport.PerformClick())
        Assert.Equal("صندوق کالای آزمون", Name)
        Assert.Equal(200000.0, Sum)
        Assert.Equal(2.0, Num)
    End Sub
End Class
