<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ST_Sync
    Inherits ESH.Tools.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUrl = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUser = New ESH.Tools.Textbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPass = New ESH.Tools.Textbox()
        Me.CHB_Send = New ESH.Tools.Checkbox()
        Me.CHB_Recive = New ESH.Tools.Checkbox()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtUrl)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtUser)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtPass)
        Me.GroupBox2.Controls.Add(Me.CHB_Send)
        Me.GroupBox2.Controls.Add(Me.CHB_Recive)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(631, 160)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "سرور همگام سازی شعب"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(520, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "آدرس سرور:"
        '
        'txtUrl
        '
        Me.txtUrl.IS_NextFocus = True
        Me.txtUrl.Location = New System.Drawing.Point(16, 27)
        Me.txtUrl.MaxLength = 500
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUrl.Size = New System.Drawing.Size(490, 29)
        Me.txtUrl.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(520, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "کد شعبه:"
        '
        'txtUser
        '
        Me.txtUser.IS_NextFocus = True
        Me.txtUser.IS_Number = ESH.Tools.Textbox.Noe_Text.IS_Number
        Me.txtUser.Location = New System.Drawing.Point(386, 62)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(120, 29)
        Me.txtUser.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(280, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "رمز عبور:"
        '
        'txtPass
        '
        Me.txtPass.IS_NextFocus = True
        Me.txtPass.Location = New System.Drawing.Point(16, 62)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPass.Size = New System.Drawing.Size(250, 29)
        Me.txtPass.TabIndex = 2
        '
        'CHB_Send
        '
        Me.CHB_Send.Location = New System.Drawing.Point(16, 100)
        Me.CHB_Send.Size = New System.Drawing.Size(600, 26)
        Me.CHB_Send.Name = "CHB_Send"
        Me.CHB_Send.TabIndex = 3
        Me.CHB_Send.Text = "ارسال اسناد، پرونده های انتقالی و پیوستهای این شعبه"
        '
        'CHB_Recive
        '
        Me.CHB_Recive.Location = New System.Drawing.Point(16, 128)
        Me.CHB_Recive.Size = New System.Drawing.Size(600, 26)
        Me.CHB_Recive.Name = "CHB_Recive"
        Me.CHB_Recive.TabIndex = 4
        Me.CHB_Recive.Text = "دریافت اسناد شعب دیگر و پرونده های انتقالی به این شعبه"
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(12, 176)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(631, 150)
        Me.txtLog.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 332)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(631, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(6, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(442, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(180, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "شروع همگام سازی"
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Frm_ST_Sync
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(655, 410)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_ST_Sync"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "همگام سازی اطلاعات با سرور"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUrl As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUser As ESH.Tools.Textbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPass As ESH.Tools.Textbox
    Friend WithEvents CHB_Send As ESH.Tools.Checkbox
    Friend WithEvents CHB_Recive As ESH.Tools.Checkbox
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
End Class
