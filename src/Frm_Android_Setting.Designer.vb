<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Android_Setting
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
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TXT_Key = New ESH.Tools.Textbox()
        Me.txt_version_max = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_version_min = New ESH.Tools.Textbox()
        Me.txt_EncKey = New ESH.Tools.Textbox()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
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
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(602, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاع" & _
        "ات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 400)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(709, 68)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(539, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 29)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "حداقل نسخه اندروید:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 1000
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(548, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "نسخه جاری اندروید:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(527, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 29)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "کلید رمزنگاری اطلاعات:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(13, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(709, 388)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txt_EncKey)
        Me.TabPage1.Controls.Add(Me.txt_version_min)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txt_version_max)
        Me.TabPage1.Controls.Add(Me.TXT_Key)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(701, 346)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "مشخصات"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TXT_Key
        '
        Me.TXT_Key.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TXT_Key.IS_NextFocus = True
        Me.TXT_Key.IS_No_Clear = False
        Me.TXT_Key.IS_Number = ESH.Tools.Textbox.Noe_Text.Str_Eng
        Me.TXT_Key.IS_Validate = True
        Me.TXT_Key.Location = New System.Drawing.Point(373, 18)
        Me.TXT_Key.MaxLength = 10
        Me.TXT_Key.Name = "TXT_Key"
        Me.TXT_Key.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT_Key.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_Key.Size = New System.Drawing.Size(148, 35)
        Me.TXT_Key.TabIndex = 1
        Me.TXT_Key.UseSystemPasswordChar = True
        Me.TXT_Key.Value = ""
        '
        'txt_version_max
        '
        Me.txt_version_max.IS_NextFocus = True
        Me.txt_version_max.IS_No_Clear = False
        Me.txt_version_max.IS_Number = ESH.Tools.Textbox.Noe_Text.Str_Num
        Me.txt_version_max.IS_Validate = True
        Me.txt_version_max.Location = New System.Drawing.Point(439, 118)
        Me.txt_version_max.MaxLength = 3
        Me.txt_version_max.Name = "txt_version_max"
        Me.txt_version_max.Size = New System.Drawing.Size(82, 36)
        Me.txt_version_max.TabIndex = 5
        Me.txt_version_max.Value = CType(0, Long)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(584, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 29)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "کد فعال سازی:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_version_min
        '
        Me.txt_version_min.IS_NextFocus = True
        Me.txt_version_min.IS_No_Clear = False
        Me.txt_version_min.IS_Number = ESH.Tools.Textbox.Noe_Text.Str_Num
        Me.txt_version_min.IS_Validate = True
        Me.txt_version_min.Location = New System.Drawing.Point(439, 171)
        Me.txt_version_min.MaxLength = 3
        Me.txt_version_min.Name = "txt_version_min"
        Me.txt_version_min.Size = New System.Drawing.Size(82, 36)
        Me.txt_version_min.TabIndex = 7
        Me.txt_version_min.Value = CType(0, Long)
        '
        'txt_EncKey
        '
        Me.txt_EncKey.Font = New System.Drawing.Font("Arial", 18.0!)
        Me.txt_EncKey.IS_NextFocus = True
        Me.txt_EncKey.IS_No_Clear = False
        Me.txt_EncKey.IS_Number = ESH.Tools.Textbox.Noe_Text.Str_Eng
        Me.txt_EncKey.IS_Validate = False
        Me.txt_EncKey.Location = New System.Drawing.Point(6, 68)
        Me.txt_EncKey.MaxLength = 3
        Me.txt_EncKey.Name = "txt_EncKey"
        Me.txt_EncKey.ReadOnly = True
        Me.txt_EncKey.Size = New System.Drawing.Size(515, 35)
        Me.txt_EncKey.TabIndex = 3
        Me.txt_EncKey.Value = ""
        '
        'Frm_Android_Setting
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(734, 476)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Android_Setting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "تنظیمات سامانه اندروید"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As ToolTip
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label5 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TXT_Key As ESH.Tools.Textbox
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_version_max As ESH.Tools.Textbox
    Friend WithEvents txt_version_min As ESH.Tools.Textbox
    Friend WithEvents txt_EncKey As ESH.Tools.Textbox
End Class
