<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_E_Erja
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
        Me.components = New System.ComponentModel.Container()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdParaf = New System.Windows.Forms.Button()
        Me.cmdTamas = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSecur = New System.Windows.Forms.Label()
        Me.lblFori = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblMozo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.lblMatn = New ESH.Tools.Textbox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = MdlsGraphic.G_Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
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
        Me.GroupBox1.Controls.Add(Me.cmdParaf)
        Me.GroupBox1.Controls.Add(Me.cmdTamas)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 238)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(547, 68)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'cmdParaf
        '
        Me.cmdParaf.BackColor = MdlsGraphic.G_Cmd_BackColor
        Me.cmdParaf.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdParaf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdParaf.Location = New System.Drawing.Point(113, 24)
        Me.cmdParaf.Name = "cmdParaf"
        Me.cmdParaf.Size = New System.Drawing.Size(77, 35)
        Me.cmdParaf.TabIndex = 4
        Me.cmdParaf.Text = "پاراف"
        Me.cmdParaf.UseVisualStyleBackColor = False
        '
        'cmdTamas
        '
        Me.cmdTamas.BackColor = MdlsGraphic.G_Cmd_BackColor
        Me.cmdTamas.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdTamas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTamas.Location = New System.Drawing.Point(411, 24)
        Me.cmdTamas.Name = "cmdTamas"
        Me.cmdTamas.Size = New System.Drawing.Size(129, 35)
        Me.cmdTamas.TabIndex = 2
        Me.cmdTamas.Text = "جزئيات تماس"
        Me.cmdTamas.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(47, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 29)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "فوريت:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(145, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "طبقه بندي:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblMatn)
        Me.GroupBox3.Controls.Add(Me.lblSecur)
        Me.GroupBox3.Controls.Add(Me.lblFori)
        Me.GroupBox3.Controls.Add(Me.lblTime)
        Me.GroupBox3.Controls.Add(Me.lblDate)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.lblMozo)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.lblUser)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(547, 228)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ارجاع"
        '
        'lblSecur
        '
        Me.lblSecur.BackColor = System.Drawing.Color.White
        Me.lblSecur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecur.Location = New System.Drawing.Point(112, 79)
        Me.lblSecur.Name = "lblSecur"
        Me.lblSecur.Size = New System.Drawing.Size(34, 31)
        Me.lblSecur.TabIndex = 20
        '
        'lblFori
        '
        Me.lblFori.BackColor = System.Drawing.Color.White
        Me.lblFori.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFori.Location = New System.Drawing.Point(7, 79)
        Me.lblFori.Name = "lblFori"
        Me.lblFori.Size = New System.Drawing.Size(34, 31)
        Me.lblFori.TabIndex = 19
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.White
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Location = New System.Drawing.Point(94, 32)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(52, 31)
        Me.lblTime.TabIndex = 18
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.White
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDate.Location = New System.Drawing.Point(7, 32)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(86, 31)
        Me.lblDate.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(145, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 29)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "زمان ارجاع:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMozo
        '
        Me.lblMozo.BackColor = System.Drawing.Color.White
        Me.lblMozo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMozo.Location = New System.Drawing.Point(232, 79)
        Me.lblMozo.Name = "lblMozo"
        Me.lblMozo.Size = New System.Drawing.Size(241, 31)
        Me.lblMozo.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(479, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 29)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "موضوع:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(411, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 29)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "كاربر ارجاع دهنده:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUser
        '
        Me.lblUser.BackColor = System.Drawing.Color.White
        Me.lblUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUser.Location = New System.Drawing.Point(232, 32)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(173, 31)
        Me.lblUser.TabIndex = 12
        '
        'lblMatn
        '
        Me.lblMatn.Location = New System.Drawing.Point(6, 113)
        Me.lblMatn.Multiline = True
        Me.lblMatn.Name = "lblMatn"
        Me.lblMatn.ReadOnly = True
        Me.lblMatn.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lblMatn.Size = New System.Drawing.Size(534, 109)
        Me.lblMatn.TabIndex = 25
        '
        'Frm_E_Erja
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(562, 318)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_E_Erja"
        Me.ShowIcon = False
        Me.Text = "ارجاع تماس ها"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblMozo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblSecur As System.Windows.Forms.Label
    Friend WithEvents lblFori As System.Windows.Forms.Label
    Friend WithEvents cmdTamas As System.Windows.Forms.Button
    Friend WithEvents cmdParaf As System.Windows.Forms.Button
    Friend WithEvents lblMatn As ESH.Tools.Textbox
End Class
