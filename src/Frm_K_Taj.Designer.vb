<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Taj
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNameTaj = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSefaresh = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMarhom = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.Z_SL_Marasem = New Renbeno.Z_Select()
        Me.Z_SL_Taj = New Renbeno.Z_Select()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_Price = New ESH.Tools.Z_Price()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.Z_SL_Shive = New Renbeno.Z_Select()
        Me.Checkbox2 = New ESH.Tools.Checkbox()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTel1 = New ESH.Tools.Textbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTel2 = New ESH.Tools.Textbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Z_ADD1 = New Renbeno.Z_ADD()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(826, 430)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_Khayer)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtNameTaj)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtSefaresh)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtMarhom)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.Z_SL_Marasem)
        Me.TabPage1.Controls.Add(Me.Z_SL_Taj)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Z_Price)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Z_Date3)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.Z_SL_Shive)
        Me.TabPage1.Controls.Add(Me.Checkbox2)
        Me.TabPage1.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(818, 388)
        Me.TabPage1.Text = "سفارش"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.txtMobile)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txtTel1)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.txtTel2)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Z_ADD1)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txtMatn)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(818, 388)
        Me.TabPage2.Text = "مراسم"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(818, 388)
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(722, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "رسید:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(412, 10)
        Me.txtCode.MaxLength = 9
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(120, 36)
        Me.txtCode.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(312, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "تاریخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(8, 10)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        Me.Z_Date1.TabIndex = 1
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر:"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Location = New System.Drawing.Point(8, 56)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.Size = New System.Drawing.Size(797, 36)
        Me.Z_Khayer.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(722, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "نام اهداکننده:"
        '
        'txtNameTaj
        '
        Me.txtNameTaj.IS_NextFocus = True
        Me.txtNameTaj.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtNameTaj.IS_Validate = False
        Me.txtNameTaj.Location = New System.Drawing.Point(412, 102)
        Me.txtNameTaj.MaxLength = 100
        Me.txtNameTaj.Name = "txtNameTaj"
        Me.txtNameTaj.Size = New System.Drawing.Size(300, 36)
        Me.txtNameTaj.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(312, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "سفارش دهنده:"
        '
        'txtSefaresh
        '
        Me.txtSefaresh.IS_NextFocus = True
        Me.txtSefaresh.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtSefaresh.IS_Validate = False
        Me.txtSefaresh.Location = New System.Drawing.Point(8, 102)
        Me.txtSefaresh.MaxLength = 100
        Me.txtSefaresh.Name = "txtSefaresh"
        Me.txtSefaresh.Size = New System.Drawing.Size(290, 36)
        Me.txtSefaresh.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(722, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "مرحوم/مرحومه:"
        '
        'txtMarhom
        '
        Me.txtMarhom.IS_NextFocus = True
        Me.txtMarhom.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMarhom.IS_Validate = True
        Me.txtMarhom.Location = New System.Drawing.Point(412, 148)
        Me.txtMarhom.MaxLength = 100
        Me.txtMarhom.Name = "txtMarhom"
        Me.txtMarhom.Size = New System.Drawing.Size(300, 36)
        Me.txtMarhom.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(312, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "تاریخ مراسم:"
        '
        'Z_Date2
        '
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(8, 148)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        Me.Z_Date2.TabIndex = 6
        '
        'Z_SL_Marasem
        '
        Me.Z_SL_Marasem.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Marasem.Caption = "نوع مراسم:"
        Me.Z_SL_Marasem.Caption_Visible = True
        Me.Z_SL_Marasem.IS_Check = False
        Me.Z_SL_Marasem.IS_NextFocus = True
        Me.Z_SL_Marasem.Location = New System.Drawing.Point(410, 194)
        Me.Z_SL_Marasem.Name = "Z_SL_Marasem"
        Me.Z_SL_Marasem.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Noe_Marasam
        Me.Z_SL_Marasem.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Marasem.TabIndex = 7
        '
        'Z_SL_Taj
        '
        Me.Z_SL_Taj.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Taj.Caption = "نوع سفارش:"
        Me.Z_SL_Taj.Caption_Visible = True
        Me.Z_SL_Taj.IS_Check = False
        Me.Z_SL_Taj.IS_NextFocus = True
        Me.Z_SL_Taj.Location = New System.Drawing.Point(8, 194)
        Me.Z_SL_Taj.Name = "Z_SL_Taj"
        Me.Z_SL_Taj.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Noe_Sefaresh
        Me.Z_SL_Taj.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Taj.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(722, 244)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "ارزش ریالی:"
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(412, 240)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(200, 36)
        Me.Z_Price.z_Price = 0R
        Me.Z_Price.z_RedOnly = False
        Me.Z_Price.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(312, 244)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "تاریخ برگشت:"
        '
        'Z_Date3
        '
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(8, 240)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        Me.Z_Date3.TabIndex = 10
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "درآمد:"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Location = New System.Drawing.Point(410, 286)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.Size = New System.Drawing.Size(395, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS = 1"
        Me.Z_Hesab.TabIndex = 11
        '
        'Z_SL_Shive
        '
        Me.Z_SL_Shive.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Shive.Caption = "شیوه پرداخت:"
        Me.Z_SL_Shive.Caption_Visible = True
        Me.Z_SL_Shive.IS_Check = False
        Me.Z_SL_Shive.IS_NextFocus = True
        Me.Z_SL_Shive.Location = New System.Drawing.Point(8, 286)
        Me.Z_SL_Shive.Name = "Z_SL_Shive"
        Me.Z_SL_Shive.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Shive
        Me.Z_SL_Shive.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Shive.TabIndex = 12
        '
        'Checkbox2
        '
        Me.Checkbox2.AutoSize = True
        Me.Checkbox2.IS_NextFocus = True
        Me.Checkbox2.Location = New System.Drawing.Point(722, 334)
        Me.Checkbox2.Name = "Checkbox2"
        Me.Checkbox2.Text = "تحصیلدار:"
        Me.Checkbox2.UseVisualStyleBackColor = True
        Me.Checkbox2.TabIndex = 13
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Location = New System.Drawing.Point(8, 332)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.Size = New System.Drawing.Size(709, 36)
        Me.Z_Tahsildar.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(722, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(412, 10)
        Me.txtMobile.MaxLength = 50
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(300, 36)
        Me.txtMobile.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(312, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "تلفن 1:"
        '
        'txtTel1
        '
        Me.txtTel1.IS_NextFocus = True
        Me.txtTel1.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel1.IS_Validate = False
        Me.txtTel1.Location = New System.Drawing.Point(8, 10)
        Me.txtTel1.MaxLength = 50
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(290, 36)
        Me.txtTel1.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(722, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "تلفن 2:"
        '
        'txtTel2
        '
        Me.txtTel2.IS_NextFocus = True
        Me.txtTel2.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel2.IS_Validate = False
        Me.txtTel2.Location = New System.Drawing.Point(412, 56)
        Me.txtTel2.MaxLength = 50
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(300, 36)
        Me.txtTel2.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(722, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "آدرس مراسم:"
        '
        'Z_ADD1
        '
        Me.Z_ADD1.ADD_Desc = ""
        Me.Z_ADD1.ADD_Pelak = 0.0R
        Me.Z_ADD1.ADD_Vahed = CType(0, Long)
        Me.Z_ADD1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_ADD1.ID = 0.0R
        Me.Z_ADD1.Location = New System.Drawing.Point(8, 102)
        Me.Z_ADD1.Name = "Z_ADD1"
        Me.Z_ADD1.Noe_List = 0
        Me.Z_ADD1.Noe_Map = Renbeno.Z_SH.Noe_SMA.K_Taj
        Me.Z_ADD1.Size = New System.Drawing.Size(709, 36)
        Me.Z_ADD1.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(722, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(8, 148)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(709, 36)
        Me.txtMatn.TabIndex = 4
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(100, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Taj"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 358)
        Me.Z_Costume1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 450)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(827, 68)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.TabIndex = 9
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(120, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(587, 37)
        Me.Z_User_Combo1.TabIndex = 2
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        Me.CmdExit.TabIndex = 3
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(720, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        Me.CmdSave.TabIndex = 0
        '
        'ToltHelp
        '
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_K_Taj
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(850, 530)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Taj"
        Me.Text = "ثبت سفارش تاج گل"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNameTaj As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSefaresh As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMarhom As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents Z_SL_Marasem As Renbeno.Z_Select
    Friend WithEvents Z_SL_Taj As Renbeno.Z_Select
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents Z_SL_Shive As Renbeno.Z_Select
    Friend WithEvents Checkbox2 As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTel1 As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Z_ADD1 As Renbeno.Z_ADD
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
