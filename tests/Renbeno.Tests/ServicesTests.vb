Imports System.IO
Imports ESH.Email
Imports ESH.Email.EmailClass
Imports ESH.HardLock
Imports ESH.Public
Imports ESH.SMS
Imports Xunit

''' <summary>The outside services: SMS through the stand-in gateway (<test folder>/SMS/Sent.txt), email into a pickup
''' folder, and the licence lock.</summary>
<Collection("UI")>
Public Class ServicesTests

    ''' <summary>
    ''' Tests three outside services of the program. A table of recipients is sent as personalised
    ''' SMS and read back from the gateway's log file. An email is written into a pickup folder and
    ''' parsed again. The licence lock, built with no arguments, must refuse a check and give no
    ''' serial.
    ''' </summary>
    <Fact>
    Public Sub SMS_From_A_List_Is_Recorded_With_Each_Ones_Text()
        Dim Sent As String = Path.Combine(Harness.AppDir, "SMS", "Sent.txt")
        ' Lines already in the log are counted first, so lines from earlier runs are skipped when
        ' reading back.
        Dim Before As Integer = If(File.Exists(Sent), File.ReadAllLines(Sent).Length, 0)
        Dim DT As New DataTable
        DT.Columns.Add("Mobile") : DT.Columns.Add("Name_SMS") : DT.Columns.Add("Price")
        DT.Rows.Add("09121234567", "علی رضایی", "50,000")
        ' The second number is written in Persian digits, while the expected log line holds it in
        ' ASCII digits.
        DT.Rows.Add("۰۹۳۵۷۶۵۴۳۲۱", "مریم احمدی", "120,000")
        Dim Magic As Magic_SMS() = {New Magic_SMS("[نام]", "Name_SMS"), New Magic_SMS("[مبلغ]", "Price")}
        Using Z As New Z_SMS
            ' Send_Table returns 2 here, one per row. Each placeholder in the text takes the row's
            ' value from the column paired with it in Magic.
            Assert.Equal(2, Z.Send_Table(Nothing, DT, Magic, "[نام] گرامی، کمک [مبلغ] ریالی شما رسید."))
        End Using
        ' Each log line is tab-separated. Fields 3 and 4 hold the number and the finished text,
        ' joined with a bar for the comparison.
        Dim Lines As String() = File.ReadAllLines(Sent).Skip(Before).Select(Function(L) L.Split(ControlChars.Tab)).Select(Function(P) P(3) & "|" & P(4)).ToArray
        Assert.Equal({"09121234567|علی رضایی گرامی، کمک 50,000 ریالی شما رسید.", "09357654321|مریم احمدی گرامی، کمک 120,000 ریالی شما رسید."}, Lines)
    End Sub

    <Fact>
    Public Sub Email_Sent_Is_In_The_Pickup_Folder_With_Its_Subject_And_Body()
        Dim Pickup As String = Path.Combine(Harness.AppDir, "Email_Test_Pickup")
        ' The folder is deleted first, so Assert.Single sees only this test's message.
        If Directory.Exists(Pickup) Then Directory.Delete(Pickup, True)
        Dim M As New ZE_Mail With {.Mail_From = "office@charity.example", .Mail_Name = "دفتر", .Mail_Add = "donor@example.org",
                                   .Mail_Subject = "رسید کمک نقدی", .Mail_Body = "با سپاس از کمک شما" & vbCrLf & "Receipt 1403/05/12", .Pickup_Dir = Pickup}
        Dim Err As String = Nothing
        Assert.True(M.Send(Err), Err)
        Dim Files As String() = Directory.GetFiles(Pickup, "*.eml")
        Assert.Single(Files)
        Assert.Contains("donor@example.org", File.ReadAllText(Files(0)))
        ' Loading the .eml back checks that the subject, sender and two-line body survive. TrimEnd
        ' allows for trailing line breaks added when the message is written.
        Dim Back As EMail = EMail.Load(Files(0), Nothing)
        Assert.Equal("رسید کمک نقدی", Back.Subject)
        Assert.Equal("office@charity.example", Back.From)
        Assert.Equal("با سپاس از کمک شما" & vbCrLf & "Receipt 1403/05/12", Back.Body.TrimEnd())
    End Sub

    <Fact>
    Public Sub Lock_Refuses()
        Dim L As New E_Lock(Nothing, Nothing)
        Dim Terial As Boolean = True
        ' Terial starts True, so its False value afterwards shows that Check_Lock set it.
        Assert.False(L.Check_Lock(E_Lock.xNoe_Software.ESH_Sanad_Hesabdari, "1403/01/01", Terial, "123456"))
        Assert.False(Terial)
        Assert.Equal("", L.GetSerial("123456"))
    End Sub
End Class
