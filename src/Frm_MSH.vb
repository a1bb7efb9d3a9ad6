<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form

    Dim MainName As String
    Dim Noe_form As Z_SH.Noe_SMA
    Private SQL_Filter As String
    Private MSH_Code As Long
    Private xCode_Data As Long
    Private BGN_State As Integer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is false when this runs from the finalizer, and managed members must
        ' not be touched then. The container holds only the tooltip and context menu; the base
        ' call disposes the child controls.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Anchored top-right with TabIndex 0, so it is first in tab order and keeps to the right edge
    ''' as the strip widens. Ctrl+N is also set as TMI_New's shortcut.
    ''' </summary>
    Friend WithEvents CmdNew As System.Windows.Forms.Button
    ''' <summary>
    ''' The Ctrl+P shown in its tooltip is set as the shortcut of TMI_Print.
    ''' </summary>
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' It has no right anchor, so it stays at the left next to CmdExit when the form is widened.
    ''' </summary>
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    ''' <summary>
    ''' Anchored to the bottom, left and right, it holds all twelve buttons. The grid above is
    ''' anchored on all four sides, so resizing the form stretches the grid while this strip stays
    ''' along the bottom edge.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Attached to the grid as its right-click menu. Copy and settle items start hidden.
    ''' </summary>
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Delet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TMI_Print As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its right-click menu is CMS. Find_Visible and Visible_Top_Tools are on, with the toolbar
    ''' collapsed.
    ''' </summary>
    Friend WithEvents MSH As ESH.Tools.ESHDataGridView
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdEdit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.CmdNew = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdSelect = New System.Windows.Forms.Button()
        Me.CmdBGN = New System.Windows.Forms.Button()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.cmdKartex = New System.Windows.Forms.Button()
        Me.cmdVOIP = New System.Windows.Forms.Button()
        Me.Cmd_Tamas = New System.Windows.Forms.Button()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TMI_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TMI_Kartex = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Voip = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TMI_Naghd = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MSH = New ESH.Tools.ESHDataGridView()
        Me.CMS.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(5, 23)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(90, 35)
        Me.CmdExit.TabIndex = 5
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdEdit
        '
        Me.CmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEdit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEdit.Location = New System.Drawing.Point(728, 23)
        Me.CmdEdit.Name = "CmdEdit"
        Me.CmdEdit.Size = New System.Drawing.Size(90, 35)
        Me.CmdEdit.TabIndex = 1
        Me.CmdEdit.Text = "اصلاح"
        Me.ToltHelp.SetToolTip(Me.CmdEdit, "(Ctrl + E)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اصلاح اطلاعات انتخاب شده" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "نكته:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "در صورتي ك" &
        "ه داده مورد نظر شما در جاي ديگري مورد " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "استفاده قرار گرفته باشد كد آن قابل اصلاح " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "نمي باشد و پيغام خطا داده مي شود.")
        Me.CmdEdit.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(610, 23)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(90, 35)
        Me.cmdDelete.TabIndex = 2
        Me.cmdDelete.Text = "حذف"
        Me.ToltHelp.SetToolTip(Me.cmdDelete, "(Ctrl + D)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "حذف اطلاعات انتخاب شده" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "نكته:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "در صورتي ك" &
        "ه داده مورد نظر شما در جاي ديگري مورد " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "استفاده قرار گرفته باشد قابل حذف نمي باشد و پيغام " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "خطا داده مي شود.")
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'CmdNew
        '
        Me.CmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdNew.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNew.Location = New System.Drawing.Point(824, 23)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(90, 35)
        Me.CmdNew.TabIndex = 0
        Me.CmdNew.Text = "جديد"
        Me.ToltHelp.SetToolTip(Me.CmdNew, "(Ctrl + N)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اضافه كردن اطلاعات جديد ")
        Me.CmdNew.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Location = New System.Drawing.Point(389, 23)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(90, 35)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "چاپ"
        Me.ToltHelp.SetToolTip(Me.cmdPrint, "(Ctrl + P)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "چاپ اطلاعات")
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdSelect
        '
        Me.cmdSelect.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSelect.Location = New System.Drawing.Point(104, 23)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(90, 35)
        Me.cmdSelect.TabIndex = 4
        Me.cmdSelect.Text = "انتخاب"
        Me.ToltHelp.SetToolTip(Me.cmdSelect, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "انتخاب اطلاعات مورد نظر")
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'CmdBGN
        '
        Me.CmdBGN.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdBGN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdBGN.Location = New System.Drawing.Point(485, 23)
        Me.CmdBGN.Name = "CmdBGN"
        Me.CmdBGN.Size = New System.Drawing.Size(90, 35)
        Me.CmdBGN.TabIndex = 8
        Me.CmdBGN.Text = "بایگانی"
        Me.ToltHelp.SetToolTip(Me.CmdBGN, "بایگانی اطلاعات")
        Me.CmdBGN.UseVisualStyleBackColor = False
        Me.CmdBGN.Visible = False
        '
        'cmdEmail
        '
        Me.cmdEmail.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEmail.Location = New System.Drawing.Point(296, 23)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(90, 35)
        Me.cmdEmail.TabIndex = 10
        Me.cmdEmail.Text = "Email"
        Me.ToltHelp.SetToolTip(Me.cmdEmail, "(Ctrl + E)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال ايميل")
        Me.cmdEmail.UseVisualStyleBackColor = False
        Me.cmdEmail.Visible = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(200, 23)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(90, 35)
        Me.cmdSMS.TabIndex = 9
        Me.cmdSMS.Text = "SMS"
        Me.ToltHelp.SetToolTip(Me.cmdSMS, "(Ctrl + M)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال پيامك")
        Me.cmdSMS.UseVisualStyleBackColor = False
        Me.cmdSMS.Visible = False
        '
        'cmdKartex
        '
        Me.cmdKartex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdKartex.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdKartex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdKartex.Location = New System.Drawing.Point(514, 23)
        Me.cmdKartex.Name = "cmdKartex"
        Me.cmdKartex.Size = New System.Drawing.Size(90, 35)
        Me.cmdKartex.TabIndex = 11
        Me.cmdKartex.Text = "کارتکس"
        Me.ToltHelp.SetToolTip(Me.cmdKartex, "(Ctrl + K)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "مشاده کارتکس")
        Me.cmdKartex.UseVisualStyleBackColor = False
        Me.cmdKartex.Visible = False
        '
        'cmdVOIP
        '
        Me.cmdVOIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdVOIP.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdVOIP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVOIP.Location = New System.Drawing.Point(485, 23)
        Me.cmdVOIP.Name = "cmdVOIP"
        Me.cmdVOIP.Size = New System.Drawing.Size(119, 35)
        Me.cmdVOIP.TabIndex = 13
        Me.cmdVOIP.Text = "تماس VOIP"
        Me.ToltHelp.SetToolTip(Me.cmdVOIP, "Ctrl + T")
        Me.cmdVOIP.UseVisualStyleBackColor = False
        Me.cmdVOIP.Visible = False
        '
        'Cmd_Tamas
        '
        Me.Cmd_Tamas.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Tamas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Tamas.Location = New System.Drawing.Point(293, 23)
        Me.Cmd_Tamas.Name = "Cmd_Tamas"
        Me.Cmd_Tamas.Size = New System.Drawing.Size(90, 35)
        Me.Cmd_Tamas.TabIndex = 12
        Me.Cmd_Tamas.Text = "ثبت تماس"
        Me.Cmd_Tamas.UseVisualStyleBackColor = False
        Me.Cmd_Tamas.Visible = False
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TMI_New, Me.TMI_Edit, Me.ToolStripSeparator1, Me.TMI_Delet, Me.ToolStripSeparator2, Me.TMI_Print, Me.ToolStripSeparator3, Me.TMI_Kartex, Me.TMI_Voip, Me.TMI_Copy, Me.ToolStripSeparator4, Me.TMI_Naghd})
        Me.CMS.Name = "CMS"
        Me.CMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS.Size = New System.Drawing.Size(173, 204)
        '
        'TMI_New
        '
        Me.TMI_New.Name = "TMI_New"
        Me.TMI_New.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.TMI_New.Size = New System.Drawing.Size(172, 22)
        Me.TMI_New.Text = "جديد"
        '
        'TMI_Edit
        '
        Me.TMI_Edit.Name = "TMI_Edit"
        Me.TMI_Edit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.TMI_Edit.Size = New System.Drawing.Size(172, 22)
        Me.TMI_Edit.Text = "اصلاح"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'TMI_Delet
        '
        Me.TMI_Delet.Name = "TMI_Delet"
        Me.TMI_Delet.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TMI_Delet.Size = New System.Drawing.Size(172, 22)
        Me.TMI_Delet.Text = "حذف"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'TMI_Print
        '
        Me.TMI_Print.Name = "TMI_Print"
        Me.TMI_Print.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.TMI_Print.Size = New System.Drawing.Size(172, 22)
        Me.TMI_Print.Text = "چاپ"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(169, 6)
        '
        'TMI_Kartex
        '
        Me.TMI_Kartex.Name = "TMI_Kartex"
        Me.TMI_Kartex.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.TMI_Kartex.Size = New System.Drawing.Size(172, 22)
        Me.TMI_Kartex.Text = "کارتکس"
        '
        'TMI_Voip
        '
        Me.TMI_Voip.Name = "TMI_Voip"
        Me.TMI_Voip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TMI_Voip.Size = New System.Drawing.Size(172, 22)
        Me.TMI_Voip.Text = "تماس VOIP"
        '
        'TMI_Copy
        '
        Me.TMI_Copy.Name = "TMI_Copy"
        Me.TMI_Copy.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TMI_Copy.Size = New System.Drawing.Size(172, 22)
        Me.TMI_Copy.Text = "کپی"
        Me.TMI_Copy.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(169, 6)
        '
        'TMI_Naghd
        '
        Me.TMI_Naghd.Name = "TMI_Naghd"
        Me.TMI_Naghd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.TMI_Naghd.Size = New System.Drawing.Size(172, 22)
        Me.TMI_Naghd.Text = "تسویه "
        Me.TMI_Naghd.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tamas)
        Me.GroupBox1.Controls.Add(Me.cmdVOIP)
        Me.GroupBox1.Controls.Add(Me.cmdKartex)
        Me.GroupBox1.Controls.Add(Me.cmdEmail)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdBGN)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.cmdSelect)
        Me.GroupBox1.Controls.Add(Me.cmdDelete)
        Me.GroupBox1.Controls.Add(Me.cmdPrint)
        Me.GroupBox1.Controls.Add(Me.CmdNew)
        Me.GroupBox1.Controls.Add(Me.CmdEdit)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 522)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(924, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'MSH
        '
        Me.MSH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH.ContextMenuStrip = Me.CMS
        Me.MSH.CurrentRowIndex = -1
        Me.MSH.DataSource = Nothing
        Me.MSH.Find_text = ""
        Me.MSH.Find_Visible = True
        Me.MSH.Location = New System.Drawing.Point(11, 6)
        Me.MSH.Name = "MSH"
        Me.MSH.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.MSH.SelectedIndex = 0
        Me.MSH.Size = New System.Drawing.Size(924, 519)
        Me.MSH.TabIndex = 0
        Me.MSH.Toolbar_Expand = False
        Me.MSH.Visible_Top_Tools = True
        Me.MSH.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.MSH.xCon = Nothing
        '
        'Frm_MSH
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(947, 602)
        Me.Controls.Add(Me.MSH)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.Name = "Frm_MSH"
        Me.ShowIcon = True
        Me.ShowInTaskbar = True
        Me.Text = "حذف و اصلاح"
        Me.CMS.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Tips appear after one second and stay for five seconds.
    ''' </summary>
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' InitializeComponent never creates it, so it stays Nothing unless other code assigns it.
    ''' </summary>
    Friend WithEvents TextBox1 As ESH.Tools.Textbox
    ''' <summary>
    ''' This is the form's CancelButton with DialogResult Cancel, so Esc closes the form and a modal
    ''' caller gets Cancel.
    ''' </summary>
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents CmdBGN As System.Windows.Forms.Button
    ''' <summary>
    ''' Its tooltip names Ctrl+E, the key also given to CmdEdit and TMI_Edit.
    ''' </summary>
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    ''' <summary>
    ''' Placed at x 514, it overlaps the space used by cmdVOIP and CmdBGN, and it starts hidden.
    ''' </summary>
    Friend WithEvents cmdKartex As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TMI_Kartex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Tamas As System.Windows.Forms.Button
    ''' <summary>
    ''' Ctrl+T matches the key shown in cmdVOIP's tooltip.
    ''' </summary>
    Friend WithEvents TMI_Voip As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Sits at the same point as CmdBGN; both start hidden.
    ''' </summary>
    Friend WithEvents cmdVOIP As System.Windows.Forms.Button
    Friend WithEvents TMI_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TMI_Naghd As System.Windows.Forms.ToolStripMenuItem
End Class
