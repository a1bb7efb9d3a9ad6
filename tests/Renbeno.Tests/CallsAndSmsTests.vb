Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' A call's card from its referral and the fields of a smart SMS, run as the user runs them: a
''' call with a referral saved from the menu opens from the desktop's referrals; an incoming letter's SMS
''' with a field chosen from the SMS box goes to the gateway stand-in (SMS/Sent.txt). The rows the tests
''' make have codes of their own (9218...).
''' </summary>
<Collection("Database")>
Public Class CallsAndSmsTests
    Implements IDisposable

    ''' <summary>
    ''' These are the codes of the test's own rows: three list items (call cause, call result,
    ''' referral subject), one contact and one incoming letter. The contact and letter codes share a
    ''' value but live in different tables.
    ''' </summary>
    Private Const SL_Elat As Long = 921801, SL_Natije As Long = 921802, SL_Mozo As Long = 921803, Code_TC As Long = 921801, Code_ANR As Long = 921801
    ''' <summary>
    ''' This mobile is also used to pick the test's own line out of the sent-message file.
    ''' </summary>
    Private Const Mobile As String = "09120921801"

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' The last message is cleared, so an assertion text cannot show one left by an earlier
        ' test.
        ESH_Error.Last_Message = ""
        ProgramHarness.StartBehindLock()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    <Fact>
    Public Sub Tamas_CallWithAReferral_OpensItsCardFromTheDesktopsReferral()
        Exec("DELETE FROM ST_Child WHERE Code_ST_Child IN (" & SL_Elat & "," & SL_Natije & "," & SL_Mozo & ")")
        ' Groups 120 and 121 hold the call cause and result. The subject goes into the group the
        ' enum names.
        Exec("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, BGN) VALUES (" & SL_Elat & ", N'علت تماس آزمون', 120, 1), (" & SL_Natije & ", N'نتیجه تماس آزمون', 121, 1), (" &
             SL_Mozo & ", N'موضوع تماس آزمون', " & CInt(Z_Select.Noe_SMA.AN_Note_Mozo) & ", 1)")
        Dim Code As Long, Card As String = Nothing
        ' The referral callback is registered before the call form's. The call form's referral
        ' button opens the referral form, so that fill runs inside the call form's callback.
        Fill_And_Save(Of Frm_R_Erja)(Sub(E)
                                          E.Z_Users.ID = 1
                                          E.Z_SL_Mozo.ID = SL_Mozo
                                          E.txtMatn.Text = "ارجاع تماس آزمون"
                                      End Sub)
        Fill_And_Save(Of Frm_R_Tamas)(Sub(F)
                                           ' The call's code is recorded, so its referral and
                                           ' stored date and time can be found afterwards.
                                           Code = CLng(F.txtCode.Z_Val)
                                           F.txtName.Text = "مخاطب تماس آزمون"
                                           F.Z_SL_Elat.ID = SL_Elat
                                           F.Z_SL_Natije.ID = SL_Natije
                                           F.txtMatn.Text = "متن تماس آزمون"
                                           F.CmdErja.PerformClick()
                                       End Sub)
        Menu_Click(Function(M) M.Mt_AN_Tamas)
        ' Count returns the first cell of the query, here the code of the referral linked to the
        ' call.
        Dim Erja As Long = Count("Select Code_R_Erja From R_Erja Where Code_R_Tamas = " & Code)
        ' The call card's callback is registered before the referral card's, because the referral
        ' card's call button opens the call card. The card's labels are joined with "|" for one
        ' comparison.
        ProgramHarness.WhenShown(Of Frm_E_Tamas)(Sub(T)
                                                     Card = String.Join("|", T.lblDate.Text, T.lblTime.Text, T.lblElat.Text, T.lblNatije.Text, T.lblMatn.Text)
                                                     T.Close()
                                                 End Sub)
        ProgramHarness.WhenShown(Of Frm_E_Erja)(Sub(E)
                                                    Try
                                                        E.cmdTamas.PerformClick()
                                                    Finally
                                                        E.Close()
                                                    End Try
                                                End Sub)
        ProgramHarness.OnUI(Sub()
                                Dim Main As MdiMainForm = Renbeno.My.MyProject.Forms.MdiMainForm
                                ' The referrals are refreshed, and the row whose first cell is the
                                ' referral's code is found. The protected OnCellDoubleClick is
                                ' then invoked to raise the grid's double-click as the user would.
                                Main.SMA_Erja(False)
                                Dim Row As Integer = Main.DGW_Erja.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(0).Value) = Erja).Index
                                GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.DGW_Erja, New Object() {New DataGridViewCellEventArgs(1, Row)})
                            End Sub)
        ' The expected card is built from the stored date and the stored time in hh:mm, followed
        ' by the cause, result and text typed earlier.
        Assert.Equal(Find("Select Date_R_Tamas From R_Tamas Where Code_R_Tamas = " & Code) & "|" & Format(Find("Select Time_R_Tamas From R_Tamas Where Code_R_Tamas = " & Code), "hh:mm") &
                     "|علت تماس آزمون|نتیجه تماس آزمون|متن تماس آزمون", Card)
        Exec("DELETE FROM R_Erja WHERE Code_R_Erja = " & Erja)
        Exec("DELETE FROM R_Tamas WHERE Code_R_Tamas = " & Code)
    End Sub

    <Fact>
    Public Sub Sms_OfAnIncomingLetter_ReplacesTheFieldChosenAndNotTheWordsHoldingItsCaption()
        Exec("DELETE FROM T_Contact WHERE Code_TC = " & Code_TC)
        ' A contact with the test mobile and an incoming letter from that contact are inserted,
        ' each deleted first.
        Exec("INSERT INTO T_Contact (Code_TC, Name_TC, Mobile, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_TC & ", N'اداره تماس آزمون', '" & Mobile & "', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Exec("DELETE FROM AN_Recive WHERE Code_ANR = " & Code_ANR)
        Exec("INSERT INTO AN_Recive (Code_ANR, Date_ANR, Code_TC, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_ANR & ", '" & MeDate & "', " & Code_TC & ", 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        ProgramHarness.WhenShown(Of ESH.SMS.frm_SMS_All)(Sub(S)
                                                            ' The private message box is reached through
                                                            ' reflection. The caret is put at position 0, so the
                                                            ' chosen field goes in before the text.
                                                            Dim Txt As TextBox = CType(GetType(ESH.SMS.frm_SMS_All).GetField("txt_Matn", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(S), TextBox)
                                                            Txt.Text = "نامه شما ثبت شد"
                                                            Txt.SelectionStart = 0
                                                            ' The user chooses the field "نام" from the SMS box's list of fields.
                                                            Dim Field As Label = S.Controls.OfType(Of ESH.SMS.Z_Magic_SMS).First.Controls(0).Controls.OfType(Of Label).First(Function(L) L.Text = "نام")
                                                            ' The protected OnClick is invoked to raise the
                                                            ' label's Click, as the user's choice would.
                                                            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Field, New Object() {EventArgs.Empty})
                                                            ' Button_Of finds the send-to-selected button by its
                                                            ' caption.
                                                            Button_Of(S, "ارسال به انتخاب شده ها").PerformClick()
                                                            S.Close()
                                                        End Sub)
        Menu_Click(Function(M) M.Mt_AN_Recive_E, Sub(L)
                                                     ' The letter's row is selected in the list before
                                                     ' its SMS button opens the SMS box.
                                                     L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(R) CLng(R(0)) = Code_ANR)
                                                     L.cmdSMS.PerformClick()
                                                 End Sub)
        ' The last line in Sent.txt holding the test mobile is split on tabs. Its fifth field is
        ' the message: a space and the contact's name, in place of the field chosen, followed by
        ' the typed text left unchanged.
        Dim Sent As String() = File.ReadAllLines(Path.Combine(Harness.AppDir, "SMS", "Sent.txt")).Last(Function(x) x.Contains(Mobile)).Split(ControlChars.Tab)
        Assert.Equal(" اداره تماس آزمون نامه شما ثبت شد", Sent(4))
        Exec("DELETE FROM AN_Recive WHERE Code_ANR = " & Code_ANR)
    End Sub
End Class
