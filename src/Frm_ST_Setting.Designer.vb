<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ST_Setting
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
        Me.txtadd = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Z_Dore = New Z_SH()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.txtmatn = New ESH.Tools.Textbox()
        Me.txtname = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CHB_Dore = New ESH.Tools.Checkbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Voip_Code = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Voip_City = New ESH.Tools.Textbox()
        Me.Voip_password = New ESH.Tools.Textbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Voip_username = New ESH.Tools.Textbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Voip_port = New ESH.Tools.Textbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Voip_hostname = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CHB_Ghabz_K_Naghd = New ESH.Tools.Checkbox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.IS_Log_New_Save = New ESH.Tools.Checkbox()
        Me.CHB_Ghabz_K_Havale = New ESH.Tools.Checkbox()
        Me.CHB_Ghabz_K_Khadamat = New ESH.Tools.Checkbox()
        Me.CHB_Sandogh_SS = New ESH.Tools.Checkbox()
        Me.CHB_Web_Send = New ESH.Tools.Checkbox()
        Me.GRP_Web_Send = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TXT_Web_Code = New ESH.Tools.Textbox()
        Me.TXT_Web_Pass = New ESH.Tools.Textbox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CMB_Finger = New ESH.Tools.ComboBox()
        Me.IS_Naghd_GS = New ESH.Tools.Checkbox()
        Me.CHB_Melli = New ESH.Tools.Checkbox()
        Me.CHB_Wait = New ESH.Tools.Checkbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_Riali = New ESH.Tools.Textbox()
        Me.CHB_Date_Riali = New ESH.Tools.Checkbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CMB_Takhlie = New ESH.Tools.ComboBox()
        Me.CHB_Bank_Meli_SH = New ESH.Tools.Checkbox()
        Me.CHB_Bank_Melat_SH = New ESH.Tools.Checkbox()
        Me.CHB_Bank_Saderat_SH = New ESH.Tools.Checkbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GRP_Web_Send.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        'CmdExit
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
        'ToltHelp
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        'CmdSave
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(602, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي ب" & _
                "انك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        'GroupBox1
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 447)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(709, 68)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        'txtadd
        Me.txtadd.IS_NextFocus = True
        Me.txtadd.IS_No_Clear = False
        Me.txtadd.IS_Number = ESH.Tools.Textbox.Noe_Text.Machin
        Me.txtadd.IS_Validate = False
        Me.txtadd.Location = New System.Drawing.Point(287, 139)
        Me.txtadd.MaxLength = 200
        Me.txtadd.Multiline = True
        Me.txtadd.Name = "txtadd"
        Me.txtadd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtadd.Size = New System.Drawing.Size(396, 131)
        Me.txtadd.TabIndex = 65
        Me.txtadd.Value = ""
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(627, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 29)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "آدرس:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ToolTip1
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 1000
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        'Z_Dore
        Me.Z_Dore.BackColor = System.Drawing.Color.Transparent
        Me.Z_Dore.Caption = "دوره مالی:"
        Me.Z_Dore.Enabled = False
        Me.Z_Dore.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Dore.ID = "0"
        Me.Z_Dore.IS_NextFocus = True
        Me.Z_Dore.IS_Shobe_Filter = False
        Me.Z_Dore.IS_Sub_Data = False
        Me.Z_Dore.Kala_NoeCode = 0
        Me.Z_Dore.Location = New System.Drawing.Point(10, 143)
        Me.Z_Dore.Name = "Z_Dore"
        Me.Z_Dore.Name_Code = "Code_Dore"
        Me.Z_Dore.Name_Name = "Name_Dore"
        Me.Z_Dore.Name_Table = "A_T_Dore"
        Me.Z_Dore.Noe_Form = Z_SH.Noe_SMA.S_Dore
        Me.Z_Dore.NoeCode = 0
        Me.Z_Dore.Size = New System.Drawing.Size(416, 36)
        Me.Z_Dore.SQL = Nothing
        Me.Z_Dore.SQL_Shobe = Nothing
        Me.Z_Dore.TabIndex = 68
        Me.Z_Dore.Value = CType(0, Long)
        'Z_Pic1
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(15, 108)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = False
        Me.Z_Pic1.Size = New System.Drawing.Size(258, 162)
        Me.Z_Pic1.TabIndex = 67
        'txtmatn
        Me.txtmatn.IS_NextFocus = True
        Me.txtmatn.IS_No_Clear = False
        Me.txtmatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Machin
        Me.txtmatn.IS_Validate = False
        Me.txtmatn.Location = New System.Drawing.Point(15, 68)
        Me.txtmatn.MaxLength = 100
        Me.txtmatn.Name = "txtmatn"
        Me.txtmatn.Size = New System.Drawing.Size(589, 36)
        Me.txtmatn.TabIndex = 61
        Me.txtmatn.Value = ""
        'txtname
        Me.txtname.BackColor = System.Drawing.Color.White
        Me.txtname.IS_NextFocus = True
        Me.txtname.IS_No_Clear = False
        Me.txtname.IS_Number = ESH.Tools.Textbox.Noe_Text.Machin
        Me.txtname.IS_Validate = True
        Me.txtname.Location = New System.Drawing.Point(15, 15)
        Me.txtname.MaxLength = 50
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(516, 36)
        Me.txtname.TabIndex = 60
        Me.txtname.Value = ""
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(278, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 29)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "آرم شركت"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(611, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 29)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "توضيحات:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(545, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 29)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "نام شركت/موسسه:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'CHB_Dore
        Me.CHB_Dore.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Dore.Checked = True
        Me.CHB_Dore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Dore.IS_NextFocus = True
        Me.CHB_Dore.Location = New System.Drawing.Point(424, 147)
        Me.CHB_Dore.Name = "CHB_Dore"
        Me.CHB_Dore.Size = New System.Drawing.Size(266, 27)
        Me.CHB_Dore.TabIndex = 69
        Me.CHB_Dore.Text = "استفاده از حسابداری سررسید اشاره:"
        Me.CHB_Dore.UseVisualStyleBackColor = False
        'GroupBox2
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Voip_Code)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Voip_City)
        Me.GroupBox2.Controls.Add(Me.Voip_password)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Voip_username)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Voip_port)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Voip_hostname)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 273)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(680, 105)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "VOIP"
        'Voip_Code
        Me.Voip_Code.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Voip_Code.IS_NextFocus = True
        Me.Voip_Code.IS_No_Clear = False
        Me.Voip_Code.IS_Number = ESH.Tools.Textbox.Noe_Text.Double_Mosbat
        Me.Voip_Code.IS_Validate = False
        Me.Voip_Code.Location = New System.Drawing.Point(243, 68)
        Me.Voip_Code.MaxLength = 50
        Me.Voip_Code.Name = "Voip_Code"
        Me.Voip_Code.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Voip_Code.Size = New System.Drawing.Size(43, 26)
        Me.Voip_Code.TabIndex = 90
        Me.Voip_Code.Value = ""
        'Label9
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("B Traffic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(201, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(36, 18)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Prefix:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Voip_City
        Me.Voip_City.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Voip_City.IS_NextFocus = True
        Me.Voip_City.IS_No_Clear = False
        Me.Voip_City.IS_Number = ESH.Tools.Textbox.Noe_Text.Double_Mosbat
        Me.Voip_City.IS_Validate = False
        Me.Voip_City.Location = New System.Drawing.Point(55, 68)
        Me.Voip_City.MaxLength = 50
        Me.Voip_City.Name = "Voip_City"
        Me.Voip_City.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Voip_City.Size = New System.Drawing.Size(64, 26)
        Me.Voip_City.TabIndex = 88
        Me.Voip_City.Value = ""
        'Voip_password
        Me.Voip_password.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Voip_password.IS_NextFocus = True
        Me.Voip_password.IS_No_Clear = False
        Me.Voip_password.IS_Number = ESH.Tools.Textbox.Noe_Text.Machin
        Me.Voip_password.IS_Validate = False
        Me.Voip_password.Location = New System.Drawing.Point(532, 29)
        Me.Voip_password.MaxLength = 50
        Me.Voip_password.Name = "Voip_password"
        Me.Voip_password.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Voip_password.Size = New System.Drawing.Size(112, 26)
        Me.Voip_password.TabIndex = 3
        Me.Voip_password.UseSystemPasswordChar = True
        Me.Voip_password.Value = ""
        'Label14
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("B Traffic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(497, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(33, 18)
        Me.Label14.TabIndex = 86
        Me.Label14.Text = "Pass:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Voip_username
        Me.Voip_username.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Voip_username.IS_NextFocus = True
        Me.Voip_username.IS_No_Clear = False
        Me.Voip_username.IS_Number = ESH.Tools.Textbox.Noe_Text.Machin
        Me.Voip_username.IS_Validate = False
        Me.Voip_username.Location = New System.Drawing.Point(377, 29)
        Me.Voip_username.MaxLength = 50
        Me.Voip_username.Name = "Voip_username"
        Me.Voip_username.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Voip_username.Size = New System.Drawing.Size(107, 26)
        Me.Voip_username.TabIndex = 2
        Me.Voip_username.Value = ""
        'Label13
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("B Traffic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(311, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(63, 18)
        Me.Label13.TabIndex = 84
        Me.Label13.Text = "User Name:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Voip_port
        Me.Voip_port.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Voip_port.IS_NextFocus = True
        Me.Voip_port.IS_No_Clear = False
        Me.Voip_port.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.Voip_port.IS_Validate = False
        Me.Voip_port.Location = New System.Drawing.Point(243, 29)
        Me.Voip_port.MaxLength = 50
        Me.Voip_port.Name = "Voip_port"
        Me.Voip_port.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Voip_port.Size = New System.Drawing.Size(43, 26)
        Me.Voip_port.TabIndex = 1
        Me.Voip_port.Text = "0"
        Me.Voip_port.Value = CType(0, Long)
        'Label12
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("B Traffic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(211, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(29, 18)
        Me.Label12.TabIndex = 82
        Me.Label12.Text = "Port:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Voip_hostname
        Me.Voip_hostname.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Voip_hostname.IS_NextFocus = True
        Me.Voip_hostname.IS_No_Clear = False
        Me.Voip_hostname.IS_Number = ESH.Tools.Textbox.Noe_Text.Machin
        Me.Voip_hostname.IS_Validate = False
        Me.Voip_hostname.Location = New System.Drawing.Point(55, 29)
        Me.Voip_hostname.MaxLength = 50
        Me.Voip_hostname.Name = "Voip_hostname"
        Me.Voip_hostname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Voip_hostname.Size = New System.Drawing.Size(119, 26)
        Me.Voip_hostname.TabIndex = 0
        Me.Voip_hostname.Value = ""
        'Label1
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("B Traffic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(41, 18)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "Server:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label8
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("B Traffic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(50, 18)
        Me.Label8.TabIndex = 87
        Me.Label8.Text = "ZipCode:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'CHB_Ghabz_K_Naghd
        Me.CHB_Ghabz_K_Naghd.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ghabz_K_Naghd.Checked = True
        Me.CHB_Ghabz_K_Naghd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Ghabz_K_Naghd.IS_NextFocus = True
        Me.CHB_Ghabz_K_Naghd.Location = New System.Drawing.Point(366, 21)
        Me.CHB_Ghabz_K_Naghd.Name = "CHB_Ghabz_K_Naghd"
        Me.CHB_Ghabz_K_Naghd.Size = New System.Drawing.Size(324, 27)
        Me.CHB_Ghabz_K_Naghd.TabIndex = 71
        Me.CHB_Ghabz_K_Naghd.Text = "اجباری بودن قبوض چاپی در کمک نقدی خیرین"
        Me.CHB_Ghabz_K_Naghd.UseVisualStyleBackColor = False
        'TabControl1
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(13, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(709, 435)
        Me.TabControl1.TabIndex = 72
        'TabPage1
        Me.TabPage1.Controls.Add(Me.txtname)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtadd)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtmatn)
        Me.TabPage1.Controls.Add(Me.Z_Pic1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(701, 393)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "مشخصات"
        Me.TabPage1.UseVisualStyleBackColor = True
        'TabPage2
        Me.TabPage2.Controls.Add(Me.IS_Log_New_Save)
        Me.TabPage2.Controls.Add(Me.CHB_Ghabz_K_Havale)
        Me.TabPage2.Controls.Add(Me.CHB_Ghabz_K_Khadamat)
        Me.TabPage2.Controls.Add(Me.CHB_Sandogh_SS)
        Me.TabPage2.Controls.Add(Me.CHB_Web_Send)
        Me.TabPage2.Controls.Add(Me.Z_Dore)
        Me.TabPage2.Controls.Add(Me.CHB_Dore)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.CHB_Ghabz_K_Naghd)
        Me.TabPage2.Controls.Add(Me.GRP_Web_Send)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(701, 393)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ارتباطات"
        Me.TabPage2.UseVisualStyleBackColor = True
        'IS_Log_New_Save
        Me.IS_Log_New_Save.BackColor = System.Drawing.Color.Transparent
        Me.IS_Log_New_Save.IS_NextFocus = True
        Me.IS_Log_New_Save.Location = New System.Drawing.Point(15, 61)
        Me.IS_Log_New_Save.Name = "IS_Log_New_Save"
        Me.IS_Log_New_Save.Size = New System.Drawing.Size(319, 27)
        Me.IS_Log_New_Save.TabIndex = 77
        Me.IS_Log_New_Save.Text = "ذخیره گزارش عملیات جدید و اصلاح هر کاربر"
        Me.IS_Log_New_Save.UseVisualStyleBackColor = False
        'CHB_Ghabz_K_Havale
        Me.CHB_Ghabz_K_Havale.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ghabz_K_Havale.Checked = True
        Me.CHB_Ghabz_K_Havale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Ghabz_K_Havale.IS_NextFocus = True
        Me.CHB_Ghabz_K_Havale.Location = New System.Drawing.Point(346, 61)
        Me.CHB_Ghabz_K_Havale.Name = "CHB_Ghabz_K_Havale"
        Me.CHB_Ghabz_K_Havale.Size = New System.Drawing.Size(344, 27)
        Me.CHB_Ghabz_K_Havale.TabIndex = 76
        Me.CHB_Ghabz_K_Havale.Text = "اجباری بودن قبوض چاپی در کمک غیر نقدی خیرین"
        Me.CHB_Ghabz_K_Havale.UseVisualStyleBackColor = False
        'CHB_Ghabz_K_Khadamat
        Me.CHB_Ghabz_K_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ghabz_K_Khadamat.Checked = True
        Me.CHB_Ghabz_K_Khadamat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Ghabz_K_Khadamat.IS_NextFocus = True
        Me.CHB_Ghabz_K_Khadamat.Location = New System.Drawing.Point(10, 21)
        Me.CHB_Ghabz_K_Khadamat.Name = "CHB_Ghabz_K_Khadamat"
        Me.CHB_Ghabz_K_Khadamat.Size = New System.Drawing.Size(324, 27)
        Me.CHB_Ghabz_K_Khadamat.TabIndex = 75
        Me.CHB_Ghabz_K_Khadamat.Text = "اجباری بودن قبوض چاپی در خدمات به خیرین"
        Me.CHB_Ghabz_K_Khadamat.UseVisualStyleBackColor = False
        'CHB_Sandogh_SS
        Me.CHB_Sandogh_SS.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sandogh_SS.IS_NextFocus = True
        Me.CHB_Sandogh_SS.Location = New System.Drawing.Point(487, 101)
        Me.CHB_Sandogh_SS.Name = "CHB_Sandogh_SS"
        Me.CHB_Sandogh_SS.Size = New System.Drawing.Size(203, 27)
        Me.CHB_Sandogh_SS.TabIndex = 74
        Me.CHB_Sandogh_SS.Text = "چک کردن سریال صندوق"
        Me.CHB_Sandogh_SS.UseVisualStyleBackColor = False
        'CHB_Web_Send
        Me.CHB_Web_Send.AutoSize = True
        Me.CHB_Web_Send.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Web_Send.IS_NextFocus = True
        Me.CHB_Web_Send.Location = New System.Drawing.Point(513, 185)
        Me.CHB_Web_Send.Name = "CHB_Web_Send"
        Me.CHB_Web_Send.Size = New System.Drawing.Size(168, 33)
        Me.CHB_Web_Send.TabIndex = 72
        Me.CHB_Web_Send.Text = "سامانه ملی مددجویان"
        Me.CHB_Web_Send.UseVisualStyleBackColor = False
        'GRP_Web_Send
        Me.GRP_Web_Send.Controls.Add(Me.Label6)
        Me.GRP_Web_Send.Controls.Add(Me.Label7)
        Me.GRP_Web_Send.Controls.Add(Me.TXT_Web_Code)
        Me.GRP_Web_Send.Controls.Add(Me.TXT_Web_Pass)
        Me.GRP_Web_Send.Enabled = False
        Me.GRP_Web_Send.Location = New System.Drawing.Point(10, 186)
        Me.GRP_Web_Send.Name = "GRP_Web_Send"
        Me.GRP_Web_Send.Size = New System.Drawing.Size(680, 81)
        Me.GRP_Web_Send.TabIndex = 73
        Me.GRP_Web_Send.TabStop = False
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(303, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 29)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "رمز عبور سامانه:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(545, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 29)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "کد کاربری سامانه:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TXT_Web_Code
        Me.TXT_Web_Code.IS_NextFocus = True
        Me.TXT_Web_Code.IS_No_Clear = False
        Me.TXT_Web_Code.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.TXT_Web_Code.IS_Validate = True
        Me.TXT_Web_Code.Location = New System.Drawing.Point(436, 32)
        Me.TXT_Web_Code.MaxLength = 4
        Me.TXT_Web_Code.Name = "TXT_Web_Code"
        Me.TXT_Web_Code.Size = New System.Drawing.Size(103, 36)
        Me.TXT_Web_Code.TabIndex = 6
        Me.TXT_Web_Code.Text = "0"
        Me.TXT_Web_Code.Value = CType(0, Long)
        'TXT_Web_Pass
        Me.TXT_Web_Pass.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TXT_Web_Pass.IS_NextFocus = True
        Me.TXT_Web_Pass.IS_No_Clear = False
        Me.TXT_Web_Pass.IS_Number = ESH.Tools.Textbox.Noe_Text.Machin
        Me.TXT_Web_Pass.IS_Validate = False
        Me.TXT_Web_Pass.Location = New System.Drawing.Point(127, 33)
        Me.TXT_Web_Pass.MaxLength = 50
        Me.TXT_Web_Pass.Name = "TXT_Web_Pass"
        Me.TXT_Web_Pass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_Web_Pass.Size = New System.Drawing.Size(170, 35)
        Me.TXT_Web_Pass.TabIndex = 4
        Me.TXT_Web_Pass.UseSystemPasswordChar = True
        Me.TXT_Web_Pass.Value = ""
        'TabPage3
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.CMB_Finger)
        Me.TabPage3.Controls.Add(Me.IS_Naghd_GS)
        Me.TabPage3.Controls.Add(Me.CHB_Melli)
        Me.TabPage3.Controls.Add(Me.CHB_Wait)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.txt_Riali)
        Me.TabPage3.Controls.Add(Me.CHB_Date_Riali)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.CMB_Takhlie)
        Me.TabPage3.Controls.Add(Me.CHB_Bank_Meli_SH)
        Me.TabPage3.Controls.Add(Me.CHB_Bank_Melat_SH)
        Me.TabPage3.Controls.Add(Me.CHB_Bank_Saderat_SH)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(701, 393)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "سایر"
        Me.TabPage3.UseVisualStyleBackColor = True
        'CMB_Finger
        Me.CMB_Finger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Finger.FormattingEnabled = True
        Me.CMB_Finger.IS_NextFocus = True
        Me.CMB_Finger.Items.AddRange(New Object() {"1 - غیر فعال", "2 - UNIONCOMM", "3 - SUPERMA"})
        Me.CMB_Finger.Location = New System.Drawing.Point(22, 117)
        Me.CMB_Finger.Name = "CMB_Finger"
        Me.CMB_Finger.Size = New System.Drawing.Size(179, 37)
        Me.CMB_Finger.TabIndex = 339
        Me.CMB_Finger.Value = -1
        'IS_Naghd_GS
        Me.IS_Naghd_GS.BackColor = System.Drawing.Color.Transparent
        Me.IS_Naghd_GS.Checked = True
        Me.IS_Naghd_GS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IS_Naghd_GS.IS_NextFocus = True
        Me.IS_Naghd_GS.Location = New System.Drawing.Point(409, 166)
        Me.IS_Naghd_GS.Name = "IS_Naghd_GS"
        Me.IS_Naghd_GS.Size = New System.Drawing.Size(270, 27)
        Me.IS_Naghd_GS.TabIndex = 338
        Me.IS_Naghd_GS.Text = "ثبت مستمری فقط به سرپرست"
        Me.IS_Naghd_GS.UseVisualStyleBackColor = False
        'CHB_Melli
        Me.CHB_Melli.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Melli.IS_NextFocus = True
        Me.CHB_Melli.Location = New System.Drawing.Point(37, 30)
        Me.CHB_Melli.Name = "CHB_Melli"
        Me.CHB_Melli.Size = New System.Drawing.Size(270, 27)
        Me.CHB_Melli.TabIndex = 337
        Me.CHB_Melli.Text = "اجباری بودن تشخیص کد ملی"
        Me.CHB_Melli.UseVisualStyleBackColor = False
        'CHB_Wait
        Me.CHB_Wait.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Wait.IS_NextFocus = True
        Me.CHB_Wait.Location = New System.Drawing.Point(37, 75)
        Me.CHB_Wait.Name = "CHB_Wait"
        Me.CHB_Wait.Size = New System.Drawing.Size(270, 27)
        Me.CHB_Wait.TabIndex = 335
        Me.CHB_Wait.Text = "فعال بودن ""لطفا چند لحظه صبر كنيد"""
        Me.CHB_Wait.UseVisualStyleBackColor = False
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(268, 305)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 29)
        Me.Label11.TabIndex = 334
        Me.Label11.Text = "روز"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txt_Riali
        Me.txt_Riali.IS_NextFocus = True
        Me.txt_Riali.IS_No_Clear = False
        Me.txt_Riali.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txt_Riali.IS_Validate = True
        Me.txt_Riali.Location = New System.Drawing.Point(307, 302)
        Me.txt_Riali.MaxLength = 2
        Me.txt_Riali.Name = "txt_Riali"
        Me.txt_Riali.Size = New System.Drawing.Size(103, 36)
        Me.txt_Riali.TabIndex = 333
        Me.txt_Riali.Text = "0"
        Me.txt_Riali.Value = CType(0, Long)
        'CHB_Date_Riali
        Me.CHB_Date_Riali.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date_Riali.Checked = True
        Me.CHB_Date_Riali.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Date_Riali.IS_NextFocus = True
        Me.CHB_Date_Riali.Location = New System.Drawing.Point(416, 307)
        Me.CHB_Date_Riali.Name = "CHB_Date_Riali"
        Me.CHB_Date_Riali.Size = New System.Drawing.Size(263, 27)
        Me.CHB_Date_Riali.TabIndex = 332
        Me.CHB_Date_Riali.Text = "اجازه ذخیره اطلاعات تا چند روز قبل"
        Me.CHB_Date_Riali.UseVisualStyleBackColor = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(416, 250)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(268, 29)
        Me.Label10.TabIndex = 329
        Me.Label10.Text = "شماره گذاری سریال صندوق هنگام تخلیه:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CMB_Takhlie
        Me.CMB_Takhlie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Takhlie.FormattingEnabled = True
        Me.CMB_Takhlie.IS_NextFocus = True
        Me.CMB_Takhlie.Items.AddRange(New Object() {"1 - شماره گذاری خودکار", "2 - شماره گذاری دستی", "3 - بدون تغییر"})
        Me.CMB_Takhlie.Location = New System.Drawing.Point(231, 246)
        Me.CMB_Takhlie.Name = "CMB_Takhlie"
        Me.CMB_Takhlie.Size = New System.Drawing.Size(179, 37)
        Me.CMB_Takhlie.TabIndex = 327
        Me.CMB_Takhlie.Value = -1
        'CHB_Bank_Meli_SH
        Me.CHB_Bank_Meli_SH.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank_Meli_SH.Checked = True
        Me.CHB_Bank_Meli_SH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Bank_Meli_SH.IS_NextFocus = True
        Me.CHB_Bank_Meli_SH.Location = New System.Drawing.Point(355, 120)
        Me.CHB_Bank_Meli_SH.Name = "CHB_Bank_Meli_SH"
        Me.CHB_Bank_Meli_SH.Size = New System.Drawing.Size(324, 27)
        Me.CHB_Bank_Meli_SH.TabIndex = 74
        Me.CHB_Bank_Meli_SH.Text = "شناسه بانک ملی در گزارشات"
        Me.CHB_Bank_Meli_SH.UseVisualStyleBackColor = False
        'CHB_Bank_Melat_SH
        Me.CHB_Bank_Melat_SH.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank_Melat_SH.Checked = True
        Me.CHB_Bank_Melat_SH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Bank_Melat_SH.IS_NextFocus = True
        Me.CHB_Bank_Melat_SH.Location = New System.Drawing.Point(355, 75)
        Me.CHB_Bank_Melat_SH.Name = "CHB_Bank_Melat_SH"
        Me.CHB_Bank_Melat_SH.Size = New System.Drawing.Size(324, 27)
        Me.CHB_Bank_Melat_SH.TabIndex = 73
        Me.CHB_Bank_Melat_SH.Text = "شناسه بانک ملت در گزارشات"
        Me.CHB_Bank_Melat_SH.UseVisualStyleBackColor = False
        'CHB_Bank_Saderat_SH
        Me.CHB_Bank_Saderat_SH.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank_Saderat_SH.Checked = True
        Me.CHB_Bank_Saderat_SH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Bank_Saderat_SH.IS_NextFocus = True
        Me.CHB_Bank_Saderat_SH.Location = New System.Drawing.Point(355, 30)
        Me.CHB_Bank_Saderat_SH.Name = "CHB_Bank_Saderat_SH"
        Me.CHB_Bank_Saderat_SH.Size = New System.Drawing.Size(324, 27)
        Me.CHB_Bank_Saderat_SH.TabIndex = 72
        Me.CHB_Bank_Saderat_SH.Text = "شناسه بانک صادرات در گزارشات"
        Me.CHB_Bank_Saderat_SH.UseVisualStyleBackColor = False
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(207, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 29)
        Me.Label15.TabIndex = 340
        Me.Label15.Text = "نوع اثر انگشت:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Frm_ST_Setting
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(734, 523)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_ST_Setting"
        Me.Text = "تنظیمات نرم افزار"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GRP_Web_Send.ResumeLayout(False)
        Me.GRP_Web_Send.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents txtadd As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Z_Dore As Z_SH
    Friend WithEvents Z_Pic1 As ESH.Tools.Z_Pic
    Friend WithEvents txtmatn As ESH.Tools.Textbox
    Friend WithEvents txtname As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CHB_Dore As ESH.Tools.Checkbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Voip_password As ESH.Tools.Textbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Voip_username As ESH.Tools.Textbox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Voip_port As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Voip_hostname As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Ghabz_K_Naghd As ESH.Tools.Checkbox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GRP_Web_Send As System.Windows.Forms.GroupBox
    Friend WithEvents TXT_Web_Pass As ESH.Tools.Textbox
    Friend WithEvents CHB_Web_Send As ESH.Tools.Checkbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TXT_Web_Code As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Voip_City As ESH.Tools.Textbox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CHB_Bank_Meli_SH As ESH.Tools.Checkbox
    Friend WithEvents CHB_Bank_Melat_SH As ESH.Tools.Checkbox
    Friend WithEvents CHB_Bank_Saderat_SH As ESH.Tools.Checkbox
    Friend WithEvents Voip_Code As ESH.Tools.Textbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CMB_Takhlie As ESH.Tools.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CHB_Date_Riali As ESH.Tools.Checkbox
    Friend WithEvents txt_Riali As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CHB_Sandogh_SS As ESH.Tools.Checkbox
    Friend WithEvents CHB_Wait As ESH.Tools.Checkbox
    Friend WithEvents CHB_Melli As ESH.Tools.Checkbox
    Friend WithEvents IS_Naghd_GS As ESH.Tools.Checkbox
    Friend WithEvents CHB_Ghabz_K_Havale As ESH.Tools.Checkbox
    Friend WithEvents CHB_Ghabz_K_Khadamat As ESH.Tools.Checkbox
    Friend WithEvents IS_Log_New_Save As ESH.Tools.Checkbox
    Friend WithEvents CMB_Finger As ESH.Tools.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
