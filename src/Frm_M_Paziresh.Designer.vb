<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Paziresh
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
        Dim Cls As New Cls_Custome
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.Z_SL_Mohaghegh = New Renbeno.Z_Select
        Me.Z_Atach1 = New ESH.Tools.Z_Atach
        Me.Z_Date_Tavalod = New Renbeno.Z_Date
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtHamsar = New ESH.Tools.Textbox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMobile = New ESH.Tools.Textbox
        Me.Z_SL_Sahm = New Renbeno.Z_Select
        Me.Label21 = New System.Windows.Forms.Label
        Me.cmb_Jens = New ESH.Tools.ComboBox
        Me.txtShenasname = New ESH.Tools.Textbox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtCode_Meli = New ESH.Tools.Textbox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtFather = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFame = New ESH.Tools.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtName = New ESH.Tools.Textbox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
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
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(618, 30)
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
        Me.CmdSave.Location = New System.Drawing.Point(746, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعا" & _
                "ت بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Just_Int
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(674, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(108, 36)
        Me.txtCode.TabIndex = 0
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
        Me.GroupBox1.Location = New System.Drawing.Point(11, 492)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(853, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(149, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(494, 37)
        Me.Z_User_Combo1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(760, 283)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(9, 249)
        Me.txtMatn.MaxLength = 5000
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(745, 134)
        Me.txtMatn.TabIndex = 11
        Me.txtMatn.Value = ""
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(788, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Z_Date1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Z_SL_Mohaghegh)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(829, 74)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Z_Date1
        '
        Me.Z_Date1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(445, 26)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_SL_Mohaghegh
        '
        Me.Z_SL_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mohaghegh.Caption = "پذیرش کننده:"
        Me.Z_SL_Mohaghegh.Caption_Visible = True
        Me.Z_SL_Mohaghegh.Code = CType(0, Long)
        Me.Z_SL_Mohaghegh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mohaghegh.ID = CType(205, Long)
        Me.Z_SL_Mohaghegh.IS_Check = False
        Me.Z_SL_Mohaghegh.IS_NextFocus = True
        Me.Z_SL_Mohaghegh.Location = New System.Drawing.Point(6, 26)
        Me.Z_SL_Mohaghegh.Name = "Z_SL_Mohaghegh"
        Me.Z_SL_Mohaghegh.Noe_Form = Z_Select.Noe_SMA.M_Tahgig_Mohageg
        Me.Z_SL_Mohaghegh.Size = New System.Drawing.Size(433, 36)
        Me.Z_SL_Mohaghegh.SQL_Filter = Nothing
        Me.Z_SL_Mohaghegh.TabIndex = 2
        Me.Z_SL_Mohaghegh.Value = CType(205, Long)
        '
        'Z_Atach1
        '
        Me.Z_Atach1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Z_Atach1.Caption = "پیوستها:"
        Me.Z_Atach1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Atach1.Location = New System.Drawing.Point(15, 457)
        Me.Z_Atach1.Name = "Z_Atach1"
        Me.Z_Atach1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Atach1.Size = New System.Drawing.Size(849, 35)
        Me.Z_Atach1.TabIndex = 3
        '
        'Z_Date_Tavalod
        '
        Me.Z_Date_Tavalod.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Tavalod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Tavalod.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Tavalod.IS_NextFocus = True
        Me.Z_Date_Tavalod.Location = New System.Drawing.Point(9, 150)
        Me.Z_Date_Tavalod.Name = "Z_Date_Tavalod"
        Me.Z_Date_Tavalod.Size = New System.Drawing.Size(158, 36)
        Me.Z_Date_Tavalod.TabIndex = 7
        Me.Z_Date_Tavalod.Value = "1387/01/01"
        Me.Z_Date_Tavalod.Z_IS_No_Roz = False
        Me.Z_Date_Tavalod.z_IS_No_Sale = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(173, 157)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label20.Size = New System.Drawing.Size(77, 29)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "تاریخ تولد:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(11, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(853, 434)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtHamsar)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtMobile)
        Me.TabPage1.Controls.Add(Me.Z_SL_Sahm)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.cmb_Jens)
        Me.TabPage1.Controls.Add(Me.txtShenasname)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtCode_Meli)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtFather)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtFame)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Z_Date_Tavalod)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(845, 392)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "اطلاعات اولیه"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtHamsar
        '
        Me.txtHamsar.BackColor = System.Drawing.Color.White
        Me.txtHamsar.IS_NextFocus = True
        Me.txtHamsar.IS_No_Clear = False
        Me.txtHamsar.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtHamsar.IS_Validate = False
        Me.txtHamsar.Location = New System.Drawing.Point(322, 200)
        Me.txtHamsar.MaxLength = 50
        Me.txtHamsar.Name = "txtHamsar"
        Me.txtHamsar.Size = New System.Drawing.Size(162, 36)
        Me.txtHamsar.TabIndex = 9
        Me.txtHamsar.Value = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(490, 204)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 29)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "نام همسر:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(740, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 29)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "شماره همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_No_Clear = False
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Just_Int
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(573, 200)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(159, 36)
        Me.txtMobile.TabIndex = 8
        Me.txtMobile.Text = "0"
        Me.txtMobile.Value = CType(0, Long)
        '
        'Z_SL_Sahm
        '
        Me.Z_SL_Sahm.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Sahm.Caption = "سهم:"
        Me.Z_SL_Sahm.Caption_Visible = True
        Me.Z_SL_Sahm.Code = CType(0, Long)
        Me.Z_SL_Sahm.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Sahm.ID = CType(200, Long)
        Me.Z_SL_Sahm.IS_Check = False
        Me.Z_SL_Sahm.IS_NextFocus = True
        Me.Z_SL_Sahm.Location = New System.Drawing.Point(9, 200)
        Me.Z_SL_Sahm.Name = "Z_SL_Sahm"
        Me.Z_SL_Sahm.Noe_Form = Z_Select.Noe_SMA.M_Sahm
        Me.Z_SL_Sahm.Size = New System.Drawing.Size(307, 36)
        Me.Z_SL_Sahm.SQL_Filter = Nothing
        Me.Z_SL_Sahm.TabIndex = 10
        Me.Z_SL_Sahm.Value = CType(200, Long)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(332, 107)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 29)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "جنسیت:"
        '
        'cmb_Jens
        '
        Me.cmb_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Jens.FormattingEnabled = True
        Me.cmb_Jens.IS_NextFocus = True
        Me.cmb_Jens.Items.AddRange(New Object() {"1 - زن", "2 - مرد"})
        Me.cmb_Jens.Location = New System.Drawing.Point(234, 103)
        Me.cmb_Jens.Name = "cmb_Jens"
        Me.cmb_Jens.Size = New System.Drawing.Size(95, 37)
        Me.cmb_Jens.TabIndex = 3
        Me.cmb_Jens.Value = -1
        '
        'txtShenasname
        '
        Me.txtShenasname.IS_NextFocus = True
        Me.txtShenasname.IS_No_Clear = False
        Me.txtShenasname.IS_Number = ESH.Tools.Textbox.Noe_Text.Just_Int
        Me.txtShenasname.IS_Validate = False
        Me.txtShenasname.Location = New System.Drawing.Point(9, 103)
        Me.txtShenasname.MaxLength = 10
        Me.txtShenasname.Name = "txtShenasname"
        Me.txtShenasname.Size = New System.Drawing.Size(106, 36)
        Me.txtShenasname.TabIndex = 4
        Me.txtShenasname.Text = "0"
        Me.txtShenasname.Value = CType(0, Long)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(115, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 29)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "شماره شناسنامه:"
        '
        'txtCode_Meli
        '
        Me.txtCode_Meli.IS_NextFocus = True
        Me.txtCode_Meli.IS_No_Clear = False
        Me.txtCode_Meli.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode_Meli.IS_Validate = False
        Me.txtCode_Meli.Location = New System.Drawing.Point(403, 153)
        Me.txtCode_Meli.MaxLength = 12
        Me.txtCode_Meli.Name = "txtCode_Meli"
        Me.txtCode_Meli.Size = New System.Drawing.Size(165, 36)
        Me.txtCode_Meli.TabIndex = 6
        Me.txtCode_Meli.Text = "0"
        Me.txtCode_Meli.Value = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(574, 157)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 29)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "کد ملی:"
        '
        'txtFather
        '
        Me.txtFather.BackColor = System.Drawing.Color.White
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_No_Clear = False
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(666, 153)
        Me.txtFather.MaxLength = 50
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(124, 36)
        Me.txtFather.TabIndex = 5
        Me.txtFather.Value = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(789, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 29)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "نام پدر:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(570, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 29)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.BackColor = System.Drawing.Color.White
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_No_Clear = False
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(403, 103)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(164, 36)
        Me.txtFame.TabIndex = 2
        Me.txtFame.Value = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(791, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 29)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "نام:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(666, 103)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(125, 36)
        Me.txtName.TabIndex = 1
        Me.txtName.Value = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(845, 392)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(104, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "M_Paziresh"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 329)
        Me.Z_Costume1.TabIndex = 2
        Me.Z_Costume1.xCls_Custome = Cls
        '
        'Frm_M_Paziresh
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(874, 567)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Z_Atach1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Paziresh"
        Me.Text = "پذیرش مددجو"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Z_User_Combo
    Friend WithEvents Z_Atach1 As ESH.Tools.Z_Atach
    Friend WithEvents Z_SL_Mohaghegh As Z_Select
    Friend WithEvents Z_Date_Tavalod As Z_Date
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Z_Costume
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents txtFather As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCode_Meli As ESH.Tools.Textbox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtShenasname As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmb_Jens As ESH.Tools.ComboBox
    Friend WithEvents Z_SL_Sahm As Z_Select
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents txtHamsar As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
