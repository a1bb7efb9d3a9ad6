<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Komaks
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
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Cmd_Zebh = New System.Windows.Forms.Button
        Me.Cmd_Taj = New System.Windows.Forms.Button
        Me.Cmd_Tahod_M = New System.Windows.Forms.Button
        Me.cmdReport_Khadamat = New System.Windows.Forms.Button
        Me.Cmd_Tahod = New System.Windows.Forms.Button
        Me.Cmd_Havale = New System.Windows.Forms.Button
        Me.Cmd_Naghd = New System.Windows.Forms.Button
        Me.Cmd_Tahod_H = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(186, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 377)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(199, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Cmd_Zebh
        '
        Me.Cmd_Zebh.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Zebh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Zebh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Zebh.Location = New System.Drawing.Point(20, 325)
        Me.Cmd_Zebh.Name = "Cmd_Zebh"
        Me.Cmd_Zebh.Size = New System.Drawing.Size(189, 35)
        Me.Cmd_Zebh.TabIndex = 17
        Me.Cmd_Zebh.Text = "ذبح قربانی"
        Me.Cmd_Zebh.UseVisualStyleBackColor = False
        '
        'Cmd_Taj
        '
        Me.Cmd_Taj.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Taj.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Taj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Taj.Location = New System.Drawing.Point(20, 275)
        Me.Cmd_Taj.Name = "Cmd_Taj"
        Me.Cmd_Taj.Size = New System.Drawing.Size(189, 35)
        Me.Cmd_Taj.TabIndex = 16
        Me.Cmd_Taj.Text = "تاج گل"
        Me.Cmd_Taj.UseVisualStyleBackColor = False
        '
        'Cmd_Tahod_M
        '
        Me.Cmd_Tahod_M.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Tahod_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Tahod_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Tahod_M.Location = New System.Drawing.Point(20, 225)
        Me.Cmd_Tahod_M.Name = "Cmd_Tahod_M"
        Me.Cmd_Tahod_M.Size = New System.Drawing.Size(189, 35)
        Me.Cmd_Tahod_M.TabIndex = 15
        Me.Cmd_Tahod_M.Text = "تعهدات مستمر"
        Me.Cmd_Tahod_M.UseVisualStyleBackColor = False
        '
        'cmdReport_Khadamat
        '
        Me.cmdReport_Khadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdReport_Khadamat.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdReport_Khadamat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_Khadamat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_Khadamat.Location = New System.Drawing.Point(-158, 131)
        Me.cmdReport_Khadamat.Name = "cmdReport_Khadamat"
        Me.cmdReport_Khadamat.Size = New System.Drawing.Size(92, 35)
        Me.cmdReport_Khadamat.TabIndex = 14
        Me.cmdReport_Khadamat.Text = "خدمات"
        Me.cmdReport_Khadamat.UseVisualStyleBackColor = False
        '
        'Cmd_Tahod
        '
        Me.Cmd_Tahod.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Tahod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Tahod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Tahod.Location = New System.Drawing.Point(20, 125)
        Me.Cmd_Tahod.Name = "Cmd_Tahod"
        Me.Cmd_Tahod.Size = New System.Drawing.Size(189, 35)
        Me.Cmd_Tahod.TabIndex = 13
        Me.Cmd_Tahod.Text = "تعهدات"
        Me.Cmd_Tahod.UseVisualStyleBackColor = False
        '
        'Cmd_Havale
        '
        Me.Cmd_Havale.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Havale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Havale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Havale.Location = New System.Drawing.Point(20, 75)
        Me.Cmd_Havale.Name = "Cmd_Havale"
        Me.Cmd_Havale.Size = New System.Drawing.Size(189, 35)
        Me.Cmd_Havale.TabIndex = 12
        Me.Cmd_Havale.Text = "کمکهای غیر نقدی"
        Me.Cmd_Havale.UseVisualStyleBackColor = False
        '
        'Cmd_Naghd
        '
        Me.Cmd_Naghd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Naghd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Naghd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Naghd.Location = New System.Drawing.Point(20, 25)
        Me.Cmd_Naghd.Name = "Cmd_Naghd"
        Me.Cmd_Naghd.Size = New System.Drawing.Size(189, 35)
        Me.Cmd_Naghd.TabIndex = 11
        Me.Cmd_Naghd.Text = "کمکهای نقدی"
        Me.Cmd_Naghd.UseVisualStyleBackColor = False
        '
        'Cmd_Tahod_H
        '
        Me.Cmd_Tahod_H.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Tahod_H.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Tahod_H.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Tahod_H.Location = New System.Drawing.Point(19, 175)
        Me.Cmd_Tahod_H.Name = "cmd_Tahod_H"
        Me.Cmd_Tahod_H.Size = New System.Drawing.Size(189, 35)
        Me.Cmd_Tahod_H.TabIndex = 18
        Me.Cmd_Tahod_H.Text = "تعهدات غیرنقدی"
        Me.Cmd_Tahod_H.UseVisualStyleBackColor = False
        '
        'Frm_K_Komaks
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(225, 452)
        Me.Controls.Add(Me.Cmd_Tahod_H)
        Me.Controls.Add(Me.Cmd_Zebh)
        Me.Controls.Add(Me.Cmd_Taj)
        Me.Controls.Add(Me.Cmd_Tahod_M)
        Me.Controls.Add(Me.cmdReport_Khadamat)
        Me.Controls.Add(Me.Cmd_Tahod)
        Me.Controls.Add(Me.Cmd_Havale)
        Me.Controls.Add(Me.Cmd_Naghd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Komaks"
        Me.ShowIcon = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "دریافت کمک از خیرین"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Cmd_Zebh As System.Windows.Forms.Button
    Friend WithEvents Cmd_Taj As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tahod_M As System.Windows.Forms.Button
    Friend WithEvents cmdReport_Khadamat As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tahod As System.Windows.Forms.Button
    Friend WithEvents Cmd_Havale As System.Windows.Forms.Button
    Friend WithEvents Cmd_Naghd As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tahod_H As System.Windows.Forms.Button
End Class
