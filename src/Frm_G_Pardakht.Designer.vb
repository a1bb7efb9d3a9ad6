Partial Class Frm_G_Pardakht
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Cls_Custome1 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Cmd_Chart = New System.Windows.Forms.Button
        Me.cmdReport_D = New System.Windows.Forms.Button
        Me.CmdReport_Bed = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CHB_Noe = New ESH.Tools.Checkbox
        Me.COM_Noe = New ESH.Tools.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.CHB_Error = New ESH.Tools.Checkbox
        Me.CMB_Error = New ESH.Tools.ComboBox
        Me.txt_Ghabz1 = New ESH.Tools.Textbox
        Me.txt_Ghabz2 = New ESH.Tools.Textbox
        Me.CHB_Ghabz = New ESH.Tools.Checkbox
        Me.lblAz4 = New System.Windows.Forms.Label
        Me.Z_Date3 = New Renbeno.Z_Date
        Me.lblTa4 = New System.Windows.Forms.Label
        Me.txtCode1 = New ESH.Tools.Textbox
        Me.Z_Date4 = New Renbeno.Z_Date
        Me.txt_Matn_BGN = New ESH.Tools.Textbox
        Me.lblAz1 = New System.Windows.Forms.Label
        Me.CHB_Matn = New ESH.Tools.Checkbox
        Me.CHB_Code = New ESH.Tools.Checkbox
        Me.lblTa_D2 = New System.Windows.Forms.Label
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.Z_Date2 = New Renbeno.Z_Date
        Me.lblaz_D2 = New System.Windows.Forms.Label
        Me.CHB_Date = New ESH.Tools.Checkbox
        Me.lblAz3 = New System.Windows.Forms.Label
        Me.lblTa1 = New System.Windows.Forms.Label
        Me.lblTa3 = New System.Windows.Forms.Label
        Me.CHB_Date2 = New ESH.Tools.Checkbox
        Me.lblAz_Price = New System.Windows.Forms.Label
        Me.CHB_Price = New ESH.Tools.Checkbox
        Me.txtCode2 = New ESH.Tools.Textbox
        Me.lblTa_Price = New System.Windows.Forms.Label
        Me.txtFish1 = New ESH.Tools.Textbox
        Me.Z_Price_Check1 = New ESH.Tools.Z_Price
        Me.Z_Price_1 = New ESH.Tools.Z_Price
        Me.Z_Price_2 = New ESH.Tools.Z_Price
        Me.lblTa_Fish = New System.Windows.Forms.Label
        Me.Z_Price_Check2 = New ESH.Tools.Z_Price
        Me.CHB_Price_Check = New ESH.Tools.Checkbox
        Me.CHB_Fish = New ESH.Tools.Checkbox
        Me.lblaz_Fish = New System.Windows.Forms.Label
        Me.lblTa_Price_Check = New System.Windows.Forms.Label
        Me.lblaz_Price_Check = New System.Windows.Forms.Label
        Me.txtFish2 = New ESH.Tools.Textbox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.CHB_Pesonel_Bed = New ESH.Tools.Checkbox
        Me.CHB_Shobe_Bed = New ESH.Tools.Checkbox
        Me.CMB_Type_Bed = New ESH.Tools.ComboBox
        Me.CHB_Type_Bed = New ESH.Tools.Checkbox
        Me.CHB_Bank = New ESH.Tools.Checkbox
        Me.CHB_Sandogh = New ESH.Tools.Checkbox
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox
        Me.CHB_Pardakh_CH = New ESH.Tools.Checkbox
        Me.CHB_Contact = New ESH.Tools.Checkbox
        Me.CHB_Sarfasl = New ESH.Tools.Checkbox
        Me.Z_Pesonel_Bed = New Renbeno.Z_SH
        Me.Z_Shobe_Bed = New Renbeno.Z_SH
        Me.Z_Pardakht_CH = New Renbeno.Z_SH
        Me.Z_Bank1 = New Renbeno.Z_SH
        Me.Z_Sandogh1 = New Renbeno.Z_SH
        Me.Z_Tahsildar = New Renbeno.Z_SH
        Me.Z_Sarfasl = New Renbeno.Z_SH
        Me.Z_Contact = New Renbeno.Z_SH
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.CHB_Pesonel_Bes = New ESH.Tools.Checkbox
        Me.CHB_Shobe_Bes = New ESH.Tools.Checkbox
        Me.CMB_Type_Bes = New ESH.Tools.ComboBox
        Me.CHB_Type_bes = New ESH.Tools.Checkbox
        Me.CHB_Bank_Bes = New ESH.Tools.Checkbox
        Me.CHB_Sandogh_Bes = New ESH.Tools.Checkbox
        Me.CHB_Tahsildar_Bes = New ESH.Tools.Checkbox
        Me.CHB_Contact_Bes = New ESH.Tools.Checkbox
        Me.CHB_Sarfasl_Bes = New ESH.Tools.Checkbox
        Me.Z_Pesonel_Bes = New Renbeno.Z_SH
        Me.Z_Shobe_Bes = New Renbeno.Z_SH
        Me.Z_Bank_Bes = New Renbeno.Z_SH
        Me.Z_Sandogh_Bes = New Renbeno.Z_SH
        Me.Z_Tahsildar_Bes = New Renbeno.Z_SH
        Me.Z_Sarfasl_Bes = New Renbeno.Z_SH
        Me.Z_Contact_Bes = New Renbeno.Z_SH
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.CHB_Checks = New ESH.Tools.Checkbox
        Me.CHB_Anbar = New ESH.Tools.Checkbox
        Me.CMB_Mande = New ESH.Tools.ComboBox
        Me.CHB_Mande = New ESH.Tools.Checkbox
        Me.Z_SH_Mande = New Renbeno.Z_SH
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.CHB_Shobe = New ESH.Tools.Checkbox
        Me.Z_Shobe = New Renbeno.Z_SH
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(513, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات " & _
                "آماده خواهند شد")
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
        'Cmd_Chart
        '
        Me.Cmd_Chart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart.Location = New System.Drawing.Point(174, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات " & _
                "آماده خواهند شد")
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'cmdReport_D
        '
        Me.cmdReport_D.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReport_D.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdReport_D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_D.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_D.Location = New System.Drawing.Point(402, 24)
        Me.cmdReport_D.Name = "cmdReport_D"
        Me.cmdReport_D.Size = New System.Drawing.Size(105, 35)
        Me.cmdReport_D.TabIndex = 5
        Me.cmdReport_D.Text = "گزارش دوبل"
        Me.ToltHelp.SetToolTip(Me.cmdReport_D, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات " & _
                "آماده خواهند شد")
        Me.cmdReport_D.UseVisualStyleBackColor = False
        '
        'CmdReport_Bed
        '
        Me.CmdReport_Bed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport_Bed.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Bed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Bed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Bed.Location = New System.Drawing.Point(444, 339)
        Me.CmdReport_Bed.Name = "CmdReport_Bed"
        Me.CmdReport_Bed.Size = New System.Drawing.Size(124, 35)
        Me.CmdReport_Bed.TabIndex = 4
        Me.CmdReport_Bed.Text = "گزارش مانده"
        Me.ToltHelp.SetToolTip(Me.CmdReport_Bed, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات " & _
                "آماده خواهند شد")
        Me.CmdReport_Bed.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmdReport_D)
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 544)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(594, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(475, 511)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(122, 33)
        Me.CHB_Noe.TabIndex = 0
        Me.CHB_Noe.Text = "شیوه پرداخت:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'COM_Noe
        '
        Me.COM_Noe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Noe.Enabled = False
        Me.COM_Noe.FormattingEnabled = True
        Me.COM_Noe.IS_NextFocus = True
        Me.COM_Noe.Items.AddRange(New Object() {"نقد", "چک", "چک انتظامی"})
        Me.COM_Noe.Location = New System.Drawing.Point(391, 509)
        Me.COM_Noe.Name = "COM_Noe"
        Me.COM_Noe.Size = New System.Drawing.Size(78, 37)
        Me.COM_Noe.TabIndex = 1
        Me.COM_Noe.Value = -1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(9, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 491)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CHB_Error)
        Me.TabPage1.Controls.Add(Me.CMB_Error)
        Me.TabPage1.Controls.Add(Me.txt_Ghabz1)
        Me.TabPage1.Controls.Add(Me.txt_Ghabz2)
        Me.TabPage1.Controls.Add(Me.CHB_Ghabz)
        Me.TabPage1.Controls.Add(Me.lblAz4)
        Me.TabPage1.Controls.Add(Me.Z_Date3)
        Me.TabPage1.Controls.Add(Me.lblTa4)
        Me.TabPage1.Controls.Add(Me.txtCode1)
        Me.TabPage1.Controls.Add(Me.Z_Date4)
        Me.TabPage1.Controls.Add(Me.txt_Matn_BGN)
        Me.TabPage1.Controls.Add(Me.lblAz1)
        Me.TabPage1.Controls.Add(Me.CHB_Matn)
        Me.TabPage1.Controls.Add(Me.CHB_Code)
        Me.TabPage1.Controls.Add(Me.lblTa_D2)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.lblaz_D2)
        Me.TabPage1.Controls.Add(Me.CHB_Date)
        Me.TabPage1.Controls.Add(Me.lblAz3)
        Me.TabPage1.Controls.Add(Me.lblTa1)
        Me.TabPage1.Controls.Add(Me.lblTa3)
        Me.TabPage1.Controls.Add(Me.CHB_Date2)
        Me.TabPage1.Controls.Add(Me.lblAz_Price)
        Me.TabPage1.Controls.Add(Me.CHB_Price)
        Me.TabPage1.Controls.Add(Me.txtCode2)
        Me.TabPage1.Controls.Add(Me.lblTa_Price)
        Me.TabPage1.Controls.Add(Me.txtFish1)
        Me.TabPage1.Controls.Add(Me.Z_Price_Check1)
        Me.TabPage1.Controls.Add(Me.Z_Price_1)
        Me.TabPage1.Controls.Add(Me.Z_Price_2)
        Me.TabPage1.Controls.Add(Me.lblTa_Fish)
        Me.TabPage1.Controls.Add(Me.Z_Price_Check2)
        Me.TabPage1.Controls.Add(Me.CHB_Price_Check)
        Me.TabPage1.Controls.Add(Me.CHB_Fish)
        Me.TabPage1.Controls.Add(Me.lblaz_Fish)
        Me.TabPage1.Controls.Add(Me.lblTa_Price_Check)
        Me.TabPage1.Controls.Add(Me.lblaz_Price_Check)
        Me.TabPage1.Controls.Add(Me.txtFish2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 449)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CHB_Error
        '
        Me.CHB_Error.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Error.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Error.IS_NextFocus = True
        Me.CHB_Error.Location = New System.Drawing.Point(465, 411)
        Me.CHB_Error.Name = "CHB_Error"
        Me.CHB_Error.Size = New System.Drawing.Size(109, 35)
        Me.CHB_Error.TabIndex = 39
        Me.CHB_Error.Text = "نوع خطا:"
        Me.CHB_Error.UseVisualStyleBackColor = False
        '
        'CMB_Error
        '
        Me.CMB_Error.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Error.Enabled = False
        Me.CMB_Error.FormattingEnabled = True
        Me.CMB_Error.IS_NextFocus = True
        Me.CMB_Error.Items.AddRange(New Object() {"همه خطاها", "زرد - توجه", "نارنجی - بررسی دقیق", "قرمز - ممنوع"})
        Me.CMB_Error.Location = New System.Drawing.Point(244, 406)
        Me.CMB_Error.Name = "CMB_Error"
        Me.CMB_Error.Size = New System.Drawing.Size(177, 37)
        Me.CMB_Error.TabIndex = 38
        Me.CMB_Error.Value = -1
        '
        'txt_Ghabz1
        '
        Me.txt_Ghabz1.Enabled = False
        Me.txt_Ghabz1.IS_NextFocus = True
        Me.txt_Ghabz1.IS_No_Clear = False
        Me.txt_Ghabz1.IS_Number = ESH.Tools.Textbox.Noe_Text.Sahih
        Me.txt_Ghabz1.IS_Validate = True
        Me.txt_Ghabz1.Location = New System.Drawing.Point(244, 166)
        Me.txt_Ghabz1.MaxLength = 10
        Me.txt_Ghabz1.Name = "txt_Ghabz1"
        Me.txt_Ghabz1.Size = New System.Drawing.Size(177, 36)
        Me.txt_Ghabz1.TabIndex = 10
        Me.txt_Ghabz1.Text = "0"
        Me.txt_Ghabz1.Value = 0L
        '
        'txt_Ghabz2
        '
        Me.txt_Ghabz2.Enabled = False
        Me.txt_Ghabz2.IS_NextFocus = True
        Me.txt_Ghabz2.IS_No_Clear = False
        Me.txt_Ghabz2.IS_Number = ESH.Tools.Textbox.Noe_Text.Sahih
        Me.txt_Ghabz2.IS_Validate = True
        Me.txt_Ghabz2.Location = New System.Drawing.Point(15, 166)
        Me.txt_Ghabz2.MaxLength = 10
        Me.txt_Ghabz2.Name = "txt_Ghabz2"
        Me.txt_Ghabz2.Size = New System.Drawing.Size(177, 36)
        Me.txt_Ghabz2.TabIndex = 11
        Me.txt_Ghabz2.Text = "0"
        Me.txt_Ghabz2.Value = 0L
        '
        'CHB_Ghabz
        '
        Me.CHB_Ghabz.AutoSize = True
        Me.CHB_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ghabz.IS_NextFocus = True
        Me.CHB_Ghabz.Location = New System.Drawing.Point(507, 168)
        Me.CHB_Ghabz.Name = "CHB_Ghabz"
        Me.CHB_Ghabz.Size = New System.Drawing.Size(67, 33)
        Me.CHB_Ghabz.TabIndex = 9
        Me.CHB_Ghabz.Text = "قبض:"
        Me.CHB_Ghabz.UseVisualStyleBackColor = False
        '
        'lblAz4
        '
        Me.lblAz4.AutoSize = True
        Me.lblAz4.BackColor = System.Drawing.Color.Transparent
        Me.lblAz4.Enabled = False
        Me.lblAz4.Location = New System.Drawing.Point(438, 170)
        Me.lblAz4.Name = "lblAz4"
        Me.lblAz4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz4.Size = New System.Drawing.Size(23, 29)
        Me.lblAz4.TabIndex = 24
        Me.lblAz4.Text = "از"
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(244, 216)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(177, 36)
        Me.Z_Date3.TabIndex = 13
        Me.Z_Date3.Value = "1387/01/01"
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'lblTa4
        '
        Me.lblTa4.AutoSize = True
        Me.lblTa4.BackColor = System.Drawing.Color.Transparent
        Me.lblTa4.Enabled = False
        Me.lblTa4.Location = New System.Drawing.Point(208, 170)
        Me.lblTa4.Name = "lblTa4"
        Me.lblTa4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa4.Size = New System.Drawing.Size(22, 29)
        Me.lblTa4.TabIndex = 25
        Me.lblTa4.Text = "تا"
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Sahih
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(244, 16)
        Me.txtCode1.MaxLength = 10
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(177, 36)
        Me.txtCode1.TabIndex = 1
        Me.txtCode1.Text = "0"
        Me.txtCode1.Value = 0L
        '
        'Z_Date4
        '
        Me.Z_Date4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date4.Enabled = False
        Me.Z_Date4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date4.IS_NextFocus = True
        Me.Z_Date4.Location = New System.Drawing.Point(15, 216)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(177, 36)
        Me.Z_Date4.TabIndex = 14
        Me.Z_Date4.Value = "1387/01/01"
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'txt_Matn_BGN
        '
        Me.txt_Matn_BGN.Enabled = False
        Me.txt_Matn_BGN.IS_NextFocus = True
        Me.txt_Matn_BGN.IS_No_Clear = False
        Me.txt_Matn_BGN.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txt_Matn_BGN.IS_Validate = True
        Me.txt_Matn_BGN.Location = New System.Drawing.Point(12, 366)
        Me.txt_Matn_BGN.MaxLength = 15
        Me.txt_Matn_BGN.Name = "txt_Matn_BGN"
        Me.txt_Matn_BGN.Size = New System.Drawing.Size(490, 36)
        Me.txt_Matn_BGN.TabIndex = 22
        Me.txt_Matn_BGN.Value = ""
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(438, 20)
        Me.lblAz1.Name = "lblAz1"
        Me.lblAz1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz1.Size = New System.Drawing.Size(23, 29)
        Me.lblAz1.TabIndex = 1
        Me.lblAz1.Text = "از"
        '
        'CHB_Matn
        '
        Me.CHB_Matn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(507, 368)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(67, 27)
        Me.CHB_Matn.TabIndex = 21
        Me.CHB_Matn.Text = "بابت:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'CHB_Code
        '
        Me.CHB_Code.AutoSize = True
        Me.CHB_Code.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Code.IS_NextFocus = True
        Me.CHB_Code.Location = New System.Drawing.Point(504, 18)
        Me.CHB_Code.Name = "CHB_Code"
        Me.CHB_Code.Size = New System.Drawing.Size(70, 33)
        Me.CHB_Code.TabIndex = 0
        Me.CHB_Code.Text = "رسید:"
        Me.CHB_Code.UseVisualStyleBackColor = False
        '
        'lblTa_D2
        '
        Me.lblTa_D2.AutoSize = True
        Me.lblTa_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D2.Enabled = False
        Me.lblTa_D2.Location = New System.Drawing.Point(206, 220)
        Me.lblTa_D2.Name = "lblTa_D2"
        Me.lblTa_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D2.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D2.TabIndex = 18
        Me.lblTa_D2.Text = "تا"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(244, 116)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(177, 36)
        Me.Z_Date1.TabIndex = 7
        Me.Z_Date1.Value = "1396/06/21"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(15, 116)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(177, 36)
        Me.Z_Date2.TabIndex = 8
        Me.Z_Date2.Value = "1396/06/21"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'lblaz_D2
        '
        Me.lblaz_D2.AutoSize = True
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(438, 220)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D2.TabIndex = 16
        Me.lblaz_D2.Text = "از"
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(505, 118)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(69, 33)
        Me.CHB_Date.TabIndex = 6
        Me.CHB_Date.Text = "تاریخ :"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz3
        '
        Me.lblAz3.AutoSize = True
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(438, 120)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz3.Size = New System.Drawing.Size(23, 29)
        Me.lblAz3.TabIndex = 11
        Me.lblAz3.Text = "از"
        '
        'lblTa1
        '
        Me.lblTa1.AutoSize = True
        Me.lblTa1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa1.Enabled = False
        Me.lblTa1.Location = New System.Drawing.Point(208, 20)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
        '
        'lblTa3
        '
        Me.lblTa3.AutoSize = True
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(208, 120)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa3.TabIndex = 13
        Me.lblTa3.Text = "تا"
        '
        'CHB_Date2
        '
        Me.CHB_Date2.AutoSize = True
        Me.CHB_Date2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date2.IS_NextFocus = True
        Me.CHB_Date2.Location = New System.Drawing.Point(480, 218)
        Me.CHB_Date2.Name = "CHB_Date2"
        Me.CHB_Date2.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Date2.TabIndex = 12
        Me.CHB_Date2.Text = "تاریخ چک:"
        Me.CHB_Date2.UseVisualStyleBackColor = False
        '
        'lblAz_Price
        '
        Me.lblAz_Price.AutoSize = True
        Me.lblAz_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Price.Enabled = False
        Me.lblAz_Price.Location = New System.Drawing.Point(438, 70)
        Me.lblAz_Price.Name = "lblAz_Price"
        Me.lblAz_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Price.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_Price.TabIndex = 6
        Me.lblAz_Price.Text = "از"
        '
        'CHB_Price
        '
        Me.CHB_Price.AutoSize = True
        Me.CHB_Price.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price.IS_NextFocus = True
        Me.CHB_Price.Location = New System.Drawing.Point(513, 68)
        Me.CHB_Price.Name = "CHB_Price"
        Me.CHB_Price.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Price.TabIndex = 3
        Me.CHB_Price.Text = "مبلغ:"
        Me.CHB_Price.UseVisualStyleBackColor = False
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Sahih
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(15, 16)
        Me.txtCode2.MaxLength = 10
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(177, 36)
        Me.txtCode2.TabIndex = 2
        Me.txtCode2.Text = "0"
        Me.txtCode2.Value = 0L
        '
        'lblTa_Price
        '
        Me.lblTa_Price.AutoSize = True
        Me.lblTa_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Price.Enabled = False
        Me.lblTa_Price.Location = New System.Drawing.Point(208, 70)
        Me.lblTa_Price.Name = "lblTa_Price"
        Me.lblTa_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Price.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Price.TabIndex = 8
        Me.lblTa_Price.Text = "تا"
        '
        'txtFish1
        '
        Me.txtFish1.BackColor = System.Drawing.Color.White
        Me.txtFish1.Enabled = False
        Me.txtFish1.IS_NextFocus = True
        Me.txtFish1.IS_No_Clear = False
        Me.txtFish1.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtFish1.IS_Validate = True
        Me.txtFish1.Location = New System.Drawing.Point(244, 266)
        Me.txtFish1.MaxLength = 15
        Me.txtFish1.Name = "txtFish1"
        Me.txtFish1.Size = New System.Drawing.Size(177, 36)
        Me.txtFish1.TabIndex = 16
        Me.txtFish1.Value = ""
        '
        'Z_Price_Check1
        '
        Me.Z_Price_Check1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Check1.Enabled = False
        Me.Z_Price_Check1.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Check1.IS_Focus_Format = True
        Me.Z_Price_Check1.IS_NextFocus = True
        Me.Z_Price_Check1.Location = New System.Drawing.Point(244, 316)
        Me.Z_Price_Check1.Name = "Z_Price_Check1"
        Me.Z_Price_Check1.Size = New System.Drawing.Size(177, 36)
        Me.Z_Price_Check1.TabIndex = 19
        Me.Z_Price_Check1.text = "0"
        Me.Z_Price_Check1.Value = 0
        Me.Z_Price_Check1.z_Price = 0
        Me.Z_Price_Check1.z_RedOnly = False
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(244, 66)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(177, 36)
        Me.Z_Price_1.TabIndex = 4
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
        Me.Z_Price_2.Location = New System.Drawing.Point(15, 66)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(177, 36)
        Me.Z_Price_2.TabIndex = 5
        Me.Z_Price_2.text = "0"
        Me.Z_Price_2.Value = 0
        Me.Z_Price_2.z_Price = 0
        Me.Z_Price_2.z_RedOnly = False
        '
        'lblTa_Fish
        '
        Me.lblTa_Fish.AutoSize = True
        Me.lblTa_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Fish.Enabled = False
        Me.lblTa_Fish.Location = New System.Drawing.Point(208, 270)
        Me.lblTa_Fish.Name = "lblTa_Fish"
        Me.lblTa_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Fish.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Fish.TabIndex = 31
        Me.lblTa_Fish.Text = "تا"
        '
        'Z_Price_Check2
        '
        Me.Z_Price_Check2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Check2.Enabled = False
        Me.Z_Price_Check2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Check2.IS_Focus_Format = True
        Me.Z_Price_Check2.IS_NextFocus = True
        Me.Z_Price_Check2.Location = New System.Drawing.Point(15, 316)
        Me.Z_Price_Check2.Name = "Z_Price_Check2"
        Me.Z_Price_Check2.Size = New System.Drawing.Size(177, 36)
        Me.Z_Price_Check2.TabIndex = 20
        Me.Z_Price_Check2.text = "0"
        Me.Z_Price_Check2.Value = 0
        Me.Z_Price_Check2.z_Price = 0
        Me.Z_Price_Check2.z_RedOnly = False
        '
        'CHB_Price_Check
        '
        Me.CHB_Price_Check.AutoSize = True
        Me.CHB_Price_Check.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_Check.IS_NextFocus = True
        Me.CHB_Price_Check.Location = New System.Drawing.Point(485, 318)
        Me.CHB_Price_Check.Name = "CHB_Price_Check"
        Me.CHB_Price_Check.Size = New System.Drawing.Size(89, 33)
        Me.CHB_Price_Check.TabIndex = 18
        Me.CHB_Price_Check.Text = "مبلغ چک:"
        Me.CHB_Price_Check.UseVisualStyleBackColor = False
        '
        'CHB_Fish
        '
        Me.CHB_Fish.AutoSize = True
        Me.CHB_Fish.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Fish.IS_NextFocus = True
        Me.CHB_Fish.Location = New System.Drawing.Point(472, 268)
        Me.CHB_Fish.Name = "CHB_Fish"
        Me.CHB_Fish.Size = New System.Drawing.Size(102, 33)
        Me.CHB_Fish.TabIndex = 15
        Me.CHB_Fish.Text = "شماره چک:"
        Me.CHB_Fish.UseVisualStyleBackColor = False
        '
        'lblaz_Fish
        '
        Me.lblaz_Fish.AutoSize = True
        Me.lblaz_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Fish.Enabled = False
        Me.lblaz_Fish.Location = New System.Drawing.Point(438, 270)
        Me.lblaz_Fish.Name = "lblaz_Fish"
        Me.lblaz_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Fish.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Fish.TabIndex = 30
        Me.lblaz_Fish.Text = "از"
        '
        'lblTa_Price_Check
        '
        Me.lblTa_Price_Check.AutoSize = True
        Me.lblTa_Price_Check.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Price_Check.Enabled = False
        Me.lblTa_Price_Check.Location = New System.Drawing.Point(208, 320)
        Me.lblTa_Price_Check.Name = "lblTa_Price_Check"
        Me.lblTa_Price_Check.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Price_Check.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Price_Check.TabIndex = 37
        Me.lblTa_Price_Check.Text = "تا"
        '
        'lblaz_Price_Check
        '
        Me.lblaz_Price_Check.AutoSize = True
        Me.lblaz_Price_Check.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Price_Check.Enabled = False
        Me.lblaz_Price_Check.Location = New System.Drawing.Point(438, 320)
        Me.lblaz_Price_Check.Name = "lblaz_Price_Check"
        Me.lblaz_Price_Check.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Price_Check.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Price_Check.TabIndex = 36
        Me.lblaz_Price_Check.Text = "از"
        '
        'txtFish2
        '
        Me.txtFish2.BackColor = System.Drawing.Color.White
        Me.txtFish2.Enabled = False
        Me.txtFish2.IS_NextFocus = True
        Me.txtFish2.IS_No_Clear = False
        Me.txtFish2.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtFish2.IS_Validate = True
        Me.txtFish2.Location = New System.Drawing.Point(15, 266)
        Me.txtFish2.MaxLength = 15
        Me.txtFish2.Name = "txtFish2"
        Me.txtFish2.Size = New System.Drawing.Size(177, 36)
        Me.txtFish2.TabIndex = 17
        Me.txtFish2.Value = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CHB_Pesonel_Bed)
        Me.TabPage2.Controls.Add(Me.CHB_Shobe_Bed)
        Me.TabPage2.Controls.Add(Me.CMB_Type_Bed)
        Me.TabPage2.Controls.Add(Me.CHB_Type_Bed)
        Me.TabPage2.Controls.Add(Me.CHB_Bank)
        Me.TabPage2.Controls.Add(Me.CHB_Sandogh)
        Me.TabPage2.Controls.Add(Me.CHB_Tahsildar)
        Me.TabPage2.Controls.Add(Me.CHB_Pardakh_CH)
        Me.TabPage2.Controls.Add(Me.CHB_Contact)
        Me.TabPage2.Controls.Add(Me.CHB_Sarfasl)
        Me.TabPage2.Controls.Add(Me.Z_Pesonel_Bed)
        Me.TabPage2.Controls.Add(Me.Z_Shobe_Bed)
        Me.TabPage2.Controls.Add(Me.Z_Pardakht_CH)
        Me.TabPage2.Controls.Add(Me.Z_Bank1)
        Me.TabPage2.Controls.Add(Me.Z_Sandogh1)
        Me.TabPage2.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage2.Controls.Add(Me.Z_Sarfasl)
        Me.TabPage2.Controls.Add(Me.Z_Contact)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 449)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "طرف اول"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CHB_Pesonel_Bed
        '
        Me.CHB_Pesonel_Bed.AutoSize = True
        Me.CHB_Pesonel_Bed.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Pesonel_Bed.IS_NextFocus = True
        Me.CHB_Pesonel_Bed.Location = New System.Drawing.Point(492, 409)
        Me.CHB_Pesonel_Bed.Name = "CHB_Pesonel_Bed"
        Me.CHB_Pesonel_Bed.Size = New System.Drawing.Size(77, 33)
        Me.CHB_Pesonel_Bed.TabIndex = 16
        Me.CHB_Pesonel_Bed.Text = "پرسنل:"
        Me.CHB_Pesonel_Bed.UseVisualStyleBackColor = False
        '
        'CHB_Shobe_Bed
        '
        Me.CHB_Shobe_Bed.AutoSize = True
        Me.CHB_Shobe_Bed.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe_Bed.IS_NextFocus = True
        Me.CHB_Shobe_Bed.Location = New System.Drawing.Point(501, 360)
        Me.CHB_Shobe_Bed.Name = "CHB_Shobe_Bed"
        Me.CHB_Shobe_Bed.Size = New System.Drawing.Size(68, 33)
        Me.CHB_Shobe_Bed.TabIndex = 14
        Me.CHB_Shobe_Bed.Text = "شعبه:"
        Me.CHB_Shobe_Bed.UseVisualStyleBackColor = False
        '
        'CMB_Type_Bed
        '
        Me.CMB_Type_Bed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Type_Bed.Enabled = False
        Me.CMB_Type_Bed.FormattingEnabled = True
        Me.CMB_Type_Bed.IS_NextFocus = True
        Me.CMB_Type_Bed.Items.AddRange(New Object() {"سرفصل", "مخاطبین", "چکهای دریافتی", "صندوق", "حساب بانکی", "تحصیلدار", "شعبه", "پرسنل"})
        Me.CMB_Type_Bed.Location = New System.Drawing.Point(295, 13)
        Me.CMB_Type_Bed.Name = "CMB_Type_Bed"
        Me.CMB_Type_Bed.Size = New System.Drawing.Size(160, 37)
        Me.CMB_Type_Bed.TabIndex = 1
        Me.CMB_Type_Bed.Value = -1
        '
        'CHB_Type_Bed
        '
        Me.CHB_Type_Bed.AutoSize = True
        Me.CHB_Type_Bed.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Type_Bed.IS_NextFocus = True
        Me.CHB_Type_Bed.Location = New System.Drawing.Point(524, 15)
        Me.CHB_Type_Bed.Name = "CHB_Type_Bed"
        Me.CHB_Type_Bed.Size = New System.Drawing.Size(45, 33)
        Me.CHB_Type_Bed.TabIndex = 0
        Me.CHB_Type_Bed.Text = "از:"
        Me.CHB_Type_Bed.UseVisualStyleBackColor = False
        '
        'CHB_Bank
        '
        Me.CHB_Bank.AutoSize = True
        Me.CHB_Bank.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank.IS_NextFocus = True
        Me.CHB_Bank.Location = New System.Drawing.Point(457, 262)
        Me.CHB_Bank.Name = "CHB_Bank"
        Me.CHB_Bank.Size = New System.Drawing.Size(112, 33)
        Me.CHB_Bank.TabIndex = 10
        Me.CHB_Bank.Text = "حساب بانکی:"
        Me.CHB_Bank.UseVisualStyleBackColor = False
        '
        'CHB_Sandogh
        '
        Me.CHB_Sandogh.AutoSize = True
        Me.CHB_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sandogh.IS_NextFocus = True
        Me.CHB_Sandogh.Location = New System.Drawing.Point(486, 214)
        Me.CHB_Sandogh.Name = "CHB_Sandogh"
        Me.CHB_Sandogh.Size = New System.Drawing.Size(83, 33)
        Me.CHB_Sandogh.TabIndex = 8
        Me.CHB_Sandogh.Text = "صندوق:"
        Me.CHB_Sandogh.UseVisualStyleBackColor = False
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.AutoSize = True
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(475, 311)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Tahsildar.TabIndex = 12
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'CHB_Pardakh_CH
        '
        Me.CHB_Pardakh_CH.AutoSize = True
        Me.CHB_Pardakh_CH.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Pardakh_CH.IS_NextFocus = True
        Me.CHB_Pardakh_CH.Location = New System.Drawing.Point(458, 165)
        Me.CHB_Pardakh_CH.Name = "CHB_Pardakh_CH"
        Me.CHB_Pardakh_CH.Size = New System.Drawing.Size(111, 33)
        Me.CHB_Pardakh_CH.TabIndex = 6
        Me.CHB_Pardakh_CH.Text = "چک دریافتی:"
        Me.CHB_Pardakh_CH.UseVisualStyleBackColor = False
        '
        'CHB_Contact
        '
        Me.CHB_Contact.AutoSize = True
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(479, 117)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(90, 33)
        Me.CHB_Contact.TabIndex = 4
        Me.CHB_Contact.Text = "مخاطبین:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'CHB_Sarfasl
        '
        Me.CHB_Sarfasl.AutoSize = True
        Me.CHB_Sarfasl.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sarfasl.IS_NextFocus = True
        Me.CHB_Sarfasl.Location = New System.Drawing.Point(482, 68)
        Me.CHB_Sarfasl.Name = "CHB_Sarfasl"
        Me.CHB_Sarfasl.Size = New System.Drawing.Size(87, 33)
        Me.CHB_Sarfasl.TabIndex = 2
        Me.CHB_Sarfasl.Text = "سرفصل:"
        Me.CHB_Sarfasl.UseVisualStyleBackColor = False
        '
        'Z_Pesonel_Bed
        '
        Me.Z_Pesonel_Bed.BackColor = System.Drawing.Color.Transparent
        Me.Z_Pesonel_Bed.Caption = ""
        Me.Z_Pesonel_Bed.Enabled = False
        Me.Z_Pesonel_Bed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Pesonel_Bed.ID = "0"
        Me.Z_Pesonel_Bed.IS_NextFocus = True
        Me.Z_Pesonel_Bed.IS_Shobe_Filter = True
        Me.Z_Pesonel_Bed.IS_Sub_Data = False
        Me.Z_Pesonel_Bed.Kala_NoeCode = 0
        Me.Z_Pesonel_Bed.Location = New System.Drawing.Point(17, 407)
        Me.Z_Pesonel_Bed.Name = "Z_Pesonel_Bed"
        Me.Z_Pesonel_Bed.Name_Code = "Code_Personel"
        Me.Z_Pesonel_Bed.Name_Name = "Name_Personel + ' ' + Fame_Personel"
        Me.Z_Pesonel_Bed.Name_Table = "S_Personel"
        Me.Z_Pesonel_Bed.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Personel
        Me.Z_Pesonel_Bed.NoeCode = 0
        Me.Z_Pesonel_Bed.Size = New System.Drawing.Size(438, 36)
        Me.Z_Pesonel_Bed.SQL = Nothing
        Me.Z_Pesonel_Bed.SQL_Shobe = Nothing
        Me.Z_Pesonel_Bed.TabIndex = 17
        Me.Z_Pesonel_Bed.Value = 0
        '
        'Z_Shobe_Bed
        '
        Me.Z_Shobe_Bed.BackColor = System.Drawing.Color.Transparent
        Me.Z_Shobe_Bed.Caption = ""
        Me.Z_Shobe_Bed.Enabled = False
        Me.Z_Shobe_Bed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Shobe_Bed.ID = "0"
        Me.Z_Shobe_Bed.IS_NextFocus = True
        Me.Z_Shobe_Bed.IS_Shobe_Filter = True
        Me.Z_Shobe_Bed.IS_Sub_Data = False
        Me.Z_Shobe_Bed.Kala_NoeCode = 0
        Me.Z_Shobe_Bed.Location = New System.Drawing.Point(18, 358)
        Me.Z_Shobe_Bed.Name = "Z_Shobe_Bed"
        Me.Z_Shobe_Bed.Name_Code = "Code_Shobe"
        Me.Z_Shobe_Bed.Name_Name = "Name_Shobe"
        Me.Z_Shobe_Bed.Name_Table = "S_Shobe_List"
        Me.Z_Shobe_Bed.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe_List
        Me.Z_Shobe_Bed.NoeCode = 0
        Me.Z_Shobe_Bed.Size = New System.Drawing.Size(438, 36)
        Me.Z_Shobe_Bed.SQL = Nothing
        Me.Z_Shobe_Bed.SQL_Shobe = Nothing
        Me.Z_Shobe_Bed.TabIndex = 15
        Me.Z_Shobe_Bed.Value = 0
        '
        'Z_Pardakht_CH
        '
        Me.Z_Pardakht_CH.BackColor = System.Drawing.Color.Transparent
        Me.Z_Pardakht_CH.Caption = ""
        Me.Z_Pardakht_CH.Enabled = False
        Me.Z_Pardakht_CH.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Pardakht_CH.ID = "0"
        Me.Z_Pardakht_CH.IS_NextFocus = True
        Me.Z_Pardakht_CH.IS_Shobe_Filter = True
        Me.Z_Pardakht_CH.IS_Sub_Data = True
        Me.Z_Pardakht_CH.Kala_NoeCode = 0
        Me.Z_Pardakht_CH.Location = New System.Drawing.Point(17, 165)
        Me.Z_Pardakht_CH.Name = "Z_Pardakht_CH"
        Me.Z_Pardakht_CH.Name_Code = "Code_S_Pardakht"
        Me.Z_Pardakht_CH.Name_Name = "'سند شماره ' + ltrim(Code_S_Pardakht) + ' '  + Matn_S_Pardakht"
        Me.Z_Pardakht_CH.Name_Table = "S_Pardakht"
        Me.Z_Pardakht_CH.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Pardakht
        Me.Z_Pardakht_CH.NoeCode = 0
        Me.Z_Pardakht_CH.Size = New System.Drawing.Size(438, 36)
        Me.Z_Pardakht_CH.SQL = Nothing
        Me.Z_Pardakht_CH.SQL_Shobe = " "
        Me.Z_Pardakht_CH.TabIndex = 7
        Me.Z_Pardakht_CH.Value = 0
        '
        'Z_Bank1
        '
        Me.Z_Bank1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bank1.Caption = ""
        Me.Z_Bank1.Enabled = False
        Me.Z_Bank1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bank1.ID = "0"
        Me.Z_Bank1.IS_NextFocus = True
        Me.Z_Bank1.IS_Shobe_Filter = True
        Me.Z_Bank1.IS_Sub_Data = False
        Me.Z_Bank1.Kala_NoeCode = 0
        Me.Z_Bank1.Location = New System.Drawing.Point(17, 260)
        Me.Z_Bank1.Name = "Z_Bank1"
        Me.Z_Bank1.Name_Code = "Code_Bank"
        Me.Z_Bank1.Name_Name = "Name_Bank"
        Me.Z_Bank1.Name_Table = "S_Bank"
        Me.Z_Bank1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Bank
        Me.Z_Bank1.NoeCode = 0
        Me.Z_Bank1.Size = New System.Drawing.Size(438, 36)
        Me.Z_Bank1.SQL = Nothing
        Me.Z_Bank1.SQL_Shobe = Nothing
        Me.Z_Bank1.TabIndex = 11
        Me.Z_Bank1.Value = 0
        '
        'Z_Sandogh1
        '
        Me.Z_Sandogh1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sandogh1.Caption = ""
        Me.Z_Sandogh1.Enabled = False
        Me.Z_Sandogh1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sandogh1.ID = "0"
        Me.Z_Sandogh1.IS_NextFocus = True
        Me.Z_Sandogh1.IS_Shobe_Filter = True
        Me.Z_Sandogh1.IS_Sub_Data = False
        Me.Z_Sandogh1.Kala_NoeCode = 0
        Me.Z_Sandogh1.Location = New System.Drawing.Point(17, 212)
        Me.Z_Sandogh1.Name = "Z_Sandogh1"
        Me.Z_Sandogh1.Name_Code = "Code_SN"
        Me.Z_Sandogh1.Name_Name = "Name_SN"
        Me.Z_Sandogh1.Name_Table = "S_Sandogh"
        Me.Z_Sandogh1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Sandogh
        Me.Z_Sandogh1.NoeCode = 0
        Me.Z_Sandogh1.Size = New System.Drawing.Size(438, 36)
        Me.Z_Sandogh1.SQL = Nothing
        Me.Z_Sandogh1.SQL_Shobe = Nothing
        Me.Z_Sandogh1.TabIndex = 9
        Me.Z_Sandogh1.Value = 0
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
        Me.Z_Tahsildar.Location = New System.Drawing.Point(17, 309)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(438, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.SQL_Shobe = Nothing
        Me.Z_Tahsildar.TabIndex = 13
        Me.Z_Tahsildar.Value = 0
        '
        'Z_Sarfasl
        '
        Me.Z_Sarfasl.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sarfasl.Caption = ""
        Me.Z_Sarfasl.Enabled = False
        Me.Z_Sarfasl.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sarfasl.ID = "0"
        Me.Z_Sarfasl.IS_NextFocus = True
        Me.Z_Sarfasl.IS_Shobe_Filter = False
        Me.Z_Sarfasl.IS_Sub_Data = False
        Me.Z_Sarfasl.Kala_NoeCode = 0
        Me.Z_Sarfasl.Location = New System.Drawing.Point(17, 66)
        Me.Z_Sarfasl.Name = "Z_Sarfasl"
        Me.Z_Sarfasl.Name_Code = "Code_HS"
        Me.Z_Sarfasl.Name_Name = "Name_HS"
        Me.Z_Sarfasl.Name_Table = "S_Hesab"
        Me.Z_Sarfasl.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Sarfasl.NoeCode = 0
        Me.Z_Sarfasl.Size = New System.Drawing.Size(438, 36)
        Me.Z_Sarfasl.SQL = ""
        Me.Z_Sarfasl.SQL_Shobe = Nothing
        Me.Z_Sarfasl.TabIndex = 3
        Me.Z_Sarfasl.Value = 0
        '
        'Z_Contact
        '
        Me.Z_Contact.BackColor = System.Drawing.Color.Transparent
        Me.Z_Contact.Caption = ""
        Me.Z_Contact.Enabled = False
        Me.Z_Contact.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Contact.ID = "0"
        Me.Z_Contact.IS_NextFocus = True
        Me.Z_Contact.IS_Shobe_Filter = True
        Me.Z_Contact.IS_Sub_Data = False
        Me.Z_Contact.Kala_NoeCode = 0
        Me.Z_Contact.Location = New System.Drawing.Point(17, 115)
        Me.Z_Contact.Name = "Z_Contact"
        Me.Z_Contact.Name_Code = "Code_TC"
        Me.Z_Contact.Name_Name = "Name_TC"
        Me.Z_Contact.Name_Table = "T_Contact"
        Me.Z_Contact.Noe_Form = Renbeno.Z_SH.Noe_SMA.AN_Contact
        Me.Z_Contact.NoeCode = 0
        Me.Z_Contact.Size = New System.Drawing.Size(438, 36)
        Me.Z_Contact.SQL = Nothing
        Me.Z_Contact.SQL_Shobe = Nothing
        Me.Z_Contact.TabIndex = 5
        Me.Z_Contact.Value = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CHB_Pesonel_Bes)
        Me.TabPage4.Controls.Add(Me.CHB_Shobe_Bes)
        Me.TabPage4.Controls.Add(Me.CMB_Type_Bes)
        Me.TabPage4.Controls.Add(Me.CHB_Type_bes)
        Me.TabPage4.Controls.Add(Me.CHB_Bank_Bes)
        Me.TabPage4.Controls.Add(Me.CHB_Sandogh_Bes)
        Me.TabPage4.Controls.Add(Me.CHB_Tahsildar_Bes)
        Me.TabPage4.Controls.Add(Me.CHB_Contact_Bes)
        Me.TabPage4.Controls.Add(Me.CHB_Sarfasl_Bes)
        Me.TabPage4.Controls.Add(Me.Z_Pesonel_Bes)
        Me.TabPage4.Controls.Add(Me.Z_Shobe_Bes)
        Me.TabPage4.Controls.Add(Me.Z_Bank_Bes)
        Me.TabPage4.Controls.Add(Me.Z_Sandogh_Bes)
        Me.TabPage4.Controls.Add(Me.Z_Tahsildar_Bes)
        Me.TabPage4.Controls.Add(Me.Z_Sarfasl_Bes)
        Me.TabPage4.Controls.Add(Me.Z_Contact_Bes)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(586, 449)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "طرف دوم"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CHB_Pesonel_Bes
        '
        Me.CHB_Pesonel_Bes.AutoSize = True
        Me.CHB_Pesonel_Bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Pesonel_Bes.IS_NextFocus = True
        Me.CHB_Pesonel_Bes.Location = New System.Drawing.Point(490, 387)
        Me.CHB_Pesonel_Bes.Name = "CHB_Pesonel_Bes"
        Me.CHB_Pesonel_Bes.Size = New System.Drawing.Size(77, 33)
        Me.CHB_Pesonel_Bes.TabIndex = 18
        Me.CHB_Pesonel_Bes.Text = "پرسنل:"
        Me.CHB_Pesonel_Bes.UseVisualStyleBackColor = False
        '
        'CHB_Shobe_Bes
        '
        Me.CHB_Shobe_Bes.AutoSize = True
        Me.CHB_Shobe_Bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe_Bes.IS_NextFocus = True
        Me.CHB_Shobe_Bes.Location = New System.Drawing.Point(499, 332)
        Me.CHB_Shobe_Bes.Name = "CHB_Shobe_Bes"
        Me.CHB_Shobe_Bes.Size = New System.Drawing.Size(68, 33)
        Me.CHB_Shobe_Bes.TabIndex = 16
        Me.CHB_Shobe_Bes.Text = "شعبه:"
        Me.CHB_Shobe_Bes.UseVisualStyleBackColor = False
        '
        'CMB_Type_Bes
        '
        Me.CMB_Type_Bes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Type_Bes.Enabled = False
        Me.CMB_Type_Bes.FormattingEnabled = True
        Me.CMB_Type_Bes.IS_NextFocus = True
        Me.CMB_Type_Bes.Items.AddRange(New Object() {"سرفصل", "مخاطبین", "صندوق", "حساب بانکی", "تحصیلدار", "شعبه", "پرسنل"})
        Me.CMB_Type_Bes.Location = New System.Drawing.Point(294, 25)
        Me.CMB_Type_Bes.Name = "CMB_Type_Bes"
        Me.CMB_Type_Bes.Size = New System.Drawing.Size(160, 37)
        Me.CMB_Type_Bes.TabIndex = 1
        Me.CMB_Type_Bes.Value = -1
        '
        'CHB_Type_bes
        '
        Me.CHB_Type_bes.AutoSize = True
        Me.CHB_Type_bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Type_bes.IS_NextFocus = True
        Me.CHB_Type_bes.Location = New System.Drawing.Point(519, 27)
        Me.CHB_Type_bes.Name = "CHB_Type_bes"
        Me.CHB_Type_bes.Size = New System.Drawing.Size(49, 33)
        Me.CHB_Type_bes.TabIndex = 0
        Me.CHB_Type_bes.Text = "به:"
        Me.CHB_Type_bes.UseVisualStyleBackColor = False
        '
        'CHB_Bank_Bes
        '
        Me.CHB_Bank_Bes.AutoSize = True
        Me.CHB_Bank_Bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank_Bes.IS_NextFocus = True
        Me.CHB_Bank_Bes.Location = New System.Drawing.Point(456, 230)
        Me.CHB_Bank_Bes.Name = "CHB_Bank_Bes"
        Me.CHB_Bank_Bes.Size = New System.Drawing.Size(112, 33)
        Me.CHB_Bank_Bes.TabIndex = 8
        Me.CHB_Bank_Bes.Text = "حساب بانکی:"
        Me.CHB_Bank_Bes.UseVisualStyleBackColor = False
        '
        'CHB_Sandogh_Bes
        '
        Me.CHB_Sandogh_Bes.AutoSize = True
        Me.CHB_Sandogh_Bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sandogh_Bes.IS_NextFocus = True
        Me.CHB_Sandogh_Bes.Location = New System.Drawing.Point(485, 180)
        Me.CHB_Sandogh_Bes.Name = "CHB_Sandogh_Bes"
        Me.CHB_Sandogh_Bes.Size = New System.Drawing.Size(83, 33)
        Me.CHB_Sandogh_Bes.TabIndex = 6
        Me.CHB_Sandogh_Bes.Text = "صندوق:"
        Me.CHB_Sandogh_Bes.UseVisualStyleBackColor = False
        '
        'CHB_Tahsildar_Bes
        '
        Me.CHB_Tahsildar_Bes.AutoSize = True
        Me.CHB_Tahsildar_Bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar_Bes.IS_NextFocus = True
        Me.CHB_Tahsildar_Bes.Location = New System.Drawing.Point(474, 280)
        Me.CHB_Tahsildar_Bes.Name = "CHB_Tahsildar_Bes"
        Me.CHB_Tahsildar_Bes.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Tahsildar_Bes.TabIndex = 10
        Me.CHB_Tahsildar_Bes.Text = "تحصیلدار:"
        Me.CHB_Tahsildar_Bes.UseVisualStyleBackColor = False
        '
        'CHB_Contact_Bes
        '
        Me.CHB_Contact_Bes.AutoSize = True
        Me.CHB_Contact_Bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact_Bes.IS_NextFocus = True
        Me.CHB_Contact_Bes.Location = New System.Drawing.Point(478, 130)
        Me.CHB_Contact_Bes.Name = "CHB_Contact_Bes"
        Me.CHB_Contact_Bes.Size = New System.Drawing.Size(90, 33)
        Me.CHB_Contact_Bes.TabIndex = 4
        Me.CHB_Contact_Bes.Text = "مخاطبین:"
        Me.CHB_Contact_Bes.UseVisualStyleBackColor = False
        '
        'CHB_Sarfasl_Bes
        '
        Me.CHB_Sarfasl_Bes.AutoSize = True
        Me.CHB_Sarfasl_Bes.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sarfasl_Bes.IS_NextFocus = True
        Me.CHB_Sarfasl_Bes.Location = New System.Drawing.Point(481, 80)
        Me.CHB_Sarfasl_Bes.Name = "CHB_Sarfasl_Bes"
        Me.CHB_Sarfasl_Bes.Size = New System.Drawing.Size(87, 33)
        Me.CHB_Sarfasl_Bes.TabIndex = 2
        Me.CHB_Sarfasl_Bes.Text = "سرفصل:"
        Me.CHB_Sarfasl_Bes.UseVisualStyleBackColor = False
        '
        'Z_Pesonel_Bes
        '
        Me.Z_Pesonel_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Pesonel_Bes.Caption = ""
        Me.Z_Pesonel_Bes.Enabled = False
        Me.Z_Pesonel_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Pesonel_Bes.ID = "0"
        Me.Z_Pesonel_Bes.IS_NextFocus = True
        Me.Z_Pesonel_Bes.IS_Shobe_Filter = True
        Me.Z_Pesonel_Bes.IS_Sub_Data = False
        Me.Z_Pesonel_Bes.Kala_NoeCode = 0
        Me.Z_Pesonel_Bes.Location = New System.Drawing.Point(16, 385)
        Me.Z_Pesonel_Bes.Name = "Z_Pesonel_Bes"
        Me.Z_Pesonel_Bes.Name_Code = "Code_Personel"
        Me.Z_Pesonel_Bes.Name_Name = "Name_Personel + ' ' + Fame_Personel"
        Me.Z_Pesonel_Bes.Name_Table = "S_Personel"
        Me.Z_Pesonel_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Personel
        Me.Z_Pesonel_Bes.NoeCode = 0
        Me.Z_Pesonel_Bes.Size = New System.Drawing.Size(438, 36)
        Me.Z_Pesonel_Bes.SQL = Nothing
        Me.Z_Pesonel_Bes.SQL_Shobe = Nothing
        Me.Z_Pesonel_Bes.TabIndex = 19
        Me.Z_Pesonel_Bes.Value = 0
        '
        'Z_Shobe_Bes
        '
        Me.Z_Shobe_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Shobe_Bes.Caption = ""
        Me.Z_Shobe_Bes.Enabled = False
        Me.Z_Shobe_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Shobe_Bes.ID = "0"
        Me.Z_Shobe_Bes.IS_NextFocus = True
        Me.Z_Shobe_Bes.IS_Shobe_Filter = True
        Me.Z_Shobe_Bes.IS_Sub_Data = False
        Me.Z_Shobe_Bes.Kala_NoeCode = 0
        Me.Z_Shobe_Bes.Location = New System.Drawing.Point(16, 330)
        Me.Z_Shobe_Bes.Name = "Z_Shobe_Bes"
        Me.Z_Shobe_Bes.Name_Code = "Code_Shobe"
        Me.Z_Shobe_Bes.Name_Name = "Name_Shobe"
        Me.Z_Shobe_Bes.Name_Table = "S_Shobe_List"
        Me.Z_Shobe_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe_List
        Me.Z_Shobe_Bes.NoeCode = 0
        Me.Z_Shobe_Bes.Size = New System.Drawing.Size(438, 36)
        Me.Z_Shobe_Bes.SQL = Nothing
        Me.Z_Shobe_Bes.SQL_Shobe = Nothing
        Me.Z_Shobe_Bes.TabIndex = 17
        Me.Z_Shobe_Bes.Value = 0
        '
        'Z_Bank_Bes
        '
        Me.Z_Bank_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bank_Bes.Caption = ""
        Me.Z_Bank_Bes.Enabled = False
        Me.Z_Bank_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bank_Bes.ID = "0"
        Me.Z_Bank_Bes.IS_NextFocus = True
        Me.Z_Bank_Bes.IS_Shobe_Filter = True
        Me.Z_Bank_Bes.IS_Sub_Data = False
        Me.Z_Bank_Bes.Kala_NoeCode = 0
        Me.Z_Bank_Bes.Location = New System.Drawing.Point(16, 228)
        Me.Z_Bank_Bes.Name = "Z_Bank_Bes"
        Me.Z_Bank_Bes.Name_Code = "Code_Bank"
        Me.Z_Bank_Bes.Name_Name = "Name_Bank"
        Me.Z_Bank_Bes.Name_Table = "S_Bank"
        Me.Z_Bank_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Bank
        Me.Z_Bank_Bes.NoeCode = 0
        Me.Z_Bank_Bes.Size = New System.Drawing.Size(438, 36)
        Me.Z_Bank_Bes.SQL = Nothing
        Me.Z_Bank_Bes.SQL_Shobe = Nothing
        Me.Z_Bank_Bes.TabIndex = 9
        Me.Z_Bank_Bes.Value = 0
        '
        'Z_Sandogh_Bes
        '
        Me.Z_Sandogh_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sandogh_Bes.Caption = ""
        Me.Z_Sandogh_Bes.Enabled = False
        Me.Z_Sandogh_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sandogh_Bes.ID = "0"
        Me.Z_Sandogh_Bes.IS_NextFocus = True
        Me.Z_Sandogh_Bes.IS_Shobe_Filter = True
        Me.Z_Sandogh_Bes.IS_Sub_Data = False
        Me.Z_Sandogh_Bes.Kala_NoeCode = 0
        Me.Z_Sandogh_Bes.Location = New System.Drawing.Point(16, 178)
        Me.Z_Sandogh_Bes.Name = "Z_Sandogh_Bes"
        Me.Z_Sandogh_Bes.Name_Code = "Code_SN"
        Me.Z_Sandogh_Bes.Name_Name = "Name_SN"
        Me.Z_Sandogh_Bes.Name_Table = "S_Sandogh"
        Me.Z_Sandogh_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Sandogh
        Me.Z_Sandogh_Bes.NoeCode = 0
        Me.Z_Sandogh_Bes.Size = New System.Drawing.Size(438, 36)
        Me.Z_Sandogh_Bes.SQL = Nothing
        Me.Z_Sandogh_Bes.SQL_Shobe = Nothing
        Me.Z_Sandogh_Bes.TabIndex = 7
        Me.Z_Sandogh_Bes.Value = 0
        '
        'Z_Tahsildar_Bes
        '
        Me.Z_Tahsildar_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar_Bes.Caption = ""
        Me.Z_Tahsildar_Bes.Enabled = False
        Me.Z_Tahsildar_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar_Bes.ID = "0"
        Me.Z_Tahsildar_Bes.IS_NextFocus = True
        Me.Z_Tahsildar_Bes.IS_Shobe_Filter = True
        Me.Z_Tahsildar_Bes.IS_Sub_Data = False
        Me.Z_Tahsildar_Bes.Kala_NoeCode = 0
        Me.Z_Tahsildar_Bes.Location = New System.Drawing.Point(16, 278)
        Me.Z_Tahsildar_Bes.Name = "Z_Tahsildar_Bes"
        Me.Z_Tahsildar_Bes.Name_Code = "Code_KT"
        Me.Z_Tahsildar_Bes.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar_Bes.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar_Bes.NoeCode = 0
        Me.Z_Tahsildar_Bes.Size = New System.Drawing.Size(438, 36)
        Me.Z_Tahsildar_Bes.SQL = Nothing
        Me.Z_Tahsildar_Bes.SQL_Shobe = Nothing
        Me.Z_Tahsildar_Bes.TabIndex = 11
        Me.Z_Tahsildar_Bes.Value = 0
        '
        'Z_Sarfasl_Bes
        '
        Me.Z_Sarfasl_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sarfasl_Bes.Caption = ""
        Me.Z_Sarfasl_Bes.Enabled = False
        Me.Z_Sarfasl_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sarfasl_Bes.ID = "0"
        Me.Z_Sarfasl_Bes.IS_NextFocus = True
        Me.Z_Sarfasl_Bes.IS_Shobe_Filter = False
        Me.Z_Sarfasl_Bes.IS_Sub_Data = False
        Me.Z_Sarfasl_Bes.Kala_NoeCode = 0
        Me.Z_Sarfasl_Bes.Location = New System.Drawing.Point(16, 78)
        Me.Z_Sarfasl_Bes.Name = "Z_Sarfasl_Bes"
        Me.Z_Sarfasl_Bes.Name_Code = "Code_HS"
        Me.Z_Sarfasl_Bes.Name_Name = "Name_HS"
        Me.Z_Sarfasl_Bes.Name_Table = "S_Hesab"
        Me.Z_Sarfasl_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Sarfasl_Bes.NoeCode = 0
        Me.Z_Sarfasl_Bes.Size = New System.Drawing.Size(438, 36)
        Me.Z_Sarfasl_Bes.SQL = ""
        Me.Z_Sarfasl_Bes.SQL_Shobe = Nothing
        Me.Z_Sarfasl_Bes.TabIndex = 3
        Me.Z_Sarfasl_Bes.Value = 0
        '
        'Z_Contact_Bes
        '
        Me.Z_Contact_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Contact_Bes.Caption = ""
        Me.Z_Contact_Bes.Enabled = False
        Me.Z_Contact_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Contact_Bes.ID = "0"
        Me.Z_Contact_Bes.IS_NextFocus = True
        Me.Z_Contact_Bes.IS_Shobe_Filter = True
        Me.Z_Contact_Bes.IS_Sub_Data = False
        Me.Z_Contact_Bes.Kala_NoeCode = 0
        Me.Z_Contact_Bes.Location = New System.Drawing.Point(16, 128)
        Me.Z_Contact_Bes.Name = "Z_Contact_Bes"
        Me.Z_Contact_Bes.Name_Code = "Code_TC"
        Me.Z_Contact_Bes.Name_Name = "Name_TC"
        Me.Z_Contact_Bes.Name_Table = "T_Contact"
        Me.Z_Contact_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.AN_Contact
        Me.Z_Contact_Bes.NoeCode = 0
        Me.Z_Contact_Bes.Size = New System.Drawing.Size(438, 36)
        Me.Z_Contact_Bes.SQL = Nothing
        Me.Z_Contact_Bes.SQL_Shobe = Nothing
        Me.Z_Contact_Bes.TabIndex = 5
        Me.Z_Contact_Bes.Value = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CHB_Checks)
        Me.TabPage5.Controls.Add(Me.CHB_Anbar)
        Me.TabPage5.Controls.Add(Me.CmdReport_Bed)
        Me.TabPage5.Controls.Add(Me.CMB_Mande)
        Me.TabPage5.Controls.Add(Me.CHB_Mande)
        Me.TabPage5.Controls.Add(Me.Z_SH_Mande)
        Me.TabPage5.Location = New System.Drawing.Point(4, 38)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(586, 449)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "مانده"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'CHB_Checks
        '
        Me.CHB_Checks.AutoSize = True
        Me.CHB_Checks.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Checks.IS_NextFocus = True
        Me.CHB_Checks.Location = New System.Drawing.Point(370, 253)
        Me.CHB_Checks.Name = "CHB_Checks"
        Me.CHB_Checks.Size = New System.Drawing.Size(198, 33)
        Me.CHB_Checks.TabIndex = 6
        Me.CHB_Checks.Text = "تاثیرپذیری تاریخ موثر چکها"
        Me.CHB_Checks.UseVisualStyleBackColor = False
        '
        'CHB_Anbar
        '
        Me.CHB_Anbar.AutoSize = True
        Me.CHB_Anbar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Anbar.IS_NextFocus = True
        Me.CHB_Anbar.Location = New System.Drawing.Point(335, 292)
        Me.CHB_Anbar.Name = "CHB_Anbar"
        Me.CHB_Anbar.Size = New System.Drawing.Size(233, 33)
        Me.CHB_Anbar.TabIndex = 5
        Me.CHB_Anbar.Text = "اسناد غیر نقدی هم محاسبه شود"
        Me.CHB_Anbar.UseVisualStyleBackColor = False
        '
        'CMB_Mande
        '
        Me.CMB_Mande.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Mande.Enabled = False
        Me.CMB_Mande.FormattingEnabled = True
        Me.CMB_Mande.IS_NextFocus = True
        Me.CMB_Mande.Items.AddRange(New Object() {"سرفصل", "مخاطبین", "صندوق", "حساب بانکی", "تحصیلدار", "شعبه", "پرسنل"})
        Me.CMB_Mande.Location = New System.Drawing.Point(341, 25)
        Me.CMB_Mande.Name = "CMB_Mande"
        Me.CMB_Mande.Size = New System.Drawing.Size(150, 37)
        Me.CMB_Mande.TabIndex = 1
        Me.CMB_Mande.Value = -1
        '
        'CHB_Mande
        '
        Me.CHB_Mande.AutoSize = True
        Me.CHB_Mande.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mande.IS_NextFocus = True
        Me.CHB_Mande.Location = New System.Drawing.Point(497, 27)
        Me.CHB_Mande.Name = "CHB_Mande"
        Me.CHB_Mande.Size = New System.Drawing.Size(71, 33)
        Me.CHB_Mande.TabIndex = 0
        Me.CHB_Mande.Text = "مانده:"
        Me.CHB_Mande.UseVisualStyleBackColor = False
        '
        'Z_SH_Mande
        '
        Me.Z_SH_Mande.BackColor = System.Drawing.Color.Transparent
        Me.Z_SH_Mande.Caption = ""
        Me.Z_SH_Mande.Enabled = False
        Me.Z_SH_Mande.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SH_Mande.ID = "0"
        Me.Z_SH_Mande.IS_NextFocus = True
        Me.Z_SH_Mande.IS_Shobe_Filter = False
        Me.Z_SH_Mande.IS_Sub_Data = False
        Me.Z_SH_Mande.Kala_NoeCode = 0
        Me.Z_SH_Mande.Location = New System.Drawing.Point(16, 25)
        Me.Z_SH_Mande.Name = "Z_SH_Mande"
        Me.Z_SH_Mande.Name_Code = "Code_HS"
        Me.Z_SH_Mande.Name_Name = "Name_HS"
        Me.Z_SH_Mande.Name_Table = "S_Hesab"
        Me.Z_SH_Mande.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_SH_Mande.NoeCode = 0
        Me.Z_SH_Mande.Size = New System.Drawing.Size(319, 36)
        Me.Z_SH_Mande.SQL = ""
        Me.Z_SH_Mande.SQL_Shobe = Nothing
        Me.Z_SH_Mande.TabIndex = 3
        Me.Z_SH_Mande.Value = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(586, 449)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(6, -1)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Naghd"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(574, 425)
        Me.Z_Costume1.TabIndex = 3
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'CHB_Shobe
        '
        Me.CHB_Shobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe.IS_NextFocus = True
        Me.CHB_Shobe.Location = New System.Drawing.Point(312, 514)
        Me.CHB_Shobe.Name = "CHB_Shobe"
        Me.CHB_Shobe.Size = New System.Drawing.Size(73, 27)
        Me.CHB_Shobe.TabIndex = 2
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
        Me.Z_Shobe.Location = New System.Drawing.Point(15, 509)
        Me.Z_Shobe.Name = "Z_Shobe"
        Me.Z_Shobe.Name_Code = "Code_Shobe"
        Me.Z_Shobe.Name_Name = "Name_Shobe"
        Me.Z_Shobe.Name_Table = "S_Shobe"
        Me.Z_Shobe.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe
        Me.Z_Shobe.NoeCode = 0
        Me.Z_Shobe.Size = New System.Drawing.Size(291, 36)
        Me.Z_Shobe.SQL = Nothing
        Me.Z_Shobe.SQL_Shobe = Nothing
        Me.Z_Shobe.TabIndex = 3
        Me.Z_Shobe.Value = 0
        '
        'Frm_G_Pardakht
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(611, 620)
        Me.Controls.Add(Me.Z_Shobe)
        Me.Controls.Add(Me.CHB_Shobe)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.COM_Noe)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_Pardakht"
        Me.Text = "گزارش دریافت و پرداخت مالی"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
