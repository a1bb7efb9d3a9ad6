Imports System.Reflection
Imports System.Threading
Imports System.Linq
Imports Renbeno

''' <summary>
''' Starts the program behind its licence check: the splash's stages run one
''' by one on the program's UI thread, except that the lock object is set without Check_Lock; then the
''' first user logs in through Mdl_UserCheck and MdiMainForm is shown. Tests run their UI code through
''' OnUI, and answer the program's modal forms through WhenShown.
''' </summary>
Public Module ProgramHarness
    Private ui As Thread
    Private host As Control
    Private started As Boolean
    ''' <summary>Errors that escaped the program's handlers on the UI thread.</summary>
    Public ReadOnly UI_Errors As New List(Of Exception)

    ''' <summary>Runs code on the program's UI thread, which keeps a message loop running.</summary>
    Public Sub OnUI(ByVal action As Action)
        If ui Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim start_Error As Exception = Nothing
            ui = New Thread(Sub()
                                Try
                                    host = New Control()
                                    Dim h As IntPtr = host.Handle
                                Catch ex As Exception
                                    ' No display, say: the class fails at once instead of waiting for a loop that never runs.
                                    start_Error = ex
                                    ready.Set()
                                    Return
                                End Try
                                ' An error in one of the program's own timers or handlers is kept for the tests and
                                ' the loop goes on, as the program's error dialog would let it.
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                AddHandler Application.ThreadException, Sub(s, e) UI_Errors.Add(e.Exception)
                                ready.Set()
                                Do
                                    Try
                                        Application.Run()
                                        Exit Do
                                    Catch ex As Exception
                                        ' Under Mono an error in a timer's handler leaves the loop: keep it, run on.
                                        UI_Errors.Add(ex)
                                    End Try
                                Loop
                            End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            ready.WaitOne()
            If start_Error IsNot Nothing Then Throw New InvalidOperationException("The program's UI thread could not start", start_Error)
        End If
        Dim err As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              err = ex
                                          End Try
                                      End Sub))
        If err IsNot Nothing Then Throw New TargetInvocationException(err)
    End Sub

    Public Function OnUI(Of T)(ByVal f As Func(Of T)) As T
        Dim r As T
        OnUI(Sub() r = f())
        Return r
    End Function

    ''' <summary>
    ''' Once a form of type T shows (also inside ShowDialog, whose loop runs the timer), runs the action on
    ''' it; call it before the code that opens the form.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        OnUI(Sub()
                 Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
                 AddHandler tm.Tick, Sub()
                                         For Each f As Form In Application.OpenForms
                                             If TypeOf f Is T AndAlso f.Visible Then
                                                 tm.Stop()
                                                 tm.Dispose()
                                                 action(DirectCast(f, T))
                                                 Exit For
                                             End If
                                         Next
                                     End Sub
                 tm.Start()
             End Sub)
    End Sub

    ''' <summary>The splash's stages behind the lock, the first user's login and the main window.</summary>
    Public Sub StartBehindLock()
        If started Then Return
        Harness.WriteServerSetting()
        OnUI(Sub()
                 ' What Frm_Splash's constructor joins.
                 AddHandler E_Public.User_Log_Event, AddressOf MdlUser.Amval_User_Log
                 AddHandler E_User.MSG_Box, AddressOf subMain.MSH_BOX
                 If Not E_Data.Dir_Server(-1) Then Throw New InvalidOperationException("Dir_Server")
                 If Not Mdl_Setting_File_Load() Then Throw New InvalidOperationException("Mdl_Setting_File_Load")
                 If Not E_Data.Database_Open(E_Data.db_Name, E_Data.db_Name, "\") Then Throw New InvalidOperationException("Database_Open")
                 Mdl_Setting_Update_Master()
                 If Not Mdl_Setting_Data_load() Then Throw New InvalidOperationException("Mdl_Setting_Data_load")
                 MDL_Date_Sync()
                 ' The lock stage: the lock object is set, its check is not run.
                 GetType(MdlsPoblic).Assembly.GetType("Renbeno.MdlsLock").GetField("ESH_Lock", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, New ESH.HardLock.E_Lock(E_Error, E_Public))
                 E_Back = New ESH.Data.BackUP(E_Data.Con, E_Data.IS_Server)
                 Dim cx7 As New ESH.Tools.Set_New(E_Data, E_Public, E_Error, E_User)
                 Mdl_Back_UP_Setting()
                 MDL_Short_Load()
                 MDL_SMS_Replace()
                 If Not Mdl_UserCheck(Renbeno.My.MyProject.Forms.Frm_ST_Load, 1, "1") Then Throw New InvalidOperationException("Mdl_UserCheck")
                 Renbeno.My.MyProject.Forms.MdiMainForm.Show()
             End Sub)
        started = True
    End Sub
End Module

''' <summary>
''' Small helpers the program tests share: SQL on the program's own connection (on its UI thread), a form
''' opened and closed around some steps, a main-menu item clicked as the user clicks it, and a modal
''' entry form filled and saved.
''' </summary>
Public Module ProgramData
    ''' <summary>The program's main window.</summary>
    Public ReadOnly Property Main As MdiMainForm
        Get
            Return Renbeno.My.MyProject.Forms.MdiMainForm
        End Get
    End Property

    Public Function Find(ByVal Sql As String) As Object
        Return ProgramHarness.OnUI(Function() MdlsPoblic.E_Data.Find_Data(Nothing, Sql))
    End Function

    Public Function Count(ByVal Sql As String) As Long
        Return CLng(Val(Convert.ToString(Find(Sql))))
    End Function

    Public Sub Exec(ByVal Sql As String)
        ProgramHarness.OnUI(Sub() Xunit.Assert.True(MdlsPoblic.E_Data.ExecuteNonquery(Nothing, Sql, CommandType.Text, Nothing, True, 0), Sql))
    End Sub

    ''' <summary>Opens a form (its Load runs), runs the steps on it and closes it.</summary>
    Public Sub With_Form(Of T As Form)(ByVal Make As Func(Of T), ByVal Steps As Action(Of T))
        ProgramHarness.OnUI(Sub()
                                ESH.Error.ESH_Error.Last_Message = ""
                                Dim F As T = Make()
                                Try
                                    F.Show()
                                    Steps(F)
                                Finally
                                    F.Dispose()
                                End Try
                            End Sub)
    End Sub

    ''' <summary>Deletes a record as the Frm_MSH list does.</summary>
    Public Sub Delete_Row(ByVal Table As String, ByVal Code_Name As String, ByVal Code As Long)
        ProgramHarness.OnUI(Sub() Xunit.Assert.True(MdlsPoblic.E_Data.MsgBox_Delete(Nothing, Table, Code_Name, Code, "", "", False, False)))
        Xunit.Assert.Equal(0L, Count("Select Count(*) From " & Table & " Where " & Code_Name & " = " & Code))
    End Sub

    ''' <summary>
    ''' Clicks a main-menu item (its Click handler runs, as the user's click runs it); when the item opens
    ''' a Frm_MSH list in the main window, runs the steps on that list and closes it.
    ''' </summary>
    Public Sub Menu_Click(ByVal Item As Func(Of MdiMainForm, ToolStripItem), Optional ByVal Steps As Action(Of Frm_MSH) = Nothing)
        ProgramHarness.OnUI(Sub()
                                Dim M As MdiMainForm = Renbeno.My.MyProject.Forms.MdiMainForm
                                Dim Before As New List(Of Frm_MSH)(M.Controls.OfType(Of Frm_MSH))
                                Item(M).PerformClick()
                                Dim L As Frm_MSH = M.Controls.OfType(Of Frm_MSH).FirstOrDefault(Function(F) Not Before.Contains(F))
                                If Steps Is Nothing Then Return
                                Xunit.Assert.True(L IsNot Nothing, "no list opened: " & ESH.Error.ESH_Error.Last_Message)
                                Try
                                    Steps(L)
                                Finally
                                    L.Dispose()
                                End Try
                            End Sub)
    End Sub

    ''' <summary>
    ''' Once a modal form of type T shows, fills it and clicks its Save (CmdSave_Click, from its CmdSave); a form that Save
    ''' left open is closed, so that a refused save fails the test instead of hanging it.
    ''' </summary>
    Public Sub Fill_And_Save(Of T As Form)(ByVal Fill As Action(Of T))
        ProgramHarness.WhenShown(Of T)(Sub(F)
                                           Fill(F)
                                           CObj(F).CmdSave_Click(F.Controls.Find("CmdSave", True).FirstOrDefault(), EventArgs.Empty)
                                           If F.DialogResult = DialogResult.None Then F.Close()
                                       End Sub)
    End Sub
End Module
