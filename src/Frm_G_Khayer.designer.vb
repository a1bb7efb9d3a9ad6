Partial Class Frm_G_Khayer
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Cls_Custome1 As Cls_Custome = New Cls_Custome()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.Cmd_Chart2 = New System.Windows.Forms.Button()
        Me.CmdReport_GIS = New System.Windows.Forms.Button()
        Me.CmdReport_Komak = New System.Windows.Forms.Button()
        Me.CmdReport_Ghabz = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdReport_Naghd = New System.Windows.Forms.Button()
        Me.CHB_Khayerin = New ESH.Tools.Checkbox()
        Me.CHB_Onvan = New ESH.Tools.Checkbox()
        Me.CHB_Masir = New ESH.Tools.Checkbox()
        Me.CHB_Groh = New ESH.Tools.Checkbox()
        Me.CHB_Shobe = New ESH.Tools.Checkbox()
        Me.txtRadif1 = New ESH.Tools.Textbox()
        Me.txtRadif2 = New ESH.Tools.Textbox()
        Me.lblaz_D3 = New System.Windows.Forms.Label()
        Me.CHB_D3 = New ESH.Tools.Checkbox()
        Me.CHB_D2 = New ESH.Tools.Checkbox()
        Me.lblaz_D2 = New System.Windows.Forms.Label()
        Me.CHB_D1 = New ESH.Tools.Checkbox()
        Me.lblaz_D1 = New System.Windows.Forms.Label()
        Me.lblta_D3 = New System.Windows.Forms.Label()
        Me.lblta_D2 = New System.Windows.Forms.Label()
        Me.lblta_D1 = New System.Windows.Forms.Label()
        Me.CMB_BGN = New ESH.Tools.ComboBox()
        Me.CHB_C_BGN = New ESH.Tools.Checkbox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Z_Mohal = New Renbeno.Z_Select_Report()
        Me.CHB_Mohal = New ESH.Tools.Checkbox()
        Me.Z_Select_Tree_Groh = New ESH.Tools.Z_Select_Report_Tree()
        Me.Z_Select_Tree_ADD = New ESH.Tools.Z_Select_Report_Tree()
        Me.Z_Shobe = New Renbeno.Z_SH()
        Me.Z_List_Jop = New Renbeno.Z_Select_Report()
        Me.Z_List_Tahsilat = New Renbeno.Z_Select_Report()
        Me.Z_List_Moaref = New Renbeno.Z_Select_Report()
        Me.Z_List_Masir = New Renbeno.Z_Select_Report()
        Me.Z_List_Onvan = New Renbeno.Z_Select_Report()
        Me.Z_Khayerin = New Renbeno.Z_SH()
        Me.CHB_ADD = New ESH.Tools.Checkbox()
        Me.CHB_Jop = New ESH.Tools.Checkbox()
        Me.CHB_Tahsilat = New ESH.Tools.Checkbox()
        Me.CHB_Moaref = New ESH.Tools.Checkbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CHB_Eftekhar = New ESH.Tools.Checkbox()
        Me.CMB_KM = New ESH.Tools.ComboBox()
        Me.CHB_C_KM = New ESH.Tools.Checkbox()
        Me.lblTa_Hesab = New System.Windows.Forms.Label()
        Me.lblaz_Hesab = New System.Windows.Forms.Label()
        Me.CHB_Hesab = New ESH.Tools.Checkbox()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.lblTa_Price = New System.Windows.Forms.Label()
        Me.lblaz_Price = New System.Windows.Forms.Label()
        Me.CHB_Price = New ESH.Tools.Checkbox()
        Me.lblTa_KM = New System.Windows.Forms.Label()
        Me.lblaz_KM = New System.Windows.Forms.Label()
        Me.CHB_Code_KHM = New ESH.Tools.Checkbox()
        Me.txtCode_KHM1 = New ESH.Tools.Textbox()
        Me.txtCode_KHM2 = New ESH.Tools.Textbox()
        Me.lblta_D4 = New System.Windows.Forms.Label()
        Me.lblaz_D4 = New System.Windows.Forms.Label()
        Me.CHB_D4 = New ESH.Tools.Checkbox()
        Me.CHB_C_Shive = New ESH.Tools.Checkbox()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.lblTa_Radif = New System.Windows.Forms.Label()
        Me.lblaz_Radif = New System.Windows.Forms.Label()
        Me.CHB_Radif = New ESH.Tools.Checkbox()
        Me.Z_List_Eftekhar = New Renbeno.Z_Select_Report()
        Me.Z_Hesab_K2 = New Renbeno.Z_SH()
        Me.Z_Date_Az_D4 = New Renbeno.Z_Date()
        Me.Z_Date_Ta_D4 = New Renbeno.Z_Date()
        Me.Z_Hesab_K1 = New Renbeno.Z_SH()
        Me.CMB_Modat_K = New Renbeno.Z_Modat()
        Me.Z_Date_Az_D3 = New Renbeno.Z_Date()
        Me.Z_Date_Ta_D3 = New Renbeno.Z_Date()
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date()
        Me.Z_Date_Az_D2 = New Renbeno.Z_Date()
        Me.Z_Date_Ta_D2 = New Renbeno.Z_Date()
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Z_List_Tamas = New Renbeno.Z_Select_Report()
        Me.CHB_Tamas = New ESH.Tools.Checkbox()
        Me.CMB_IS_SMS = New ESH.Tools.ComboBox()
        Me.CHB_IS_SMS = New ESH.Tools.Checkbox()
        Me.lblTa_Code_KH = New System.Windows.Forms.Label()
        Me.lblaz_Code_KH = New System.Windows.Forms.Label()
        Me.CHB_Code_KH = New ESH.Tools.Checkbox()
        Me.txt_Code_KH1 = New ESH.Tools.Textbox()
        Me.txt_Code_KH2 = New ESH.Tools.Textbox()
        Me.lblTa_Mah = New System.Windows.Forms.Label()
        Me.lblaz_mah = New System.Windows.Forms.Label()
        Me.Z_Mah_1 = New Renbeno.Z_Date()
        Me.Z_Mah_2 = New Renbeno.Z_Date()
        Me.CHB_Mah = New ESH.Tools.Checkbox()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.txt_Matn_BGN = New ESH.Tools.Textbox()
        Me.CHB_Matn_BGN = New ESH.Tools.Checkbox()
        Me.Z_List_BGN = New Renbeno.Z_Select_Report()
        Me.CHB_Elat_BGN = New ESH.Tools.Checkbox()
        Me.CHB_D_BGN = New ESH.Tools.Checkbox()
        Me.Z_Date_Az_BGN = New Renbeno.Z_Date()
        Me.lblTa_D_BGN = New System.Windows.Forms.Label()
        Me.Z_Date_Ta_BGN = New Renbeno.Z_Date()
        Me.lblaz_D_BGN = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GR_Other = New System.Windows.Forms.GroupBox()
        Me.cmdReport_Tamas = New System.Windows.Forms.Button()
        Me.CmdReport_Zebh = New System.Windows.Forms.Button()
        Me.CmdReport_Taj = New System.Windows.Forms.Button()
        Me.CmdReport_Tahod_M = New System.Windows.Forms.Button()
        Me.cmdReport_Khadamat = New System.Windows.Forms.Button()
        Me.CmdReport_Tahod = New System.Windows.Forms.Button()
        Me.CmdReport_Havale = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GR_Other.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdReport
        '
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport.Location = New System.Drawing.Point(582, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(80, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(80, 35)
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart.Location = New System.Drawing.Point(259, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(128, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'cmdEmail
        '
        Me.cmdEmail.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEmail.Location = New System.Drawing.Point(487, 24)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(90, 35)
        Me.cmdEmail.TabIndex = 4
        Me.cmdEmail.Text = "Email"
        Me.ToltHelp.SetToolTip(Me.cmdEmail, "(Ctrl + E)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال ايميل")
        Me.cmdEmail.UseVisualStyleBackColor = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(392, 24)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(90, 35)
        Me.cmdSMS.TabIndex = 5
        Me.cmdSMS.Text = "SMS"
        Me.ToltHelp.SetToolTip(Me.cmdSMS, "(Ctrl + M)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال پيامك")
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'Cmd_Chart2
        '
        Me.Cmd_Chart2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart2.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart2.Location = New System.Drawing.Point(92, 24)
        Me.Cmd_Chart2.Name = "Cmd_Chart2"
        Me.Cmd_Chart2.Size = New System.Drawing.Size(162, 35)
        Me.Cmd_Chart2.TabIndex = 6
        Me.Cmd_Chart2.Text = "گزارش نموداری ریالی"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart2, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
        Me.Cmd_Chart2.UseVisualStyleBackColor = False
        '
        'CmdReport_GIS
        '
        Me.CmdReport_GIS.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_GIS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_GIS.Location = New System.Drawing.Point(6, 63)
        Me.CmdReport_GIS.Name = "CmdReport_GIS"
        Me.CmdReport_GIS.Size = New System.Drawing.Size(82, 35)
        Me.CmdReport_GIS.TabIndex = 11
        Me.CmdReport_GIS.Text = "GIS"
        Me.ToltHelp.SetToolTip(Me.CmdReport_GIS, "(Ctrl + M)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال پيامك")
        Me.CmdReport_GIS.UseVisualStyleBackColor = False
        '
        'CmdReport_Komak
        '
        Me.CmdReport_Komak.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Komak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Komak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Komak.Location = New System.Drawing.Point(555, 22)
        Me.CmdReport_Komak.Name = "CmdReport_Komak"
        Me.CmdReport_Komak.Size = New System.Drawing.Size(107, 35)
        Me.CmdReport_Komak.TabIndex = 2
        Me.CmdReport_Komak.Text = "کل کمکها"
        Me.CmdReport_Komak.UseVisualStyleBackColor = False
        '
        'CmdReport_Ghabz
        '
        Me.CmdReport_Ghabz.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Ghabz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Ghabz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Ghabz.Location = New System.Drawing.Point(304, 63)
        Me.CmdReport_Ghabz.Name = "CmdReport_Ghabz"
        Me.CmdReport_Ghabz.Size = New System.Drawing.Size(107, 35)
        Me.CmdReport_Ghabz.TabIndex = 4
        Me.CmdReport_Ghabz.Text = "قبوض"
        Me.CmdReport_Ghabz.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart2)
        Me.GroupBox1.Controls.Add(Me.cmdEmail)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 628)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(669, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'CmdReport_Naghd
        '
        Me.CmdReport_Naghd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Naghd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Naghd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Naghd.Location = New System.Drawing.Point(304, 22)
        Me.CmdReport_Naghd.Name = "CmdReport_Naghd"
        Me.CmdReport_Naghd.Size = New System.Drawing.Size(107, 35)
        Me.CmdReport_Naghd.TabIndex = 3
        Me.CmdReport_Naghd.Text = "کمکهای نقدی"
        Me.CmdReport_Naghd.UseVisualStyleBackColor = False
        '
        'CHB_Khayerin
        '
        Me.CHB_Khayerin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Khayerin.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Khayerin.IS_NextFocus = True
        Me.CHB_Khayerin.Location = New System.Drawing.Point(526, 27)
        Me.CHB_Khayerin.Name = "CHB_Khayerin"
        Me.CHB_Khayerin.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Khayerin.TabIndex = 0
        Me.CHB_Khayerin.Text = "کد خیر"
        Me.CHB_Khayerin.UseVisualStyleBackColor = False
        '
        'CHB_Onvan
        '
        Me.CHB_Onvan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Onvan.IS_NextFocus = True
        Me.CHB_Onvan.Location = New System.Drawing.Point(526, 73)
        Me.CHB_Onvan.Name = "CHB_Onvan"
        Me.CHB_Onvan.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Onvan.TabIndex = 2
        Me.CHB_Onvan.Text = "عنوان:"
        Me.CHB_Onvan.UseVisualStyleBackColor = False
        '
        'CHB_Masir
        '
        Me.CHB_Masir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Masir.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Masir.IS_NextFocus = True
        Me.CHB_Masir.Location = New System.Drawing.Point(526, 119)
        Me.CHB_Masir.Name = "CHB_Masir"
        Me.CHB_Masir.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Masir.TabIndex = 4
        Me.CHB_Masir.Text = "مسیر:"
        Me.CHB_Masir.UseVisualStyleBackColor = False
        '
        'CHB_Groh
        '
        Me.CHB_Groh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Groh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Groh.IS_NextFocus = True
        Me.CHB_Groh.Location = New System.Drawing.Point(526, 303)
        Me.CHB_Groh.Name = "CHB_Groh"
        Me.CHB_Groh.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Groh.TabIndex = 12
        Me.CHB_Groh.Text = "گروه:"
        Me.CHB_Groh.UseVisualStyleBackColor = False
        '
        'CHB_Shobe
        '
        Me.CHB_Shobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe.IS_NextFocus = True
        Me.CHB_Shobe.Location = New System.Drawing.Point(526, 395)
        Me.CHB_Shobe.Name = "CHB_Shobe"
        Me.CHB_Shobe.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Shobe.TabIndex = 16
        Me.CHB_Shobe.Text = "شعبه:"
        Me.CHB_Shobe.UseVisualStyleBackColor = False
        '
        'txtRadif1
        '
        Me.txtRadif1.Enabled = False
        Me.txtRadif1.IS_NextFocus = True
        Me.txtRadif1.IS_No_Clear = False
        Me.txtRadif1.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txtRadif1.IS_Validate = False
        Me.txtRadif1.Location = New System.Drawing.Point(259, 202)
        Me.txtRadif1.MaxLength = 15
        Me.txtRadif1.Name = "txtRadif1"
        Me.txtRadif1.Size = New System.Drawing.Size(221, 36)
        Me.txtRadif1.TabIndex = 22
        Me.txtRadif1.Value = ""
        '
        'txtRadif2
        '
        Me.txtRadif2.Enabled = False
        Me.txtRadif2.IS_NextFocus = True
        Me.txtRadif2.IS_No_Clear = False
        Me.txtRadif2.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txtRadif2.IS_Validate = False
        Me.txtRadif2.Location = New System.Drawing.Point(6, 202)
        Me.txtRadif2.MaxLength = 15
        Me.txtRadif2.Name = "txtRadif2"
        Me.txtRadif2.Size = New System.Drawing.Size(221, 36)
        Me.txtRadif2.TabIndex = 24
        Me.txtRadif2.Value = ""
        '
        'lblaz_D3
        '
        Me.lblaz_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D3.Enabled = False
        Me.lblaz_D3.Location = New System.Drawing.Point(491, 117)
        Me.lblaz_D3.Name = "lblaz_D3"
        Me.lblaz_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D3.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D3.TabIndex = 11
        Me.lblaz_D3.Text = "از"
        '
        'CHB_D3
        '
        Me.CHB_D3.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D3.IS_NextFocus = True
        Me.CHB_D3.Location = New System.Drawing.Point(526, 117)
        Me.CHB_D3.Name = "CHB_D3"
        Me.CHB_D3.Size = New System.Drawing.Size(112, 27)
        Me.CHB_D3.TabIndex = 10
        Me.CHB_D3.Text = "تاریخ تولد:"
        Me.CHB_D3.UseVisualStyleBackColor = False
        '
        'CHB_D2
        '
        Me.CHB_D2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D2.IS_NextFocus = True
        Me.CHB_D2.Location = New System.Drawing.Point(513, 72)
        Me.CHB_D2.Name = "CHB_D2"
        Me.CHB_D2.Size = New System.Drawing.Size(125, 27)
        Me.CHB_D2.TabIndex = 5
        Me.CHB_D2.Text = "شروع همکاری:"
        Me.CHB_D2.UseVisualStyleBackColor = False
        '
        'lblaz_D2
        '
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(491, 72)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D2.TabIndex = 6
        Me.lblaz_D2.Text = "از"
        '
        'CHB_D1
        '
        Me.CHB_D1.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(526, 27)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.Size = New System.Drawing.Size(112, 27)
        Me.CHB_D1.TabIndex = 0
        Me.CHB_D1.Text = "تاریخ ثبت:"
        Me.CHB_D1.UseVisualStyleBackColor = False
        '
        'lblaz_D1
        '
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Enabled = False
        Me.lblaz_D1.Location = New System.Drawing.Point(491, 27)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D1.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D1.TabIndex = 1
        Me.lblaz_D1.Text = "از"
        '
        'lblta_D3
        '
        Me.lblta_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D3.Enabled = False
        Me.lblta_D3.Location = New System.Drawing.Point(232, 117)
        Me.lblta_D3.Name = "lblta_D3"
        Me.lblta_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D3.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D3.TabIndex = 13
        Me.lblta_D3.Text = "تا"
        '
        'lblta_D2
        '
        Me.lblta_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D2.Enabled = False
        Me.lblta_D2.Location = New System.Drawing.Point(232, 72)
        Me.lblta_D2.Name = "lblta_D2"
        Me.lblta_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D2.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D2.TabIndex = 8
        Me.lblta_D2.Text = "تا"
        '
        'lblta_D1
        '
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Enabled = False
        Me.lblta_D1.Location = New System.Drawing.Point(232, 27)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D1.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D1.TabIndex = 3
        Me.lblta_D1.Text = "تا"
        '
        'CMB_BGN
        '
        Me.CMB_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BGN.FormattingEnabled = True
        Me.CMB_BGN.IS_NextFocus = True
        Me.CMB_BGN.Items.AddRange(New Object() {"فعال", "بایگانی"})
        Me.CMB_BGN.Location = New System.Drawing.Point(448, 431)
        Me.CMB_BGN.Name = "CMB_BGN"
        Me.CMB_BGN.Size = New System.Drawing.Size(100, 37)
        Me.CMB_BGN.TabIndex = 41
        Me.CMB_BGN.Value = -1
        '
        'CHB_C_BGN
        '
        Me.CHB_C_BGN.AutoSize = True
        Me.CHB_C_BGN.Checked = True
        Me.CHB_C_BGN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_C_BGN.IS_NextFocus = True
        Me.CHB_C_BGN.Location = New System.Drawing.Point(554, 433)
        Me.CHB_C_BGN.Name = "CHB_C_BGN"
        Me.CHB_C_BGN.Size = New System.Drawing.Size(84, 33)
        Me.CHB_C_BGN.TabIndex = 40
        Me.CHB_C_BGN.Text = "وضعیت:"
        Me.CHB_C_BGN.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(666, 522)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_Mohal)
        Me.TabPage1.Controls.Add(Me.CHB_Mohal)
        Me.TabPage1.Controls.Add(Me.Z_Select_Tree_Groh)
        Me.TabPage1.Controls.Add(Me.Z_Select_Tree_ADD)
        Me.TabPage1.Controls.Add(Me.Z_Shobe)
        Me.TabPage1.Controls.Add(Me.Z_List_Jop)
        Me.TabPage1.Controls.Add(Me.Z_List_Tahsilat)
        Me.TabPage1.Controls.Add(Me.Z_List_Moaref)
        Me.TabPage1.Controls.Add(Me.Z_List_Masir)
        Me.TabPage1.Controls.Add(Me.Z_List_Onvan)
        Me.TabPage1.Controls.Add(Me.Z_Khayerin)
        Me.TabPage1.Controls.Add(Me.CHB_ADD)
        Me.TabPage1.Controls.Add(Me.CHB_Jop)
        Me.TabPage1.Controls.Add(Me.CHB_Tahsilat)
        Me.TabPage1.Controls.Add(Me.CHB_Moaref)
        Me.TabPage1.Controls.Add(Me.CHB_Khayerin)
        Me.TabPage1.Controls.Add(Me.CHB_Onvan)
        Me.TabPage1.Controls.Add(Me.CHB_Masir)
        Me.TabPage1.Controls.Add(Me.CHB_Groh)
        Me.TabPage1.Controls.Add(Me.CHB_Shobe)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(658, 480)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_Mohal
        '
        Me.Z_Mohal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.Z_Mohal.Caption = "تحصیلات:"
        Me.Z_Mohal.Enabled = False
        Me.Z_Mohal.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mohal.IS_NextFocus = True
        Me.Z_Mohal.Location = New System.Drawing.Point(15, 437)
        Me.Z_Mohal.Name = "Z_Mohal"
        Me.Z_Mohal.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Mohal
        Me.Z_Mohal.Size = New System.Drawing.Size(514, 36)
        Me.Z_Mohal.SQL_Filter = Nothing
        Me.Z_Mohal.TabIndex = 19
        '
        'CHB_Mohal
        '
        Me.CHB_Mohal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mohal.IS_NextFocus = True
        Me.CHB_Mohal.Location = New System.Drawing.Point(526, 442)
        Me.CHB_Mohal.Name = "CHB_Mohal"
        Me.CHB_Mohal.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Mohal.TabIndex = 18
        Me.CHB_Mohal.Text = "محل آشنایی:"
        Me.CHB_Mohal.UseVisualStyleBackColor = False
        '
        'Z_Select_Tree_Groh
        '
        Me.Z_Select_Tree_Groh.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select_Tree_Groh.Caption = "آدرس"
        Me.Z_Select_Tree_Groh.Enabled = False
        Me.Z_Select_Tree_Groh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Select_Tree_Groh.Location = New System.Drawing.Point(15, 298)
        Me.Z_Select_Tree_Groh.Name = "Z_Select_Tree_Groh"
        Me.Z_Select_Tree_Groh.Size = New System.Drawing.Size(514, 36)
        Me.Z_Select_Tree_Groh.SQL_String = ""
        Me.Z_Select_Tree_Groh.TabIndex = 13
        '
        'Z_Select_Tree_ADD
        '
        Me.Z_Select_Tree_ADD.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select_Tree_ADD.Caption = "آدرس"
        Me.Z_Select_Tree_ADD.Enabled = False
        Me.Z_Select_Tree_ADD.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Select_Tree_ADD.Location = New System.Drawing.Point(15, 344)
        Me.Z_Select_Tree_ADD.Name = "Z_Select_Tree_ADD"
        Me.Z_Select_Tree_ADD.Size = New System.Drawing.Size(514, 36)
        Me.Z_Select_Tree_ADD.SQL_String = ""
        Me.Z_Select_Tree_ADD.TabIndex = 15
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
        Me.Z_Shobe.Location = New System.Drawing.Point(15, 390)
        Me.Z_Shobe.Name = "Z_Shobe"
        Me.Z_Shobe.Name_Code = "Code_Shobe"
        Me.Z_Shobe.Name_Name = "Name_Shobe"
        Me.Z_Shobe.Name_Table = "S_Shobe"
        Me.Z_Shobe.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe
        Me.Z_Shobe.NoeCode = 0
        Me.Z_Shobe.Size = New System.Drawing.Size(514, 36)
        Me.Z_Shobe.SQL = Nothing
        Me.Z_Shobe.SQL_Shobe = Nothing
        Me.Z_Shobe.TabIndex = 17
        Me.Z_Shobe.Value = 0L
        '
        'Z_List_Jop
        '
        Me.Z_List_Jop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Jop.Caption = "شغل:"
        Me.Z_List_Jop.Enabled = False
        Me.Z_List_Jop.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Jop.IS_NextFocus = True
        Me.Z_List_Jop.Location = New System.Drawing.Point(15, 252)
        Me.Z_List_Jop.Name = "Z_List_Jop"
        Me.Z_List_Jop.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Jop
        Me.Z_List_Jop.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Jop.SQL_Filter = Nothing
        Me.Z_List_Jop.TabIndex = 11
        '
        'Z_List_Tahsilat
        '
        Me.Z_List_Tahsilat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Tahsilat.Caption = "تحصیلات:"
        Me.Z_List_Tahsilat.Enabled = False
        Me.Z_List_Tahsilat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Tahsilat.IS_NextFocus = True
        Me.Z_List_Tahsilat.Location = New System.Drawing.Point(15, 206)
        Me.Z_List_Tahsilat.Name = "Z_List_Tahsilat"
        Me.Z_List_Tahsilat.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Tahsilat
        Me.Z_List_Tahsilat.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Tahsilat.SQL_Filter = Nothing
        Me.Z_List_Tahsilat.TabIndex = 9
        '
        'Z_List_Moaref
        '
        Me.Z_List_Moaref.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Moaref.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Moaref.Caption = "معرف:"
        Me.Z_List_Moaref.Enabled = False
        Me.Z_List_Moaref.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Moaref.IS_NextFocus = True
        Me.Z_List_Moaref.Location = New System.Drawing.Point(15, 160)
        Me.Z_List_Moaref.Name = "Z_List_Moaref"
        Me.Z_List_Moaref.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Moaref
        Me.Z_List_Moaref.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Moaref.SQL_Filter = Nothing
        Me.Z_List_Moaref.TabIndex = 7
        '
        'Z_List_Masir
        '
        Me.Z_List_Masir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Masir.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Masir.Caption = "مسیر:"
        Me.Z_List_Masir.Enabled = False
        Me.Z_List_Masir.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Masir.IS_NextFocus = True
        Me.Z_List_Masir.Location = New System.Drawing.Point(15, 114)
        Me.Z_List_Masir.Name = "Z_List_Masir"
        Me.Z_List_Masir.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Masir
        Me.Z_List_Masir.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Masir.SQL_Filter = Nothing
        Me.Z_List_Masir.TabIndex = 5
        '
        'Z_List_Onvan
        '
        Me.Z_List_Onvan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Onvan.Caption = "عنوان:"
        Me.Z_List_Onvan.Enabled = False
        Me.Z_List_Onvan.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Onvan.IS_NextFocus = True
        Me.Z_List_Onvan.Location = New System.Drawing.Point(15, 68)
        Me.Z_List_Onvan.Name = "Z_List_Onvan"
        Me.Z_List_Onvan.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Onvan
        Me.Z_List_Onvan.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Onvan.SQL_Filter = Nothing
        Me.Z_List_Onvan.TabIndex = 3
        '
        'Z_Khayerin
        '
        Me.Z_Khayerin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Khayerin.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayerin.Caption = ""
        Me.Z_Khayerin.Enabled = False
        Me.Z_Khayerin.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayerin.ID = "0"
        Me.Z_Khayerin.IS_NextFocus = True
        Me.Z_Khayerin.IS_Shobe_Filter = True
        Me.Z_Khayerin.IS_Sub_Data = False
        Me.Z_Khayerin.Kala_NoeCode = 0
        Me.Z_Khayerin.Location = New System.Drawing.Point(15, 22)
        Me.Z_Khayerin.Name = "Z_Khayerin"
        Me.Z_Khayerin.Name_Code = "Code_KH"
        Me.Z_Khayerin.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayerin.Name_Table = "K_Khayer"
        Me.Z_Khayerin.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayerin.NoeCode = 0
        Me.Z_Khayerin.Size = New System.Drawing.Size(514, 36)
        Me.Z_Khayerin.SQL = Nothing
        Me.Z_Khayerin.SQL_Shobe = Nothing
        Me.Z_Khayerin.TabIndex = 1
        Me.Z_Khayerin.Value = 0L
        '
        'CHB_ADD
        '
        Me.CHB_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_ADD.BackColor = System.Drawing.Color.Transparent
        Me.CHB_ADD.IS_NextFocus = True
        Me.CHB_ADD.Location = New System.Drawing.Point(526, 349)
        Me.CHB_ADD.Name = "CHB_ADD"
        Me.CHB_ADD.Size = New System.Drawing.Size(112, 27)
        Me.CHB_ADD.TabIndex = 14
        Me.CHB_ADD.Text = "آدرس:"
        Me.CHB_ADD.UseVisualStyleBackColor = False
        '
        'CHB_Jop
        '
        Me.CHB_Jop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Jop.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jop.IS_NextFocus = True
        Me.CHB_Jop.Location = New System.Drawing.Point(526, 257)
        Me.CHB_Jop.Name = "CHB_Jop"
        Me.CHB_Jop.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Jop.TabIndex = 10
        Me.CHB_Jop.Text = "شغل:"
        Me.CHB_Jop.UseVisualStyleBackColor = False
        '
        'CHB_Tahsilat
        '
        Me.CHB_Tahsilat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsilat.IS_NextFocus = True
        Me.CHB_Tahsilat.Location = New System.Drawing.Point(526, 211)
        Me.CHB_Tahsilat.Name = "CHB_Tahsilat"
        Me.CHB_Tahsilat.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Tahsilat.TabIndex = 8
        Me.CHB_Tahsilat.Text = "تحصیلات:"
        Me.CHB_Tahsilat.UseVisualStyleBackColor = False
        '
        'CHB_Moaref
        '
        Me.CHB_Moaref.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Moaref.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Moaref.IS_NextFocus = True
        Me.CHB_Moaref.Location = New System.Drawing.Point(526, 165)
        Me.CHB_Moaref.Name = "CHB_Moaref"
        Me.CHB_Moaref.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Moaref.TabIndex = 6
        Me.CHB_Moaref.Text = "معرف:"
        Me.CHB_Moaref.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CHB_Eftekhar)
        Me.TabPage2.Controls.Add(Me.CMB_KM)
        Me.TabPage2.Controls.Add(Me.CHB_C_KM)
        Me.TabPage2.Controls.Add(Me.lblTa_Hesab)
        Me.TabPage2.Controls.Add(Me.lblaz_Hesab)
        Me.TabPage2.Controls.Add(Me.CHB_Hesab)
        Me.TabPage2.Controls.Add(Me.Z_Price_2)
        Me.TabPage2.Controls.Add(Me.lblTa_Price)
        Me.TabPage2.Controls.Add(Me.lblaz_Price)
        Me.TabPage2.Controls.Add(Me.CHB_Price)
        Me.TabPage2.Controls.Add(Me.lblTa_KM)
        Me.TabPage2.Controls.Add(Me.lblaz_KM)
        Me.TabPage2.Controls.Add(Me.CHB_Code_KHM)
        Me.TabPage2.Controls.Add(Me.txtCode_KHM1)
        Me.TabPage2.Controls.Add(Me.txtCode_KHM2)
        Me.TabPage2.Controls.Add(Me.lblta_D4)
        Me.TabPage2.Controls.Add(Me.lblaz_D4)
        Me.TabPage2.Controls.Add(Me.CHB_D4)
        Me.TabPage2.Controls.Add(Me.CHB_C_Shive)
        Me.TabPage2.Controls.Add(Me.Z_Price_1)
        Me.TabPage2.Controls.Add(Me.lblTa_Radif)
        Me.TabPage2.Controls.Add(Me.lblaz_Radif)
        Me.TabPage2.Controls.Add(Me.CHB_Radif)
        Me.TabPage2.Controls.Add(Me.CHB_D1)
        Me.TabPage2.Controls.Add(Me.lblta_D2)
        Me.TabPage2.Controls.Add(Me.txtRadif1)
        Me.TabPage2.Controls.Add(Me.lblta_D1)
        Me.TabPage2.Controls.Add(Me.lblta_D3)
        Me.TabPage2.Controls.Add(Me.CMB_BGN)
        Me.TabPage2.Controls.Add(Me.lblaz_D3)
        Me.TabPage2.Controls.Add(Me.CHB_C_BGN)
        Me.TabPage2.Controls.Add(Me.lblaz_D1)
        Me.TabPage2.Controls.Add(Me.CHB_D3)
        Me.TabPage2.Controls.Add(Me.txtRadif2)
        Me.TabPage2.Controls.Add(Me.lblaz_D2)
        Me.TabPage2.Controls.Add(Me.CHB_D2)
        Me.TabPage2.Controls.Add(Me.Z_List_Eftekhar)
        Me.TabPage2.Controls.Add(Me.Z_Hesab_K2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D4)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D4)
        Me.TabPage2.Controls.Add(Me.Z_Hesab_K1)
        Me.TabPage2.Controls.Add(Me.CMB_Modat_K)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D3)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D3)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D1)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(658, 480)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "عمومی -سایر"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CHB_Eftekhar
        '
        Me.CHB_Eftekhar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Eftekhar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Eftekhar.IS_NextFocus = True
        Me.CHB_Eftekhar.Location = New System.Drawing.Point(526, 386)
        Me.CHB_Eftekhar.Name = "CHB_Eftekhar"
        Me.CHB_Eftekhar.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Eftekhar.TabIndex = 12
        Me.CHB_Eftekhar.Text = "نوع همکاری:"
        Me.CHB_Eftekhar.UseVisualStyleBackColor = False
        '
        'CMB_KM
        '
        Me.CMB_KM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_KM.Enabled = False
        Me.CMB_KM.FormattingEnabled = True
        Me.CMB_KM.IS_NextFocus = True
        Me.CMB_KM.Items.AddRange(New Object() {"غیر مشارکتی", "مشارکتی"})
        Me.CMB_KM.Location = New System.Drawing.Point(251, 431)
        Me.CMB_KM.Name = "CMB_KM"
        Me.CMB_KM.Size = New System.Drawing.Size(129, 37)
        Me.CMB_KM.TabIndex = 326
        Me.CMB_KM.Value = -1
        '
        'CHB_C_KM
        '
        Me.CHB_C_KM.AutoSize = True
        Me.CHB_C_KM.IS_NextFocus = True
        Me.CHB_C_KM.Location = New System.Drawing.Point(386, 433)
        Me.CHB_C_KM.Name = "CHB_C_KM"
        Me.CHB_C_KM.Size = New System.Drawing.Size(56, 33)
        Me.CHB_C_KM.TabIndex = 325
        Me.CHB_C_KM.Text = "نوع:"
        Me.CHB_C_KM.UseVisualStyleBackColor = True
        '
        'lblTa_Hesab
        '
        Me.lblTa_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Hesab.Enabled = False
        Me.lblTa_Hesab.Location = New System.Drawing.Point(232, 342)
        Me.lblTa_Hesab.Name = "lblTa_Hesab"
        Me.lblTa_Hesab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Hesab.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Hesab.TabIndex = 38
        Me.lblTa_Hesab.Text = "تا"
        '
        'lblaz_Hesab
        '
        Me.lblaz_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Hesab.Enabled = False
        Me.lblaz_Hesab.Location = New System.Drawing.Point(491, 342)
        Me.lblaz_Hesab.Name = "lblaz_Hesab"
        Me.lblaz_Hesab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Hesab.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Hesab.TabIndex = 36
        Me.lblaz_Hesab.Text = "از"
        '
        'CHB_Hesab
        '
        Me.CHB_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hesab.IS_NextFocus = True
        Me.CHB_Hesab.Location = New System.Drawing.Point(526, 342)
        Me.CHB_Hesab.Name = "CHB_Hesab"
        Me.CHB_Hesab.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Hesab.TabIndex = 35
        Me.CHB_Hesab.Text = "درآمد:"
        Me.CHB_Hesab.UseVisualStyleBackColor = False
        '
        'Z_Price_2
        '
        Me.Z_Price_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_2.Enabled = False
        Me.Z_Price_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_2.IS_Big_Price = False
        Me.Z_Price_2.IS_Focus_Format = True
        Me.Z_Price_2.IS_NextFocus = True
        Me.Z_Price_2.Location = New System.Drawing.Point(6, 292)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(221, 36)
        Me.Z_Price_2.TabIndex = 34
        Me.Z_Price_2.text = "0"
        Me.Z_Price_2.Value = 0.0R
        Me.Z_Price_2.z_Price = 0.0R
        Me.Z_Price_2.z_RedOnly = False
        '
        'lblTa_Price
        '
        Me.lblTa_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Price.Enabled = False
        Me.lblTa_Price.Location = New System.Drawing.Point(232, 297)
        Me.lblTa_Price.Name = "lblTa_Price"
        Me.lblTa_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Price.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Price.TabIndex = 33
        Me.lblTa_Price.Text = "تا"
        '
        'lblaz_Price
        '
        Me.lblaz_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Price.Enabled = False
        Me.lblaz_Price.Location = New System.Drawing.Point(491, 297)
        Me.lblaz_Price.Name = "lblaz_Price"
        Me.lblaz_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Price.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Price.TabIndex = 31
        Me.lblaz_Price.Text = "از"
        '
        'CHB_Price
        '
        Me.CHB_Price.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price.IS_NextFocus = True
        Me.CHB_Price.Location = New System.Drawing.Point(526, 297)
        Me.CHB_Price.Name = "CHB_Price"
        Me.CHB_Price.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Price.TabIndex = 30
        Me.CHB_Price.Text = "مبلغ ماهیانه:"
        Me.CHB_Price.UseVisualStyleBackColor = False
        '
        'lblTa_KM
        '
        Me.lblTa_KM.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_KM.Enabled = False
        Me.lblTa_KM.Location = New System.Drawing.Point(232, 252)
        Me.lblTa_KM.Name = "lblTa_KM"
        Me.lblTa_KM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_KM.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_KM.TabIndex = 28
        Me.lblTa_KM.Text = "تا"
        '
        'lblaz_KM
        '
        Me.lblaz_KM.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_KM.Enabled = False
        Me.lblaz_KM.Location = New System.Drawing.Point(491, 252)
        Me.lblaz_KM.Name = "lblaz_KM"
        Me.lblaz_KM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_KM.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_KM.TabIndex = 26
        Me.lblaz_KM.Text = "از"
        '
        'CHB_Code_KHM
        '
        Me.CHB_Code_KHM.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Code_KHM.IS_NextFocus = True
        Me.CHB_Code_KHM.Location = New System.Drawing.Point(526, 252)
        Me.CHB_Code_KHM.Name = "CHB_Code_KHM"
        Me.CHB_Code_KHM.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Code_KHM.TabIndex = 25
        Me.CHB_Code_KHM.Text = "کد عضویت:"
        Me.CHB_Code_KHM.UseVisualStyleBackColor = False
        '
        'txtCode_KHM1
        '
        Me.txtCode_KHM1.Enabled = False
        Me.txtCode_KHM1.IS_NextFocus = True
        Me.txtCode_KHM1.IS_No_Clear = False
        Me.txtCode_KHM1.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txtCode_KHM1.IS_Validate = False
        Me.txtCode_KHM1.Location = New System.Drawing.Point(259, 247)
        Me.txtCode_KHM1.MaxLength = 15
        Me.txtCode_KHM1.Name = "txtCode_KHM1"
        Me.txtCode_KHM1.Size = New System.Drawing.Size(221, 36)
        Me.txtCode_KHM1.TabIndex = 27
        Me.txtCode_KHM1.Value = ""
        '
        'txtCode_KHM2
        '
        Me.txtCode_KHM2.Enabled = False
        Me.txtCode_KHM2.IS_NextFocus = True
        Me.txtCode_KHM2.IS_No_Clear = False
        Me.txtCode_KHM2.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txtCode_KHM2.IS_Validate = False
        Me.txtCode_KHM2.Location = New System.Drawing.Point(6, 247)
        Me.txtCode_KHM2.MaxLength = 15
        Me.txtCode_KHM2.Name = "txtCode_KHM2"
        Me.txtCode_KHM2.Size = New System.Drawing.Size(221, 36)
        Me.txtCode_KHM2.TabIndex = 29
        Me.txtCode_KHM2.Value = ""
        '
        'lblta_D4
        '
        Me.lblta_D4.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D4.Enabled = False
        Me.lblta_D4.Location = New System.Drawing.Point(232, 162)
        Me.lblta_D4.Name = "lblta_D4"
        Me.lblta_D4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D4.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D4.TabIndex = 18
        Me.lblta_D4.Text = "تا"
        '
        'lblaz_D4
        '
        Me.lblaz_D4.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D4.Enabled = False
        Me.lblaz_D4.Location = New System.Drawing.Point(491, 162)
        Me.lblaz_D4.Name = "lblaz_D4"
        Me.lblaz_D4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D4.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D4.TabIndex = 324
        Me.lblaz_D4.Text = "از"
        '
        'CHB_D4
        '
        Me.CHB_D4.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D4.IS_NextFocus = True
        Me.CHB_D4.Location = New System.Drawing.Point(504, 162)
        Me.CHB_D4.Name = "CHB_D4"
        Me.CHB_D4.Size = New System.Drawing.Size(134, 27)
        Me.CHB_D4.TabIndex = 16
        Me.CHB_D4.Text = "تاریخ مشارکت:"
        Me.CHB_D4.UseVisualStyleBackColor = False
        '
        'CHB_C_Shive
        '
        Me.CHB_C_Shive.AutoSize = True
        Me.CHB_C_Shive.IS_NextFocus = True
        Me.CHB_C_Shive.Location = New System.Drawing.Point(123, 433)
        Me.CHB_C_Shive.Name = "CHB_C_Shive"
        Me.CHB_C_Shive.Size = New System.Drawing.Size(122, 33)
        Me.CHB_C_Shive.TabIndex = 42
        Me.CHB_C_Shive.Text = "شیوه پرداخت:"
        Me.CHB_C_Shive.UseVisualStyleBackColor = True
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Big_Price = False
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(259, 292)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(221, 36)
        Me.Z_Price_1.TabIndex = 32
        Me.Z_Price_1.text = "0"
        Me.Z_Price_1.Value = 0.0R
        Me.Z_Price_1.z_Price = 0.0R
        Me.Z_Price_1.z_RedOnly = False
        '
        'lblTa_Radif
        '
        Me.lblTa_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Radif.Enabled = False
        Me.lblTa_Radif.Location = New System.Drawing.Point(232, 207)
        Me.lblTa_Radif.Name = "lblTa_Radif"
        Me.lblTa_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Radif.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Radif.TabIndex = 23
        Me.lblTa_Radif.Text = "تا"
        '
        'lblaz_Radif
        '
        Me.lblaz_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Radif.Enabled = False
        Me.lblaz_Radif.Location = New System.Drawing.Point(491, 207)
        Me.lblaz_Radif.Name = "lblaz_Radif"
        Me.lblaz_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Radif.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Radif.TabIndex = 21
        Me.lblaz_Radif.Text = "از"
        '
        'CHB_Radif
        '
        Me.CHB_Radif.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Radif.IS_NextFocus = True
        Me.CHB_Radif.Location = New System.Drawing.Point(526, 207)
        Me.CHB_Radif.Name = "CHB_Radif"
        Me.CHB_Radif.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Radif.TabIndex = 20
        Me.CHB_Radif.Text = "ردیف:"
        Me.CHB_Radif.UseVisualStyleBackColor = False
        '
        'Z_List_Eftekhar
        '
        Me.Z_List_Eftekhar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Eftekhar.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Eftekhar.Caption = "شغل:"
        Me.Z_List_Eftekhar.Enabled = False
        Me.Z_List_Eftekhar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Eftekhar.IS_NextFocus = True
        Me.Z_List_Eftekhar.Location = New System.Drawing.Point(6, 384)
        Me.Z_List_Eftekhar.Name = "Z_List_Eftekhar"
        Me.Z_List_Eftekhar.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Eftekhar_Noe
        Me.Z_List_Eftekhar.Size = New System.Drawing.Size(472, 36)
        Me.Z_List_Eftekhar.SQL_Filter = Nothing
        Me.Z_List_Eftekhar.TabIndex = 13
        '
        'Z_Hesab_K2
        '
        Me.Z_Hesab_K2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab_K2.Caption = ""
        Me.Z_Hesab_K2.Enabled = False
        Me.Z_Hesab_K2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab_K2.ID = "0"
        Me.Z_Hesab_K2.IS_NextFocus = True
        Me.Z_Hesab_K2.IS_Shobe_Filter = False
        Me.Z_Hesab_K2.IS_Sub_Data = False
        Me.Z_Hesab_K2.Kala_NoeCode = 0
        Me.Z_Hesab_K2.Location = New System.Drawing.Point(6, 337)
        Me.Z_Hesab_K2.Name = "Z_Hesab_K2"
        Me.Z_Hesab_K2.Name_Code = "Code_HS"
        Me.Z_Hesab_K2.Name_Name = "Name_HS"
        Me.Z_Hesab_K2.Name_Table = "S_Hesab"
        Me.Z_Hesab_K2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab_K2.NoeCode = 0
        Me.Z_Hesab_K2.Size = New System.Drawing.Size(221, 36)
        Me.Z_Hesab_K2.SQL = "AND Noe_HS = 1"
        Me.Z_Hesab_K2.SQL_Shobe = Nothing
        Me.Z_Hesab_K2.TabIndex = 39
        Me.Z_Hesab_K2.Value = 0L
        '
        'Z_Date_Az_D4
        '
        Me.Z_Date_Az_D4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D4.Enabled = False
        Me.Z_Date_Az_D4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D4.IS_NextFocus = True
        Me.Z_Date_Az_D4.Location = New System.Drawing.Point(259, 157)
        Me.Z_Date_Az_D4.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D4.Name = "Z_Date_Az_D4"
        Me.Z_Date_Az_D4.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Az_D4.TabIndex = 17
        Me.Z_Date_Az_D4.Value = "1387/01/01"
        Me.Z_Date_Az_D4.Z_IS_No_Roz = False
        Me.Z_Date_Az_D4.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D4
        '
        Me.Z_Date_Ta_D4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D4.Enabled = False
        Me.Z_Date_Ta_D4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D4.IS_NextFocus = True
        Me.Z_Date_Ta_D4.Location = New System.Drawing.Point(6, 157)
        Me.Z_Date_Ta_D4.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D4.Name = "Z_Date_Ta_D4"
        Me.Z_Date_Ta_D4.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Ta_D4.TabIndex = 19
        Me.Z_Date_Ta_D4.Value = "1387/01/01"
        Me.Z_Date_Ta_D4.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D4.z_IS_No_Sale = True
        '
        'Z_Hesab_K1
        '
        Me.Z_Hesab_K1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab_K1.Caption = ""
        Me.Z_Hesab_K1.Enabled = False
        Me.Z_Hesab_K1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab_K1.ID = "0"
        Me.Z_Hesab_K1.IS_NextFocus = True
        Me.Z_Hesab_K1.IS_Shobe_Filter = False
        Me.Z_Hesab_K1.IS_Sub_Data = False
        Me.Z_Hesab_K1.Kala_NoeCode = 0
        Me.Z_Hesab_K1.Location = New System.Drawing.Point(258, 337)
        Me.Z_Hesab_K1.Name = "Z_Hesab_K1"
        Me.Z_Hesab_K1.Name_Code = "Code_HS"
        Me.Z_Hesab_K1.Name_Name = "Name_HS"
        Me.Z_Hesab_K1.Name_Table = "S_Hesab"
        Me.Z_Hesab_K1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab_K1.NoeCode = 0
        Me.Z_Hesab_K1.Size = New System.Drawing.Size(221, 36)
        Me.Z_Hesab_K1.SQL = "AND Noe_HS = 1"
        Me.Z_Hesab_K1.SQL_Shobe = Nothing
        Me.Z_Hesab_K1.TabIndex = 37
        Me.Z_Hesab_K1.Value = 0L
        '
        'CMB_Modat_K
        '
        Me.CMB_Modat_K.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Modat_K.Enabled = False
        Me.CMB_Modat_K.FormattingEnabled = True
        Me.CMB_Modat_K.IS_NextFocus = True
        Me.CMB_Modat_K.Items.AddRange(New Object() {"15 روز", "یک ماهه", "45 روز", "دو ماهه", "سه ماهه", "چهار ماهه", "پنج ماهه", "شش ماهه", "نه ماهه", "ده ماهه", "یازده ماهه", "یکساله"})
        Me.CMB_Modat_K.Location = New System.Drawing.Point(6, 431)
        Me.CMB_Modat_K.Name = "CMB_Modat_K"
        Me.CMB_Modat_K.Size = New System.Drawing.Size(111, 37)
        Me.CMB_Modat_K.TabIndex = 43
        Me.CMB_Modat_K.Value = 1
        '
        'Z_Date_Az_D3
        '
        Me.Z_Date_Az_D3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D3.Enabled = False
        Me.Z_Date_Az_D3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D3.IS_NextFocus = True
        Me.Z_Date_Az_D3.Location = New System.Drawing.Point(259, 112)
        Me.Z_Date_Az_D3.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D3.Name = "Z_Date_Az_D3"
        Me.Z_Date_Az_D3.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Az_D3.TabIndex = 12
        Me.Z_Date_Az_D3.Value = "1387/01/01"
        Me.Z_Date_Az_D3.Z_IS_No_Roz = False
        Me.Z_Date_Az_D3.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D3
        '
        Me.Z_Date_Ta_D3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D3.Enabled = False
        Me.Z_Date_Ta_D3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D3.IS_NextFocus = True
        Me.Z_Date_Ta_D3.Location = New System.Drawing.Point(6, 112)
        Me.Z_Date_Ta_D3.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D3.Name = "Z_Date_Ta_D3"
        Me.Z_Date_Ta_D3.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Ta_D3.TabIndex = 14
        Me.Z_Date_Ta_D3.Value = "1387/01/01"
        Me.Z_Date_Ta_D3.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D3.z_IS_No_Sale = True
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(259, 22)
        Me.Z_Date_Az_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Az_D1.TabIndex = 2
        Me.Z_Date_Az_D1.Value = "1387/01/01"
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'Z_Date_Az_D2
        '
        Me.Z_Date_Az_D2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D2.Enabled = False
        Me.Z_Date_Az_D2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D2.IS_NextFocus = True
        Me.Z_Date_Az_D2.Location = New System.Drawing.Point(259, 67)
        Me.Z_Date_Az_D2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D2.Name = "Z_Date_Az_D2"
        Me.Z_Date_Az_D2.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Az_D2.TabIndex = 7
        Me.Z_Date_Az_D2.Value = "1387/01/01"
        Me.Z_Date_Az_D2.Z_IS_No_Roz = False
        Me.Z_Date_Az_D2.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D2
        '
        Me.Z_Date_Ta_D2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D2.Enabled = False
        Me.Z_Date_Ta_D2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D2.IS_NextFocus = True
        Me.Z_Date_Ta_D2.Location = New System.Drawing.Point(6, 67)
        Me.Z_Date_Ta_D2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D2.Name = "Z_Date_Ta_D2"
        Me.Z_Date_Ta_D2.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Ta_D2.TabIndex = 9
        Me.Z_Date_Ta_D2.Value = "1387/01/01"
        Me.Z_Date_Ta_D2.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D2.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(6, 22)
        Me.Z_Date_Ta_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Ta_D1.TabIndex = 4
        Me.Z_Date_Ta_D1.Value = "1387/01/01"
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Z_List_Tamas)
        Me.TabPage4.Controls.Add(Me.CHB_Tamas)
        Me.TabPage4.Controls.Add(Me.CMB_IS_SMS)
        Me.TabPage4.Controls.Add(Me.CHB_IS_SMS)
        Me.TabPage4.Controls.Add(Me.lblTa_Code_KH)
        Me.TabPage4.Controls.Add(Me.lblaz_Code_KH)
        Me.TabPage4.Controls.Add(Me.CHB_Code_KH)
        Me.TabPage4.Controls.Add(Me.txt_Code_KH1)
        Me.TabPage4.Controls.Add(Me.txt_Code_KH2)
        Me.TabPage4.Controls.Add(Me.lblTa_Mah)
        Me.TabPage4.Controls.Add(Me.lblaz_mah)
        Me.TabPage4.Controls.Add(Me.Z_Mah_1)
        Me.TabPage4.Controls.Add(Me.Z_Mah_2)
        Me.TabPage4.Controls.Add(Me.CHB_Mah)
        Me.TabPage4.Controls.Add(Me.txt_Matn)
        Me.TabPage4.Controls.Add(Me.CHB_Matn)
        Me.TabPage4.Controls.Add(Me.txt_Matn_BGN)
        Me.TabPage4.Controls.Add(Me.CHB_Matn_BGN)
        Me.TabPage4.Controls.Add(Me.Z_List_BGN)
        Me.TabPage4.Controls.Add(Me.CHB_Elat_BGN)
        Me.TabPage4.Controls.Add(Me.CHB_D_BGN)
        Me.TabPage4.Controls.Add(Me.Z_Date_Az_BGN)
        Me.TabPage4.Controls.Add(Me.lblTa_D_BGN)
        Me.TabPage4.Controls.Add(Me.Z_Date_Ta_BGN)
        Me.TabPage4.Controls.Add(Me.lblaz_D_BGN)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(658, 480)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "سایر"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Z_List_Tamas
        '
        Me.Z_List_Tamas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Tamas.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Tamas.Caption = "شیوه ترجیحی تماس:"
        Me.Z_List_Tamas.Enabled = False
        Me.Z_List_Tamas.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Tamas.IS_NextFocus = True
        Me.Z_List_Tamas.Location = New System.Drawing.Point(17, 333)
        Me.Z_List_Tamas.Name = "Z_List_Tamas"
        Me.Z_List_Tamas.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Tamas
        Me.Z_List_Tamas.Size = New System.Drawing.Size(452, 36)
        Me.Z_List_Tamas.SQL_Filter = Nothing
        Me.Z_List_Tamas.TabIndex = 104
        '
        'CHB_Tamas
        '
        Me.CHB_Tamas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Tamas.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tamas.IS_NextFocus = True
        Me.CHB_Tamas.Location = New System.Drawing.Point(475, 338)
        Me.CHB_Tamas.Name = "CHB_Tamas"
        Me.CHB_Tamas.Size = New System.Drawing.Size(165, 27)
        Me.CHB_Tamas.TabIndex = 103
        Me.CHB_Tamas.Text = "شیوه ترجیحی تماس:"
        Me.CHB_Tamas.UseVisualStyleBackColor = False
        '
        'CMB_IS_SMS
        '
        Me.CMB_IS_SMS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_IS_SMS.FormattingEnabled = True
        Me.CMB_IS_SMS.IS_NextFocus = True
        Me.CMB_IS_SMS.Items.AddRange(New Object() {"تمایل ندارد", "تمایل دارد"})
        Me.CMB_IS_SMS.Location = New System.Drawing.Point(412, 290)
        Me.CMB_IS_SMS.Name = "CMB_IS_SMS"
        Me.CMB_IS_SMS.Size = New System.Drawing.Size(100, 37)
        Me.CMB_IS_SMS.TabIndex = 102
        Me.CMB_IS_SMS.Value = -1
        '
        'CHB_IS_SMS
        '
        Me.CHB_IS_SMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_IS_SMS.BackColor = System.Drawing.Color.Transparent
        Me.CHB_IS_SMS.IS_NextFocus = True
        Me.CHB_IS_SMS.Location = New System.Drawing.Point(500, 295)
        Me.CHB_IS_SMS.Name = "CHB_IS_SMS"
        Me.CHB_IS_SMS.Size = New System.Drawing.Size(140, 27)
        Me.CHB_IS_SMS.TabIndex = 101
        Me.CHB_IS_SMS.Text = "تمایل به پیامک:"
        Me.CHB_IS_SMS.UseVisualStyleBackColor = False
        '
        'lblTa_Code_KH
        '
        Me.lblTa_Code_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Code_KH.Enabled = False
        Me.lblTa_Code_KH.Location = New System.Drawing.Point(231, 241)
        Me.lblTa_Code_KH.Name = "lblTa_Code_KH"
        Me.lblTa_Code_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Code_KH.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Code_KH.TabIndex = 99
        Me.lblTa_Code_KH.Text = "تا"
        '
        'lblaz_Code_KH
        '
        Me.lblaz_Code_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Code_KH.Enabled = False
        Me.lblaz_Code_KH.Location = New System.Drawing.Point(493, 241)
        Me.lblaz_Code_KH.Name = "lblaz_Code_KH"
        Me.lblaz_Code_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Code_KH.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Code_KH.TabIndex = 97
        Me.lblaz_Code_KH.Text = "از"
        '
        'CHB_Code_KH
        '
        Me.CHB_Code_KH.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Code_KH.IS_NextFocus = True
        Me.CHB_Code_KH.Location = New System.Drawing.Point(528, 241)
        Me.CHB_Code_KH.Name = "CHB_Code_KH"
        Me.CHB_Code_KH.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Code_KH.TabIndex = 96
        Me.CHB_Code_KH.Text = "کد خیر:"
        Me.CHB_Code_KH.UseVisualStyleBackColor = False
        '
        'txt_Code_KH1
        '
        Me.txt_Code_KH1.Enabled = False
        Me.txt_Code_KH1.IS_NextFocus = True
        Me.txt_Code_KH1.IS_No_Clear = False
        Me.txt_Code_KH1.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Code_KH1.IS_Validate = False
        Me.txt_Code_KH1.Location = New System.Drawing.Point(261, 236)
        Me.txt_Code_KH1.MaxLength = 8
        Me.txt_Code_KH1.Name = "txt_Code_KH1"
        Me.txt_Code_KH1.Size = New System.Drawing.Size(210, 36)
        Me.txt_Code_KH1.TabIndex = 98
        Me.txt_Code_KH1.Value = ""
        '
        'txt_Code_KH2
        '
        Me.txt_Code_KH2.Enabled = False
        Me.txt_Code_KH2.IS_NextFocus = True
        Me.txt_Code_KH2.IS_No_Clear = False
        Me.txt_Code_KH2.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Code_KH2.IS_Validate = False
        Me.txt_Code_KH2.Location = New System.Drawing.Point(17, 236)
        Me.txt_Code_KH2.MaxLength = 8
        Me.txt_Code_KH2.Name = "txt_Code_KH2"
        Me.txt_Code_KH2.Size = New System.Drawing.Size(210, 36)
        Me.txt_Code_KH2.TabIndex = 100
        Me.txt_Code_KH2.Value = ""
        '
        'lblTa_Mah
        '
        Me.lblTa_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTa_Mah.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Mah.Enabled = False
        Me.lblTa_Mah.Location = New System.Drawing.Point(231, 191)
        Me.lblTa_Mah.Name = "lblTa_Mah"
        Me.lblTa_Mah.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Mah.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Mah.TabIndex = 95
        Me.lblTa_Mah.Text = "تا"
        '
        'lblaz_mah
        '
        Me.lblaz_mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaz_mah.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_mah.Enabled = False
        Me.lblaz_mah.Location = New System.Drawing.Point(493, 191)
        Me.lblaz_mah.Name = "lblaz_mah"
        Me.lblaz_mah.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_mah.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_mah.TabIndex = 94
        Me.lblaz_mah.Text = "از"
        '
        'Z_Mah_1
        '
        Me.Z_Mah_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Mah_1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Mah_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Mah_1.Enabled = False
        Me.Z_Mah_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mah_1.IS_NextFocus = True
        Me.Z_Mah_1.Location = New System.Drawing.Point(259, 186)
        Me.Z_Mah_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Mah_1.Name = "Z_Mah_1"
        Me.Z_Mah_1.Size = New System.Drawing.Size(210, 36)
        Me.Z_Mah_1.TabIndex = 89
        Me.Z_Mah_1.Value = "1387/01/01"
        Me.Z_Mah_1.Z_IS_No_Roz = False
        Me.Z_Mah_1.z_IS_No_Sale = True
        '
        'Z_Mah_2
        '
        Me.Z_Mah_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Mah_2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Mah_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Mah_2.Enabled = False
        Me.Z_Mah_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mah_2.IS_NextFocus = True
        Me.Z_Mah_2.Location = New System.Drawing.Point(17, 186)
        Me.Z_Mah_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Mah_2.Name = "Z_Mah_2"
        Me.Z_Mah_2.Size = New System.Drawing.Size(210, 36)
        Me.Z_Mah_2.TabIndex = 90
        Me.Z_Mah_2.Value = "1387/01/01"
        Me.Z_Mah_2.Z_IS_No_Roz = False
        Me.Z_Mah_2.z_IS_No_Sale = True
        '
        'CHB_Mah
        '
        Me.CHB_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Mah.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mah.IS_NextFocus = True
        Me.CHB_Mah.Location = New System.Drawing.Point(493, 191)
        Me.CHB_Mah.Name = "CHB_Mah"
        Me.CHB_Mah.Size = New System.Drawing.Size(147, 27)
        Me.CHB_Mah.TabIndex = 88
        Me.CHB_Mah.Text = "ماه تولد:"
        Me.CHB_Mah.UseVisualStyleBackColor = False
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Matn.IS_Validate = True
        Me.txt_Matn.Location = New System.Drawing.Point(15, 438)
        Me.txt_Matn.MaxLength = 15
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(514, 36)
        Me.txt_Matn.TabIndex = 8
        Me.txt_Matn.Value = ""
        '
        'CHB_Matn
        '
        Me.CHB_Matn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(528, 443)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Matn.TabIndex = 7
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'txt_Matn_BGN
        '
        Me.txt_Matn_BGN.Enabled = False
        Me.txt_Matn_BGN.IS_NextFocus = True
        Me.txt_Matn_BGN.IS_No_Clear = False
        Me.txt_Matn_BGN.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Matn_BGN.IS_Validate = True
        Me.txt_Matn_BGN.Location = New System.Drawing.Point(15, 135)
        Me.txt_Matn_BGN.MaxLength = 15
        Me.txt_Matn_BGN.Name = "txt_Matn_BGN"
        Me.txt_Matn_BGN.Size = New System.Drawing.Size(514, 36)
        Me.txt_Matn_BGN.TabIndex = 6
        Me.txt_Matn_BGN.Value = ""
        '
        'CHB_Matn_BGN
        '
        Me.CHB_Matn_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Matn_BGN.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn_BGN.IS_NextFocus = True
        Me.CHB_Matn_BGN.Location = New System.Drawing.Point(528, 140)
        Me.CHB_Matn_BGN.Name = "CHB_Matn_BGN"
        Me.CHB_Matn_BGN.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Matn_BGN.TabIndex = 5
        Me.CHB_Matn_BGN.Text = "متن بایگانی:"
        Me.CHB_Matn_BGN.UseVisualStyleBackColor = False
        '
        'Z_List_BGN
        '
        Me.Z_List_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_BGN.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_BGN.Caption = "علت بایگانی:"
        Me.Z_List_BGN.Enabled = False
        Me.Z_List_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_BGN.IS_NextFocus = True
        Me.Z_List_BGN.Location = New System.Drawing.Point(15, 82)
        Me.Z_List_BGN.Name = "Z_List_BGN"
        Me.Z_List_BGN.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_BGN
        Me.Z_List_BGN.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_BGN.SQL_Filter = Nothing
        Me.Z_List_BGN.TabIndex = 4
        '
        'CHB_Elat_BGN
        '
        Me.CHB_Elat_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Elat_BGN.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Elat_BGN.IS_NextFocus = True
        Me.CHB_Elat_BGN.Location = New System.Drawing.Point(528, 87)
        Me.CHB_Elat_BGN.Name = "CHB_Elat_BGN"
        Me.CHB_Elat_BGN.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Elat_BGN.TabIndex = 3
        Me.CHB_Elat_BGN.Text = "علت بایگانی:"
        Me.CHB_Elat_BGN.UseVisualStyleBackColor = False
        '
        'CHB_D_BGN
        '
        Me.CHB_D_BGN.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D_BGN.IS_NextFocus = True
        Me.CHB_D_BGN.Location = New System.Drawing.Point(528, 34)
        Me.CHB_D_BGN.Name = "CHB_D_BGN"
        Me.CHB_D_BGN.Size = New System.Drawing.Size(112, 27)
        Me.CHB_D_BGN.TabIndex = 0
        Me.CHB_D_BGN.Text = "تاریخ بایگانی:"
        Me.CHB_D_BGN.UseVisualStyleBackColor = False
        '
        'Z_Date_Az_BGN
        '
        Me.Z_Date_Az_BGN.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_BGN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_BGN.Enabled = False
        Me.Z_Date_Az_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_BGN.IS_NextFocus = True
        Me.Z_Date_Az_BGN.Location = New System.Drawing.Point(268, 29)
        Me.Z_Date_Az_BGN.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_BGN.Name = "Z_Date_Az_BGN"
        Me.Z_Date_Az_BGN.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Az_BGN.TabIndex = 1
        Me.Z_Date_Az_BGN.Value = "1387/01/01"
        Me.Z_Date_Az_BGN.Z_IS_No_Roz = False
        Me.Z_Date_Az_BGN.z_IS_No_Sale = True
        '
        'lblTa_D_BGN
        '
        Me.lblTa_D_BGN.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D_BGN.Enabled = False
        Me.lblTa_D_BGN.Location = New System.Drawing.Point(241, 34)
        Me.lblTa_D_BGN.Name = "lblTa_D_BGN"
        Me.lblTa_D_BGN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D_BGN.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_D_BGN.TabIndex = 8
        Me.lblTa_D_BGN.Text = "تا"
        '
        'Z_Date_Ta_BGN
        '
        Me.Z_Date_Ta_BGN.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_BGN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_BGN.Enabled = False
        Me.Z_Date_Ta_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_BGN.IS_NextFocus = True
        Me.Z_Date_Ta_BGN.Location = New System.Drawing.Point(15, 29)
        Me.Z_Date_Ta_BGN.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_BGN.Name = "Z_Date_Ta_BGN"
        Me.Z_Date_Ta_BGN.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Ta_BGN.TabIndex = 2
        Me.Z_Date_Ta_BGN.Value = "1387/01/01"
        Me.Z_Date_Ta_BGN.Z_IS_No_Roz = False
        Me.Z_Date_Ta_BGN.z_IS_No_Sale = True
        '
        'lblaz_D_BGN
        '
        Me.lblaz_D_BGN.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D_BGN.Enabled = False
        Me.lblaz_D_BGN.Location = New System.Drawing.Point(500, 34)
        Me.lblaz_D_BGN.Name = "lblaz_D_BGN"
        Me.lblaz_D_BGN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D_BGN.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D_BGN.TabIndex = 6
        Me.lblaz_D_BGN.Text = "از"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(658, 480)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(6, 19)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Khayer"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(646, 455)
        Me.Z_Costume1.TabIndex = 1
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'GR_Other
        '
        Me.GR_Other.Controls.Add(Me.cmdReport_Tamas)
        Me.GR_Other.Controls.Add(Me.CmdReport_GIS)
        Me.GR_Other.Controls.Add(Me.CmdReport_Zebh)
        Me.GR_Other.Controls.Add(Me.CmdReport_Taj)
        Me.GR_Other.Controls.Add(Me.CmdReport_Tahod_M)
        Me.GR_Other.Controls.Add(Me.cmdReport_Khadamat)
        Me.GR_Other.Controls.Add(Me.CmdReport_Tahod)
        Me.GR_Other.Controls.Add(Me.CmdReport_Havale)
        Me.GR_Other.Controls.Add(Me.CmdReport_Naghd)
        Me.GR_Other.Controls.Add(Me.CmdReport_Ghabz)
        Me.GR_Other.Controls.Add(Me.CmdReport_Komak)
        Me.GR_Other.Location = New System.Drawing.Point(12, 532)
        Me.GR_Other.Name = "GR_Other"
        Me.GR_Other.Size = New System.Drawing.Size(669, 104)
        Me.GR_Other.TabIndex = 5
        Me.GR_Other.TabStop = False
        '
        'cmdReport_Tamas
        '
        Me.cmdReport_Tamas.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdReport_Tamas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_Tamas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_Tamas.Location = New System.Drawing.Point(7, 22)
        Me.cmdReport_Tamas.Name = "cmdReport_Tamas"
        Me.cmdReport_Tamas.Size = New System.Drawing.Size(95, 35)
        Me.cmdReport_Tamas.TabIndex = 12
        Me.cmdReport_Tamas.Text = "تماسها"
        Me.cmdReport_Tamas.UseVisualStyleBackColor = False
        '
        'CmdReport_Zebh
        '
        Me.CmdReport_Zebh.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Zebh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Zebh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Zebh.Location = New System.Drawing.Point(555, 63)
        Me.CmdReport_Zebh.Name = "CmdReport_Zebh"
        Me.CmdReport_Zebh.Size = New System.Drawing.Size(107, 35)
        Me.CmdReport_Zebh.TabIndex = 10
        Me.CmdReport_Zebh.Text = "ذبح قربانی"
        Me.CmdReport_Zebh.UseVisualStyleBackColor = False
        '
        'CmdReport_Taj
        '
        Me.CmdReport_Taj.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Taj.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Taj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Taj.Location = New System.Drawing.Point(206, 63)
        Me.CmdReport_Taj.Name = "CmdReport_Taj"
        Me.CmdReport_Taj.Size = New System.Drawing.Size(92, 35)
        Me.CmdReport_Taj.TabIndex = 9
        Me.CmdReport_Taj.Text = "تاج گل"
        Me.CmdReport_Taj.UseVisualStyleBackColor = False
        '
        'CmdReport_Tahod_M
        '
        Me.CmdReport_Tahod_M.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Tahod_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Tahod_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Tahod_M.Location = New System.Drawing.Point(416, 63)
        Me.CmdReport_Tahod_M.Name = "CmdReport_Tahod_M"
        Me.CmdReport_Tahod_M.Size = New System.Drawing.Size(133, 35)
        Me.CmdReport_Tahod_M.TabIndex = 8
        Me.CmdReport_Tahod_M.Text = "تعهدات مستمر"
        Me.CmdReport_Tahod_M.UseVisualStyleBackColor = False
        '
        'cmdReport_Khadamat
        '
        Me.cmdReport_Khadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdReport_Khadamat.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdReport_Khadamat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_Khadamat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_Khadamat.Location = New System.Drawing.Point(108, 22)
        Me.cmdReport_Khadamat.Name = "cmdReport_Khadamat"
        Me.cmdReport_Khadamat.Size = New System.Drawing.Size(92, 35)
        Me.cmdReport_Khadamat.TabIndex = 7
        Me.cmdReport_Khadamat.Text = "خدمات"
        Me.cmdReport_Khadamat.UseVisualStyleBackColor = False
        '
        'CmdReport_Tahod
        '
        Me.CmdReport_Tahod.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Tahod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Tahod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Tahod.Location = New System.Drawing.Point(206, 22)
        Me.CmdReport_Tahod.Name = "CmdReport_Tahod"
        Me.CmdReport_Tahod.Size = New System.Drawing.Size(92, 35)
        Me.CmdReport_Tahod.TabIndex = 6
        Me.CmdReport_Tahod.Text = "تعهدات"
        Me.CmdReport_Tahod.UseVisualStyleBackColor = False
        '
        'CmdReport_Havale
        '
        Me.CmdReport_Havale.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Havale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Havale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Havale.Location = New System.Drawing.Point(417, 22)
        Me.CmdReport_Havale.Name = "CmdReport_Havale"
        Me.CmdReport_Havale.Size = New System.Drawing.Size(132, 35)
        Me.CmdReport_Havale.TabIndex = 5
        Me.CmdReport_Havale.Text = "کمکهای غیر نقدی"
        Me.CmdReport_Havale.UseVisualStyleBackColor = False
        '
        'Frm_G_Khayer
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(686, 697)
        Me.Controls.Add(Me.GR_Other)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_Khayer"
        Me.Text = "گزارش خیرین"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GR_Other.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
