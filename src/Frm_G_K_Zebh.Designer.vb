<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_K_Zebh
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
        Dim Cls_Custome1 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CHB_Contact = New ESH.Tools.Checkbox()
        Me.CHB_Date = New ESH.Tools.Checkbox()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.lblAz3 = New System.Windows.Forms.Label()
        Me.lblTa3 = New System.Windows.Forms.Label()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.lblTa_KH = New System.Windows.Forms.Label()
        Me.CHB_Mojavez = New ESH.Tools.Checkbox()
        Me.lblAz_KH = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.txtCode1 = New ESH.Tools.Textbox()
        Me.txtCode2 = New ESH.Tools.Textbox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtNum1 = New ESH.Tools.Textbox()
        Me.lblaz_NUM = New System.Windows.Forms.Label()
        Me.txtNum2 = New ESH.Tools.Textbox()
        Me.lblTa_Num = New System.Windows.Forms.Label()
        Me.CHB_NUM = New ESH.Tools.Checkbox()
        Me.Z_List_Mohal = New Renbeno.Z_Select_Report()
        Me.CHB_Mohal = New ESH.Tools.Checkbox()
        Me.Z_Hesab2 = New Renbeno.Z_SH()
        Me.Z_Hesab1 = New Renbeno.Z_SH()
        Me.Z_List_Shive = New Renbeno.Z_Select_Report()
        Me.CHB_Shive = New ESH.Tools.Checkbox()
        Me.Z_List_Noe = New Renbeno.Z_Select_Report()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.CHB_Fish = New ESH.Tools.Checkbox()
        Me.lblaz_Fish = New System.Windows.Forms.Label()
        Me.lblTa_Fish = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_D_Vazn1 = New ESH.Tools.Textbox()
        Me.lblaz_D_Vazn = New System.Windows.Forms.Label()
        Me.txt_D_Vazn2 = New ESH.Tools.Textbox()
        Me.lblTa_D_Vazn = New System.Windows.Forms.Label()
        Me.CHB_D_Vazn = New ESH.Tools.Checkbox()
        Me.CHB_Shaghe = New ESH.Tools.Checkbox()
        Me.CHB_Ran = New ESH.Tools.Checkbox()
        Me.CHB_Kale = New ESH.Tools.Checkbox()
        Me.CHB_Jigar = New ESH.Tools.Checkbox()
        Me.txt_ADD = New ESH.Tools.Textbox()
        Me.CHB_Pelak = New ESH.Tools.Checkbox()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.CHB_ADD = New ESH.Tools.Checkbox()
        Me.txt_Pelak = New ESH.Tools.Textbox()
        Me.txt_Ehda = New ESH.Tools.Textbox()
        Me.CHB_Sefaresh = New ESH.Tools.Checkbox()
        Me.CHB_Niat = New ESH.Tools.Checkbox()
        Me.txt_Niat = New ESH.Tools.Textbox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CHB_Z_Pelak = New ESH.Tools.Checkbox()
        Me.txt_Z_Matn = New ESH.Tools.Textbox()
        Me.CHB_Z_Matn = New ESH.Tools.Checkbox()
        Me.txt_Z_Pelak = New ESH.Tools.Textbox()
        Me.txt_Z_Num1 = New ESH.Tools.Textbox()
        Me.lblaz_Z_Num = New System.Windows.Forms.Label()
        Me.txt_Z_Num2 = New ESH.Tools.Textbox()
        Me.lblTa_Z_NUM = New System.Windows.Forms.Label()
        Me.CHB_Z_Num = New ESH.Tools.Checkbox()
        Me.Z_List_Ghasab = New Renbeno.Z_Select_Report()
        Me.CHB_GHasab = New ESH.Tools.Checkbox()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.Z_Date4 = New Renbeno.Z_Date()
        Me.lblTa_D2 = New System.Windows.Forms.Label()
        Me.lblaz_D2 = New System.Windows.Forms.Label()
        Me.CHB_Date2 = New ESH.Tools.Checkbox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.CHB_T_Tahvil = New ESH.Tools.Checkbox()
        Me.txt_T_Matn = New ESH.Tools.Textbox()
        Me.CHB_T_Matn = New ESH.Tools.Checkbox()
        Me.txt_T_Tahvil = New ESH.Tools.Textbox()
        Me.Z_Date6 = New Renbeno.Z_Date()
        Me.lblaz_D3 = New System.Windows.Forms.Label()
        Me.lblTa_D3 = New System.Windows.Forms.Label()
        Me.Z_Date5 = New Renbeno.Z_Date()
        Me.CHB_Date3 = New ESH.Tools.Checkbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(515, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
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
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 4
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'cmdEmail
        '
        Me.cmdEmail.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEmail.Location = New System.Drawing.Point(225, 24)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(90, 35)
        Me.cmdEmail.TabIndex = 2
        Me.cmdEmail.Text = "Email"
        Me.ToltHelp.SetToolTip(Me.cmdEmail, "(Ctrl + E)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال ايميل")
        Me.cmdEmail.UseVisualStyleBackColor = False
        Me.cmdEmail.Visible = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(129, 24)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(90, 35)
        Me.cmdSMS.TabIndex = 3
        Me.cmdSMS.Text = "SMS"
        Me.ToltHelp.SetToolTip(Me.cmdSMS, "(Ctrl + M)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال پيامك")
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart.Location = New System.Drawing.Point(385, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.cmdEmail)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 485)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(596, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'CHB_Contact
        '
        Me.CHB_Contact.AutoSize = True
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(504, 28)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(70, 33)
        Me.CHB_Contact.TabIndex = 0
        Me.CHB_Contact.Text = "رسید:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(478, 132)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(96, 33)
        Me.CHB_Date.TabIndex = 6
        Me.CHB_Date.Text = "تاریخ ثبت:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(383, 30)
        Me.lblAz1.Name = "lblAz1"
        Me.lblAz1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz1.Size = New System.Drawing.Size(23, 29)
        Me.lblAz1.TabIndex = 1
        Me.lblAz1.Text = "از"
        '
        'lblAz3
        '
        Me.lblAz3.AutoSize = True
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(383, 134)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz3.Size = New System.Drawing.Size(23, 29)
        Me.lblAz3.TabIndex = 11
        Me.lblAz3.Text = "از"
        '
        'lblTa3
        '
        Me.lblTa3.AutoSize = True
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(186, 134)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa3.TabIndex = 13
        Me.lblTa3.Text = "تا"
        '
        'lblTa1
        '
        Me.lblTa1.AutoSize = True
        Me.lblTa1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa1.Enabled = False
        Me.lblTa1.Location = New System.Drawing.Point(186, 30)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
        '
        'lblTa_KH
        '
        Me.lblTa_KH.AutoSize = True
        Me.lblTa_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_KH.Enabled = False
        Me.lblTa_KH.Location = New System.Drawing.Point(186, 82)
        Me.lblTa_KH.Name = "lblTa_KH"
        Me.lblTa_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_KH.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_KH.TabIndex = 8
        Me.lblTa_KH.Text = "تا"
        '
        'CHB_Mojavez
        '
        Me.CHB_Mojavez.AutoSize = True
        Me.CHB_Mojavez.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mojavez.IS_NextFocus = True
        Me.CHB_Mojavez.Location = New System.Drawing.Point(513, 80)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Mojavez.TabIndex = 3
        Me.CHB_Mojavez.Text = "مبلغ:"
        Me.CHB_Mojavez.UseVisualStyleBackColor = False
        '
        'lblAz_KH
        '
        Me.lblAz_KH.AutoSize = True
        Me.lblAz_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_KH.Enabled = False
        Me.lblAz_KH.Location = New System.Drawing.Point(383, 82)
        Me.lblAz_KH.Name = "lblAz_KH"
        Me.lblAz_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_KH.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_KH.TabIndex = 6
        Me.lblAz_KH.Text = "از"
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(12, 130)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 8
        Me.Z_Date2.Value = "1387/01/01"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(214, 130)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 7
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(214, 78)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_1.TabIndex = 4
        Me.Z_Price_1.text = "0"
        Me.Z_Price_1.Value = 0.0R
        Me.Z_Price_1.z_Price = 0.0R
        Me.Z_Price_1.z_RedOnly = False
        '
        'Z_Price_2
        '
        Me.Z_Price_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_2.Enabled = False
        Me.Z_Price_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_2.IS_Focus_Format = True
        Me.Z_Price_2.IS_NextFocus = True
        Me.Z_Price_2.Location = New System.Drawing.Point(12, 78)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_2.TabIndex = 5
        Me.Z_Price_2.text = "0"
        Me.Z_Price_2.Value = 0.0R
        Me.Z_Price_2.z_Price = 0.0R
        Me.Z_Price_2.z_RedOnly = False
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(214, 26)
        Me.txtCode1.MaxLength = 6
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(167, 36)
        Me.txtCode1.TabIndex = 1
        Me.txtCode1.Text = "0"
        Me.txtCode1.Value = CType(0, Long)
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(12, 26)
        Me.txtCode2.MaxLength = 6
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(167, 36)
        Me.txtCode2.TabIndex = 2
        Me.txtCode2.Text = "0"
        Me.txtCode2.Value = CType(0, Long)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(9, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 476)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtNum1)
        Me.TabPage1.Controls.Add(Me.lblaz_NUM)
        Me.TabPage1.Controls.Add(Me.txtNum2)
        Me.TabPage1.Controls.Add(Me.lblTa_Num)
        Me.TabPage1.Controls.Add(Me.CHB_NUM)
        Me.TabPage1.Controls.Add(Me.Z_List_Mohal)
        Me.TabPage1.Controls.Add(Me.CHB_Mohal)
        Me.TabPage1.Controls.Add(Me.Z_Hesab2)
        Me.TabPage1.Controls.Add(Me.Z_Hesab1)
        Me.TabPage1.Controls.Add(Me.Z_List_Shive)
        Me.TabPage1.Controls.Add(Me.CHB_Shive)
        Me.TabPage1.Controls.Add(Me.Z_List_Noe)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.CHB_Noe)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.CHB_Date)
        Me.TabPage1.Controls.Add(Me.lblAz3)
        Me.TabPage1.Controls.Add(Me.lblTa3)
        Me.TabPage1.Controls.Add(Me.lblAz_KH)
        Me.TabPage1.Controls.Add(Me.CHB_Mojavez)
        Me.TabPage1.Controls.Add(Me.lblTa_KH)
        Me.TabPage1.Controls.Add(Me.CHB_Fish)
        Me.TabPage1.Controls.Add(Me.txtCode1)
        Me.TabPage1.Controls.Add(Me.lblAz1)
        Me.TabPage1.Controls.Add(Me.lblaz_Fish)
        Me.TabPage1.Controls.Add(Me.Z_Price_1)
        Me.TabPage1.Controls.Add(Me.Z_Price_2)
        Me.TabPage1.Controls.Add(Me.lblTa_Fish)
        Me.TabPage1.Controls.Add(Me.txtCode2)
        Me.TabPage1.Controls.Add(Me.lblTa1)
        Me.TabPage1.Controls.Add(Me.CHB_Contact)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 434)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtNum1
        '
        Me.txtNum1.Enabled = False
        Me.txtNum1.IS_NextFocus = True
        Me.txtNum1.IS_No_Clear = False
        Me.txtNum1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtNum1.IS_Validate = True
        Me.txtNum1.Location = New System.Drawing.Point(214, 234)
        Me.txtNum1.MaxLength = 6
        Me.txtNum1.Name = "txtNum1"
        Me.txtNum1.Size = New System.Drawing.Size(167, 36)
        Me.txtNum1.TabIndex = 33
        Me.txtNum1.Text = "0"
        Me.txtNum1.Value = CType(0, Long)
        '
        'lblaz_NUM
        '
        Me.lblaz_NUM.AutoSize = True
        Me.lblaz_NUM.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_NUM.Enabled = False
        Me.lblaz_NUM.Location = New System.Drawing.Point(383, 238)
        Me.lblaz_NUM.Name = "lblaz_NUM"
        Me.lblaz_NUM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_NUM.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_NUM.TabIndex = 34
        Me.lblaz_NUM.Text = "از"
        '
        'txtNum2
        '
        Me.txtNum2.Enabled = False
        Me.txtNum2.IS_NextFocus = True
        Me.txtNum2.IS_No_Clear = False
        Me.txtNum2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtNum2.IS_Validate = True
        Me.txtNum2.Location = New System.Drawing.Point(12, 234)
        Me.txtNum2.MaxLength = 6
        Me.txtNum2.Name = "txtNum2"
        Me.txtNum2.Size = New System.Drawing.Size(167, 36)
        Me.txtNum2.TabIndex = 35
        Me.txtNum2.Text = "0"
        Me.txtNum2.Value = CType(0, Long)
        '
        'lblTa_Num
        '
        Me.lblTa_Num.AutoSize = True
        Me.lblTa_Num.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Num.Enabled = False
        Me.lblTa_Num.Location = New System.Drawing.Point(186, 238)
        Me.lblTa_Num.Name = "lblTa_Num"
        Me.lblTa_Num.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Num.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Num.TabIndex = 36
        Me.lblTa_Num.Text = "تا"
        '
        'CHB_NUM
        '
        Me.CHB_NUM.AutoSize = True
        Me.CHB_NUM.BackColor = System.Drawing.Color.Transparent
        Me.CHB_NUM.IS_NextFocus = True
        Me.CHB_NUM.Location = New System.Drawing.Point(504, 236)
        Me.CHB_NUM.Name = "CHB_NUM"
        Me.CHB_NUM.Size = New System.Drawing.Size(70, 33)
        Me.CHB_NUM.TabIndex = 32
        Me.CHB_NUM.Text = "تعداد:"
        Me.CHB_NUM.UseVisualStyleBackColor = False
        '
        'Z_List_Mohal
        '
        Me.Z_List_Mohal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Mohal.Caption = "نوع سفارش:"
        Me.Z_List_Mohal.Enabled = False
        Me.Z_List_Mohal.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Mohal.IS_NextFocus = True
        Me.Z_List_Mohal.Location = New System.Drawing.Point(12, 337)
        Me.Z_List_Mohal.Name = "Z_List_Mohal"
        Me.Z_List_Mohal.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Zebh_Mohal
        Me.Z_List_Mohal.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Mohal.SQL_Filter = Nothing
        Me.Z_List_Mohal.TabIndex = 17
        '
        'CHB_Mohal
        '
        Me.CHB_Mohal.AutoSize = True
        Me.CHB_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mohal.IS_NextFocus = True
        Me.CHB_Mohal.Location = New System.Drawing.Point(483, 339)
        Me.CHB_Mohal.Name = "CHB_Mohal"
        Me.CHB_Mohal.Size = New System.Drawing.Size(91, 33)
        Me.CHB_Mohal.TabIndex = 16
        Me.CHB_Mohal.Text = "محل ذبح:"
        Me.CHB_Mohal.UseVisualStyleBackColor = False
        '
        'Z_Hesab2
        '
        Me.Z_Hesab2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab2.Caption = ""
        Me.Z_Hesab2.Enabled = False
        Me.Z_Hesab2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab2.ID = "0"
        Me.Z_Hesab2.IS_NextFocus = True
        Me.Z_Hesab2.IS_Shobe_Filter = False
        Me.Z_Hesab2.IS_Sub_Data = False
        Me.Z_Hesab2.Kala_NoeCode = 0
        Me.Z_Hesab2.Location = New System.Drawing.Point(12, 182)
        Me.Z_Hesab2.Name = "Z_Hesab2"
        Me.Z_Hesab2.Name_Code = "Code_HS"
        Me.Z_Hesab2.Name_Name = "Name_HS"
        Me.Z_Hesab2.Name_Table = "S_Hesab"
        Me.Z_Hesab2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = CType(0, Byte)
        Me.Z_Hesab2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab2.SQL = "AND Noe_HS =1"
        Me.Z_Hesab2.SQL_Shobe = Nothing
        Me.Z_Hesab2.TabIndex = 11
        Me.Z_Hesab2.Value = CType(0, Long)
        '
        'Z_Hesab1
        '
        Me.Z_Hesab1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab1.Caption = ""
        Me.Z_Hesab1.Enabled = False
        Me.Z_Hesab1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab1.ID = "0"
        Me.Z_Hesab1.IS_NextFocus = True
        Me.Z_Hesab1.IS_Shobe_Filter = False
        Me.Z_Hesab1.IS_Sub_Data = False
        Me.Z_Hesab1.Kala_NoeCode = 0
        Me.Z_Hesab1.Location = New System.Drawing.Point(214, 182)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = CType(0, Byte)
        Me.Z_Hesab1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab1.SQL = "AND Noe_HS =1"
        Me.Z_Hesab1.SQL_Shobe = Nothing
        Me.Z_Hesab1.TabIndex = 10
        Me.Z_Hesab1.Value = CType(0, Long)
        '
        'Z_List_Shive
        '
        Me.Z_List_Shive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Shive.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Shive.Caption = "شیوه پرداخت:"
        Me.Z_List_Shive.Enabled = False
        Me.Z_List_Shive.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Shive.IS_NextFocus = True
        Me.Z_List_Shive.Location = New System.Drawing.Point(12, 388)
        Me.Z_List_Shive.Name = "Z_List_Shive"
        Me.Z_List_Shive.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Shive
        Me.Z_List_Shive.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Shive.SQL_Filter = Nothing
        Me.Z_List_Shive.TabIndex = 19
        '
        'CHB_Shive
        '
        Me.CHB_Shive.AutoSize = True
        Me.CHB_Shive.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shive.IS_NextFocus = True
        Me.CHB_Shive.Location = New System.Drawing.Point(452, 390)
        Me.CHB_Shive.Name = "CHB_Shive"
        Me.CHB_Shive.Size = New System.Drawing.Size(122, 33)
        Me.CHB_Shive.TabIndex = 18
        Me.CHB_Shive.Text = "شیوه پرداخت:"
        Me.CHB_Shive.UseVisualStyleBackColor = False
        '
        'Z_List_Noe
        '
        Me.Z_List_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Noe.Caption = "نوع مراسم:"
        Me.Z_List_Noe.Enabled = False
        Me.Z_List_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Noe.IS_NextFocus = True
        Me.Z_List_Noe.Location = New System.Drawing.Point(12, 284)
        Me.Z_List_Noe.Name = "Z_List_Noe"
        Me.Z_List_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Zebh_Noe
        Me.Z_List_Noe.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Noe.SQL_Filter = Nothing
        Me.Z_List_Noe.TabIndex = 15
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(491, 286)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(83, 33)
        Me.CHB_Noe.TabIndex = 14
        Me.CHB_Noe.Text = "نوع ذبح:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'CHB_Fish
        '
        Me.CHB_Fish.AutoSize = True
        Me.CHB_Fish.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Fish.IS_NextFocus = True
        Me.CHB_Fish.Location = New System.Drawing.Point(487, 184)
        Me.CHB_Fish.Name = "CHB_Fish"
        Me.CHB_Fish.Size = New System.Drawing.Size(87, 33)
        Me.CHB_Fish.TabIndex = 9
        Me.CHB_Fish.Text = "سرفصل:"
        Me.CHB_Fish.UseVisualStyleBackColor = False
        '
        'lblaz_Fish
        '
        Me.lblaz_Fish.AutoSize = True
        Me.lblaz_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Fish.Enabled = False
        Me.lblaz_Fish.Location = New System.Drawing.Point(383, 186)
        Me.lblaz_Fish.Name = "lblaz_Fish"
        Me.lblaz_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Fish.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Fish.TabIndex = 30
        Me.lblaz_Fish.Text = "از"
        '
        'lblTa_Fish
        '
        Me.lblTa_Fish.AutoSize = True
        Me.lblTa_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Fish.Enabled = False
        Me.lblTa_Fish.Location = New System.Drawing.Point(186, 186)
        Me.lblTa_Fish.Name = "lblTa_Fish"
        Me.lblTa_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Fish.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Fish.TabIndex = 31
        Me.lblTa_Fish.Text = "تا"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.txt_ADD)
        Me.TabPage3.Controls.Add(Me.CHB_Pelak)
        Me.TabPage3.Controls.Add(Me.txt_Matn)
        Me.TabPage3.Controls.Add(Me.CHB_Matn)
        Me.TabPage3.Controls.Add(Me.CHB_ADD)
        Me.TabPage3.Controls.Add(Me.txt_Pelak)
        Me.TabPage3.Controls.Add(Me.txt_Ehda)
        Me.TabPage3.Controls.Add(Me.CHB_Sefaresh)
        Me.TabPage3.Controls.Add(Me.CHB_Niat)
        Me.TabPage3.Controls.Add(Me.txt_Niat)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(586, 434)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "سایر"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_D_Vazn1)
        Me.GroupBox2.Controls.Add(Me.lblaz_D_Vazn)
        Me.GroupBox2.Controls.Add(Me.txt_D_Vazn2)
        Me.GroupBox2.Controls.Add(Me.lblTa_D_Vazn)
        Me.GroupBox2.Controls.Add(Me.CHB_D_Vazn)
        Me.GroupBox2.Controls.Add(Me.CHB_Shaghe)
        Me.GroupBox2.Controls.Add(Me.CHB_Ran)
        Me.GroupBox2.Controls.Add(Me.CHB_Kale)
        Me.GroupBox2.Controls.Add(Me.CHB_Jigar)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 288)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(552, 127)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "قطعات درخواستی"
        '
        'txt_D_Vazn1
        '
        Me.txt_D_Vazn1.Enabled = False
        Me.txt_D_Vazn1.IS_NextFocus = True
        Me.txt_D_Vazn1.IS_No_Clear = False
        Me.txt_D_Vazn1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_D_Vazn1.IS_Validate = True
        Me.txt_D_Vazn1.Location = New System.Drawing.Point(208, 78)
        Me.txt_D_Vazn1.MaxLength = 6
        Me.txt_D_Vazn1.Name = "txt_D_Vazn1"
        Me.txt_D_Vazn1.Size = New System.Drawing.Size(167, 36)
        Me.txt_D_Vazn1.TabIndex = 38
        Me.txt_D_Vazn1.Text = "0"
        Me.txt_D_Vazn1.Value = CType(0, Long)
        '
        'lblaz_D_Vazn
        '
        Me.lblaz_D_Vazn.AutoSize = True
        Me.lblaz_D_Vazn.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D_Vazn.Enabled = False
        Me.lblaz_D_Vazn.Location = New System.Drawing.Point(377, 82)
        Me.lblaz_D_Vazn.Name = "lblaz_D_Vazn"
        Me.lblaz_D_Vazn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D_Vazn.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D_Vazn.TabIndex = 39
        Me.lblaz_D_Vazn.Text = "از"
        '
        'txt_D_Vazn2
        '
        Me.txt_D_Vazn2.Enabled = False
        Me.txt_D_Vazn2.IS_NextFocus = True
        Me.txt_D_Vazn2.IS_No_Clear = False
        Me.txt_D_Vazn2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_D_Vazn2.IS_Validate = True
        Me.txt_D_Vazn2.Location = New System.Drawing.Point(6, 78)
        Me.txt_D_Vazn2.MaxLength = 6
        Me.txt_D_Vazn2.Name = "txt_D_Vazn2"
        Me.txt_D_Vazn2.Size = New System.Drawing.Size(167, 36)
        Me.txt_D_Vazn2.TabIndex = 40
        Me.txt_D_Vazn2.Text = "0"
        Me.txt_D_Vazn2.Value = CType(0, Long)
        '
        'lblTa_D_Vazn
        '
        Me.lblTa_D_Vazn.AutoSize = True
        Me.lblTa_D_Vazn.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D_Vazn.Enabled = False
        Me.lblTa_D_Vazn.Location = New System.Drawing.Point(180, 82)
        Me.lblTa_D_Vazn.Name = "lblTa_D_Vazn"
        Me.lblTa_D_Vazn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D_Vazn.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D_Vazn.TabIndex = 41
        Me.lblTa_D_Vazn.Text = "تا"
        '
        'CHB_D_Vazn
        '
        Me.CHB_D_Vazn.AutoSize = True
        Me.CHB_D_Vazn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D_Vazn.IS_NextFocus = True
        Me.CHB_D_Vazn.Location = New System.Drawing.Point(422, 78)
        Me.CHB_D_Vazn.Name = "CHB_D_Vazn"
        Me.CHB_D_Vazn.Size = New System.Drawing.Size(124, 33)
        Me.CHB_D_Vazn.TabIndex = 37
        Me.CHB_D_Vazn.Text = "گوشت به وزن:"
        Me.CHB_D_Vazn.UseVisualStyleBackColor = False
        '
        'CHB_Shaghe
        '
        Me.CHB_Shaghe.AutoSize = True
        Me.CHB_Shaghe.IS_NextFocus = True
        Me.CHB_Shaghe.Location = New System.Drawing.Point(102, 35)
        Me.CHB_Shaghe.Name = "CHB_Shaghe"
        Me.CHB_Shaghe.Size = New System.Drawing.Size(60, 33)
        Me.CHB_Shaghe.TabIndex = 3
        Me.CHB_Shaghe.Text = "شقه"
        Me.CHB_Shaghe.UseVisualStyleBackColor = False
        '
        'CHB_Ran
        '
        Me.CHB_Ran.AutoSize = True
        Me.CHB_Ran.IS_NextFocus = True
        Me.CHB_Ran.Location = New System.Drawing.Point(230, 35)
        Me.CHB_Ran.Name = "CHB_Ran"
        Me.CHB_Ran.Size = New System.Drawing.Size(53, 33)
        Me.CHB_Ran.TabIndex = 2
        Me.CHB_Ran.Text = "ران"
        Me.CHB_Ran.UseVisualStyleBackColor = False
        '
        'CHB_Kale
        '
        Me.CHB_Kale.AutoSize = True
        Me.CHB_Kale.IS_NextFocus = True
        Me.CHB_Kale.Location = New System.Drawing.Point(337, 35)
        Me.CHB_Kale.Name = "CHB_Kale"
        Me.CHB_Kale.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Kale.TabIndex = 1
        Me.CHB_Kale.Text = "کله و پاچه"
        Me.CHB_Kale.UseVisualStyleBackColor = False
        '
        'CHB_Jigar
        '
        Me.CHB_Jigar.AutoSize = True
        Me.CHB_Jigar.IS_NextFocus = True
        Me.CHB_Jigar.Location = New System.Drawing.Point(489, 35)
        Me.CHB_Jigar.Name = "CHB_Jigar"
        Me.CHB_Jigar.Size = New System.Drawing.Size(57, 33)
        Me.CHB_Jigar.TabIndex = 0
        Me.CHB_Jigar.Text = "جگر"
        Me.CHB_Jigar.UseVisualStyleBackColor = False
        '
        'txt_ADD
        '
        Me.txt_ADD.Enabled = False
        Me.txt_ADD.IS_NextFocus = True
        Me.txt_ADD.IS_No_Clear = False
        Me.txt_ADD.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_ADD.IS_Validate = False
        Me.txt_ADD.Location = New System.Drawing.Point(12, 179)
        Me.txt_ADD.MaxLength = 50
        Me.txt_ADD.Name = "txt_ADD"
        Me.txt_ADD.Size = New System.Drawing.Size(369, 36)
        Me.txt_ADD.TabIndex = 30
        Me.txt_ADD.Value = ""
        '
        'CHB_Pelak
        '
        Me.CHB_Pelak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Pelak.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Pelak.IS_NextFocus = True
        Me.CHB_Pelak.Location = New System.Drawing.Point(392, 234)
        Me.CHB_Pelak.Name = "CHB_Pelak"
        Me.CHB_Pelak.Size = New System.Drawing.Size(178, 31)
        Me.CHB_Pelak.TabIndex = 24
        Me.CHB_Pelak.Text = "شماره های پلاک ذبح:"
        Me.CHB_Pelak.UseVisualStyleBackColor = False
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Matn.IS_Validate = False
        Me.txt_Matn.Location = New System.Drawing.Point(12, 127)
        Me.txt_Matn.MaxLength = 50
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(369, 36)
        Me.txt_Matn.TabIndex = 11
        Me.txt_Matn.Value = ""
        '
        'CHB_Matn
        '
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(392, 130)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(178, 31)
        Me.CHB_Matn.TabIndex = 10
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'CHB_ADD
        '
        Me.CHB_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_ADD.BackColor = System.Drawing.Color.Transparent
        Me.CHB_ADD.IS_NextFocus = True
        Me.CHB_ADD.Location = New System.Drawing.Point(392, 182)
        Me.CHB_ADD.Name = "CHB_ADD"
        Me.CHB_ADD.Size = New System.Drawing.Size(178, 31)
        Me.CHB_ADD.TabIndex = 12
        Me.CHB_ADD.Text = "آدرس مراسم:"
        Me.CHB_ADD.UseVisualStyleBackColor = False
        '
        'txt_Pelak
        '
        Me.txt_Pelak.BackColor = System.Drawing.Color.White
        Me.txt_Pelak.Enabled = False
        Me.txt_Pelak.IS_NextFocus = True
        Me.txt_Pelak.IS_No_Clear = False
        Me.txt_Pelak.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Pelak.IS_Validate = False
        Me.txt_Pelak.Location = New System.Drawing.Point(12, 231)
        Me.txt_Pelak.MaxLength = 200
        Me.txt_Pelak.Name = "txt_Pelak"
        Me.txt_Pelak.Size = New System.Drawing.Size(369, 36)
        Me.txt_Pelak.TabIndex = 29
        Me.txt_Pelak.Value = ""
        '
        'txt_Ehda
        '
        Me.txt_Ehda.Enabled = False
        Me.txt_Ehda.IS_NextFocus = True
        Me.txt_Ehda.IS_No_Clear = False
        Me.txt_Ehda.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Ehda.IS_Validate = False
        Me.txt_Ehda.Location = New System.Drawing.Point(12, 75)
        Me.txt_Ehda.MaxLength = 50
        Me.txt_Ehda.Name = "txt_Ehda"
        Me.txt_Ehda.Size = New System.Drawing.Size(369, 36)
        Me.txt_Ehda.TabIndex = 9
        Me.txt_Ehda.Value = ""
        '
        'CHB_Sefaresh
        '
        Me.CHB_Sefaresh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sefaresh.IS_NextFocus = True
        Me.CHB_Sefaresh.Location = New System.Drawing.Point(392, 78)
        Me.CHB_Sefaresh.Name = "CHB_Sefaresh"
        Me.CHB_Sefaresh.Size = New System.Drawing.Size(178, 31)
        Me.CHB_Sefaresh.TabIndex = 8
        Me.CHB_Sefaresh.Text = "سفارش دهنده:"
        Me.CHB_Sefaresh.UseVisualStyleBackColor = False
        '
        'CHB_Niat
        '
        Me.CHB_Niat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Niat.IS_NextFocus = True
        Me.CHB_Niat.Location = New System.Drawing.Point(392, 26)
        Me.CHB_Niat.Name = "CHB_Niat"
        Me.CHB_Niat.Size = New System.Drawing.Size(178, 31)
        Me.CHB_Niat.TabIndex = 6
        Me.CHB_Niat.Text = "نیت:"
        Me.CHB_Niat.UseVisualStyleBackColor = False
        '
        'txt_Niat
        '
        Me.txt_Niat.BackColor = System.Drawing.Color.White
        Me.txt_Niat.Enabled = False
        Me.txt_Niat.IS_NextFocus = True
        Me.txt_Niat.IS_No_Clear = False
        Me.txt_Niat.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Niat.IS_Validate = False
        Me.txt_Niat.Location = New System.Drawing.Point(12, 23)
        Me.txt_Niat.MaxLength = 50
        Me.txt_Niat.Name = "txt_Niat"
        Me.txt_Niat.Size = New System.Drawing.Size(369, 36)
        Me.txt_Niat.TabIndex = 19
        Me.txt_Niat.Value = ""
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CHB_Z_Pelak)
        Me.TabPage4.Controls.Add(Me.txt_Z_Matn)
        Me.TabPage4.Controls.Add(Me.CHB_Z_Matn)
        Me.TabPage4.Controls.Add(Me.txt_Z_Pelak)
        Me.TabPage4.Controls.Add(Me.txt_Z_Num1)
        Me.TabPage4.Controls.Add(Me.lblaz_Z_Num)
        Me.TabPage4.Controls.Add(Me.txt_Z_Num2)
        Me.TabPage4.Controls.Add(Me.lblTa_Z_NUM)
        Me.TabPage4.Controls.Add(Me.CHB_Z_Num)
        Me.TabPage4.Controls.Add(Me.Z_List_Ghasab)
        Me.TabPage4.Controls.Add(Me.CHB_GHasab)
        Me.TabPage4.Controls.Add(Me.Z_Date3)
        Me.TabPage4.Controls.Add(Me.Z_Date4)
        Me.TabPage4.Controls.Add(Me.lblTa_D2)
        Me.TabPage4.Controls.Add(Me.lblaz_D2)
        Me.TabPage4.Controls.Add(Me.CHB_Date2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(586, 434)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ذبح"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CHB_Z_Pelak
        '
        Me.CHB_Z_Pelak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Z_Pelak.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Z_Pelak.IS_NextFocus = True
        Me.CHB_Z_Pelak.Location = New System.Drawing.Point(394, 249)
        Me.CHB_Z_Pelak.Name = "CHB_Z_Pelak"
        Me.CHB_Z_Pelak.Size = New System.Drawing.Size(178, 31)
        Me.CHB_Z_Pelak.TabIndex = 44
        Me.CHB_Z_Pelak.Text = "شماره های پلاک ذبح:"
        Me.CHB_Z_Pelak.UseVisualStyleBackColor = False
        '
        'txt_Z_Matn
        '
        Me.txt_Z_Matn.Enabled = False
        Me.txt_Z_Matn.IS_NextFocus = True
        Me.txt_Z_Matn.IS_No_Clear = False
        Me.txt_Z_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Z_Matn.IS_Validate = False
        Me.txt_Z_Matn.Location = New System.Drawing.Point(14, 187)
        Me.txt_Z_Matn.MaxLength = 50
        Me.txt_Z_Matn.Name = "txt_Z_Matn"
        Me.txt_Z_Matn.Size = New System.Drawing.Size(369, 36)
        Me.txt_Z_Matn.TabIndex = 43
        Me.txt_Z_Matn.Value = ""
        '
        'CHB_Z_Matn
        '
        Me.CHB_Z_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Z_Matn.IS_NextFocus = True
        Me.CHB_Z_Matn.Location = New System.Drawing.Point(394, 189)
        Me.CHB_Z_Matn.Name = "CHB_Z_Matn"
        Me.CHB_Z_Matn.Size = New System.Drawing.Size(178, 31)
        Me.CHB_Z_Matn.TabIndex = 42
        Me.CHB_Z_Matn.Text = "توضیحات:"
        Me.CHB_Z_Matn.UseVisualStyleBackColor = False
        '
        'txt_Z_Pelak
        '
        Me.txt_Z_Pelak.BackColor = System.Drawing.Color.White
        Me.txt_Z_Pelak.Enabled = False
        Me.txt_Z_Pelak.IS_NextFocus = True
        Me.txt_Z_Pelak.IS_No_Clear = False
        Me.txt_Z_Pelak.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Z_Pelak.IS_Validate = False
        Me.txt_Z_Pelak.Location = New System.Drawing.Point(14, 244)
        Me.txt_Z_Pelak.MaxLength = 200
        Me.txt_Z_Pelak.Name = "txt_Z_Pelak"
        Me.txt_Z_Pelak.Size = New System.Drawing.Size(369, 36)
        Me.txt_Z_Pelak.TabIndex = 45
        Me.txt_Z_Pelak.Value = ""
        '
        'txt_Z_Num1
        '
        Me.txt_Z_Num1.Enabled = False
        Me.txt_Z_Num1.IS_NextFocus = True
        Me.txt_Z_Num1.IS_No_Clear = False
        Me.txt_Z_Num1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Z_Num1.IS_Validate = True
        Me.txt_Z_Num1.Location = New System.Drawing.Point(216, 135)
        Me.txt_Z_Num1.MaxLength = 6
        Me.txt_Z_Num1.Name = "txt_Z_Num1"
        Me.txt_Z_Num1.Size = New System.Drawing.Size(167, 36)
        Me.txt_Z_Num1.TabIndex = 38
        Me.txt_Z_Num1.Text = "0"
        Me.txt_Z_Num1.Value = CType(0, Long)
        '
        'lblaz_Z_Num
        '
        Me.lblaz_Z_Num.AutoSize = True
        Me.lblaz_Z_Num.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Z_Num.Enabled = False
        Me.lblaz_Z_Num.Location = New System.Drawing.Point(385, 139)
        Me.lblaz_Z_Num.Name = "lblaz_Z_Num"
        Me.lblaz_Z_Num.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Z_Num.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Z_Num.TabIndex = 39
        Me.lblaz_Z_Num.Text = "از"
        '
        'txt_Z_Num2
        '
        Me.txt_Z_Num2.Enabled = False
        Me.txt_Z_Num2.IS_NextFocus = True
        Me.txt_Z_Num2.IS_No_Clear = False
        Me.txt_Z_Num2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Z_Num2.IS_Validate = True
        Me.txt_Z_Num2.Location = New System.Drawing.Point(14, 135)
        Me.txt_Z_Num2.MaxLength = 6
        Me.txt_Z_Num2.Name = "txt_Z_Num2"
        Me.txt_Z_Num2.Size = New System.Drawing.Size(167, 36)
        Me.txt_Z_Num2.TabIndex = 40
        Me.txt_Z_Num2.Text = "0"
        Me.txt_Z_Num2.Value = CType(0, Long)
        '
        'lblTa_Z_NUM
        '
        Me.lblTa_Z_NUM.AutoSize = True
        Me.lblTa_Z_NUM.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Z_NUM.Enabled = False
        Me.lblTa_Z_NUM.Location = New System.Drawing.Point(188, 139)
        Me.lblTa_Z_NUM.Name = "lblTa_Z_NUM"
        Me.lblTa_Z_NUM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Z_NUM.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Z_NUM.TabIndex = 41
        Me.lblTa_Z_NUM.Text = "تا"
        '
        'CHB_Z_Num
        '
        Me.CHB_Z_Num.AutoSize = True
        Me.CHB_Z_Num.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Z_Num.IS_NextFocus = True
        Me.CHB_Z_Num.Location = New System.Drawing.Point(512, 137)
        Me.CHB_Z_Num.Name = "CHB_Z_Num"
        Me.CHB_Z_Num.Size = New System.Drawing.Size(60, 33)
        Me.CHB_Z_Num.TabIndex = 37
        Me.CHB_Z_Num.Text = "وزن:"
        Me.CHB_Z_Num.UseVisualStyleBackColor = False
        '
        'Z_List_Ghasab
        '
        Me.Z_List_Ghasab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Ghasab.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Ghasab.Caption = "نوع مراسم:"
        Me.Z_List_Ghasab.Enabled = False
        Me.Z_List_Ghasab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Ghasab.IS_NextFocus = True
        Me.Z_List_Ghasab.Location = New System.Drawing.Point(14, 79)
        Me.Z_List_Ghasab.Name = "Z_List_Ghasab"
        Me.Z_List_Ghasab.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Zebh_Ghasab
        Me.Z_List_Ghasab.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Ghasab.SQL_Filter = Nothing
        Me.Z_List_Ghasab.TabIndex = 20
        '
        'CHB_GHasab
        '
        Me.CHB_GHasab.AutoSize = True
        Me.CHB_GHasab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_GHasab.IS_NextFocus = True
        Me.CHB_GHasab.Location = New System.Drawing.Point(497, 81)
        Me.CHB_GHasab.Name = "CHB_GHasab"
        Me.CHB_GHasab.Size = New System.Drawing.Size(75, 33)
        Me.CHB_GHasab.TabIndex = 19
        Me.CHB_GHasab.Text = "قصاب:"
        Me.CHB_GHasab.UseVisualStyleBackColor = False
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(216, 24)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date3.TabIndex = 1
        Me.Z_Date3.Value = "1387/01/01"
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'Z_Date4
        '
        Me.Z_Date4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date4.Enabled = False
        Me.Z_Date4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date4.IS_NextFocus = True
        Me.Z_Date4.Location = New System.Drawing.Point(14, 24)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date4.TabIndex = 2
        Me.Z_Date4.Value = "1387/01/01"
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'lblTa_D2
        '
        Me.lblTa_D2.AutoSize = True
        Me.lblTa_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D2.Enabled = False
        Me.lblTa_D2.Location = New System.Drawing.Point(188, 28)
        Me.lblTa_D2.Name = "lblTa_D2"
        Me.lblTa_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D2.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D2.TabIndex = 18
        Me.lblTa_D2.Text = "تا"
        '
        'lblaz_D2
        '
        Me.lblaz_D2.AutoSize = True
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(385, 28)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D2.TabIndex = 16
        Me.lblaz_D2.Text = "از"
        '
        'CHB_Date2
        '
        Me.CHB_Date2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date2.IS_NextFocus = True
        Me.CHB_Date2.Location = New System.Drawing.Point(414, 26)
        Me.CHB_Date2.Name = "CHB_Date2"
        Me.CHB_Date2.Size = New System.Drawing.Size(158, 31)
        Me.CHB_Date2.TabIndex = 0
        Me.CHB_Date2.Text = "تاریخ ذبح:"
        Me.CHB_Date2.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CHB_T_Tahvil)
        Me.TabPage5.Controls.Add(Me.txt_T_Matn)
        Me.TabPage5.Controls.Add(Me.CHB_T_Matn)
        Me.TabPage5.Controls.Add(Me.txt_T_Tahvil)
        Me.TabPage5.Controls.Add(Me.Z_Date6)
        Me.TabPage5.Controls.Add(Me.lblaz_D3)
        Me.TabPage5.Controls.Add(Me.lblTa_D3)
        Me.TabPage5.Controls.Add(Me.Z_Date5)
        Me.TabPage5.Controls.Add(Me.CHB_Date3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 38)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(586, 434)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "تحویل"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'CHB_T_Tahvil
        '
        Me.CHB_T_Tahvil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_T_Tahvil.BackColor = System.Drawing.Color.Transparent
        Me.CHB_T_Tahvil.IS_NextFocus = True
        Me.CHB_T_Tahvil.Location = New System.Drawing.Point(396, 135)
        Me.CHB_T_Tahvil.Name = "CHB_T_Tahvil"
        Me.CHB_T_Tahvil.Size = New System.Drawing.Size(178, 31)
        Me.CHB_T_Tahvil.TabIndex = 48
        Me.CHB_T_Tahvil.Text = "تحویل گیرنده:"
        Me.CHB_T_Tahvil.UseVisualStyleBackColor = False
        '
        'txt_T_Matn
        '
        Me.txt_T_Matn.Enabled = False
        Me.txt_T_Matn.IS_NextFocus = True
        Me.txt_T_Matn.IS_No_Clear = False
        Me.txt_T_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_T_Matn.IS_Validate = False
        Me.txt_T_Matn.Location = New System.Drawing.Point(16, 78)
        Me.txt_T_Matn.MaxLength = 50
        Me.txt_T_Matn.Name = "txt_T_Matn"
        Me.txt_T_Matn.Size = New System.Drawing.Size(369, 36)
        Me.txt_T_Matn.TabIndex = 47
        Me.txt_T_Matn.Value = ""
        '
        'CHB_T_Matn
        '
        Me.CHB_T_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_T_Matn.IS_NextFocus = True
        Me.CHB_T_Matn.Location = New System.Drawing.Point(396, 80)
        Me.CHB_T_Matn.Name = "CHB_T_Matn"
        Me.CHB_T_Matn.Size = New System.Drawing.Size(178, 31)
        Me.CHB_T_Matn.TabIndex = 46
        Me.CHB_T_Matn.Text = "توضیحات:"
        Me.CHB_T_Matn.UseVisualStyleBackColor = False
        '
        'txt_T_Tahvil
        '
        Me.txt_T_Tahvil.BackColor = System.Drawing.Color.White
        Me.txt_T_Tahvil.Enabled = False
        Me.txt_T_Tahvil.IS_NextFocus = True
        Me.txt_T_Tahvil.IS_No_Clear = False
        Me.txt_T_Tahvil.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_T_Tahvil.IS_Validate = False
        Me.txt_T_Tahvil.Location = New System.Drawing.Point(16, 130)
        Me.txt_T_Tahvil.MaxLength = 200
        Me.txt_T_Tahvil.Name = "txt_T_Tahvil"
        Me.txt_T_Tahvil.Size = New System.Drawing.Size(369, 36)
        Me.txt_T_Tahvil.TabIndex = 49
        Me.txt_T_Tahvil.Value = ""
        '
        'Z_Date6
        '
        Me.Z_Date6.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date6.Enabled = False
        Me.Z_Date6.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date6.IS_NextFocus = True
        Me.Z_Date6.Location = New System.Drawing.Point(16, 22)
        Me.Z_Date6.Name = "Z_Date6"
        Me.Z_Date6.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date6.TabIndex = 5
        Me.Z_Date6.Value = "1387/01/01"
        Me.Z_Date6.Z_IS_No_Roz = False
        Me.Z_Date6.z_IS_No_Sale = True
        '
        'lblaz_D3
        '
        Me.lblaz_D3.AutoSize = True
        Me.lblaz_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D3.Enabled = False
        Me.lblaz_D3.Location = New System.Drawing.Point(387, 26)
        Me.lblaz_D3.Name = "lblaz_D3"
        Me.lblaz_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D3.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D3.TabIndex = 22
        Me.lblaz_D3.Text = "از"
        '
        'lblTa_D3
        '
        Me.lblTa_D3.AutoSize = True
        Me.lblTa_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D3.Enabled = False
        Me.lblTa_D3.Location = New System.Drawing.Point(190, 26)
        Me.lblTa_D3.Name = "lblTa_D3"
        Me.lblTa_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D3.TabIndex = 23
        Me.lblTa_D3.Text = "تا"
        '
        'Z_Date5
        '
        Me.Z_Date5.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date5.Enabled = False
        Me.Z_Date5.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date5.IS_NextFocus = True
        Me.Z_Date5.Location = New System.Drawing.Point(218, 22)
        Me.Z_Date5.Name = "Z_Date5"
        Me.Z_Date5.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date5.TabIndex = 4
        Me.Z_Date5.Value = "1387/01/01"
        Me.Z_Date5.Z_IS_No_Roz = False
        Me.Z_Date5.z_IS_No_Sale = True
        '
        'CHB_Date3
        '
        Me.CHB_Date3.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date3.IS_NextFocus = True
        Me.CHB_Date3.Location = New System.Drawing.Point(416, 24)
        Me.CHB_Date3.Name = "CHB_Date3"
        Me.CHB_Date3.Size = New System.Drawing.Size(158, 31)
        Me.CHB_Date3.TabIndex = 3
        Me.CHB_Date3.Text = "تاریخ تحویل:"
        Me.CHB_Date3.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 434)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اطلاعات سفارشی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(6, 3)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Taj"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(574, 425)
        Me.Z_Costume1.TabIndex = 2
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'Frm_G_K_Zebh
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(613, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_K_Zebh"
        Me.Text = "گزارش سفارش ذبح قربانی"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Contact As ESH.Tools.Checkbox
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents lblTa_KH As System.Windows.Forms.Label
    Friend WithEvents CHB_Mojavez As ESH.Tools.Checkbox
    Friend WithEvents lblAz_KH As System.Windows.Forms.Label
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents Z_Price_1 As ESH.Tools.Z_Price
    Friend WithEvents Z_Price_2 As ESH.Tools.Z_Price
    Friend WithEvents txtCode1 As ESH.Tools.Textbox
    Friend WithEvents txtCode2 As ESH.Tools.Textbox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents Z_Date4 As Renbeno.Z_Date
    Friend WithEvents CHB_Date2 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents lblTa_D2 As System.Windows.Forms.Label
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Noe As Renbeno.Z_Select_Report
    Friend WithEvents Z_List_Shive As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Shive As ESH.Tools.Checkbox
    Friend WithEvents CHB_Fish As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Fish As System.Windows.Forms.Label
    Friend WithEvents lblTa_Fish As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab2 As Renbeno.Z_SH
    Friend WithEvents Z_Hesab1 As Renbeno.Z_SH
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents txt_Ehda As ESH.Tools.Textbox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_List_Mohal As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Mohal As ESH.Tools.Checkbox
    Friend WithEvents Z_Date5 As Renbeno.Z_Date
    Friend WithEvents Z_Date6 As Renbeno.Z_Date
    Friend WithEvents lblTa_D3 As System.Windows.Forms.Label
    Friend WithEvents lblaz_D3 As System.Windows.Forms.Label
    Friend WithEvents CHB_Date3 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Sefaresh As ESH.Tools.Checkbox
    Friend WithEvents CHB_ADD As ESH.Tools.Checkbox
    Friend WithEvents CHB_Shaghe As ESH.Tools.Checkbox
    Friend WithEvents CHB_Ran As ESH.Tools.Checkbox
    Friend WithEvents CHB_Kale As ESH.Tools.Checkbox
    Friend WithEvents CHB_Jigar As ESH.Tools.Checkbox
    Friend WithEvents txt_Niat As ESH.Tools.Textbox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents CHB_Niat As ESH.Tools.Checkbox
    Friend WithEvents txt_ADD As ESH.Tools.Textbox
    Friend WithEvents txtNum1 As ESH.Tools.Textbox
    Friend WithEvents lblaz_NUM As System.Windows.Forms.Label
    Friend WithEvents txtNum2 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Num As System.Windows.Forms.Label
    Friend WithEvents CHB_NUM As ESH.Tools.Checkbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_D_Vazn1 As ESH.Tools.Textbox
    Friend WithEvents lblaz_D_Vazn As System.Windows.Forms.Label
    Friend WithEvents txt_D_Vazn2 As ESH.Tools.Textbox
    Friend WithEvents lblTa_D_Vazn As System.Windows.Forms.Label
    Friend WithEvents CHB_D_Vazn As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Ghasab As Renbeno.Z_Select_Report
    Friend WithEvents CHB_GHasab As ESH.Tools.Checkbox
    Friend WithEvents txt_Z_Num1 As ESH.Tools.Textbox
    Friend WithEvents lblaz_Z_Num As System.Windows.Forms.Label
    Friend WithEvents txt_Z_Num2 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Z_NUM As System.Windows.Forms.Label
    Friend WithEvents CHB_Z_Num As ESH.Tools.Checkbox
    Friend WithEvents CHB_Pelak As ESH.Tools.Checkbox
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents txt_Pelak As ESH.Tools.Textbox
    Friend WithEvents CHB_Z_Pelak As ESH.Tools.Checkbox
    Friend WithEvents txt_Z_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Z_Matn As ESH.Tools.Checkbox
    Friend WithEvents txt_Z_Pelak As ESH.Tools.Textbox
    Friend WithEvents CHB_T_Tahvil As ESH.Tools.Checkbox
    Friend WithEvents txt_T_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_T_Matn As ESH.Tools.Checkbox
    Friend WithEvents txt_T_Tahvil As ESH.Tools.Textbox

End Class
