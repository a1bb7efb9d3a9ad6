Imports System.Reflection
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The program's own controls and modules, behind the licence check, on the forms that place
''' them: Z_SH finds a donor by its code and by its list, Z_Date keeps only real days, Mdls_Event records
''' a note's event and MDL_Paraf signs it off, Mdl_Reprot_Load shows the rows of a view; then the rules
''' these rest on. The rows the tests make have codes of their own (9191...).
''' </summary>
<Collection("Database")>
Public Class OwnControlsTests
    Implements IDisposable

    ''' <summary>
    ''' Codes for the rows these tests make. Seed deletes Code_None and never inserts it, so it
    ''' names no donor. Code_Note and Code_Naghd share a value but key different tables, R_Note and
    ''' K_Naghd.
    ''' </summary>
    Private Const Code_KH As Long = 9191, Code_None As Long = 9199, Code_Note As Long = 919101, Code_Naghd As Long = 919101
    Private Const View As String = "T_OwnControls_Rpt"
    ''' <summary>
    ''' Shared, so Seed runs once per process even though xUnit builds a new instance of the class
    ''' for each test.
    ''' </summary>
    Private Shared Seeded As Boolean

    Public Sub New()
        ' Set for each test and cleared again in Dispose, so this answer holds only while this
        ' class's tests run.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' After its first call StartBehindLock returns at once, so only the first test pays for
        ' the program's start.
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Sub Seed()
        ' Deleting first lets an earlier, interrupted run leave a row behind without breaking the
        ' INSERT. It also makes sure Code_None is absent.
        Exec("DELETE FROM K_Khayer WHERE Code_KH IN (" & Code_KH & "," & Code_None & ")")
        ' Name and family give the "حسن آزمون" the tests expect as the box's text. The mobile
        ' number is the one the SMS test later reads from the recipient row.
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH & ", N'حسن', N'آزمون', '09121919191', 1, 1, " &
             MdlUser.Code_Shobe & ", " & CInt(ESH.Public.User.ZS_User_Levle.User_Mehman) & ")")
    End Sub

    ''' <summary>A key typed into a box, through the box's own KeyPress event.</summary>
    Private Shared Sub Type_Key(ByVal Box As Control, ByVal Text As String)
        ' The text is set before the key, so the box's KeyPress handlers see the full entry when
        ' Enter arrives.
        Box.Text = Text
        ' OnKeyPress is Protected, so it is reached by reflection. ChrW(Keys.Enter) is character
        ' 13, the KeyPress character for Enter.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, New Object() {New KeyPressEventArgs(ChrW(Keys.Enter))})
    End Sub

    ''' <summary>Runs the action on the list once it shows, and closes it if the action left it open (a failure is kept).</summary>
    Private Shared Function On_List(ByVal Action As Action(Of Frm_MSH)) As List(Of Exception)
        ' Empty when returned. It fills only when the timer fires, so callers check it after the
        ' code that opens the list has run.
        Dim Errors As New List(Of Exception)
        ' Must be armed before the list opens. The timer runs on the UI thread and also fires
        ' inside a ShowDialog loop.
        ProgramHarness.WhenShown(Of Frm_MSH)(Sub(L)
                                                 Try
                                                     Action(L)
                                                 Catch ex As Exception
                                                     ' A failed assertion inside the timer's tick would
                                                     ' otherwise reach Application.ThreadException and
                                                     ' not the test. It is kept here for the caller's
                                                     ' Assert.Empty.
                                                     Errors.Add(ex)
                                                 Finally
                                                     ' Closing a list the action left open lets the code
                                                     ' waiting on it go on instead of hanging the test.
                                                     If L.Visible Then L.Close()
                                                 End Try
                                             End Sub)
        Return Errors
    End Function

    <Fact>
    Public Sub Z_SH_TypedCode_FillsValueAndName_UnknownCodeOpensItsListAndIsRefused()
        Dim Changes As Integer
        ' Armed before the first entry. If the known code opened a list, the search-box check
        ' would fail and show up in Errors.
        Dim Errors As List(Of Exception) = On_List(Sub(L)
                                                       Assert.True(L.cmdSelect.Visible)
                                                       Assert.Equal(CStr(Code_None), L.MSH.TXT_Find.Text)
                                                   End Sub)
        With_Form(Function() New Frm_K_Merge(),
                  Sub(F)
                      AddHandler F.Z_Khayer.Z_Change, Sub(s) Changes += 1
                      Type_Key(F.Z_Khayer.txtCode, "۹۱۹۱")               ' Persian digits, as the user types them
                      ' A found code fills both Val_ID and Value. Text is name and family joined
                      ' by one space.
                      Assert.Equal(Code_KH, F.Z_Khayer.Val_ID)
                      Assert.Equal(Code_KH, CLng(F.Z_Khayer.Value))
                      Assert.Equal("حسن آزمون", F.Z_Khayer.Text)
                      ' One typed code gives exactly one Z_Change.
                      Assert.Equal(1, Changes)
                      Assert.True(F.Z_Khayer.Check_Validate())

                      Type_Key(F.Z_Khayer.txtCode, CStr(Code_None))      ' no such donor: its list opens on the code, nothing is picked
                      ' A refused code clears the value, the ID and the text, not just the name.
                      Assert.Equal(0L, F.Z_Khayer.Val_ID)
                      Assert.Equal(0L, CLng(F.Z_Khayer.Value))
                      Assert.Equal("", F.Z_Khayer.Text)
                      ' Cleared so the Contains check below reads only the message from this
                      ' validation.
                      ESH_Error.Last_Message = ""
                      Assert.False(F.Z_Khayer.Check_Validate())
                      Assert.Contains("یافت نشد", ESH_Error.Last_Message)
                  End Sub)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Z_SH_ListButton_OpensTheSelectList_TheRowChosenComesBack()
        Dim Errors As List(Of Exception) = On_List(Sub(L)
                                                       Assert.True(L.cmdSelect.Visible)      ' Main_IS_Select
                                                       ' The first column of each row holds the code.
                                                       ' FindIndex gives -1 when the donor is missing,
                                                       ' which the next line reports.
                                                       Dim i As Integer = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code_KH)
                                                       Assert.True(i >= 0, "donor not listed")
                                                       ' The row is made current before the select handler
                                                       ' runs, as a user's click on a row and then on the
                                                       ' button would do.
                                                       L.MSH.CurrentRowIndex = i
                                                       L.cmdSelect_Click(L.cmdSelect, EventArgs.Empty)
                                                   End Sub)
        With_Form(Function() New Frm_K_Merge(),
                  Sub(F)
                      ' The click opens the list, and the handler armed above picks the donor's
                      ' row and selects it.
                      F.Z_Khayer_Old.cmdList.PerformClick()
                      Assert.Equal(Code_KH, F.Z_Khayer_Old.Val_ID)
                      Assert.Equal(CStr(Code_KH), F.Z_Khayer_Old.txtCode.Text)
                      Assert.Equal("حسن آزمون", F.Z_Khayer_Old.Text)
                  End Sub)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Z_Date_ImpossibleDatesRefused_ValidOnesKept()
        With_Form(Function() New Frm_G_Class(Z_SH.Noe_SMA.M_Class),
                  Sub(F)
                      F.CHB_Date.Checked = True
                      Dim Z As Z_Date = F.Z_Date1
                      Z.Value = "1403/12/30"                            ' 1403 is a leap year
                      Assert.Equal("1403/12/30", Z.Value)
                      ' Month 13 is refused. Both Value and Text keep the last valid date.
                      Z.Value = "1403/13/01"
                      Assert.Equal("1403/12/30", Z.Text)
                      Dim Taken As Integer
                      ' Counts accepted entries only. The refused entry below must leave it at
                      ' zero.
                      AddHandler Z.Z_KeyLost, Sub(s, e) Taken += 1
                      ESH_Error.Last_Message = ""
                      Type_Key(Z.txtDate, "1402/12/30")                 ' 1402 is not
                      Assert.Contains("معتبر نیست", ESH_Error.Last_Message)
                      Assert.Equal("1403/12/30", Z.Value)
                      Assert.Equal("1403/12/30", Z.txtDate.Text)
                      Assert.Equal(0, Taken)
                      ' Persian digits with one-digit month and day. They come back as Latin
                      ' digits padded to two places, and the accepted entry raises Z_KeyLost once.
                      Type_Key(Z.txtDate, "۱۴۰۲/۱/۵")
                      Assert.Equal("1402/01/05", Z.Text)
                      Assert.Equal(1, Taken)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Event_Save_RecordsTheNotesEvent_MDL_Paraf_SignsItOffAndTellsTheAuthor()
        ' User 2 wrote the note to user 1, who signs it off.
        Exec("DELETE FROM R_Note WHERE Code_R_Note = " & Code_Note)
        ' Leftovers keyed by the note's code are removed from each table before the note is
        ' inserted.
        Exec("DELETE FROM R_Paraf WHERE Code_R_Note = " & Code_Note)
        Exec("DELETE FROM R_Event WHERE Code_R_Note = " & Code_Note)
        ' Fori 3, BGN 1 and BGS 1 are the starting values. The event row is expected to carry Fori
        ' 3, and after signing off the note is expected to read BGN 3 and BGS 2.
        Exec("INSERT INTO R_Note (Code_R_Note, Date_R_Note, Onvan_R_Note, Code_User_Note, Code_User, Fori_R_Note, is_Read, BGS, BGN, Matn_R_Note, Code_Shobe) VALUES (" &
             Code_Note & ", '1403/01/01', N'یادداشت آزمون', 2, 1, 3, 0, 1, 1, N'متن', " & MdlUser.Code_Shobe & ")")
        Assert.True(ProgramHarness.OnUI(Function() Mdls_Event.Event_Save(Nothing, Event_Class.Event_Type.Note, Code_Note)))
        Assert.Equal(1L, Count("Select Count(*) From R_Event Where Code_R_Note = " & Code_Note & " And Code_User = 1 And Noe_Event = " &
                               CInt(Event_Class.Event_Type.Note) & " And Fori_Event = 3"))

        ' Armed before MDL_Paraf opens Frm_R_Paraf. The text typed here comes back as the author's
        ' event text.
        Fill_And_Save(Of Frm_R_Paraf)(Sub(F) F.txtMatn.Text = "دیده شد")
        Assert.True(ProgramHarness.OnUI(Function() Mdls_Event.MDL_Paraf(Renbeno.My.MyProject.Forms.MdiMainForm, Mdls_Event.Zen_Noe_Event.Note, Code_Note)))
        ' Count runs the value through Val, so a missing row reads as 0 and the next check catches
        ' it.
        Dim Paraf As Long = Count("Select Code_R_Paraf From R_Paraf Where Code_R_Note = " & Code_Note)
        Assert.True(Paraf > 0, "no paraf")
        Assert.Equal("3|2", Find("Select Cast(BGN As varchar(3)) + '|' + Cast(BGS As varchar(3)) From R_Note Where Code_R_Note = " & Code_Note))
        Assert.Equal("دیده شد", Find("Select Matn_Event From R_Event Where Code_User = 2 And Noe_Event = " & CInt(Event_Class.Event_Type.Paraf) & " And Code_R_Paraf = " & Paraf))
        ' Events tied either to the note or to its paraf are removed, so a later run starts clean.
        Exec("DELETE FROM R_Event WHERE Code_R_Note = " & Code_Note & " OR Code_R_Paraf = " & Paraf)
        Exec("DELETE FROM R_Paraf WHERE Code_R_Note = " & Code_Note)
        Exec("DELETE FROM R_Note WHERE Code_R_Note = " & Code_Note)
    End Sub

    <Fact>
    Public Sub Mdl_Reprot_Load_ShowsTheReportsTablesAndTheDonorsOfTheView()
        Exec("Del_Filde " & View)
        ' The view holds only the test donor, so the donor tab is expected to show one row.
        Exec("CREATE VIEW " & View & " AS SELECT Code_KH, Name_KH, Fame_KH FROM K_Khayer WHERE Code_KH = " & Code_KH)
        ' Rows starts at -1 so that "never read" is told apart from zero rows.
        Dim Pages As New List(Of String), Titr As String = Nothing, Rows As Integer = -1
        ProgramHarness.OnUI(Sub()
                                Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler tm.Tick, Sub()
                                                        ' Looked up by name among open forms. The call below
                                                        ' passes T_Own as the report's name.
                                                        Dim R As Form = Application.OpenForms("Rpt_T_Own")
                                                        If R Is Nothing OrElse Not R.Visible Then Exit Sub
                                                        ' Disposed before the form is read, so no second
                                                        ' tick reads it again.
                                                        tm.Dispose()
                                                        Titr = R.Text
                                                        Dim Tab As TabControl = R.Controls.OfType(Of TabControl).First
                                                        For Each P As TabPage In Tab.TabPages
                                                            Pages.Add(P.Text)
                                                        Next
                                                        ' The last tab is the donor tab, and its first
                                                        ' control is read as a grid bound to a DataTable.
                                                        Rows = DirectCast(DirectCast(Tab.TabPages(Tab.TabPages.Count - 1).Controls(0), DataGridView).DataSource, DataTable).Rows.Count
                                                        R.Close()
                                                    End Sub
                                tm.Start()
                            End Sub)
        ' The asserts below rely on the timer having read and closed the report before this call
        ' returns.
        ProgramHarness.OnUI(Sub()
                                Dim DS As New DataSet
                                ' DS holds the view's rows, and the report's first tab is expected
                                ' to show them.
                                Assert.True(E_Data.Open_Data(Nothing, DS, "SELECT * FROM " & View, True, "گزارش"))
                                Mdls_Report.Mdl_Reprot_Load(Renbeno.My.MyProject.Forms.MdiMainForm, DS, "T_Own", "گزارش آزمون", "", True,
                                                            " Where Code_KH In (Select Code_KH From " & View & ")", Table_KH:="K_Khayer")
                            End Sub)
        Exec("Del_Filde " & View)
        Assert.Equal("گزارش آزمون", Titr)
        ' Each tab's caption carries its row count in parentheses: one report row and one donor.
        Assert.Equal(New String() {"گزارش (1)", "خیرین (1)"}, Pages.ToArray)
        Assert.Equal(1, Rows)
    End Sub

#Region "Rules"
    <Fact>
    Public Sub Z_Select_Report_NothingPickedIsAnEmptyIn_PickedCodesAreItsList()
        With_Form(Function() New Frm_G_Class(Z_SH.Noe_SMA.M_Class),
                  Sub(F)
                      F.CHB_Noe.Checked = True
                      ' With nothing picked, ID is "(0)", so an In clause built from it stays
                      ' valid SQL and matches no class.
                      Assert.Equal("(0)", F.Z_List_Noe.ID)
                      Assert.Equal(0L, Count("Select Count(*) From M_Class Where Code_SL_ClassType In " & F.Z_List_Noe.ID("")))
                      ESH_Error.Last_Message = ""
                      Assert.False(F.Z_List_Noe.Check_Validate())
                      ' Picked codes are loaded from an In-list string. ID then returns it bare,
                      ' or with each code wrapped in the quote passed.
                      F.Z_List_Noe.L_data("(12,15)")
                      Assert.Equal("(12,15)", F.Z_List_Noe.ID)
                      Assert.Equal("('12','15')", F.Z_List_Noe.ID("'"))
                      Assert.True(F.Z_List_Noe.Check_Validate())
                  End Sub)
    End Sub

    <Fact>
    Public Sub MDL_SMS_Send_Save_NewRecordGetsItsKindsText_ToItsDonor_EditedOneNone()
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd = " & Code_Naghd)
        ' A payment of 1000 tied to the test donor. The SMS is expected to go to that donor's
        ' mobile.
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Code_KH, Price_K_Naghd, BGN, Code_User, Code_Shobe) VALUES (" & Code_Naghd & ", '1403/01/01', " & Code_KH & ", 1000, 1, 1, " & MdlUser.Code_Shobe & ")")
        ProgramHarness.OnUI(Sub() MDL_SMS_Replace())                  ' a second start adds no row
        ' Exactly one setting row for the K_Naghd kind, even after MDL_SMS_Replace has run again.
        Assert.Equal(1L, Count("Select Count(*) From SMS_Setting_Send Where Noe_Form = " & CInt(Z_SH.Noe_SMA.K_Naghd)))
        ' Sending is switched on with a text, so a new record has something to send.
        Exec("UPDATE SMS_Setting_Send SET IS_SMS = 1, Matn_SMS = N'نام عزیز، کمک شما رسید' WHERE Noe_Form = " & CInt(Z_SH.Noe_SMA.K_Naghd))
        Dim Matn As String = Nothing, Mobile As String = Nothing, Name As String = Nothing
        ' Armed before both calls. Only the second call may open the form and consume the handler.
        ProgramHarness.WhenShown(Of ESH.SMS.frm_SMS_All)(Sub(S)
                                                            ' The controls sit inside containers, so a stack
                                                            ' walks every level rather than just the form's
                                                            ' direct children.
                                                            Dim All As New List(Of Control), Stack As New Stack(Of Control)({S})
                                                            While Stack.Count > 0
                                                                For Each C As Control In Stack.Pop.Controls
                                                                    All.Add(C) : Stack.Push(C)
                                                                Next
                                                            End While
                                                            Matn = All.OfType(Of TextBox).First(Function(T) T.Multiline).Text
                                                            Dim DT As DataTable = DirectCast(All.OfType(Of DataGridView).First.DataSource, DataTable)
                                                            ' Mobile and Name are set only when the list holds
                                                            ' exactly one recipient. Otherwise they stay Nothing
                                                            ' and the asserts below fail.
                                                            If DT.Rows.Count = 1 Then Mobile = CStr(DT.Rows(0)("Mobile")) : Name = CStr(DT.Rows(0)("Name_SMS"))
                                                            S.Close()
                                                        End Sub)
        ' An edited record (TableCode > 0) sends nothing: the list must not open (it would take the handler above).
        ProgramHarness.OnUI(Sub() MDL_SMS_Send_Save(Renbeno.My.MyProject.Forms.MdiMainForm, Code_Naghd, Z_SH.Noe_SMA.K_Naghd, Code_Naghd, Nothing, True, False))
        Assert.Null(Matn)
        ' A TableCode of 0 marks a new record, so this call sends.
        ProgramHarness.OnUI(Sub() MDL_SMS_Send_Save(Renbeno.My.MyProject.Forms.MdiMainForm, 0, Z_SH.Noe_SMA.K_Naghd, Code_Naghd, Nothing, True, False))
        Assert.Equal("نام عزیز، کمک شما رسید", Matn)
        Assert.Equal("09121919191", Mobile)
        Assert.Equal("حسن آزمون", Name)
        ' Sending is switched off again, so later runs and tests start with it off.
        Exec("UPDATE SMS_Setting_Send SET IS_SMS = 0, Matn_SMS = '' WHERE Noe_Form = " & CInt(Z_SH.Noe_SMA.K_Naghd))
        Exec("DELETE FROM K_Naghd WHERE Code_K_Naghd = " & Code_Naghd)
    End Sub
#End Region

End Class
