<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_Sandogh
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
        Dim CLs_Custome1 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.CmdReport_Komak = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CHB_Khayerin = New ESH.Tools.Checkbox()
        Me.CHB_Onvan = New ESH.Tools.Checkbox()
        Me.CHB_Masir = New ESH.Tools.Checkbox()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.CHB_D1 = New ESH.Tools.Checkbox()
        Me.lblaz_D1 = New System.Windows.Forms.Label()
        Me.lblta_D1 = New System.Windows.Forms.Label()
        Me.CMB_BGN = New ESH.Tools.ComboBox()
        Me.CHB_C_BGN = New ESH.Tools.Checkbox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmdReport_Tamas = New System.Windows.Forms.Button()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.cmdReport_Not = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Cmd_Filter = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFilter = New ESH.Tools.Textbox()
        Me.Z_List_Shive = New Renbeno.Z_Select_Report()
        Me.CHB_Shive = New ESH.Tools.Checkbox()
        Me.CMB_Modat_K = New Renbeno.Z_Modat()
        Me.Z_List_Noe = New Renbeno.Z_Select_Report()
        Me.CHB_C_Shive = New ESH.Tools.Checkbox()
        Me.Z_List_Mohal = New Renbeno.Z_Select_Report()
        Me.Z_List_Masir = New Renbeno.Z_Select_Report()
        Me.Z_List_Onvan = New Renbeno.Z_Select_Report()
        Me.Z_Sandogh = New Renbeno.Z_SH()
        Me.CHB_Mohal = New ESH.Tools.Checkbox()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblTa_Radif = New System.Windows.Forms.Label()
        Me.Lblaz_Radif = New System.Windows.Forms.Label()
        Me.CHB_Radif = New ESH.Tools.Checkbox()
        Me.txtRadif1 = New ESH.Tools.Textbox()
        Me.txtRadif2 = New ESH.Tools.Textbox()
        Me.lblTa_CC = New System.Windows.Forms.Label()
        Me.lblaz_CC = New System.Windows.Forms.Label()
        Me.CHB_Code_CC = New ESH.Tools.Checkbox()
        Me.txtCC1 = New ESH.Tools.Textbox()
        Me.txtCC2 = New ESH.Tools.Textbox()
        Me.lblTa_SS = New System.Windows.Forms.Label()
        Me.lblaz_SS = New System.Windows.Forms.Label()
        Me.CHB_Code_SS = New ESH.Tools.Checkbox()
        Me.txtSS1 = New ESH.Tools.Textbox()
        Me.txtSS2 = New ESH.Tools.Textbox()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.Z_List_BGN = New Renbeno.Z_Select_Report()
        Me.CHB_BGN = New ESH.Tools.Checkbox()
        Me.lblta_D2 = New System.Windows.Forms.Label()
        Me.CHB_D2 = New ESH.Tools.Checkbox()
        Me.Z_Date_Az_D2 = New Renbeno.Z_Date()
        Me.Z_Date_Ta_D2 = New Renbeno.Z_Date()
        Me.lblaz_D2 = New System.Windows.Forms.Label()
        Me.Z_Select_Tree_ADD = New ESH.Tools.Z_Select_Report_Tree()
        Me.Z_Hesab_K2 = New Renbeno.Z_SH()
        Me.CHB_ADD = New ESH.Tools.Checkbox()
        Me.Z_List_Jazb = New Renbeno.Z_Select_Report()
        Me.lblTa_Hesab = New System.Windows.Forms.Label()
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date()
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date()
        Me.Z_Hesab_K1 = New Renbeno.Z_SH()
        Me.CHB_Jazb = New ESH.Tools.Checkbox()
        Me.lblaz_Hesab = New System.Windows.Forms.Label()
        Me.CHB_Hesab = New ESH.Tools.Checkbox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.Z_Khayerin = New Renbeno.Z_SH()
        Me.Z_List_Tahsilat = New Renbeno.Z_Select_Report()
        Me.Z_Groh2 = New ESH.Tools.Z_Groh()
        Me.CHB_Jop = New ESH.Tools.Checkbox()
        Me.CHB_Moaref = New ESH.Tools.Checkbox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Z_Shobe = New Renbeno.Z_SH()
        Me.CHB_Shobe = New ESH.Tools.Checkbox()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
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
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport.Location = New System.Drawing.Point(570, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(92, 35)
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
        Me.Cmd_Chart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart.Location = New System.Drawing.Point(436, 24)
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
        Me.cmdEmail.Location = New System.Drawing.Point(332, 24)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(90, 35)
        Me.cmdEmail.TabIndex = 6
        Me.cmdEmail.Text = "Email"
        Me.ToltHelp.SetToolTip(Me.cmdEmail, "(Ctrl + E)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال ايميل")
        Me.cmdEmail.UseVisualStyleBackColor = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(236, 24)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(90, 35)
        Me.cmdSMS.TabIndex = 7
        Me.cmdSMS.Text = "SMS"
        Me.ToltHelp.SetToolTip(Me.cmdSMS, "(Ctrl + M)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال پيامك")
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'CmdReport_Komak
        '
        Me.CmdReport_Komak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CmdReport_Komak.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Komak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Komak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Komak.Location = New System.Drawing.Point(189, 475)
        Me.CmdReport_Komak.Name = "CmdReport_Komak"
        Me.CmdReport_Komak.Size = New System.Drawing.Size(127, 35)
        Me.CmdReport_Komak.TabIndex = 2
        Me.CmdReport_Komak.Text = "گزارش تخلیه ها"
        Me.CmdReport_Komak.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.cmdEmail)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 568)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(669, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'CHB_Khayerin
        '
        Me.CHB_Khayerin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Khayerin.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Khayerin.IS_NextFocus = True
        Me.CHB_Khayerin.Location = New System.Drawing.Point(530, 105)
        Me.CHB_Khayerin.Name = "CHB_Khayerin"
        Me.CHB_Khayerin.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Khayerin.TabIndex = 1
        Me.CHB_Khayerin.Text = "کد صندوق:"
        Me.CHB_Khayerin.UseVisualStyleBackColor = False
        '
        'CHB_Onvan
        '
        Me.CHB_Onvan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Onvan.IS_NextFocus = True
        Me.CHB_Onvan.Location = New System.Drawing.Point(530, 150)
        Me.CHB_Onvan.Name = "CHB_Onvan"
        Me.CHB_Onvan.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Onvan.TabIndex = 3
        Me.CHB_Onvan.Text = "عنوان:"
        Me.CHB_Onvan.UseVisualStyleBackColor = False
        '
        'CHB_Masir
        '
        Me.CHB_Masir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Masir.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Masir.IS_NextFocus = True
        Me.CHB_Masir.Location = New System.Drawing.Point(530, 195)
        Me.CHB_Masir.Name = "CHB_Masir"
        Me.CHB_Masir.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Masir.TabIndex = 5
        Me.CHB_Masir.Text = "مسیر:"
        Me.CHB_Masir.UseVisualStyleBackColor = False
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(531, 382)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Tahsildar.TabIndex = 0
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'CHB_D1
        '
        Me.CHB_D1.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(531, 172)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.Size = New System.Drawing.Size(112, 27)
        Me.CHB_D1.TabIndex = 9
        Me.CHB_D1.Text = "تاریخ تحویل:"
        Me.CHB_D1.UseVisualStyleBackColor = False
        '
        'lblaz_D1
        '
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Enabled = False
        Me.lblaz_D1.Location = New System.Drawing.Point(499, 172)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D1.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D1.TabIndex = 1
        Me.lblaz_D1.Text = "از"
        '
        'lblta_D1
        '
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Enabled = False
        Me.lblta_D1.Location = New System.Drawing.Point(243, 172)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D1.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D1.TabIndex = 3
        Me.lblta_D1.Text = "تا"
        '
        'CMB_BGN
        '
        Me.CMB_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CMB_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BGN.FormattingEnabled = True
        Me.CMB_BGN.IS_NextFocus = True
        Me.CMB_BGN.Items.AddRange(New Object() {"فعال", "بایگانی"})
        Me.CMB_BGN.Location = New System.Drawing.Point(376, 425)
        Me.CMB_BGN.Name = "CMB_BGN"
        Me.CMB_BGN.Size = New System.Drawing.Size(176, 37)
        Me.CMB_BGN.TabIndex = 16
        Me.CMB_BGN.Value = -1
        '
        'CHB_C_BGN
        '
        Me.CHB_C_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CHB_C_BGN.AutoSize = True
        Me.CHB_C_BGN.Checked = True
        Me.CHB_C_BGN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_C_BGN.IS_NextFocus = True
        Me.CHB_C_BGN.Location = New System.Drawing.Point(558, 427)
        Me.CHB_C_BGN.Name = "CHB_C_BGN"
        Me.CHB_C_BGN.Size = New System.Drawing.Size(84, 33)
        Me.CHB_C_BGN.TabIndex = 15
        Me.CHB_C_BGN.Text = "وضعیت:"
        Me.CHB_C_BGN.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(670, 558)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmdReport_Tamas)
        Me.TabPage1.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage1.Controls.Add(Me.CHB_Tahsildar)
        Me.TabPage1.Controls.Add(Me.cmdReport_Not)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Z_List_Shive)
        Me.TabPage1.Controls.Add(Me.CHB_Shive)
        Me.TabPage1.Controls.Add(Me.CMB_Modat_K)
        Me.TabPage1.Controls.Add(Me.CmdReport_Komak)
        Me.TabPage1.Controls.Add(Me.CHB_C_BGN)
        Me.TabPage1.Controls.Add(Me.CMB_BGN)
        Me.TabPage1.Controls.Add(Me.Z_List_Noe)
        Me.TabPage1.Controls.Add(Me.CHB_C_Shive)
        Me.TabPage1.Controls.Add(Me.Z_List_Mohal)
        Me.TabPage1.Controls.Add(Me.Z_List_Masir)
        Me.TabPage1.Controls.Add(Me.Z_List_Onvan)
        Me.TabPage1.Controls.Add(Me.Z_Sandogh)
        Me.TabPage1.Controls.Add(Me.CHB_Mohal)
        Me.TabPage1.Controls.Add(Me.CHB_Khayerin)
        Me.TabPage1.Controls.Add(Me.CHB_Onvan)
        Me.TabPage1.Controls.Add(Me.CHB_Masir)
        Me.TabPage1.Controls.Add(Me.CHB_Noe)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(662, 516)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmdReport_Tamas
        '
        Me.cmdReport_Tamas.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdReport_Tamas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_Tamas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_Tamas.Location = New System.Drawing.Point(322, 475)
        Me.cmdReport_Tamas.Name = "cmdReport_Tamas"
        Me.cmdReport_Tamas.Size = New System.Drawing.Size(118, 35)
        Me.cmdReport_Tamas.TabIndex = 20
        Me.cmdReport_Tamas.Text = "تماسها"
        Me.cmdReport_Tamas.UseVisualStyleBackColor = False
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.IS_Shobe_Filter = True
        Me.Z_Tahsildar.IS_Sub_Data = False
        Me.Z_Tahsildar.Kala_NoeCode = 0
        Me.Z_Tahsildar.Location = New System.Drawing.Point(17, 377)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(514, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.SQL_Shobe = Nothing
        Me.Z_Tahsildar.TabIndex = 1
        Me.Z_Tahsildar.Value = CType(0,Long)
        '
        'cmdReport_Not
        '
        Me.cmdReport_Not.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.cmdReport_Not.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdReport_Not.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_Not.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_Not.Location = New System.Drawing.Point(17, 475)
        Me.cmdReport_Not.Name = "cmdReport_Not"
        Me.cmdReport_Not.Size = New System.Drawing.Size(166, 35)
        Me.cmdReport_Not.TabIndex = 19
        Me.cmdReport_Not.Text = "گزارش تخلیه نشده ها"
        Me.cmdReport_Not.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Cmd_Filter)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtFilter)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(629, 80)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "فیلتر خیرین"
        '
        'Cmd_Filter
        '
        Me.Cmd_Filter.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Filter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Filter.Location = New System.Drawing.Point(467, 32)
        Me.Cmd_Filter.Name = "Cmd_Filter"
        Me.Cmd_Filter.Size = New System.Drawing.Size(146, 35)
        Me.Cmd_Filter.TabIndex = 25
        Me.Cmd_Filter.Text = "فیلتر خیرین"
        Me.Cmd_Filter.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(268, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 29)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "تعداد انتخابی:"
        '
        'txtFilter
        '
        Me.txtFilter.Enabled = False
        Me.txtFilter.IS_NextFocus = True
        Me.txtFilter.IS_No_Clear = False
        Me.txtFilter.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFilter.IS_Validate = False
        Me.txtFilter.Location = New System.Drawing.Point(7, 35)
        Me.txtFilter.MaxLength = 15
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(255, 36)
        Me.txtFilter.TabIndex = 23
        Me.txtFilter.Value = ""
        '
        'Z_List_Shive
        '
        Me.Z_List_Shive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_Shive.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Shive.Caption = "شیوه تخلیه:"
        Me.Z_List_Shive.Enabled = False
        Me.Z_List_Shive.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_Shive.IS_NextFocus = True
        Me.Z_List_Shive.Location = New System.Drawing.Point(17, 327)
        Me.Z_List_Shive.Name = "Z_List_Shive"
        Me.Z_List_Shive.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Shive
        Me.Z_List_Shive.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Shive.SQL_Filter = Nothing
        Me.Z_List_Shive.TabIndex = 12
        '
        'CHB_Shive
        '
        Me.CHB_Shive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Shive.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shive.IS_NextFocus = True
        Me.CHB_Shive.Location = New System.Drawing.Point(530, 332)
        Me.CHB_Shive.Name = "CHB_Shive"
        Me.CHB_Shive.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Shive.TabIndex = 11
        Me.CHB_Shive.Text = "شیوه تخلیه:"
        Me.CHB_Shive.UseVisualStyleBackColor = False
        '
        'CMB_Modat_K
        '
        Me.CMB_Modat_K.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CMB_Modat_K.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Modat_K.Enabled = False
        Me.CMB_Modat_K.FormattingEnabled = True
        Me.CMB_Modat_K.IS_NextFocus = True
        Me.CMB_Modat_K.Items.AddRange(New Object() {"15 روز", "یک ماهه", "45 روز", "دو ماهه", "سه ماهه", "چهار ماهه", "پنج ماهه", "شش ماهه", "نه ماهه", "ده ماهه", "یازده ماهه", "یکساله"})
        Me.CMB_Modat_K.Location = New System.Drawing.Point(17, 425)
        Me.CMB_Modat_K.Name = "CMB_Modat_K"
        Me.CMB_Modat_K.Size = New System.Drawing.Size(146, 37)
        Me.CMB_Modat_K.TabIndex = 18
        Me.CMB_Modat_K.Value = 1
        '
        'Z_List_Noe
        '
        Me.Z_List_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Noe.Caption = "نوع صندوق:"
        Me.Z_List_Noe.Enabled = False
        Me.Z_List_Noe.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_Noe.IS_NextFocus = True
        Me.Z_List_Noe.Location = New System.Drawing.Point(17, 281)
        Me.Z_List_Noe.Name = "Z_List_Noe"
        Me.Z_List_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Sandogh_Noe
        Me.Z_List_Noe.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Noe.SQL_Filter = Nothing
        Me.Z_List_Noe.TabIndex = 10
        '
        'CHB_C_Shive
        '
        Me.CHB_C_Shive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CHB_C_Shive.AutoSize = True
        Me.CHB_C_Shive.IS_NextFocus = True
        Me.CHB_C_Shive.Location = New System.Drawing.Point(165, 427)
        Me.CHB_C_Shive.Name = "CHB_C_Shive"
        Me.CHB_C_Shive.Size = New System.Drawing.Size(107, 33)
        Me.CHB_C_Shive.TabIndex = 17
        Me.CHB_C_Shive.Text = "مدت تخلیه:"
        Me.CHB_C_Shive.UseVisualStyleBackColor = True
        '
        'Z_List_Mohal
        '
        Me.Z_List_Mohal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Mohal.Caption = "محل صندوق:"
        Me.Z_List_Mohal.Enabled = False
        Me.Z_List_Mohal.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_Mohal.IS_NextFocus = True
        Me.Z_List_Mohal.Location = New System.Drawing.Point(17, 235)
        Me.Z_List_Mohal.Name = "Z_List_Mohal"
        Me.Z_List_Mohal.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Sandogh_Mohal
        Me.Z_List_Mohal.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Mohal.SQL_Filter = Nothing
        Me.Z_List_Mohal.TabIndex = 8
        '
        'Z_List_Masir
        '
        Me.Z_List_Masir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_Masir.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Masir.Caption = "مسیر:"
        Me.Z_List_Masir.Enabled = False
        Me.Z_List_Masir.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_Masir.IS_NextFocus = True
        Me.Z_List_Masir.Location = New System.Drawing.Point(17, 190)
        Me.Z_List_Masir.Name = "Z_List_Masir"
        Me.Z_List_Masir.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Masir
        Me.Z_List_Masir.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Masir.SQL_Filter = Nothing
        Me.Z_List_Masir.TabIndex = 6
        '
        'Z_List_Onvan
        '
        Me.Z_List_Onvan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Onvan.Caption = "عنوان:"
        Me.Z_List_Onvan.Enabled = False
        Me.Z_List_Onvan.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_Onvan.IS_NextFocus = True
        Me.Z_List_Onvan.Location = New System.Drawing.Point(17, 145)
        Me.Z_List_Onvan.Name = "Z_List_Onvan"
        Me.Z_List_Onvan.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Onvan
        Me.Z_List_Onvan.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Onvan.SQL_Filter = Nothing
        Me.Z_List_Onvan.TabIndex = 4
        '
        'Z_Sandogh
        '
        Me.Z_Sandogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sandogh.Caption = ""
        Me.Z_Sandogh.Enabled = False
        Me.Z_Sandogh.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Sandogh.ID = "0"
        Me.Z_Sandogh.IS_NextFocus = True
        Me.Z_Sandogh.IS_Shobe_Filter = True
        Me.Z_Sandogh.IS_Sub_Data = False
        Me.Z_Sandogh.Kala_NoeCode = 0
        Me.Z_Sandogh.Location = New System.Drawing.Point(17, 100)
        Me.Z_Sandogh.Name = "Z_Sandogh"
        Me.Z_Sandogh.Name_Code = "Code_S"
        Me.Z_Sandogh.Name_Name = "Name_S + ' ' + Fame_S"
        Me.Z_Sandogh.Name_Table = "K_Sandogh"
        Me.Z_Sandogh.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Sandogh
        Me.Z_Sandogh.NoeCode = 0
        Me.Z_Sandogh.Size = New System.Drawing.Size(514, 36)
        Me.Z_Sandogh.SQL = Nothing
        Me.Z_Sandogh.SQL_Shobe = Nothing
        Me.Z_Sandogh.TabIndex = 2
        Me.Z_Sandogh.Value = CType(0,Long)
        '
        'CHB_Mohal
        '
        Me.CHB_Mohal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mohal.IS_NextFocus = True
        Me.CHB_Mohal.Location = New System.Drawing.Point(525, 240)
        Me.CHB_Mohal.Name = "CHB_Mohal"
        Me.CHB_Mohal.Size = New System.Drawing.Size(117, 27)
        Me.CHB_Mohal.TabIndex = 7
        Me.CHB_Mohal.Text = "محل صندوق:"
        Me.CHB_Mohal.UseVisualStyleBackColor = False
        '
        'CHB_Noe
        '
        Me.CHB_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(530, 286)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Noe.TabIndex = 9
        Me.CHB_Noe.Text = "نوع صندوق:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblTa_Radif)
        Me.TabPage2.Controls.Add(Me.Lblaz_Radif)
        Me.TabPage2.Controls.Add(Me.CHB_Radif)
        Me.TabPage2.Controls.Add(Me.txtRadif1)
        Me.TabPage2.Controls.Add(Me.txtRadif2)
        Me.TabPage2.Controls.Add(Me.lblTa_CC)
        Me.TabPage2.Controls.Add(Me.lblaz_CC)
        Me.TabPage2.Controls.Add(Me.CHB_Code_CC)
        Me.TabPage2.Controls.Add(Me.txtCC1)
        Me.TabPage2.Controls.Add(Me.txtCC2)
        Me.TabPage2.Controls.Add(Me.lblTa_SS)
        Me.TabPage2.Controls.Add(Me.lblaz_SS)
        Me.TabPage2.Controls.Add(Me.CHB_Code_SS)
        Me.TabPage2.Controls.Add(Me.txtSS1)
        Me.TabPage2.Controls.Add(Me.txtSS2)
        Me.TabPage2.Controls.Add(Me.txt_Matn)
        Me.TabPage2.Controls.Add(Me.CHB_Matn)
        Me.TabPage2.Controls.Add(Me.Z_List_BGN)
        Me.TabPage2.Controls.Add(Me.CHB_BGN)
        Me.TabPage2.Controls.Add(Me.lblta_D2)
        Me.TabPage2.Controls.Add(Me.CHB_D2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D2)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D2)
        Me.TabPage2.Controls.Add(Me.lblaz_D2)
        Me.TabPage2.Controls.Add(Me.Z_Select_Tree_ADD)
        Me.TabPage2.Controls.Add(Me.Z_Hesab_K2)
        Me.TabPage2.Controls.Add(Me.CHB_ADD)
        Me.TabPage2.Controls.Add(Me.lblta_D1)
        Me.TabPage2.Controls.Add(Me.Z_List_Jazb)
        Me.TabPage2.Controls.Add(Me.CHB_D1)
        Me.TabPage2.Controls.Add(Me.lblTa_Hesab)
        Me.TabPage2.Controls.Add(Me.Z_Date_Az_D1)
        Me.TabPage2.Controls.Add(Me.Z_Date_Ta_D1)
        Me.TabPage2.Controls.Add(Me.Z_Hesab_K1)
        Me.TabPage2.Controls.Add(Me.CHB_Jazb)
        Me.TabPage2.Controls.Add(Me.lblaz_D1)
        Me.TabPage2.Controls.Add(Me.lblaz_Hesab)
        Me.TabPage2.Controls.Add(Me.CHB_Hesab)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(662, 516)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "عمومی-سایر"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblTa_Radif
        '
        Me.lblTa_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Radif.Enabled = False
        Me.lblTa_Radif.Location = New System.Drawing.Point(239, 466)
        Me.lblTa_Radif.Name = "lblTa_Radif"
        Me.lblTa_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Radif.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Radif.TabIndex = 68
        Me.lblTa_Radif.Text = "تا"
        '
        'Lblaz_Radif
        '
        Me.Lblaz_Radif.BackColor = System.Drawing.Color.Transparent
        Me.Lblaz_Radif.Enabled = False
        Me.Lblaz_Radif.Location = New System.Drawing.Point(494, 466)
        Me.Lblaz_Radif.Name = "Lblaz_Radif"
        Me.Lblaz_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lblaz_Radif.Size = New System.Drawing.Size(25, 27)
        Me.Lblaz_Radif.TabIndex = 66
        Me.Lblaz_Radif.Text = "از"
        '
        'CHB_Radif
        '
        Me.CHB_Radif.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Radif.IS_NextFocus = True
        Me.CHB_Radif.Location = New System.Drawing.Point(525, 466)
        Me.CHB_Radif.Name = "CHB_Radif"
        Me.CHB_Radif.Size = New System.Drawing.Size(118, 27)
        Me.CHB_Radif.TabIndex = 65
        Me.CHB_Radif.Text = "ردیف:"
        Me.CHB_Radif.UseVisualStyleBackColor = False
        '
        'txtRadif1
        '
        Me.txtRadif1.Enabled = False
        Me.txtRadif1.IS_NextFocus = True
        Me.txtRadif1.IS_No_Clear = False
        Me.txtRadif1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtRadif1.IS_Validate = False
        Me.txtRadif1.Location = New System.Drawing.Point(267, 461)
        Me.txtRadif1.MaxLength = 8
        Me.txtRadif1.Name = "txtRadif1"
        Me.txtRadif1.Size = New System.Drawing.Size(221, 36)
        Me.txtRadif1.TabIndex = 67
        Me.txtRadif1.Text = "0"
        Me.txtRadif1.Value = CType(0,Long)
        '
        'txtRadif2
        '
        Me.txtRadif2.Enabled = False
        Me.txtRadif2.IS_NextFocus = True
        Me.txtRadif2.IS_No_Clear = False
        Me.txtRadif2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtRadif2.IS_Validate = False
        Me.txtRadif2.Location = New System.Drawing.Point(17, 461)
        Me.txtRadif2.MaxLength = 8
        Me.txtRadif2.Name = "txtRadif2"
        Me.txtRadif2.Size = New System.Drawing.Size(221, 36)
        Me.txtRadif2.TabIndex = 69
        Me.txtRadif2.Text = "0"
        Me.txtRadif2.Value = CType(0,Long)
        '
        'lblTa_CC
        '
        Me.lblTa_CC.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_CC.Enabled = False
        Me.lblTa_CC.Location = New System.Drawing.Point(239, 423)
        Me.lblTa_CC.Name = "lblTa_CC"
        Me.lblTa_CC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_CC.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_CC.TabIndex = 63
        Me.lblTa_CC.Text = "تا"
        '
        'lblaz_CC
        '
        Me.lblaz_CC.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_CC.Enabled = False
        Me.lblaz_CC.Location = New System.Drawing.Point(494, 423)
        Me.lblaz_CC.Name = "lblaz_CC"
        Me.lblaz_CC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_CC.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_CC.TabIndex = 61
        Me.lblaz_CC.Text = "از"
        '
        'CHB_Code_CC
        '
        Me.CHB_Code_CC.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Code_CC.IS_NextFocus = True
        Me.CHB_Code_CC.Location = New System.Drawing.Point(501, 423)
        Me.CHB_Code_CC.Name = "CHB_Code_CC"
        Me.CHB_Code_CC.Size = New System.Drawing.Size(142, 27)
        Me.CHB_Code_CC.TabIndex = 60
        Me.CHB_Code_CC.Text = "کد صندوق:"
        Me.CHB_Code_CC.UseVisualStyleBackColor = False
        '
        'txtCC1
        '
        Me.txtCC1.Enabled = False
        Me.txtCC1.IS_NextFocus = True
        Me.txtCC1.IS_No_Clear = False
        Me.txtCC1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCC1.IS_Validate = False
        Me.txtCC1.Location = New System.Drawing.Point(267, 418)
        Me.txtCC1.MaxLength = 8
        Me.txtCC1.Name = "txtCC1"
        Me.txtCC1.Size = New System.Drawing.Size(221, 36)
        Me.txtCC1.TabIndex = 62
        Me.txtCC1.Text = "0"
        Me.txtCC1.Value = CType(0,Long)
        '
        'txtCC2
        '
        Me.txtCC2.Enabled = False
        Me.txtCC2.IS_NextFocus = True
        Me.txtCC2.IS_No_Clear = False
        Me.txtCC2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCC2.IS_Validate = False
        Me.txtCC2.Location = New System.Drawing.Point(17, 418)
        Me.txtCC2.MaxLength = 8
        Me.txtCC2.Name = "txtCC2"
        Me.txtCC2.Size = New System.Drawing.Size(221, 36)
        Me.txtCC2.TabIndex = 64
        Me.txtCC2.Text = "0"
        Me.txtCC2.Value = CType(0,Long)
        '
        'lblTa_SS
        '
        Me.lblTa_SS.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_SS.Enabled = False
        Me.lblTa_SS.Location = New System.Drawing.Point(239, 381)
        Me.lblTa_SS.Name = "lblTa_SS"
        Me.lblTa_SS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_SS.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_SS.TabIndex = 58
        Me.lblTa_SS.Text = "تا"
        '
        'lblaz_SS
        '
        Me.lblaz_SS.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_SS.Enabled = False
        Me.lblaz_SS.Location = New System.Drawing.Point(494, 381)
        Me.lblaz_SS.Name = "lblaz_SS"
        Me.lblaz_SS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_SS.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_SS.TabIndex = 56
        Me.lblaz_SS.Text = "از"
        '
        'CHB_Code_SS
        '
        Me.CHB_Code_SS.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Code_SS.IS_NextFocus = True
        Me.CHB_Code_SS.Location = New System.Drawing.Point(501, 381)
        Me.CHB_Code_SS.Name = "CHB_Code_SS"
        Me.CHB_Code_SS.Size = New System.Drawing.Size(142, 27)
        Me.CHB_Code_SS.TabIndex = 55
        Me.CHB_Code_SS.Text = "سریال صندوق:"
        Me.CHB_Code_SS.UseVisualStyleBackColor = False
        '
        'txtSS1
        '
        Me.txtSS1.Enabled = False
        Me.txtSS1.IS_NextFocus = True
        Me.txtSS1.IS_No_Clear = False
        Me.txtSS1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtSS1.IS_Validate = False
        Me.txtSS1.Location = New System.Drawing.Point(267, 376)
        Me.txtSS1.MaxLength = 8
        Me.txtSS1.Name = "txtSS1"
        Me.txtSS1.Size = New System.Drawing.Size(221, 36)
        Me.txtSS1.TabIndex = 57
        Me.txtSS1.Text = "0"
        Me.txtSS1.Value = CType(0,Long)
        '
        'txtSS2
        '
        Me.txtSS2.Enabled = False
        Me.txtSS2.IS_NextFocus = True
        Me.txtSS2.IS_No_Clear = False
        Me.txtSS2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtSS2.IS_Validate = False
        Me.txtSS2.Location = New System.Drawing.Point(17, 376)
        Me.txtSS2.MaxLength = 8
        Me.txtSS2.Name = "txtSS2"
        Me.txtSS2.Size = New System.Drawing.Size(221, 36)
        Me.txtSS2.TabIndex = 59
        Me.txtSS2.Text = "0"
        Me.txtSS2.Value = CType(0,Long)
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Matn.IS_Validate = True
        Me.txt_Matn.Location = New System.Drawing.Point(17, 329)
        Me.txt_Matn.MaxLength = 15
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(514, 36)
        Me.txt_Matn.TabIndex = 18
        Me.txt_Matn.Value = ""
        '
        'CHB_Matn
        '
        Me.CHB_Matn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(531, 334)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Matn.TabIndex = 17
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'Z_List_BGN
        '
        Me.Z_List_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_BGN.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_BGN.Caption = "عنوان:"
        Me.Z_List_BGN.Enabled = False
        Me.Z_List_BGN.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_BGN.IS_NextFocus = True
        Me.Z_List_BGN.Location = New System.Drawing.Point(17, 277)
        Me.Z_List_BGN.Name = "Z_List_BGN"
        Me.Z_List_BGN.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_BGN
        Me.Z_List_BGN.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_BGN.SQL_Filter = Nothing
        Me.Z_List_BGN.TabIndex = 16
        '
        'CHB_BGN
        '
        Me.CHB_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_BGN.BackColor = System.Drawing.Color.Transparent
        Me.CHB_BGN.IS_NextFocus = True
        Me.CHB_BGN.Location = New System.Drawing.Point(531, 282)
        Me.CHB_BGN.Name = "CHB_BGN"
        Me.CHB_BGN.Size = New System.Drawing.Size(112, 27)
        Me.CHB_BGN.TabIndex = 15
        Me.CHB_BGN.Text = "علت بایگانی:"
        Me.CHB_BGN.UseVisualStyleBackColor = False
        '
        'lblta_D2
        '
        Me.lblta_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D2.Enabled = False
        Me.lblta_D2.Location = New System.Drawing.Point(243, 225)
        Me.lblta_D2.Name = "lblta_D2"
        Me.lblta_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D2.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D2.TabIndex = 44
        Me.lblta_D2.Text = "تا"
        '
        'CHB_D2
        '
        Me.CHB_D2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D2.IS_NextFocus = True
        Me.CHB_D2.Location = New System.Drawing.Point(531, 225)
        Me.CHB_D2.Name = "CHB_D2"
        Me.CHB_D2.Size = New System.Drawing.Size(112, 27)
        Me.CHB_D2.TabIndex = 12
        Me.CHB_D2.Text = "تاریخ بایگانی:"
        Me.CHB_D2.UseVisualStyleBackColor = False
        '
        'Z_Date_Az_D2
        '
        Me.Z_Date_Az_D2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D2.Enabled = False
        Me.Z_Date_Az_D2.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Date_Az_D2.IS_NextFocus = True
        Me.Z_Date_Az_D2.Location = New System.Drawing.Point(267, 220)
        Me.Z_Date_Az_D2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D2.Name = "Z_Date_Az_D2"
        Me.Z_Date_Az_D2.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Az_D2.TabIndex = 13
        Me.Z_Date_Az_D2.Value = "1387/01/01"
        Me.Z_Date_Az_D2.Z_IS_No_Roz = False
        Me.Z_Date_Az_D2.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D2
        '
        Me.Z_Date_Ta_D2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D2.Enabled = False
        Me.Z_Date_Ta_D2.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Date_Ta_D2.IS_NextFocus = True
        Me.Z_Date_Ta_D2.Location = New System.Drawing.Point(17, 220)
        Me.Z_Date_Ta_D2.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D2.Name = "Z_Date_Ta_D2"
        Me.Z_Date_Ta_D2.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Ta_D2.TabIndex = 14
        Me.Z_Date_Ta_D2.Value = "1387/01/01"
        Me.Z_Date_Ta_D2.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D2.z_IS_No_Sale = True
        '
        'lblaz_D2
        '
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(499, 225)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D2.TabIndex = 42
        Me.lblaz_D2.Text = "از"
        '
        'Z_Select_Tree_ADD
        '
        Me.Z_Select_Tree_ADD.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select_Tree_ADD.Caption = "آدرس"
        Me.Z_Select_Tree_ADD.Enabled = False
        Me.Z_Select_Tree_ADD.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold)
        Me.Z_Select_Tree_ADD.Location = New System.Drawing.Point(17, 68)
        Me.Z_Select_Tree_ADD.Name = "Z_Select_Tree_ADD"
        Me.Z_Select_Tree_ADD.Size = New System.Drawing.Size(514, 36)
        Me.Z_Select_Tree_ADD.SQL_String = ""
        Me.Z_Select_Tree_ADD.TabIndex = 5
        '
        'Z_Hesab_K2
        '
        Me.Z_Hesab_K2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab_K2.Caption = ""
        Me.Z_Hesab_K2.Enabled = False
        Me.Z_Hesab_K2.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Hesab_K2.ID = "0"
        Me.Z_Hesab_K2.IS_NextFocus = True
        Me.Z_Hesab_K2.IS_Shobe_Filter = False
        Me.Z_Hesab_K2.IS_Sub_Data = False
        Me.Z_Hesab_K2.Kala_NoeCode = 0
        Me.Z_Hesab_K2.Location = New System.Drawing.Point(17, 116)
        Me.Z_Hesab_K2.Name = "Z_Hesab_K2"
        Me.Z_Hesab_K2.Name_Code = "Code_HS"
        Me.Z_Hesab_K2.Name_Name = "Name_HS"
        Me.Z_Hesab_K2.Name_Table = "S_Hesab"
        Me.Z_Hesab_K2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab_K2.NoeCode = 0
        Me.Z_Hesab_K2.Size = New System.Drawing.Size(221, 36)
        Me.Z_Hesab_K2.SQL = "AND Noe_HS = 1"
        Me.Z_Hesab_K2.SQL_Shobe = Nothing
        Me.Z_Hesab_K2.TabIndex = 8
        Me.Z_Hesab_K2.Value = CType(0,Long)
        '
        'CHB_ADD
        '
        Me.CHB_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_ADD.BackColor = System.Drawing.Color.Transparent
        Me.CHB_ADD.IS_NextFocus = True
        Me.CHB_ADD.Location = New System.Drawing.Point(531, 73)
        Me.CHB_ADD.Name = "CHB_ADD"
        Me.CHB_ADD.Size = New System.Drawing.Size(112, 27)
        Me.CHB_ADD.TabIndex = 4
        Me.CHB_ADD.Text = "آدرس:"
        Me.CHB_ADD.UseVisualStyleBackColor = False
        '
        'Z_List_Jazb
        '
        Me.Z_List_Jazb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_Jazb.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Jazb.Caption = "جذب کننده:"
        Me.Z_List_Jazb.Enabled = False
        Me.Z_List_Jazb.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_Jazb.IS_NextFocus = True
        Me.Z_List_Jazb.Location = New System.Drawing.Point(17, 20)
        Me.Z_List_Jazb.Name = "Z_List_Jazb"
        Me.Z_List_Jazb.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Sandogh_Jazb
        Me.Z_List_Jazb.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Jazb.SQL_Filter = Nothing
        Me.Z_List_Jazb.TabIndex = 3
        '
        'lblTa_Hesab
        '
        Me.lblTa_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Hesab.Enabled = False
        Me.lblTa_Hesab.Location = New System.Drawing.Point(244, 121)
        Me.lblTa_Hesab.Name = "lblTa_Hesab"
        Me.lblTa_Hesab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Hesab.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Hesab.TabIndex = 38
        Me.lblTa_Hesab.Text = "تا"
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(267, 167)
        Me.Z_Date_Az_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Az_D1.TabIndex = 10
        Me.Z_Date_Az_D1.Value = "1387/01/01"
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(17, 167)
        Me.Z_Date_Ta_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(221, 36)
        Me.Z_Date_Ta_D1.TabIndex = 11
        Me.Z_Date_Ta_D1.Value = "1387/01/01"
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'Z_Hesab_K1
        '
        Me.Z_Hesab_K1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab_K1.Caption = ""
        Me.Z_Hesab_K1.Enabled = False
        Me.Z_Hesab_K1.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Hesab_K1.ID = "0"
        Me.Z_Hesab_K1.IS_NextFocus = True
        Me.Z_Hesab_K1.IS_Shobe_Filter = False
        Me.Z_Hesab_K1.IS_Sub_Data = False
        Me.Z_Hesab_K1.Kala_NoeCode = 0
        Me.Z_Hesab_K1.Location = New System.Drawing.Point(267, 116)
        Me.Z_Hesab_K1.Name = "Z_Hesab_K1"
        Me.Z_Hesab_K1.Name_Code = "Code_HS"
        Me.Z_Hesab_K1.Name_Name = "Name_HS"
        Me.Z_Hesab_K1.Name_Table = "S_Hesab"
        Me.Z_Hesab_K1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab_K1.NoeCode = 0
        Me.Z_Hesab_K1.Size = New System.Drawing.Size(221, 36)
        Me.Z_Hesab_K1.SQL = "AND Noe_HS = 1"
        Me.Z_Hesab_K1.SQL_Shobe = Nothing
        Me.Z_Hesab_K1.TabIndex = 7
        Me.Z_Hesab_K1.Value = CType(0,Long)
        '
        'CHB_Jazb
        '
        Me.CHB_Jazb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Jazb.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jazb.IS_NextFocus = True
        Me.CHB_Jazb.Location = New System.Drawing.Point(531, 25)
        Me.CHB_Jazb.Name = "CHB_Jazb"
        Me.CHB_Jazb.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Jazb.TabIndex = 2
        Me.CHB_Jazb.Text = "جذب کننده:"
        Me.CHB_Jazb.UseVisualStyleBackColor = False
        '
        'lblaz_Hesab
        '
        Me.lblaz_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Hesab.Enabled = False
        Me.lblaz_Hesab.Location = New System.Drawing.Point(500, 121)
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
        Me.CHB_Hesab.Location = New System.Drawing.Point(531, 121)
        Me.CHB_Hesab.Name = "CHB_Hesab"
        Me.CHB_Hesab.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Hesab.TabIndex = 6
        Me.CHB_Hesab.Text = "درآمد:"
        Me.CHB_Hesab.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(662, 516)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(8, 9)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Sandogh"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(646, 455)
        Me.Z_Costume1.TabIndex = 2
        Me.Z_Costume1.xCls_Custome = CLs_Custome1
        '
        'Z_Khayerin
        '
        Me.Z_Khayerin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_Khayerin.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayerin.Caption = ""
        Me.Z_Khayerin.Enabled = False
        Me.Z_Khayerin.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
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
        Me.Z_Khayerin.Value = CType(0,Long)
        '
        'Z_List_Tahsilat
        '
        Me.Z_List_Tahsilat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_List_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Tahsilat.Caption = "تحصیلات:"
        Me.Z_List_Tahsilat.Enabled = False
        Me.Z_List_Tahsilat.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_List_Tahsilat.IS_NextFocus = True
        Me.Z_List_Tahsilat.Location = New System.Drawing.Point(15, 206)
        Me.Z_List_Tahsilat.Name = "Z_List_Tahsilat"
        Me.Z_List_Tahsilat.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Sandogh_Jazb
        Me.Z_List_Tahsilat.Size = New System.Drawing.Size(514, 36)
        Me.Z_List_Tahsilat.SQL_Filter = Nothing
        Me.Z_List_Tahsilat.TabIndex = 9
        '
        'Z_Groh2
        '
        Me.Z_Groh2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_Groh2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Groh2.Caption = "آدرس:"
        Me.Z_Groh2.Caption_Visible = False
        Me.Z_Groh2.Enabled = False
        Me.Z_Groh2.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Groh2.Get_Funtcion = "Get_ADD(@,'',0,0)"
        Me.Z_Groh2.ID = ""
        Me.Z_Groh2.IS_NextFocus = True
        Me.Z_Groh2.Location = New System.Drawing.Point(15, 298)
        Me.Z_Groh2.Name = "Z_Groh2"
        Me.Z_Groh2.Noe_List = 0
        Me.Z_Groh2.Size = New System.Drawing.Size(514, 36)
        Me.Z_Groh2.TabIndex = 15
        Me.Z_Groh2.Value = ""
        Me.Z_Groh2.zCode_C_GH = "Code_ST_GH"
        Me.Z_Groh2.zName_Table = "ST_ADD"
        '
        'CHB_Jop
        '
        Me.CHB_Jop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Jop.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jop.IS_NextFocus = True
        Me.CHB_Jop.Location = New System.Drawing.Point(526, 252)
        Me.CHB_Jop.Name = "CHB_Jop"
        Me.CHB_Jop.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Jop.TabIndex = 10
        Me.CHB_Jop.Text = "نوع صندوق:"
        Me.CHB_Jop.UseVisualStyleBackColor = False
        '
        'CHB_Moaref
        '
        Me.CHB_Moaref.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Moaref.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Moaref.IS_NextFocus = True
        Me.CHB_Moaref.Location = New System.Drawing.Point(521, 162)
        Me.CHB_Moaref.Name = "CHB_Moaref"
        Me.CHB_Moaref.Size = New System.Drawing.Size(117, 27)
        Me.CHB_Moaref.TabIndex = 6
        Me.CHB_Moaref.Text = "محل صندوق:"
        Me.CHB_Moaref.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Z_Shobe)
        Me.TabPage4.Controls.Add(Me.CHB_Shobe)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(662, 516)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "سایر"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Z_Shobe
        '
        Me.Z_Shobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Z_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Shobe.Caption = ""
        Me.Z_Shobe.Enabled = False
        Me.Z_Shobe.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Z_Shobe.ID = "0"
        Me.Z_Shobe.IS_NextFocus = True
        Me.Z_Shobe.IS_Shobe_Filter = True
        Me.Z_Shobe.IS_Sub_Data = False
        Me.Z_Shobe.Kala_NoeCode = 0
        Me.Z_Shobe.Location = New System.Drawing.Point(19, 23)
        Me.Z_Shobe.Name = "Z_Shobe"
        Me.Z_Shobe.Name_Code = "Code_Shobe"
        Me.Z_Shobe.Name_Name = "Name_Shobe"
        Me.Z_Shobe.Name_Table = "S_Shobe"
        Me.Z_Shobe.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe
        Me.Z_Shobe.NoeCode = 0
        Me.Z_Shobe.Size = New System.Drawing.Size(514, 36)
        Me.Z_Shobe.SQL = Nothing
        Me.Z_Shobe.SQL_Shobe = Nothing
        Me.Z_Shobe.TabIndex = 19
        Me.Z_Shobe.Value = CType(0,Long)
        '
        'CHB_Shobe
        '
        Me.CHB_Shobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CHB_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe.IS_NextFocus = True
        Me.CHB_Shobe.Location = New System.Drawing.Point(530, 28)
        Me.CHB_Shobe.Name = "CHB_Shobe"
        Me.CHB_Shobe.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Shobe.TabIndex = 18
        Me.CHB_Shobe.Text = "شعبه:"
        Me.CHB_Shobe.UseVisualStyleBackColor = False
        '
        'Frm_G_Sandogh
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(686, 639)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_Sandogh"
        Me.Text = "گزارش صندوقها"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Khayerin As ESH.Tools.Checkbox
    Friend WithEvents CHB_Onvan As ESH.Tools.Checkbox
    Friend WithEvents CHB_Masir As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents CmdReport_Komak As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents Z_Date_Az_D1 As Renbeno.Z_Date
    Friend WithEvents Z_Date_Ta_D1 As Renbeno.Z_Date
    Friend WithEvents Z_Sandogh As Renbeno.Z_SH
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D1 As System.Windows.Forms.Label
    Friend WithEvents lblta_D1 As System.Windows.Forms.Label
    Friend WithEvents CMB_BGN As ESH.Tools.ComboBox
    Friend WithEvents CHB_C_BGN As ESH.Tools.Checkbox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CHB_ADD As ESH.Tools.Checkbox
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents CHB_Jazb As ESH.Tools.Checkbox
    Friend WithEvents CHB_Mohal As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Onvan As Renbeno.Z_Select_Report
    Friend WithEvents CMB_Modat_K As Renbeno.Z_Modat
    Friend WithEvents Z_List_Masir As Renbeno.Z_Select_Report
    Friend WithEvents Z_List_Noe As Renbeno.Z_Select_Report
    Friend WithEvents Z_List_Jazb As Renbeno.Z_Select_Report
    Friend WithEvents Z_List_Mohal As Renbeno.Z_Select_Report
    Friend WithEvents Z_Hesab_K1 As Renbeno.Z_SH
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents CHB_C_Shive As ESH.Tools.Checkbox
    Friend WithEvents Z_Hesab_K2 As Renbeno.Z_SH
    Friend WithEvents lblTa_Hesab As System.Windows.Forms.Label
    Friend WithEvents lblaz_Hesab As System.Windows.Forms.Label
    Friend WithEvents CHB_Hesab As ESH.Tools.Checkbox
    Friend WithEvents Z_Khayerin As Renbeno.Z_SH
    Friend WithEvents Z_List_Tahsilat As Renbeno.Z_Select_Report
    Friend WithEvents Z_Groh2 As ESH.Tools.Z_Groh
    Friend WithEvents CHB_Jop As ESH.Tools.Checkbox
    Friend WithEvents CHB_Moaref As ESH.Tools.Checkbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_List_Shive As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Shive As ESH.Tools.Checkbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmd_Filter As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFilter As ESH.Tools.Textbox
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents Z_Select_Tree_ADD As ESH.Tools.Z_Select_Report_Tree
    Friend WithEvents lblta_D2 As System.Windows.Forms.Label
    Friend WithEvents CHB_D2 As ESH.Tools.Checkbox
    Friend WithEvents Z_Date_Az_D2 As Renbeno.Z_Date
    Friend WithEvents Z_Date_Ta_D2 As Renbeno.Z_Date
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents Z_List_BGN As Renbeno.Z_Select_Report
    Friend WithEvents CHB_BGN As ESH.Tools.Checkbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents lblTa_SS As System.Windows.Forms.Label
    Friend WithEvents lblaz_SS As System.Windows.Forms.Label
    Friend WithEvents CHB_Code_SS As ESH.Tools.Checkbox
    Friend WithEvents txtSS1 As ESH.Tools.Textbox
    Friend WithEvents txtSS2 As ESH.Tools.Textbox
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents cmdReport_Not As System.Windows.Forms.Button
    Friend WithEvents lblTa_CC As System.Windows.Forms.Label
    Friend WithEvents lblaz_CC As System.Windows.Forms.Label
    Friend WithEvents CHB_Code_CC As ESH.Tools.Checkbox
    Friend WithEvents txtCC1 As ESH.Tools.Textbox
    Friend WithEvents txtCC2 As ESH.Tools.Textbox
    Friend WithEvents cmdReport_Tamas As System.Windows.Forms.Button
    Friend WithEvents lblTa_Radif As System.Windows.Forms.Label
    Friend WithEvents Lblaz_Radif As System.Windows.Forms.Label
    Friend WithEvents CHB_Radif As ESH.Tools.Checkbox
    Friend WithEvents txtRadif1 As ESH.Tools.Textbox
    Friend WithEvents txtRadif2 As ESH.Tools.Textbox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Shobe As Renbeno.Z_SH
    Friend WithEvents CHB_Shobe As ESH.Tools.Checkbox
End Class
