Imports System.IO
Imports ESH.Data
Imports ESH.Error
Imports ESH.Public
Imports Xunit

''' <summary>The program's database made from src/Database/ESH_Renbeno.sql through the stand-in:
''' its start rows, the first user, and the functions on rows each test makes.</summary>
<Collection("Database")>
Public Class SchemaTests

    ''' <summary>
    ''' Checks the program's database as built from its SQL script: the seeded setting, period and
    ''' branch rows, the first user's encrypted password and rights, and several scalar functions, a
    ''' stored procedure and a view, tested on rows the tests add themselves. The shared E_Data
    ''' connection is opened by the first instance that reaches the constructor and reused by every
    ''' later one. Run and Value are the only ways the tests reach it. Tests that insert rows use
    ''' high codes such as 9301 or 9105 and delete those rows at the end, so the seeded rows stay as
    ''' they were.
    ''' </summary>
    Private Shared ReadOnly E_Public As New Poblic(Color.White, Color.LightGray)
    Private Shared ReadOnly E_Error As New ESH_Error(E_Public, Harness.AppDir & "\Error\SchemaTests.Log")
    ''' <summary>
    ''' Shared across instances. It is assigned only after both the server check and the database
    ''' open succeed, so a failed open leaves it Nothing and the next test instance tries again.
    ''' </summary>
    Private Shared E_Data As Databank

    Public Sub New()
        ' Makes error-handler prompts answer Yes on their own, so a test never waits on a dialog.
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ' xUnit creates a new instance for each test, so this guard limits the connection setup to
        ' the first successful one.
        If E_Data IsNot Nothing Then Exit Sub
        Harness.WriteServerSetting()
        Dim D As New Databank("ESH_Renbeno", "sa", "<DB_PASSWORD>", E_Public, E_Error, 300, False)
        ' Both calls must return True. A failed assertion throws before E_Data is set.
        Assert.True(D.Dir_Server(-1))
        Assert.True(D.Database_Open("ESH_Renbeno", "ESH_Renbeno", "\", True, Nothing))
        E_Data = D
    End Sub

    Private Shared Sub Run(ByVal ParamArray Sql() As String)
        For Each S As String In Sql
            ' Statements run in the order given, which the cleanup lists rely on to remove detail
            ' rows before their headers. Each statement is also the assertion message, so a
            ' failure names the statement.
            Assert.True(E_Data.ExecuteNonquery(Nothing, S, CommandType.Text, Nothing, False), S)
        Next
    End Sub

    Private Shared Function Value(ByVal Sql As String) As String
        ' Convert.ToString turns a Nothing or DBNull result into an empty string, which the
        ' missing-code check in GetChild relies on.
        Return Convert.ToString(E_Data.Find_Data(Nothing, Sql))
    End Function

    <Fact>
    Public Sub StartRows_SettingPeriodAndMainBranch()
        ' One setting row with code 1 must exist. Its period code must equal the value read from
        ' A_T_Dore, and user 1's branch 100 must be named by Get_Name_Shobe.
        Assert.Equal("1", Value("SELECT COUNT(*) FROM Setting WHERE Code_Set = 1"))
        Assert.Equal(Value("SELECT Code_Dore FROM Setting WHERE Code_Set = 1"), Value("SELECT Code_Dore FROM A_T_Dore"))
        Assert.Equal("100", Value("SELECT Code_Shobe FROM User_Setting WHERE Code_User = 1"))
        Assert.Equal("دفتر مرکزی", Value("SELECT dbo.Get_Name_Shobe(100)"))
    End Sub

    <Fact>
    Public Sub FirstUser_PasswordOne_Matches_AndHoldsTheRights()
        ' Encrypts the text "1" with the pass key followed by the user code 1. Exactly one row of
        ' user 1 must hold that ID_S, while the text "2" under the same key must match none.
        Dim ID_S As String = E_Public.Mdl_EncryptStr("1", "<ENCRYPTION_KEY_PASS>" & "1")
        Assert.Equal("1", Value("SELECT COUNT(*) FROM User_Setting WHERE Code_User = 1 AND ID_S = '" & ID_S & "'"))
        Assert.Equal("0", Value("SELECT COUNT(*) FROM User_Setting WHERE Code_User = 1 AND ID_S = '" & E_Public.Mdl_EncryptStr("2", "<ENCRYPTION_KEY_PASS>" & "1") & "'"))
        ' The level and rights columns are decrypted with the level key followed by the user code
        ' 1. The level itself must read "1".
        Dim Key As String = "<ENCRYPTION_KEY_LEVEL>" & "1"
        Assert.Equal("1", E_Public.Mdl_DecryptStr(Value("SELECT LVU FROM User_Setting WHERE Code_User = 1"), Key))
        Dim Rights As New List(Of String)
        ' Each of the seven rights columns decrypts to a space-separated list. They are merged, so
        ' a right may sit in any column.
        For Each F As String In {"EN_K", "EN_M", "EN_A", "EN_S", "EN_E", "PLW", "EN_X"}
            Rights.AddRange(E_Public.Mdl_DecryptStr(Value("SELECT " & F & " FROM User_Setting WHERE Code_User = 1"), Key).Split(" "c))
        Next
        ' A sample of rights, from plain numbers to form and menu names, must each appear
        ' somewhere in the merged list.
        For Each R As String In {"1", "2", "User_New", "User_Delete", "MSH_Print", "K_Khayer", "Frm_ST_Setting", "Visible_SMS"}
            Assert.Contains(R, Rights)
        Next
    End Sub

    <Fact>
    Public Sub GetChild_NamesABaseListItem()
        ' Adds an item under group 300, using a code that no seeded row uses.
        Run("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH) VALUES (9301, N'جناب آقای', 300)")
        Assert.Equal("جناب آقای", Value("SELECT dbo.Get_Child(9301)"))
        ' 305 is a seeded item. 9302 has no row, and Value reports a NULL result as an empty
        ' string, so the empty expectation covers that case.
        Assert.Equal("مسیر", Value("SELECT dbo.Get_Child(305)"))
        Assert.Equal("", Value("SELECT dbo.Get_Child(9302)"))
        Run("DELETE FROM ST_Child WHERE Code_ST_Child = 9301")
    End Sub

    <Fact>
    Public Sub MiladiTOShamsi_AroundNowruz_AndALeapYear()
        ' 20 March 2000 is the first day of 1379. 20 March 2025 is still Esfand 1403, which has a
        ' 30th day, so 1404 starts on the 21st.
        Assert.Equal("1379/01/01", Value("SELECT dbo.MiladiTOShamsi('2000-03-20')"))
        Assert.Equal("1402/12/29", Value("SELECT dbo.MiladiTOShamsi('2024-03-19')"))
        Assert.Equal("1403/12/30", Value("SELECT dbo.MiladiTOShamsi('2025-03-20')"))   ' 1403 is a leap year
        Assert.Equal("1404/01/01", Value("SELECT dbo.MiladiTOShamsi('2025-03-21')"))
        ' 23 September 2023 opens month 7, the first month after the six 31-day months.
        Assert.Equal("1402/07/01", Value("SELECT dbo.MiladiTOShamsi('2023-09-23')"))
    End Sub

    <Fact>
    Public Sub AMojody_SumsInAndOutOfAStore_UpToADate()
        ' Item 9105 has an opening stock of 10 in store 91, a receipt of 5 into store 91 on
        ' 1403/02/01, an issue of 3 from store 91 on 1403/03/01, and an issue of 1 from store 92.
        Run("INSERT INTO A_Eftetahie (Code_AE, Date_EF, Code_AN, Code_K, Num_F, Price) VALUES (9101, '1403/01/01', 91, 9105, 10, 100)",
            "INSERT INTO K_Havale (Code_KA, Date_KA, Price_Kol) VALUES (9107, '1403/02/01', 500)",
            "INSERT INTO K_Havale_DTL (Code_KA, Code_AN, Code_K, Num_F, Zarib, Price) VALUES (9107, 91, 9105, 5, 1, 100)",
            "INSERT INTO M_Havale (Code_MAH, Date_MAH, Price_Kol) VALUES (9103, '1403/03/01', 300)",
            "INSERT INTO M_Havale_DTL (Code_MAH, Code_AN, Code_K, Num_F, Zarib, Price) VALUES (9103, 91, 9105, 3, 1, 100)",
            "INSERT INTO M_Havale_DTL (Code_MAH, Code_AN, Code_K, Num_F, Zarib, Price) VALUES (9103, 92, 9105, 1, 1, 100)")
        Assert.Equal(12.0, CDbl(Value("SELECT dbo.A_Mojody(9105, 91, 0, '')")))            ' 10 + 5 - 3
        ' The cutoff 1403/02/15 keeps the receipt of 1403/02/01 and leaves out the issue of
        ' 1403/03/01: 10 + 5 = 15.
        Assert.Equal(15.0, CDbl(Value("SELECT dbo.A_Mojody(9105, 91, 0, '1403/02/15')")))  ' before the issue
        ' Store 0 also takes in store 92's issue of 1: 10 + 5 - 3 - 1 = 11.
        Assert.Equal(11.0, CDbl(Value("SELECT dbo.A_Mojody(9105, 0, 0, '')")))             ' every store
        Run("DELETE FROM M_Havale_DTL WHERE Code_MAH = 9103", "DELETE FROM M_Havale WHERE Code_MAH = 9103",
            "DELETE FROM K_Havale_DTL WHERE Code_KA = 9107", "DELETE FROM K_Havale WHERE Code_KA = 9107", "DELETE FROM A_Eftetahie WHERE Code_AE = 9101")
    End Sub

    <Fact>
    Public Sub DateNextAytam_StartDate_ThenLastReceiptPlusThePeriod()
        ' A sponsorship starts on 1403/12/20 with a 30-day period and no receipt yet, so the next
        ' date is the start date itself.
        Run("INSERT INTO K_Aytam (Code_K_Aytam, Date_K_Aytam_Az, Date_K_Aytam_Ta, Code_KH, Code_MA, Modat_Aytam, Price_K_Aytam) VALUES (9201, '1403/12/20', '1404/12/20', 1, 101, 30, 1000)")
        Assert.Equal("1403/12/20", Value("SELECT dbo.DateNext_Aytam(9201)"))
        Run("INSERT INTO K_Ghabz (Code_K_Ghabz, Date_K_Ghabz, Code_KH, Code_K_Aytam, Price, Noe_Ghabz, BGN) VALUES (9201, '1403/12/20', 1, 9201, 1000, 22, 1)")
        ' The receipt of 1403/12/20 moves the next date 30 days on: 10 days to the end of the
        ' 30-day Esfand, then 20 more days, giving 1404/01/20.
        Assert.Equal("1404/01/20", Value("SELECT dbo.DateNext_Aytam(9201)"))                 ' 30 days on, over a leap Esfand
        Run("DELETE FROM K_Ghabz WHERE Code_K_Ghabz = 9201", "DELETE FROM K_Aytam WHERE Code_K_Aytam = 9201")
    End Sub

    <Fact>
    Public Sub DelFilde_DropsTheViewItIsGiven()
        ' Both statements go through one Run call, so the view exists when Del_Filde is called by
        ' name with the view as a bare argument.
        Run("CREATE VIEW CR_Rpt_Schema_1 AS SELECT Code_KH FROM K_Khayer", " Del_Filde CR_Rpt_Schema_1")
        Assert.Equal("0", Value("SELECT COUNT(*) FROM sys.views WHERE name = 'CR_Rpt_Schema_1'"))
    End Sub

End Class
