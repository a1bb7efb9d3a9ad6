<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Prv
    Inherits ESH.Tools.Form


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdVOIP = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl_Error = New System.Windows.Forms.Label
        Me.MSH = New ESH.Tools.ESHDataGridView
        Me.cmdTamas = New System.Windows.Forms.Button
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
        'cmdSelect
        '
        Me.cmdSelect.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSelect.Location = New System.Drawing.Point(101, 23)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(120, 35)
        Me.cmdSelect.TabIndex = 44
        Me.cmdSelect.Text = "انتخاب"
        Me.ToltHelp.SetToolTip(Me.cmdSelect, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "انتخاب اطلاعات مورد نظر")
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(5, 23)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(90, 35)
        Me.CmdExit.TabIndex = 32
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Location = New System.Drawing.Point(966, 23)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(90, 35)
        Me.cmdPrint.TabIndex = 43
        Me.cmdPrint.Text = "چاپ"
        Me.ToltHelp.SetToolTip(Me.cmdPrint, "(Ctrl + P)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "چاپ اطلاعات")
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdVOIP
        '
        Me.cmdVOIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdVOIP.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdVOIP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVOIP.Location = New System.Drawing.Point(841, 23)
        Me.cmdVOIP.Name = "cmdVOIP"
        Me.cmdVOIP.Size = New System.Drawing.Size(119, 35)
        Me.cmdVOIP.TabIndex = 46
        Me.cmdVOIP.Text = "تماس VOIP"
        Me.ToltHelp.SetToolTip(Me.cmdVOIP, "Ctrl + T")
        Me.cmdVOIP.UseVisualStyleBackColor = False
        Me.cmdVOIP.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdTamas)
        Me.GroupBox1.Controls.Add(Me.cmdVOIP)
        Me.GroupBox1.Controls.Add(Me.lbl_Error)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.cmdSelect)
        Me.GroupBox1.Controls.Add(Me.cmdPrint)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 546)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1063, 71)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'lbl_Error
        '
        Me.lbl_Error.AutoSize = True
        Me.lbl_Error.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Error.Location = New System.Drawing.Point(238, 26)
        Me.lbl_Error.Name = "lbl_Error"
        Me.lbl_Error.Size = New System.Drawing.Size(207, 29)
        Me.lbl_Error.TabIndex = 45
        Me.lbl_Error.Text = "شما 5 فاكتور قطعي نشده داريد"
        '
        'MSH
        '
        Me.MSH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH.CurrentRowIndex = -1
        Me.MSH.DataSource = Nothing
        Me.MSH.Find_text = ""
        Me.MSH.Find_Visible = True
        Me.MSH.Location = New System.Drawing.Point(8, 12)
        Me.MSH.Name = "MSH"
        Me.MSH.RowHeaders = CType(1, Janus.Windows.GridEX.InheritableBoolean)
        Me.MSH.SelectedIndex = 0
        Me.MSH.Size = New System.Drawing.Size(1062, 535)
        Me.MSH.TabIndex = 54
        Me.MSH.Toolbar_Expand = False
        Me.MSH.Visible_Top_Tools = True
        Me.MSH.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        Me.MSH.xCon = Nothing
        '
        'cmdTamas
        '
        Me.cmdTamas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTamas.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdTamas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTamas.Location = New System.Drawing.Point(716, 23)
        Me.cmdTamas.Name = "cmdTamas"
        Me.cmdTamas.Size = New System.Drawing.Size(119, 35)
        Me.cmdTamas.TabIndex = 47
        Me.cmdTamas.Text = "ثبت تماس"
        Me.ToltHelp.SetToolTip(Me.cmdTamas, "Ctrl + T")
        Me.cmdTamas.UseVisualStyleBackColor = False
        Me.cmdTamas.Visible = False
        '
        'Frm_Prv
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(1076, 629)
        Me.Controls.Add(Me.MSH)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.Name = "Frm_Prv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Error As System.Windows.Forms.Label
    Friend WithEvents MSH As ESH.Tools.ESHDataGridView
    Friend WithEvents cmdVOIP As System.Windows.Forms.Button
    Friend WithEvents cmdTamas As System.Windows.Forms.Button
End Class
