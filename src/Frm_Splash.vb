' A splash form that fades in and then runs a numbered chain of startup steps, one per step,
' driven by the shared ID_Order counter. Each step sets up part of the program, such as folders,
' settings, the server connection, the database, the lock, backup, shortcuts and SMS. Each step
' then shows its progress and a status message and starts a new short timer that runs the next
' step. Several steps end the process when their check returns False. At the end, a login panel
' slides in, and a successful check shows the main MDI form and closes the splash.
Imports ESH.Tools
Imports ESH.Error
Public NotInheritable Class Frm_Splash
    Inherits ESH.Tools.Form


    ''' <summary>
    ''' Counts failed logins in cmdOK_Click. Mdl_TryUser runs only on the attempt that makes it
    ''' exactly 3.
    ''' </summary>
    Public ErrTry As Integer
    ''' <summary>
    ''' Index of the next startup step for Load_Main. It starts at 0 and rises by one after each
    ''' step that falls through the Select.
    ''' </summary>
    Dim ID_Order As Integer
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler E_Public.User_Log_Event, AddressOf MdlUser.Amval_User_Log
        AddHandler E_User.MSG_Box, AddressOf subMain.MSH_BOX

        ' Version
        Version.Text = My.Application.Info.Version.ToString


    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub



    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Opacity is capped at 1, so after about 20 ticks the test holds and step 0 starts.
        Me.Opacity += 0.05
        If Me.Opacity = 1 Then
            Timer1.Enabled = False
            Load_Main(ID_Order)
        End If
    End Sub
    Private Sub xTimer_Tick(ByVal Sender As Object, ByVal e As EventArgs)
        ' Each step creates its own timer, so disabling it here makes every step run only once.
        Sender.enabled = False
        Load_Main(ID_Order)
    End Sub

    ''' <summary>
    ''' Returns True when step 9 logs in from the command line, or at step 11, which ends the chain
    ''' without a new timer. Otherwise it returns False after scheduling the next step.
    ''' </summary>
    Private Function Load_Main(ByVal ID_Load As Integer) As Boolean
        Dim Msg As String = Nothing
        Try
            Select Case ID_Load
                Case 0 'فروم ميخواهد كه پوشه هاي برنامه را تنظيم كند
                    If E_Data.Dir_Server(-1) = False Then End
                    Msg = "در حال دریافت تنظیمات فایل"
                Case 1 ' فرم ميخواهد برنامه را به سرور متصل كند
                    If Mdl_Setting_File_Load() = False Then End
                    Msg = UCase(E_Data.db_ServerName) & " : در حال اتصال به سرور"

                Case 2 'فرم ميخواهد بررسي كند كم با سري برنامه ناسازگار نباشد
                    If E_Data.Database_Open(E_Data.db_Name, E_Data.db_Name, "\") Then
                        Msg = "در حال اجرای بروزرسانی بانک اطلاعاتی"
                    Else
                        End
                    End If
                Case 3 ' بروز رسانيه سيستمي
                    Mdl_Setting_Update_Master()
                    Msg = "در حال بروزرسانی تاریخ"
                Case 4 'تنظيب سيستمي
                    If Mdl_Setting_Data_load() = False Then End
                    Call MDL_Date_Sync()
                    Msg = "در حال بررسی قفل سخت افزاری"
                Case 5 'فرم ميخواهد سيستم سخت افزاري را بررسي كند
                    If Mdl_LockLoad(Me) = False Then End
                    Msg = "در حال بررسی پشتیبانگیری"
                Case 6
                    E_Back = New ESH.Data.BackUP(E_Data.Con, E_Data.IS_Server)
                    Dim CX7 As New ESH.Tools.Set_New(E_Data, E_Public, E_Error, E_User)
                    Mdl_Back_UP_Setting()
                    Msg = "در حال بررسی دسترسی سریع"
                Case 7 ' فرم ميخواهد و ميانبرهاي سطل زباله را بار كند
                    MDL_Short_Load()
                    Msg = "در حال بررسی پیامک هوشمند"
                Case 8
                    MDL_SMS_Replace()
                    Msg = "در حال بررسی فرامین فایل"
                Case 9
                    ' For a command line "x&U,name,pass", element 1 is "U,name,pass", so ARRY(1)
                    ' is name and ARRY(2) is pass.
                    Dim ARRAY_COMMAND() As String = Split(Command(), "&")
                    If ARRAY_COMMAND.Length > 1 Then
                        If Strings.Left(ARRAY_COMMAND(1), 1) = "U" Then
                            Dim ARRY() As String = Split(ARRAY_COMMAND(1), ",")
                            If Mdl_UserCheck(Frm_ST_Load, ARRY(1), ARRY(2)) Then
                                MdiMainForm.Show()
                                Me.Close()
                                ' Returning here skips the progress update and the timer, so no
                                ' later step runs.
                                Return True
                            End If
                        End If

                    End If
                    Msg = "در حال اجرای نرم افزار"
                ' Unlike the other steps, this one sets no message and still falls through, so
                ' step 11 gets scheduled.
                Case 10
                    PnlUser.Left = -PnlUser.Width
                    PnlUser.Visible = True
                    Timer3.Enabled = True
                    ProgressBar1.Visible = False
                    lblPRG.Visible = False
                Case 11
                    Return True

            End Select

            ProgressBar1.Value = ID_Load
            lblPRG.Text = " ... " & Msg
            Threading.Thread.Sleep(50)

            ID_Order += 1
            ' A fresh 10 ms timer hands control back to the message loop between steps, letting
            ' the bar and label repaint before the next step runs.
            Dim xTimer As New Timer
            AddHandler xTimer.Tick, AddressOf xTimer_Tick
            xTimer.Interval = 10
            xTimer.Enabled = True
        Catch ex As Exception
            ' Any exception in a step is reported and then ends the process.
            E_Error.Error_Box(ex, Frm_ST_Load, True)
            End
        End Try
        Return False
    End Function

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Releases the lock session before terminating.
        ESH_Lock_Logout()
        End
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' A blank or whitespace-only field gets focus instead of being checked.
        If TextBoxUsername.Text.Trim = "" Then
            MouseKeybord.Focus_(TextBoxUsername)
        ElseIf TextBoxPassword.Text.Trim = "" Then
            MouseKeybord.Focus_(TextBoxPassword)
        Else
            If Mdl_UserCheck(Me, TextBoxUsername.Text, TextBoxPassword.Text) Then
                MdiMainForm.Show()
                Me.Close()
            Else
                E_Error.MDL_MsgBox("اطلاعات كاربري شما اشتباه است", ESH_Error.Noe_Msgbox.خطا, "امنيت برنامه")
                ErrTry += 1
                If ErrTry = 3 Then Mdl_TryUser()
            End If
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The test comes before the move. With a width of 200, the panel starts at -200, reaches
        ' 15 after 43 ticks, stops on the 44th tick and ends at 20.
        If PnlUser.Left > 12 Then
            Timer3.Enabled = False
            TextBoxUsername.Focus()
        End If
        PnlUser.Left += 5
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxUsername.GotFocus, TextBoxPassword.GotFocus
        sender.SelectAll()
        ' After the password box gets focus, Enter triggers cmdOK, and it stays set afterwards.
        If sender.name = TextBoxPassword.Name Then
            Me.AcceptButton = cmdOK
        End If
    End Sub
End Class
