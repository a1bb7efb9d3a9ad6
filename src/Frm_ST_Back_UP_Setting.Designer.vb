<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ST_Back_UP_Setting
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
        Me.components = New System.ComponentModel.Container()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPass2 = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_Dir = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Che_Auto = New ESH.Tools.Checkbox()
        Me.Che_Sub = New ESH.Tools.Checkbox()
        Me.Che_Enc = New ESH.Tools.Checkbox()
        Me.txtPass1 = New ESH.Tools.Textbox()
        Me.Che_Client = New ESH.Tools.Checkbox()
        Me.CmdSelect = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(337, 25)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(263, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 29)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "كلمه عبور فايل پشتيبان:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(279, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 29)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "تكرار كلمه عبور فايل:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPass2
        '
        Me.txtPass2.Enabled = False
        Me.txtPass2.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtPass2.IS_NextFocus = True
        Me.txtPass2.IS_No_Clear = False
        Me.txtPass2.IS_Number = ESH.Tools.Textbox.Noe_Text.All_Char
        Me.txtPass2.IS_Validate = False
        Me.txtPass2.Location = New System.Drawing.Point(10, 129)
        Me.txtPass2.MaxLength = 100
        Me.txtPass2.Name = "txtPass2"
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.txtPass2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPass2.Size = New System.Drawing.Size(155, 25)
        Me.txtPass2.TabIndex = 2
        Me.txtPass2.Text = "********"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(331, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 29)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "مسير پشتيبان گيري:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Dir
        '
        Me.txt_Dir.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Dir.IS_NextFocus = True
        Me.txt_Dir.IS_No_Clear = False
        Me.txt_Dir.IS_Number = ESH.Tools.Textbox.Noe_Text.All_Char
        Me.txt_Dir.IS_Validate = True
        Me.txt_Dir.Location = New System.Drawing.Point(47, 43)
        Me.txt_Dir.MaxLength = 100
        Me.txt_Dir.Name = "txt_Dir"
        Me.txt_Dir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_Dir.Size = New System.Drawing.Size(284, 30)
        Me.txt_Dir.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 367)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(446, 68)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Che_Auto
        '
        Me.Che_Auto.AutoSize = True
        Me.Che_Auto.IS_NextFocus = True
        Me.Che_Auto.Location = New System.Drawing.Point(144, 92)
        Me.Che_Auto.Name = "Che_Auto"
        Me.Che_Auto.Size = New System.Drawing.Size(310, 33)
        Me.Che_Auto.TabIndex = 2
        Me.Che_Auto.Text = "فعال بودن پشتيبان گيري خود كار هنگام خروج"
        Me.Che_Auto.UseVisualStyleBackColor = True
        '
        'Che_Sub
        '
        Me.Che_Sub.AutoSize = True
        Me.Che_Sub.IS_NextFocus = True
        Me.Che_Sub.Location = New System.Drawing.Point(213, 170)
        Me.Che_Sub.Name = "Che_Sub"
        Me.Che_Sub.Size = New System.Drawing.Size(241, 33)
        Me.Che_Sub.TabIndex = 4
        Me.Che_Sub.Text = "ايجاد پوشه براي هر بانک اطلاعاتی"
        Me.Che_Sub.UseVisualStyleBackColor = True
        '
        'Che_Enc
        '
        Me.Che_Enc.AutoSize = True
        Me.Che_Enc.IS_NextFocus = True
        Me.Che_Enc.Location = New System.Drawing.Point(204, 17)
        Me.Che_Enc.Name = "Che_Enc"
        Me.Che_Enc.Size = New System.Drawing.Size(234, 33)
        Me.Che_Enc.TabIndex = 0
        Me.Che_Enc.Text = "رمزگذاري كردن فايلهاي پشتيبان"
        Me.Che_Enc.UseVisualStyleBackColor = True
        '
        'txtPass1
        '
        Me.txtPass1.Enabled = False
        Me.txtPass1.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtPass1.IS_NextFocus = True
        Me.txtPass1.IS_No_Clear = False
        Me.txtPass1.IS_Number = ESH.Tools.Textbox.Noe_Text.All_Char
        Me.txtPass1.IS_Validate = False
        Me.txtPass1.Location = New System.Drawing.Point(11, 93)
        Me.txtPass1.MaxLength = 100
        Me.txtPass1.Name = "txtPass1"
        Me.txtPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.txtPass1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPass1.Size = New System.Drawing.Size(155, 25)
        Me.txtPass1.TabIndex = 1
        Me.txtPass1.Text = "********"
        '
        'Che_Client
        '
        Me.Che_Client.AutoSize = True
        Me.Che_Client.IS_NextFocus = True
        Me.Che_Client.Location = New System.Drawing.Point(216, 131)
        Me.Che_Client.Name = "Che_Client"
        Me.Che_Client.Size = New System.Drawing.Size(238, 33)
        Me.Che_Client.TabIndex = 3
        Me.Che_Client.Text = "اجازه پشتيبان گيري توسط كلاينتها"
        Me.Che_Client.UseVisualStyleBackColor = True
        '
        'CmdSelect
        '
        Me.CmdSelect.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSelect.Location = New System.Drawing.Point(12, 43)
        Me.CmdSelect.Name = "CmdSelect"
        Me.CmdSelect.Size = New System.Drawing.Size(34, 30)
        Me.CmdSelect.TabIndex = 1
        Me.CmdSelect.Text = "..."
        Me.CmdSelect.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(21, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(407, 29)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "در صورت فراموشی رمز عبور اطلاعات شما غیر قابل بازیابی است"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtPass1)
        Me.GroupBox2.Controls.Add(Me.Che_Enc)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtPass2)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 209)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(446, 160)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'Frm_ST_Back_UP_Setting
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(474, 443)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CmdSelect)
        Me.Controls.Add(Me.Che_Client)
        Me.Controls.Add(Me.Che_Sub)
        Me.Controls.Add(Me.Che_Auto)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_Dir)
        Me.Name = "Frm_ST_Back_UP_Setting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "تنظيمات بانك اطلاعاتي"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPass2 As Global.ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Dir As Global.ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Che_Auto As Global.ESH.Tools.Checkbox
    Friend WithEvents Che_Sub As Global.ESH.Tools.Checkbox
    Friend WithEvents Che_Enc As Global.ESH.Tools.Checkbox
    Friend WithEvents txtPass1 As Global.ESH.Tools.Textbox
    Friend WithEvents Che_Client As Global.ESH.Tools.Checkbox
    Friend WithEvents CmdSelect As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
