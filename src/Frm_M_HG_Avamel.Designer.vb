<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_HG_Avamel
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
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo
        Me.CHB_BGN = New ESH.Tools.Checkbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtName = New ESH.Tools.Textbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Z_Hesab = New Renbeno.Z_SH
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.Z_Date2 = New Renbeno.Z_Date
        Me.Label4 = New System.Windows.Forms.Label
        Me.Z_Price = New ESH.Tools.Z_Price
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txt_Formul_Price = New ESH.Tools.Textbox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txt_Formul_Filter = New ESH.Tools.Textbox
        Me.CHB_Formul_Filter = New ESH.Tools.Checkbox
        Me.lblTa_KM = New System.Windows.Forms.Label
        Me.lblaz_KM = New System.Windows.Forms.Label
        Me.CHB_Aele = New ESH.Tools.Checkbox
        Me.txtAele1 = New ESH.Tools.Textbox
        Me.txtAele2 = New ESH.Tools.Textbox
        Me.Z_List_Vaziat = New Renbeno.Z_Select_Report
        Me.CHB_Vaziat = New ESH.Tools.Checkbox
        Me.Z_List_Khadamat = New Renbeno.Z_Select_Report
        Me.Z_List_Sahm_M = New Renbeno.Z_Select_Report
        Me.CHB_Khadamat = New ESH.Tools.Checkbox
        Me.CHB_Sahm_M = New ESH.Tools.Checkbox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txt_Formul_ALL = New ESH.Tools.Textbox
        Me.CHB_Formul_ALL = New ESH.Tools.Checkbox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.CmdSave.Location = New System.Drawing.Point(495, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك ا" & _
                "طلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num_Int
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(504, 23)
        Me.txtCode.MaxLength = 4
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(42, 36)
        Me.txtCode.TabIndex = 0
        Me.txtCode.Value = 0L
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 491)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(602, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(376, 37)
        Me.Z_User_Combo1.TabIndex = 3
        '
        'CHB_BGN
        '
        Me.CHB_BGN.AutoSize = True
        Me.CHB_BGN.Checked = True
        Me.CHB_BGN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_BGN.IS_NextFocus = True
        Me.CHB_BGN.Location = New System.Drawing.Point(10, 25)
        Me.CHB_BGN.Name = "CHB_BGN"
        Me.CHB_BGN.Size = New System.Drawing.Size(60, 33)
        Me.CHB_BGN.TabIndex = 2
        Me.CHB_BGN.Text = "فعال"
        Me.CHB_BGN.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(505, 328)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.BackColor = System.Drawing.Color.White
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(17, 325)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(488, 36)
        Me.txtMatn.TabIndex = 3
        Me.txtMatn.Value = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(550, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(76, 23)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(355, 36)
        Me.txtName.TabIndex = 1
        Me.txtName.Value = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(437, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "عنوان:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Hesab
        '
        Me.Z_Hesab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.IS_Shobe_Filter = False
        Me.Z_Hesab.IS_Sub_Data = False
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(16, 23)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(571, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =2"
        Me.Z_Hesab.SQL_Shobe = Nothing
        Me.Z_Hesab.TabIndex = 0
        Me.Z_Hesab.Value = 0L
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(287, 36)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(211, 36)
        Me.Z_Date1.TabIndex = 0
        Me.Z_Date1.Value = "1387/01"
        Me.Z_Date1.Z_IS_No_Roz = True
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(10, 36)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(211, 36)
        Me.Z_Date2.TabIndex = 1
        Me.Z_Date2.Value = "1387/01"
        Me.Z_Date2.Z_IS_No_Roz = True
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(226, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 29)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "ریال"
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(271, 33)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price.TabIndex = 1
        Me.Z_Price.text = "0"
        Me.Z_Price.Value = 0.0R
        Me.Z_Price.z_Price = 0.0R
        Me.Z_Price.z_RedOnly = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(511, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 29)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "از تاریخ:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(223, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 29)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "تا تاریخ:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CHB_BGN)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(601, 69)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Z_Date2)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 67)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(580, 83)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "تاریخ موثر"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(13, 79)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(602, 414)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(594, 372)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_Formul_Price)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.Z_Price)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 156)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(580, 147)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "مبلغ"
        '
        'txt_Formul_Price
        '
        Me.txt_Formul_Price.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_Formul_Price.BackColor = System.Drawing.Color.White
        Me.txt_Formul_Price.Enabled = False
        Me.txt_Formul_Price.IS_NextFocus = True
        Me.txt_Formul_Price.IS_No_Clear = False
        Me.txt_Formul_Price.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Formul_Price.IS_Validate = True
        Me.txt_Formul_Price.Location = New System.Drawing.Point(10, 75)
        Me.txt_Formul_Price.MaxLength = 200
        Me.txt_Formul_Price.Multiline = True
        Me.txt_Formul_Price.Name = "txt_Formul_Price"
        Me.txt_Formul_Price.Size = New System.Drawing.Size(397, 63)
        Me.txt_Formul_Price.TabIndex = 3
        Me.txt_Formul_Price.Value = ""
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(408, 91)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(165, 33)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "مبلغ با ضریب فرمولی"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(482, 35)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(91, 33)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "مبلغ ثابت"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.txt_Formul_Filter)
        Me.TabPage2.Controls.Add(Me.CHB_Formul_Filter)
        Me.TabPage2.Controls.Add(Me.lblTa_KM)
        Me.TabPage2.Controls.Add(Me.lblaz_KM)
        Me.TabPage2.Controls.Add(Me.CHB_Aele)
        Me.TabPage2.Controls.Add(Me.txtAele1)
        Me.TabPage2.Controls.Add(Me.txtAele2)
        Me.TabPage2.Controls.Add(Me.Z_List_Vaziat)
        Me.TabPage2.Controls.Add(Me.CHB_Vaziat)
        Me.TabPage2.Controls.Add(Me.Z_List_Khadamat)
        Me.TabPage2.Controls.Add(Me.Z_List_Sahm_M)
        Me.TabPage2.Controls.Add(Me.CHB_Khadamat)
        Me.TabPage2.Controls.Add(Me.CHB_Sahm_M)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(594, 372)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "فیلترها"
        '
        'txt_Formul_Filter
        '
        Me.txt_Formul_Filter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_Formul_Filter.BackColor = System.Drawing.Color.White
        Me.txt_Formul_Filter.Enabled = False
        Me.txt_Formul_Filter.IS_NextFocus = True
        Me.txt_Formul_Filter.IS_No_Clear = False
        Me.txt_Formul_Filter.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Formul_Filter.IS_Validate = True
        Me.txt_Formul_Filter.Location = New System.Drawing.Point(10, 251)
        Me.txt_Formul_Filter.MaxLength = 1000
        Me.txt_Formul_Filter.Multiline = True
        Me.txt_Formul_Filter.Name = "txt_Formul_Filter"
        Me.txt_Formul_Filter.Size = New System.Drawing.Size(420, 112)
        Me.txt_Formul_Filter.TabIndex = 10
        Me.txt_Formul_Filter.Value = ""
        '
        'CHB_Formul_Filter
        '
        Me.CHB_Formul_Filter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Formul_Filter.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Formul_Filter.IS_NextFocus = True
        Me.CHB_Formul_Filter.Location = New System.Drawing.Point(436, 262)
        Me.CHB_Formul_Filter.Name = "CHB_Formul_Filter"
        Me.CHB_Formul_Filter.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Formul_Filter.TabIndex = 9
        Me.CHB_Formul_Filter.Text = "فیلتر های فرمولی:"
        Me.CHB_Formul_Filter.UseVisualStyleBackColor = False
        '
        'lblTa_KM
        '
        Me.lblTa_KM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_KM.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_KM.Enabled = False
        Me.lblTa_KM.Location = New System.Drawing.Point(206, 27)
        Me.lblTa_KM.Name = "lblTa_KM"
        Me.lblTa_KM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_KM.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_KM.TabIndex = 33
        Me.lblTa_KM.Text = "تا"
        '
        'lblaz_KM
        '
        Me.lblaz_KM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_KM.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_KM.Enabled = False
        Me.lblaz_KM.Location = New System.Drawing.Point(437, 27)
        Me.lblaz_KM.Name = "lblaz_KM"
        Me.lblaz_KM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_KM.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_KM.TabIndex = 32
        Me.lblaz_KM.Text = "از"
        '
        'CHB_Aele
        '
        Me.CHB_Aele.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Aele.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_Aele.IS_NextFocus = True
        Me.CHB_Aele.Location = New System.Drawing.Point(458, 27)
        Me.CHB_Aele.Name = "CHB_Aele"
        Me.CHB_Aele.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Aele.TabIndex = 0
        Me.CHB_Aele.Text = "تعداد خانوار:"
        Me.CHB_Aele.UseVisualStyleBackColor = False
        '
        'txtAele1
        '
        Me.txtAele1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAele1.Enabled = False
        Me.txtAele1.IS_NextFocus = True
        Me.txtAele1.IS_No_Clear = False
        Me.txtAele1.IS_Number = ESH.Tools.Textbox.Noe_Text.Num_Int
        Me.txtAele1.IS_Validate = False
        Me.txtAele1.Location = New System.Drawing.Point(271, 22)
        Me.txtAele1.MaxLength = 2
        Me.txtAele1.Name = "txtAele1"
        Me.txtAele1.Size = New System.Drawing.Size(158, 36)
        Me.txtAele1.TabIndex = 1
        Me.txtAele1.Value = 0L
        '
        'txtAele2
        '
        Me.txtAele2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAele2.Enabled = False
        Me.txtAele2.IS_NextFocus = True
        Me.txtAele2.IS_No_Clear = False
        Me.txtAele2.IS_Number = ESH.Tools.Textbox.Noe_Text.Num_Int
        Me.txtAele2.IS_Validate = False
        Me.txtAele2.Location = New System.Drawing.Point(10, 22)
        Me.txtAele2.MaxLength = 2
        Me.txtAele2.Name = "txtAele2"
        Me.txtAele2.Size = New System.Drawing.Size(148, 36)
        Me.txtAele2.TabIndex = 2
        Me.txtAele2.Value = 0L
        '
        'Z_List_Vaziat
        '
        Me.Z_List_Vaziat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Vaziat.Caption = "وضعیت پرونده:"
        Me.Z_List_Vaziat.Enabled = False
        Me.Z_List_Vaziat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Vaziat.IS_NextFocus = True
        Me.Z_List_Vaziat.Location = New System.Drawing.Point(10, 193)
        Me.Z_List_Vaziat.Name = "Z_List_Vaziat"
        Me.Z_List_Vaziat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Vaziat
        Me.Z_List_Vaziat.Size = New System.Drawing.Size(420, 36)
        Me.Z_List_Vaziat.SQL_Filter = Nothing
        Me.Z_List_Vaziat.TabIndex = 8
        '
        'CHB_Vaziat
        '
        Me.CHB_Vaziat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Vaziat.IS_NextFocus = True
        Me.CHB_Vaziat.Location = New System.Drawing.Point(436, 198)
        Me.CHB_Vaziat.Name = "CHB_Vaziat"
        Me.CHB_Vaziat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Vaziat.TabIndex = 7
        Me.CHB_Vaziat.Text = "وضعیت پرونده:"
        Me.CHB_Vaziat.UseVisualStyleBackColor = False
        '
        'Z_List_Khadamat
        '
        Me.Z_List_Khadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Khadamat.Caption = "نوع خدمات:"
        Me.Z_List_Khadamat.Enabled = False
        Me.Z_List_Khadamat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Khadamat.IS_NextFocus = True
        Me.Z_List_Khadamat.Location = New System.Drawing.Point(10, 136)
        Me.Z_List_Khadamat.Name = "Z_List_Khadamat"
        Me.Z_List_Khadamat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Khadamat
        Me.Z_List_Khadamat.Size = New System.Drawing.Size(420, 36)
        Me.Z_List_Khadamat.SQL_Filter = Nothing
        Me.Z_List_Khadamat.TabIndex = 6
        '
        'Z_List_Sahm_M
        '
        Me.Z_List_Sahm_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Sahm_M.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Sahm_M.Caption = "سهم:"
        Me.Z_List_Sahm_M.Enabled = False
        Me.Z_List_Sahm_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Sahm_M.IS_NextFocus = True
        Me.Z_List_Sahm_M.Location = New System.Drawing.Point(10, 79)
        Me.Z_List_Sahm_M.Name = "Z_List_Sahm_M"
        Me.Z_List_Sahm_M.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Sahm
        Me.Z_List_Sahm_M.Size = New System.Drawing.Size(420, 36)
        Me.Z_List_Sahm_M.SQL_Filter = Nothing
        Me.Z_List_Sahm_M.TabIndex = 4
        '
        'CHB_Khadamat
        '
        Me.CHB_Khadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Khadamat.IS_NextFocus = True
        Me.CHB_Khadamat.Location = New System.Drawing.Point(471, 141)
        Me.CHB_Khadamat.Name = "CHB_Khadamat"
        Me.CHB_Khadamat.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Khadamat.TabIndex = 5
        Me.CHB_Khadamat.Text = "نوع خدمات:"
        Me.CHB_Khadamat.UseVisualStyleBackColor = False
        '
        'CHB_Sahm_M
        '
        Me.CHB_Sahm_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Sahm_M.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_Sahm_M.IS_NextFocus = True
        Me.CHB_Sahm_M.Location = New System.Drawing.Point(471, 84)
        Me.CHB_Sahm_M.Name = "CHB_Sahm_M"
        Me.CHB_Sahm_M.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Sahm_M.TabIndex = 3
        Me.CHB_Sahm_M.Text = "سهم:"
        Me.CHB_Sahm_M.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.LightGray
        Me.TabPage3.Controls.Add(Me.txt_Formul_ALL)
        Me.TabPage3.Controls.Add(Me.CHB_Formul_ALL)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(594, 372)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "فرمولها"
        '
        'txt_Formul_ALL
        '
        Me.txt_Formul_ALL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_Formul_ALL.BackColor = System.Drawing.Color.White
        Me.txt_Formul_ALL.Enabled = False
        Me.txt_Formul_ALL.IS_NextFocus = True
        Me.txt_Formul_ALL.IS_No_Clear = False
        Me.txt_Formul_ALL.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Formul_ALL.IS_Validate = False
        Me.txt_Formul_ALL.Location = New System.Drawing.Point(11, 39)
        Me.txt_Formul_ALL.MaxLength = 1000
        Me.txt_Formul_ALL.Multiline = True
        Me.txt_Formul_ALL.Name = "txt_Formul_ALL"
        Me.txt_Formul_ALL.Size = New System.Drawing.Size(573, 319)
        Me.txt_Formul_ALL.TabIndex = 1
        Me.txt_Formul_ALL.Value = ""
        '
        'CHB_Formul_ALL
        '
        Me.CHB_Formul_ALL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Formul_ALL.BackColor = System.Drawing.Color.LightGray
        Me.CHB_Formul_ALL.IS_NextFocus = True
        Me.CHB_Formul_ALL.Location = New System.Drawing.Point(359, 6)
        Me.CHB_Formul_ALL.Name = "CHB_Formul_ALL"
        Me.CHB_Formul_ALL.Size = New System.Drawing.Size(222, 27)
        Me.CHB_Formul_ALL.TabIndex = 0
        Me.CHB_Formul_ALL.Text = "محاسبه فقط بر اساس فرمول"
        Me.CHB_Formul_ALL.UseVisualStyleBackColor = False
        '
        'Frm_M_HG_Avamel
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(628, 571)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_HG_Avamel"
        Me.Text = "تعریف عوامل پرداخت مستمری مددجویان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab As Z_SH
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Date2 As Z_Date
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents CHB_BGN As ESH.Tools.Checkbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents txt_Formul_Price As ESH.Tools.Textbox
    Friend WithEvents Z_List_Khadamat As Z_Select_Report
    Friend WithEvents Z_List_Sahm_M As Z_Select_Report
    Friend WithEvents CHB_Khadamat As ESH.Tools.Checkbox
    Friend WithEvents CHB_Sahm_M As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Vaziat As Z_Select_Report
    Friend WithEvents CHB_Vaziat As ESH.Tools.Checkbox
    Friend WithEvents lblTa_KM As System.Windows.Forms.Label
    Friend WithEvents lblaz_KM As System.Windows.Forms.Label
    Friend WithEvents CHB_Aele As ESH.Tools.Checkbox
    Friend WithEvents txtAele1 As ESH.Tools.Textbox
    Friend WithEvents txtAele2 As ESH.Tools.Textbox
    Friend WithEvents CHB_Formul_Filter As ESH.Tools.Checkbox
    Friend WithEvents txt_Formul_Filter As ESH.Tools.Textbox
    Friend WithEvents txt_Formul_ALL As ESH.Tools.Textbox
    Friend WithEvents CHB_Formul_ALL As ESH.Tools.Checkbox
    Friend WithEvents Z_User_Combo1 As Z_User_Combo
End Class
