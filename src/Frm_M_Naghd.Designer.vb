<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Naghd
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtGhabz = New ESH.Tools.Textbox()
        Me.Z_Afrad = New Renbeno.Z_SH()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Z_Price = New ESH.Tools.Z_Price()
        Me.lblHorof = New System.Windows.Forms.Label()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CMB_Shive = New ESH.Tools.ComboBox()
        Me.Z_Sandogh = New Renbeno.Z_SH()
        Me.Z_Bank = New Renbeno.Z_SH()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFish = New ESH.Tools.Textbox()
        Me.Z_SL_Monasebat = New Renbeno.Z_Select()
        Me.CHB_Mosavabe = New ESH.Tools.Checkbox()
        Me.Z_Masavabe = New Renbeno.Z_SH()
        Me.Z_SUM_Madad1 = New Renbeno.Z_SUM_Madad()
        Me.CHB_Mostamari = New ESH.Tools.Checkbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBabat = New ESH.Tools.Textbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(814, 610)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtGhabz)
        Me.TabPage1.Controls.Add(Me.Z_Afrad)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Z_Price)
        Me.TabPage1.Controls.Add(Me.lblHorof)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.CMB_Shive)
        Me.TabPage1.Controls.Add(Me.Z_Sandogh)
        Me.TabPage1.Controls.Add(Me.Z_Bank)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtFish)
        Me.TabPage1.Controls.Add(Me.Z_SL_Monasebat)
        Me.TabPage1.Controls.Add(Me.CHB_Mosavabe)
        Me.TabPage1.Controls.Add(Me.Z_Masavabe)
        Me.TabPage1.Controls.Add(Me.Z_SUM_Madad1)
        Me.TabPage1.Controls.Add(Me.CHB_Mostamari)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtBabat)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(806, 568)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "کمک نقدی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(765, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(680, 10)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(77, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(620, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(450, 10)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(390, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "قبض:"
        '
        'txtGhabz
        '
        Me.txtGhabz.IS_NextFocus = True
        Me.txtGhabz.IS_No_Clear = False
        Me.txtGhabz.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtGhabz.IS_Validate = False
        Me.txtGhabz.Location = New System.Drawing.Point(300, 10)
        Me.txtGhabz.MaxLength = 10
        Me.txtGhabz.Name = "txtGhabz"
        Me.txtGhabz.Size = New System.Drawing.Size(84, 36)
        Me.txtGhabz.TabIndex = 5
        '
        'Z_Afrad
        '
        Me.Z_Afrad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Afrad.Caption = "مددجو:"
        Me.Z_Afrad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Afrad.ID = "0"
        Me.Z_Afrad.IS_NextFocus = True
        Me.Z_Afrad.Kala_NoeCode = 0
        Me.Z_Afrad.Location = New System.Drawing.Point(340, 56)
        Me.Z_Afrad.Name = "Z_Afrad"
        Me.Z_Afrad.Name_Code = "Code_MA"
        Me.Z_Afrad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Afrad.Name_Table = "M_Afrad"
        Me.Z_Afrad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Afrad.NoeCode = 0
        Me.Z_Afrad.Size = New System.Drawing.Size(460, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(720, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "مبلغ:"
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(590, 102)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(124, 36)
        Me.Z_Price.TabIndex = 8
        Me.Z_Price.text = "0"
        Me.Z_Price.z_Price = 0.0R
        Me.Z_Price.z_RedOnly = False
        '
        'lblHorof
        '
        Me.lblHorof.AutoSize = True
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.Location = New System.Drawing.Point(340, 106)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.TabIndex = 9
        Me.lblHorof.Text = "------------------"
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل هزینه:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(340, 148)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(460, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =2"
        Me.Z_Hesab.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(692, 198)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "نحوه پرداخت:"
        '
        'CMB_Shive
        '
        Me.CMB_Shive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Shive.FormattingEnabled = True
        Me.CMB_Shive.IS_NextFocus = True
        Me.CMB_Shive.Items.AddRange(New Object() {"پرداخت نقدی از صندوق", "پرداخت از حساب بانکی"})
        Me.CMB_Shive.Location = New System.Drawing.Point(470, 194)
        Me.CMB_Shive.Name = "CMB_Shive"
        Me.CMB_Shive.Size = New System.Drawing.Size(217, 37)
        Me.CMB_Shive.TabIndex = 12
        Me.CMB_Shive.Value = -1
        '
        'Z_Sandogh
        '
        Me.Z_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sandogh.Caption = "صندوق:"
        Me.Z_Sandogh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sandogh.ID = "0"
        Me.Z_Sandogh.IS_NextFocus = True
        Me.Z_Sandogh.Kala_NoeCode = 0
        Me.Z_Sandogh.Location = New System.Drawing.Point(340, 240)
        Me.Z_Sandogh.Name = "Z_Sandogh"
        Me.Z_Sandogh.Name_Code = "Code_SN"
        Me.Z_Sandogh.Name_Name = "Name_SN"
        Me.Z_Sandogh.Name_Table = "S_Sandogh"
        Me.Z_Sandogh.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Sandogh
        Me.Z_Sandogh.NoeCode = 0
        Me.Z_Sandogh.Size = New System.Drawing.Size(460, 36)
        Me.Z_Sandogh.SQL = Nothing
        Me.Z_Sandogh.TabIndex = 13
        '
        'Z_Bank
        '
        Me.Z_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bank.Caption = "حساب بانکی:"
        Me.Z_Bank.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bank.ID = "0"
        Me.Z_Bank.IS_NextFocus = True
        Me.Z_Bank.Kala_NoeCode = 0
        Me.Z_Bank.Location = New System.Drawing.Point(340, 286)
        Me.Z_Bank.Name = "Z_Bank"
        Me.Z_Bank.Name_Code = "Code_Bank"
        Me.Z_Bank.Name_Name = "Name_Bank"
        Me.Z_Bank.Name_Table = "S_Bank"
        Me.Z_Bank.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Bank
        Me.Z_Bank.NoeCode = 0
        Me.Z_Bank.Size = New System.Drawing.Size(460, 36)
        Me.Z_Bank.SQL = Nothing
        Me.Z_Bank.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(702, 336)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "شماره فیش:"
        '
        'txtFish
        '
        Me.txtFish.IS_NextFocus = True
        Me.txtFish.IS_No_Clear = False
        Me.txtFish.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtFish.IS_Validate = True
        Me.txtFish.Location = New System.Drawing.Point(560, 332)
        Me.txtFish.MaxLength = 50
        Me.txtFish.Name = "txtFish"
        Me.txtFish.Size = New System.Drawing.Size(137, 36)
        Me.txtFish.TabIndex = 16
        '
        'Z_SL_Monasebat
        '
        Me.Z_SL_Monasebat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Monasebat.Caption = "مناسبت:"
        Me.Z_SL_Monasebat.Caption_Visible = True
        Me.Z_SL_Monasebat.Code = CType(0, Long)
        Me.Z_SL_Monasebat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Monasebat.IS_Check = False
        Me.Z_SL_Monasebat.IS_NextFocus = True
        Me.Z_SL_Monasebat.Location = New System.Drawing.Point(340, 378)
        Me.Z_SL_Monasebat.Name = "Z_SL_Monasebat"
        Me.Z_SL_Monasebat.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Monasebat
        Me.Z_SL_Monasebat.Size = New System.Drawing.Size(460, 36)
        Me.Z_SL_Monasebat.SQL_Filter = Nothing
        Me.Z_SL_Monasebat.TabIndex = 17
        '
        'CHB_Mosavabe
        '
        Me.CHB_Mosavabe.AutoSize = True
        Me.CHB_Mosavabe.IS_NextFocus = True
        Me.CHB_Mosavabe.Location = New System.Drawing.Point(720, 428)
        Me.CHB_Mosavabe.Name = "CHB_Mosavabe"
        Me.CHB_Mosavabe.TabIndex = 18
        Me.CHB_Mosavabe.Text = "مصوبه:"
        Me.CHB_Mosavabe.UseVisualStyleBackColor = True
        '
        'Z_Masavabe
        '
        Me.Z_Masavabe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Masavabe.Caption = ""
        Me.Z_Masavabe.Enabled = False
        Me.Z_Masavabe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Masavabe.ID = "0"
        Me.Z_Masavabe.IS_NextFocus = True
        Me.Z_Masavabe.Kala_NoeCode = 0
        Me.Z_Masavabe.Location = New System.Drawing.Point(340, 424)
        Me.Z_Masavabe.Name = "Z_Masavabe"
        Me.Z_Masavabe.Name_Code = "Code_M_Mosavabe"
        Me.Z_Masavabe.Name_Name = "'مصوبه شماره ' + ltrim(Code_M_Mosavabe) "
        Me.Z_Masavabe.Name_Table = "M_Mosavabe"
        Me.Z_Masavabe.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Mosavabe
        Me.Z_Masavabe.NoeCode = 0
        Me.Z_Masavabe.Size = New System.Drawing.Size(370, 36)
        Me.Z_Masavabe.SQL = Nothing
        Me.Z_Masavabe.TabIndex = 19
        '
        'Z_SUM_Madad1
        '
        Me.Z_SUM_Madad1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SUM_Madad1.Location = New System.Drawing.Point(10, 56)
        Me.Z_SUM_Madad1.Name = "Z_SUM_Madad1"
        Me.Z_SUM_Madad1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_SUM_Madad1.Size = New System.Drawing.Size(324, 208)
        Me.Z_SUM_Madad1.TabIndex = 20
        '
        'CHB_Mostamari
        '
        Me.CHB_Mostamari.AutoSize = True
        Me.CHB_Mostamari.IS_NextFocus = True
        Me.CHB_Mostamari.Location = New System.Drawing.Point(10, 290)
        Me.CHB_Mostamari.Name = "CHB_Mostamari"
        Me.CHB_Mostamari.TabIndex = 21
        Me.CHB_Mostamari.Text = "محاسبه در مستمری ماهیانه"
        Me.CHB_Mostamari.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(720, 474)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "بابت:"
        '
        'txtBabat
        '
        Me.txtBabat.IS_NextFocus = True
        Me.txtBabat.IS_No_Clear = False
        Me.txtBabat.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtBabat.IS_Validate = False
        Me.txtBabat.Location = New System.Drawing.Point(10, 470)
        Me.txtBabat.MaxLength = 200
        Me.txtBabat.Name = "txtBabat"
        Me.txtBabat.Size = New System.Drawing.Size(700, 36)
        Me.txtBabat.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(720, 520)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 516)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(700, 36)
        Me.txtMatn.TabIndex = 25
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(806, 568)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اطلاعات سفارشی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(104, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "M_Naghd"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 353)
        Me.Z_Costume1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 630)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(815, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(117, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(543, 37)
        Me.Z_User_Combo1.TabIndex = 0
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
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(708, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_M_Naghd
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(837, 705)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Naghd"
        Me.Text = "کمک نقدی به مددجویان"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGhabz As ESH.Tools.Textbox
    Friend WithEvents Z_Afrad As Renbeno.Z_SH
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CMB_Shive As ESH.Tools.ComboBox
    Friend WithEvents Z_Sandogh As Renbeno.Z_SH
    Friend WithEvents Z_Bank As Renbeno.Z_SH
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFish As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Monasebat As Renbeno.Z_Select
    Friend WithEvents CHB_Mosavabe As ESH.Tools.Checkbox
    Friend WithEvents Z_Masavabe As Renbeno.Z_SH
    Friend WithEvents Z_SUM_Madad1 As Renbeno.Z_SUM_Madad
    Friend WithEvents CHB_Mostamari As ESH.Tools.Checkbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBabat As ESH.Tools.Textbox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
