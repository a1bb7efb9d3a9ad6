' Builds and runs the application's main MDI window. The constructor sets up the window, wires the
' email, SMS and call-line components to handlers in shared modules, and adds per-user custom-view
' menu entries. The Load handler starts a 100 ms one-shot timer whose tick does the slower
' start-up work, then removes the wait message. Two side panels slide in and out on timers, with
' the direction set by the "<" or ">" text on their toggle buttons. The positions of tagged
' desktop controls are saved to and restored from the User_Desktop table for the current user.
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports ESH.Error
Imports ESH.Data


Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    Public Sub New()
        InitializeComponent()

        ' The two test buttons are shown only when the machine name equals this fixed value. Their
        ' visibility is checked again when the first-load tick decides whether to draw the chart.
        If MdlsPoblic.ComputerName = "SYTETIA" Then
            Me.Cmd_test.Visible = True
            Me.Cmd_Test2.Visible = True
        Else
            Me.Cmd_test.Visible = False
            Me.Cmd_Test2.Visible = False
        End If

        Me.IsMdiContainer = True

        ' Makes the MDI client area match the form's background and brings it in front of the
        ' other direct children of the form.
        For Each ctl As Control In Me.Controls
            Try
                If TypeOf ctl Is MdiClient Then
                    ctl.BackColor = Me.BackColor
                    ctl.BackgroundImage = Nothing
                    ctl.BringToFront()
                End If
            Catch iCast As InvalidCastException
            End Try
        Next
        TslUser.Text = "كاربر: " & MdlUser.E_User.z_User.Name_User
        TslDate.Text = MdlsPoblic.E_Date.Mdl_Date_sale(Now, "")
        ' Both components get the same shared data, error, public, user and date objects. Only the
        ' email component also receives Pass_Atach.
        Me.Z_Email1._New(MdlsPoblic.E_Data, MdlsPoblic.E_Error, MdlsPoblic.E_Public, MdlUser.E_User, MdlsPoblic.E_Date, Pass_Atach)
        Me.Z_SMS1._New(MdlsPoblic.E_Data, MdlsPoblic.E_Error, MdlsPoblic.E_Public, MdlUser.E_User, MdlsPoblic.E_Date)

        AddHandler Z_SMS1.Find_SMS_Name, AddressOf Mdls_SMS.SMS_Name
        AddHandler Z_SMS1.Z_Contact, AddressOf Mdls_SMS.SMS_Contact
        AddHandler Z_SMS1.Z_Tamas, AddressOf Mdls_SMS.SMS_Tamas
        AddHandler CallLine1.Find_Number, AddressOf Mdls_Voip.Find_Voip_Name

        ' The SMS timer is a local object created only when SMS is visible. It calls SMS_Time
        ' every 1000 ms for the life of the form.
        If Visible_SMS Then
            Dim Tim As New Timer()
            Tim.Interval = 1000
            Tim.Enabled = True
            AddHandler Tim.Tick, AddressOf SMS_Time
        End If

        Me.WindowState = FormWindowState.Maximized

        Z_Email1.Visible = Visible_Email
        Z_SMS1.Visible = Visible_SMS

        Mdl_GraphicLoad(Me, Me.Name, 1)
        Me.Z_Chart1.Visible = False
        Dim FM_View_List As New ESH.Tools.FM_View_List(Me, MT_FM, Encript_Pass, Pass_Atach)
        Menu_Custome_View()
        Me.Text = "نرم افزار جامع موسسات خیریه - نسخه ویژه - " & E_Public.Company_Name

        xUpdate_Sytetia.Load_Version()
    End Sub

    Public Sub Menu_Custome_View()
        Dim dt As New DataTable()
        Dim Prm_Data As New Databank.ESH_ParametrCollection()
        Prm_Data.Add("@Code_User", SqlDbType.Int, MdlUser.E_User.z_User.Code_User, False, 0)
        ' Loads active custom views (BGN = 1) whose User_List is blank or contains the current
        ' user code as text. If the query fails or returns no rows, no menu items are added.
        If Not E_Data.Open_Data(Me, dt, "Select Code_CV,Name_CV,User_List FROM S_Costume_View WHERE BGN = 1 AND (Ltrim(User_List)='' OR User_List like '%' + CAST(@Code_User AS nvarchar(20)) + '%')", Prm_Data.Params, True) Then Exit Sub
        If dt.Rows.Count = 0 Then Exit Sub
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim new_menu As ToolStripMenuItem
            new_menu = New ToolStripMenuItem(dt.Rows(i)("Name_CV"), Nothing, AddressOf Me.Menu_Click)
            ' The "TM_FM_" prefix plus Code_CV becomes the item name. Menu_Click strips the prefix
            ' again to recover the code; for example, item "TM_FM_7" yields code "7".
            new_menu.Name = "TM_FM_" & dt.Rows(i)("Code_CV")
            MT_FM.DropDownItems.Add(new_menu)
        Next
    End Sub
    Private Sub Menu_Click(sender As Object, e As EventArgs)
        Dim Code_CV As String = Replace(sender.Name, "TM_FM_", "")
        Dim New_List_View As New frm_S_List_View(Code_CV)
    End Sub
    ''' <summary>
    ''' The version checker is created with this form. Its result arrives through the
    ''' Load_Version_Completed event, not as a return value.
    ''' </summary>
    WithEvents xUpdate_Sytetia As New ESH.Tools.Update_Sytetia("Renbeno", My.Application.Info.Version.ToString())
    Private Sub xUpdate_Sytetia_Load_Version_Completed(ByVal Result_Version As String) Handles xUpdate_Sytetia.Load_Version_Completed
        Me.TSL_Update.Text = Result_Version
        ' In Visual Basic a string compared equal to Nothing is also true for "", so an empty
        ' version result hides the update label as well.
        If Me.TSL_Update.Text = Nothing Then
            Me.TSL_Update.Visible = False
        Else
            Me.TSL_Update.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Repeats the version check on each Timer_Update tick, so the update label can appear after
    ''' start-up.
    ''' </summary>
    Private Sub Timer_Update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Update.Tick
        xUpdate_Sytetia.Load_Version()
    End Sub

    Private Sub MdiMainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        E_Public.Mdl_Chang_Lang(ESH.Public.Poblic.Zen_Noe_Lang.Eng)
        Z_Date1.Reset()
        Me.AllowDrop = True
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        ' Only the quick setup runs here. Desktop, SMS, reports and chart are loaded in
        ' Time_First_Load_Tick, 100 ms later, while the wait message shown above stays up.
        Time_First_Load.Interval = 100
        Time_First_Load.Enabled = True

        ' The VoIP line is connected only for users with a positive extension number.
        If MdlUser.E_User.z_User.Extention > 0 Then
            Voip_Connect(Me, CallLine1)
        End If

        Atach_Open_DB(Me)
        ' The server settings menu is shown only when the stored UIS4 setting equals this exact
        ' value.
        If MdlsPoblic.E_Data.Find_Data(Me, "Select UIS4 From Setting") = "8002BD85EDB2D2822AA29168681F6B300C31416598133B8EACE0597BC248B1C7EE3AAF194E8B94E0680FD902243E995BCC2E25C595F7B4F6" Then
            Mt_ST_Server.Visible = True
        Else
            Mt_ST_Server.Visible = False
        End If

    End Sub

    Private Sub Time_First_Load_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Time_First_Load.Tick
        ' The timer is switched off first so the start-up work runs only once.
        Time_First_Load.Enabled = False
        MDL_Event_Load(Me)
        ' Runs the event-timer handler directly, with a null sender argument, so events load at
        ' once rather than on the first Time_Event tick.
        Time_Event_Tick(Time_Event, Nothing)
        ' The layout is reset before the saved User_Desktop rows are applied, so any control
        ' without a saved row keeps its default placement.
        Desktop_Reset()
        Desktop_Load()
        MDL_SMS_Date()
        SMA(True)
        Load_Report_Short()
        Me.SH_Create()
        ' The chart is drawn only when chart access is allowed and the test buttons are hidden,
        ' which means not on the test machine.
        If MdlUser.Visible_Chart And Me.Cmd_test.Visible = False Then
            Me.Z_Chart1.Charting()
        End If
        E_Public.Mdl_Wait_Remove(Me)
    End Sub

    Private Sub خروجToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub MdiMainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' During a Windows shutdown the confirmation, logging, backup and logoff are all skipped,
        ' and the form closes normally.
        If e.CloseReason <> CloseReason.WindowsShutDown Then
            ' Any answer other than Yes cancels the close and leaves the application running.
            If E_Error.MDL_MsgBox("آيا مايل به خروج از نرم افزار هستيد", ESH.Error.ESH_Error.Noe_Msgbox.Wrrning_Yes_No) <> MsgBoxResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If

            E_Public.User_Log(ESH.Public.User.ZS_User_Log.ZS_Exit)
            If MdlsPoblic.E_Back.Back_UP_Auto Then
                MdlsPoblic.E_Back.BackUp_Auto(Me, MdlsPoblic.E_Data.db_Name, True, Nothing)
            End If
            Me.CallLine1.Logoff()
            ESH_Lock_Logout()

            ' Errors from the closing animation are ignored. The following End statement then ends
            ' the process at once, so later closing code is not reached.
            Try
                AnimateWindow(Me.Handle.ToInt32(), ShowWindowHideTime, winHide Or winBlend)
            Catch ex As Exception
            End Try

            End

        End If
    End Sub

    Private Sub MdiMainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    Private Sub Mt_D_Designer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_D_Designer.Click
        Load_Dashboard(Me, Nothing)
    End Sub

    Private Sub MdiMainForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, MenuStrip1.Click, StatusStrip1.Click
        ' Clicking the form, the menu strip or the status strip while the report panel is open
        ' ("<") sets the direction to ">" and starts Timer1, which slides the panel closed.
        If Show_Panel_Report.Text = "<" Then
            Show_Panel_Report.Text = ">"
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub MdiMainForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        For i As Integer = 0 To Me.Controls.Count - 1
            ' Every direct child whose name starts with "BTN_" is cast to Button. When the typed
            ' key equals its ShortKey, the shortcut stored in its Tag is run.
            If Mid(Me.Controls(i).Name, 1, 4) = "BTN_" Then
                Dim btn As Button
                btn = CType(Me.Controls(i), Button)
                If e.KeyChar = btn.ShortKey Then
                    MDL_Short_Run(Me.Controls(i).Tag)
                End If

            End If
        Next
    End Sub

    Private Sub Mt_ST_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_ST_Update.Click, TSL_Update.Click

        ' An Ignore result from the update form ends the application, for example so updated files
        ' can be applied.
        If MDL_Form_Load(Me, New ESH.Tools.frm_Update("Renbeno", My.Application.Info.Version.ToString(), ESH_Lock_Lock_Date(), ESH_Lock_GetSerial(), G_Form_BackColor, G_Cmd_BackColor, Mdls_Update.Update_Server_URL), False, True) = Windows.Forms.DialogResult.Ignore Then
            End
        End If

    End Sub
    Private Sub MdiMainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Each resize parks both panels fully off-screen to the left and resets their toggle
        ' buttons to ">" at the left edge.
        Report_Panel.Left = 0 - Report_Panel.Width
        Show_Panel_Report.Left = 0
        Show_Panel_Report.Text = ">"
        ' Adds a 33-pixel top offset when the form has no border; otherwise the offset is 0.
        Dim In_Top As Integer = IIf(Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None, 33, 0)
        ' Example: form height 800, menu 24 and status 22 give a panel height of 800 − 24 − 22 −
        ' 45 = 709.
        Report_Panel.Height = Me.Height - MenuStrip1.Height - StatusStrip1.Height - 45
        Report_Panel.Top = MenuStrip1.Height + 5 + In_Top
        Show_Panel_Report.Top = Report_Panel.Height - Show_Panel_Report.Height

        Panel1.Left = 0 - Panel1.Width
        Show_Panel.Left = 0
        Show_Panel.Text = ">"
        Panel1.Height = Me.Height - MenuStrip1.Height - StatusStrip1.Height - 45
        Panel1.Top = MenuStrip1.Height + 5 + In_Top
        ' The desktop toggle sits 150 pixels above the bottom of its panel, while the report
        ' toggle sits at the very bottom of its own panel.
        Show_Panel.Top = Panel1.Height - Show_Panel.Height - 150
    End Sub

    ''' <summary>
    ''' Raised by the call line when a call is to be saved. It opens Frm_R_Tamas with the phone
    ''' number and call id.
    ''' </summary>
    Private Sub CallLine1_Call_Save(ByVal Sender As Object, ByVal Tel_Number As String, UniqueId As String) Handles CallLine1.Call_Save
        MDL_Form_Load(Me, New Frm_R_Tamas(Tel_Number, "", UniqueId, True), True, True)
    End Sub

    Private Sub Mt_S_B_BackDore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_S_B_BackDore.Click, Mt_S_B_Restore.Click, Mt_S_B_Setting.Click, Mt_S_B_BackFTP.Click
        ' One handler serves four backup menu items and picks the action by comparing the sender's
        ' name with each item's name.
        Select Case sender.name
            Case Me.Mt_S_B_BackDore.Name
                MDL_Form_Load(Me, New Frm_ST_Back_Up(), True, True)
            Case Me.Mt_S_B_BackFTP.Name
                Back_FTP_Load(Me, Code_Shobe)
            Case Me.Mt_S_B_Restore.Name
                ' A successful restore ends the application, so nothing keeps running against the
                ' data that was replaced.
                If MdlsPoblic.E_Back.Restore_Data(MdlsPoblic.E_Data) Then
                    End
                End If
            Case Me.Mt_S_B_Setting.Name
                MDL_Form_Load(Me, New Frm_ST_Back_UP_Setting, True, True)
        End Select
    End Sub

    Private Sub MT_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MT_Exit.Click
        Me.Close()
    End Sub

    Private Sub Mt_ST_U_Tarif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_ST_U_Tarif.Click, Mt_ST_U_Setting.Click, Mt_ST_U_Report.Click
        Select Case sender.name
            Case Me.Mt_ST_U_Tarif.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.User_Setting, False, True, Nothing, 0, 0)
            Case Me.Mt_ST_U_Report.Name
                MDL_Form_Load(Me, New Frm_ST_G_User(), False, True)
            Case Me.Mt_ST_U_Setting.Name
                MDL_Form_Load(Me, New Frm_ST_User_Setting(0), True, True)
        End Select
    End Sub

    Private Sub Mt_S_B_SQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_S_B_SQL.Click
        ' The user log entry is written before the SQL form opens, using the fixed code -100 and a
        ' label.
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.Zuser_View, -100, "پردازشگر فرامین SQL")
        MDL_Form_Load(Me, New ESH.Tools.frm_ST_SQL(MdlUser.E_User.z_User.Code_User), True, True)
    End Sub

    Private Sub Mt_S_B_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_S_B_Import.Click
        MDL_Form_Load(Me, New ESH.Tools.frm_Import_Excell(MdlUser.E_User.z_User.Code_User, MeDate), True, True)
    End Sub
    Private Sub Mt_ST_Setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_ST_Setting.Click
        MDL_Form_Load(Me, New Frm_ST_Setting(), True, True)
    End Sub

    Private Sub TimTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimTime.Tick
        TssTime.Text = TimeOfDay
        ' The date label is refreshed whenever the shown date no longer matches the current date.
        If TslDate.Text <> MdlsPoblic.E_Date.Mdl_Date_sale(Now, "") Then
            TslDate.Text = MdlsPoblic.E_Date.Mdl_Date_sale(Now, "")
        End If
        ' TS_Time shows 24-hour time. TssTime shows TimeOfDay in the default format.
        TS_Time.Text = Format(Date.Now, "HH:mm:ss")
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ">" slides the report panel left by 40 pixels per tick until it is fully hidden. "<"
        ' slides it right until Left reaches 0. The toggle button follows the panel's right edge
        ' and is enabled again when the slide stops.
        Select Case Show_Panel_Report.Text
            Case ">"
                Report_Panel.Left = Report_Panel.Left - 40
                Show_Panel_Report.Left = Report_Panel.Left + Report_Panel.Width
                ' Example: width 200 starting at Left 0 stops after five ticks, at Left −200, and
                ' the button returns to Left 0.
                If Report_Panel.Left <= Report_Panel.Width * -1 Then
                    Timer1.Enabled = False
                    Show_Panel_Report.Left = 0
                    Show_Panel_Report.Enabled = True
                End If
            Case "<"
                Report_Panel.Left = Report_Panel.Left + 40
                Show_Panel_Report.Left = Report_Panel.Left + Report_Panel.Width
                If Report_Panel.Left >= 0 Then
                    ' Clamping to 0 removes any overshoot when the width is not a multiple of 40.
                    Report_Panel.Left = 0
                    Show_Panel_Report.Left = Report_Panel.Left + Report_Panel.Width
                    Timer1.Enabled = False
                    Show_Panel_Report.Enabled = True
                End If

        End Select
    End Sub
    ''' <summary>
    ''' The desktop panel closes at 60 pixels per tick and opens at 100. For example, width 250
    ''' opening from −250 goes to −150, −50, then 50, which is clamped to 0 on the third tick.
    ''' </summary>
    Private Sub Tim_Panel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Panel.Tick
        Select Case Show_Panel.Text
            Case ">"
                Panel1.Left = Panel1.Left - 60
                Show_Panel.Left = Panel1.Left + Panel1.Width
                If Panel1.Left <= Panel1.Width * -1 Then
                    Tim_Panel.Enabled = False
                    Show_Panel.Left = 0
                    Show_Panel.Enabled = True
                End If
            Case "<"
                Panel1.Left = Panel1.Left + 100
                Show_Panel.Left = Panel1.Left + Panel1.Width
                If Panel1.Left >= 0 Then
                    Panel1.Left = 0
                    Show_Panel.Left = Panel1.Left + Panel1.Width
                    Tim_Panel.Enabled = False
                    Show_Panel.Enabled = True
                End If
        End Select
    End Sub

    Private Sub Tim_SMA_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_SMA.Tick
        SMA(False)
    End Sub

    Private Sub Time_Event_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Time_Event.Tick
        MDL_Event_Load(Me)
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Show_Panel and toggles Panel1. At Left 0 it closes the panel;
    ''' when hidden it opens it. The button stays disabled until Tim_Panel finishes. A positive Left
    ''' matches neither case, so the click does nothing.
    ''' </summary>
    Private Sub Show_Panel_Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Show_Panel.Click
        Select Case Panel1.Left
            Case 0
                sender.text = ">"
                sender.Enabled = False
                Tim_Panel.Enabled = True
            Case Is < 0
                sender.text = "<"
                sender.Enabled = False
                Tim_Panel.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles Show_Panel_Report and toggles Report_Panel through Timer1, using the button text as
    ''' the slide direction.
    ''' </summary>
    Private Sub Show_Panel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Show_Panel_Report.Click
        Select Case Report_Panel.Left
            Case Is >= 0
                sender.text = ">"
                sender.Enabled = False
                Timer1.Enabled = True
            Case Is < 0
                sender.text = "<"
                sender.Enabled = False
                Timer1.Enabled = True
        End Select
    End Sub

    Public Sub Desktop_Load()
        Dim RS_Find As New DataTable
        Dim Prm_Data As New Databank.ESH_ParametrCollection()
        Prm_Data.Add("@Code_User", SqlDbType.Int, MdlUser.E_User.z_User.Code_User, False, 0)
        ' If the query fails, nothing is applied. If the user has no rows, the current layout
        ' stays unchanged.
        If Not E_Data.Open_Data(Me, RS_Find, "Select * from User_Desktop Where Code_User = @Code_User", Prm_Data.Params, True) Then Exit Sub
        With RS_Find
            For j As Integer = 0 To .Rows.Count - 1
                For i As Integer = 0 To Panel1.Controls.Count - 1
                    ' Controls are matched to saved rows by Tag. Only controls still inside Panel1
                    ' are searched, and rows without a matching control are ignored.
                    If Panel1.Controls(i).Tag = .Rows(j)("xTag").ToString Then
                        Panel1.Controls(i).Left = .Rows(j)("xLeft")
                        Panel1.Controls(i).Top = .Rows(j)("xTop")
                        Panel1.Controls(i).Width = .Rows(j)("xWidth")
                        Panel1.Controls(i).Height = .Rows(j)("xHeight")
                        Panel1.Controls(i).Visible = .Rows(j)("xVisible")
                        ' A row with xParent = 1 moves the control from Panel1 onto the form. This
                        ' removes it from Panel1.Controls and shifts the indexes, so the inner
                        ' loop must stop here. Its upper bound was fixed at the start of the loop.
                        If .Rows(j)("xParent") = 1 Then
                            Panel1.Controls(i).Parent = Me
                            Exit For
                        End If
                    End If
                Next
            Next

        End With
    End Sub

    Private Sub TL_Short_Edit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TL_SMA_Short_Save.Click, TL_SMA_Short_Edit.Click, TL_SMA_Short_Reset.Click
        Select Case sender.name
            Case TL_SMA_Short_Edit.Name
                ' cIS_Edit marks edit mode. While it is on, only Save is enabled, and Save turns
                ' edit mode off again.
                cIS_Edit = True
                TL_SMA_Short_Edit.Enabled = False
                TL_SMA_Short_Save.Enabled = True

            Case TL_SMA_Short_Save.Name
                cIS_Edit = False
                TL_SMA_Short_Edit.Enabled = True
                TL_SMA_Short_Save.Enabled = False
                Dim Prm_Data As New Databank.ESH_ParametrCollection()
                Prm_Data.Add("@Code_User", SqlDbType.Int, MdlUser.E_User.z_User.Code_User)
                ' Save replaces all of the user's rows. If the delete fails, nothing is written,
                ' but the buttons have already left edit mode.
                If Not E_Data.ExecuteNonquery(Me, "Delete From User_Desktop Where Code_User = @Code_User ", CommandType.Text, Prm_Data.Params) Then Exit Sub
                For i As Integer = 0 To Me.Controls.Count - 1
                    If Mid(Me.Controls(i).Tag, 1, 3) = "GR_" Then
                        ' Tagged controls on the form are saved with parent flag 1 and those in
                        ' Panel1 with 0. Desktop_Load reads this flag as xParent to decide where
                        ' each control goes.
                        User_Desktop_Save(Me.Controls(i), 1)
                    End If

                Next
                For i As Integer = 0 To Panel1.Controls.Count - 1
                    If Mid(Panel1.Controls(i).Tag, 1, 3) = "GR_" Then
                        User_Desktop_Save(Me.Panel1.Controls(i), 0)
                    End If
                Next
            Case TL_SMA_Short_Reset.Name
                ' Reset restores the default layout and deletes the saved rows. The Desktop_Load
                ' call that follows then finds no rows, so the defaults remain.
                Desktop_Reset()
                Dim Prm_Data As New Databank.ESH_ParametrCollection()
                Prm_Data.Add("@Code_User", SqlDbType.Int, MdlUser.E_User.z_User.Code_User)
                If Not E_Data.ExecuteNonquery(Me, "Delete From User_Desktop Where Code_User = @Code_User ", CommandType.Text, Prm_Data.Params) Then Exit Sub
                Desktop_Load()
        End Select
    End Sub

End Class
