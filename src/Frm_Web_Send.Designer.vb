<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Web_Send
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
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPass = New ESH.Tools.Textbox()
        Me.lblRenbeno = New System.Windows.Forms.Label()
        Me.GRD_Madad = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CMB_Find = New System.Windows.Forms.ComboBox()
        Me.txtFind = New ESH.Tools.Textbox()
        Me.CHB_All_City = New ESH.Tools.Checkbox()
        Me.CmdFind = New System.Windows.Forms.Button()
        Me.CmdBlack = New System.Windows.Forms.Button()
        Me.GRD_Answer = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdSend = New System.Windows.Forms.Button()
        Me.CmdMessage = New System.Windows.Forms.Button()
        Me.CmdAll = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GRD_Madad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRD_Answer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtUrl)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtPass)
        Me.GroupBox2.Controls.Add(Me.lblRenbeno)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox2.Size = New System.Drawing.Size(876, 100)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "سامانه ملی مددجویان"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(740, 30)
        Me.Label1.Text = "آدرس سامانه:"
        Me.Label1.Name = "Label1"
        '
        'txtUrl
        '
        Me.txtUrl.IS_NextFocus = True
        Me.txtUrl.Location = New System.Drawing.Point(16, 27)
        Me.txtUrl.MaxLength = 500
        Me.txtUrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUrl.Size = New System.Drawing.Size(710, 29)
        Me.txtUrl.TabIndex = 0
        Me.txtUrl.Name = "txtUrl"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(760, 65)
        Me.Label2.Text = "کد کاربری:"
        Me.Label2.Name = "Label2"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.IS_Number
        Me.txtCode.Location = New System.Drawing.Point(636, 62)
        Me.txtCode.Size = New System.Drawing.Size(120, 29)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Name = "txtCode"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(540, 65)
        Me.Label3.Text = "رمز عبور:"
        Me.Label3.Name = "Label3"
        '
        'txtPass
        '
        Me.txtPass.IS_NextFocus = True
        Me.txtPass.Location = New System.Drawing.Point(380, 62)
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPass.Size = New System.Drawing.Size(150, 29)
        Me.txtPass.TabIndex = 2
        Me.txtPass.Name = "txtPass"
        '
        'lblRenbeno
        '
        Me.lblRenbeno.Location = New System.Drawing.Point(16, 65)
        Me.lblRenbeno.Size = New System.Drawing.Size(355, 25)
        Me.lblRenbeno.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblRenbeno.Name = "lblRenbeno"
        '
        'GRD_Madad
        '
        Me.GRD_Madad.AllowUserToAddRows = False
        Me.GRD_Madad.AllowUserToDeleteRows = False
        Me.GRD_Madad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRD_Madad.Location = New System.Drawing.Point(12, 114)
        Me.GRD_Madad.Size = New System.Drawing.Size(876, 210)
        Me.GRD_Madad.TabIndex = 1
        Me.GRD_Madad.Name = "GRD_Madad"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CMB_Find)
        Me.GroupBox3.Controls.Add(Me.txtFind)
        Me.GroupBox3.Controls.Add(Me.CHB_All_City)
        Me.GroupBox3.Controls.Add(Me.CmdFind)
        Me.GroupBox3.Controls.Add(Me.CmdBlack)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 328)
        Me.GroupBox3.Size = New System.Drawing.Size(876, 60)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Name = "GroupBox3"
        '
        'CMB_Find
        '
        Me.CMB_Find.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Find.Items.AddRange(New Object() {"نام و نام خانوادگی", "کد ملی", "شماره سریال"})
        Me.CMB_Find.Location = New System.Drawing.Point(680, 20)
        Me.CMB_Find.Size = New System.Drawing.Size(180, 29)
        Me.CMB_Find.TabIndex = 0
        Me.CMB_Find.Name = "CMB_Find"
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(480, 20)
        Me.txtFind.Size = New System.Drawing.Size(190, 29)
        Me.txtFind.TabIndex = 1
        Me.txtFind.Name = "txtFind"
        '
        'CHB_All_City
        '
        Me.CHB_All_City.AutoSize = True
        Me.CHB_All_City.Location = New System.Drawing.Point(370, 22)
        Me.CHB_All_City.TabIndex = 2
        Me.CHB_All_City.Text = "همه شهرها"
        Me.CHB_All_City.Name = "CHB_All_City"
        '
        'CmdFind
        '
        Me.CmdFind.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdFind.Location = New System.Drawing.Point(200, 17)
        Me.CmdFind.Size = New System.Drawing.Size(150, 35)
        Me.CmdFind.TabIndex = 3
        Me.CmdFind.Text = "جستجو در سامانه"
        Me.CmdFind.UseVisualStyleBackColor = False
        Me.CmdFind.Name = "CmdFind"
        '
        'CmdBlack
        '
        Me.CmdBlack.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdBlack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdBlack.Location = New System.Drawing.Point(16, 17)
        Me.CmdBlack.Size = New System.Drawing.Size(176, 35)
        Me.CmdBlack.TabIndex = 4
        Me.CmdBlack.Text = "لیست سیاه سامانه"
        Me.CmdBlack.UseVisualStyleBackColor = False
        Me.CmdBlack.Name = "CmdBlack"
        '
        'GRD_Answer
        '
        Me.GRD_Answer.AllowUserToAddRows = False
        Me.GRD_Answer.AllowUserToDeleteRows = False
        Me.GRD_Answer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRD_Answer.Location = New System.Drawing.Point(12, 394)
        Me.GRD_Answer.ReadOnly = True
        Me.GRD_Answer.Size = New System.Drawing.Size(876, 180)
        Me.GRD_Answer.TabIndex = 3
        Me.GRD_Answer.Name = "GRD_Answer"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdSend)
        Me.GroupBox1.Controls.Add(Me.CmdMessage)
        Me.GroupBox1.Controls.Add(Me.CmdAll)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 578)
        Me.GroupBox1.Size = New System.Drawing.Size(876, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Name = "GroupBox1"
        '
        'CmdSend
        '
        Me.CmdSend.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSend.Location = New System.Drawing.Point(696, 24)
        Me.CmdSend.Size = New System.Drawing.Size(170, 35)
        Me.CmdSend.TabIndex = 0
        Me.CmdSend.Text = "ارسال به سامانه"
        Me.CmdSend.UseVisualStyleBackColor = False
        Me.CmdSend.Name = "CmdSend"
        '
        'CmdMessage
        '
        Me.CmdMessage.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdMessage.Location = New System.Drawing.Point(536, 24)
        Me.CmdMessage.Size = New System.Drawing.Size(150, 35)
        Me.CmdMessage.TabIndex = 1
        Me.CmdMessage.Text = "دریافت پاسخها"
        Me.CmdMessage.UseVisualStyleBackColor = False
        Me.CmdMessage.Name = "CmdMessage"
        '
        'CmdAll
        '
        Me.CmdAll.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAll.Location = New System.Drawing.Point(386, 24)
        Me.CmdAll.Size = New System.Drawing.Size(140, 35)
        Me.CmdAll.TabIndex = 2
        Me.CmdAll.Text = "انتخاب همه"
        Me.CmdAll.UseVisualStyleBackColor = False
        Me.CmdAll.Name = "CmdAll"
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(6, 24)
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 3
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        Me.CmdExit.Name = "CmdExit"
        '
        'Frm_Web_Send
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(900, 655)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GRD_Madad)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GRD_Answer)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Web_Send"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ارسال به سامانه ملی مددجویان"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GRD_Madad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRD_Answer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUrl As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPass As ESH.Tools.Textbox
    Friend WithEvents lblRenbeno As System.Windows.Forms.Label
    Friend WithEvents GRD_Madad As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CMB_Find As System.Windows.Forms.ComboBox
    Friend WithEvents txtFind As ESH.Tools.Textbox
    Friend WithEvents CHB_All_City As ESH.Tools.Checkbox
    Friend WithEvents CmdFind As System.Windows.Forms.Button
    Friend WithEvents CmdBlack As System.Windows.Forms.Button
    Friend WithEvents GRD_Answer As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdSend As System.Windows.Forms.Button
    Friend WithEvents CmdMessage As System.Windows.Forms.Button
    Friend WithEvents CmdAll As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
End Class
