<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_K_Ghabz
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
        Me.lblTa_KH = New System.Windows.Forms.Label()
        Me.CHB_Mojavez = New ESH.Tools.Checkbox()
        Me.lblAz_KH = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.txtCode1 = New ESH.Tools.Textbox()
        Me.txtCode2 = New ESH.Tools.Textbox()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Z_Hesab2 = New Renbeno.Z_SH()
        Me.Z_Hesab1 = New Renbeno.Z_SH()
        Me.CHB_Fish = New ESH.Tools.Checkbox()
        Me.lblaz_Fish = New System.Windows.Forms.Label()
        Me.lblTa_Fish = New System.Windows.Forms.Label()
        Me.txt_Sanad_1 = New ESH.Tools.Textbox()
        Me.lblAz_Sanad = New System.Windows.Forms.Label()
        Me.txt_Sanad_2 = New ESH.Tools.Textbox()
        Me.lblTa_Sanad = New System.Windows.Forms.Label()
        Me.CHB_Sanad = New ESH.Tools.Checkbox()
        Me.CMB_BGN = New ESH.Tools.ComboBox()
        Me.CHB_Monasebat = New ESH.Tools.Checkbox()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.Z_Date4 = New Renbeno.Z_Date()
        Me.lblTa_D2 = New System.Windows.Forms.Label()
        Me.lblaz_D2 = New System.Windows.Forms.Label()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.CHB_Date2 = New ESH.Tools.Checkbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Date6 = New Renbeno.Z_Date()
        Me.lblTa_Mojadad = New System.Windows.Forms.Label()
        Me.lblAz_Mojadad = New System.Windows.Forms.Label()
        Me.Z_Date5 = New Renbeno.Z_Date()
        Me.CHB_Mojadad = New ESH.Tools.Checkbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CHB_SUM_Tahod_M = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Khadamat = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Taj = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Tahod = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Zebh = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Aytam = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Ghabz = New ESH.Tools.Checkbox()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(517, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهن" & _
                "د شد")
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
        Me.Cmd_Chart.Location = New System.Drawing.Point(387, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهن" & _
                "د شد")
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
        Me.GroupBox1.Location = New System.Drawing.Point(8, 496)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(598, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'CHB_Contact
        '
        Me.CHB_Contact.AutoSize = True
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(465, 28)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(109, 33)
        Me.CHB_Contact.TabIndex = 0
        Me.CHB_Contact.Text = "شماره قبض:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(467, 233)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(107, 33)
        Me.CHB_Date.TabIndex = 12
        Me.CHB_Date.Text = "تاریخ صدور:"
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
        Me.lblAz3.Location = New System.Drawing.Point(383, 235)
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
        Me.lblTa3.Location = New System.Drawing.Point(186, 235)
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
        Me.lblTa_KH.Location = New System.Drawing.Point(186, 134)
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
        Me.CHB_Mojavez.Location = New System.Drawing.Point(513, 132)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Mojavez.TabIndex = 6
        Me.CHB_Mojavez.Text = "مبلغ:"
        Me.CHB_Mojavez.UseVisualStyleBackColor = False
        '
        'lblAz_KH
        '
        Me.lblAz_KH.AutoSize = True
        Me.lblAz_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_KH.Enabled = False
        Me.lblAz_KH.Location = New System.Drawing.Point(383, 134)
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
        Me.Z_Date2.Location = New System.Drawing.Point(12, 231)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 14
        Me.Z_Date2.Value = "1387/01/01"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.Z_IS_No_Sale = True
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(214, 231)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 13
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.Z_IS_No_Sale = True
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(214, 130)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_1.TabIndex = 7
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
        Me.Z_Price_2.Location = New System.Drawing.Point(12, 130)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_2.TabIndex = 8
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
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Kala_NoeCode = 0
        Me.Z_Tahsildar.Location = New System.Drawing.Point(12, 333)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(438, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 19
        Me.Z_Tahsildar.Value = CType(0, Long)
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(9, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 487)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_Hesab2)
        Me.TabPage1.Controls.Add(Me.Z_Hesab1)
        Me.TabPage1.Controls.Add(Me.CHB_Fish)
        Me.TabPage1.Controls.Add(Me.lblaz_Fish)
        Me.TabPage1.Controls.Add(Me.lblTa_Fish)
        Me.TabPage1.Controls.Add(Me.txt_Sanad_1)
        Me.TabPage1.Controls.Add(Me.lblAz_Sanad)
        Me.TabPage1.Controls.Add(Me.txt_Sanad_2)
        Me.TabPage1.Controls.Add(Me.lblTa_Sanad)
        Me.TabPage1.Controls.Add(Me.CHB_Sanad)
        Me.TabPage1.Controls.Add(Me.CMB_BGN)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.CHB_Monasebat)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.CHB_Date)
        Me.TabPage1.Controls.Add(Me.lblAz3)
        Me.TabPage1.Controls.Add(Me.CHB_Tahsildar)
        Me.TabPage1.Controls.Add(Me.lblTa3)
        Me.TabPage1.Controls.Add(Me.lblAz_KH)
        Me.TabPage1.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage1.Controls.Add(Me.CHB_Mojavez)
        Me.TabPage1.Controls.Add(Me.lblTa_KH)
        Me.TabPage1.Controls.Add(Me.txtCode1)
        Me.TabPage1.Controls.Add(Me.lblAz1)
        Me.TabPage1.Controls.Add(Me.Z_Price_1)
        Me.TabPage1.Controls.Add(Me.Z_Price_2)
        Me.TabPage1.Controls.Add(Me.txtCode2)
        Me.TabPage1.Controls.Add(Me.lblTa1)
        Me.TabPage1.Controls.Add(Me.Z_Date4)
        Me.TabPage1.Controls.Add(Me.lblTa_D2)
        Me.TabPage1.Controls.Add(Me.CHB_Contact)
        Me.TabPage1.Controls.Add(Me.lblaz_D2)
        Me.TabPage1.Controls.Add(Me.Z_Date3)
        Me.TabPage1.Controls.Add(Me.CHB_Date2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 445)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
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
        Me.Z_Hesab2.Location = New System.Drawing.Point(12, 179)
        Me.Z_Hesab2.Name = "Z_Hesab2"
        Me.Z_Hesab2.Name_Code = "Code_HS"
        Me.Z_Hesab2.Name_Name = "Name_HS"
        Me.Z_Hesab2.Name_Table = "S_Hesab"
        Me.Z_Hesab2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = 0
        Me.Z_Hesab2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab2.SQL = "AND Noe_HS =1"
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
        Me.Z_Hesab1.Kala_NoeCode = 0
        Me.Z_Hesab1.Location = New System.Drawing.Point(214, 179)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = 0
        Me.Z_Hesab1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab1.SQL = "AND Noe_HS =1"
        Me.Z_Hesab1.TabIndex = 10
        Me.Z_Hesab1.Value = CType(0, Long)
        '
        'CHB_Fish
        '
        Me.CHB_Fish.AutoSize = True
        Me.CHB_Fish.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Fish.IS_NextFocus = True
        Me.CHB_Fish.Location = New System.Drawing.Point(487, 181)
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
        Me.lblaz_Fish.Location = New System.Drawing.Point(383, 183)
        Me.lblaz_Fish.Name = "lblaz_Fish"
        Me.lblaz_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Fish.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Fish.TabIndex = 41
        Me.lblaz_Fish.Text = "از"
        '
        'lblTa_Fish
        '
        Me.lblTa_Fish.AutoSize = True
        Me.lblTa_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Fish.Enabled = False
        Me.lblTa_Fish.Location = New System.Drawing.Point(186, 183)
        Me.lblTa_Fish.Name = "lblTa_Fish"
        Me.lblTa_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Fish.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Fish.TabIndex = 42
        Me.lblTa_Fish.Text = "تا"
        '
        'txt_Sanad_1
        '
        Me.txt_Sanad_1.Enabled = False
        Me.txt_Sanad_1.IS_NextFocus = True
        Me.txt_Sanad_1.IS_No_Clear = False
        Me.txt_Sanad_1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Sanad_1.IS_Validate = True
        Me.txt_Sanad_1.Location = New System.Drawing.Point(214, 76)
        Me.txt_Sanad_1.MaxLength = 6
        Me.txt_Sanad_1.Name = "txt_Sanad_1"
        Me.txt_Sanad_1.Size = New System.Drawing.Size(167, 36)
        Me.txt_Sanad_1.TabIndex = 4
        Me.txt_Sanad_1.Text = "0"
        Me.txt_Sanad_1.Value = CType(0, Long)
        '
        'lblAz_Sanad
        '
        Me.lblAz_Sanad.AutoSize = True
        Me.lblAz_Sanad.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Sanad.Enabled = False
        Me.lblAz_Sanad.Location = New System.Drawing.Point(383, 80)
        Me.lblAz_Sanad.Name = "lblAz_Sanad"
        Me.lblAz_Sanad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Sanad.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_Sanad.TabIndex = 34
        Me.lblAz_Sanad.Text = "از"
        '
        'txt_Sanad_2
        '
        Me.txt_Sanad_2.Enabled = False
        Me.txt_Sanad_2.IS_NextFocus = True
        Me.txt_Sanad_2.IS_No_Clear = False
        Me.txt_Sanad_2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Sanad_2.IS_Validate = True
        Me.txt_Sanad_2.Location = New System.Drawing.Point(12, 76)
        Me.txt_Sanad_2.MaxLength = 6
        Me.txt_Sanad_2.Name = "txt_Sanad_2"
        Me.txt_Sanad_2.Size = New System.Drawing.Size(167, 36)
        Me.txt_Sanad_2.TabIndex = 5
        Me.txt_Sanad_2.Text = "0"
        Me.txt_Sanad_2.Value = CType(0, Long)
        '
        'lblTa_Sanad
        '
        Me.lblTa_Sanad.AutoSize = True
        Me.lblTa_Sanad.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Sanad.Enabled = False
        Me.lblTa_Sanad.Location = New System.Drawing.Point(186, 80)
        Me.lblTa_Sanad.Name = "lblTa_Sanad"
        Me.lblTa_Sanad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Sanad.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Sanad.TabIndex = 37
        Me.lblTa_Sanad.Text = "تا"
        '
        'CHB_Sanad
        '
        Me.CHB_Sanad.AutoSize = True
        Me.CHB_Sanad.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sanad.IS_NextFocus = True
        Me.CHB_Sanad.Location = New System.Drawing.Point(469, 78)
        Me.CHB_Sanad.Name = "CHB_Sanad"
        Me.CHB_Sanad.Size = New System.Drawing.Size(105, 33)
        Me.CHB_Sanad.TabIndex = 3
        Me.CHB_Sanad.Text = "شماره سند:"
        Me.CHB_Sanad.UseVisualStyleBackColor = False
        '
        'CMB_BGN
        '
        Me.CMB_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMB_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BGN.Enabled = False
        Me.CMB_BGN.FormattingEnabled = True
        Me.CMB_BGN.IS_NextFocus = True
        Me.CMB_BGN.Items.AddRange(New Object() {"صدوری", "وصولی", "مراجعه مجدد", "عدم پرداخت"})
        Me.CMB_BGN.Location = New System.Drawing.Point(302, 385)
        Me.CMB_BGN.Name = "CMB_BGN"
        Me.CMB_BGN.Size = New System.Drawing.Size(148, 37)
        Me.CMB_BGN.TabIndex = 21
        Me.CMB_BGN.Value = -1
        '
        'CHB_Monasebat
        '
        Me.CHB_Monasebat.AutoSize = True
        Me.CHB_Monasebat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Monasebat.IS_NextFocus = True
        Me.CHB_Monasebat.Location = New System.Drawing.Point(490, 387)
        Me.CHB_Monasebat.Name = "CHB_Monasebat"
        Me.CHB_Monasebat.Size = New System.Drawing.Size(84, 33)
        Me.CHB_Monasebat.TabIndex = 20
        Me.CHB_Monasebat.Text = "وضعیت:"
        Me.CHB_Monasebat.UseVisualStyleBackColor = False
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.AutoSize = True
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(480, 335)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Tahsildar.TabIndex = 18
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'Z_Date4
        '
        Me.Z_Date4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date4.Enabled = False
        Me.Z_Date4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date4.IS_NextFocus = True
        Me.Z_Date4.Location = New System.Drawing.Point(12, 283)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date4.TabIndex = 17
        Me.Z_Date4.Value = "1387/01/01"
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.Z_IS_No_Sale = True
        '
        'lblTa_D2
        '
        Me.lblTa_D2.AutoSize = True
        Me.lblTa_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D2.Enabled = False
        Me.lblTa_D2.Location = New System.Drawing.Point(186, 287)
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
        Me.lblaz_D2.Location = New System.Drawing.Point(383, 287)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D2.TabIndex = 16
        Me.lblaz_D2.Text = "از"
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(214, 283)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date3.TabIndex = 16
        Me.Z_Date3.Value = "1387/01/01"
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.Z_IS_No_Sale = True
        '
        'CHB_Date2
        '
        Me.CHB_Date2.AutoSize = True
        Me.CHB_Date2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date2.IS_NextFocus = True
        Me.CHB_Date2.Location = New System.Drawing.Point(468, 285)
        Me.CHB_Date2.Name = "CHB_Date2"
        Me.CHB_Date2.Size = New System.Drawing.Size(106, 33)
        Me.CHB_Date2.TabIndex = 15
        Me.CHB_Date2.Text = "تاریخ وصول:"
        Me.CHB_Date2.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.Z_Date6)
        Me.TabPage2.Controls.Add(Me.lblTa_Mojadad)
        Me.TabPage2.Controls.Add(Me.lblAz_Mojadad)
        Me.TabPage2.Controls.Add(Me.Z_Date5)
        Me.TabPage2.Controls.Add(Me.CHB_Mojadad)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 445)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "سایر"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Date6
        '
        Me.Z_Date6.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date6.Enabled = False
        Me.Z_Date6.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date6.IS_NextFocus = True
        Me.Z_Date6.Location = New System.Drawing.Point(12, 26)
        Me.Z_Date6.Name = "Z_Date6"
        Me.Z_Date6.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date6.TabIndex = 2
        Me.Z_Date6.Value = "1387/01/01"
        Me.Z_Date6.Z_IS_No_Roz = False
        Me.Z_Date6.Z_IS_No_Sale = True
        '
        'lblTa_Mojadad
        '
        Me.lblTa_Mojadad.AutoSize = True
        Me.lblTa_Mojadad.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Mojadad.Enabled = False
        Me.lblTa_Mojadad.Location = New System.Drawing.Point(186, 30)
        Me.lblTa_Mojadad.Name = "lblTa_Mojadad"
        Me.lblTa_Mojadad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Mojadad.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Mojadad.TabIndex = 4
        Me.lblTa_Mojadad.Text = "تا"
        '
        'lblAz_Mojadad
        '
        Me.lblAz_Mojadad.AutoSize = True
        Me.lblAz_Mojadad.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Mojadad.Enabled = False
        Me.lblAz_Mojadad.Location = New System.Drawing.Point(383, 30)
        Me.lblAz_Mojadad.Name = "lblAz_Mojadad"
        Me.lblAz_Mojadad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Mojadad.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_Mojadad.TabIndex = 3
        Me.lblAz_Mojadad.Text = "از"
        '
        'Z_Date5
        '
        Me.Z_Date5.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date5.Enabled = False
        Me.Z_Date5.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date5.IS_NextFocus = True
        Me.Z_Date5.Location = New System.Drawing.Point(214, 26)
        Me.Z_Date5.Name = "Z_Date5"
        Me.Z_Date5.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date5.TabIndex = 1
        Me.Z_Date5.Value = "1387/01/01"
        Me.Z_Date5.Z_IS_No_Roz = False
        Me.Z_Date5.Z_IS_No_Sale = True
        '
        'CHB_Mojadad
        '
        Me.CHB_Mojadad.AutoSize = True
        Me.CHB_Mojadad.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mojadad.IS_NextFocus = True
        Me.CHB_Mojadad.Location = New System.Drawing.Point(418, 28)
        Me.CHB_Mojadad.Name = "CHB_Mojadad"
        Me.CHB_Mojadad.Size = New System.Drawing.Size(156, 33)
        Me.CHB_Mojadad.TabIndex = 0
        Me.CHB_Mojadad.Text = "تاریخ عملیات مجدد:"
        Me.CHB_Mojadad.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Tahod_M)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Khadamat)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Taj)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Tahod)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Zebh)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Aytam)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Ghabz)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 78)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(562, 146)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "نوع"
        '
        'CHB_SUM_Tahod_M
        '
        Me.CHB_SUM_Tahod_M.AutoSize = True
        Me.CHB_SUM_Tahod_M.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Tahod_M.Checked = True
        Me.CHB_SUM_Tahod_M.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Tahod_M.IS_NextFocus = True
        Me.CHB_SUM_Tahod_M.Location = New System.Drawing.Point(210, 35)
        Me.CHB_SUM_Tahod_M.Name = "CHB_SUM_Tahod_M"
        Me.CHB_SUM_Tahod_M.Size = New System.Drawing.Size(127, 33)
        Me.CHB_SUM_Tahod_M.TabIndex = 8
        Me.CHB_SUM_Tahod_M.Text = "تعهدات مستمر"
        Me.CHB_SUM_Tahod_M.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Khadamat
        '
        Me.CHB_SUM_Khadamat.AutoSize = True
        Me.CHB_SUM_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Khadamat.Checked = True
        Me.CHB_SUM_Khadamat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Khadamat.IS_NextFocus = True
        Me.CHB_SUM_Khadamat.Location = New System.Drawing.Point(257, 68)
        Me.CHB_SUM_Khadamat.Name = "CHB_SUM_Khadamat"
        Me.CHB_SUM_Khadamat.Size = New System.Drawing.Size(80, 33)
        Me.CHB_SUM_Khadamat.TabIndex = 6
        Me.CHB_SUM_Khadamat.Text = "خدمات"
        Me.CHB_SUM_Khadamat.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Taj
        '
        Me.CHB_SUM_Taj.AutoSize = True
        Me.CHB_SUM_Taj.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Taj.Checked = True
        Me.CHB_SUM_Taj.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Taj.IS_NextFocus = True
        Me.CHB_SUM_Taj.Location = New System.Drawing.Point(462, 101)
        Me.CHB_SUM_Taj.Name = "CHB_SUM_Taj"
        Me.CHB_SUM_Taj.Size = New System.Drawing.Size(74, 33)
        Me.CHB_SUM_Taj.TabIndex = 5
        Me.CHB_SUM_Taj.Text = "تاج گل"
        Me.CHB_SUM_Taj.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Tahod
        '
        Me.CHB_SUM_Tahod.AutoSize = True
        Me.CHB_SUM_Tahod.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Tahod.Checked = True
        Me.CHB_SUM_Tahod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Tahod.IS_NextFocus = True
        Me.CHB_SUM_Tahod.Location = New System.Drawing.Point(36, 35)
        Me.CHB_SUM_Tahod.Name = "CHB_SUM_Tahod"
        Me.CHB_SUM_Tahod.Size = New System.Drawing.Size(81, 33)
        Me.CHB_SUM_Tahod.TabIndex = 4
        Me.CHB_SUM_Tahod.Text = "تعهدات"
        Me.CHB_SUM_Tahod.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Zebh
        '
        Me.CHB_SUM_Zebh.AutoSize = True
        Me.CHB_SUM_Zebh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Zebh.Checked = True
        Me.CHB_SUM_Zebh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Zebh.IS_NextFocus = True
        Me.CHB_SUM_Zebh.Location = New System.Drawing.Point(436, 68)
        Me.CHB_SUM_Zebh.Name = "CHB_SUM_Zebh"
        Me.CHB_SUM_Zebh.Size = New System.Drawing.Size(100, 33)
        Me.CHB_SUM_Zebh.TabIndex = 3
        Me.CHB_SUM_Zebh.Text = "ذبح قربانی"
        Me.CHB_SUM_Zebh.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Aytam
        '
        Me.CHB_SUM_Aytam.AutoSize = True
        Me.CHB_SUM_Aytam.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Aytam.Checked = True
        Me.CHB_SUM_Aytam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Aytam.IS_NextFocus = True
        Me.CHB_SUM_Aytam.Location = New System.Drawing.Point(235, 101)
        Me.CHB_SUM_Aytam.Name = "CHB_SUM_Aytam"
        Me.CHB_SUM_Aytam.Size = New System.Drawing.Size(102, 33)
        Me.CHB_SUM_Aytam.TabIndex = 2
        Me.CHB_SUM_Aytam.Text = "حامیان ایتام"
        Me.CHB_SUM_Aytam.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Ghabz
        '
        Me.CHB_SUM_Ghabz.AutoSize = True
        Me.CHB_SUM_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Ghabz.Checked = True
        Me.CHB_SUM_Ghabz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Ghabz.IS_NextFocus = True
        Me.CHB_SUM_Ghabz.Location = New System.Drawing.Point(358, 35)
        Me.CHB_SUM_Ghabz.Name = "CHB_SUM_Ghabz"
        Me.CHB_SUM_Ghabz.Size = New System.Drawing.Size(178, 33)
        Me.CHB_SUM_Ghabz.TabIndex = 1
        Me.CHB_SUM_Ghabz.Text = "قبوض مشارکت ماهیانه"
        Me.CHB_SUM_Ghabz.UseVisualStyleBackColor = False
        '
        'Frm_G_K_Ghabz
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(615, 572)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_K_Ghabz"
        Me.Text = "گزارش قبوض مشارکت"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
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
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents Z_Date4 As Renbeno.Z_Date
    Friend WithEvents CHB_Date2 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents lblTa_D2 As System.Windows.Forms.Label
    Friend WithEvents CHB_Monasebat As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents CMB_BGN As ESH.Tools.ComboBox
    Friend WithEvents txt_Sanad_1 As ESH.Tools.Textbox
    Friend WithEvents lblAz_Sanad As System.Windows.Forms.Label
    Friend WithEvents txt_Sanad_2 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Sanad As System.Windows.Forms.Label
    Friend WithEvents CHB_Sanad As ESH.Tools.Checkbox
    Friend WithEvents Z_Hesab2 As Renbeno.Z_SH
    Friend WithEvents Z_Hesab1 As Renbeno.Z_SH
    Friend WithEvents CHB_Fish As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Fish As System.Windows.Forms.Label
    Friend WithEvents lblTa_Fish As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Date6 As Renbeno.Z_Date
    Friend WithEvents lblTa_Mojadad As System.Windows.Forms.Label
    Friend WithEvents lblAz_Mojadad As System.Windows.Forms.Label
    Friend WithEvents Z_Date5 As Renbeno.Z_Date
    Friend WithEvents CHB_Mojadad As ESH.Tools.Checkbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_SUM_Tahod_M As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Khadamat As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Taj As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Tahod As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Zebh As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Aytam As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Ghabz As ESH.Tools.Checkbox
End Class
