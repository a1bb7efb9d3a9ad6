Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The main window's own work behind the licence check: its start-up timers, the update check, the SMS
''' gateway's connection, restore and exit from the administration menu, and the splash's command-line login. A job
''' that ends the program (End) runs in a test process of its own (Run_Child): the test runs again there, in the role
''' RENBENO_CHILD names, on the database that process makes anew as every test process does, and this process checks
''' what it left (codes 9174..).
''' </summary>
<Collection("Database")>
Public Class MainWindowTests
    Implements IDisposable

    Private Shared ReadOnly Child As String = Environment.GetEnvironmentVariable("RENBENO_CHILD")

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    ''' <summary>Runs Test of this class in a test process of its own (with Arg on its command line) and returns what
    ''' that process wrote, then "exit=" and its exit code ("killed" when it had to be stopped).</summary>
    Private Shared Function Run_Child(ByVal Test As String, Optional ByVal Arg As String = "") As String
        Dim S As New ProcessStartInfo("mono", "xunit.console.exe Renbeno.Tests.dll -noappdomain -method Renbeno.Tests.MainWindowTests." & Test &
                                      If(Arg = "", "", " -notrait " & Arg)) With {.WorkingDirectory = Harness.AppDir, .UseShellExecute = False, .RedirectStandardOutput = True}
        S.EnvironmentVariables("RENBENO_CHILD") = Test
        Dim Out As New Text.StringBuilder
        Using P As Process = Process.Start(S)
            AddHandler P.OutputDataReceived, Sub(o, e)
                                                 SyncLock Out
                                                     Out.AppendLine(e.Data)
                                                 End SyncLock
                                             End Sub
            P.BeginOutputReadLine()
            Dim Killed As Boolean = Not P.WaitForExit(90000)
            If Killed Then P.Kill()
            P.WaitForExit()
            Return Out.ToString & If(Killed, "killed", "exit=" & P.ExitCode)
        End Using
    End Function

    ''' <summary>Waits (at most 10 s) until the UI thread's loop has made Done true.</summary>
    Private Shared Function Wait_For(ByVal Done As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 100
            If OnUI(Done) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub Time_First_Load_LaysOutTheSavedDesktopAndChartsTheYearsIncome()
        Dim Sal As String = OnUI(Function() MeDate).Substring(0, 4)
        Exec("Delete From User_Desktop Where Code_User = 1")
        Exec("INSERT INTO User_Desktop (Code_User, xTag, xTop, xLeft, xWidth, xHeight, xVisible, xParent) VALUES (1, 'GR_Erja', 17, 9, 174, 101, 1, 0)")
        Exec("Delete From K_Naghd Where Code_K_Naghd = 917401")
        Exec("INSERT INTO K_Naghd (Code_K_Naghd, Date_K_Naghd, Price_K_Naghd) VALUES (917401, '" & Sal & "/12/29', 917401)")
        ' What MdiMainForm_Load starts.
        OnUI(Sub() Main.Time_First_Load.Enabled = True)
        Assert.True(Wait_For(Function() Not Main.Time_First_Load.Enabled))
        OnUI(Sub()
                 Assert.Equal(New Drawing.Rectangle(9, 17, 174, 101), Main.GR_Erja.Bounds)
                 Assert.True(Main.Z_Chart1.Visible)
                 Dim Values = CType(GetType(Z_Chart).GetField("Values", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main.Z_Chart1), List(Of Double()))
                 Assert.Equal(917401.0, Values(11)(0))
             End Sub)
        Exec("Delete From User_Desktop Where Code_User = 1")
        Exec("Delete From K_Naghd Where Code_K_Naghd = 917401")
    End Sub

    <Fact>
    Public Sub Desktop_SavedLayout_LoadsEachPanelInItsOwnPlace()
        OnUI(Sub()
                 Main.TL_SMA_Short_Edit.PerformClick()
                 Main.GR_Note.Left += 40                 ' the notes panel dragged to a new place
                 Dim Note As Drawing.Rectangle = Main.GR_Note.Bounds, Other As Drawing.Rectangle = Main.GR_Other.Bounds
                 Main.TL_SMA_Short_Save.PerformClick()
                 Main.Desktop_Load()
                 Assert.Equal(Note, Main.GR_Note.Bounds)
                 Assert.Equal(Other, Main.GR_Other.Bounds)
                 Main.TL_SMA_Short_Reset.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub Update_TheCheckShowsTheServersNewVersion_TheUpdateWindowOffersIt()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "Renbeno_917402")
        Directory.CreateDirectory(Dir)
        File.WriteAllLines(Path.Combine(Dir, "Renbeno.txt"), {"99.0.0.0", "Renbeno_Setup.exe"})
        ' The update server is the setting Update= of the program's server setting: here a folder of this machine.
        File.AppendAllText(Path.Combine(Harness.AppDir, "Setting", "Server.ini"), "Update=" & New Uri(Dir).AbsoluteUri & vbLf)
        Dim State As String = Nothing
        Try
            ' The main window's check (Load_Version, run by its constructor and by Timer_Update's tick), here at once.
            OnUI(Sub()
                     Main.Timer_Update.Interval = 100
                     Main.Timer_Update.Enabled = True
                 End Sub)
            Assert.True(Wait_For(Function() Main.TSL_Update.Text = "نسخه جدید 99.0.0.0 آماده دریافت است"), OnUI(Function() Main.TSL_Update.Text))
            ProgramHarness.WhenShown(Of ESH.Tools.frm_Update)(Sub(F)
                                                                  State = String.Join("|", F.Controls.OfType(Of Label).Select(Function(L) L.Text))
                                                                  F.Close()
                                                              End Sub)
            OnUI(Sub() Main.TSL_Update.PerformClick())
            Assert.Contains("نسخه جدید 99.0.0.0 آماده دریافت است", State)
        Finally
            OnUI(Sub()
                     Main.Timer_Update.Enabled = False
                     Main.Timer_Update.Interval = 600000
                 End Sub)
            Harness.WriteServerSetting()
            Directory.Delete(Dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub SMS_Time_ConnectsTheGatewayWhichTakesTheInbox()
        Dim Sms As String = Path.Combine(Harness.AppDir, "SMS")
        Directory.CreateDirectory(Sms)
        Dim Ini As String = Path.Combine(Sms, "Setting.ini")
        Dim Old As String = If(File.Exists(Ini), File.ReadAllText(Ini), Nothing)
        Exec("Delete From SMS_Recive Where Mobile = '09120917403'")
        File.WriteAllLines(Ini, {"Noe=0", "Code_IPn=1", "Panel_1_Line=3000917403", "Interval=1"})
        File.WriteAllText(Path.Combine(Sms, "Inbox.txt"), "2024-01-01 10:00:00" & vbTab & "09120917403" & vbTab & "پیامک آزمون 917403" & vbLf)
        Try
            ' The one-shot timer the constructor starts when the user sees the SMS box.
            OnUI(Sub() GetType(MdiMainForm).GetMethod("SMS_Time", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {New Timer With {.Enabled = True}, EventArgs.Empty}))
            Assert.True(Wait_For(Function() Count("Select Count(*) From SMS_Recive Where Mobile = '09120917403' AND Matn_Rcv = N'پیامک آزمون 917403'") = 1))
        Finally
            If Old Is Nothing Then File.Delete(Ini) Else File.WriteAllText(Ini, Old)
            OnUI(Sub() Main.Z_SMS1.Connect(Main, 0))
            Exec("Delete From SMS_Recive Where Mobile = '09120917403'")
        End Try
    End Sub

    ''' <summary>The backup folder of the settings (Setting.Back_Dir), as the program reads it.</summary>
    Private Shared Sub Set_Back_Dir(ByVal Dir As String)
        Exec("Update Setting Set Back_Dir = '" & Dir & "'")
        OnUI(Sub() MDL_Back_UP_Setting())
    End Sub

    <Fact>
    Public Sub Restore_BringsTheBackUpBack_EndsTheProgram_LaterSavesWork()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "Renbeno_917404") & Path.DirectorySeparatorChar
        Dim Bak As String = Nothing
        If Child = "Restore_BringsTheBackUpBack_EndsTheProgram_LaterSavesWork" Then
            ' In the process of its own (its database made anew): the backup folder is set, the file dialog is answered
            ' with the backup, the question with Yes.
            Set_Back_Dir(Dir)
            Answer_File_Dialog(Directory.GetFiles(Dir, "*.BAK").Single())
            Menu_Click(Function(M) M.Mt_S_B_Restore)
            Assert.True(False, "the restore did not end the program: " & ESH_Error.Last_Message)
        End If
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Dir)
        Set_Back_Dir(Dir)
        Exec("Delete From T_Contact Where Code_TC = 917404")
        Exec("INSERT INTO T_Contact (Code_TC, Name_TC) VALUES (917404, N'مخاطب آزمون 917404')")
        ' The backup screen's own file name.
        ProgramHarness.WhenShown(Of Frm_ST_Back_Up)(Sub(F)
                                                        Bak = F.txtDir.Text
                                                        F.CmdSave_Click(Nothing, Nothing)
                                                        F.CmdExit_Click(Nothing, Nothing)
                                                    End Sub)
        Menu_Click(Function(M) M.Mt_S_B_BackDore)
        Assert.True(Bak.EndsWith(".BAK") AndAlso File.Exists(Bak), Bak)
        Exec("Delete From T_Contact Where Code_TC = 917404")
        Dim Out As String = Run_Child("Restore_BringsTheBackUpBack_EndsTheProgram_LaterSavesWork")
        ' End stopped that process before the runner's summary (Mono may still report an error of its own shutdown).
        Assert.True(Out.Contains("exit=") AndAlso Not Out.Contains("Total:"), Out)
        Assert.Equal(1L, Count("Select Count(*) From T_Contact Where Code_TC = 917404 AND Name_TC = N'مخاطب آزمون 917404'"))
        ' The program's work goes on on the restored database.
        Fill_And_Save(Of Frm_ST_User_Setting)(Sub(F) F.txtMobile.Text = "09120917404")
        Menu_Click(Function(M) M.Mt_ST_U_Setting)
        Assert.Equal(1L, Count("Select Count(*) From User_Setting Where Code_User = 1 AND Mobile_User = '09120917404'"))
        Exec("Delete From T_Contact Where Code_TC = 917404")
        Set_Back_Dir("")
        Directory.Delete(Dir, True)
    End Sub

    <Fact>
    Public Sub Exit_LogsTheExitBacksUpAndEndsTheProgram()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "Renbeno_917405")
        If Child = "Exit_LogsTheExitBacksUpAndEndsTheProgram" Then
            Exec("Update Setting Set Back_Auto = 1")
            Set_Back_Dir(Dir)
            Menu_Click(Function(M) M.MT_Exit)
            Assert.True(False, "the exit did not end the program: " & ESH_Error.Last_Message)
        End If
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Dim Out As String = Run_Child("Exit_LogsTheExitBacksUpAndEndsTheProgram")
        Assert.True(Out.Contains("exit=") AndAlso Not Out.Contains("Total:"), Out)
        Assert.Equal(1L, Count("Select Count(*) From User_Opr Where Code_User = 1 AND Noe_SU = " & CInt(ESH.Public.User.ZS_User_Log.ZS_Exit)))
        Assert.Single(Directory.GetFiles(Dir, "ESH_Renbeno(*).BAK"))
        Exec("Update Setting Set Back_Auto = 0, Back_Dir = ''")
        Directory.Delete(Dir, True)
    End Sub

    <Fact>
    Public Sub Exit_Restore_AnsweredNo_TheProgramRunsOn()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "Renbeno_917406")
        Dim Bak As String = Path.Combine(Dir, "Renbeno_917406.BAK")
        Directory.CreateDirectory(Dir)
        Set_Back_Dir(Dir)
        Assert.Equal(Bak, OnUI(Function() E_Back.Back_Data(Nothing, E_Data.db_Name, Bak, False)))
        Dim Exits As Long = Count("Select Count(*) From User_Opr Where Noe_SU = " & CInt(ESH.Public.User.ZS_User_Log.ZS_Exit))
        ESH_Error.AutoAnswer = Function(m) DialogResult.No
        Menu_Click(Function(M) M.MT_Exit)
        Answer_File_Dialog(Bak)
        Menu_Click(Function(M) M.Mt_S_B_Restore)
        Assert.True(OnUI(Function() Main.Visible AndAlso Not Main.IsDisposed))
        Assert.Equal(Exits, Count("Select Count(*) From User_Opr Where Noe_SU = " & CInt(ESH.Public.User.ZS_User_Log.ZS_Exit)))
        Set_Back_Dir("")
        Directory.Delete(Dir, True)
    End Sub

    <Fact>
    Public Sub Splash_CommandLine_LogsTheUserIn()
        If Child = "Splash_CommandLine_LogsTheUserIn" Then
            ' This process's database is its own (made anew): user 1 gets the password of the command line.
            Exec("Update User_Setting Set ID_S = '" & OnUI(Function() E_Public.Mdl_EncryptStr("917407", Encript_Pass & "1")) & "' Where Code_User = 1")
            Dim Logins As Long = Count("Select Count(*) From User_Opr Where Code_User = 1")
            Dim S As Frm_Splash = Nothing
            OnUI(Sub()
                     S = New Frm_Splash()
                     ' The stages before it ran behind the lock (ProgramHarness); the fade-in timer runs the next stage.
                     GetType(Frm_Splash).GetField("ID_Order", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(S, 9)
                     S.Show()
                 End Sub)
            Assert.True(Wait_For(Function() S.IsDisposed))
            Assert.True(Count("Select Count(*) From User_Opr Where Code_User = 1") > Logins)
            Threading.Thread.Sleep(1000)
            Assert.Empty(UI_Errors)
            Return
        End If
        ' "x&U,user,pass" on the program's command line.
        Dim Out As String = Run_Child("Splash_CommandLine_LogsTheUserIn", "Job=x&U,1,917407")
        Assert.True(Out.Contains("Total: 1, Errors: 0, Failed: 0"), Out)
    End Sub
End Class
