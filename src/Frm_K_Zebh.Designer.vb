<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Zebh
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
        Dim Z_Costume2 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.cmdTasvie = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblHorof = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt_Shaghe = New ESH.Tools.Textbox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt_Ran = New ESH.Tools.Textbox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_Kale = New ESH.Tools.Textbox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_Jigar = New ESH.Tools.Textbox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtGhosht = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtVazn = New ESH.Tools.Textbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtNum = New ESH.Tools.Textbox
        Me.Z_Price = New ESH.Tools.Z_Price
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNiat = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtName = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPelak = New ESH.Tools.Textbox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtADD = New ESH.Tools.Textbox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Z_SUM_Khayer1 = New Renbeno.Z_SUM_Khayer
        Me.Z_Hesab = New Renbeno.Z_SH
        Me.Z_Sl_Shive = New Renbeno.Z_Select
        Me.Z_Sl_Noe = New Renbeno.Z_Select
        Me.Z_SL_Mohal = New Renbeno.Z_Select
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.CHB_Zebh = New ESH.Tools.Checkbox
        Me.GR_Zebh = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt_Z_Matn = New ESH.Tools.Textbox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_Z_Vazn = New ESH.Tools.Textbox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_Z_Pelak = New ESH.Tools.Textbox
        Me.Z_Z_Date = New Renbeno.Z_Date
        Me.Z_SL_Ghasab = New Renbeno.Z_Select
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Tahsildar = New Renbeno.Z_SH
        Me.Checkbox2 = New ESH.Tools.Checkbox
        Me.CHB_Tahvil = New ESH.Tools.Checkbox
        Me.GR_Tahvil = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txt_T_Vazn = New ESH.Tools.Textbox
        Me.CHB_T_Shaghe = New ESH.Tools.Checkbox
        Me.CHB_T_Ran = New ESH.Tools.Checkbox
        Me.CHB_T_Kale = New ESH.Tools.Checkbox
        Me.CHB_T_Jigar = New ESH.Tools.Checkbox
        Me.txt_T_Name = New ESH.Tools.Textbox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt_T_Matn = New ESH.Tools.Textbox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Z_Date3 = New Renbeno.Z_Date
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Z_Pardakht1 = New Renbeno.Z_Pardakht
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.Z_Khayer = New Renbeno.Z_SH
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GR_Zebh.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GR_Tahvil.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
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
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(624, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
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
        Me.CmdSave.Location = New System.Drawing.Point(668, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر ر" & _
                "وي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'cmdTasvie
        '
        Me.cmdTasvie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTasvie.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdTasvie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTasvie.Location = New System.Drawing.Point(528, 24)
        Me.cmdTasvie.Name = "cmdTasvie"
        Me.cmdTasvie.Size = New System.Drawing.Size(134, 35)
        Me.cmdTasvie.TabIndex = 7
        Me.cmdTasvie.Text = "ذخیره و تسویه"
        Me.ToltHelp.SetToolTip(Me.cmdTasvie, "(Ctrl + H)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر ر" & _
                "وي بانك اطلاعاتي ذخيره مي شوند")
        Me.cmdTasvie.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(674, 39)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(67, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Value = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdTasvie)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 578)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(775, 68)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(411, 37)
        Me.Z_User_Combo1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(417, 252)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 29)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "مبلغ هر کیلو:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(741, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "رسيد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHorof
        '
        Me.lblHorof.AutoSize = True
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof.Location = New System.Drawing.Point(12, 7)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof.Size = New System.Drawing.Size(157, 29)
        Me.lblHorof.TabIndex = 15
        Me.lblHorof.Text = "------------------"
        Me.lblHorof.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txt_Shaghe)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txt_Ran)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txt_Kale)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txt_Jigar)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtGhosht)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 293)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox2.Size = New System.Drawing.Size(751, 72)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "قطعات درخواستی"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(376, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 29)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "شقه:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Shaghe
        '
        Me.txt_Shaghe.BackColor = System.Drawing.Color.White
        Me.txt_Shaghe.IS_NextFocus = True
        Me.txt_Shaghe.IS_No_Clear = False
        Me.txt_Shaghe.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txt_Shaghe.IS_Validate = True
        Me.txt_Shaghe.Location = New System.Drawing.Point(340, 30)
        Me.txt_Shaghe.MaxLength = 2
        Me.txt_Shaghe.Name = "txt_Shaghe"
        Me.txt_Shaghe.Size = New System.Drawing.Size(36, 36)
        Me.txt_Shaghe.TabIndex = 3
        Me.txt_Shaghe.Text = "0"
        Me.txt_Shaghe.Value = CType(0, Long)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(478, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 29)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "ران:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Ran
        '
        Me.txt_Ran.BackColor = System.Drawing.Color.White
        Me.txt_Ran.IS_NextFocus = True
        Me.txt_Ran.IS_No_Clear = False
        Me.txt_Ran.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txt_Ran.IS_Validate = True
        Me.txt_Ran.Location = New System.Drawing.Point(442, 30)
        Me.txt_Ran.MaxLength = 2
        Me.txt_Ran.Name = "txt_Ran"
        Me.txt_Ran.Size = New System.Drawing.Size(36, 36)
        Me.txt_Ran.TabIndex = 2
        Me.txt_Ran.Text = "0"
        Me.txt_Ran.Value = CType(0, Long)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(577, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 29)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "کله و پاچه:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Kale
        '
        Me.txt_Kale.BackColor = System.Drawing.Color.White
        Me.txt_Kale.IS_NextFocus = True
        Me.txt_Kale.IS_No_Clear = False
        Me.txt_Kale.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txt_Kale.IS_Validate = True
        Me.txt_Kale.Location = New System.Drawing.Point(541, 30)
        Me.txt_Kale.MaxLength = 2
        Me.txt_Kale.Name = "txt_Kale"
        Me.txt_Kale.Size = New System.Drawing.Size(36, 36)
        Me.txt_Kale.TabIndex = 1
        Me.txt_Kale.Text = "0"
        Me.txt_Kale.Value = CType(0, Long)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(704, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 29)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "جگر:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Jigar
        '
        Me.txt_Jigar.BackColor = System.Drawing.Color.White
        Me.txt_Jigar.IS_NextFocus = True
        Me.txt_Jigar.IS_No_Clear = False
        Me.txt_Jigar.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txt_Jigar.IS_Validate = True
        Me.txt_Jigar.Location = New System.Drawing.Point(668, 30)
        Me.txt_Jigar.MaxLength = 2
        Me.txt_Jigar.Name = "txt_Jigar"
        Me.txt_Jigar.Size = New System.Drawing.Size(36, 36)
        Me.txt_Jigar.TabIndex = 0
        Me.txt_Jigar.Text = "0"
        Me.txt_Jigar.Value = CType(0, Long)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(72, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 29)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "کیلوگرم"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(203, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 29)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "گوشت به وزن:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGhosht
        '
        Me.txtGhosht.IS_NextFocus = True
        Me.txtGhosht.IS_No_Clear = False
        Me.txtGhosht.IS_Number = ESH.Tools.Textbox.Noe_Text.Money
        Me.txtGhosht.IS_Validate = False
        Me.txtGhosht.Location = New System.Drawing.Point(136, 30)
        Me.txtGhosht.MaxLength = 5
        Me.txtGhosht.Name = "txtGhosht"
        Me.txtGhosht.Size = New System.Drawing.Size(67, 36)
        Me.txtGhosht.TabIndex = 4
        Me.txtGhosht.Text = "0"
        Me.txtGhosht.Value = New Decimal(0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(581, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 29)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "وزن کل:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVazn
        '
        Me.txtVazn.IS_NextFocus = True
        Me.txtVazn.IS_No_Clear = False
        Me.txtVazn.IS_Number = ESH.Tools.Textbox.Noe_Text.Money
        Me.txtVazn.IS_Validate = True
        Me.txtVazn.Location = New System.Drawing.Point(513, 248)
        Me.txtVazn.MaxLength = 5
        Me.txtVazn.Name = "txtVazn"
        Me.txtVazn.Size = New System.Drawing.Size(67, 36)
        Me.txtVazn.TabIndex = 9
        Me.txtVazn.Text = "0"
        Me.txtVazn.Value = New Decimal(0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(715, 252)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 29)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "تعداد:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNum
        '
        Me.txtNum.BackColor = System.Drawing.Color.White
        Me.txtNum.IS_NextFocus = True
        Me.txtNum.IS_No_Clear = False
        Me.txtNum.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txtNum.IS_Validate = True
        Me.txtNum.Location = New System.Drawing.Point(647, 248)
        Me.txtNum.MaxLength = 2
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(67, 36)
        Me.txtNum.TabIndex = 8
        Me.txtNum.Text = "0"
        Me.txtNum.Value = CType(0, Long)
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(316, 248)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(100, 36)
        Me.Z_Price.TabIndex = 10
        Me.Z_Price.text = "0"
        Me.Z_Price.Value = 0
        Me.Z_Price.z_Price = 0
        Me.Z_Price.z_RedOnly = False
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 551)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(700, 36)
        Me.txtMatn.TabIndex = 7
        Me.txtMatn.Value = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(718, 555)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "توضيحات:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(487, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "نیت:"
        '
        'txtNiat
        '
        Me.txtNiat.IS_NextFocus = True
        Me.txtNiat.IS_No_Clear = False
        Me.txtNiat.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtNiat.IS_Validate = False
        Me.txtNiat.Location = New System.Drawing.Point(335, 80)
        Me.txtNiat.MaxLength = 50
        Me.txtNiat.Name = "txtNiat"
        Me.txtNiat.Size = New System.Drawing.Size(152, 36)
        Me.txtNiat.TabIndex = 3
        Me.txtNiat.Value = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(647, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 29)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "سفارش دهنده:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(335, 136)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(306, 36)
        Me.txtName.TabIndex = 5
        Me.txtName.Value = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(617, 379)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(146, 29)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "شماره های پلاک ذبح:"
        '
        'txtPelak
        '
        Me.txtPelak.IS_NextFocus = True
        Me.txtPelak.IS_No_Clear = False
        Me.txtPelak.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtPelak.IS_Validate = False
        Me.txtPelak.Location = New System.Drawing.Point(10, 375)
        Me.txtPelak.MaxLength = 200
        Me.txtPelak.Name = "txtPelak"
        Me.txtPelak.Size = New System.Drawing.Size(601, 36)
        Me.txtPelak.TabIndex = 14
        Me.txtPelak.Value = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(368, 197)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 29)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "آدرس:"
        '
        'txtADD
        '
        Me.txtADD.IS_NextFocus = True
        Me.txtADD.IS_No_Clear = False
        Me.txtADD.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtADD.IS_Validate = False
        Me.txtADD.Location = New System.Drawing.Point(10, 193)
        Me.txtADD.MaxLength = 100
        Me.txtADD.Name = "txtADD"
        Me.txtADD.Size = New System.Drawing.Size(360, 36)
        Me.txtADD.TabIndex = 7
        Me.txtADD.Value = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 81)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(777, 464)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Z_SUM_Khayer1)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtPelak)
        Me.TabPage1.Controls.Add(Me.txtADD)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Z_Sl_Shive)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtVazn)
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.Z_Price)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtNum)
        Me.TabPage1.Controls.Add(Me.txtNiat)
        Me.TabPage1.Controls.Add(Me.Z_Sl_Noe)
        Me.TabPage1.Controls.Add(Me.Z_SL_Mohal)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(769, 422)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "سفارش"
        '
        'Z_SUM_Khayer1
        '
        Me.Z_SUM_Khayer1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SUM_Khayer1.Location = New System.Drawing.Point(9, 1)
        Me.Z_SUM_Khayer1.Name = "Z_SUM_Khayer1"
        Me.Z_SUM_Khayer1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_SUM_Khayer1.Size = New System.Drawing.Size(326, 189)
        Me.Z_SUM_Khayer1.TabIndex = 30
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل درآمد:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(335, 22)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(430, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =1"
        Me.Z_Hesab.TabIndex = 0
        Me.Z_Hesab.Value = CType(0, Long)
        '
        'Z_Sl_Shive
        '
        Me.Z_Sl_Shive.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Shive.Caption = "شیوه پرداخت:"
        Me.Z_Sl_Shive.Caption_Visible = True
        Me.Z_Sl_Shive.Code = 0
        Me.Z_Sl_Shive.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Shive.ID = CType(311, Long)
        Me.Z_Sl_Shive.IS_Check = False
        Me.Z_Sl_Shive.IS_NextFocus = True
        Me.Z_Sl_Shive.Location = New System.Drawing.Point(10, 248)
        Me.Z_Sl_Shive.Name = "Z_Sl_Shive"
        Me.Z_Sl_Shive.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Shive
        Me.Z_Sl_Shive.Size = New System.Drawing.Size(303, 36)
        Me.Z_Sl_Shive.SQL_Filter = Nothing
        Me.Z_Sl_Shive.TabIndex = 11
        Me.Z_Sl_Shive.Value = CType(311, Long)
        '
        'Z_Sl_Noe
        '
        Me.Z_Sl_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Noe.Caption = "نوع ذبح:"
        Me.Z_Sl_Noe.Caption_Visible = True
        Me.Z_Sl_Noe.Code = 0
        Me.Z_Sl_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Noe.ID = CType(109, Long)
        Me.Z_Sl_Noe.IS_Check = False
        Me.Z_Sl_Noe.IS_NextFocus = True
        Me.Z_Sl_Noe.Location = New System.Drawing.Point(536, 80)
        Me.Z_Sl_Noe.Name = "Z_Sl_Noe"
        Me.Z_Sl_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Zebh_Noe
        Me.Z_Sl_Noe.Size = New System.Drawing.Size(222, 36)
        Me.Z_Sl_Noe.SQL_Filter = Nothing
        Me.Z_Sl_Noe.TabIndex = 1
        Me.Z_Sl_Noe.Value = CType(109, Long)
        '
        'Z_SL_Mohal
        '
        Me.Z_SL_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mohal.Caption = "محل ذبح:"
        Me.Z_SL_Mohal.Caption_Visible = True
        Me.Z_SL_Mohal.Code = 0
        Me.Z_SL_Mohal.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mohal.ID = CType(110, Long)
        Me.Z_SL_Mohal.IS_Check = False
        Me.Z_SL_Mohal.IS_NextFocus = True
        Me.Z_SL_Mohal.Location = New System.Drawing.Point(428, 193)
        Me.Z_SL_Mohal.Name = "Z_SL_Mohal"
        Me.Z_SL_Mohal.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Zebh_Mohal
        Me.Z_SL_Mohal.Size = New System.Drawing.Size(330, 36)
        Me.Z_SL_Mohal.SQL_Filter = Nothing
        Me.Z_SL_Mohal.TabIndex = 6
        Me.Z_SL_Mohal.Value = CType(110, Long)
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.CHB_Zebh)
        Me.TabPage2.Controls.Add(Me.GR_Zebh)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(769, 422)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ذبح"
        '
        'CHB_Zebh
        '
        Me.CHB_Zebh.AutoSize = True
        Me.CHB_Zebh.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_Zebh.IS_NextFocus = True
        Me.CHB_Zebh.Location = New System.Drawing.Point(595, 16)
        Me.CHB_Zebh.Name = "CHB_Zebh"
        Me.CHB_Zebh.Size = New System.Drawing.Size(159, 33)
        Me.CHB_Zebh.TabIndex = 1
        Me.CHB_Zebh.Text = "ذبح انجام شده است"
        Me.CHB_Zebh.UseVisualStyleBackColor = False
        '
        'GR_Zebh
        '
        Me.GR_Zebh.Controls.Add(Me.Label20)
        Me.GR_Zebh.Controls.Add(Me.txt_Z_Matn)
        Me.GR_Zebh.Controls.Add(Me.Label19)
        Me.GR_Zebh.Controls.Add(Me.txt_Z_Vazn)
        Me.GR_Zebh.Controls.Add(Me.Label16)
        Me.GR_Zebh.Controls.Add(Me.Label15)
        Me.GR_Zebh.Controls.Add(Me.txt_Z_Pelak)
        Me.GR_Zebh.Controls.Add(Me.Z_Z_Date)
        Me.GR_Zebh.Controls.Add(Me.Z_SL_Ghasab)
        Me.GR_Zebh.Enabled = False
        Me.GR_Zebh.Location = New System.Drawing.Point(11, 16)
        Me.GR_Zebh.Name = "GR_Zebh"
        Me.GR_Zebh.Size = New System.Drawing.Size(748, 203)
        Me.GR_Zebh.TabIndex = 2
        Me.GR_Zebh.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(689, 149)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 29)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "شرح:"
        '
        'txt_Z_Matn
        '
        Me.txt_Z_Matn.IS_NextFocus = True
        Me.txt_Z_Matn.IS_No_Clear = False
        Me.txt_Z_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Z_Matn.IS_Validate = False
        Me.txt_Z_Matn.Location = New System.Drawing.Point(6, 145)
        Me.txt_Z_Matn.MaxLength = 200
        Me.txt_Z_Matn.Name = "txt_Z_Matn"
        Me.txt_Z_Matn.Size = New System.Drawing.Size(679, 36)
        Me.txt_Z_Matn.TabIndex = 24
        Me.txt_Z_Matn.Value = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(73, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 29)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "وزن گوشت:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Z_Vazn
        '
        Me.txt_Z_Vazn.IS_NextFocus = True
        Me.txt_Z_Vazn.IS_No_Clear = False
        Me.txt_Z_Vazn.IS_Number = ESH.Tools.Textbox.Noe_Text.Money
        Me.txt_Z_Vazn.IS_Validate = False
        Me.txt_Z_Vazn.Location = New System.Drawing.Point(6, 92)
        Me.txt_Z_Vazn.MaxLength = 5
        Me.txt_Z_Vazn.Name = "txt_Z_Vazn"
        Me.txt_Z_Vazn.Size = New System.Drawing.Size(67, 36)
        Me.txt_Z_Vazn.TabIndex = 21
        Me.txt_Z_Vazn.Text = "0"
        Me.txt_Z_Vazn.Value = New Decimal(0)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(663, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 29)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "تاریخ ذبح:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(598, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(146, 29)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "شماره های پلاک ذبح:"
        '
        'txt_Z_Pelak
        '
        Me.txt_Z_Pelak.IS_NextFocus = True
        Me.txt_Z_Pelak.IS_No_Clear = False
        Me.txt_Z_Pelak.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Z_Pelak.IS_Validate = False
        Me.txt_Z_Pelak.Location = New System.Drawing.Point(6, 35)
        Me.txt_Z_Pelak.MaxLength = 200
        Me.txt_Z_Pelak.Name = "txt_Z_Pelak"
        Me.txt_Z_Pelak.Size = New System.Drawing.Size(586, 36)
        Me.txt_Z_Pelak.TabIndex = 16
        Me.txt_Z_Pelak.Value = ""
        '
        'Z_Z_Date
        '
        Me.Z_Z_Date.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Z_Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Z_Date.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Z_Date.IS_NextFocus = True
        Me.Z_Z_Date.Location = New System.Drawing.Point(490, 91)
        Me.Z_Z_Date.Name = "Z_Z_Date"
        Me.Z_Z_Date.Size = New System.Drawing.Size(167, 36)
        Me.Z_Z_Date.TabIndex = 19
        Me.Z_Z_Date.Value = "1387/01/01"
        Me.Z_Z_Date.Z_IS_No_Roz = False
        Me.Z_Z_Date.z_IS_No_Sale = True
        '
        'Z_SL_Ghasab
        '
        Me.Z_SL_Ghasab.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Ghasab.Caption = "قصاب:"
        Me.Z_SL_Ghasab.Caption_Visible = True
        Me.Z_SL_Ghasab.Code = 0
        Me.Z_SL_Ghasab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Ghasab.ID = CType(112, Long)
        Me.Z_SL_Ghasab.IS_Check = False
        Me.Z_SL_Ghasab.IS_NextFocus = True
        Me.Z_SL_Ghasab.Location = New System.Drawing.Point(167, 91)
        Me.Z_SL_Ghasab.Name = "Z_SL_Ghasab"
        Me.Z_SL_Ghasab.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Zebh_Ghasab
        Me.Z_SL_Ghasab.Size = New System.Drawing.Size(317, 36)
        Me.Z_SL_Ghasab.SQL_Filter = Nothing
        Me.Z_SL_Ghasab.TabIndex = 17
        Me.Z_SL_Ghasab.Value = CType(112, Long)
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.LightGray
        Me.TabPage3.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage3.Controls.Add(Me.Checkbox2)
        Me.TabPage3.Controls.Add(Me.CHB_Tahvil)
        Me.TabPage3.Controls.Add(Me.GR_Tahvil)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(769, 422)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "تحویل"
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Kala_NoeCode = 0
        Me.Z_Tahsildar.Location = New System.Drawing.Point(290, 264)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(318, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 11
        Me.Z_Tahsildar.Value = CType(0, Long)
        '
        'Checkbox2
        '
        Me.Checkbox2.AutoSize = True
        Me.Checkbox2.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox2.IS_NextFocus = True
        Me.Checkbox2.Location = New System.Drawing.Point(608, 266)
        Me.Checkbox2.Name = "Checkbox2"
        Me.Checkbox2.Size = New System.Drawing.Size(134, 33)
        Me.Checkbox2.TabIndex = 10
        Me.Checkbox2.Text = "توسط تحصیلدار:"
        Me.Checkbox2.UseVisualStyleBackColor = True
        '
        'CHB_Tahvil
        '
        Me.CHB_Tahvil.AutoSize = True
        Me.CHB_Tahvil.BackColor = System.Drawing.Color.LightGray
        Me.CHB_Tahvil.IS_NextFocus = True
        Me.CHB_Tahvil.Location = New System.Drawing.Point(614, 16)
        Me.CHB_Tahvil.Name = "CHB_Tahvil"
        Me.CHB_Tahvil.Size = New System.Drawing.Size(140, 33)
        Me.CHB_Tahvil.TabIndex = 3
        Me.CHB_Tahvil.Text = "قربانی تحویل شد"
        Me.CHB_Tahvil.UseVisualStyleBackColor = False
        '
        'GR_Tahvil
        '
        Me.GR_Tahvil.Controls.Add(Me.GroupBox6)
        Me.GR_Tahvil.Controls.Add(Me.txt_T_Name)
        Me.GR_Tahvil.Controls.Add(Me.Label21)
        Me.GR_Tahvil.Controls.Add(Me.Label18)
        Me.GR_Tahvil.Controls.Add(Me.txt_T_Matn)
        Me.GR_Tahvil.Controls.Add(Me.Label22)
        Me.GR_Tahvil.Controls.Add(Me.Z_Date3)
        Me.GR_Tahvil.Enabled = False
        Me.GR_Tahvil.Location = New System.Drawing.Point(11, 16)
        Me.GR_Tahvil.Name = "GR_Tahvil"
        Me.GR_Tahvil.Size = New System.Drawing.Size(748, 233)
        Me.GR_Tahvil.TabIndex = 4
        Me.GR_Tahvil.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.txt_T_Vazn)
        Me.GroupBox6.Controls.Add(Me.CHB_T_Shaghe)
        Me.GroupBox6.Controls.Add(Me.CHB_T_Ran)
        Me.GroupBox6.Controls.Add(Me.CHB_T_Kale)
        Me.GroupBox6.Controls.Add(Me.CHB_T_Jigar)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 87)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox6.Size = New System.Drawing.Size(733, 72)
        Me.GroupBox6.TabIndex = 27
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "قطعات تحویلی"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(142, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 29)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "کیلوگرم"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(273, 34)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(105, 29)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "گوشت به وزن:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_T_Vazn
        '
        Me.txt_T_Vazn.IS_NextFocus = True
        Me.txt_T_Vazn.IS_No_Clear = False
        Me.txt_T_Vazn.IS_Number = ESH.Tools.Textbox.Noe_Text.Money
        Me.txt_T_Vazn.IS_Validate = False
        Me.txt_T_Vazn.Location = New System.Drawing.Point(206, 30)
        Me.txt_T_Vazn.MaxLength = 5
        Me.txt_T_Vazn.Name = "txt_T_Vazn"
        Me.txt_T_Vazn.Size = New System.Drawing.Size(67, 36)
        Me.txt_T_Vazn.TabIndex = 5
        Me.txt_T_Vazn.Text = "0"
        Me.txt_T_Vazn.Value = New Decimal(0)
        '
        'CHB_T_Shaghe
        '
        Me.CHB_T_Shaghe.AutoSize = True
        Me.CHB_T_Shaghe.IS_NextFocus = True
        Me.CHB_T_Shaghe.Location = New System.Drawing.Point(372, 31)
        Me.CHB_T_Shaghe.Name = "CHB_T_Shaghe"
        Me.CHB_T_Shaghe.Size = New System.Drawing.Size(60, 33)
        Me.CHB_T_Shaghe.TabIndex = 3
        Me.CHB_T_Shaghe.Text = "شقه"
        Me.CHB_T_Shaghe.UseVisualStyleBackColor = True
        '
        'CHB_T_Ran
        '
        Me.CHB_T_Ran.AutoSize = True
        Me.CHB_T_Ran.IS_NextFocus = True
        Me.CHB_T_Ran.Location = New System.Drawing.Point(456, 31)
        Me.CHB_T_Ran.Name = "CHB_T_Ran"
        Me.CHB_T_Ran.Size = New System.Drawing.Size(53, 33)
        Me.CHB_T_Ran.TabIndex = 2
        Me.CHB_T_Ran.Text = "ران"
        Me.CHB_T_Ran.UseVisualStyleBackColor = True
        '
        'CHB_T_Kale
        '
        Me.CHB_T_Kale.AutoSize = True
        Me.CHB_T_Kale.IS_NextFocus = True
        Me.CHB_T_Kale.Location = New System.Drawing.Point(533, 31)
        Me.CHB_T_Kale.Name = "CHB_T_Kale"
        Me.CHB_T_Kale.Size = New System.Drawing.Size(94, 33)
        Me.CHB_T_Kale.TabIndex = 1
        Me.CHB_T_Kale.Text = "کله و پاچه"
        Me.CHB_T_Kale.UseVisualStyleBackColor = True
        '
        'CHB_T_Jigar
        '
        Me.CHB_T_Jigar.AutoSize = True
        Me.CHB_T_Jigar.IS_NextFocus = True
        Me.CHB_T_Jigar.Location = New System.Drawing.Point(651, 31)
        Me.CHB_T_Jigar.Name = "CHB_T_Jigar"
        Me.CHB_T_Jigar.Size = New System.Drawing.Size(57, 33)
        Me.CHB_T_Jigar.TabIndex = 0
        Me.CHB_T_Jigar.Text = "جگر"
        Me.CHB_T_Jigar.UseVisualStyleBackColor = True
        '
        'txt_T_Name
        '
        Me.txt_T_Name.IS_NextFocus = True
        Me.txt_T_Name.IS_No_Clear = False
        Me.txt_T_Name.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_T_Name.IS_Validate = True
        Me.txt_T_Name.Location = New System.Drawing.Point(6, 36)
        Me.txt_T_Name.MaxLength = 50
        Me.txt_T_Name.Name = "txt_T_Name"
        Me.txt_T_Name.Size = New System.Drawing.Size(328, 36)
        Me.txt_T_Name.TabIndex = 26
        Me.txt_T_Name.Value = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(340, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 29)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "تحویل گیرنده:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(689, 175)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 29)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "شرح:"
        '
        'txt_T_Matn
        '
        Me.txt_T_Matn.IS_NextFocus = True
        Me.txt_T_Matn.IS_No_Clear = False
        Me.txt_T_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_T_Matn.IS_Validate = False
        Me.txt_T_Matn.Location = New System.Drawing.Point(6, 171)
        Me.txt_T_Matn.MaxLength = 200
        Me.txt_T_Matn.Name = "txt_T_Matn"
        Me.txt_T_Matn.Size = New System.Drawing.Size(679, 36)
        Me.txt_T_Matn.TabIndex = 24
        Me.txt_T_Matn.Value = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(654, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 29)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "تاریخ تحویل:"
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(444, 36)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(208, 36)
        Me.Z_Date3.TabIndex = 19
        Me.Z_Date3.Value = "1387/01/01"
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Z_Pardakht1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(769, 422)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "دریافتها"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Z_Pardakht1
        '
        Me.Z_Pardakht1.Code_HS = 0
        Me.Z_Pardakht1.Code_KH = 0
        Me.Z_Pardakht1.Code_MA = 0
        Me.Z_Pardakht1.Code_NN = 0
        Me.Z_Pardakht1.Enabled = False
        Me.Z_Pardakht1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Pardakht1.IS_Madad = False
        Me.Z_Pardakht1.Location = New System.Drawing.Point(6, 6)
        Me.Z_Pardakht1.Name = "Z_Pardakht1"
        Me.Z_Pardakht1.Noe_NN = Renbeno.Z_SH.Noe_SMA.K_Zebh
        Me.Z_Pardakht1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Pardakht1.Size = New System.Drawing.Size(757, 410)
        Me.Z_Pardakht1.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Z_Costume1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 38)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(769, 422)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "اطلاعات سفارشی"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(77, 6)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Zebh"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 410)
        Me.Z_Costume1.TabIndex = 3
        Me.Z_Costume1.xCls_Custome = Z_Costume2
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر:"
        Me.Z_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayer.ID = "0"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Kala_NoeCode = 0
        Me.Z_Khayer.Location = New System.Drawing.Point(12, 39)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.NoeCode = 0
        Me.Z_Khayer.Size = New System.Drawing.Size(433, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.TabIndex = 4
        Me.Z_Khayer.Value = CType(0, Long)
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(451, 39)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Frm_K_Zebh
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(801, 658)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.lblHorof)
        Me.Controls.Add(Me.Z_Khayer)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Frm_K_Zebh"
        Me.Text = "ثبت سفارشات ذبح قربانی"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GR_Zebh.ResumeLayout(False)
        Me.GR_Zebh.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GR_Tahvil.ResumeLayout(False)
        Me.GR_Tahvil.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Sl_Noe As Renbeno.Z_Select
    Friend WithEvents Z_Sl_Shive As Renbeno.Z_Select
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNiat As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Mohal As Renbeno.Z_Select
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPelak As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNum As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtVazn As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGhosht As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtADD As ESH.Tools.Textbox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CHB_Zebh As ESH.Tools.Checkbox
    Friend WithEvents GR_Zebh As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_Z_Pelak As ESH.Tools.Textbox
    Friend WithEvents Z_Z_Date As Renbeno.Z_Date
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Ghasab As Renbeno.Z_Select
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_Z_Vazn As ESH.Tools.Textbox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_Z_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Tahvil As ESH.Tools.Checkbox
    Friend WithEvents GR_Tahvil As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_T_Matn As ESH.Tools.Textbox
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_T_Name As ESH.Tools.Textbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt_T_Vazn As ESH.Tools.Textbox
    Friend WithEvents CHB_T_Shaghe As ESH.Tools.Checkbox
    Friend WithEvents CHB_T_Ran As ESH.Tools.Checkbox
    Friend WithEvents CHB_T_Kale As ESH.Tools.Checkbox
    Friend WithEvents CHB_T_Jigar As ESH.Tools.Checkbox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Pardakht1 As Renbeno.Z_Pardakht
    Friend WithEvents Z_SUM_Khayer1 As Renbeno.Z_SUM_Khayer
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_Jigar As ESH.Tools.Textbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_Kale As ESH.Tools.Textbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_Shaghe As ESH.Tools.Textbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_Ran As ESH.Tools.Textbox
    Friend WithEvents cmdTasvie As System.Windows.Forms.Button
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents Checkbox2 As ESH.Tools.Checkbox
End Class
