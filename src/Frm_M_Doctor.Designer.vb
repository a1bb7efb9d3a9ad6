<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Doctor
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Checkbox1 = New ESH.Tools.Checkbox()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.Z_Hesab_K = New Renbeno.Z_SH()
        Me.Z_Date_2 = New Renbeno.Z_Date()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Z_Date_1 = New Renbeno.Z_Date()
        Me.Z_Sl_Onvan = New Renbeno.Z_Select()
        Me.Z_Sl_Takhasos = New Renbeno.Z_Select()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFame = New ESH.Tools.Textbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPaziresh = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEmail = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Z_SL_Hosbital = New Renbeno.Z_Select()
        Me.txt_Time = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTel2 = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CHB_Z_6 = New ESH.Tools.Checkbox()
        Me.CHB_S_6 = New ESH.Tools.Checkbox()
        Me.CHB_Z_5 = New ESH.Tools.Checkbox()
        Me.CHB_S_5 = New ESH.Tools.Checkbox()
        Me.CHB_Z_4 = New ESH.Tools.Checkbox()
        Me.CHB_S_4 = New ESH.Tools.Checkbox()
        Me.CHB_Z_3 = New ESH.Tools.Checkbox()
        Me.CHB_S_3 = New ESH.Tools.Checkbox()
        Me.CHB_Z_2 = New ESH.Tools.Checkbox()
        Me.CHB_S_2 = New ESH.Tools.Checkbox()
        Me.CHB_Z_1 = New ESH.Tools.Checkbox()
        Me.CHB_S_1 = New ESH.Tools.Checkbox()
        Me.CHB_Z_0 = New ESH.Tools.Checkbox()
        Me.CHB_S_0 = New ESH.Tools.Checkbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Z_ADD1 = New Renbeno.Z_ADD()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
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
        Me.CmdSave.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(609, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر رو" & _
        "ي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(675, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(587, 35)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(74, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Text = "0"
        Me.txtCode.Value = CType(0, Long)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 538)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 22)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(494, 37)
        Me.Z_User_Combo1.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Checkbox1)
        Me.GroupBox2.Controls.Add(Me.Z_Khayer)
        Me.GroupBox2.Controls.Add(Me.Z_Hesab_K)
        Me.GroupBox2.Controls.Add(Me.Z_Date_2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Z_Date_1)
        Me.GroupBox2.Controls.Add(Me.Z_Sl_Onvan)
        Me.GroupBox2.Controls.Add(Me.Z_Sl_Takhasos)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtFame)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(716, 192)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Checkbox1
        '
        Me.Checkbox1.AutoSize = True
        Me.Checkbox1.IS_NextFocus = True
        Me.Checkbox1.Location = New System.Drawing.Point(437, 37)
        Me.Checkbox1.Name = "Checkbox1"
        Me.Checkbox1.Size = New System.Drawing.Size(58, 33)
        Me.Checkbox1.TabIndex = 24
        Me.Checkbox1.Text = "خیر:"
        Me.Checkbox1.UseVisualStyleBackColor = True
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = ""
        Me.Z_Khayer.Enabled = False
        Me.Z_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayer.ID = "0"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.IS_Shobe_Filter = True
        Me.Z_Khayer.IS_Sub_Data = False
        Me.Z_Khayer.Kala_NoeCode = 0
        Me.Z_Khayer.Location = New System.Drawing.Point(12, 35)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.NoeCode = 0
        Me.Z_Khayer.Size = New System.Drawing.Size(419, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.SQL_Shobe = Nothing
        Me.Z_Khayer.TabIndex = 23
        Me.Z_Khayer.Value = CType(0, Long)
        '
        'Z_Hesab_K
        '
        Me.Z_Hesab_K.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Hesab_K.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab_K.Caption = "حساب:"
        Me.Z_Hesab_K.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab_K.ID = "0"
        Me.Z_Hesab_K.IS_NextFocus = True
        Me.Z_Hesab_K.IS_Shobe_Filter = False
        Me.Z_Hesab_K.IS_Sub_Data = False
        Me.Z_Hesab_K.Kala_NoeCode = 0
        Me.Z_Hesab_K.Location = New System.Drawing.Point(12, 143)
        Me.Z_Hesab_K.Name = "Z_Hesab_K"
        Me.Z_Hesab_K.Name_Code = "Code_HS"
        Me.Z_Hesab_K.Name_Name = "Name_HS"
        Me.Z_Hesab_K.Name_Table = "S_Hesab"
        Me.Z_Hesab_K.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab_K.NoeCode = 0
        Me.Z_Hesab_K.Size = New System.Drawing.Size(211, 36)
        Me.Z_Hesab_K.SQL = "AND BGN = 1 AND Noe_HS = 1"
        Me.Z_Hesab_K.SQL_Shobe = Nothing
        Me.Z_Hesab_K.TabIndex = 22
        Me.Z_Hesab_K.Value = CType(0, Long)
        '
        'Z_Date_2
        '
        Me.Z_Date_2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_2.IS_NextFocus = True
        Me.Z_Date_2.Location = New System.Drawing.Point(222, 143)
        Me.Z_Date_2.Name = "Z_Date_2"
        Me.Z_Date_2.Size = New System.Drawing.Size(142, 36)
        Me.Z_Date_2.TabIndex = 21
        Me.Z_Date_2.Value = "1387/01/01"
        Me.Z_Date_2.Z_IS_No_Roz = False
        Me.Z_Date_2.z_IS_No_Sale = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(607, 147)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label13.Size = New System.Drawing.Size(104, 29)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "شروع همکاری:"
        '
        'Z_Date_1
        '
        Me.Z_Date_1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_1.IS_NextFocus = True
        Me.Z_Date_1.Location = New System.Drawing.Point(465, 143)
        Me.Z_Date_1.Name = "Z_Date_1"
        Me.Z_Date_1.Size = New System.Drawing.Size(142, 36)
        Me.Z_Date_1.TabIndex = 17
        Me.Z_Date_1.Value = "1387/01/01"
        Me.Z_Date_1.Z_IS_No_Roz = False
        Me.Z_Date_1.z_IS_No_Sale = True
        '
        'Z_Sl_Onvan
        '
        Me.Z_Sl_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Onvan.Caption = "عنوان:"
        Me.Z_Sl_Onvan.Caption_Visible = True
        Me.Z_Sl_Onvan.Code = CType(0, Long)
        Me.Z_Sl_Onvan.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Onvan.ID = CType(300, Long)
        Me.Z_Sl_Onvan.IS_Check = False
        Me.Z_Sl_Onvan.IS_NextFocus = True
        Me.Z_Sl_Onvan.Location = New System.Drawing.Point(226, 90)
        Me.Z_Sl_Onvan.Name = "Z_Sl_Onvan"
        Me.Z_Sl_Onvan.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Onvan
        Me.Z_Sl_Onvan.Size = New System.Drawing.Size(197, 36)
        Me.Z_Sl_Onvan.SQL_Filter = Nothing
        Me.Z_Sl_Onvan.TabIndex = 8
        Me.Z_Sl_Onvan.Value = CType(300, Long)
        '
        'Z_Sl_Takhasos
        '
        Me.Z_Sl_Takhasos.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Takhasos.Caption = "تخصص:"
        Me.Z_Sl_Takhasos.Caption_Visible = True
        Me.Z_Sl_Takhasos.Code = CType(0, Long)
        Me.Z_Sl_Takhasos.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Takhasos.ID = CType(220, Long)
        Me.Z_Sl_Takhasos.IS_Check = False
        Me.Z_Sl_Takhasos.IS_NextFocus = True
        Me.Z_Sl_Takhasos.Location = New System.Drawing.Point(12, 90)
        Me.Z_Sl_Takhasos.Name = "Z_Sl_Takhasos"
        Me.Z_Sl_Takhasos.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_D_Takhasos
        Me.Z_Sl_Takhasos.Size = New System.Drawing.Size(211, 36)
        Me.Z_Sl_Takhasos.SQL_Filter = Nothing
        Me.Z_Sl_Takhasos.TabIndex = 9
        Me.Z_Sl_Takhasos.Value = CType(220, Long)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(586, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 29)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "نام و نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_No_Clear = False
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(429, 87)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(159, 36)
        Me.txtFame.TabIndex = 5
        Me.txtFame.Value = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(365, 147)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label14.Size = New System.Drawing.Size(96, 29)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "اتمام همکاری:"
        '
        'txtPaziresh
        '
        Me.txtPaziresh.IS_NextFocus = True
        Me.txtPaziresh.IS_No_Clear = False
        Me.txtPaziresh.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtPaziresh.IS_Validate = True
        Me.txtPaziresh.Location = New System.Drawing.Point(286, 27)
        Me.txtPaziresh.MaxLength = 3
        Me.txtPaziresh.Name = "txtPaziresh"
        Me.txtPaziresh.Size = New System.Drawing.Size(48, 36)
        Me.txtPaziresh.TabIndex = 1
        Me.txtPaziresh.Text = "0"
        Me.txtPaziresh.Value = CType(0, Long)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(340, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(145, 29)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "تعداد پذیرش در ماه:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(164, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 29)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "ایمیل:"
        '
        'txtEmail
        '
        Me.txtEmail.IS_NextFocus = True
        Me.txtEmail.IS_No_Clear = False
        Me.txtEmail.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtEmail.IS_Validate = False
        Me.txtEmail.Location = New System.Drawing.Point(13, 130)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(139, 36)
        Me.txtEmail.TabIndex = 11
        Me.txtEmail.Value = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(158, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 29)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_No_Clear = False
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Cellphone
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(13, 81)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(139, 36)
        Me.txtMobile.TabIndex = 7
        Me.txtMobile.Value = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_SL_Hosbital)
        Me.GroupBox3.Controls.Add(Me.txt_Time)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtMatn)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtPaziresh)
        Me.GroupBox3.Controls.Add(Me.txtTel2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtEmail)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtMobile)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Location = New System.Drawing.Point(239, 210)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(487, 285)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Z_SL_Hosbital
        '
        Me.Z_SL_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Hosbital.Caption = "درمانگاه/بیمارستان:"
        Me.Z_SL_Hosbital.Caption_Visible = True
        Me.Z_SL_Hosbital.Code = CType(0, Long)
        Me.Z_SL_Hosbital.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Hosbital.ID = CType(229, Long)
        Me.Z_SL_Hosbital.IS_Check = False
        Me.Z_SL_Hosbital.IS_NextFocus = True
        Me.Z_SL_Hosbital.Location = New System.Drawing.Point(13, 240)
        Me.Z_SL_Hosbital.Name = "Z_SL_Hosbital"
        Me.Z_SL_Hosbital.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Hosbital
        Me.Z_SL_Hosbital.Size = New System.Drawing.Size(463, 36)
        Me.Z_SL_Hosbital.SQL_Filter = Nothing
        Me.Z_SL_Hosbital.TabIndex = 14
        Me.Z_SL_Hosbital.Value = CType(229, Long)
        '
        'txt_Time
        '
        Me.txt_Time.IS_NextFocus = True
        Me.txt_Time.IS_No_Clear = False
        Me.txt_Time.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Time.IS_Validate = False
        Me.txt_Time.Location = New System.Drawing.Point(13, 29)
        Me.txt_Time.MaxLength = 20
        Me.txt_Time.Name = "txt_Time"
        Me.txt_Time.Size = New System.Drawing.Size(139, 36)
        Me.txt_Time.TabIndex = 3
        Me.txt_Time.Value = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(158, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ساعت کاری:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(13, 179)
        Me.txtMatn.MaxLength = 150
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(390, 51)
        Me.txtMatn.TabIndex = 13
        Me.txtMatn.Value = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(409, 186)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 29)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "توضیحات:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(385, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(99, 29)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "تلفن محل کار:"
        '
        'txtTel2
        '
        Me.txtTel2.IS_NextFocus = True
        Me.txtTel2.IS_No_Clear = False
        Me.txtTel2.IS_Number = ESH.Tools.Textbox.Noe_Text.Cellphone
        Me.txtTel2.IS_Validate = False
        Me.txtTel2.Location = New System.Drawing.Point(239, 130)
        Me.txtTel2.MaxLength = 11
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(139, 36)
        Me.txtTel2.TabIndex = 9
        Me.txtTel2.Value = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(393, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 29)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_No_Clear = False
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Cellphone
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(239, 78)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(139, 36)
        Me.txtTel.TabIndex = 5
        Me.txtTel.Value = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHB_Z_6)
        Me.GroupBox4.Controls.Add(Me.CHB_S_6)
        Me.GroupBox4.Controls.Add(Me.CHB_Z_5)
        Me.GroupBox4.Controls.Add(Me.CHB_S_5)
        Me.GroupBox4.Controls.Add(Me.CHB_Z_4)
        Me.GroupBox4.Controls.Add(Me.CHB_S_4)
        Me.GroupBox4.Controls.Add(Me.CHB_Z_3)
        Me.GroupBox4.Controls.Add(Me.CHB_S_3)
        Me.GroupBox4.Controls.Add(Me.CHB_Z_2)
        Me.GroupBox4.Controls.Add(Me.CHB_S_2)
        Me.GroupBox4.Controls.Add(Me.CHB_Z_1)
        Me.GroupBox4.Controls.Add(Me.CHB_S_1)
        Me.GroupBox4.Controls.Add(Me.CHB_Z_0)
        Me.GroupBox4.Controls.Add(Me.CHB_S_0)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 210)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(223, 288)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ساعات پذیرش:"
        '
        'CHB_Z_6
        '
        Me.CHB_Z_6.AutoSize = True
        Me.CHB_Z_6.IS_NextFocus = True
        Me.CHB_Z_6.Location = New System.Drawing.Point(12, 254)
        Me.CHB_Z_6.Name = "CHB_Z_6"
        Me.CHB_Z_6.Size = New System.Drawing.Size(62, 33)
        Me.CHB_Z_6.TabIndex = 33
        Me.CHB_Z_6.Text = "عصر"
        Me.CHB_Z_6.UseVisualStyleBackColor = True
        '
        'CHB_S_6
        '
        Me.CHB_S_6.AutoSize = True
        Me.CHB_S_6.IS_NextFocus = True
        Me.CHB_S_6.Location = New System.Drawing.Point(81, 254)
        Me.CHB_S_6.Name = "CHB_S_6"
        Me.CHB_S_6.Size = New System.Drawing.Size(60, 33)
        Me.CHB_S_6.TabIndex = 32
        Me.CHB_S_6.Text = "صبح"
        Me.CHB_S_6.UseVisualStyleBackColor = True
        '
        'CHB_Z_5
        '
        Me.CHB_Z_5.AutoSize = True
        Me.CHB_Z_5.IS_NextFocus = True
        Me.CHB_Z_5.Location = New System.Drawing.Point(12, 217)
        Me.CHB_Z_5.Name = "CHB_Z_5"
        Me.CHB_Z_5.Size = New System.Drawing.Size(62, 33)
        Me.CHB_Z_5.TabIndex = 31
        Me.CHB_Z_5.Text = "عصر"
        Me.CHB_Z_5.UseVisualStyleBackColor = True
        '
        'CHB_S_5
        '
        Me.CHB_S_5.AutoSize = True
        Me.CHB_S_5.IS_NextFocus = True
        Me.CHB_S_5.Location = New System.Drawing.Point(81, 217)
        Me.CHB_S_5.Name = "CHB_S_5"
        Me.CHB_S_5.Size = New System.Drawing.Size(60, 33)
        Me.CHB_S_5.TabIndex = 30
        Me.CHB_S_5.Text = "صبح"
        Me.CHB_S_5.UseVisualStyleBackColor = True
        '
        'CHB_Z_4
        '
        Me.CHB_Z_4.AutoSize = True
        Me.CHB_Z_4.IS_NextFocus = True
        Me.CHB_Z_4.Location = New System.Drawing.Point(12, 180)
        Me.CHB_Z_4.Name = "CHB_Z_4"
        Me.CHB_Z_4.Size = New System.Drawing.Size(62, 33)
        Me.CHB_Z_4.TabIndex = 29
        Me.CHB_Z_4.Text = "عصر"
        Me.CHB_Z_4.UseVisualStyleBackColor = True
        '
        'CHB_S_4
        '
        Me.CHB_S_4.AutoSize = True
        Me.CHB_S_4.IS_NextFocus = True
        Me.CHB_S_4.Location = New System.Drawing.Point(81, 180)
        Me.CHB_S_4.Name = "CHB_S_4"
        Me.CHB_S_4.Size = New System.Drawing.Size(60, 33)
        Me.CHB_S_4.TabIndex = 28
        Me.CHB_S_4.Text = "صبح"
        Me.CHB_S_4.UseVisualStyleBackColor = True
        '
        'CHB_Z_3
        '
        Me.CHB_Z_3.AutoSize = True
        Me.CHB_Z_3.IS_NextFocus = True
        Me.CHB_Z_3.Location = New System.Drawing.Point(12, 143)
        Me.CHB_Z_3.Name = "CHB_Z_3"
        Me.CHB_Z_3.Size = New System.Drawing.Size(62, 33)
        Me.CHB_Z_3.TabIndex = 27
        Me.CHB_Z_3.Text = "عصر"
        Me.CHB_Z_3.UseVisualStyleBackColor = True
        '
        'CHB_S_3
        '
        Me.CHB_S_3.AutoSize = True
        Me.CHB_S_3.IS_NextFocus = True
        Me.CHB_S_3.Location = New System.Drawing.Point(81, 143)
        Me.CHB_S_3.Name = "CHB_S_3"
        Me.CHB_S_3.Size = New System.Drawing.Size(60, 33)
        Me.CHB_S_3.TabIndex = 26
        Me.CHB_S_3.Text = "صبح"
        Me.CHB_S_3.UseVisualStyleBackColor = True
        '
        'CHB_Z_2
        '
        Me.CHB_Z_2.AutoSize = True
        Me.CHB_Z_2.IS_NextFocus = True
        Me.CHB_Z_2.Location = New System.Drawing.Point(12, 106)
        Me.CHB_Z_2.Name = "CHB_Z_2"
        Me.CHB_Z_2.Size = New System.Drawing.Size(62, 33)
        Me.CHB_Z_2.TabIndex = 25
        Me.CHB_Z_2.Text = "عصر"
        Me.CHB_Z_2.UseVisualStyleBackColor = True
        '
        'CHB_S_2
        '
        Me.CHB_S_2.AutoSize = True
        Me.CHB_S_2.IS_NextFocus = True
        Me.CHB_S_2.Location = New System.Drawing.Point(81, 106)
        Me.CHB_S_2.Name = "CHB_S_2"
        Me.CHB_S_2.Size = New System.Drawing.Size(60, 33)
        Me.CHB_S_2.TabIndex = 24
        Me.CHB_S_2.Text = "صبح"
        Me.CHB_S_2.UseVisualStyleBackColor = True
        '
        'CHB_Z_1
        '
        Me.CHB_Z_1.AutoSize = True
        Me.CHB_Z_1.IS_NextFocus = True
        Me.CHB_Z_1.Location = New System.Drawing.Point(12, 69)
        Me.CHB_Z_1.Name = "CHB_Z_1"
        Me.CHB_Z_1.Size = New System.Drawing.Size(62, 33)
        Me.CHB_Z_1.TabIndex = 23
        Me.CHB_Z_1.Text = "عصر"
        Me.CHB_Z_1.UseVisualStyleBackColor = True
        '
        'CHB_S_1
        '
        Me.CHB_S_1.AutoSize = True
        Me.CHB_S_1.IS_NextFocus = True
        Me.CHB_S_1.Location = New System.Drawing.Point(81, 69)
        Me.CHB_S_1.Name = "CHB_S_1"
        Me.CHB_S_1.Size = New System.Drawing.Size(60, 33)
        Me.CHB_S_1.TabIndex = 22
        Me.CHB_S_1.Text = "صبح"
        Me.CHB_S_1.UseVisualStyleBackColor = True
        '
        'CHB_Z_0
        '
        Me.CHB_Z_0.AutoSize = True
        Me.CHB_Z_0.IS_NextFocus = True
        Me.CHB_Z_0.Location = New System.Drawing.Point(12, 32)
        Me.CHB_Z_0.Name = "CHB_Z_0"
        Me.CHB_Z_0.Size = New System.Drawing.Size(62, 33)
        Me.CHB_Z_0.TabIndex = 21
        Me.CHB_Z_0.Text = "عصر"
        Me.CHB_Z_0.UseVisualStyleBackColor = True
        '
        'CHB_S_0
        '
        Me.CHB_S_0.AutoSize = True
        Me.CHB_S_0.IS_NextFocus = True
        Me.CHB_S_0.Location = New System.Drawing.Point(81, 32)
        Me.CHB_S_0.Name = "CHB_S_0"
        Me.CHB_S_0.Size = New System.Drawing.Size(60, 33)
        Me.CHB_S_0.TabIndex = 4
        Me.CHB_S_0.Text = "صبح"
        Me.CHB_S_0.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(147, 256)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 29)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "جمعه:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(147, 219)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 29)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "پنج شنبه:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(147, 182)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 29)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "چهارشنبه:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(147, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 29)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "سه شنبه:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(147, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 29)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "دوشنبه:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(147, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 29)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "یکشنبه:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(147, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 29)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "شنبه:"
        '
        'Z_ADD1
        '
        Me.Z_ADD1.ADD_Desc = ""
        Me.Z_ADD1.ADD_Pelak = 0.0R
        Me.Z_ADD1.ADD_Vahed = CType(0, Long)
        Me.Z_ADD1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_ADD1.ID = 0.0R
        Me.Z_ADD1.Location = New System.Drawing.Point(10, 503)
        Me.Z_ADD1.Name = "Z_ADD1"
        Me.Z_ADD1.Noe_List = 0
        Me.Z_ADD1.Noe_Map = Renbeno.Z_SH.Noe_SMA.M_Doctor
        Me.Z_ADD1.Size = New System.Drawing.Size(649, 36)
        Me.Z_ADD1.TabIndex = 17
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(665, 507)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 29)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "آدرس:"
        '
        'Frm_M_Doctor
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(735, 618)
        Me.Controls.Add(Me.Z_ADD1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Doctor"
        Me.Text = "تعریف پزشکان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As ESH.Tools.Textbox
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Z_Sl_Takhasos As Renbeno.Z_Select
    Friend WithEvents Z_Sl_Onvan As Renbeno.Z_Select
    Friend WithEvents txtPaziresh As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_1 As Renbeno.Z_Date
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_2 As Renbeno.Z_Date
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CHB_S_0 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Z_0 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Z_6 As ESH.Tools.Checkbox
    Friend WithEvents CHB_S_6 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Z_5 As ESH.Tools.Checkbox
    Friend WithEvents CHB_S_5 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Z_4 As ESH.Tools.Checkbox
    Friend WithEvents CHB_S_4 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Z_3 As ESH.Tools.Checkbox
    Friend WithEvents CHB_S_3 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Z_2 As ESH.Tools.Checkbox
    Friend WithEvents CHB_S_2 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Z_1 As ESH.Tools.Checkbox
    Friend WithEvents CHB_S_1 As ESH.Tools.Checkbox
    Friend WithEvents Z_ADD1 As Renbeno.Z_ADD
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab_K As Renbeno.Z_SH
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Checkbox1 As ESH.Tools.Checkbox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Time As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Hosbital As Renbeno.Z_Select
End Class
