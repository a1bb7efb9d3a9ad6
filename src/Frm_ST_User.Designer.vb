<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ST_User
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPass2 = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPass = New ESH.Tools.Textbox()
        Me.cmbUser = New ESH.Tools.ComboBox()
        Me.TextBox2 = New ESH.Tools.Textbox()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tab_Control = New System.Windows.Forms.TabControl()
        Me.TP_Khayer1 = New System.Windows.Forms.TabPage()
        Me.TP_Khayer2 = New System.Windows.Forms.TabPage()
        Me.TP_Madad1 = New System.Windows.Forms.TabPage()
        Me.TP_Madad2 = New System.Windows.Forms.TabPage()
        Me.TP_Andikator = New System.Windows.Forms.TabPage()
        Me.TP_Modir = New System.Windows.Forms.TabPage()
        Me.TP_SMS = New System.Windows.Forms.TabPage()
        Me.TP_User = New System.Windows.Forms.TabPage()
        Me.TP_Android = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CHB_Delete = New ESH.Tools.Checkbox()
        Me.CHB_Edit = New ESH.Tools.Checkbox()
        Me.CHB_Mobile_View = New ESH.Tools.Checkbox()
        Me.Z_Vahed = New ESH.Tools.Z_Groh()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.txtEmail = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.Tab_Control.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(9, 25)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(14, 24)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(178, 241)
        Me.Z_Pic1.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtPass2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtPass)
        Me.GroupBox2.Controls.Add(Me.cmbUser)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(198, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(522, 111)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(148, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 29)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "تكرار كلمه عبور:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPass2
        '
        Me.txtPass2.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtPass2.IS_NextFocus = True
        Me.txtPass2.IS_No_Clear = False
        Me.txtPass2.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtPass2.IS_Validate = True
        Me.txtPass2.Location = New System.Drawing.Point(6, 79)
        Me.txtPass2.MaxLength = 50
        Me.txtPass2.Name = "txtPass2"
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass2.Size = New System.Drawing.Size(136, 27)
        Me.txtPass2.TabIndex = 9
        Me.txtPass2.Value = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(440, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 29)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "كلمه عبور:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPass
        '
        Me.txtPass.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtPass.IS_NextFocus = True
        Me.txtPass.IS_No_Clear = False
        Me.txtPass.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtPass.IS_Validate = True
        Me.txtPass.Location = New System.Drawing.Point(321, 77)
        Me.txtPass.MaxLength = 50
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(117, 27)
        Me.txtPass.TabIndex = 7
        Me.txtPass.Value = ""
        '
        'cmbUser
        '
        Me.cmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUser.FormattingEnabled = True
        Me.cmbUser.IS_NextFocus = True
        Me.cmbUser.Location = New System.Drawing.Point(6, 24)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(95, 37)
        Me.cmbUser.TabIndex = 5
        Me.cmbUser.Value = -1
        '
        'TextBox2
        '
        Me.TextBox2.IS_NextFocus = True
        Me.TextBox2.IS_No_Clear = False
        Me.TextBox2.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.TextBox2.IS_Validate = True
        Me.TextBox2.Location = New System.Drawing.Point(148, 26)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(152, 36)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Value = ""
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(382, 25)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(61, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Text = "0"
        Me.txtCode.Value = CType(0, Long)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(98, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "سطح:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(306, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "نام كاربر:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(445, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "كد كاربر:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tab_Control
        '
        Me.Tab_Control.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tab_Control.Controls.Add(Me.TP_Khayer1)
        Me.Tab_Control.Controls.Add(Me.TP_Khayer2)
        Me.Tab_Control.Controls.Add(Me.TP_Madad1)
        Me.Tab_Control.Controls.Add(Me.TP_Madad2)
        Me.Tab_Control.Controls.Add(Me.TP_Andikator)
        Me.Tab_Control.Controls.Add(Me.TP_Modir)
        Me.Tab_Control.Controls.Add(Me.TP_SMS)
        Me.Tab_Control.Controls.Add(Me.TP_User)
        Me.Tab_Control.Controls.Add(Me.TP_Android)
        Me.Tab_Control.Location = New System.Drawing.Point(10, 287)
        Me.Tab_Control.Name = "Tab_Control"
        Me.Tab_Control.RightToLeftLayout = True
        Me.Tab_Control.SelectedIndex = 0
        Me.Tab_Control.Size = New System.Drawing.Size(712, 376)
        Me.Tab_Control.TabIndex = 2
        '
        'TP_Khayer1
        '
        Me.TP_Khayer1.Location = New System.Drawing.Point(4, 38)
        Me.TP_Khayer1.Name = "TP_Khayer1"
        Me.TP_Khayer1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Khayer1.Size = New System.Drawing.Size(704, 334)
        Me.TP_Khayer1.TabIndex = 2
        Me.TP_Khayer1.Text = "خیرین"
        Me.TP_Khayer1.UseVisualStyleBackColor = True
        '
        'TP_Khayer2
        '
        Me.TP_Khayer2.Location = New System.Drawing.Point(4, 38)
        Me.TP_Khayer2.Name = "TP_Khayer2"
        Me.TP_Khayer2.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Khayer2.Size = New System.Drawing.Size(704, 333)
        Me.TP_Khayer2.TabIndex = 8
        Me.TP_Khayer2.Text = "خیرین"
        Me.TP_Khayer2.UseVisualStyleBackColor = True
        '
        'TP_Madad1
        '
        Me.TP_Madad1.Location = New System.Drawing.Point(4, 38)
        Me.TP_Madad1.Name = "TP_Madad1"
        Me.TP_Madad1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Madad1.Size = New System.Drawing.Size(704, 333)
        Me.TP_Madad1.TabIndex = 6
        Me.TP_Madad1.Text = "مددکاری"
        Me.TP_Madad1.UseVisualStyleBackColor = True
        '
        'TP_Madad2
        '
        Me.TP_Madad2.Location = New System.Drawing.Point(4, 38)
        Me.TP_Madad2.Name = "TP_Madad2"
        Me.TP_Madad2.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Madad2.Size = New System.Drawing.Size(704, 333)
        Me.TP_Madad2.TabIndex = 9
        Me.TP_Madad2.Text = "مددکاری"
        Me.TP_Madad2.UseVisualStyleBackColor = True
        '
        'TP_Andikator
        '
        Me.TP_Andikator.Location = New System.Drawing.Point(4, 38)
        Me.TP_Andikator.Name = "TP_Andikator"
        Me.TP_Andikator.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Andikator.Size = New System.Drawing.Size(704, 333)
        Me.TP_Andikator.TabIndex = 7
        Me.TP_Andikator.Text = "دبیرخانه"
        Me.TP_Andikator.UseVisualStyleBackColor = True
        '
        'TP_Modir
        '
        Me.TP_Modir.Location = New System.Drawing.Point(4, 38)
        Me.TP_Modir.Name = "TP_Modir"
        Me.TP_Modir.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Modir.Size = New System.Drawing.Size(704, 333)
        Me.TP_Modir.TabIndex = 3
        Me.TP_Modir.Text = "مديريت"
        Me.TP_Modir.UseVisualStyleBackColor = True
        '
        'TP_SMS
        '
        Me.TP_SMS.Location = New System.Drawing.Point(4, 38)
        Me.TP_SMS.Name = "TP_SMS"
        Me.TP_SMS.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_SMS.Size = New System.Drawing.Size(704, 333)
        Me.TP_SMS.TabIndex = 5
        Me.TP_SMS.Text = "ارتباطات"
        Me.TP_SMS.UseVisualStyleBackColor = True
        '
        'TP_User
        '
        Me.TP_User.Location = New System.Drawing.Point(4, 38)
        Me.TP_User.Name = "TP_User"
        Me.TP_User.Size = New System.Drawing.Size(704, 333)
        Me.TP_User.TabIndex = 4
        Me.TP_User.Text = "اختيارات"
        Me.TP_User.UseVisualStyleBackColor = True
        '
        'TP_Android
        '
        Me.TP_Android.Location = New System.Drawing.Point(4, 38)
        Me.TP_Android.Name = "TP_Android"
        Me.TP_Android.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Android.Size = New System.Drawing.Size(704, 333)
        Me.TP_Android.TabIndex = 10
        Me.TP_Android.Text = "اندروید"
        Me.TP_Android.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 654)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(707, 73)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(135, 25)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(453, 37)
        Me.Z_User_Combo1.TabIndex = 7
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(593, 25)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CHB_Delete)
        Me.GroupBox3.Controls.Add(Me.CHB_Edit)
        Me.GroupBox3.Controls.Add(Me.CHB_Mobile_View)
        Me.GroupBox3.Controls.Add(Me.Z_Vahed)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Controls.Add(Me.txtEmail)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtMobile)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(198, 118)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(522, 163)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'CHB_Delete
        '
        Me.CHB_Delete.AutoSize = True
        Me.CHB_Delete.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Delete.IS_NextFocus = True
        Me.CHB_Delete.Location = New System.Drawing.Point(6, 110)
        Me.CHB_Delete.Name = "CHB_Delete"
        Me.CHB_Delete.Size = New System.Drawing.Size(217, 33)
        Me.CHB_Delete.TabIndex = 8
        Me.CHB_Delete.Text = "فقط امکان حذف اطلاعات خود"
        Me.CHB_Delete.UseVisualStyleBackColor = False
        '
        'CHB_Edit
        '
        Me.CHB_Edit.AutoSize = True
        Me.CHB_Edit.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Edit.IS_NextFocus = True
        Me.CHB_Edit.Location = New System.Drawing.Point(294, 110)
        Me.CHB_Edit.Name = "CHB_Edit"
        Me.CHB_Edit.Size = New System.Drawing.Size(218, 33)
        Me.CHB_Edit.TabIndex = 7
        Me.CHB_Edit.Text = "فقط امکان اصلاح اطلاعات خود"
        Me.CHB_Edit.UseVisualStyleBackColor = False
        '
        'CHB_Mobile_View
        '
        Me.CHB_Mobile_View.AutoSize = True
        Me.CHB_Mobile_View.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mobile_View.IS_NextFocus = True
        Me.CHB_Mobile_View.Location = New System.Drawing.Point(289, 136)
        Me.CHB_Mobile_View.Name = "CHB_Mobile_View"
        Me.CHB_Mobile_View.Size = New System.Drawing.Size(223, 33)
        Me.CHB_Mobile_View.TabIndex = 7
        Me.CHB_Mobile_View.Text = "مشاهده اطلاعات تماس خیرین"
        Me.CHB_Mobile_View.UseVisualStyleBackColor = False
        '
        'Z_Vahed
        '
        Me.Z_Vahed.BackColor = System.Drawing.Color.Transparent
        Me.Z_Vahed.Caption = "واحد:"
        Me.Z_Vahed.Caption_Visible = True
        Me.Z_Vahed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Vahed.Get_Funtcion = ""
        Me.Z_Vahed.ID = ""
        Me.Z_Vahed.IS_NextFocus = True
        Me.Z_Vahed.Location = New System.Drawing.Point(231, 68)
        Me.Z_Vahed.Name = "Z_Vahed"
        Me.Z_Vahed.Noe_List = ESH.Tools.Z_Groh.List_Type.General
        Me.Z_Vahed.Size = New System.Drawing.Size(285, 36)
        Me.Z_Vahed.TabIndex = 3
        Me.Z_Vahed.Value = ""
        Me.Z_Vahed.zCode_C_GH = "Code_K_GH"
        Me.Z_Vahed.zName_Table = "S_Vahed"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(239, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "داخلي:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_No_Clear = False
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(193, 25)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(42, 36)
        Me.txtTel.TabIndex = 1
        Me.txtTel.Text = "0"
        Me.txtTel.Value = CType(0, Long)
        '
        'txtEmail
        '
        Me.txtEmail.IS_NextFocus = True
        Me.txtEmail.IS_No_Clear = False
        Me.txtEmail.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtEmail.IS_Validate = False
        Me.txtEmail.Location = New System.Drawing.Point(6, 68)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmail.Size = New System.Drawing.Size(177, 36)
        Me.txtEmail.TabIndex = 4
        Me.txtEmail.Value = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(134, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 29)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_No_Clear = False
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(6, 25)
        Me.txtMobile.MaxLength = 12
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(122, 36)
        Me.txtMobile.TabIndex = 2
        Me.txtMobile.Text = "0"
        Me.txtMobile.Value = CType(0, Long)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(442, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 29)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "تاريخ تولد:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(295, 25)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(142, 36)
        Me.Z_Date1.TabIndex = 0
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(181, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 29)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "ايميل:"
        '
        'Frm_ST_User
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(731, 734)
        Me.Controls.Add(Me.Z_Pic1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Tab_Control)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.Renbeno.My.MySettings.Default, "Form_BackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Name = "Frm_ST_User"
        Me.Text = "تعريف كاربران"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Tab_Control.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox2 As ESH.Tools.Textbox
    Friend WithEvents cmbUser As ESH.Tools.ComboBox
    Friend WithEvents txtPass As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPass2 As ESH.Tools.Textbox
    Friend WithEvents TP_User As System.Windows.Forms.TabPage
    Friend WithEvents TP_Modir As System.Windows.Forms.TabPage
    Friend WithEvents TP_Khayer1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Control As System.Windows.Forms.TabControl
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TP_Madad1 As System.Windows.Forms.TabPage
    Friend WithEvents TP_Andikator As System.Windows.Forms.TabPage
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Pic1 As ESH.Tools.Z_Pic
    Friend WithEvents Z_Vahed As ESH.Tools.Z_Groh
    Friend WithEvents TP_Khayer2 As System.Windows.Forms.TabPage
    Friend WithEvents TP_Madad2 As System.Windows.Forms.TabPage
    Friend WithEvents CHB_Delete As ESH.Tools.Checkbox
    Friend WithEvents CHB_Edit As ESH.Tools.Checkbox
    Friend WithEvents CHB_Mobile_View As ESH.Tools.Checkbox
    Friend WithEvents TP_SMS As System.Windows.Forms.TabPage
    Friend WithEvents TP_Android As System.Windows.Forms.TabPage
End Class
