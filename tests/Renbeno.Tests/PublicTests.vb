Imports System.IO
Imports ESH.Error
Imports ESH.Public
Imports Xunit

''' <summary>The rules of ESH.Public and ESH.Error that the program's jobs rest on.</summary>
Public Class PublicTests

    Private ReadOnly E_Public As New Poblic(Color.White, Color.LightGray)

    <Fact>
    Public Sub Cipher_RoundTrip_Deterministic_WrongKeyGivesEmpty()
        ' The cipher text is compared against in every later line, so it must depend only on the
        ' text and the key.
        Dim c As String = E_Public.Mdl_EncryptStr("رمز عبور 123", "<ENCRYPTION_KEY_PASS>1")
        Assert.NotEqual("رمز عبور 123", c)
        ' A salted or random cipher would break this line, because the same input must give the
        ' same output.
        Assert.Equal(c, E_Public.Mdl_EncryptStr("رمز عبور 123", "<ENCRYPTION_KEY_PASS>1"))   ' users are found by ID_S = cipher
        Assert.Equal("رمز عبور 123", E_Public.Mdl_DecryptStr(c, "<ENCRYPTION_KEY_PASS>1"))
        ' Keys that differ in one character must change both the cipher text and what decryption
        ' gives back.
        Assert.NotEqual(c, E_Public.Mdl_EncryptStr("رمز عبور 123", "<ENCRYPTION_KEY_PASS>2"))
        Assert.NotEqual("رمز عبور 123", E_Public.Mdl_DecryptStr(c, "<ENCRYPTION_KEY_PASS>2"))
        ' Text that is not cipher text gives an empty string instead of an exception, and so does
        ' DBNull.Value read from a database column.
        Assert.Equal("", E_Public.Mdl_DecryptStr("not a cipher text", "k"))
        Assert.Equal("", E_Public.Mdl_DecryptStr(DBNull.Value, "k"))
        ' A level stored from the enum decrypts to its number, as Level_User reads it back.
        Assert.Equal("2", E_Public.Mdl_DecryptStr(E_Public.Mdl_EncryptStr(User.ZS_User_Levle.User_Modir, "L"), "L"))
    End Sub

    <Fact>
    Public Sub Dates_GregorianToPersian_AndBack_LeapYear()
        Dim D As New _Date
        ' 20 March 2024 is the first day of 1403, and 2 August 2024 falls on day 12 of month 5.
        Assert.Equal("1403/01/01", D.Mdl_Date_Load(New Date(2024, 3, 20)))
        Assert.Equal("1403/05/12", D.Mdl_Date_Load(New Date(2024, 8, 2)))
        Assert.Equal("1403/12/30", D.Mdl_Date_Load(New Date(2025, 3, 20)))     ' 1403 is a leap year
        ' One day after the 30th of the last month of a leap year rolls over to the first day of
        ' the next year.
        Assert.Equal("1404/01/01", D.Mdl_Date_Add("1403/12/30", 1))
        Assert.Equal("1404/12/29", D.Mdl_Date_Add("1405/01/01", -1))          ' 1404 is not
        ' Adding a month to day 31 of month 6 gives day 30 of month 7, because month 7 has only 30
        ' days and the day is clamped.
        Assert.Equal("1403/07/30", D.Mdl_Date_Add_Mah("1403/06/31", 1))
        ' Month 13 does not exist, so the add gives an empty string instead of a date.
        Assert.Equal("", D.Mdl_Date_Add("1403/13/01", 1))
        ' The expected text gives the weekday, then the day, month name and year in words, with
        ' the year in the same words ConvertNumber gives for 1403.
        Assert.Equal("جمعه دوازده مرداد یک هزار و چهارصد و سه", D.Mdl_Date_sale(Nothing, "1403/05/12"))
        Assert.Equal("مرداد", D.Mdl_Date_Mah(5, False))
    End Sub

    <Fact>
    Public Sub Numbers_InPersianWords()
        Dim A As New Adad_To_Harf
        Assert.Equal("صفر", A.ConvertNumber(0))
        Assert.Equal("بیست و یک", A.ConvertNumber(21))
        Assert.Equal("یک هزار و چهارصد و سه", A.ConvertNumber(1403))
        ' With the Rial exchange, the currency word follows the number's words.
        Assert.Equal("یک میلیون و دویست و پنجاه هزار ریال", A.ConvertNumber(1250000, Adad_To_Harf.Exchange.Rial))
        ' Negative Long values get a leading word. The empty million and thousand groups of
        ' 2000000015 are skipped, leaving the billions and the units.
        Assert.Equal("منفی دو میلیارد و پانزده", A.ConvertNumber(-2000000015L))
    End Sub

    <Fact>
    Public Sub Rights_GrantedByNameOrSlot_RefusedWithMessage()
        Dim U As New User
        Dim Told As New List(Of String)
        AddHandler U.MSG_Box, Sub(m) Told.Add(m)
        U.Short_z_Obj(1).zName = "K_Khayer" : U.Short_z_Obj(1).zCaption = "لیست خیرین"
        U.Short_z_Obj(2).zName = "Frm_K_Khayer" : U.Short_z_Obj(2).zCaption = "ثبت خیرین"
        ' Split on spaces gives "1", "Visible_SMS" and "". Slot 1 grants Short_z_Obj(1), named
        ' K_Khayer, and the right Visible_SMS is granted by its name; slot 2 is not listed.
        U.SC_ZObU = Split("1 Visible_SMS ")
        Assert.True(U.Mdl_User_FormS("K_Khayer"))
        Assert.True(U.Mdl_User_FormS("Visible_SMS", False))
        Assert.True(U.Mdl_User_FormS("Frm_Prv"))                   ' not a controlled right
        Assert.Empty(Told)
        ' With False the refusal is silent. With the default second argument on the next call,
        ' MSG_Box is raised and the message carries the refused object's caption.
        Assert.False(U.Mdl_User_FormS("Frm_K_Khayer", False))
        Assert.Empty(Told)
        Assert.False(U.Mdl_User_FormS("Frm_K_Khayer"))
        Assert.Contains("ثبت خیرین", Told.Single)
        ' Once User_Delete is cleared, the delete check refuses as well and raises a second
        ' message.
        U.z_User.User_Delete = False
        Assert.False(U.Mdl_User_Delete)
        Assert.Equal(2, Told.Count)
    End Sub

    <Fact>
    Public Sub Log_AppendsErrorsToFile_BackslashPath()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "ESH_Log_" & Guid.NewGuid.ToString("N"))
        ' The path uses backslashes and points into a fresh temporary directory that does not
        ' exist yet, so ESH_Error must create the Error folder itself.
        Dim E_Error As New ESH_Error(E_Public, Dir & "\Error\Error.Log")
        ' The fourth argument appears on that error's line, and the second call leaves it out;
        ' each call appends exactly one line.
        E_Error.Error_Box(New InvalidOperationException("اول"), Nothing, False, "L_Data_Test")
        E_Error.Error_Box(New InvalidOperationException("دوم"), Nothing, False)
        Dim Lines As String() = File.ReadAllLines(Path.Combine(Dir, "Error", "Error.Log"))
        Assert.Equal(2, Lines.Length)
        Assert.Contains("L_Data_Test", Lines(0))
        Assert.Contains("اول", Lines(0))
        Assert.Contains("دوم", Lines(1))
        ' The whole temporary tree is removed so each run starts with no log.
        Directory.Delete(Dir, True)
    End Sub

End Class

''' <summary>The message box; with the database tests, because ESH_Error.AutoAnswer is shared.</summary>
<Collection("Database")>
Public Class MsgBoxTests

    Private ReadOnly E_Public As New Poblic(Color.White, Color.LightGray)

    <Fact>
    Public Sub MsgBox_ShowsPersianButtons_ReturnsTheAnswer()
        Dim E_Error As New ESH_Error(E_Public, "")
        ' With the shared hook cleared, MDL_MsgBox really shows Frm_Msg, and only the timer below
        ' closes it.
        ESH_Error.AutoAnswer = Nothing
        Dim Seen As String = Nothing
        ' A forms Timer ticks through the message loop that the modal box keeps running, so the
        ' handler can find and click the open box.
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim F = Application.OpenForms.OfType(Of ESH_Error.Frm_Msg).FirstOrDefault
                               If F Is Nothing Then Exit Sub
                               T.Stop()
                               ' The recorded text is the box's RightToLeft value followed by its
                               ' button texts, in panel order.
                               Seen = F.RightToLeft.ToString & ":" & String.Join(",", F.Controls.OfType(Of FlowLayoutPanel).Single.Controls.Cast(Of Control).Select(Function(b) b.Text))
                               ' Clicking Cmd_No closes the modal box, which lets MDL_MsgBox
                               ' return No and the test go on.
                               CType(F.Controls.Find("Cmd_No", True).Single, System.Windows.Forms.Button).PerformClick()
                           End Sub
        T.Start()
        Assert.Equal(MsgBoxResult.No, E_Error.MDL_MsgBox("حذف شود؟", ESH_Error.Noe_Msgbox.MsgBoxYes_No, "", ESH_Error.Noe_Button.None))
        T.Dispose()
        ' The box is right-to-left, and a yes/no box shows exactly two buttons, yes first.
        Assert.Equal("Yes:بله,خیر", Seen)
        ' Last_Message keeps the text of the latest box after it has closed.
        Assert.Equal("حذف شود؟", ESH_Error.Last_Message)
        ' The hook answers without showing; the button kind asked for wins over the message kind.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Cancel
        ' The Finally clears the shared hook even if the assert fails, so the database tests that
        ' share it are not left auto-answering.
        Try
            Assert.Equal(MsgBoxResult.Cancel, E_Error.MDL_MsgBox("ادامه؟", ESH_Error.Noe_Msgbox.MsOkOnly, "", ESH_Error.Noe_Button.OkCancel))
        Finally
            ESH_Error.AutoAnswer = Nothing
        End Try
    End Sub

End Class
