Imports Xunit
Imports Renbeno

''' <summary>The program's start, behind the licence check, as a user starts it.</summary>
<Collection("Database")>
Public Class StartupTests
    <Fact>
    Public Sub Program_Starts_Behind_The_Lock_And_Opens_The_Main_Window()
        ProgramHarness.StartBehindLock()
        ProgramHarness.OnUI(Sub()
                                Assert.True(Renbeno.My.MyProject.Forms.MdiMainForm.Visible)
                                ' After start-up the logged-in user's code is 1, the same user
                                ' whose check with a wrong password the next test expects to fail.
                                Assert.Equal(1L, CLng(E_User.z_User.Code_User))
                                ' The Setting row with code 1 must exist once start-up is done;
                                ' its code comes back as an object and is compared through
                                ' ToString.
                                Assert.Equal("1", E_Data.Find_Data(Nothing, "Select Code_Set From Setting Where Code_Set = 1").ToString)
                            End Sub)
    End Sub

    <Fact>
    Public Sub A_Wrong_Password_Is_Refused()
        ProgramHarness.StartBehindLock()
        ' The user check runs through OnUI like the first test's reads, and its Boolean result is
        ' passed back out to be asserted.
        Assert.False(ProgramHarness.OnUI(Function() Mdl_UserCheck(Nothing, 1, "2")))
    End Sub
End Class
