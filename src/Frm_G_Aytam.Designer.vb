<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_Aytam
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.cmdEmail = New System.Windows.Forms.Button
        Me.cmdSMS = New System.Windows.Forms.Button
        Me.Cmd_Chart = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CHB_Contact = New ESH.Tools.Checkbox
        Me.CHB_Date = New ESH.Tools.Checkbox
        Me.lblAz1 = New System.Windows.Forms.Label
        Me.lblAz3 = New System.Windows.Forms.Label
        Me.lblTa3 = New System.Windows.Forms.Label
        Me.lblTa1 = New System.Windows.Forms.Label
        Me.CHB_Noe = New ESH.Tools.Checkbox
        Me.lblTa_KH = New System.Windows.Forms.Label
        Me.CHB_Mojavez = New ESH.Tools.Checkbox
        Me.lblAz_KH = New System.Windows.Forms.Label
        Me.Z_Price_1 = New ESH.Tools.Z_Price
        Me.Z_Price_2 = New ESH.Tools.Z_Price
        Me.txtCode1 = New ESH.Tools.Textbox
        Me.txtCode2 = New ESH.Tools.Textbox
        Me.lblHesab_Ta = New System.Windows.Forms.Label
        Me.CHB_Hesab = New ESH.Tools.Checkbox
        Me.lblHesab_AZ = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFilter = New ESH.Tools.Textbox
        Me.Cmd_Filter = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFilter2 = New ESH.Tools.Textbox
        Me.Cmd_Filter2 = New System.Windows.Forms.Button
        Me.lblHesab2_Ta = New System.Windows.Forms.Label
        Me.CHB_Hesab2 = New ESH.Tools.Checkbox
        Me.lblHesab2_AZ = New System.Windows.Forms.Label
        Me.lblTa_D2 = New System.Windows.Forms.Label
        Me.lblaz_D2 = New System.Windows.Forms.Label
        Me.CHB_Date2 = New ESH.Tools.Checkbox
        Me.CHB_Shive = New ESH.Tools.Checkbox
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox
        Me.Z_List_Shive = New Renbeno.Z_Select_Report
        Me.Z_Tahsildar = New Renbeno.Z_SH
        Me.Z_Date4 = New Renbeno.Z_Date
        Me.CMB_Modat_K = New Renbeno.Z_Modat
        Me.Z_Date3 = New Renbeno.Z_Date
        Me.Z_Hesab4 = New Renbeno.Z_SH
        Me.Z_Hesab3 = New Renbeno.Z_SH
        Me.Z_Hesab2 = New Renbeno.Z_SH
        Me.Z_Hesab1 = New Renbeno.Z_SH
        Me.Z_Date2 = New Renbeno.Z_Date
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.CmdReport_Pardkht = New System.Windows.Forms.Button
        Me.Z_Shobe = New Renbeno.Z_SH
        Me.CHB_Shobe = New ESH.Tools.Checkbox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(451, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آ" & _
                "ماده خواهند شد")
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
        Me.Cmd_Chart.Location = New System.Drawing.Point(321, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آ" & _
                "ماده خواهند شد")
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
        Me.GroupBox1.Location = New System.Drawing.Point(10, 584)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(532, 68)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'CHB_Contact
        '
        Me.CHB_Contact.AutoSize = True
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(449, 169)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Contact.TabIndex = 2
        Me.CHB_Contact.Text = "کد ارتباط:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(437, 337)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(106, 33)
        Me.CHB_Date.TabIndex = 14
        Me.CHB_Date.Text = "تاریخ شروع:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(393, 171)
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
        Me.lblAz3.Location = New System.Drawing.Point(393, 339)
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
        Me.lblTa3.Location = New System.Drawing.Point(184, 339)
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
        Me.lblTa1.Location = New System.Drawing.Point(184, 171)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(423, 505)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(120, 33)
        Me.CHB_Noe.TabIndex = 24
        Me.CHB_Noe.Text = "زمان پرداخت:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'lblTa_KH
        '
        Me.lblTa_KH.AutoSize = True
        Me.lblTa_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_KH.Enabled = False
        Me.lblTa_KH.Location = New System.Drawing.Point(184, 297)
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
        Me.CHB_Mojavez.Location = New System.Drawing.Point(482, 295)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Mojavez.TabIndex = 11
        Me.CHB_Mojavez.Text = "مبلغ:"
        Me.CHB_Mojavez.UseVisualStyleBackColor = False
        '
        'lblAz_KH
        '
        Me.lblAz_KH.AutoSize = True
        Me.lblAz_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_KH.Enabled = False
        Me.lblAz_KH.Location = New System.Drawing.Point(393, 297)
        Me.lblAz_KH.Name = "lblAz_KH"
        Me.lblAz_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_KH.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_KH.TabIndex = 6
        Me.lblAz_KH.Text = "از"
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(220, 293)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_1.TabIndex = 12
        Me.Z_Price_1.text = "0"
        Me.Z_Price_1.Value = 0
        Me.Z_Price_1.z_Price = 0
        Me.Z_Price_1.z_RedOnly = False
        '
        'Z_Price_2
        '
        Me.Z_Price_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_2.Enabled = False
        Me.Z_Price_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_2.IS_Focus_Format = True
        Me.Z_Price_2.IS_NextFocus = True
        Me.Z_Price_2.Location = New System.Drawing.Point(11, 293)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_2.TabIndex = 13
        Me.Z_Price_2.text = "0"
        Me.Z_Price_2.Value = 0
        Me.Z_Price_2.z_Price = 0
        Me.Z_Price_2.z_RedOnly = False
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(220, 167)
        Me.txtCode1.MaxLength = 6
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(167, 36)
        Me.txtCode1.TabIndex = 3
        Me.txtCode1.Value = 0
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(11, 167)
        Me.txtCode2.MaxLength = 6
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(167, 36)
        Me.txtCode2.TabIndex = 4
        Me.txtCode2.Value = 0
        '
        'lblHesab_Ta
        '
        Me.lblHesab_Ta.AutoSize = True
        Me.lblHesab_Ta.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab_Ta.Enabled = False
        Me.lblHesab_Ta.Location = New System.Drawing.Point(184, 213)
        Me.lblHesab_Ta.Name = "lblHesab_Ta"
        Me.lblHesab_Ta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab_Ta.Size = New System.Drawing.Size(22, 29)
        Me.lblHesab_Ta.TabIndex = 22
        Me.lblHesab_Ta.Text = "تا"
        '
        'CHB_Hesab
        '
        Me.CHB_Hesab.AutoSize = True
        Me.CHB_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hesab.IS_NextFocus = True
        Me.CHB_Hesab.Location = New System.Drawing.Point(411, 211)
        Me.CHB_Hesab.Name = "CHB_Hesab"
        Me.CHB_Hesab.Size = New System.Drawing.Size(132, 33)
        Me.CHB_Hesab.TabIndex = 5
        Me.CHB_Hesab.Text = "سرفصل درآمد:"
        Me.CHB_Hesab.UseVisualStyleBackColor = False
        '
        'lblHesab_AZ
        '
        Me.lblHesab_AZ.AutoSize = True
        Me.lblHesab_AZ.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab_AZ.Enabled = False
        Me.lblHesab_AZ.Location = New System.Drawing.Point(393, 213)
        Me.lblHesab_AZ.Name = "lblHesab_AZ"
        Me.lblHesab_AZ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab_AZ.Size = New System.Drawing.Size(23, 29)
        Me.lblHesab_AZ.TabIndex = 20
        Me.lblHesab_AZ.Text = "از"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtFilter)
        Me.GroupBox2.Controls.Add(Me.Cmd_Filter)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(532, 71)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "فیلتر خیرین"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(268, 31)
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
        Me.txtFilter.IS_Number = ESH.Tools.Textbox.Noe_Text.Non_Number
        Me.txtFilter.IS_Validate = False
        Me.txtFilter.Location = New System.Drawing.Point(7, 28)
        Me.txtFilter.MaxLength = 15
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(255, 36)
        Me.txtFilter.TabIndex = 23
        Me.txtFilter.Value = ""
        '
        'Cmd_Filter
        '
        Me.Cmd_Filter.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Filter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Filter.Location = New System.Drawing.Point(371, 28)
        Me.Cmd_Filter.Name = "Cmd_Filter"
        Me.Cmd_Filter.Size = New System.Drawing.Size(146, 35)
        Me.Cmd_Filter.TabIndex = 0
        Me.Cmd_Filter.Text = "فیلتر خیرین"
        Me.Cmd_Filter.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtFilter2)
        Me.GroupBox3.Controls.Add(Me.Cmd_Filter2)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 82)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(532, 70)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "فیلتر مددجویان"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(268, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 29)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "تعداد انتخابی:"
        '
        'txtFilter2
        '
        Me.txtFilter2.Enabled = False
        Me.txtFilter2.IS_NextFocus = True
        Me.txtFilter2.IS_No_Clear = False
        Me.txtFilter2.IS_Number = ESH.Tools.Textbox.Noe_Text.Non_Number
        Me.txtFilter2.IS_Validate = False
        Me.txtFilter2.Location = New System.Drawing.Point(7, 26)
        Me.txtFilter2.MaxLength = 15
        Me.txtFilter2.Name = "txtFilter2"
        Me.txtFilter2.Size = New System.Drawing.Size(255, 36)
        Me.txtFilter2.TabIndex = 23
        Me.txtFilter2.Value = ""
        '
        'Cmd_Filter2
        '
        Me.Cmd_Filter2.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Filter2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Filter2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Filter2.Location = New System.Drawing.Point(371, 26)
        Me.Cmd_Filter2.Name = "Cmd_Filter2"
        Me.Cmd_Filter2.Size = New System.Drawing.Size(146, 35)
        Me.Cmd_Filter2.TabIndex = 0
        Me.Cmd_Filter2.Text = "فیلتر مددجویان"
        Me.Cmd_Filter2.UseVisualStyleBackColor = False
        '
        'lblHesab2_Ta
        '
        Me.lblHesab2_Ta.AutoSize = True
        Me.lblHesab2_Ta.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab2_Ta.Enabled = False
        Me.lblHesab2_Ta.Location = New System.Drawing.Point(184, 255)
        Me.lblHesab2_Ta.Name = "lblHesab2_Ta"
        Me.lblHesab2_Ta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab2_Ta.Size = New System.Drawing.Size(22, 29)
        Me.lblHesab2_Ta.TabIndex = 35
        Me.lblHesab2_Ta.Text = "تا"
        '
        'CHB_Hesab2
        '
        Me.CHB_Hesab2.AutoSize = True
        Me.CHB_Hesab2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hesab2.IS_NextFocus = True
        Me.CHB_Hesab2.Location = New System.Drawing.Point(416, 253)
        Me.CHB_Hesab2.Name = "CHB_Hesab2"
        Me.CHB_Hesab2.Size = New System.Drawing.Size(127, 33)
        Me.CHB_Hesab2.TabIndex = 8
        Me.CHB_Hesab2.Text = "سرفصل هزینه:"
        Me.CHB_Hesab2.UseVisualStyleBackColor = False
        '
        'lblHesab2_AZ
        '
        Me.lblHesab2_AZ.AutoSize = True
        Me.lblHesab2_AZ.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab2_AZ.Enabled = False
        Me.lblHesab2_AZ.Location = New System.Drawing.Point(393, 255)
        Me.lblHesab2_AZ.Name = "lblHesab2_AZ"
        Me.lblHesab2_AZ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab2_AZ.Size = New System.Drawing.Size(23, 29)
        Me.lblHesab2_AZ.TabIndex = 34
        Me.lblHesab2_AZ.Text = "از"
        '
        'lblTa_D2
        '
        Me.lblTa_D2.AutoSize = True
        Me.lblTa_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D2.Enabled = False
        Me.lblTa_D2.Location = New System.Drawing.Point(184, 381)
        Me.lblTa_D2.Name = "lblTa_D2"
        Me.lblTa_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D2.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D2.TabIndex = 41
        Me.lblTa_D2.Text = "تا"
        '
        'lblaz_D2
        '
        Me.lblaz_D2.AutoSize = True
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(393, 381)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D2.TabIndex = 40
        Me.lblaz_D2.Text = "از"
        '
        'CHB_Date2
        '
        Me.CHB_Date2.AutoSize = True
        Me.CHB_Date2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date2.IS_NextFocus = True
        Me.CHB_Date2.Location = New System.Drawing.Point(445, 379)
        Me.CHB_Date2.Name = "CHB_Date2"
        Me.CHB_Date2.Size = New System.Drawing.Size(98, 33)
        Me.CHB_Date2.TabIndex = 17
        Me.CHB_Date2.Text = "تاریخ اتمام:"
        Me.CHB_Date2.UseVisualStyleBackColor = False
        '
        'CHB_Shive
        '
        Me.CHB_Shive.AutoSize = True
        Me.CHB_Shive.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shive.IS_NextFocus = True
        Me.CHB_Shive.Location = New System.Drawing.Point(421, 463)
        Me.CHB_Shive.Name = "CHB_Shive"
        Me.CHB_Shive.Size = New System.Drawing.Size(122, 33)
        Me.CHB_Shive.TabIndex = 22
        Me.CHB_Shive.Text = "شیوه پرداخت:"
        Me.CHB_Shive.UseVisualStyleBackColor = False
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.AutoSize = True
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(449, 421)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Tahsildar.TabIndex = 20
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'Z_List_Shive
        '
        Me.Z_List_Shive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Shive.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Shive.Caption = "شیوه پرداخت:"
        Me.Z_List_Shive.Enabled = False
        Me.Z_List_Shive.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Shive.IS_NextFocus = True
        Me.Z_List_Shive.Location = New System.Drawing.Point(10, 461)
        Me.Z_List_Shive.Name = "Z_List_Shive"
        Me.Z_List_Shive.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Shive
        Me.Z_List_Shive.Size = New System.Drawing.Size(385, 36)
        Me.Z_List_Shive.SQL_Filter = Nothing
        Me.Z_List_Shive.TabIndex = 23
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.IS_Shobe_Filter = True
        Me.Z_Tahsildar.IS_Sub_Data = False
        Me.Z_Tahsildar.Kala_NoeCode = 0
        Me.Z_Tahsildar.Location = New System.Drawing.Point(10, 419)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(377, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.SQL_Shobe = Nothing
        Me.Z_Tahsildar.TabIndex = 21
        Me.Z_Tahsildar.Value = 0
        '
        'Z_Date4
        '
        Me.Z_Date4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date4.Enabled = False
        Me.Z_Date4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date4.IS_NextFocus = True
        Me.Z_Date4.Location = New System.Drawing.Point(11, 377)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date4.TabIndex = 19
        Me.Z_Date4.Value = "1387/01/01"
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'CMB_Modat_K
        '
        Me.CMB_Modat_K.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Modat_K.Enabled = False
        Me.CMB_Modat_K.FormattingEnabled = True
        Me.CMB_Modat_K.IS_NextFocus = True
        Me.CMB_Modat_K.Items.AddRange(New Object() {"15 روز", "یک ماهه", "45 روز", "دو ماهه", "سه ماهه", "چهار ماهه", "پنج ماهه", "شش ماهه", "نه ماهه", "ده ماهه", "یازده ماهه", "یکساله"})
        Me.CMB_Modat_K.Location = New System.Drawing.Point(247, 503)
        Me.CMB_Modat_K.Name = "CMB_Modat_K"
        Me.CMB_Modat_K.Size = New System.Drawing.Size(140, 37)
        Me.CMB_Modat_K.TabIndex = 25
        Me.CMB_Modat_K.Value = 1
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(220, 377)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date3.TabIndex = 18
        Me.Z_Date3.Value = "1387/01/01"
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'Z_Hesab4
        '
        Me.Z_Hesab4.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab4.Caption = ""
        Me.Z_Hesab4.Enabled = False
        Me.Z_Hesab4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab4.ID = "0"
        Me.Z_Hesab4.IS_NextFocus = True
        Me.Z_Hesab4.IS_Shobe_Filter = False
        Me.Z_Hesab4.IS_Sub_Data = False
        Me.Z_Hesab4.Kala_NoeCode = 0
        Me.Z_Hesab4.Location = New System.Drawing.Point(11, 251)
        Me.Z_Hesab4.Name = "Z_Hesab4"
        Me.Z_Hesab4.Name_Code = "Code_HS"
        Me.Z_Hesab4.Name_Name = "Name_HS"
        Me.Z_Hesab4.Name_Table = "S_Hesab"
        Me.Z_Hesab4.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab4.NoeCode = 0
        Me.Z_Hesab4.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab4.SQL = "AND Noe_HS =2"
        Me.Z_Hesab4.SQL_Shobe = Nothing
        Me.Z_Hesab4.TabIndex = 10
        Me.Z_Hesab4.Value = 0
        '
        'Z_Hesab3
        '
        Me.Z_Hesab3.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab3.Caption = ""
        Me.Z_Hesab3.Enabled = False
        Me.Z_Hesab3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab3.ID = "0"
        Me.Z_Hesab3.IS_NextFocus = True
        Me.Z_Hesab3.IS_Shobe_Filter = False
        Me.Z_Hesab3.IS_Sub_Data = False
        Me.Z_Hesab3.Kala_NoeCode = 0
        Me.Z_Hesab3.Location = New System.Drawing.Point(220, 251)
        Me.Z_Hesab3.Name = "Z_Hesab3"
        Me.Z_Hesab3.Name_Code = "Code_HS"
        Me.Z_Hesab3.Name_Name = "Name_HS"
        Me.Z_Hesab3.Name_Table = "S_Hesab"
        Me.Z_Hesab3.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab3.NoeCode = 0
        Me.Z_Hesab3.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab3.SQL = "AND Noe_HS =2"
        Me.Z_Hesab3.SQL_Shobe = Nothing
        Me.Z_Hesab3.TabIndex = 9
        Me.Z_Hesab3.Value = 0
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
        Me.Z_Hesab2.Location = New System.Drawing.Point(11, 209)
        Me.Z_Hesab2.Name = "Z_Hesab2"
        Me.Z_Hesab2.Name_Code = "Code_HS"
        Me.Z_Hesab2.Name_Name = "Name_HS"
        Me.Z_Hesab2.Name_Table = "S_Hesab"
        Me.Z_Hesab2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = 0
        Me.Z_Hesab2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab2.SQL = "AND Noe_HS =1"
        Me.Z_Hesab2.SQL_Shobe = Nothing
        Me.Z_Hesab2.TabIndex = 7
        Me.Z_Hesab2.Value = 0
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
        Me.Z_Hesab1.Location = New System.Drawing.Point(220, 209)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = 0
        Me.Z_Hesab1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab1.SQL = "AND Noe_HS =1"
        Me.Z_Hesab1.SQL_Shobe = Nothing
        Me.Z_Hesab1.TabIndex = 6
        Me.Z_Hesab1.Value = 0
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(11, 335)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 16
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
        Me.Z_Date1.Location = New System.Drawing.Point(220, 335)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 15
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'CmdReport_Pardkht
        '
        Me.CmdReport_Pardkht.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Pardkht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Pardkht.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Pardkht.Location = New System.Drawing.Point(10, 503)
        Me.CmdReport_Pardkht.Name = "CmdReport_Pardkht"
        Me.CmdReport_Pardkht.Size = New System.Drawing.Size(117, 35)
        Me.CmdReport_Pardkht.TabIndex = 42
        Me.CmdReport_Pardkht.Text = "پرداختها"
        Me.CmdReport_Pardkht.UseVisualStyleBackColor = False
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
        Me.Z_Shobe.Location = New System.Drawing.Point(10, 550)
        Me.Z_Shobe.Name = "Z_Shobe"
        Me.Z_Shobe.Name_Code = "Code_Shobe"
        Me.Z_Shobe.Name_Name = "Name_Shobe"
        Me.Z_Shobe.Name_Table = "S_Shobe"
        Me.Z_Shobe.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe
        Me.Z_Shobe.NoeCode = 0
        Me.Z_Shobe.Size = New System.Drawing.Size(377, 36)
        Me.Z_Shobe.SQL = Nothing
        Me.Z_Shobe.SQL_Shobe = Nothing
        Me.Z_Shobe.TabIndex = 44
        Me.Z_Shobe.Value = 0
        '
        'CHB_Shobe
        '
        Me.CHB_Shobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe.IS_NextFocus = True
        Me.CHB_Shobe.Location = New System.Drawing.Point(430, 555)
        Me.CHB_Shobe.Name = "CHB_Shobe"
        Me.CHB_Shobe.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Shobe.TabIndex = 43
        Me.CHB_Shobe.Text = "شعبه:"
        Me.CHB_Shobe.UseVisualStyleBackColor = False
        '
        'Frm_G_Aytam
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(549, 660)
        Me.Controls.Add(Me.Z_Shobe)
        Me.Controls.Add(Me.CHB_Shobe)
        Me.Controls.Add(Me.CmdReport_Pardkht)
        Me.Controls.Add(Me.Z_List_Shive)
        Me.Controls.Add(Me.CHB_Shive)
        Me.Controls.Add(Me.CHB_Tahsildar)
        Me.Controls.Add(Me.Z_Tahsildar)
        Me.Controls.Add(Me.Z_Date4)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.CMB_Modat_K)
        Me.Controls.Add(Me.lblTa_D2)
        Me.Controls.Add(Me.lblaz_D2)
        Me.Controls.Add(Me.Z_Date3)
        Me.Controls.Add(Me.CHB_Date2)
        Me.Controls.Add(Me.Z_Hesab4)
        Me.Controls.Add(Me.lblHesab2_Ta)
        Me.Controls.Add(Me.CHB_Hesab2)
        Me.Controls.Add(Me.lblHesab2_AZ)
        Me.Controls.Add(Me.Z_Hesab3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Z_Hesab2)
        Me.Controls.Add(Me.lblHesab_Ta)
        Me.Controls.Add(Me.CHB_Hesab)
        Me.Controls.Add(Me.lblHesab_AZ)
        Me.Controls.Add(Me.Z_Hesab1)
        Me.Controls.Add(Me.txtCode2)
        Me.Controls.Add(Me.txtCode1)
        Me.Controls.Add(Me.Z_Price_2)
        Me.Controls.Add(Me.Z_Price_1)
        Me.Controls.Add(Me.lblTa_KH)
        Me.Controls.Add(Me.CHB_Mojavez)
        Me.Controls.Add(Me.lblAz_KH)
        Me.Controls.Add(Me.lblTa3)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.lblAz3)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.CHB_Contact)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAz1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_Aytam"
        Me.Text = "گزارش حامیان ایتام"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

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
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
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
    Friend WithEvents Z_Hesab1 As Renbeno.Z_SH
    Friend WithEvents lblHesab_Ta As System.Windows.Forms.Label
    Friend WithEvents CHB_Hesab As ESH.Tools.Checkbox
    Friend WithEvents lblHesab_AZ As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab2 As Renbeno.Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFilter As ESH.Tools.Textbox
    Friend WithEvents Cmd_Filter As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFilter2 As ESH.Tools.Textbox
    Friend WithEvents Cmd_Filter2 As System.Windows.Forms.Button
    Friend WithEvents CMB_Modat_K As Renbeno.Z_Modat
    Friend WithEvents Z_Hesab4 As Renbeno.Z_SH
    Friend WithEvents lblHesab2_Ta As System.Windows.Forms.Label
    Friend WithEvents CHB_Hesab2 As ESH.Tools.Checkbox
    Friend WithEvents lblHesab2_AZ As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab3 As Renbeno.Z_SH
    Friend WithEvents Z_Date4 As Renbeno.Z_Date
    Friend WithEvents lblTa_D2 As System.Windows.Forms.Label
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents CHB_Date2 As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Shive As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Shive As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents CmdReport_Pardkht As System.Windows.Forms.Button
    Friend WithEvents Z_Shobe As Renbeno.Z_SH
    Friend WithEvents CHB_Shobe As ESH.Tools.Checkbox
End Class
