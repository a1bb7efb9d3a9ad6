Partial Class Frm_G_Madad
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Cls_Custome2 As Cls_Custome = New Cls_Custome
        Dim Cls_Custome1 As Cls_Custome = New Cls_Custome
        Me.CmdReport = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Cmd_Chart_M = New System.Windows.Forms.Button
        Me.CmdReport_Komak = New System.Windows.Forms.Button
        Me.CmdReport_Ghabz = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdSMS = New System.Windows.Forms.Button
        Me.CmdReport_A = New System.Windows.Forms.Button
        Me.Cmd_Chart_A = New System.Windows.Forms.Button
        Me.CmdReport_Naghd = New System.Windows.Forms.Button
        Me.CHB_Madad = New ESH.Tools.Checkbox
        Me.CHB_Elat = New ESH.Tools.Checkbox
        Me.CHB_Masir = New ESH.Tools.Checkbox
        Me.CHB_Vaziat = New ESH.Tools.Checkbox
        Me.CHB_Maskan = New ESH.Tools.Checkbox
        Me.txtDore1 = New ESH.Tools.Textbox
        Me.txtDore2 = New ESH.Tools.Textbox
        Me.lblaz_D3 = New System.Windows.Forms.Label
        Me.CHB_Price_AZ_1 = New ESH.Tools.Checkbox
        Me.CHB_D2 = New ESH.Tools.Checkbox
        Me.lblaz_D2 = New System.Windows.Forms.Label
        Me.CHB_D1 = New ESH.Tools.Checkbox
        Me.lblaz_D1 = New System.Windows.Forms.Label
        Me.lblta_D3 = New System.Windows.Forms.Label
        Me.lblta_D2 = New System.Windows.Forms.Label
        Me.lblta_D1 = New System.Windows.Forms.Label
        Me.CMB_BGN = New ESH.Tools.ComboBox
        Me.CHB_C_BGN = New ESH.Tools.Checkbox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Z_Select_Tree_ADD = New ESH.Tools.Z_Select_Report_Tree
        Me.Z_List_Natije = New Renbeno.Z_Select_Report
        Me.CHB_Natije = New ESH.Tools.Checkbox
        Me.Z_List_Mohaghegh = New Renbeno.Z_Select_Report
        Me.CHB_Mohaghegh = New ESH.Tools.Checkbox
        Me.Z_List_Maskan = New Renbeno.Z_Select_Report
        Me.Z_List_Vaziat = New Renbeno.Z_Select_Report
        Me.Z_List_Khadamat = New Renbeno.Z_Select_Report
        Me.Z_List_Poshesh = New Renbeno.Z_Select_Report
        Me.Z_List_Sahm_M = New Renbeno.Z_Select_Report
        Me.Z_List_Masir = New Renbeno.Z_Select_Report
        Me.Z_List_Elat = New Renbeno.Z_Select_Report
        Me.Z_Madad = New Renbeno.Z_SH
        Me.CHB_ADD = New ESH.Tools.Checkbox
        Me.CHB_Khadamat = New ESH.Tools.Checkbox
        Me.CHB_Poshesh = New ESH.Tools.Checkbox
        Me.CHB_Sahm_M = New ESH.Tools.Checkbox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.CHB_Bank_M = New ESH.Tools.Checkbox
        Me.Z_PriceTa_6 = New ESH.Tools.Z_Price
        Me.Z_PriceAZ_6 = New ESH.Tools.Z_Price
        Me.Z_List_Bank_M = New Renbeno.Z_Select_Report
        Me.LblTa_6 = New System.Windows.Forms.Label
        Me.lblAz_6 = New System.Windows.Forms.Label
        Me.CHB_Price_AZ_6 = New ESH.Tools.Checkbox
        Me.Z_PriceTa_5 = New ESH.Tools.Z_Price
        Me.Lblta_5 = New System.Windows.Forms.Label
        Me.lblAZ_5 = New System.Windows.Forms.Label
        Me.CHB_Price_AZ_5 = New ESH.Tools.Checkbox
        Me.Z_PriceAZ_5 = New ESH.Tools.Z_Price
        Me.Z_PriceTa_4 = New ESH.Tools.Z_Price
        Me.Z_PriceAZ_4 = New ESH.Tools.Z_Price
        Me.Z_PriceTa_2 = New ESH.Tools.Z_Price
        Me.Z_PriceAZ_2 = New ESH.Tools.Z_Price
        Me.Z_PriceTa_1 = New ESH.Tools.Z_Price
        Me.Z_PriceAZ_1 = New ESH.Tools.Z_Price
        Me.lblTa_Hesab = New System.Windows.Forms.Label
        Me.lblaz_Hesab = New System.Windows.Forms.Label
        Me.CHB_Price_AZ_4 = New ESH.Tools.Checkbox
        Me.Z_PriceTa_3 = New ESH.Tools.Z_Price
        Me.lblTa_Price = New System.Windows.Forms.Label
        Me.lblaz_Price = New System.Windows.Forms.Label
        Me.CHB_Price_AZ_3 = New ESH.Tools.Checkbox
        Me.lblTa_KM = New System.Windows.Forms.Label
        Me.lblaz_KM = New System.Windows.Forms.Label
        Me.CHB_Aele = New ESH.Tools.Checkbox
        Me.txtAele1 = New ESH.Tools.Textbox
        Me.txtAele2 = New ESH.Tools.Textbox
        Me.lblta_D4 = New System.Windows.Forms.Label
        Me.lblaz_D4 = New System.Windows.Forms.Label
        Me.CHB_Price_AZ_2 = New ESH.Tools.Checkbox
        Me.Z_PriceAZ_3 = New ESH.Tools.Z_Price
        Me.lblTa_Radif = New System.Windows.Forms.Label
        Me.lblaz_Radif = New System.Windows.Forms.Label
        Me.CHB_Dore = New ESH.Tools.Checkbox
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date
        Me.Z_Date_Az_D2 = New Renbeno.Z_Date
        Me.Z_Date_Ta_D2 = New Renbeno.Z_Date
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.lblta_dahak = New System.Windows.Forms.Label
        Me.lblaz_dahak = New System.Windows.Forms.Label
        Me.CHB_Dahak = New ESH.Tools.Checkbox
        Me.txt_Dahak1 = New ESH.Tools.Textbox
        Me.txt_Dahak2 = New ESH.Tools.Textbox
        Me.CHB_Shobe = New ESH.Tools.Checkbox
        Me.Z_Shobe = New Renbeno.Z_SH
        Me.CHB_MO_Mobile = New ESH.Tools.Checkbox
        Me.TXT_MO_Mobile = New ESH.Tools.Textbox
        Me.Z_List_MO_Noe = New Renbeno.Z_Select_Report
        Me.CHB_MO_Noe = New ESH.Tools.Checkbox
        Me.Z_MO_Khayer = New Renbeno.Z_SH
        Me.CHB_MO_Khayer = New ESH.Tools.Checkbox
        Me.CHB_MO_Name = New ESH.Tools.Checkbox
        Me.txt_MO_Name = New ESH.Tools.Textbox
        Me.lblta_Classe = New System.Windows.Forms.Label
        Me.lblaz_Classe = New System.Windows.Forms.Label
        Me.CHB_Classe = New ESH.Tools.Checkbox
        Me.txt_CLasse1 = New ESH.Tools.Textbox
        Me.txt_CLasse2 = New ESH.Tools.Textbox
        Me.CHB_BGN_D = New ESH.Tools.Checkbox
        Me.lblTa_BGN = New System.Windows.Forms.Label
        Me.lblaz_BGN = New System.Windows.Forms.Label
        Me.Z_Date_AZ_BGN = New Renbeno.Z_Date
        Me.Z_Date_TA_BGN = New Renbeno.Z_Date
        Me.Z_List_BGN = New Renbeno.Z_Select_Report
        Me.CHB_BGN_L = New ESH.Tools.Checkbox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.CHB_Bank = New ESH.Tools.Checkbox
        Me.CHB_Jop = New ESH.Tools.Checkbox
        Me.CHB_V_Tahsil = New ESH.Tools.Checkbox
        Me.CHB_Tahol = New ESH.Tools.Checkbox
        Me.CHB_Tahsilat = New ESH.Tools.Checkbox
        Me.CHB_Sahm = New ESH.Tools.Checkbox
        Me.CHB_Nesbat = New ESH.Tools.Checkbox
        Me.CHB_Meliat = New ESH.Tools.Checkbox
        Me.CHB_Din = New ESH.Tools.Checkbox
        Me.CHB_Salamat = New ESH.Tools.Checkbox
        Me.CHB_Vaziat_A = New ESH.Tools.Checkbox
        Me.Z_List_Nesbat = New Renbeno.Z_Select_Report
        Me.Z_List_V_Tahsil = New Renbeno.Z_Select_Report
        Me.Z_List_Bank = New Renbeno.Z_Select_Report
        Me.Z_List_Jop = New Renbeno.Z_Select_Report
        Me.Z_List_Vaziat_A = New Renbeno.Z_Select_Report
        Me.Z_List_Salamat = New Renbeno.Z_Select_Report
        Me.Z_List_Tahol = New Renbeno.Z_Select_Report
        Me.Z_List_Tahsilat = New Renbeno.Z_Select_Report
        Me.Z_List_Sahm = New Renbeno.Z_Select_Report
        Me.Z_List_Din = New Renbeno.Z_Select_Report
        Me.Z_List_Melait = New Renbeno.Z_Select_Report
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txt_Meli = New ESH.Tools.Textbox
        Me.CHB_Meli = New ESH.Tools.Checkbox
        Me.CHB_Name = New ESH.Tools.Checkbox
        Me.txt_Name = New ESH.Tools.Textbox
        Me.lblta_Sal = New System.Windows.Forms.Label
        Me.lblTa_Mah = New System.Windows.Forms.Label
        Me.lblaz_mah = New System.Windows.Forms.Label
        Me.lblaz_Sal = New System.Windows.Forms.Label
        Me.Z_Mah_1 = New Renbeno.Z_Date
        Me.Z_Sal_1 = New Renbeno.Z_Date
        Me.Z_Sal_2 = New Renbeno.Z_Date
        Me.Z_Mah_2 = New Renbeno.Z_Date
        Me.CHB_Sal = New ESH.Tools.Checkbox
        Me.ZC_Hazine = New ESH.Tools.ComboBox
        Me.ZC_Vajed = New ESH.Tools.ComboBox
        Me.ZC_Sarparast = New ESH.Tools.ComboBox
        Me.CHB_Jensiat = New ESH.Tools.Checkbox
        Me.CHB_Hazine_T = New ESH.Tools.Checkbox
        Me.CHB_Vajed = New ESH.Tools.Checkbox
        Me.CHB_Sarparast = New ESH.Tools.Checkbox
        Me.CHB_Mah = New ESH.Tools.Checkbox
        Me.Z_List_Takmil = New Renbeno.Z_Select_Report
        Me.CHB_Takmil = New ESH.Tools.Checkbox
        Me.Z_List_Bime = New Renbeno.Z_Select_Report
        Me.CHB_Bime = New ESH.Tools.Checkbox
        Me.ZC_Jensiat = New ESH.Tools.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Z_Costume2 = New Renbeno.Z_Costume
        Me.TabPage_Other = New System.Windows.Forms.TabPage
        Me.CmdReport_Class = New System.Windows.Forms.Button
        Me.cmdReport_Tamas = New System.Windows.Forms.Button
        Me.CmdReport_Vam_Kasr = New System.Windows.Forms.Button
        Me.CmdReport_Vam = New System.Windows.Forms.Button
        Me.CmdReport_Madarek = New System.Windows.Forms.Button
        Me.CmdReport_Other = New System.Windows.Forms.Button
        Me.CmdReport_Kasr = New System.Windows.Forms.Button
        Me.CmdReport_Tahsil = New System.Windows.Forms.Button
        Me.CmdReport_Darman = New System.Windows.Forms.Button
        Me.CmdReport_Darkhast = New System.Windows.Forms.Button
        Me.CmdReport_Tahgigh = New System.Windows.Forms.Button
        Me.CmdReport_Havale = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage_Other.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdReport
        '
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport.Location = New System.Drawing.Point(593, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(121, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(121, 35)
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Cmd_Chart_M
        '
        Me.Cmd_Chart_M.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart_M.Location = New System.Drawing.Point(343, 32)
        Me.Cmd_Chart_M.Name = "Cmd_Chart_M"
        Me.Cmd_Chart_M.Size = New System.Drawing.Size(176, 35)
        Me.Cmd_Chart_M.TabIndex = 0
        Me.Cmd_Chart_M.Text = "گزارش نموداری پرونده"
        Me.Cmd_Chart_M.UseVisualStyleBackColor = False
        '
        'CmdReport_Komak
        '
        Me.CmdReport_Komak.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Komak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Komak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Komak.Location = New System.Drawing.Point(237, 107)
        Me.CmdReport_Komak.Name = "CmdReport_Komak"
        Me.CmdReport_Komak.Size = New System.Drawing.Size(176, 53)
        Me.CmdReport_Komak.TabIndex = 3
        Me.CmdReport_Komak.Text = "کل کمکها"
        Me.CmdReport_Komak.UseVisualStyleBackColor = False
        '
        'CmdReport_Ghabz
        '
        Me.CmdReport_Ghabz.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Ghabz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Ghabz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Ghabz.Location = New System.Drawing.Point(141, 175)
        Me.CmdReport_Ghabz.Name = "CmdReport_Ghabz"
        Me.CmdReport_Ghabz.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Ghabz.TabIndex = 5
        Me.CmdReport_Ghabz.Text = "فیش مستمری"
        Me.CmdReport_Ghabz.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.CmdReport_A)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 552)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(721, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(145, 24)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(90, 35)
        Me.cmdSMS.TabIndex = 7
        Me.cmdSMS.Text = "SMS"
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'CmdReport_A
        '
        Me.CmdReport_A.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_A.Location = New System.Drawing.Point(347, 24)
        Me.CmdReport_A.Name = "CmdReport_A"
        Me.CmdReport_A.Size = New System.Drawing.Size(176, 35)
        Me.CmdReport_A.TabIndex = 2
        Me.CmdReport_A.Text = "گزارش افراد"
        Me.CmdReport_A.UseVisualStyleBackColor = False
        '
        'Cmd_Chart_A
        '
        Me.Cmd_Chart_A.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart_A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart_A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart_A.Location = New System.Drawing.Point(141, 32)
        Me.Cmd_Chart_A.Name = "Cmd_Chart_A"
        Me.Cmd_Chart_A.Size = New System.Drawing.Size(176, 35)
        Me.Cmd_Chart_A.TabIndex = 1
        Me.Cmd_Chart_A.Text = "گزارش نموداری خانوار"
        Me.Cmd_Chart_A.UseVisualStyleBackColor = False
        '
        'CmdReport_Naghd
        '
        Me.CmdReport_Naghd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Naghd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Naghd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Naghd.Location = New System.Drawing.Point(141, 219)
        Me.CmdReport_Naghd.Name = "CmdReport_Naghd"
        Me.CmdReport_Naghd.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Naghd.TabIndex = 7
        Me.CmdReport_Naghd.Text = "کمکهای نقدی"
        Me.CmdReport_Naghd.UseVisualStyleBackColor = False
        '
        'CHB_Madad
        '
        Me.CHB_Madad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Madad.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_Madad.IS_NextFocus = True
        Me.CHB_Madad.Location = New System.Drawing.Point(542, 27)
        Me.CHB_Madad.Name = "CHB_Madad"
        Me.CHB_Madad.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Madad.TabIndex = 0
        Me.CHB_Madad.Text = "کد پرونده:"
        Me.CHB_Madad.UseVisualStyleBackColor = False
        '
        'CHB_Elat
        '
        Me.CHB_Elat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Elat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Elat.IS_NextFocus = True
        Me.CHB_Elat.Location = New System.Drawing.Point(542, 71)
        Me.CHB_Elat.Name = "CHB_Elat"
        Me.CHB_Elat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Elat.TabIndex = 2
        Me.CHB_Elat.Text = "علت تحت پوشش:"
        Me.CHB_Elat.UseVisualStyleBackColor = False
        '
        'CHB_Masir
        '
        Me.CHB_Masir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Masir.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Masir.IS_NextFocus = True
        Me.CHB_Masir.Location = New System.Drawing.Point(542, 115)
        Me.CHB_Masir.Name = "CHB_Masir"
        Me.CHB_Masir.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Masir.TabIndex = 4
        Me.CHB_Masir.Text = "مسیر:"
        Me.CHB_Masir.UseVisualStyleBackColor = False
        '
        'CHB_Vaziat
        '
        Me.CHB_Vaziat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Vaziat.IS_NextFocus = True
        Me.CHB_Vaziat.Location = New System.Drawing.Point(542, 291)
        Me.CHB_Vaziat.Name = "CHB_Vaziat"
        Me.CHB_Vaziat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Vaziat.TabIndex = 12
        Me.CHB_Vaziat.Text = "وضعیت پرونده:"
        Me.CHB_Vaziat.UseVisualStyleBackColor = False
        '
        'CHB_Maskan
        '
        Me.CHB_Maskan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Maskan.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Maskan.IS_NextFocus = True
        Me.CHB_Maskan.Location = New System.Drawing.Point(542, 335)
        Me.CHB_Maskan.Name = "CHB_Maskan"
        Me.CHB_Maskan.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Maskan.TabIndex = 14
        Me.CHB_Maskan.Text = "وضعیت مسکن:"
        Me.CHB_Maskan.UseVisualStyleBackColor = False
        '
        'txtDore1
        '
        Me.txtDore1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDore1.Enabled = False
        Me.txtDore1.IS_NextFocus = True
        Me.txtDore1.IS_No_Clear = False
        Me.txtDore1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtDore1.IS_Validate = False
        Me.txtDore1.Location = New System.Drawing.Point(304, 110)
        Me.txtDore1.MaxLength = 2
        Me.txtDore1.Name = "txtDore1"
        Me.txtDore1.Size = New System.Drawing.Size(210, 36)
        Me.txtDore1.TabIndex = 7
        Me.txtDore1.Text = "0"
        Me.txtDore1.Value = 0L
        '
        'txtDore2
        '
        Me.txtDore2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDore2.Enabled = False
        Me.txtDore2.IS_NextFocus = True
        Me.txtDore2.IS_No_Clear = False
        Me.txtDore2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtDore2.IS_Validate = False
        Me.txtDore2.Location = New System.Drawing.Point(21, 110)
        Me.txtDore2.MaxLength = 2
        Me.txtDore2.Name = "txtDore2"
        Me.txtDore2.Size = New System.Drawing.Size(210, 36)
        Me.txtDore2.TabIndex = 8
        Me.txtDore2.Text = "0"
        Me.txtDore2.Value = 0L
        '
        'lblaz_D3
        '
        Me.lblaz_D3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D3.Enabled = False
        Me.lblaz_D3.Location = New System.Drawing.Point(527, 203)
        Me.lblaz_D3.Name = "lblaz_D3"
        Me.lblaz_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D3.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D3.TabIndex = 11
        Me.lblaz_D3.Text = "از"
        '
        'CHB_Price_AZ_1
        '
        Me.CHB_Price_AZ_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Price_AZ_1.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_AZ_1.IS_NextFocus = True
        Me.CHB_Price_AZ_1.Location = New System.Drawing.Point(564, 203)
        Me.CHB_Price_AZ_1.Name = "CHB_Price_AZ_1"
        Me.CHB_Price_AZ_1.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Price_AZ_1.TabIndex = 12
        Me.CHB_Price_AZ_1.Text = "مبلغ مستمری:"
        Me.CHB_Price_AZ_1.UseVisualStyleBackColor = False
        '
        'CHB_D2
        '
        Me.CHB_D2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_D2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D2.IS_NextFocus = True
        Me.CHB_D2.Location = New System.Drawing.Point(564, 71)
        Me.CHB_D2.Name = "CHB_D2"
        Me.CHB_D2.Size = New System.Drawing.Size(125, 27)
        Me.CHB_D2.TabIndex = 3
        Me.CHB_D2.Text = "تاریخ اعتبار:"
        Me.CHB_D2.UseVisualStyleBackColor = False
        '
        'lblaz_D2
        '
        Me.lblaz_D2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(528, 71)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D2.TabIndex = 6
        Me.lblaz_D2.Text = "از"
        '
        'CHB_D1
        '
        Me.CHB_D1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_D1.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(564, 27)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.Size = New System.Drawing.Size(125, 27)
        Me.CHB_D1.TabIndex = 0
        Me.CHB_D1.Text = "تاریخ پذیرش:"
        Me.CHB_D1.UseVisualStyleBackColor = False
        '
        'lblaz_D1
        '
        Me.lblaz_D1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Enabled = False
        Me.lblaz_D1.Location = New System.Drawing.Point(528, 27)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D1.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D1.TabIndex = 1
        Me.lblaz_D1.Text = "از"
        '
        'lblta_D3
        '
        Me.lblta_D3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblta_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D3.Enabled = False
        Me.lblta_D3.Location = New System.Drawing.Point(254, 203)
        Me.lblta_D3.Name = "lblta_D3"
        Me.lblta_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D3.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D3.TabIndex = 13
        Me.lblta_D3.Text = "تا"
        '
        'lblta_D2
        '
        Me.lblta_D2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblta_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D2.Enabled = False
        Me.lblta_D2.Location = New System.Drawing.Point(255, 71)
        Me.lblta_D2.Name = "lblta_D2"
        Me.lblta_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D2.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D2.TabIndex = 8
        Me.lblta_D2.Text = "تا"
        '
        'lblta_D1
        '
        Me.lblta_D1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Enabled = False
        Me.lblta_D1.Location = New System.Drawing.Point(255, 27)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D1.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D1.TabIndex = 3
        Me.lblta_D1.Text = "تا"
        '
        'CMB_BGN
        '
        Me.CMB_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMB_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BGN.FormattingEnabled = True
        Me.CMB_BGN.IS_NextFocus = True
        Me.CMB_BGN.Items.AddRange(New Object() {"فعال", "بایگانی"})
        Me.CMB_BGN.Location = New System.Drawing.Point(366, 465)
        Me.CMB_BGN.Name = "CMB_BGN"
        Me.CMB_BGN.Size = New System.Drawing.Size(148, 37)
        Me.CMB_BGN.TabIndex = 31
        Me.CMB_BGN.Value = -1
        '
        'CHB_C_BGN
        '
        Me.CHB_C_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_C_BGN.AutoSize = True
        Me.CHB_C_BGN.Checked = True
        Me.CHB_C_BGN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_C_BGN.IS_NextFocus = True
        Me.CHB_C_BGN.Location = New System.Drawing.Point(605, 467)
        Me.CHB_C_BGN.Name = "CHB_C_BGN"
        Me.CHB_C_BGN.Size = New System.Drawing.Size(84, 33)
        Me.CHB_C_BGN.TabIndex = 30
        Me.CHB_C_BGN.Text = "وضعیت:"
        Me.CHB_C_BGN.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage_Other)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(718, 546)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.Z_Select_Tree_ADD)
        Me.TabPage1.Controls.Add(Me.Z_List_Natije)
        Me.TabPage1.Controls.Add(Me.CHB_Natije)
        Me.TabPage1.Controls.Add(Me.Z_List_Mohaghegh)
        Me.TabPage1.Controls.Add(Me.CHB_Mohaghegh)
        Me.TabPage1.Controls.Add(Me.Z_List_Maskan)
        Me.TabPage1.Controls.Add(Me.Z_List_Vaziat)
        Me.TabPage1.Controls.Add(Me.Z_List_Khadamat)
        Me.TabPage1.Controls.Add(Me.Z_List_Poshesh)
        Me.TabPage1.Controls.Add(Me.Z_List_Sahm_M)
        Me.TabPage1.Controls.Add(Me.Z_List_Masir)
        Me.TabPage1.Controls.Add(Me.Z_List_Elat)
        Me.TabPage1.Controls.Add(Me.Z_Madad)
        Me.TabPage1.Controls.Add(Me.CHB_ADD)
        Me.TabPage1.Controls.Add(Me.CHB_Khadamat)
        Me.TabPage1.Controls.Add(Me.CHB_Poshesh)
        Me.TabPage1.Controls.Add(Me.CHB_Sahm_M)
        Me.TabPage1.Controls.Add(Me.CHB_Madad)
        Me.TabPage1.Controls.Add(Me.CHB_Elat)
        Me.TabPage1.Controls.Add(Me.CHB_Masir)
        Me.TabPage1.Controls.Add(Me.CHB_Vaziat)
        Me.TabPage1.Controls.Add(Me.CHB_Maskan)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(710, 504)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "پرونده"
        '
        'Z_Select_Tree_ADD
        '
        Me.Z_Select_Tree_ADD.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select_Tree_ADD.Caption = "آدرس"
        Me.Z_Select_Tree_ADD.Enabled = False
        Me.Z_Select_Tree_ADD.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Select_Tree_ADD.Location = New System.Drawing.Point(6, 462)
        Me.Z_Select_Tree_ADD.Name = "Z_Select_Tree_ADD"
        Me.Z_Select_Tree_ADD.Size = New System.Drawing.Size(526, 36)
        Me.Z_Select_Tree_ADD.SQL_String = ""
        Me.Z_Select_Tree_ADD.TabIndex = 21
        '
        'Z_List_Natije
        '
        Me.Z_List_Natije.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Natije.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Natije.Caption = "نتیجه تحقیق:"
        Me.Z_List_Natije.Enabled = False
        Me.Z_List_Natije.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Natije.IS_NextFocus = True
        Me.Z_List_Natije.Location = New System.Drawing.Point(6, 418)
        Me.Z_List_Natije.Name = "Z_List_Natije"
        Me.Z_List_Natije.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Natije
        Me.Z_List_Natije.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Natije.SQL_Filter = Nothing
        Me.Z_List_Natije.TabIndex = 19
        '
        'CHB_Natije
        '
        Me.CHB_Natije.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Natije.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Natije.IS_NextFocus = True
        Me.CHB_Natije.Location = New System.Drawing.Point(542, 423)
        Me.CHB_Natije.Name = "CHB_Natije"
        Me.CHB_Natije.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Natije.TabIndex = 18
        Me.CHB_Natije.Text = "نتیجه تحقیق:"
        Me.CHB_Natije.UseVisualStyleBackColor = False
        '
        'Z_List_Mohaghegh
        '
        Me.Z_List_Mohaghegh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Mohaghegh.Caption = "محقق:"
        Me.Z_List_Mohaghegh.Enabled = False
        Me.Z_List_Mohaghegh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Mohaghegh.IS_NextFocus = True
        Me.Z_List_Mohaghegh.Location = New System.Drawing.Point(6, 374)
        Me.Z_List_Mohaghegh.Name = "Z_List_Mohaghegh"
        Me.Z_List_Mohaghegh.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Mohageg
        Me.Z_List_Mohaghegh.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Mohaghegh.SQL_Filter = Nothing
        Me.Z_List_Mohaghegh.TabIndex = 17
        '
        'CHB_Mohaghegh
        '
        Me.CHB_Mohaghegh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mohaghegh.IS_NextFocus = True
        Me.CHB_Mohaghegh.Location = New System.Drawing.Point(542, 379)
        Me.CHB_Mohaghegh.Name = "CHB_Mohaghegh"
        Me.CHB_Mohaghegh.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Mohaghegh.TabIndex = 16
        Me.CHB_Mohaghegh.Text = "محقق:"
        Me.CHB_Mohaghegh.UseVisualStyleBackColor = False
        '
        'Z_List_Maskan
        '
        Me.Z_List_Maskan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Maskan.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Maskan.Caption = "وضعیت مسکن:"
        Me.Z_List_Maskan.Enabled = False
        Me.Z_List_Maskan.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Maskan.IS_NextFocus = True
        Me.Z_List_Maskan.Location = New System.Drawing.Point(6, 330)
        Me.Z_List_Maskan.Name = "Z_List_Maskan"
        Me.Z_List_Maskan.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Maskan
        Me.Z_List_Maskan.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Maskan.SQL_Filter = Nothing
        Me.Z_List_Maskan.TabIndex = 15
        '
        'Z_List_Vaziat
        '
        Me.Z_List_Vaziat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Vaziat.Caption = "وضعیت پرونده:"
        Me.Z_List_Vaziat.Enabled = False
        Me.Z_List_Vaziat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Vaziat.IS_NextFocus = True
        Me.Z_List_Vaziat.Location = New System.Drawing.Point(6, 286)
        Me.Z_List_Vaziat.Name = "Z_List_Vaziat"
        Me.Z_List_Vaziat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Vaziat
        Me.Z_List_Vaziat.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Vaziat.SQL_Filter = Nothing
        Me.Z_List_Vaziat.TabIndex = 13
        '
        'Z_List_Khadamat
        '
        Me.Z_List_Khadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Khadamat.Caption = "نوع خدمات:"
        Me.Z_List_Khadamat.Enabled = False
        Me.Z_List_Khadamat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Khadamat.IS_NextFocus = True
        Me.Z_List_Khadamat.Location = New System.Drawing.Point(6, 242)
        Me.Z_List_Khadamat.Name = "Z_List_Khadamat"
        Me.Z_List_Khadamat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Khadamat
        Me.Z_List_Khadamat.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Khadamat.SQL_Filter = Nothing
        Me.Z_List_Khadamat.TabIndex = 11
        '
        'Z_List_Poshesh
        '
        Me.Z_List_Poshesh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Poshesh.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Poshesh.Caption = "تحت پوشش:"
        Me.Z_List_Poshesh.Enabled = False
        Me.Z_List_Poshesh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Poshesh.IS_NextFocus = True
        Me.Z_List_Poshesh.Location = New System.Drawing.Point(6, 198)
        Me.Z_List_Poshesh.Name = "Z_List_Poshesh"
        Me.Z_List_Poshesh.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Poshesh
        Me.Z_List_Poshesh.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Poshesh.SQL_Filter = Nothing
        Me.Z_List_Poshesh.TabIndex = 9
        '
        'Z_List_Sahm_M
        '
        Me.Z_List_Sahm_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Sahm_M.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Sahm_M.Caption = "سهم:"
        Me.Z_List_Sahm_M.Enabled = False
        Me.Z_List_Sahm_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Sahm_M.IS_NextFocus = True
        Me.Z_List_Sahm_M.Location = New System.Drawing.Point(6, 154)
        Me.Z_List_Sahm_M.Name = "Z_List_Sahm_M"
        Me.Z_List_Sahm_M.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Sahm
        Me.Z_List_Sahm_M.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Sahm_M.SQL_Filter = Nothing
        Me.Z_List_Sahm_M.TabIndex = 7
        '
        'Z_List_Masir
        '
        Me.Z_List_Masir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Masir.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Masir.Caption = "مسیر:"
        Me.Z_List_Masir.Enabled = False
        Me.Z_List_Masir.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Masir.IS_NextFocus = True
        Me.Z_List_Masir.Location = New System.Drawing.Point(6, 110)
        Me.Z_List_Masir.Name = "Z_List_Masir"
        Me.Z_List_Masir.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Masir
        Me.Z_List_Masir.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Masir.SQL_Filter = Nothing
        Me.Z_List_Masir.TabIndex = 5
        '
        'Z_List_Elat
        '
        Me.Z_List_Elat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Elat.Caption = "علت تحت پوشش:"
        Me.Z_List_Elat.Enabled = False
        Me.Z_List_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Elat.IS_NextFocus = True
        Me.Z_List_Elat.Location = New System.Drawing.Point(6, 66)
        Me.Z_List_Elat.Name = "Z_List_Elat"
        Me.Z_List_Elat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Elat
        Me.Z_List_Elat.Size = New System.Drawing.Size(534, 36)
        Me.Z_List_Elat.SQL_Filter = Nothing
        Me.Z_List_Elat.TabIndex = 3
        '
        'Z_Madad
        '
        Me.Z_Madad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Madad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Madad.Caption = ""
        Me.Z_Madad.Enabled = False
        Me.Z_Madad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Madad.ID = "0"
        Me.Z_Madad.IS_NextFocus = True
        Me.Z_Madad.IS_Shobe_Filter = True
        Me.Z_Madad.IS_Sub_Data = False
        Me.Z_Madad.Kala_NoeCode = 0
        Me.Z_Madad.Location = New System.Drawing.Point(6, 22)
        Me.Z_Madad.Name = "Z_Madad"
        Me.Z_Madad.Name_Code = "Code_M"
        Me.Z_Madad.Name_Name = "dbo.Get_Name_M(Code_M)"
        Me.Z_Madad.Name_Table = "M_Madad"
        Me.Z_Madad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Madad
        Me.Z_Madad.NoeCode = 0
        Me.Z_Madad.Size = New System.Drawing.Size(534, 36)
        Me.Z_Madad.SQL = Nothing
        Me.Z_Madad.SQL_Shobe = Nothing
        Me.Z_Madad.TabIndex = 1
        Me.Z_Madad.Value = 0
        '
        'CHB_ADD
        '
        Me.CHB_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_ADD.BackColor = System.Drawing.Color.Transparent
        Me.CHB_ADD.IS_NextFocus = True
        Me.CHB_ADD.Location = New System.Drawing.Point(542, 467)
        Me.CHB_ADD.Name = "CHB_ADD"
        Me.CHB_ADD.Size = New System.Drawing.Size(147, 27)
        Me.CHB_ADD.TabIndex = 20
        Me.CHB_ADD.Text = "آدرس:"
        Me.CHB_ADD.UseVisualStyleBackColor = False
        '
        'CHB_Khadamat
        '
        Me.CHB_Khadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Khadamat.IS_NextFocus = True
        Me.CHB_Khadamat.Location = New System.Drawing.Point(542, 247)
        Me.CHB_Khadamat.Name = "CHB_Khadamat"
        Me.CHB_Khadamat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Khadamat.TabIndex = 10
        Me.CHB_Khadamat.Text = "نوع خدمات:"
        Me.CHB_Khadamat.UseVisualStyleBackColor = False
        '
        'CHB_Poshesh
        '
        Me.CHB_Poshesh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Poshesh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Poshesh.IS_NextFocus = True
        Me.CHB_Poshesh.Location = New System.Drawing.Point(542, 203)
        Me.CHB_Poshesh.Name = "CHB_Poshesh"
        Me.CHB_Poshesh.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Poshesh.TabIndex = 8
        Me.CHB_Poshesh.Text = "تحت پوشش:"
        Me.CHB_Poshesh.UseVisualStyleBackColor = False
        '
        'CHB_Sahm_M
        '
        Me.CHB_Sahm_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Sahm_M.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sahm_M.IS_NextFocus = True
        Me.CHB_Sahm_M.Location = New System.Drawing.Point(542, 159)
        Me.CHB_Sahm_M.Name = "CHB_Sahm_M"
        Me.CHB_Sahm_M.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Sahm_M.TabIndex = 6
        Me.CHB_Sahm_M.Text = "سهم:"
        Me.CHB_Sahm_M.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.CHB_Bank_M)
        Me.TabPage2.Controls.Add(Me.Z_PriceTa_6)
        Me.TabPage2.Controls.Add(Me.Z_PriceAZ_6)
        Me.TabPage2.Controls.Add(Me.Z_List_Bank_M)
        Me.TabPage2.Controls.Add(Me.LblTa_6)
        Me.TabPage2.Controls.Add(Me.lblAz_6)
        Me.TabPage2.Controls.Add(Me.CHB_Price_AZ_6)
        Me.TabPage2.Controls.Add(Me.Z_PriceTa_5)
        Me.TabPage2.Controls.Add(Me.Lblta_5)
        Me.TabPage2.Controls.Add(Me.lblAZ_5)
        Me.TabPage2.Controls.Add(Me.CHB_Price_AZ_5)
        Me.TabPage2.Controls.Add(Me.Z_PriceAZ_5)
        Me.TabPage2.Controls.Add(Me.Z_PriceTa_4)
        Me.TabPage2.Controls.Add(Me.Z_PriceAZ_4)
        Me.TabPage2.Controls.Add(Me.Z_PriceTa_2)
        Me.TabPage2.Controls.Add(Me.Z_PriceAZ_2)
        Me.TabPage2.Controls.Add(Me.Z_PriceTa_1)
        Me.TabPage2.Controls.Add(Me.Z_PriceAZ_1)
        Me.TabPage2.Controls.Add(Me.lblTa_Hesab)
        Me.TabPage2.Controls.Add(Me.lblaz_Hesab)
        Me.TabPage2.Controls.Add(Me.CHB_Price_AZ_4)
        Me.TabPage2.Controls.Add(Me.Z_PriceTa_3)
        Me.TabPage2.Controls.Add(Me.lblTa_Price)
        Me.TabPage2.Controls.Add(Me.lblaz_Price)
        Me.TabPage2.Controls.Add(Me.CHB_Price_AZ_3)
        Me.TabPage2.Controls.Add(Me.lblTa_KM)
        Me.TabPage2.Controls.Add(Me.lblaz_KM)
        Me.TabPage2.Controls.Add(Me.CHB_Aele)
        Me.TabPage2.Controls.Add(Me.txtAele1)
        Me.TabPage2.Controls.Add(Me.txtAele2)
        Me.TabPage2.Controls.Add(Me.lblta_D4)
        Me.TabPage2.Controls.Add(Me.lblaz_D4)
        Me.TabPage2.Controls.Add(Me.CHB_Price_AZ_2)
        Me.TabPage2.Controls.Add(Me.Z_PriceAZ_3)
        Me.TabPage2.Controls.Add(Me.lblTa_Radif)
        Me.TabPage2.Controls.Add(Me.lblaz_Radif)
        Me.TabPage2.Controls.Add(Me.CHB_Dore)
        Me.TabPage2.Controls.Add(Me.CHB_D1)
        Me.TabPage2.Controls.Add(Me.lblta_D2)
        Me.TabPage2.Controls.Add(Me.txtDore1)
        Me.TabPage2.Controls.Add(Me.lblta_D1)
        Me.TabPage2.Controls.Add(Me.lblta_D3)
        Me.TabPage2.Controls.Add(Me.CMB_BGN)
        Me.TabPage2.Controls.Add(Me.lblaz_D3)
        Me.TabPage2.Controls.Add(Me.CHB_C_BGN)
        Me.TabPage2.Controls.Add(Me.lblaz_D1)
        Me.TabPage2.Controls.Add(Me.CHB_Price_AZ_1)
        Me.TabPage2.Controls.Add(Me.txtDore2)
        Me.TabPage2.Controls.Add(Me.lblaz_D2)
        Me.TabPage2.Controls.Add(Me.CHB_D2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D1)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(710, 504)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "پرونده"
        '
        'CHB_Bank_M
        '
        Me.CHB_Bank_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Bank_M.AutoSize = True
        Me.CHB_Bank_M.IS_NextFocus = True
        Me.CHB_Bank_M.Location = New System.Drawing.Point(237, 467)
        Me.CHB_Bank_M.Name = "CHB_Bank_M"
        Me.CHB_Bank_M.Size = New System.Drawing.Size(65, 33)
        Me.CHB_Bank_M.TabIndex = 32
        Me.CHB_Bank_M.Text = "بانک:"
        Me.CHB_Bank_M.UseVisualStyleBackColor = True
        '
        'Z_PriceTa_6
        '
        Me.Z_PriceTa_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceTa_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceTa_6.Enabled = False
        Me.Z_PriceTa_6.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceTa_6.IS_Big_Price = False
        Me.Z_PriceTa_6.IS_Focus_Format = True
        Me.Z_PriceTa_6.IS_NextFocus = True
        Me.Z_PriceTa_6.Location = New System.Drawing.Point(21, 418)
        Me.Z_PriceTa_6.Name = "Z_PriceTa_6"
        Me.Z_PriceTa_6.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceTa_6.TabIndex = 29
        Me.Z_PriceTa_6.text = "0"
        Me.Z_PriceTa_6.Value = 0
        Me.Z_PriceTa_6.z_Price = 0
        Me.Z_PriceTa_6.z_RedOnly = False
        '
        'Z_PriceAZ_6
        '
        Me.Z_PriceAZ_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceAZ_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceAZ_6.Enabled = False
        Me.Z_PriceAZ_6.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceAZ_6.IS_Big_Price = False
        Me.Z_PriceAZ_6.IS_Focus_Format = True
        Me.Z_PriceAZ_6.IS_NextFocus = True
        Me.Z_PriceAZ_6.Location = New System.Drawing.Point(304, 418)
        Me.Z_PriceAZ_6.Name = "Z_PriceAZ_6"
        Me.Z_PriceAZ_6.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceAZ_6.TabIndex = 28
        Me.Z_PriceAZ_6.text = "0"
        Me.Z_PriceAZ_6.Value = 0
        Me.Z_PriceAZ_6.z_Price = 0
        Me.Z_PriceAZ_6.z_RedOnly = False
        '
        'Z_List_Bank_M
        '
        Me.Z_List_Bank_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Bank_M.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Bank_M.Caption = "بانک:"
        Me.Z_List_Bank_M.Enabled = False
        Me.Z_List_Bank_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Bank_M.IS_NextFocus = True
        Me.Z_List_Bank_M.Location = New System.Drawing.Point(21, 464)
        Me.Z_List_Bank_M.Name = "Z_List_Bank_M"
        Me.Z_List_Bank_M.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Bank
        Me.Z_List_Bank_M.Size = New System.Drawing.Size(210, 36)
        Me.Z_List_Bank_M.SQL_Filter = Nothing
        Me.Z_List_Bank_M.TabIndex = 33
        '
        'LblTa_6
        '
        Me.LblTa_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTa_6.BackColor = System.Drawing.Color.Transparent
        Me.LblTa_6.Enabled = False
        Me.LblTa_6.Location = New System.Drawing.Point(254, 423)
        Me.LblTa_6.Name = "LblTa_6"
        Me.LblTa_6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblTa_6.Size = New System.Drawing.Size(22, 27)
        Me.LblTa_6.TabIndex = 357
        Me.LblTa_6.Text = "تا"
        '
        'lblAz_6
        '
        Me.lblAz_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAz_6.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_6.Enabled = False
        Me.lblAz_6.Location = New System.Drawing.Point(527, 423)
        Me.lblAz_6.Name = "lblAz_6"
        Me.lblAz_6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_6.Size = New System.Drawing.Size(25, 27)
        Me.lblAz_6.TabIndex = 356
        Me.lblAz_6.Text = "از"
        '
        'CHB_Price_AZ_6
        '
        Me.CHB_Price_AZ_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Price_AZ_6.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_AZ_6.IS_NextFocus = True
        Me.CHB_Price_AZ_6.Location = New System.Drawing.Point(564, 423)
        Me.CHB_Price_AZ_6.Name = "CHB_Price_AZ_6"
        Me.CHB_Price_AZ_6.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Price_AZ_6.TabIndex = 27
        Me.CHB_Price_AZ_6.Text = "مبالغ دیگر:"
        Me.CHB_Price_AZ_6.UseVisualStyleBackColor = False
        '
        'Z_PriceTa_5
        '
        Me.Z_PriceTa_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceTa_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceTa_5.Enabled = False
        Me.Z_PriceTa_5.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceTa_5.IS_Big_Price = False
        Me.Z_PriceTa_5.IS_Focus_Format = True
        Me.Z_PriceTa_5.IS_NextFocus = True
        Me.Z_PriceTa_5.Location = New System.Drawing.Point(21, 374)
        Me.Z_PriceTa_5.Name = "Z_PriceTa_5"
        Me.Z_PriceTa_5.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceTa_5.TabIndex = 26
        Me.Z_PriceTa_5.text = "0"
        Me.Z_PriceTa_5.Value = 0
        Me.Z_PriceTa_5.z_Price = 0
        Me.Z_PriceTa_5.z_RedOnly = False
        '
        'Lblta_5
        '
        Me.Lblta_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblta_5.BackColor = System.Drawing.Color.Transparent
        Me.Lblta_5.Enabled = False
        Me.Lblta_5.Location = New System.Drawing.Point(254, 379)
        Me.Lblta_5.Name = "Lblta_5"
        Me.Lblta_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lblta_5.Size = New System.Drawing.Size(22, 27)
        Me.Lblta_5.TabIndex = 353
        Me.Lblta_5.Text = "تا"
        '
        'lblAZ_5
        '
        Me.lblAZ_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAZ_5.BackColor = System.Drawing.Color.Transparent
        Me.lblAZ_5.Enabled = False
        Me.lblAZ_5.Location = New System.Drawing.Point(527, 379)
        Me.lblAZ_5.Name = "lblAZ_5"
        Me.lblAZ_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAZ_5.Size = New System.Drawing.Size(25, 27)
        Me.lblAZ_5.TabIndex = 351
        Me.lblAZ_5.Text = "از"
        '
        'CHB_Price_AZ_5
        '
        Me.CHB_Price_AZ_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Price_AZ_5.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_AZ_5.IS_NextFocus = True
        Me.CHB_Price_AZ_5.Location = New System.Drawing.Point(564, 379)
        Me.CHB_Price_AZ_5.Name = "CHB_Price_AZ_5"
        Me.CHB_Price_AZ_5.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Price_AZ_5.TabIndex = 24
        Me.CHB_Price_AZ_5.Text = "اجاره منزل:"
        Me.CHB_Price_AZ_5.UseVisualStyleBackColor = False
        '
        'Z_PriceAZ_5
        '
        Me.Z_PriceAZ_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceAZ_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceAZ_5.Enabled = False
        Me.Z_PriceAZ_5.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceAZ_5.IS_Big_Price = False
        Me.Z_PriceAZ_5.IS_Focus_Format = True
        Me.Z_PriceAZ_5.IS_NextFocus = True
        Me.Z_PriceAZ_5.Location = New System.Drawing.Point(304, 374)
        Me.Z_PriceAZ_5.Name = "Z_PriceAZ_5"
        Me.Z_PriceAZ_5.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceAZ_5.TabIndex = 25
        Me.Z_PriceAZ_5.text = "0"
        Me.Z_PriceAZ_5.Value = 0
        Me.Z_PriceAZ_5.z_Price = 0
        Me.Z_PriceAZ_5.z_RedOnly = False
        '
        'Z_PriceTa_4
        '
        Me.Z_PriceTa_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceTa_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceTa_4.Enabled = False
        Me.Z_PriceTa_4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceTa_4.IS_Big_Price = False
        Me.Z_PriceTa_4.IS_Focus_Format = True
        Me.Z_PriceTa_4.IS_NextFocus = True
        Me.Z_PriceTa_4.Location = New System.Drawing.Point(21, 330)
        Me.Z_PriceTa_4.Name = "Z_PriceTa_4"
        Me.Z_PriceTa_4.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceTa_4.TabIndex = 23
        Me.Z_PriceTa_4.text = "0"
        Me.Z_PriceTa_4.Value = 0
        Me.Z_PriceTa_4.z_Price = 0
        Me.Z_PriceTa_4.z_RedOnly = False
        '
        'Z_PriceAZ_4
        '
        Me.Z_PriceAZ_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceAZ_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceAZ_4.Enabled = False
        Me.Z_PriceAZ_4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceAZ_4.IS_Big_Price = False
        Me.Z_PriceAZ_4.IS_Focus_Format = True
        Me.Z_PriceAZ_4.IS_NextFocus = True
        Me.Z_PriceAZ_4.Location = New System.Drawing.Point(304, 330)
        Me.Z_PriceAZ_4.Name = "Z_PriceAZ_4"
        Me.Z_PriceAZ_4.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceAZ_4.TabIndex = 22
        Me.Z_PriceAZ_4.text = "0"
        Me.Z_PriceAZ_4.Value = 0
        Me.Z_PriceAZ_4.z_Price = 0
        Me.Z_PriceAZ_4.z_RedOnly = False
        '
        'Z_PriceTa_2
        '
        Me.Z_PriceTa_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceTa_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceTa_2.Enabled = False
        Me.Z_PriceTa_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceTa_2.IS_Big_Price = False
        Me.Z_PriceTa_2.IS_Focus_Format = True
        Me.Z_PriceTa_2.IS_NextFocus = True
        Me.Z_PriceTa_2.Location = New System.Drawing.Point(21, 242)
        Me.Z_PriceTa_2.Name = "Z_PriceTa_2"
        Me.Z_PriceTa_2.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceTa_2.TabIndex = 17
        Me.Z_PriceTa_2.text = "0"
        Me.Z_PriceTa_2.Value = 0
        Me.Z_PriceTa_2.z_Price = 0
        Me.Z_PriceTa_2.z_RedOnly = False
        '
        'Z_PriceAZ_2
        '
        Me.Z_PriceAZ_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceAZ_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceAZ_2.Enabled = False
        Me.Z_PriceAZ_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceAZ_2.IS_Big_Price = False
        Me.Z_PriceAZ_2.IS_Focus_Format = True
        Me.Z_PriceAZ_2.IS_NextFocus = True
        Me.Z_PriceAZ_2.Location = New System.Drawing.Point(304, 242)
        Me.Z_PriceAZ_2.Name = "Z_PriceAZ_2"
        Me.Z_PriceAZ_2.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceAZ_2.TabIndex = 16
        Me.Z_PriceAZ_2.text = "0"
        Me.Z_PriceAZ_2.Value = 0
        Me.Z_PriceAZ_2.z_Price = 0
        Me.Z_PriceAZ_2.z_RedOnly = False
        '
        'Z_PriceTa_1
        '
        Me.Z_PriceTa_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceTa_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceTa_1.Enabled = False
        Me.Z_PriceTa_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceTa_1.IS_Big_Price = False
        Me.Z_PriceTa_1.IS_Focus_Format = True
        Me.Z_PriceTa_1.IS_NextFocus = True
        Me.Z_PriceTa_1.Location = New System.Drawing.Point(21, 198)
        Me.Z_PriceTa_1.Name = "Z_PriceTa_1"
        Me.Z_PriceTa_1.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceTa_1.TabIndex = 14
        Me.Z_PriceTa_1.text = "0"
        Me.Z_PriceTa_1.Value = 0
        Me.Z_PriceTa_1.z_Price = 0
        Me.Z_PriceTa_1.z_RedOnly = False
        '
        'Z_PriceAZ_1
        '
        Me.Z_PriceAZ_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceAZ_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceAZ_1.Enabled = False
        Me.Z_PriceAZ_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceAZ_1.IS_Big_Price = False
        Me.Z_PriceAZ_1.IS_Focus_Format = True
        Me.Z_PriceAZ_1.IS_NextFocus = True
        Me.Z_PriceAZ_1.Location = New System.Drawing.Point(304, 198)
        Me.Z_PriceAZ_1.Name = "Z_PriceAZ_1"
        Me.Z_PriceAZ_1.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceAZ_1.TabIndex = 13
        Me.Z_PriceAZ_1.text = "0"
        Me.Z_PriceAZ_1.Value = 0
        Me.Z_PriceAZ_1.z_Price = 0
        Me.Z_PriceAZ_1.z_RedOnly = False
        '
        'lblTa_Hesab
        '
        Me.lblTa_Hesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Hesab.Enabled = False
        Me.lblTa_Hesab.Location = New System.Drawing.Point(255, 335)
        Me.lblTa_Hesab.Name = "lblTa_Hesab"
        Me.lblTa_Hesab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Hesab.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Hesab.TabIndex = 38
        Me.lblTa_Hesab.Text = "تا"
        '
        'lblaz_Hesab
        '
        Me.lblaz_Hesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Hesab.Enabled = False
        Me.lblaz_Hesab.Location = New System.Drawing.Point(528, 335)
        Me.lblaz_Hesab.Name = "lblaz_Hesab"
        Me.lblaz_Hesab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Hesab.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Hesab.TabIndex = 36
        Me.lblaz_Hesab.Text = "از"
        '
        'CHB_Price_AZ_4
        '
        Me.CHB_Price_AZ_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Price_AZ_4.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_AZ_4.IS_NextFocus = True
        Me.CHB_Price_AZ_4.Location = New System.Drawing.Point(564, 335)
        Me.CHB_Price_AZ_4.Name = "CHB_Price_AZ_4"
        Me.CHB_Price_AZ_4.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Price_AZ_4.TabIndex = 21
        Me.CHB_Price_AZ_4.Text = "رهن منزل:"
        Me.CHB_Price_AZ_4.UseVisualStyleBackColor = False
        '
        'Z_PriceTa_3
        '
        Me.Z_PriceTa_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceTa_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceTa_3.Enabled = False
        Me.Z_PriceTa_3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceTa_3.IS_Big_Price = False
        Me.Z_PriceTa_3.IS_Focus_Format = True
        Me.Z_PriceTa_3.IS_NextFocus = True
        Me.Z_PriceTa_3.Location = New System.Drawing.Point(21, 286)
        Me.Z_PriceTa_3.Name = "Z_PriceTa_3"
        Me.Z_PriceTa_3.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceTa_3.TabIndex = 20
        Me.Z_PriceTa_3.text = "0"
        Me.Z_PriceTa_3.Value = 0
        Me.Z_PriceTa_3.z_Price = 0
        Me.Z_PriceTa_3.z_RedOnly = False
        '
        'lblTa_Price
        '
        Me.lblTa_Price.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Price.Enabled = False
        Me.lblTa_Price.Location = New System.Drawing.Point(255, 291)
        Me.lblTa_Price.Name = "lblTa_Price"
        Me.lblTa_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Price.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Price.TabIndex = 33
        Me.lblTa_Price.Text = "تا"
        '
        'lblaz_Price
        '
        Me.lblaz_Price.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Price.Enabled = False
        Me.lblaz_Price.Location = New System.Drawing.Point(528, 291)
        Me.lblaz_Price.Name = "lblaz_Price"
        Me.lblaz_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Price.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Price.TabIndex = 31
        Me.lblaz_Price.Text = "از"
        '
        'CHB_Price_AZ_3
        '
        Me.CHB_Price_AZ_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Price_AZ_3.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_AZ_3.IS_NextFocus = True
        Me.CHB_Price_AZ_3.Location = New System.Drawing.Point(564, 291)
        Me.CHB_Price_AZ_3.Name = "CHB_Price_AZ_3"
        Me.CHB_Price_AZ_3.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Price_AZ_3.TabIndex = 18
        Me.CHB_Price_AZ_3.Text = "هزینه ماهیانه:"
        Me.CHB_Price_AZ_3.UseVisualStyleBackColor = False
        '
        'lblTa_KM
        '
        Me.lblTa_KM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_KM.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_KM.Enabled = False
        Me.lblTa_KM.Location = New System.Drawing.Point(255, 159)
        Me.lblTa_KM.Name = "lblTa_KM"
        Me.lblTa_KM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_KM.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_KM.TabIndex = 28
        Me.lblTa_KM.Text = "تا"
        '
        'lblaz_KM
        '
        Me.lblaz_KM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_KM.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_KM.Enabled = False
        Me.lblaz_KM.Location = New System.Drawing.Point(528, 159)
        Me.lblaz_KM.Name = "lblaz_KM"
        Me.lblaz_KM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_KM.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_KM.TabIndex = 26
        Me.lblaz_KM.Text = "از"
        '
        'CHB_Aele
        '
        Me.CHB_Aele.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Aele.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Aele.IS_NextFocus = True
        Me.CHB_Aele.Location = New System.Drawing.Point(564, 159)
        Me.CHB_Aele.Name = "CHB_Aele"
        Me.CHB_Aele.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Aele.TabIndex = 9
        Me.CHB_Aele.Text = "تعداد خانوار:"
        Me.CHB_Aele.UseVisualStyleBackColor = False
        '
        'txtAele1
        '
        Me.txtAele1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAele1.Enabled = False
        Me.txtAele1.IS_NextFocus = True
        Me.txtAele1.IS_No_Clear = False
        Me.txtAele1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtAele1.IS_Validate = False
        Me.txtAele1.Location = New System.Drawing.Point(304, 154)
        Me.txtAele1.MaxLength = 2
        Me.txtAele1.Name = "txtAele1"
        Me.txtAele1.Size = New System.Drawing.Size(210, 36)
        Me.txtAele1.TabIndex = 10
        Me.txtAele1.Text = "0"
        Me.txtAele1.Value = 0L
        '
        'txtAele2
        '
        Me.txtAele2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAele2.Enabled = False
        Me.txtAele2.IS_NextFocus = True
        Me.txtAele2.IS_No_Clear = False
        Me.txtAele2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtAele2.IS_Validate = False
        Me.txtAele2.Location = New System.Drawing.Point(21, 154)
        Me.txtAele2.MaxLength = 2
        Me.txtAele2.Name = "txtAele2"
        Me.txtAele2.Size = New System.Drawing.Size(210, 36)
        Me.txtAele2.TabIndex = 11
        Me.txtAele2.Text = "0"
        Me.txtAele2.Value = 0L
        '
        'lblta_D4
        '
        Me.lblta_D4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblta_D4.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D4.Enabled = False
        Me.lblta_D4.Location = New System.Drawing.Point(254, 247)
        Me.lblta_D4.Name = "lblta_D4"
        Me.lblta_D4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D4.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D4.TabIndex = 18
        Me.lblta_D4.Text = "تا"
        '
        'lblaz_D4
        '
        Me.lblaz_D4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_D4.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D4.Enabled = False
        Me.lblaz_D4.Location = New System.Drawing.Point(527, 247)
        Me.lblaz_D4.Name = "lblaz_D4"
        Me.lblaz_D4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D4.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D4.TabIndex = 324
        Me.lblaz_D4.Text = "از"
        '
        'CHB_Price_AZ_2
        '
        Me.CHB_Price_AZ_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Price_AZ_2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_AZ_2.IS_NextFocus = True
        Me.CHB_Price_AZ_2.Location = New System.Drawing.Point(564, 247)
        Me.CHB_Price_AZ_2.Name = "CHB_Price_AZ_2"
        Me.CHB_Price_AZ_2.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Price_AZ_2.TabIndex = 15
        Me.CHB_Price_AZ_2.Text = "درآمد ماهیانه:"
        Me.CHB_Price_AZ_2.UseVisualStyleBackColor = False
        '
        'Z_PriceAZ_3
        '
        Me.Z_PriceAZ_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_PriceAZ_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_PriceAZ_3.Enabled = False
        Me.Z_PriceAZ_3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_PriceAZ_3.IS_Big_Price = False
        Me.Z_PriceAZ_3.IS_Focus_Format = True
        Me.Z_PriceAZ_3.IS_NextFocus = True
        Me.Z_PriceAZ_3.Location = New System.Drawing.Point(304, 286)
        Me.Z_PriceAZ_3.Name = "Z_PriceAZ_3"
        Me.Z_PriceAZ_3.Size = New System.Drawing.Size(210, 36)
        Me.Z_PriceAZ_3.TabIndex = 19
        Me.Z_PriceAZ_3.text = "0"
        Me.Z_PriceAZ_3.Value = 0
        Me.Z_PriceAZ_3.z_Price = 0
        Me.Z_PriceAZ_3.z_RedOnly = False
        '
        'lblTa_Radif
        '
        Me.lblTa_Radif.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Radif.Enabled = False
        Me.lblTa_Radif.Location = New System.Drawing.Point(255, 115)
        Me.lblTa_Radif.Name = "lblTa_Radif"
        Me.lblTa_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Radif.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Radif.TabIndex = 23
        Me.lblTa_Radif.Text = "تا"
        '
        'lblaz_Radif
        '
        Me.lblaz_Radif.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Radif.Enabled = False
        Me.lblaz_Radif.Location = New System.Drawing.Point(528, 115)
        Me.lblaz_Radif.Name = "lblaz_Radif"
        Me.lblaz_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Radif.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Radif.TabIndex = 21
        Me.lblaz_Radif.Text = "از"
        '
        'CHB_Dore
        '
        Me.CHB_Dore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Dore.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Dore.IS_NextFocus = True
        Me.CHB_Dore.Location = New System.Drawing.Point(564, 115)
        Me.CHB_Dore.Name = "CHB_Dore"
        Me.CHB_Dore.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Dore.TabIndex = 6
        Me.CHB_Dore.Text = "دوره بازدید:"
        Me.CHB_Dore.UseVisualStyleBackColor = False
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(304, 22)
        Me.Z_Date_Az_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(210, 36)
        Me.Z_Date_Az_D1.TabIndex = 1
        Me.Z_Date_Az_D1.Value = "1387/01/01"
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'Z_Date_Az_D2
        '
        Me.Z_Date_Az_D2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_Az_D2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D2.Enabled = False
        Me.Z_Date_Az_D2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D2.IS_NextFocus = True
        Me.Z_Date_Az_D2.Location = New System.Drawing.Point(304, 66)
        Me.Z_Date_Az_D2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D2.Name = "Z_Date_Az_D2"
        Me.Z_Date_Az_D2.Size = New System.Drawing.Size(210, 36)
        Me.Z_Date_Az_D2.TabIndex = 4
        Me.Z_Date_Az_D2.Value = "1387/01/01"
        Me.Z_Date_Az_D2.Z_IS_No_Roz = False
        Me.Z_Date_Az_D2.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D2
        '
        Me.Z_Date_Ta_D2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_Ta_D2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D2.Enabled = False
        Me.Z_Date_Ta_D2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D2.IS_NextFocus = True
        Me.Z_Date_Ta_D2.Location = New System.Drawing.Point(21, 66)
        Me.Z_Date_Ta_D2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D2.Name = "Z_Date_Ta_D2"
        Me.Z_Date_Ta_D2.Size = New System.Drawing.Size(210, 36)
        Me.Z_Date_Ta_D2.TabIndex = 5
        Me.Z_Date_Ta_D2.Value = "1387/01/01"
        Me.Z_Date_Ta_D2.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D2.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(21, 22)
        Me.Z_Date_Ta_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(210, 36)
        Me.Z_Date_Ta_D1.TabIndex = 2
        Me.Z_Date_Ta_D1.Value = "1387/01/01"
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage7.Controls.Add(Me.lblta_dahak)
        Me.TabPage7.Controls.Add(Me.lblaz_dahak)
        Me.TabPage7.Controls.Add(Me.CHB_Dahak)
        Me.TabPage7.Controls.Add(Me.txt_Dahak1)
        Me.TabPage7.Controls.Add(Me.txt_Dahak2)
        Me.TabPage7.Controls.Add(Me.CHB_Shobe)
        Me.TabPage7.Controls.Add(Me.Z_Shobe)
        Me.TabPage7.Controls.Add(Me.CHB_MO_Mobile)
        Me.TabPage7.Controls.Add(Me.TXT_MO_Mobile)
        Me.TabPage7.Controls.Add(Me.Z_List_MO_Noe)
        Me.TabPage7.Controls.Add(Me.CHB_MO_Noe)
        Me.TabPage7.Controls.Add(Me.Z_MO_Khayer)
        Me.TabPage7.Controls.Add(Me.CHB_MO_Khayer)
        Me.TabPage7.Controls.Add(Me.CHB_MO_Name)
        Me.TabPage7.Controls.Add(Me.txt_MO_Name)
        Me.TabPage7.Controls.Add(Me.lblta_Classe)
        Me.TabPage7.Controls.Add(Me.lblaz_Classe)
        Me.TabPage7.Controls.Add(Me.CHB_Classe)
        Me.TabPage7.Controls.Add(Me.txt_CLasse1)
        Me.TabPage7.Controls.Add(Me.txt_CLasse2)
        Me.TabPage7.Controls.Add(Me.CHB_BGN_D)
        Me.TabPage7.Controls.Add(Me.lblTa_BGN)
        Me.TabPage7.Controls.Add(Me.lblaz_BGN)
        Me.TabPage7.Controls.Add(Me.Z_Date_AZ_BGN)
        Me.TabPage7.Controls.Add(Me.Z_Date_TA_BGN)
        Me.TabPage7.Controls.Add(Me.Z_List_BGN)
        Me.TabPage7.Controls.Add(Me.CHB_BGN_L)
        Me.TabPage7.Location = New System.Drawing.Point(4, 38)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(710, 504)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "پرونده"
        '
        'lblta_dahak
        '
        Me.lblta_dahak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblta_dahak.BackColor = System.Drawing.Color.Transparent
        Me.lblta_dahak.Enabled = False
        Me.lblta_dahak.Location = New System.Drawing.Point(293, 469)
        Me.lblta_dahak.Name = "lblta_dahak"
        Me.lblta_dahak.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_dahak.Size = New System.Drawing.Size(22, 27)
        Me.lblta_dahak.TabIndex = 47
        Me.lblta_dahak.Text = "تا"
        '
        'lblaz_dahak
        '
        Me.lblaz_dahak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_dahak.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_dahak.Enabled = False
        Me.lblaz_dahak.Location = New System.Drawing.Point(545, 469)
        Me.lblaz_dahak.Name = "lblaz_dahak"
        Me.lblaz_dahak.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_dahak.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_dahak.TabIndex = 46
        Me.lblaz_dahak.Text = "از"
        '
        'CHB_Dahak
        '
        Me.CHB_Dahak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Dahak.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Dahak.IS_NextFocus = True
        Me.CHB_Dahak.Location = New System.Drawing.Point(566, 469)
        Me.CHB_Dahak.Name = "CHB_Dahak"
        Me.CHB_Dahak.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Dahak.TabIndex = 43
        Me.CHB_Dahak.Text = "دهک:"
        Me.CHB_Dahak.UseVisualStyleBackColor = False
        '
        'txt_Dahak1
        '
        Me.txt_Dahak1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Dahak1.Enabled = False
        Me.txt_Dahak1.IS_NextFocus = True
        Me.txt_Dahak1.IS_No_Clear = False
        Me.txt_Dahak1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Dahak1.IS_Validate = False
        Me.txt_Dahak1.Location = New System.Drawing.Point(321, 464)
        Me.txt_Dahak1.MaxLength = 2
        Me.txt_Dahak1.Name = "txt_Dahak1"
        Me.txt_Dahak1.Size = New System.Drawing.Size(210, 36)
        Me.txt_Dahak1.TabIndex = 44
        Me.txt_Dahak1.Text = "0"
        Me.txt_Dahak1.Value = 0L
        '
        'txt_Dahak2
        '
        Me.txt_Dahak2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Dahak2.Enabled = False
        Me.txt_Dahak2.IS_NextFocus = True
        Me.txt_Dahak2.IS_No_Clear = False
        Me.txt_Dahak2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Dahak2.IS_Validate = False
        Me.txt_Dahak2.Location = New System.Drawing.Point(16, 464)
        Me.txt_Dahak2.MaxLength = 2
        Me.txt_Dahak2.Name = "txt_Dahak2"
        Me.txt_Dahak2.Size = New System.Drawing.Size(273, 36)
        Me.txt_Dahak2.TabIndex = 45
        Me.txt_Dahak2.Text = "0"
        Me.txt_Dahak2.Value = 0L
        '
        'CHB_Shobe
        '
        Me.CHB_Shobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe.IS_NextFocus = True
        Me.CHB_Shobe.Location = New System.Drawing.Point(566, 420)
        Me.CHB_Shobe.Name = "CHB_Shobe"
        Me.CHB_Shobe.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Shobe.TabIndex = 41
        Me.CHB_Shobe.Text = "شعبه:"
        Me.CHB_Shobe.UseVisualStyleBackColor = False
        '
        'Z_Shobe
        '
        Me.Z_Shobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Shobe.Caption = ""
        Me.Z_Shobe.Enabled = False
        Me.Z_Shobe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Shobe.ID = "0"
        Me.Z_Shobe.IS_NextFocus = True
        Me.Z_Shobe.IS_Shobe_Filter = True
        Me.Z_Shobe.IS_Sub_Data = False
        Me.Z_Shobe.Kala_NoeCode = 0
        Me.Z_Shobe.Location = New System.Drawing.Point(20, 415)
        Me.Z_Shobe.Name = "Z_Shobe"
        Me.Z_Shobe.Name_Code = "Code_Shobe"
        Me.Z_Shobe.Name_Name = "Name_Shobe"
        Me.Z_Shobe.Name_Table = "S_Shobe"
        Me.Z_Shobe.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe
        Me.Z_Shobe.NoeCode = 0
        Me.Z_Shobe.Size = New System.Drawing.Size(511, 36)
        Me.Z_Shobe.SQL = Nothing
        Me.Z_Shobe.SQL_Shobe = Nothing
        Me.Z_Shobe.TabIndex = 42
        Me.Z_Shobe.Value = 0
        '
        'CHB_MO_Mobile
        '
        Me.CHB_MO_Mobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_MO_Mobile.BackColor = System.Drawing.Color.Transparent
        Me.CHB_MO_Mobile.IS_NextFocus = True
        Me.CHB_MO_Mobile.Location = New System.Drawing.Point(545, 360)
        Me.CHB_MO_Mobile.Name = "CHB_MO_Mobile"
        Me.CHB_MO_Mobile.Size = New System.Drawing.Size(147, 27)
        Me.CHB_MO_Mobile.TabIndex = 39
        Me.CHB_MO_Mobile.Text = "نام مددجو:"
        Me.CHB_MO_Mobile.UseVisualStyleBackColor = False
        '
        'TXT_MO_Mobile
        '
        Me.TXT_MO_Mobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_MO_Mobile.Enabled = False
        Me.TXT_MO_Mobile.IS_NextFocus = True
        Me.TXT_MO_Mobile.IS_No_Clear = False
        Me.TXT_MO_Mobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.TXT_MO_Mobile.IS_Validate = False
        Me.TXT_MO_Mobile.Location = New System.Drawing.Point(17, 355)
        Me.TXT_MO_Mobile.MaxLength = 15
        Me.TXT_MO_Mobile.Name = "TXT_MO_Mobile"
        Me.TXT_MO_Mobile.Size = New System.Drawing.Size(515, 36)
        Me.TXT_MO_Mobile.TabIndex = 40
        Me.TXT_MO_Mobile.Value = ""
        '
        'Z_List_MO_Noe
        '
        Me.Z_List_MO_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_MO_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_MO_Noe.Caption = "علت بایگانی"
        Me.Z_List_MO_Noe.Enabled = False
        Me.Z_List_MO_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_MO_Noe.IS_NextFocus = True
        Me.Z_List_MO_Noe.Location = New System.Drawing.Point(17, 237)
        Me.Z_List_MO_Noe.Name = "Z_List_MO_Noe"
        Me.Z_List_MO_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Noe_Moarefi
        Me.Z_List_MO_Noe.Size = New System.Drawing.Size(522, 36)
        Me.Z_List_MO_Noe.SQL_Filter = Nothing
        Me.Z_List_MO_Noe.TabIndex = 38
        '
        'CHB_MO_Noe
        '
        Me.CHB_MO_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_MO_Noe.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_MO_Noe.IS_NextFocus = True
        Me.CHB_MO_Noe.Location = New System.Drawing.Point(545, 242)
        Me.CHB_MO_Noe.Name = "CHB_MO_Noe"
        Me.CHB_MO_Noe.Size = New System.Drawing.Size(147, 27)
        Me.CHB_MO_Noe.TabIndex = 37
        Me.CHB_MO_Noe.Text = "نحوه معرفی:"
        Me.CHB_MO_Noe.UseVisualStyleBackColor = False
        '
        'Z_MO_Khayer
        '
        Me.Z_MO_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_MO_Khayer.Caption = ""
        Me.Z_MO_Khayer.Enabled = False
        Me.Z_MO_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_MO_Khayer.ID = "0"
        Me.Z_MO_Khayer.IS_NextFocus = True
        Me.Z_MO_Khayer.IS_Shobe_Filter = True
        Me.Z_MO_Khayer.IS_Sub_Data = False
        Me.Z_MO_Khayer.Kala_NoeCode = 0
        Me.Z_MO_Khayer.Location = New System.Drawing.Point(17, 294)
        Me.Z_MO_Khayer.Name = "Z_MO_Khayer"
        Me.Z_MO_Khayer.Name_Code = "Code_KH"
        Me.Z_MO_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_MO_Khayer.Name_Table = "K_Khayer"
        Me.Z_MO_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_MO_Khayer.NoeCode = 0
        Me.Z_MO_Khayer.Size = New System.Drawing.Size(515, 36)
        Me.Z_MO_Khayer.SQL = Nothing
        Me.Z_MO_Khayer.SQL_Shobe = Nothing
        Me.Z_MO_Khayer.TabIndex = 36
        Me.Z_MO_Khayer.Value = 0
        '
        'CHB_MO_Khayer
        '
        Me.CHB_MO_Khayer.IS_NextFocus = True
        Me.CHB_MO_Khayer.Location = New System.Drawing.Point(545, 296)
        Me.CHB_MO_Khayer.Name = "CHB_MO_Khayer"
        Me.CHB_MO_Khayer.Size = New System.Drawing.Size(147, 33)
        Me.CHB_MO_Khayer.TabIndex = 35
        Me.CHB_MO_Khayer.Text = "کد خیر:"
        Me.CHB_MO_Khayer.UseVisualStyleBackColor = True
        '
        'CHB_MO_Name
        '
        Me.CHB_MO_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_MO_Name.BackColor = System.Drawing.Color.Transparent
        Me.CHB_MO_Name.IS_NextFocus = True
        Me.CHB_MO_Name.Location = New System.Drawing.Point(545, 186)
        Me.CHB_MO_Name.Name = "CHB_MO_Name"
        Me.CHB_MO_Name.Size = New System.Drawing.Size(147, 27)
        Me.CHB_MO_Name.TabIndex = 32
        Me.CHB_MO_Name.Text = "نام مددجو:"
        Me.CHB_MO_Name.UseVisualStyleBackColor = False
        '
        'txt_MO_Name
        '
        Me.txt_MO_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MO_Name.Enabled = False
        Me.txt_MO_Name.IS_NextFocus = True
        Me.txt_MO_Name.IS_No_Clear = False
        Me.txt_MO_Name.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_MO_Name.IS_Validate = False
        Me.txt_MO_Name.Location = New System.Drawing.Point(17, 181)
        Me.txt_MO_Name.MaxLength = 50
        Me.txt_MO_Name.Name = "txt_MO_Name"
        Me.txt_MO_Name.Size = New System.Drawing.Size(515, 36)
        Me.txt_MO_Name.TabIndex = 33
        Me.txt_MO_Name.Value = ""
        '
        'lblta_Classe
        '
        Me.lblta_Classe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblta_Classe.BackColor = System.Drawing.Color.Transparent
        Me.lblta_Classe.Enabled = False
        Me.lblta_Classe.Location = New System.Drawing.Point(294, 129)
        Me.lblta_Classe.Name = "lblta_Classe"
        Me.lblta_Classe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_Classe.Size = New System.Drawing.Size(22, 27)
        Me.lblta_Classe.TabIndex = 31
        Me.lblta_Classe.Text = "تا"
        '
        'lblaz_Classe
        '
        Me.lblaz_Classe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_Classe.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Classe.Enabled = False
        Me.lblaz_Classe.Location = New System.Drawing.Point(546, 129)
        Me.lblaz_Classe.Name = "lblaz_Classe"
        Me.lblaz_Classe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Classe.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Classe.TabIndex = 30
        Me.lblaz_Classe.Text = "از"
        '
        'CHB_Classe
        '
        Me.CHB_Classe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Classe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Classe.IS_NextFocus = True
        Me.CHB_Classe.Location = New System.Drawing.Point(567, 129)
        Me.CHB_Classe.Name = "CHB_Classe"
        Me.CHB_Classe.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Classe.TabIndex = 5
        Me.CHB_Classe.Text = "کلاسه پرونده:"
        Me.CHB_Classe.UseVisualStyleBackColor = False
        '
        'txt_CLasse1
        '
        Me.txt_CLasse1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_CLasse1.Enabled = False
        Me.txt_CLasse1.IS_NextFocus = True
        Me.txt_CLasse1.IS_No_Clear = False
        Me.txt_CLasse1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_CLasse1.IS_Validate = False
        Me.txt_CLasse1.Location = New System.Drawing.Point(322, 124)
        Me.txt_CLasse1.MaxLength = 9
        Me.txt_CLasse1.Name = "txt_CLasse1"
        Me.txt_CLasse1.Size = New System.Drawing.Size(210, 36)
        Me.txt_CLasse1.TabIndex = 6
        Me.txt_CLasse1.Text = "0"
        Me.txt_CLasse1.Value = 0L
        '
        'txt_CLasse2
        '
        Me.txt_CLasse2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_CLasse2.Enabled = False
        Me.txt_CLasse2.IS_NextFocus = True
        Me.txt_CLasse2.IS_No_Clear = False
        Me.txt_CLasse2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_CLasse2.IS_Validate = False
        Me.txt_CLasse2.Location = New System.Drawing.Point(17, 124)
        Me.txt_CLasse2.MaxLength = 9
        Me.txt_CLasse2.Name = "txt_CLasse2"
        Me.txt_CLasse2.Size = New System.Drawing.Size(273, 36)
        Me.txt_CLasse2.TabIndex = 7
        Me.txt_CLasse2.Text = "0"
        Me.txt_CLasse2.Value = 0L
        '
        'CHB_BGN_D
        '
        Me.CHB_BGN_D.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_BGN_D.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_BGN_D.IS_NextFocus = True
        Me.CHB_BGN_D.Location = New System.Drawing.Point(567, 77)
        Me.CHB_BGN_D.Name = "CHB_BGN_D"
        Me.CHB_BGN_D.Size = New System.Drawing.Size(125, 27)
        Me.CHB_BGN_D.TabIndex = 2
        Me.CHB_BGN_D.Text = "تاریخ بایگانی:"
        Me.CHB_BGN_D.UseVisualStyleBackColor = False
        '
        'lblTa_BGN
        '
        Me.lblTa_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_BGN.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_BGN.Enabled = False
        Me.lblTa_BGN.Location = New System.Drawing.Point(294, 77)
        Me.lblTa_BGN.Name = "lblTa_BGN"
        Me.lblTa_BGN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_BGN.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_BGN.TabIndex = 26
        Me.lblTa_BGN.Text = "تا"
        '
        'lblaz_BGN
        '
        Me.lblaz_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_BGN.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_BGN.Enabled = False
        Me.lblaz_BGN.Location = New System.Drawing.Point(546, 77)
        Me.lblaz_BGN.Name = "lblaz_BGN"
        Me.lblaz_BGN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_BGN.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_BGN.TabIndex = 23
        Me.lblaz_BGN.Text = "از"
        '
        'Z_Date_AZ_BGN
        '
        Me.Z_Date_AZ_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_AZ_BGN.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_AZ_BGN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_AZ_BGN.Enabled = False
        Me.Z_Date_AZ_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_AZ_BGN.IS_NextFocus = True
        Me.Z_Date_AZ_BGN.Location = New System.Drawing.Point(322, 72)
        Me.Z_Date_AZ_BGN.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_AZ_BGN.Name = "Z_Date_AZ_BGN"
        Me.Z_Date_AZ_BGN.Size = New System.Drawing.Size(210, 36)
        Me.Z_Date_AZ_BGN.TabIndex = 3
        Me.Z_Date_AZ_BGN.Value = "1387/01/01"
        Me.Z_Date_AZ_BGN.Z_IS_No_Roz = False
        Me.Z_Date_AZ_BGN.z_IS_No_Sale = True
        '
        'Z_Date_TA_BGN
        '
        Me.Z_Date_TA_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_TA_BGN.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_TA_BGN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_TA_BGN.Enabled = False
        Me.Z_Date_TA_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_TA_BGN.IS_NextFocus = True
        Me.Z_Date_TA_BGN.Location = New System.Drawing.Point(17, 72)
        Me.Z_Date_TA_BGN.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_TA_BGN.Name = "Z_Date_TA_BGN"
        Me.Z_Date_TA_BGN.Size = New System.Drawing.Size(273, 36)
        Me.Z_Date_TA_BGN.TabIndex = 4
        Me.Z_Date_TA_BGN.Value = "1387/01/01"
        Me.Z_Date_TA_BGN.Z_IS_No_Roz = False
        Me.Z_Date_TA_BGN.z_IS_No_Sale = True
        '
        'Z_List_BGN
        '
        Me.Z_List_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_BGN.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_BGN.Caption = "علت بایگانی"
        Me.Z_List_BGN.Enabled = False
        Me.Z_List_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_BGN.IS_NextFocus = True
        Me.Z_List_BGN.Location = New System.Drawing.Point(17, 22)
        Me.Z_List_BGN.Name = "Z_List_BGN"
        Me.Z_List_BGN.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_BGN
        Me.Z_List_BGN.Size = New System.Drawing.Size(526, 36)
        Me.Z_List_BGN.SQL_Filter = Nothing
        Me.Z_List_BGN.TabIndex = 1
        '
        'CHB_BGN_L
        '
        Me.CHB_BGN_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_BGN_L.BackColor = System.Drawing.Color.Gainsboro
        Me.CHB_BGN_L.IS_NextFocus = True
        Me.CHB_BGN_L.Location = New System.Drawing.Point(545, 27)
        Me.CHB_BGN_L.Name = "CHB_BGN_L"
        Me.CHB_BGN_L.Size = New System.Drawing.Size(147, 27)
        Me.CHB_BGN_L.TabIndex = 0
        Me.CHB_BGN_L.Text = "علت بایگانی:"
        Me.CHB_BGN_L.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.CHB_Bank)
        Me.TabPage3.Controls.Add(Me.CHB_Jop)
        Me.TabPage3.Controls.Add(Me.CHB_V_Tahsil)
        Me.TabPage3.Controls.Add(Me.CHB_Tahol)
        Me.TabPage3.Controls.Add(Me.CHB_Tahsilat)
        Me.TabPage3.Controls.Add(Me.CHB_Sahm)
        Me.TabPage3.Controls.Add(Me.CHB_Nesbat)
        Me.TabPage3.Controls.Add(Me.CHB_Meliat)
        Me.TabPage3.Controls.Add(Me.CHB_Din)
        Me.TabPage3.Controls.Add(Me.CHB_Salamat)
        Me.TabPage3.Controls.Add(Me.CHB_Vaziat_A)
        Me.TabPage3.Controls.Add(Me.Z_List_Nesbat)
        Me.TabPage3.Controls.Add(Me.Z_List_V_Tahsil)
        Me.TabPage3.Controls.Add(Me.Z_List_Bank)
        Me.TabPage3.Controls.Add(Me.Z_List_Jop)
        Me.TabPage3.Controls.Add(Me.Z_List_Vaziat_A)
        Me.TabPage3.Controls.Add(Me.Z_List_Salamat)
        Me.TabPage3.Controls.Add(Me.Z_List_Tahol)
        Me.TabPage3.Controls.Add(Me.Z_List_Tahsilat)
        Me.TabPage3.Controls.Add(Me.Z_List_Sahm)
        Me.TabPage3.Controls.Add(Me.Z_List_Din)
        Me.TabPage3.Controls.Add(Me.Z_List_Melait)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(710, 504)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "افراد "
        '
        'CHB_Bank
        '
        Me.CHB_Bank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Bank.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank.IS_NextFocus = True
        Me.CHB_Bank.Location = New System.Drawing.Point(542, 423)
        Me.CHB_Bank.Name = "CHB_Bank"
        Me.CHB_Bank.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Bank.TabIndex = 18
        Me.CHB_Bank.Text = "بانک:"
        Me.CHB_Bank.UseVisualStyleBackColor = False
        '
        'CHB_Jop
        '
        Me.CHB_Jop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Jop.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jop.IS_NextFocus = True
        Me.CHB_Jop.Location = New System.Drawing.Point(542, 379)
        Me.CHB_Jop.Name = "CHB_Jop"
        Me.CHB_Jop.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Jop.TabIndex = 16
        Me.CHB_Jop.Text = "شغل:"
        Me.CHB_Jop.UseVisualStyleBackColor = False
        '
        'CHB_V_Tahsil
        '
        Me.CHB_V_Tahsil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_V_Tahsil.BackColor = System.Drawing.Color.Transparent
        Me.CHB_V_Tahsil.IS_NextFocus = True
        Me.CHB_V_Tahsil.Location = New System.Drawing.Point(542, 467)
        Me.CHB_V_Tahsil.Name = "CHB_V_Tahsil"
        Me.CHB_V_Tahsil.Size = New System.Drawing.Size(147, 27)
        Me.CHB_V_Tahsil.TabIndex = 20
        Me.CHB_V_Tahsil.Text = "وضعیت تحصیلی:"
        Me.CHB_V_Tahsil.UseVisualStyleBackColor = False
        '
        'CHB_Tahol
        '
        Me.CHB_Tahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Tahol.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahol.IS_NextFocus = True
        Me.CHB_Tahol.Location = New System.Drawing.Point(542, 247)
        Me.CHB_Tahol.Name = "CHB_Tahol"
        Me.CHB_Tahol.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Tahol.TabIndex = 10
        Me.CHB_Tahol.Text = "تاهل:"
        Me.CHB_Tahol.UseVisualStyleBackColor = False
        '
        'CHB_Tahsilat
        '
        Me.CHB_Tahsilat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsilat.IS_NextFocus = True
        Me.CHB_Tahsilat.Location = New System.Drawing.Point(542, 203)
        Me.CHB_Tahsilat.Name = "CHB_Tahsilat"
        Me.CHB_Tahsilat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Tahsilat.TabIndex = 8
        Me.CHB_Tahsilat.Text = "تحصیلات:"
        Me.CHB_Tahsilat.UseVisualStyleBackColor = False
        '
        'CHB_Sahm
        '
        Me.CHB_Sahm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Sahm.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sahm.IS_NextFocus = True
        Me.CHB_Sahm.Location = New System.Drawing.Point(542, 159)
        Me.CHB_Sahm.Name = "CHB_Sahm"
        Me.CHB_Sahm.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Sahm.TabIndex = 6
        Me.CHB_Sahm.Text = "سهم:"
        Me.CHB_Sahm.UseVisualStyleBackColor = False
        '
        'CHB_Nesbat
        '
        Me.CHB_Nesbat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Nesbat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CHB_Nesbat.IS_NextFocus = True
        Me.CHB_Nesbat.Location = New System.Drawing.Point(542, 27)
        Me.CHB_Nesbat.Name = "CHB_Nesbat"
        Me.CHB_Nesbat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Nesbat.TabIndex = 0
        Me.CHB_Nesbat.Text = "نسبت:"
        Me.CHB_Nesbat.UseVisualStyleBackColor = False
        '
        'CHB_Meliat
        '
        Me.CHB_Meliat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Meliat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Meliat.IS_NextFocus = True
        Me.CHB_Meliat.Location = New System.Drawing.Point(542, 71)
        Me.CHB_Meliat.Name = "CHB_Meliat"
        Me.CHB_Meliat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Meliat.TabIndex = 2
        Me.CHB_Meliat.Text = "ملیت:"
        Me.CHB_Meliat.UseVisualStyleBackColor = False
        '
        'CHB_Din
        '
        Me.CHB_Din.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Din.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Din.IS_NextFocus = True
        Me.CHB_Din.Location = New System.Drawing.Point(542, 115)
        Me.CHB_Din.Name = "CHB_Din"
        Me.CHB_Din.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Din.TabIndex = 4
        Me.CHB_Din.Text = "دین:"
        Me.CHB_Din.UseVisualStyleBackColor = False
        '
        'CHB_Salamat
        '
        Me.CHB_Salamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Salamat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Salamat.IS_NextFocus = True
        Me.CHB_Salamat.Location = New System.Drawing.Point(542, 291)
        Me.CHB_Salamat.Name = "CHB_Salamat"
        Me.CHB_Salamat.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Salamat.TabIndex = 12
        Me.CHB_Salamat.Text = "سلامتی:"
        Me.CHB_Salamat.UseVisualStyleBackColor = False
        '
        'CHB_Vaziat_A
        '
        Me.CHB_Vaziat_A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Vaziat_A.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Vaziat_A.IS_NextFocus = True
        Me.CHB_Vaziat_A.Location = New System.Drawing.Point(542, 335)
        Me.CHB_Vaziat_A.Name = "CHB_Vaziat_A"
        Me.CHB_Vaziat_A.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Vaziat_A.TabIndex = 14
        Me.CHB_Vaziat_A.Text = "وضعیت:"
        Me.CHB_Vaziat_A.UseVisualStyleBackColor = False
        '
        'Z_List_Nesbat
        '
        Me.Z_List_Nesbat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Nesbat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Nesbat.Caption = "نسبت:"
        Me.Z_List_Nesbat.Enabled = False
        Me.Z_List_Nesbat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Nesbat.IS_NextFocus = True
        Me.Z_List_Nesbat.Location = New System.Drawing.Point(24, 22)
        Me.Z_List_Nesbat.Name = "Z_List_Nesbat"
        Me.Z_List_Nesbat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Nesbat
        Me.Z_List_Nesbat.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Nesbat.SQL_Filter = Nothing
        Me.Z_List_Nesbat.TabIndex = 1
        '
        'Z_List_V_Tahsil
        '
        Me.Z_List_V_Tahsil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_V_Tahsil.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_V_Tahsil.Caption = "وضعیت تحصیلی:"
        Me.Z_List_V_Tahsil.Enabled = False
        Me.Z_List_V_Tahsil.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_V_Tahsil.IS_NextFocus = True
        Me.Z_List_V_Tahsil.Location = New System.Drawing.Point(24, 462)
        Me.Z_List_V_Tahsil.Name = "Z_List_V_Tahsil"
        Me.Z_List_V_Tahsil.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahsil_V
        Me.Z_List_V_Tahsil.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_V_Tahsil.SQL_Filter = Nothing
        Me.Z_List_V_Tahsil.TabIndex = 21
        '
        'Z_List_Bank
        '
        Me.Z_List_Bank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Bank.Caption = "بانک:"
        Me.Z_List_Bank.Enabled = False
        Me.Z_List_Bank.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Bank.IS_NextFocus = True
        Me.Z_List_Bank.Location = New System.Drawing.Point(24, 418)
        Me.Z_List_Bank.Name = "Z_List_Bank"
        Me.Z_List_Bank.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Bank
        Me.Z_List_Bank.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Bank.SQL_Filter = Nothing
        Me.Z_List_Bank.TabIndex = 19
        '
        'Z_List_Jop
        '
        Me.Z_List_Jop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Jop.Caption = "شغل:"
        Me.Z_List_Jop.Enabled = False
        Me.Z_List_Jop.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Jop.IS_NextFocus = True
        Me.Z_List_Jop.Location = New System.Drawing.Point(24, 374)
        Me.Z_List_Jop.Name = "Z_List_Jop"
        Me.Z_List_Jop.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Jop
        Me.Z_List_Jop.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Jop.SQL_Filter = Nothing
        Me.Z_List_Jop.TabIndex = 17
        '
        'Z_List_Vaziat_A
        '
        Me.Z_List_Vaziat_A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Vaziat_A.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Vaziat_A.Caption = "وضعیت:"
        Me.Z_List_Vaziat_A.Enabled = False
        Me.Z_List_Vaziat_A.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Vaziat_A.IS_NextFocus = True
        Me.Z_List_Vaziat_A.Location = New System.Drawing.Point(24, 330)
        Me.Z_List_Vaziat_A.Name = "Z_List_Vaziat_A"
        Me.Z_List_Vaziat_A.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Vaziat_MA
        Me.Z_List_Vaziat_A.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Vaziat_A.SQL_Filter = Nothing
        Me.Z_List_Vaziat_A.TabIndex = 15
        '
        'Z_List_Salamat
        '
        Me.Z_List_Salamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Salamat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Salamat.Caption = "سلامتی:"
        Me.Z_List_Salamat.Enabled = False
        Me.Z_List_Salamat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Salamat.IS_NextFocus = True
        Me.Z_List_Salamat.Location = New System.Drawing.Point(24, 286)
        Me.Z_List_Salamat.Name = "Z_List_Salamat"
        Me.Z_List_Salamat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Salamati
        Me.Z_List_Salamat.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Salamat.SQL_Filter = Nothing
        Me.Z_List_Salamat.TabIndex = 13
        '
        'Z_List_Tahol
        '
        Me.Z_List_Tahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Tahol.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Tahol.Caption = "تاهل:"
        Me.Z_List_Tahol.Enabled = False
        Me.Z_List_Tahol.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Tahol.IS_NextFocus = True
        Me.Z_List_Tahol.Location = New System.Drawing.Point(24, 242)
        Me.Z_List_Tahol.Name = "Z_List_Tahol"
        Me.Z_List_Tahol.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahol
        Me.Z_List_Tahol.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Tahol.SQL_Filter = Nothing
        Me.Z_List_Tahol.TabIndex = 11
        '
        'Z_List_Tahsilat
        '
        Me.Z_List_Tahsilat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Tahsilat.Caption = "تحصیلات:"
        Me.Z_List_Tahsilat.Enabled = False
        Me.Z_List_Tahsilat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Tahsilat.IS_NextFocus = True
        Me.Z_List_Tahsilat.Location = New System.Drawing.Point(24, 198)
        Me.Z_List_Tahsilat.Name = "Z_List_Tahsilat"
        Me.Z_List_Tahsilat.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Tahsilat
        Me.Z_List_Tahsilat.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Tahsilat.SQL_Filter = Nothing
        Me.Z_List_Tahsilat.TabIndex = 9
        '
        'Z_List_Sahm
        '
        Me.Z_List_Sahm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Sahm.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Sahm.Caption = "سهم:"
        Me.Z_List_Sahm.Enabled = False
        Me.Z_List_Sahm.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Sahm.IS_NextFocus = True
        Me.Z_List_Sahm.Location = New System.Drawing.Point(24, 154)
        Me.Z_List_Sahm.Name = "Z_List_Sahm"
        Me.Z_List_Sahm.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Sahm
        Me.Z_List_Sahm.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Sahm.SQL_Filter = Nothing
        Me.Z_List_Sahm.TabIndex = 7
        '
        'Z_List_Din
        '
        Me.Z_List_Din.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Din.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Din.Caption = "دین:"
        Me.Z_List_Din.Enabled = False
        Me.Z_List_Din.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Din.IS_NextFocus = True
        Me.Z_List_Din.Location = New System.Drawing.Point(24, 110)
        Me.Z_List_Din.Name = "Z_List_Din"
        Me.Z_List_Din.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Din
        Me.Z_List_Din.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Din.SQL_Filter = Nothing
        Me.Z_List_Din.TabIndex = 5
        '
        'Z_List_Melait
        '
        Me.Z_List_Melait.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Melait.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Melait.Caption = "ملیت:"
        Me.Z_List_Melait.Enabled = False
        Me.Z_List_Melait.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Melait.IS_NextFocus = True
        Me.Z_List_Melait.Location = New System.Drawing.Point(24, 66)
        Me.Z_List_Melait.Name = "Z_List_Melait"
        Me.Z_List_Melait.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Meliat
        Me.Z_List_Melait.Size = New System.Drawing.Size(516, 36)
        Me.Z_List_Melait.SQL_Filter = Nothing
        Me.Z_List_Melait.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.txt_Meli)
        Me.TabPage4.Controls.Add(Me.CHB_Meli)
        Me.TabPage4.Controls.Add(Me.CHB_Name)
        Me.TabPage4.Controls.Add(Me.txt_Name)
        Me.TabPage4.Controls.Add(Me.lblta_Sal)
        Me.TabPage4.Controls.Add(Me.lblTa_Mah)
        Me.TabPage4.Controls.Add(Me.lblaz_mah)
        Me.TabPage4.Controls.Add(Me.lblaz_Sal)
        Me.TabPage4.Controls.Add(Me.Z_Mah_1)
        Me.TabPage4.Controls.Add(Me.Z_Sal_1)
        Me.TabPage4.Controls.Add(Me.Z_Sal_2)
        Me.TabPage4.Controls.Add(Me.Z_Mah_2)
        Me.TabPage4.Controls.Add(Me.CHB_Sal)
        Me.TabPage4.Controls.Add(Me.ZC_Hazine)
        Me.TabPage4.Controls.Add(Me.ZC_Vajed)
        Me.TabPage4.Controls.Add(Me.ZC_Sarparast)
        Me.TabPage4.Controls.Add(Me.CHB_Jensiat)
        Me.TabPage4.Controls.Add(Me.CHB_Hazine_T)
        Me.TabPage4.Controls.Add(Me.CHB_Vajed)
        Me.TabPage4.Controls.Add(Me.CHB_Sarparast)
        Me.TabPage4.Controls.Add(Me.CHB_Mah)
        Me.TabPage4.Controls.Add(Me.Z_List_Takmil)
        Me.TabPage4.Controls.Add(Me.CHB_Takmil)
        Me.TabPage4.Controls.Add(Me.Z_List_Bime)
        Me.TabPage4.Controls.Add(Me.CHB_Bime)
        Me.TabPage4.Controls.Add(Me.ZC_Jensiat)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(710, 504)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "افراد "
        '
        'txt_Meli
        '
        Me.txt_Meli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Meli.Enabled = False
        Me.txt_Meli.IS_NextFocus = True
        Me.txt_Meli.IS_No_Clear = False
        Me.txt_Meli.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Meli.IS_Validate = False
        Me.txt_Meli.Location = New System.Drawing.Point(18, 418)
        Me.txt_Meli.MaxLength = 12
        Me.txt_Meli.Name = "txt_Meli"
        Me.txt_Meli.Size = New System.Drawing.Size(511, 36)
        Me.txt_Meli.TabIndex = 89
        Me.txt_Meli.Value = ""
        '
        'CHB_Meli
        '
        Me.CHB_Meli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Meli.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Meli.IS_NextFocus = True
        Me.CHB_Meli.Location = New System.Drawing.Point(564, 423)
        Me.CHB_Meli.Name = "CHB_Meli"
        Me.CHB_Meli.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Meli.TabIndex = 88
        Me.CHB_Meli.Text = "کد ملی:"
        Me.CHB_Meli.UseVisualStyleBackColor = False
        '
        'CHB_Name
        '
        Me.CHB_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Name.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Name.IS_NextFocus = True
        Me.CHB_Name.Location = New System.Drawing.Point(564, 379)
        Me.CHB_Name.Name = "CHB_Name"
        Me.CHB_Name.Size = New System.Drawing.Size(125, 27)
        Me.CHB_Name.TabIndex = 18
        Me.CHB_Name.Text = "نام مددجو:"
        Me.CHB_Name.UseVisualStyleBackColor = False
        '
        'txt_Name
        '
        Me.txt_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Name.Enabled = False
        Me.txt_Name.IS_NextFocus = True
        Me.txt_Name.IS_No_Clear = False
        Me.txt_Name.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Name.IS_Validate = False
        Me.txt_Name.Location = New System.Drawing.Point(18, 374)
        Me.txt_Name.MaxLength = 50
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(511, 36)
        Me.txt_Name.TabIndex = 19
        Me.txt_Name.Value = ""
        '
        'lblta_Sal
        '
        Me.lblta_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblta_Sal.BackColor = System.Drawing.Color.Transparent
        Me.lblta_Sal.Enabled = False
        Me.lblta_Sal.Location = New System.Drawing.Point(268, 335)
        Me.lblta_Sal.Name = "lblta_Sal"
        Me.lblta_Sal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_Sal.Size = New System.Drawing.Size(22, 27)
        Me.lblta_Sal.TabIndex = 87
        Me.lblta_Sal.Text = "تا"
        '
        'lblTa_Mah
        '
        Me.lblTa_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_Mah.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Mah.Enabled = False
        Me.lblTa_Mah.Location = New System.Drawing.Point(268, 291)
        Me.lblTa_Mah.Name = "lblTa_Mah"
        Me.lblTa_Mah.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Mah.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Mah.TabIndex = 83
        Me.lblTa_Mah.Text = "تا"
        '
        'lblaz_mah
        '
        Me.lblaz_mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_mah.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_mah.Enabled = False
        Me.lblaz_mah.Location = New System.Drawing.Point(543, 291)
        Me.lblaz_mah.Name = "lblaz_mah"
        Me.lblaz_mah.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_mah.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_mah.TabIndex = 81
        Me.lblaz_mah.Text = "از"
        '
        'lblaz_Sal
        '
        Me.lblaz_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_Sal.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Sal.Enabled = False
        Me.lblaz_Sal.Location = New System.Drawing.Point(543, 335)
        Me.lblaz_Sal.Name = "lblaz_Sal"
        Me.lblaz_Sal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Sal.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Sal.TabIndex = 85
        Me.lblaz_Sal.Text = "از"
        '
        'Z_Mah_1
        '
        Me.Z_Mah_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Mah_1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Mah_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Mah_1.Enabled = False
        Me.Z_Mah_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mah_1.IS_NextFocus = True
        Me.Z_Mah_1.Location = New System.Drawing.Point(319, 286)
        Me.Z_Mah_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Mah_1.Name = "Z_Mah_1"
        Me.Z_Mah_1.Size = New System.Drawing.Size(210, 36)
        Me.Z_Mah_1.TabIndex = 13
        Me.Z_Mah_1.Value = "1387/01/01"
        Me.Z_Mah_1.Z_IS_No_Roz = False
        Me.Z_Mah_1.z_IS_No_Sale = True
        '
        'Z_Sal_1
        '
        Me.Z_Sal_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Sal_1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Sal_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Sal_1.Enabled = False
        Me.Z_Sal_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sal_1.IS_NextFocus = True
        Me.Z_Sal_1.Location = New System.Drawing.Point(319, 330)
        Me.Z_Sal_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Sal_1.Name = "Z_Sal_1"
        Me.Z_Sal_1.Size = New System.Drawing.Size(210, 36)
        Me.Z_Sal_1.TabIndex = 16
        Me.Z_Sal_1.Value = "1387/01"
        Me.Z_Sal_1.Z_IS_No_Roz = True
        Me.Z_Sal_1.z_IS_No_Sale = True
        '
        'Z_Sal_2
        '
        Me.Z_Sal_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Sal_2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Sal_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Sal_2.Enabled = False
        Me.Z_Sal_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sal_2.IS_NextFocus = True
        Me.Z_Sal_2.Location = New System.Drawing.Point(21, 330)
        Me.Z_Sal_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Sal_2.Name = "Z_Sal_2"
        Me.Z_Sal_2.Size = New System.Drawing.Size(210, 36)
        Me.Z_Sal_2.TabIndex = 17
        Me.Z_Sal_2.Value = "1387/01"
        Me.Z_Sal_2.Z_IS_No_Roz = True
        Me.Z_Sal_2.z_IS_No_Sale = True
        '
        'Z_Mah_2
        '
        Me.Z_Mah_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Mah_2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Mah_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Mah_2.Enabled = False
        Me.Z_Mah_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mah_2.IS_NextFocus = True
        Me.Z_Mah_2.Location = New System.Drawing.Point(21, 286)
        Me.Z_Mah_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Mah_2.Name = "Z_Mah_2"
        Me.Z_Mah_2.Size = New System.Drawing.Size(210, 36)
        Me.Z_Mah_2.TabIndex = 14
        Me.Z_Mah_2.Value = "1387/01/01"
        Me.Z_Mah_2.Z_IS_No_Roz = False
        Me.Z_Mah_2.z_IS_No_Sale = True
        '
        'CHB_Sal
        '
        Me.CHB_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Sal.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sal.IS_NextFocus = True
        Me.CHB_Sal.Location = New System.Drawing.Point(542, 335)
        Me.CHB_Sal.Name = "CHB_Sal"
        Me.CHB_Sal.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Sal.TabIndex = 15
        Me.CHB_Sal.Text = "سال تولد:"
        Me.CHB_Sal.UseVisualStyleBackColor = False
        '
        'ZC_Hazine
        '
        Me.ZC_Hazine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZC_Hazine.Enabled = False
        Me.ZC_Hazine.FormattingEnabled = True
        Me.ZC_Hazine.IS_NextFocus = True
        Me.ZC_Hazine.Items.AddRange(New Object() {"واجد دریافت هزینه تحصیلی نباشد", "واجد دریافت هزینه تحصیلی باشد"})
        Me.ZC_Hazine.Location = New System.Drawing.Point(256, 198)
        Me.ZC_Hazine.Name = "ZC_Hazine"
        Me.ZC_Hazine.Size = New System.Drawing.Size(210, 37)
        Me.ZC_Hazine.TabIndex = 9
        Me.ZC_Hazine.Value = -1
        '
        'ZC_Vajed
        '
        Me.ZC_Vajed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZC_Vajed.Enabled = False
        Me.ZC_Vajed.FormattingEnabled = True
        Me.ZC_Vajed.IS_NextFocus = True
        Me.ZC_Vajed.Items.AddRange(New Object() {"تحت پوشش نباشد", "تحت پوشش باشد"})
        Me.ZC_Vajed.Location = New System.Drawing.Point(256, 154)
        Me.ZC_Vajed.Name = "ZC_Vajed"
        Me.ZC_Vajed.Size = New System.Drawing.Size(210, 37)
        Me.ZC_Vajed.TabIndex = 7
        Me.ZC_Vajed.Value = -1
        '
        'ZC_Sarparast
        '
        Me.ZC_Sarparast.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZC_Sarparast.Enabled = False
        Me.ZC_Sarparast.FormattingEnabled = True
        Me.ZC_Sarparast.IS_NextFocus = True
        Me.ZC_Sarparast.Items.AddRange(New Object() {"سرپرست نباشد ", "سرپرست خانوار باشد"})
        Me.ZC_Sarparast.Location = New System.Drawing.Point(256, 110)
        Me.ZC_Sarparast.Name = "ZC_Sarparast"
        Me.ZC_Sarparast.Size = New System.Drawing.Size(210, 37)
        Me.ZC_Sarparast.TabIndex = 5
        Me.ZC_Sarparast.Value = -1
        '
        'CHB_Jensiat
        '
        Me.CHB_Jensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Jensiat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jensiat.IS_NextFocus = True
        Me.CHB_Jensiat.Location = New System.Drawing.Point(535, 247)
        Me.CHB_Jensiat.Name = "CHB_Jensiat"
        Me.CHB_Jensiat.Size = New System.Drawing.Size(154, 27)
        Me.CHB_Jensiat.TabIndex = 10
        Me.CHB_Jensiat.Text = "جنسیت:"
        Me.CHB_Jensiat.UseVisualStyleBackColor = False
        '
        'CHB_Hazine_T
        '
        Me.CHB_Hazine_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Hazine_T.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hazine_T.IS_NextFocus = True
        Me.CHB_Hazine_T.Location = New System.Drawing.Point(535, 203)
        Me.CHB_Hazine_T.Name = "CHB_Hazine_T"
        Me.CHB_Hazine_T.Size = New System.Drawing.Size(154, 27)
        Me.CHB_Hazine_T.TabIndex = 8
        Me.CHB_Hazine_T.Text = "هزینه تحصیلی:"
        Me.CHB_Hazine_T.UseVisualStyleBackColor = False
        '
        'CHB_Vajed
        '
        Me.CHB_Vajed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Vajed.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Vajed.IS_NextFocus = True
        Me.CHB_Vajed.Location = New System.Drawing.Point(535, 159)
        Me.CHB_Vajed.Name = "CHB_Vajed"
        Me.CHB_Vajed.Size = New System.Drawing.Size(154, 27)
        Me.CHB_Vajed.TabIndex = 6
        Me.CHB_Vajed.Text = "تحت پوشش باشد:"
        Me.CHB_Vajed.UseVisualStyleBackColor = False
        '
        'CHB_Sarparast
        '
        Me.CHB_Sarparast.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Sarparast.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sarparast.IS_NextFocus = True
        Me.CHB_Sarparast.Location = New System.Drawing.Point(535, 115)
        Me.CHB_Sarparast.Name = "CHB_Sarparast"
        Me.CHB_Sarparast.Size = New System.Drawing.Size(154, 27)
        Me.CHB_Sarparast.TabIndex = 4
        Me.CHB_Sarparast.Text = "سرپرست خانوار:"
        Me.CHB_Sarparast.UseVisualStyleBackColor = False
        '
        'CHB_Mah
        '
        Me.CHB_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Mah.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mah.IS_NextFocus = True
        Me.CHB_Mah.Location = New System.Drawing.Point(542, 291)
        Me.CHB_Mah.Name = "CHB_Mah"
        Me.CHB_Mah.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Mah.TabIndex = 12
        Me.CHB_Mah.Text = "ماه/روز تولد:"
        Me.CHB_Mah.UseVisualStyleBackColor = False
        '
        'Z_List_Takmil
        '
        Me.Z_List_Takmil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Takmil.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Takmil.Caption = "بیمه تکمیلی:"
        Me.Z_List_Takmil.Enabled = False
        Me.Z_List_Takmil.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Takmil.IS_NextFocus = True
        Me.Z_List_Takmil.Location = New System.Drawing.Point(18, 66)
        Me.Z_List_Takmil.Name = "Z_List_Takmil"
        Me.Z_List_Takmil.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Bime_Takmili
        Me.Z_List_Takmil.Size = New System.Drawing.Size(522, 36)
        Me.Z_List_Takmil.SQL_Filter = Nothing
        Me.Z_List_Takmil.TabIndex = 3
        '
        'CHB_Takmil
        '
        Me.CHB_Takmil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Takmil.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Takmil.IS_NextFocus = True
        Me.CHB_Takmil.Location = New System.Drawing.Point(542, 71)
        Me.CHB_Takmil.Name = "CHB_Takmil"
        Me.CHB_Takmil.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Takmil.TabIndex = 2
        Me.CHB_Takmil.Text = "بیمه تکمیلی:"
        Me.CHB_Takmil.UseVisualStyleBackColor = False
        '
        'Z_List_Bime
        '
        Me.Z_List_Bime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Bime.Caption = "نوع بیمه:"
        Me.Z_List_Bime.Enabled = False
        Me.Z_List_Bime.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Bime.IS_NextFocus = True
        Me.Z_List_Bime.Location = New System.Drawing.Point(18, 22)
        Me.Z_List_Bime.Name = "Z_List_Bime"
        Me.Z_List_Bime.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Bime
        Me.Z_List_Bime.Size = New System.Drawing.Size(522, 36)
        Me.Z_List_Bime.SQL_Filter = Nothing
        Me.Z_List_Bime.TabIndex = 1
        '
        'CHB_Bime
        '
        Me.CHB_Bime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Bime.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CHB_Bime.IS_NextFocus = True
        Me.CHB_Bime.Location = New System.Drawing.Point(542, 27)
        Me.CHB_Bime.Name = "CHB_Bime"
        Me.CHB_Bime.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Bime.TabIndex = 0
        Me.CHB_Bime.Text = "نوع بیمه:"
        Me.CHB_Bime.UseVisualStyleBackColor = False
        '
        'ZC_Jensiat
        '
        Me.ZC_Jensiat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZC_Jensiat.Enabled = False
        Me.ZC_Jensiat.FormattingEnabled = True
        Me.ZC_Jensiat.IS_NextFocus = True
        Me.ZC_Jensiat.Items.AddRange(New Object() {"زن", "مرد"})
        Me.ZC_Jensiat.Location = New System.Drawing.Point(256, 242)
        Me.ZC_Jensiat.Name = "ZC_Jensiat"
        Me.ZC_Jensiat.Size = New System.Drawing.Size(210, 37)
        Me.ZC_Jensiat.TabIndex = 11
        Me.ZC_Jensiat.Value = -1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Z_Costume1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 38)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(710, 504)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "اختصاصی پرونده"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(6, 6)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "M_Madad"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(635, 490)
        Me.Z_Costume1.TabIndex = 3
        Me.Z_Costume1.xCls_Custome = Cls_Custome2
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Z_Costume2)
        Me.TabPage8.Location = New System.Drawing.Point(4, 38)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(710, 504)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "اختصاصی افراد"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Z_Costume2
        '
        Me.Z_Costume2.AutoScroll = True
        Me.Z_Costume2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume2.Location = New System.Drawing.Point(6, 7)
        Me.Z_Costume2.Name = "Z_Costume2"
        Me.Z_Costume2.Name_Table = "M_Afrad"
        Me.Z_Costume2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume2.Size = New System.Drawing.Size(635, 490)
        Me.Z_Costume2.TabIndex = 4
        Me.Z_Costume2.xCls_Custome = Cls_Custome1
        '
        'TabPage_Other
        '
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Class)
        Me.TabPage_Other.Controls.Add(Me.cmdReport_Tamas)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Vam_Kasr)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Vam)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Madarek)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Other)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Kasr)
        Me.TabPage_Other.Controls.Add(Me.Cmd_Chart_A)
        Me.TabPage_Other.Controls.Add(Me.Cmd_Chart_M)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Tahsil)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Ghabz)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Darman)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Komak)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Darkhast)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Naghd)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Tahgigh)
        Me.TabPage_Other.Controls.Add(Me.CmdReport_Havale)
        Me.TabPage_Other.Location = New System.Drawing.Point(4, 38)
        Me.TabPage_Other.Name = "TabPage_Other"
        Me.TabPage_Other.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Other.Size = New System.Drawing.Size(710, 504)
        Me.TabPage_Other.TabIndex = 5
        Me.TabPage_Other.Text = "گزارشات دیگر"
        Me.TabPage_Other.UseVisualStyleBackColor = True
        '
        'CmdReport_Class
        '
        Me.CmdReport_Class.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Class.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Class.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Class.Location = New System.Drawing.Point(343, 444)
        Me.CmdReport_Class.Name = "CmdReport_Class"
        Me.CmdReport_Class.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Class.TabIndex = 17
        Me.CmdReport_Class.Text = "کلاسهای آموزشی"
        Me.CmdReport_Class.UseVisualStyleBackColor = False
        '
        'cmdReport_Tamas
        '
        Me.cmdReport_Tamas.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdReport_Tamas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_Tamas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_Tamas.Location = New System.Drawing.Point(141, 444)
        Me.cmdReport_Tamas.Name = "cmdReport_Tamas"
        Me.cmdReport_Tamas.Size = New System.Drawing.Size(176, 35)
        Me.cmdReport_Tamas.TabIndex = 16
        Me.cmdReport_Tamas.Text = "تماسها"
        Me.cmdReport_Tamas.UseVisualStyleBackColor = False
        '
        'CmdReport_Vam_Kasr
        '
        Me.CmdReport_Vam_Kasr.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Vam_Kasr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Vam_Kasr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Vam_Kasr.Location = New System.Drawing.Point(343, 397)
        Me.CmdReport_Vam_Kasr.Name = "CmdReport_Vam_Kasr"
        Me.CmdReport_Vam_Kasr.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Vam_Kasr.TabIndex = 15
        Me.CmdReport_Vam_Kasr.Text = "گزارش سپرده های وام"
        Me.CmdReport_Vam_Kasr.UseVisualStyleBackColor = False
        '
        'CmdReport_Vam
        '
        Me.CmdReport_Vam.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Vam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Vam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Vam.Location = New System.Drawing.Point(141, 397)
        Me.CmdReport_Vam.Name = "CmdReport_Vam"
        Me.CmdReport_Vam.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Vam.TabIndex = 14
        Me.CmdReport_Vam.Text = "گزارش وام قرض الحسنه"
        Me.CmdReport_Vam.UseVisualStyleBackColor = False
        '
        'CmdReport_Madarek
        '
        Me.CmdReport_Madarek.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Madarek.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Madarek.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Madarek.Location = New System.Drawing.Point(343, 351)
        Me.CmdReport_Madarek.Name = "CmdReport_Madarek"
        Me.CmdReport_Madarek.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Madarek.TabIndex = 12
        Me.CmdReport_Madarek.Text = "مدارک و الصاقات"
        Me.CmdReport_Madarek.UseVisualStyleBackColor = False
        '
        'CmdReport_Other
        '
        Me.CmdReport_Other.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Other.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Other.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Other.Location = New System.Drawing.Point(141, 351)
        Me.CmdReport_Other.Name = "CmdReport_Other"
        Me.CmdReport_Other.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Other.TabIndex = 13
        Me.CmdReport_Other.Text = "کمکهای متفرقه"
        Me.CmdReport_Other.UseVisualStyleBackColor = False
        '
        'CmdReport_Kasr
        '
        Me.CmdReport_Kasr.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Kasr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Kasr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Kasr.Location = New System.Drawing.Point(141, 307)
        Me.CmdReport_Kasr.Name = "CmdReport_Kasr"
        Me.CmdReport_Kasr.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Kasr.TabIndex = 11
        Me.CmdReport_Kasr.Text = "کسر و اضافات مستمری"
        Me.CmdReport_Kasr.UseVisualStyleBackColor = False
        '
        'CmdReport_Tahsil
        '
        Me.CmdReport_Tahsil.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Tahsil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Tahsil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Tahsil.Location = New System.Drawing.Point(343, 175)
        Me.CmdReport_Tahsil.Name = "CmdReport_Tahsil"
        Me.CmdReport_Tahsil.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Tahsil.TabIndex = 4
        Me.CmdReport_Tahsil.Text = "سوابق آموزشی"
        Me.CmdReport_Tahsil.UseVisualStyleBackColor = False
        '
        'CmdReport_Darman
        '
        Me.CmdReport_Darman.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Darman.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Darman.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Darman.Location = New System.Drawing.Point(343, 219)
        Me.CmdReport_Darman.Name = "CmdReport_Darman"
        Me.CmdReport_Darman.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Darman.TabIndex = 6
        Me.CmdReport_Darman.Text = "معرفی درمان"
        Me.CmdReport_Darman.UseVisualStyleBackColor = False
        '
        'CmdReport_Darkhast
        '
        Me.CmdReport_Darkhast.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Darkhast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Darkhast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Darkhast.Location = New System.Drawing.Point(343, 307)
        Me.CmdReport_Darkhast.Name = "CmdReport_Darkhast"
        Me.CmdReport_Darkhast.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Darkhast.TabIndex = 10
        Me.CmdReport_Darkhast.Text = "درخواستها"
        Me.CmdReport_Darkhast.UseVisualStyleBackColor = False
        '
        'CmdReport_Tahgigh
        '
        Me.CmdReport_Tahgigh.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Tahgigh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Tahgigh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Tahgigh.Location = New System.Drawing.Point(343, 263)
        Me.CmdReport_Tahgigh.Name = "CmdReport_Tahgigh"
        Me.CmdReport_Tahgigh.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Tahgigh.TabIndex = 8
        Me.CmdReport_Tahgigh.Text = "تحقیقات پرونده"
        Me.CmdReport_Tahgigh.UseVisualStyleBackColor = False
        '
        'CmdReport_Havale
        '
        Me.CmdReport_Havale.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Havale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Havale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Havale.Location = New System.Drawing.Point(141, 263)
        Me.CmdReport_Havale.Name = "CmdReport_Havale"
        Me.CmdReport_Havale.Size = New System.Drawing.Size(176, 34)
        Me.CmdReport_Havale.TabIndex = 9
        Me.CmdReport_Havale.Text = "کمکهای غیر نقدی"
        Me.CmdReport_Havale.UseVisualStyleBackColor = False
        '
        'Frm_G_Madad
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(738, 621)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_Madad"
        Me.Text = "گزارش مددجویان"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage_Other.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
