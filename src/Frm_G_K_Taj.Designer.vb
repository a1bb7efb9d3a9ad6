<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_K_Taj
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
        Dim Cls_Custome1 As Cls_Custome = New Cls_Custome()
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
        Me.Z_List_Sefaresh = New Renbeno.Z_Select_Report()
        Me.CHB_Sefaresh = New ESH.Tools.Checkbox()
        Me.Z_Hesab2 = New Renbeno.Z_SH()
        Me.Z_Hesab1 = New Renbeno.Z_SH()
        Me.Z_List_Shive = New Renbeno.Z_Select_Report()
        Me.CHB_Shive = New ESH.Tools.Checkbox()
        Me.Z_List_Noe = New Renbeno.Z_Select_Report()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.CHB_Fish = New ESH.Tools.Checkbox()
        Me.lblaz_Fish = New System.Windows.Forms.Label()
        Me.lblTa_Fish = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.COM_Noe = New ESH.Tools.ComboBox()
        Me.CHB_Pardakht = New ESH.Tools.Checkbox()
        Me.txt_Sefaresh = New ESH.Tools.Textbox()
        Me.CHB_SefareshD = New ESH.Tools.Checkbox()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.Z_Select_Tree_ADD = New ESH.Tools.Z_Select_Report_Tree()
        Me.CHB_ADD = New ESH.Tools.Checkbox()
        Me.txt_Ehda = New ESH.Tools.Textbox()
        Me.CHB_Ehda = New ESH.Tools.Checkbox()
        Me.Z_Marhom = New Z_Select()
        Me.CHB_Marhom = New ESH.Tools.Checkbox()
        Me.Z_Date5 = New Renbeno.Z_Date()
        Me.Z_Date6 = New Renbeno.Z_Date()
        Me.lblTa_D3 = New System.Windows.Forms.Label()
        Me.lblaz_D3 = New System.Windows.Forms.Label()
        Me.CHB_Date3 = New ESH.Tools.Checkbox()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.Z_Date4 = New Renbeno.Z_Date()
        Me.lblTa_D2 = New System.Windows.Forms.Label()
        Me.lblaz_D2 = New System.Windows.Forms.Label()
        Me.CHB_Date2 = New ESH.Tools.Checkbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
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
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Fan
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
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Fan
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
        Me.Z_Tahsildar.Location = New System.Drawing.Point(12, 232)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(438, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 13
        Me.Z_Tahsildar.Value = CType(0, Long)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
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
        Me.TabPage1.Controls.Add(Me.Z_List_Sefaresh)
        Me.TabPage1.Controls.Add(Me.CHB_Sefaresh)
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
        Me.TabPage1.Controls.Add(Me.CHB_Tahsildar)
        Me.TabPage1.Controls.Add(Me.lblTa3)
        Me.TabPage1.Controls.Add(Me.lblAz_KH)
        Me.TabPage1.Controls.Add(Me.Z_Tahsildar)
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
        'Z_List_Sefaresh
        '
        Me.Z_List_Sefaresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Sefaresh.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Sefaresh.Caption = "نوع سفارش:"
        Me.Z_List_Sefaresh.Enabled = False
        Me.Z_List_Sefaresh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Sefaresh.IS_NextFocus = True
        Me.Z_List_Sefaresh.Location = New System.Drawing.Point(12, 337)
        Me.Z_List_Sefaresh.Name = "Z_List_Sefaresh"
        Me.Z_List_Sefaresh.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Noe_Sefaresh
        Me.Z_List_Sefaresh.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Sefaresh.SQL_Filter = Nothing
        Me.Z_List_Sefaresh.TabIndex = 17
        '
        'CHB_Sefaresh
        '
        Me.CHB_Sefaresh.AutoSize = True
        Me.CHB_Sefaresh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sefaresh.IS_NextFocus = True
        Me.CHB_Sefaresh.Location = New System.Drawing.Point(466, 339)
        Me.CHB_Sefaresh.Name = "CHB_Sefaresh"
        Me.CHB_Sefaresh.Size = New System.Drawing.Size(108, 33)
        Me.CHB_Sefaresh.TabIndex = 16
        Me.CHB_Sefaresh.Text = "نوع سفارش:"
        Me.CHB_Sefaresh.UseVisualStyleBackColor = False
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
        Me.Z_Hesab2.Location = New System.Drawing.Point(12, 182)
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
        Me.Z_Hesab1.Location = New System.Drawing.Point(214, 182)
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
        Me.Z_List_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Noe_Marasam
        Me.Z_List_Noe.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Noe.SQL_Filter = Nothing
        Me.Z_List_Noe.TabIndex = 15
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(473, 286)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(101, 33)
        Me.CHB_Noe.TabIndex = 14
        Me.CHB_Noe.Text = "نوع مراسم:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.AutoSize = True
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(480, 234)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Tahsildar.TabIndex = 12
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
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
        Me.TabPage3.Controls.Add(Me.COM_Noe)
        Me.TabPage3.Controls.Add(Me.CHB_Pardakht)
        Me.TabPage3.Controls.Add(Me.txt_Sefaresh)
        Me.TabPage3.Controls.Add(Me.CHB_SefareshD)
        Me.TabPage3.Controls.Add(Me.txt_Matn)
        Me.TabPage3.Controls.Add(Me.CHB_Matn)
        Me.TabPage3.Controls.Add(Me.Z_Select_Tree_ADD)
        Me.TabPage3.Controls.Add(Me.CHB_ADD)
        Me.TabPage3.Controls.Add(Me.txt_Ehda)
        Me.TabPage3.Controls.Add(Me.CHB_Ehda)
        Me.TabPage3.Controls.Add(Me.Z_Marhom)
        Me.TabPage3.Controls.Add(Me.CHB_Marhom)
        Me.TabPage3.Controls.Add(Me.Z_Date5)
        Me.TabPage3.Controls.Add(Me.Z_Date6)
        Me.TabPage3.Controls.Add(Me.lblTa_D3)
        Me.TabPage3.Controls.Add(Me.lblaz_D3)
        Me.TabPage3.Controls.Add(Me.CHB_Date3)
        Me.TabPage3.Controls.Add(Me.Z_Date3)
        Me.TabPage3.Controls.Add(Me.Z_Date4)
        Me.TabPage3.Controls.Add(Me.lblTa_D2)
        Me.TabPage3.Controls.Add(Me.lblaz_D2)
        Me.TabPage3.Controls.Add(Me.CHB_Date2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(586, 434)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "سایر"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'COM_Noe
        '
        Me.COM_Noe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Noe.Enabled = False
        Me.COM_Noe.FormattingEnabled = True
        Me.COM_Noe.IS_NextFocus = True
        Me.COM_Noe.Items.AddRange(New Object() {"1 - بدون پرداختی ها", "2 - دارای پرداختی ها", "3 - تسویه شده ها", "4 - تسویه نشده ها"})
        Me.COM_Noe.Location = New System.Drawing.Point(12, 380)
        Me.COM_Noe.Name = "COM_Noe"
        Me.COM_Noe.Size = New System.Drawing.Size(369, 37)
        Me.COM_Noe.TabIndex = 27
        Me.COM_Noe.Value = -1
        '
        'CHB_Pardakht
        '
        Me.CHB_Pardakht.AutoSize = True
        Me.CHB_Pardakht.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Pardakht.IS_NextFocus = True
        Me.CHB_Pardakht.Location = New System.Drawing.Point(426, 382)
        Me.CHB_Pardakht.Name = "CHB_Pardakht"
        Me.CHB_Pardakht.Size = New System.Drawing.Size(139, 33)
        Me.CHB_Pardakht.TabIndex = 26
        Me.CHB_Pardakht.Text = "وضعیت پرداخت:"
        Me.CHB_Pardakht.UseVisualStyleBackColor = False
        '
        'txt_Sefaresh
        '
        Me.txt_Sefaresh.Enabled = False
        Me.txt_Sefaresh.IS_NextFocus = True
        Me.txt_Sefaresh.IS_No_Clear = False
        Me.txt_Sefaresh.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Sefaresh.IS_Validate = False
        Me.txt_Sefaresh.Location = New System.Drawing.Point(12, 326)
        Me.txt_Sefaresh.MaxLength = 50
        Me.txt_Sefaresh.Name = "txt_Sefaresh"
        Me.txt_Sefaresh.Size = New System.Drawing.Size(369, 36)
        Me.txt_Sefaresh.TabIndex = 25
        Me.txt_Sefaresh.Value = ""
        '
        'CHB_SefareshD
        '
        Me.CHB_SefareshD.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SefareshD.IS_NextFocus = True
        Me.CHB_SefareshD.Location = New System.Drawing.Point(411, 328)
        Me.CHB_SefareshD.Name = "CHB_SefareshD"
        Me.CHB_SefareshD.Size = New System.Drawing.Size(154, 33)
        Me.CHB_SefareshD.TabIndex = 24
        Me.CHB_SefareshD.Text = "سفارش دهنده:"
        Me.CHB_SefareshD.UseVisualStyleBackColor = False
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Matn.IS_Validate = False
        Me.txt_Matn.Location = New System.Drawing.Point(12, 230)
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
        Me.CHB_Matn.Location = New System.Drawing.Point(411, 232)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(154, 33)
        Me.CHB_Matn.TabIndex = 10
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'Z_Select_Tree_ADD
        '
        Me.Z_Select_Tree_ADD.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select_Tree_ADD.Caption = "آدرس"
        Me.Z_Select_Tree_ADD.Enabled = False
        Me.Z_Select_Tree_ADD.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Select_Tree_ADD.Location = New System.Drawing.Point(12, 278)
        Me.Z_Select_Tree_ADD.Name = "Z_Select_Tree_ADD"
        Me.Z_Select_Tree_ADD.Size = New System.Drawing.Size(369, 36)
        Me.Z_Select_Tree_ADD.SQL_String = ""
        Me.Z_Select_Tree_ADD.TabIndex = 13
        '
        'CHB_ADD
        '
        Me.CHB_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_ADD.BackColor = System.Drawing.Color.Transparent
        Me.CHB_ADD.IS_NextFocus = True
        Me.CHB_ADD.Location = New System.Drawing.Point(411, 283)
        Me.CHB_ADD.Name = "CHB_ADD"
        Me.CHB_ADD.Size = New System.Drawing.Size(154, 27)
        Me.CHB_ADD.TabIndex = 12
        Me.CHB_ADD.Text = "آدرس مراسم:"
        Me.CHB_ADD.UseVisualStyleBackColor = False
        '
        'txt_Ehda
        '
        Me.txt_Ehda.Enabled = False
        Me.txt_Ehda.IS_NextFocus = True
        Me.txt_Ehda.IS_No_Clear = False
        Me.txt_Ehda.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Ehda.IS_Validate = False
        Me.txt_Ehda.Location = New System.Drawing.Point(12, 182)
        Me.txt_Ehda.MaxLength = 50
        Me.txt_Ehda.Name = "txt_Ehda"
        Me.txt_Ehda.Size = New System.Drawing.Size(369, 36)
        Me.txt_Ehda.TabIndex = 9
        Me.txt_Ehda.Value = ""
        '
        'CHB_Ehda
        '
        Me.CHB_Ehda.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ehda.IS_NextFocus = True
        Me.CHB_Ehda.Location = New System.Drawing.Point(411, 184)
        Me.CHB_Ehda.Name = "CHB_Ehda"
        Me.CHB_Ehda.Size = New System.Drawing.Size(154, 33)
        Me.CHB_Ehda.TabIndex = 8
        Me.CHB_Ehda.Text = "اهداء کننده:"
        Me.CHB_Ehda.UseVisualStyleBackColor = False
        '
        'Z_Marhom
        '
        Me.Z_Marhom.BackColor = System.Drawing.Color.Transparent
        Me.Z_Marhom.Caption = ""
        Me.Z_Marhom.Enabled = False
        Me.Z_Marhom.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Marhom.ID = ""
        Me.Z_Marhom.IS_Check = False
        Me.Z_Marhom.IS_NextFocus = True
        Me.Z_Marhom.Location = New System.Drawing.Point(12, 131)
        Me.Z_Marhom.Name = "Z_Marhom"
        Me.Z_Marhom.Name_Color = Nothing
        Me.Z_Marhom.Name_Table = "K_Taj_Marhom"
        Me.Z_Marhom.Size = New System.Drawing.Size(373, 36)
        Me.Z_Marhom.SQL_Filter = Nothing
        Me.Z_Marhom.SQL_Select = "*"
        Me.Z_Marhom.TabIndex = 7
        '
        'CHB_Marhom
        '
        Me.CHB_Marhom.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Marhom.IS_NextFocus = True
        Me.CHB_Marhom.Location = New System.Drawing.Point(411, 133)
        Me.CHB_Marhom.Name = "CHB_Marhom"
        Me.CHB_Marhom.Size = New System.Drawing.Size(154, 33)
        Me.CHB_Marhom.TabIndex = 6
        Me.CHB_Marhom.Text = "نام مرحوم/مرحومه:"
        Me.CHB_Marhom.UseVisualStyleBackColor = False
        '
        'Z_Date5
        '
        Me.Z_Date5.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date5.Enabled = False
        Me.Z_Date5.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date5.IS_NextFocus = True
        Me.Z_Date5.Location = New System.Drawing.Point(214, 80)
        Me.Z_Date5.Name = "Z_Date5"
        Me.Z_Date5.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date5.TabIndex = 4
        Me.Z_Date5.Value = "1387/01/01"
        Me.Z_Date5.Z_IS_No_Roz = False
        Me.Z_Date5.z_IS_No_Sale = True
        '
        'Z_Date6
        '
        Me.Z_Date6.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date6.Enabled = False
        Me.Z_Date6.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date6.IS_NextFocus = True
        Me.Z_Date6.Location = New System.Drawing.Point(12, 80)
        Me.Z_Date6.Name = "Z_Date6"
        Me.Z_Date6.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date6.TabIndex = 5
        Me.Z_Date6.Value = "1387/01/01"
        Me.Z_Date6.Z_IS_No_Roz = False
        Me.Z_Date6.z_IS_No_Sale = True
        '
        'lblTa_D3
        '
        Me.lblTa_D3.AutoSize = True
        Me.lblTa_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D3.Enabled = False
        Me.lblTa_D3.Location = New System.Drawing.Point(186, 84)
        Me.lblTa_D3.Name = "lblTa_D3"
        Me.lblTa_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D3.TabIndex = 23
        Me.lblTa_D3.Text = "تا"
        '
        'lblaz_D3
        '
        Me.lblaz_D3.AutoSize = True
        Me.lblaz_D3.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D3.Enabled = False
        Me.lblaz_D3.Location = New System.Drawing.Point(383, 84)
        Me.lblaz_D3.Name = "lblaz_D3"
        Me.lblaz_D3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D3.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D3.TabIndex = 22
        Me.lblaz_D3.Text = "از"
        '
        'CHB_Date3
        '
        Me.CHB_Date3.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date3.IS_NextFocus = True
        Me.CHB_Date3.Location = New System.Drawing.Point(411, 82)
        Me.CHB_Date3.Name = "CHB_Date3"
        Me.CHB_Date3.Size = New System.Drawing.Size(154, 33)
        Me.CHB_Date3.TabIndex = 3
        Me.CHB_Date3.Text = "تاریخ برگشت:"
        Me.CHB_Date3.UseVisualStyleBackColor = False
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(214, 29)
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
        Me.Z_Date4.Location = New System.Drawing.Point(12, 29)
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
        Me.lblTa_D2.Location = New System.Drawing.Point(186, 33)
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
        Me.lblaz_D2.Location = New System.Drawing.Point(383, 33)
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
        Me.CHB_Date2.Location = New System.Drawing.Point(411, 31)
        Me.CHB_Date2.Name = "CHB_Date2"
        Me.CHB_Date2.Size = New System.Drawing.Size(154, 33)
        Me.CHB_Date2.TabIndex = 0
        Me.CHB_Date2.Text = "تاریخ مراسم:"
        Me.CHB_Date2.UseVisualStyleBackColor = False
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
        'Frm_G_K_Taj
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(613, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_K_Taj"
        Me.Text = "گزارش سفارش تاج گل"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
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
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents Z_Date4 As Renbeno.Z_Date
    Friend WithEvents CHB_Date2 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents lblTa_D2 As System.Windows.Forms.Label
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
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
    Friend WithEvents Z_Marhom As Z_Select
    Friend WithEvents txt_Ehda As ESH.Tools.Textbox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_List_Sefaresh As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Sefaresh As ESH.Tools.Checkbox
    Friend WithEvents Z_Date5 As Renbeno.Z_Date
    Friend WithEvents Z_Date6 As Renbeno.Z_Date
    Friend WithEvents lblTa_D3 As System.Windows.Forms.Label
    Friend WithEvents lblaz_D3 As System.Windows.Forms.Label
    Friend WithEvents CHB_Date3 As ESH.Tools.Checkbox
    Friend WithEvents CHB_Marhom As ESH.Tools.Checkbox
    Friend WithEvents CHB_Ehda As ESH.Tools.Checkbox
    Friend WithEvents CHB_ADD As ESH.Tools.Checkbox
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents Z_Select_Tree_ADD As ESH.Tools.Z_Select_Report_Tree
    Friend WithEvents txt_Sefaresh As ESH.Tools.Textbox
    Friend WithEvents CHB_SefareshD As ESH.Tools.Checkbox
    Friend WithEvents COM_Noe As ESH.Tools.ComboBox
    Friend WithEvents CHB_Pardakht As ESH.Tools.Checkbox
End Class
