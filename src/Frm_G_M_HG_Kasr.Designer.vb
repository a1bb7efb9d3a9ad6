<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_M_HG_Kasr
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
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CHB_CNoe = New ESH.Tools.Checkbox()
        Me.CHB_Vaziat = New ESH.Tools.Checkbox()
        Me.COM_Kasr = New ESH.Tools.ComboBox()
        Me.Z_Date6 = New Renbeno.Z_Date()
        Me.Z_Date5 = New Renbeno.Z_Date()
        Me.Z_List_Kasr = New Renbeno.Z_Select_Report()
        Me.lblAz_P2 = New System.Windows.Forms.Label()
        Me.COM_Bloke = New ESH.Tools.ComboBox()
        Me.CHB_D3 = New ESH.Tools.Checkbox()
        Me.lblTa_P2 = New System.Windows.Forms.Label()
        Me.Z_Date4 = New Renbeno.Z_Date()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.lblAz_P1 = New System.Windows.Forms.Label()
        Me.Z_Masavabe = New Renbeno.Z_SH()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.lblAz_Ghabz = New System.Windows.Forms.Label()
        Me.CHB_Price1 = New ESH.Tools.Checkbox()
        Me.lblTa_Ghabz = New System.Windows.Forms.Label()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.lblTa_P1 = New System.Windows.Forms.Label()
        Me.CHB_D2 = New ESH.Tools.Checkbox()
        Me.Z_Hesab2 = New Renbeno.Z_SH()
        Me.Z_Hesab1 = New Renbeno.Z_SH()
        Me.CHB_Sarfasl = New ESH.Tools.Checkbox()
        Me.lblaz_Fish = New System.Windows.Forms.Label()
        Me.lblTa_Fish = New System.Windows.Forms.Label()
        Me.Z_Darman_2 = New Renbeno.Z_SH()
        Me.CHB_Mosavabe = New ESH.Tools.Checkbox()
        Me.Z_Darman_1 = New Renbeno.Z_SH()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(516, 24)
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
        Me.cmdSMS.Visible = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart.Location = New System.Drawing.Point(386, 24)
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
        Me.GroupBox1.Location = New System.Drawing.Point(8, 574)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(597, 68)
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
        Me.CHB_Date.Location = New System.Drawing.Point(478, 78)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(96, 33)
        Me.CHB_Date.TabIndex = 3
        Me.CHB_Date.Text = "تاریخ ثبت:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(410, 30)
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
        Me.lblAz3.Location = New System.Drawing.Point(410, 80)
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
        Me.lblTa3.Location = New System.Drawing.Point(198, 80)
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
        Me.lblTa1.Location = New System.Drawing.Point(198, 30)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(12, 76)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(182, 36)
        Me.Z_Date2.TabIndex = 5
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
        Me.Z_Date1.Location = New System.Drawing.Point(223, 76)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(182, 36)
        Me.Z_Date1.TabIndex = 4
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(9, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 567)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CHB_CNoe)
        Me.TabPage1.Controls.Add(Me.CHB_Vaziat)
        Me.TabPage1.Controls.Add(Me.COM_Kasr)
        Me.TabPage1.Controls.Add(Me.Z_Date6)
        Me.TabPage1.Controls.Add(Me.Z_Date5)
        Me.TabPage1.Controls.Add(Me.Z_List_Kasr)
        Me.TabPage1.Controls.Add(Me.lblAz_P2)
        Me.TabPage1.Controls.Add(Me.COM_Bloke)
        Me.TabPage1.Controls.Add(Me.CHB_D3)
        Me.TabPage1.Controls.Add(Me.lblTa_P2)
        Me.TabPage1.Controls.Add(Me.Z_Date4)
        Me.TabPage1.Controls.Add(Me.Z_Date3)
        Me.TabPage1.Controls.Add(Me.lblAz_P1)
        Me.TabPage1.Controls.Add(Me.Z_Masavabe)
        Me.TabPage1.Controls.Add(Me.Z_Price_1)
        Me.TabPage1.Controls.Add(Me.lblAz_Ghabz)
        Me.TabPage1.Controls.Add(Me.CHB_Price1)
        Me.TabPage1.Controls.Add(Me.lblTa_Ghabz)
        Me.TabPage1.Controls.Add(Me.Z_Price_2)
        Me.TabPage1.Controls.Add(Me.lblTa_P1)
        Me.TabPage1.Controls.Add(Me.CHB_D2)
        Me.TabPage1.Controls.Add(Me.Z_Hesab2)
        Me.TabPage1.Controls.Add(Me.Z_Hesab1)
        Me.TabPage1.Controls.Add(Me.CHB_Sarfasl)
        Me.TabPage1.Controls.Add(Me.lblaz_Fish)
        Me.TabPage1.Controls.Add(Me.lblTa_Fish)
        Me.TabPage1.Controls.Add(Me.Z_Darman_2)
        Me.TabPage1.Controls.Add(Me.CHB_Mosavabe)
        Me.TabPage1.Controls.Add(Me.Z_Darman_1)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.txt_Matn)
        Me.TabPage1.Controls.Add(Me.CHB_Matn)
        Me.TabPage1.Controls.Add(Me.CHB_Noe)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.CHB_Date)
        Me.TabPage1.Controls.Add(Me.lblAz3)
        Me.TabPage1.Controls.Add(Me.lblTa3)
        Me.TabPage1.Controls.Add(Me.lblAz1)
        Me.TabPage1.Controls.Add(Me.lblTa1)
        Me.TabPage1.Controls.Add(Me.CHB_Contact)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 525)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CHB_CNoe
        '
        Me.CHB_CNoe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_CNoe.IS_NextFocus = True
        Me.CHB_CNoe.Location = New System.Drawing.Point(183, 478)
        Me.CHB_CNoe.Name = "CHB_CNoe"
        Me.CHB_CNoe.Size = New System.Drawing.Size(63, 33)
        Me.CHB_CNoe.TabIndex = 56
        Me.CHB_CNoe.Text = "نوع:"
        Me.CHB_CNoe.UseVisualStyleBackColor = False
        '
        'CHB_Vaziat
        '
        Me.CHB_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Vaziat.IS_NextFocus = True
        Me.CHB_Vaziat.Location = New System.Drawing.Point(470, 478)
        Me.CHB_Vaziat.Name = "CHB_Vaziat"
        Me.CHB_Vaziat.Size = New System.Drawing.Size(104, 33)
        Me.CHB_Vaziat.TabIndex = 24
        Me.CHB_Vaziat.Text = "وضعیت:"
        Me.CHB_Vaziat.UseVisualStyleBackColor = False
        '
        'COM_Kasr
        '
        Me.COM_Kasr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Kasr.Enabled = False
        Me.COM_Kasr.FormattingEnabled = True
        Me.COM_Kasr.IS_NextFocus = True
        Me.COM_Kasr.Items.AddRange(New Object() {"به مستمری اضافه شود", "از مستمری کسر شود"})
        Me.COM_Kasr.Location = New System.Drawing.Point(12, 476)
        Me.COM_Kasr.Name = "COM_Kasr"
        Me.COM_Kasr.Size = New System.Drawing.Size(169, 37)
        Me.COM_Kasr.TabIndex = 26
        '
        'Z_Date6
        '
        Me.Z_Date6.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date6.Enabled = False
        Me.Z_Date6.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date6.IS_NextFocus = True
        Me.Z_Date6.Location = New System.Drawing.Point(12, 276)
        Me.Z_Date6.Name = "Z_Date6"
        Me.Z_Date6.Size = New System.Drawing.Size(182, 36)
        Me.Z_Date6.TabIndex = 17
        Me.Z_Date6.Z_IS_No_Roz = True
        Me.Z_Date6.z_IS_No_Sale = True
        '
        'Z_Date5
        '
        Me.Z_Date5.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date5.Enabled = False
        Me.Z_Date5.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date5.IS_NextFocus = True
        Me.Z_Date5.Location = New System.Drawing.Point(223, 276)
        Me.Z_Date5.Name = "Z_Date5"
        Me.Z_Date5.Size = New System.Drawing.Size(182, 36)
        Me.Z_Date5.TabIndex = 16
        Me.Z_Date5.Z_IS_No_Roz = True
        Me.Z_Date5.z_IS_No_Sale = True
        '
        'Z_List_Kasr
        '
        Me.Z_List_Kasr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Kasr.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Kasr.Caption = "نوع کسر و اضافه:"
        Me.Z_List_Kasr.Enabled = False
        Me.Z_List_Kasr.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Kasr.Location = New System.Drawing.Point(12, 326)
        Me.Z_List_Kasr.Name = "Z_List_Kasr"
        Me.Z_List_Kasr.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_HG_Kasr
        Me.Z_List_Kasr.Size = New System.Drawing.Size(418, 36)
        Me.Z_List_Kasr.SQL_Filter = Nothing
        Me.Z_List_Kasr.TabIndex = 19
        '
        'lblAz_P2
        '
        Me.lblAz_P2.AutoSize = True
        Me.lblAz_P2.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_P2.Enabled = False
        Me.lblAz_P2.Location = New System.Drawing.Point(410, 280)
        Me.lblAz_P2.Name = "lblAz_P2"
        Me.lblAz_P2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_P2.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_P2.TabIndex = 50
        Me.lblAz_P2.Text = "از"
        '
        'COM_Bloke
        '
        Me.COM_Bloke.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Bloke.Enabled = False
        Me.COM_Bloke.FormattingEnabled = True
        Me.COM_Bloke.IS_NextFocus = True
        Me.COM_Bloke.Items.AddRange(New Object() {"بلوکه شود", "محاسبه شود"})
        Me.COM_Bloke.Location = New System.Drawing.Point(276, 476)
        Me.COM_Bloke.Name = "COM_Bloke"
        Me.COM_Bloke.Size = New System.Drawing.Size(154, 37)
        Me.COM_Bloke.TabIndex = 25
        '
        'CHB_D3
        '
        Me.CHB_D3.AutoSize = True
        Me.CHB_D3.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D3.IS_NextFocus = True
        Me.CHB_D3.Location = New System.Drawing.Point(476, 278)
        Me.CHB_D3.Name = "CHB_D3"
        Me.CHB_D3.Size = New System.Drawing.Size(98, 33)
        Me.CHB_D3.TabIndex = 15
        Me.CHB_D3.Text = "تاریخ اتمام:"
        Me.CHB_D3.UseVisualStyleBackColor = False
        '
        'lblTa_P2
        '
        Me.lblTa_P2.AutoSize = True
        Me.lblTa_P2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_P2.Enabled = False
        Me.lblTa_P2.Location = New System.Drawing.Point(198, 280)
        Me.lblTa_P2.Name = "lblTa_P2"
        Me.lblTa_P2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_P2.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_P2.TabIndex = 51
        Me.lblTa_P2.Text = "تا"
        '
        'Z_Date4
        '
        Me.Z_Date4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date4.Enabled = False
        Me.Z_Date4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date4.IS_NextFocus = True
        Me.Z_Date4.Location = New System.Drawing.Point(12, 226)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(182, 36)
        Me.Z_Date4.TabIndex = 14
        Me.Z_Date4.Z_IS_No_Roz = True
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(223, 226)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(182, 36)
        Me.Z_Date3.TabIndex = 13
        Me.Z_Date3.Z_IS_No_Roz = True
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'lblAz_P1
        '
        Me.lblAz_P1.AutoSize = True
        Me.lblAz_P1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_P1.Enabled = False
        Me.lblAz_P1.Location = New System.Drawing.Point(410, 180)
        Me.lblAz_P1.Name = "lblAz_P1"
        Me.lblAz_P1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_P1.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_P1.TabIndex = 45
        Me.lblAz_P1.Text = "از"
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
        Me.Z_Masavabe.Location = New System.Drawing.Point(12, 376)
        Me.Z_Masavabe.Name = "Z_Masavabe"
        Me.Z_Masavabe.Name_Code = "Code_M_Mosavabe"
        Me.Z_Masavabe.Name_Name = "'مصوبه شماره ' + ltrim(Code_M_Mosavabe) "
        Me.Z_Masavabe.Name_Table = "M_Mosavabe"
        Me.Z_Masavabe.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Mosavabe
        Me.Z_Masavabe.NoeCode = 0
        Me.Z_Masavabe.Size = New System.Drawing.Size(418, 36)
        Me.Z_Masavabe.SQL = Nothing
        Me.Z_Masavabe.TabIndex = 21
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(223, 176)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(182, 36)
        Me.Z_Price_1.TabIndex = 10
        Me.Z_Price_1.text = "0"
        Me.Z_Price_1.z_Price = 0R
        Me.Z_Price_1.z_RedOnly = False
        '
        'lblAz_Ghabz
        '
        Me.lblAz_Ghabz.AutoSize = True
        Me.lblAz_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Ghabz.Enabled = False
        Me.lblAz_Ghabz.Location = New System.Drawing.Point(410, 230)
        Me.lblAz_Ghabz.Name = "lblAz_Ghabz"
        Me.lblAz_Ghabz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Ghabz.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_Ghabz.TabIndex = 39
        Me.lblAz_Ghabz.Text = "از"
        '
        'CHB_Price1
        '
        Me.CHB_Price1.AutoSize = True
        Me.CHB_Price1.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price1.IS_NextFocus = True
        Me.CHB_Price1.Location = New System.Drawing.Point(513, 178)
        Me.CHB_Price1.Name = "CHB_Price1"
        Me.CHB_Price1.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Price1.TabIndex = 9
        Me.CHB_Price1.Text = "مبلغ:"
        Me.CHB_Price1.UseVisualStyleBackColor = False
        '
        'lblTa_Ghabz
        '
        Me.lblTa_Ghabz.AutoSize = True
        Me.lblTa_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Ghabz.Enabled = False
        Me.lblTa_Ghabz.Location = New System.Drawing.Point(198, 230)
        Me.lblTa_Ghabz.Name = "lblTa_Ghabz"
        Me.lblTa_Ghabz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Ghabz.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Ghabz.TabIndex = 42
        Me.lblTa_Ghabz.Text = "تا"
        '
        'Z_Price_2
        '
        Me.Z_Price_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_2.Enabled = False
        Me.Z_Price_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_2.IS_Focus_Format = True
        Me.Z_Price_2.IS_NextFocus = True
        Me.Z_Price_2.Location = New System.Drawing.Point(12, 176)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(182, 36)
        Me.Z_Price_2.TabIndex = 11
        Me.Z_Price_2.text = "0"
        Me.Z_Price_2.z_Price = 0R
        Me.Z_Price_2.z_RedOnly = False
        '
        'lblTa_P1
        '
        Me.lblTa_P1.AutoSize = True
        Me.lblTa_P1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_P1.Enabled = False
        Me.lblTa_P1.Location = New System.Drawing.Point(198, 180)
        Me.lblTa_P1.Name = "lblTa_P1"
        Me.lblTa_P1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_P1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_P1.TabIndex = 46
        Me.lblTa_P1.Text = "تا"
        '
        'CHB_D2
        '
        Me.CHB_D2.AutoSize = True
        Me.CHB_D2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D2.IS_NextFocus = True
        Me.CHB_D2.Location = New System.Drawing.Point(468, 228)
        Me.CHB_D2.Name = "CHB_D2"
        Me.CHB_D2.Size = New System.Drawing.Size(106, 33)
        Me.CHB_D2.TabIndex = 12
        Me.CHB_D2.Text = "تاریخ شروع:"
        Me.CHB_D2.UseVisualStyleBackColor = False
        '
        'Z_Hesab2
        '
        Me.Z_Hesab2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab2.Caption = ""
        Me.Z_Hesab2.Enabled = False
        Me.Z_Hesab2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab2.ID = "0"
        Me.Z_Hesab2.IS_NextFocus = True
        Me.Z_Hesab2.Kala_NoeCode = 0
        Me.Z_Hesab2.Location = New System.Drawing.Point(12, 126)
        Me.Z_Hesab2.Name = "Z_Hesab2"
        Me.Z_Hesab2.Name_Code = "Code_HS"
        Me.Z_Hesab2.Name_Name = "Name_HS"
        Me.Z_Hesab2.Name_Table = "S_Hesab"
        Me.Z_Hesab2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = 0
        Me.Z_Hesab2.Size = New System.Drawing.Size(182, 36)
        Me.Z_Hesab2.SQL = "AND Noe_HS =2"
        Me.Z_Hesab2.TabIndex = 8
        '
        'Z_Hesab1
        '
        Me.Z_Hesab1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab1.Caption = ""
        Me.Z_Hesab1.Enabled = False
        Me.Z_Hesab1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab1.ID = "0"
        Me.Z_Hesab1.IS_NextFocus = True
        Me.Z_Hesab1.Kala_NoeCode = 0
        Me.Z_Hesab1.Location = New System.Drawing.Point(223, 126)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = 0
        Me.Z_Hesab1.Size = New System.Drawing.Size(182, 36)
        Me.Z_Hesab1.SQL = "AND Noe_HS =2"
        Me.Z_Hesab1.TabIndex = 7
        '
        'CHB_Sarfasl
        '
        Me.CHB_Sarfasl.AutoSize = True
        Me.CHB_Sarfasl.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sarfasl.IS_NextFocus = True
        Me.CHB_Sarfasl.Location = New System.Drawing.Point(487, 128)
        Me.CHB_Sarfasl.Name = "CHB_Sarfasl"
        Me.CHB_Sarfasl.Size = New System.Drawing.Size(87, 33)
        Me.CHB_Sarfasl.TabIndex = 6
        Me.CHB_Sarfasl.Text = "سرفصل:"
        Me.CHB_Sarfasl.UseVisualStyleBackColor = False
        '
        'lblaz_Fish
        '
        Me.lblaz_Fish.AutoSize = True
        Me.lblaz_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Fish.Enabled = False
        Me.lblaz_Fish.Location = New System.Drawing.Point(410, 130)
        Me.lblaz_Fish.Name = "lblaz_Fish"
        Me.lblaz_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Fish.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Fish.TabIndex = 35
        Me.lblaz_Fish.Text = "از"
        '
        'lblTa_Fish
        '
        Me.lblTa_Fish.AutoSize = True
        Me.lblTa_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Fish.Enabled = False
        Me.lblTa_Fish.Location = New System.Drawing.Point(198, 130)
        Me.lblTa_Fish.Name = "lblTa_Fish"
        Me.lblTa_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Fish.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Fish.TabIndex = 36
        Me.lblTa_Fish.Text = "تا"
        '
        'Z_Darman_2
        '
        Me.Z_Darman_2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Darman_2.Caption = ""
        Me.Z_Darman_2.Enabled = False
        Me.Z_Darman_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Darman_2.ID = "0"
        Me.Z_Darman_2.IS_NextFocus = True
        Me.Z_Darman_2.Kala_NoeCode = 0
        Me.Z_Darman_2.Location = New System.Drawing.Point(12, 26)
        Me.Z_Darman_2.Name = "Z_Darman_2"
        Me.Z_Darman_2.Name_Code = "Code_M_Kasr"
        Me.Z_Darman_2.Name_Name = "'فرم ' + ltrim(Code_M_Kasr)"
        Me.Z_Darman_2.Name_Table = "M_Kasr"
        Me.Z_Darman_2.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_HG_Kasr
        Me.Z_Darman_2.NoeCode = 0
        Me.Z_Darman_2.Size = New System.Drawing.Size(182, 36)
        Me.Z_Darman_2.SQL = Nothing
        Me.Z_Darman_2.TabIndex = 2
        '
        'CHB_Mosavabe
        '
        Me.CHB_Mosavabe.AutoSize = True
        Me.CHB_Mosavabe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mosavabe.IS_NextFocus = True
        Me.CHB_Mosavabe.Location = New System.Drawing.Point(497, 378)
        Me.CHB_Mosavabe.Name = "CHB_Mosavabe"
        Me.CHB_Mosavabe.Size = New System.Drawing.Size(77, 33)
        Me.CHB_Mosavabe.TabIndex = 20
        Me.CHB_Mosavabe.Text = "مصوبه:"
        Me.CHB_Mosavabe.UseVisualStyleBackColor = False
        '
        'Z_Darman_1
        '
        Me.Z_Darman_1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Darman_1.Caption = ""
        Me.Z_Darman_1.Enabled = False
        Me.Z_Darman_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Darman_1.ID = "0"
        Me.Z_Darman_1.IS_NextFocus = True
        Me.Z_Darman_1.Kala_NoeCode = 0
        Me.Z_Darman_1.Location = New System.Drawing.Point(223, 26)
        Me.Z_Darman_1.Name = "Z_Darman_1"
        Me.Z_Darman_1.Name_Code = "Code_M_Kasr"
        Me.Z_Darman_1.Name_Name = "'فرم ' + ltrim(Code_M_Kasr)"
        Me.Z_Darman_1.Name_Table = "M_Kasr"
        Me.Z_Darman_1.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_HG_Kasr
        Me.Z_Darman_1.NoeCode = 0
        Me.Z_Darman_1.Size = New System.Drawing.Size(182, 36)
        Me.Z_Darman_1.SQL = Nothing
        Me.Z_Darman_1.TabIndex = 1
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.Radif
        Me.txt_Matn.IS_Validate = False
        Me.txt_Matn.Location = New System.Drawing.Point(12, 426)
        Me.txt_Matn.MaxLength = 50
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(418, 36)
        Me.txt_Matn.TabIndex = 23
        '
        'CHB_Matn
        '
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(470, 428)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(104, 33)
        Me.CHB_Matn.TabIndex = 22
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(436, 328)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(138, 33)
        Me.CHB_Noe.TabIndex = 18
        Me.CHB_Noe.Text = "نوع کسر و اضافه:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 525)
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
        Me.Z_Costume1.Name_Table = "M_Kasr"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(574, 515)
        Me.Z_Costume1.TabIndex = 2
        '
        'Frm_G_M_HG_Kasr
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(614, 650)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_M_HG_Kasr"
        Me.Text = "گزارش کسر و اضافات مستمری"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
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
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents Z_Darman_1 As Renbeno.Z_SH
    Friend WithEvents Z_Darman_2 As Renbeno.Z_SH
    Friend WithEvents Z_Hesab2 As Renbeno.Z_SH
    Friend WithEvents Z_Hesab1 As Renbeno.Z_SH
    Friend WithEvents CHB_Sarfasl As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Fish As System.Windows.Forms.Label
    Friend WithEvents lblTa_Fish As System.Windows.Forms.Label
    Friend WithEvents lblAz_P1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Price1 As ESH.Tools.Checkbox
    Friend WithEvents lblTa_P1 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_1 As ESH.Tools.Z_Price
    Friend WithEvents Z_Price_2 As ESH.Tools.Z_Price
    Friend WithEvents COM_Kasr As ESH.Tools.ComboBox
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents Z_Date4 As Renbeno.Z_Date
    Friend WithEvents COM_Bloke As ESH.Tools.ComboBox
    Friend WithEvents Z_Masavabe As Renbeno.Z_SH
    Friend WithEvents Z_List_Kasr As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Mosavabe As ESH.Tools.Checkbox
    Friend WithEvents lblAz_P2 As System.Windows.Forms.Label
    Friend WithEvents CHB_D3 As ESH.Tools.Checkbox
    Friend WithEvents lblTa_P2 As System.Windows.Forms.Label
    Friend WithEvents lblAz_Ghabz As System.Windows.Forms.Label
    Friend WithEvents lblTa_Ghabz As System.Windows.Forms.Label
    Friend WithEvents CHB_D2 As ESH.Tools.Checkbox
    Friend WithEvents Z_Date6 As Renbeno.Z_Date
    Friend WithEvents Z_Date5 As Renbeno.Z_Date
    Friend WithEvents CHB_Vaziat As ESH.Tools.Checkbox
    Friend WithEvents CHB_CNoe As ESH.Tools.Checkbox
End Class
