<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_M_Havale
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
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.COM_Report = New ESH.Tools.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Z_Select_Tree_Groh = New ESH.Tools.Z_Select_Report_Tree()
        Me.CHB_Groh = New ESH.Tools.Checkbox()
        Me.txtFish2 = New ESH.Tools.Textbox()
        Me.Z_S_Kala = New Z_Kala_Sel()
        Me.CHB_Fish = New ESH.Tools.Checkbox()
        Me.Z_S_Anbar = New Z_SH()
        Me.CHB_Madad = New ESH.Tools.Checkbox()
        Me.lblaz_Fish = New System.Windows.Forms.Label()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.txtCode1 = New ESH.Tools.Textbox()
        Me.lblTa_Fish = New System.Windows.Forms.Label()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.CHB_Contact = New ESH.Tools.Checkbox()
        Me.Z_Date1 = New Z_Date()
        Me.Z_Date2 = New Z_Date()
        Me.txtFish1 = New ESH.Tools.Textbox()
        Me.CHB_Date = New ESH.Tools.Checkbox()
        Me.Z_Hesab2 = New Z_SH()
        Me.lblAz3 = New System.Windows.Forms.Label()
        Me.lblHesab_Ta = New System.Windows.Forms.Label()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.CHB_Hesab = New ESH.Tools.Checkbox()
        Me.lblTa3 = New System.Windows.Forms.Label()
        Me.lblHesab_AZ = New System.Windows.Forms.Label()
        Me.lblAz_KH = New System.Windows.Forms.Label()
        Me.Z_Hesab1 = New Z_SH()
        Me.CHB_Mojavez = New ESH.Tools.Checkbox()
        Me.txtCode2 = New ESH.Tools.Textbox()
        Me.lblTa_KH = New System.Windows.Forms.Label()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Date3 = New Z_Date()
        Me.Z_Date4 = New Z_Date()
        Me.CHB_Tahvil = New ESH.Tools.Checkbox()
        Me.lblaz7 = New System.Windows.Forms.Label()
        Me.lblta7 = New System.Windows.Forms.Label()
        Me.txt_BABAT = New ESH.Tools.Textbox()
        Me.CHB_BABAT = New ESH.Tools.Checkbox()
        Me.COM_Noe = New ESH.Tools.ComboBox()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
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
        Me.Cmd_Chart.Location = New System.Drawing.Point(384, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                "گزارشات آماده خواهند شد")
        Me.Cmd_Chart.UseVisualStyleBackColor = False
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
        'CmdReport
        '
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport.Location = New System.Drawing.Point(514, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                "گزارشات آماده خواهند شد")
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(158, 488)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(85, 29)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "نوع گزارش:"
        '
        'COM_Report
        '
        Me.COM_Report.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Report.FormattingEnabled = True
        Me.COM_Report.IS_NextFocus = True
        Me.COM_Report.Items.AddRange(New Object() {"گزارش حواله", "گزارش کالا"})
        Me.COM_Report.Location = New System.Drawing.Point(12, 484)
        Me.COM_Report.Name = "COM_Report"
        Me.COM_Report.Size = New System.Drawing.Size(140, 37)
        Me.COM_Report.TabIndex = 4
        Me.COM_Report.Value = -1
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(9, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 461)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_Select_Tree_Groh)
        Me.TabPage1.Controls.Add(Me.CHB_Groh)
        Me.TabPage1.Controls.Add(Me.txtFish2)
        Me.TabPage1.Controls.Add(Me.Z_S_Kala)
        Me.TabPage1.Controls.Add(Me.CHB_Fish)
        Me.TabPage1.Controls.Add(Me.Z_S_Anbar)
        Me.TabPage1.Controls.Add(Me.CHB_Madad)
        Me.TabPage1.Controls.Add(Me.lblaz_Fish)
        Me.TabPage1.Controls.Add(Me.CHB_Tahsildar)
        Me.TabPage1.Controls.Add(Me.txtCode1)
        Me.TabPage1.Controls.Add(Me.lblTa_Fish)
        Me.TabPage1.Controls.Add(Me.lblAz1)
        Me.TabPage1.Controls.Add(Me.CHB_Contact)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.txtFish1)
        Me.TabPage1.Controls.Add(Me.CHB_Date)
        Me.TabPage1.Controls.Add(Me.Z_Hesab2)
        Me.TabPage1.Controls.Add(Me.lblAz3)
        Me.TabPage1.Controls.Add(Me.lblHesab_Ta)
        Me.TabPage1.Controls.Add(Me.lblTa1)
        Me.TabPage1.Controls.Add(Me.CHB_Hesab)
        Me.TabPage1.Controls.Add(Me.lblTa3)
        Me.TabPage1.Controls.Add(Me.lblHesab_AZ)
        Me.TabPage1.Controls.Add(Me.lblAz_KH)
        Me.TabPage1.Controls.Add(Me.Z_Hesab1)
        Me.TabPage1.Controls.Add(Me.CHB_Mojavez)
        Me.TabPage1.Controls.Add(Me.txtCode2)
        Me.TabPage1.Controls.Add(Me.lblTa_KH)
        Me.TabPage1.Controls.Add(Me.Z_Price_1)
        Me.TabPage1.Controls.Add(Me.Z_Price_2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 419)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_Select_Tree_Groh
        '
        Me.Z_Select_Tree_Groh.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select_Tree_Groh.Caption = "آدرس"
        Me.Z_Select_Tree_Groh.Enabled = False
        Me.Z_Select_Tree_Groh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Select_Tree_Groh.Location = New System.Drawing.Point(12, 367)
        Me.Z_Select_Tree_Groh.Name = "Z_Select_Tree_Groh"
        Me.Z_Select_Tree_Groh.Size = New System.Drawing.Size(396, 36)
        Me.Z_Select_Tree_Groh.SQL_String = ""
        Me.Z_Select_Tree_Groh.TabIndex = 20
        '
        'CHB_Groh
        '
        Me.CHB_Groh.AutoSize = True
        Me.CHB_Groh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Groh.IS_NextFocus = True
        Me.CHB_Groh.Location = New System.Drawing.Point(483, 369)
        Me.CHB_Groh.Name = "CHB_Groh"
        Me.CHB_Groh.Size = New System.Drawing.Size(91, 33)
        Me.CHB_Groh.TabIndex = 19
        Me.CHB_Groh.Text = "گروه کالا:"
        Me.CHB_Groh.UseVisualStyleBackColor = False
        '
        'txtFish2
        '
        Me.txtFish2.BackColor = System.Drawing.Color.White
        Me.txtFish2.Enabled = False
        Me.txtFish2.IS_NextFocus = True
        Me.txtFish2.IS_No_Clear = False
        Me.txtFish2.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtFish2.IS_Validate = True
        Me.txtFish2.Location = New System.Drawing.Point(12, 268)
        Me.txtFish2.MaxLength = 15
        Me.txtFish2.Name = "txtFish2"
        Me.txtFish2.Size = New System.Drawing.Size(167, 36)
        Me.txtFish2.TabIndex = 15
        Me.txtFish2.Value = ""
        '
        'Z_S_Kala
        '
        Me.Z_S_Kala.BackColor = System.Drawing.Color.Transparent
        Me.Z_S_Kala.Caption = ""
        Me.Z_S_Kala.Code_AN = CType(0, Long)
        Me.Z_S_Kala.Code_Dore = 0
        Me.Z_S_Kala.Code_Faktor = CType(0, Long)
        Me.Z_S_Kala.Date_Faktor = Nothing
        Me.Z_S_Kala.Enabled = False
        Me.Z_S_Kala.Faktor_Noe = Z_Kala_Sel.Noe_Faktor.K_Havale
        Me.Z_S_Kala.ID = "0"
        Me.Z_S_Kala.Location = New System.Drawing.Point(12, 219)
        Me.Z_S_Kala.Name = "Z_S_Kala"
        Me.Z_S_Kala.Size = New System.Drawing.Size(401, 36)
        Me.Z_S_Kala.SQL = Nothing
        Me.Z_S_Kala.TabIndex = 12
        '
        'CHB_Fish
        '
        Me.CHB_Fish.AutoSize = True
        Me.CHB_Fish.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Fish.IS_NextFocus = True
        Me.CHB_Fish.Location = New System.Drawing.Point(504, 270)
        Me.CHB_Fish.Name = "CHB_Fish"
        Me.CHB_Fish.Size = New System.Drawing.Size(70, 33)
        Me.CHB_Fish.TabIndex = 13
        Me.CHB_Fish.Text = "تعداد:"
        Me.CHB_Fish.UseVisualStyleBackColor = False
        '
        'Z_S_Anbar
        '
        Me.Z_S_Anbar.BackColor = System.Drawing.Color.Transparent
        Me.Z_S_Anbar.Caption = ""
        Me.Z_S_Anbar.Enabled = False
        Me.Z_S_Anbar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_S_Anbar.ID = "0"
        Me.Z_S_Anbar.IS_NextFocus = True
        Me.Z_S_Anbar.IS_Shobe_Filter = True
        Me.Z_S_Anbar.IS_Sub_Data = False
        Me.Z_S_Anbar.Kala_NoeCode = 0
        Me.Z_S_Anbar.Location = New System.Drawing.Point(12, 168)
        Me.Z_S_Anbar.Name = "Z_S_Anbar"
        Me.Z_S_Anbar.Name_Code = "Code_AN"
        Me.Z_S_Anbar.Name_Name = "Name_AN"
        Me.Z_S_Anbar.Name_Table = "V_T_Anbar"
        Me.Z_S_Anbar.Noe_Form = Z_SH.Noe_SMA.S_Anbar
        Me.Z_S_Anbar.NoeCode = 0
        Me.Z_S_Anbar.Size = New System.Drawing.Size(396, 36)
        Me.Z_S_Anbar.SQL = Nothing
        Me.Z_S_Anbar.SQL_Shobe = Nothing
        Me.Z_S_Anbar.TabIndex = 10
        Me.Z_S_Anbar.Value = CType(0, Long)
        '
        'CHB_Madad
        '
        Me.CHB_Madad.AutoSize = True
        Me.CHB_Madad.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Madad.IS_NextFocus = True
        Me.CHB_Madad.Location = New System.Drawing.Point(518, 220)
        Me.CHB_Madad.Name = "CHB_Madad"
        Me.CHB_Madad.Size = New System.Drawing.Size(56, 33)
        Me.CHB_Madad.TabIndex = 11
        Me.CHB_Madad.Text = "کالا:"
        Me.CHB_Madad.UseVisualStyleBackColor = False
        '
        'lblaz_Fish
        '
        Me.lblaz_Fish.AutoSize = True
        Me.lblaz_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Fish.Enabled = False
        Me.lblaz_Fish.Location = New System.Drawing.Point(431, 272)
        Me.lblaz_Fish.Name = "lblaz_Fish"
        Me.lblaz_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Fish.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Fish.TabIndex = 30
        Me.lblaz_Fish.Text = "از"
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.AutoSize = True
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(515, 170)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(59, 33)
        Me.CHB_Tahsildar.TabIndex = 9
        Me.CHB_Tahsildar.Text = "انبار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Numeric
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(241, 16)
        Me.txtCode1.MaxLength = 6
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(167, 36)
        Me.txtCode1.TabIndex = 1
        Me.txtCode1.Text = "0"
        Me.txtCode1.Value = CType(0, Long)
        '
        'lblTa_Fish
        '
        Me.lblTa_Fish.AutoSize = True
        Me.lblTa_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Fish.Enabled = False
        Me.lblTa_Fish.Location = New System.Drawing.Point(196, 272)
        Me.lblTa_Fish.Name = "lblTa_Fish"
        Me.lblTa_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Fish.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Fish.TabIndex = 31
        Me.lblTa_Fish.Text = "تا"
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(431, 20)
        Me.lblAz1.Name = "lblAz1"
        Me.lblAz1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz1.Size = New System.Drawing.Size(23, 29)
        Me.lblAz1.TabIndex = 1
        Me.lblAz1.Text = "از"
        '
        'CHB_Contact
        '
        Me.CHB_Contact.AutoSize = True
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(504, 18)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(70, 33)
        Me.CHB_Contact.TabIndex = 0
        Me.CHB_Contact.Text = "رسید:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(241, 116)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 7
        Me.Z_Date1.Value = "1387/01/01"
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
        Me.Z_Date2.Location = New System.Drawing.Point(12, 116)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 8
        Me.Z_Date2.Value = "1387/01/01"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'txtFish1
        '
        Me.txtFish1.BackColor = System.Drawing.Color.White
        Me.txtFish1.Enabled = False
        Me.txtFish1.IS_NextFocus = True
        Me.txtFish1.IS_No_Clear = False
        Me.txtFish1.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtFish1.IS_Validate = True
        Me.txtFish1.Location = New System.Drawing.Point(241, 268)
        Me.txtFish1.MaxLength = 15
        Me.txtFish1.Name = "txtFish1"
        Me.txtFish1.Size = New System.Drawing.Size(167, 36)
        Me.txtFish1.TabIndex = 14
        Me.txtFish1.Value = ""
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(473, 118)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(101, 33)
        Me.CHB_Date.TabIndex = 6
        Me.CHB_Date.Text = "تاریخ کمک:"
        Me.CHB_Date.UseVisualStyleBackColor = False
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
        Me.Z_Hesab2.Location = New System.Drawing.Point(12, 66)
        Me.Z_Hesab2.Name = "Z_Hesab2"
        Me.Z_Hesab2.Name_Code = "Code_HS"
        Me.Z_Hesab2.Name_Name = "Name_HS"
        Me.Z_Hesab2.Name_Table = "S_Hesab"
        Me.Z_Hesab2.Noe_Form = Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = 0
        Me.Z_Hesab2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab2.SQL = "AND Noe_HS in (4,7)"
        Me.Z_Hesab2.SQL_Shobe = Nothing
        Me.Z_Hesab2.TabIndex = 5
        Me.Z_Hesab2.Value = CType(0, Long)
        '
        'lblAz3
        '
        Me.lblAz3.AutoSize = True
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(431, 120)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz3.Size = New System.Drawing.Size(23, 29)
        Me.lblAz3.TabIndex = 11
        Me.lblAz3.Text = "از"
        '
        'lblHesab_Ta
        '
        Me.lblHesab_Ta.AutoSize = True
        Me.lblHesab_Ta.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab_Ta.Enabled = False
        Me.lblHesab_Ta.Location = New System.Drawing.Point(196, 70)
        Me.lblHesab_Ta.Name = "lblHesab_Ta"
        Me.lblHesab_Ta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab_Ta.Size = New System.Drawing.Size(22, 29)
        Me.lblHesab_Ta.TabIndex = 22
        Me.lblHesab_Ta.Text = "تا"
        '
        'lblTa1
        '
        Me.lblTa1.AutoSize = True
        Me.lblTa1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa1.Enabled = False
        Me.lblTa1.Location = New System.Drawing.Point(196, 20)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
        '
        'CHB_Hesab
        '
        Me.CHB_Hesab.AutoSize = True
        Me.CHB_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hesab.IS_NextFocus = True
        Me.CHB_Hesab.Location = New System.Drawing.Point(497, 68)
        Me.CHB_Hesab.Name = "CHB_Hesab"
        Me.CHB_Hesab.Size = New System.Drawing.Size(77, 33)
        Me.CHB_Hesab.TabIndex = 3
        Me.CHB_Hesab.Text = "حساب:"
        Me.CHB_Hesab.UseVisualStyleBackColor = False
        '
        'lblTa3
        '
        Me.lblTa3.AutoSize = True
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(196, 120)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa3.TabIndex = 13
        Me.lblTa3.Text = "تا"
        '
        'lblHesab_AZ
        '
        Me.lblHesab_AZ.AutoSize = True
        Me.lblHesab_AZ.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab_AZ.Enabled = False
        Me.lblHesab_AZ.Location = New System.Drawing.Point(431, 70)
        Me.lblHesab_AZ.Name = "lblHesab_AZ"
        Me.lblHesab_AZ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab_AZ.Size = New System.Drawing.Size(23, 29)
        Me.lblHesab_AZ.TabIndex = 20
        Me.lblHesab_AZ.Text = "از"
        '
        'lblAz_KH
        '
        Me.lblAz_KH.AutoSize = True
        Me.lblAz_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_KH.Enabled = False
        Me.lblAz_KH.Location = New System.Drawing.Point(431, 322)
        Me.lblAz_KH.Name = "lblAz_KH"
        Me.lblAz_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_KH.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_KH.TabIndex = 6
        Me.lblAz_KH.Text = "از"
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
        Me.Z_Hesab1.Location = New System.Drawing.Point(241, 66)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = 0
        Me.Z_Hesab1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab1.SQL = "AND Noe_HS in (4,7)"
        Me.Z_Hesab1.SQL_Shobe = Nothing
        Me.Z_Hesab1.TabIndex = 4
        Me.Z_Hesab1.Value = CType(0, Long)
        '
        'CHB_Mojavez
        '
        Me.CHB_Mojavez.AutoSize = True
        Me.CHB_Mojavez.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mojavez.IS_NextFocus = True
        Me.CHB_Mojavez.Location = New System.Drawing.Point(513, 320)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Mojavez.TabIndex = 16
        Me.CHB_Mojavez.Text = "مبلغ:"
        Me.CHB_Mojavez.UseVisualStyleBackColor = False
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Numeric
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(12, 16)
        Me.txtCode2.MaxLength = 6
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(167, 36)
        Me.txtCode2.TabIndex = 2
        Me.txtCode2.Text = "0"
        Me.txtCode2.Value = CType(0, Long)
        '
        'lblTa_KH
        '
        Me.lblTa_KH.AutoSize = True
        Me.lblTa_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_KH.Enabled = False
        Me.lblTa_KH.Location = New System.Drawing.Point(196, 322)
        Me.lblTa_KH.Name = "lblTa_KH"
        Me.lblTa_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_KH.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_KH.TabIndex = 8
        Me.lblTa_KH.Text = "تا"
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(241, 318)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_1.TabIndex = 17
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
        Me.Z_Price_2.Location = New System.Drawing.Point(12, 318)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_2.TabIndex = 18
        Me.Z_Price_2.text = "0"
        Me.Z_Price_2.Value = 0.0R
        Me.Z_Price_2.z_Price = 0.0R
        Me.Z_Price_2.z_RedOnly = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Date3)
        Me.TabPage2.Controls.Add(Me.Z_Date4)
        Me.TabPage2.Controls.Add(Me.CHB_Tahvil)
        Me.TabPage2.Controls.Add(Me.lblaz7)
        Me.TabPage2.Controls.Add(Me.lblta7)
        Me.TabPage2.Controls.Add(Me.txt_BABAT)
        Me.TabPage2.Controls.Add(Me.CHB_BABAT)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 419)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "سایر"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(241, 74)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date3.TabIndex = 45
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
        Me.Z_Date4.Location = New System.Drawing.Point(12, 74)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date4.TabIndex = 46
        Me.Z_Date4.Value = "1387/01/01"
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'CHB_Tahvil
        '
        Me.CHB_Tahvil.AutoSize = True
        Me.CHB_Tahvil.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahvil.IS_NextFocus = True
        Me.CHB_Tahvil.Location = New System.Drawing.Point(464, 76)
        Me.CHB_Tahvil.Name = "CHB_Tahvil"
        Me.CHB_Tahvil.Size = New System.Drawing.Size(110, 33)
        Me.CHB_Tahvil.TabIndex = 44
        Me.CHB_Tahvil.Text = "تاریخ تحویل :"
        Me.CHB_Tahvil.UseVisualStyleBackColor = False
        '
        'lblaz7
        '
        Me.lblaz7.AutoSize = True
        Me.lblaz7.BackColor = System.Drawing.Color.Transparent
        Me.lblaz7.Enabled = False
        Me.lblaz7.Location = New System.Drawing.Point(431, 78)
        Me.lblaz7.Name = "lblaz7"
        Me.lblaz7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz7.Size = New System.Drawing.Size(23, 29)
        Me.lblaz7.TabIndex = 47
        Me.lblaz7.Text = "از"
        '
        'lblta7
        '
        Me.lblta7.AutoSize = True
        Me.lblta7.BackColor = System.Drawing.Color.Transparent
        Me.lblta7.Enabled = False
        Me.lblta7.Location = New System.Drawing.Point(196, 78)
        Me.lblta7.Name = "lblta7"
        Me.lblta7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta7.Size = New System.Drawing.Size(22, 29)
        Me.lblta7.TabIndex = 48
        Me.lblta7.Text = "تا"
        '
        'txt_BABAT
        '
        Me.txt_BABAT.Enabled = False
        Me.txt_BABAT.IS_NextFocus = True
        Me.txt_BABAT.IS_No_Clear = False
        Me.txt_BABAT.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txt_BABAT.IS_Validate = True
        Me.txt_BABAT.Location = New System.Drawing.Point(12, 18)
        Me.txt_BABAT.MaxLength = 15
        Me.txt_BABAT.Name = "txt_BABAT"
        Me.txt_BABAT.Size = New System.Drawing.Size(396, 36)
        Me.txt_BABAT.TabIndex = 43
        Me.txt_BABAT.Value = ""
        '
        'CHB_BABAT
        '
        Me.CHB_BABAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_BABAT.BackColor = System.Drawing.Color.Transparent
        Me.CHB_BABAT.IS_NextFocus = True
        Me.CHB_BABAT.Location = New System.Drawing.Point(431, 23)
        Me.CHB_BABAT.Name = "CHB_BABAT"
        Me.CHB_BABAT.Size = New System.Drawing.Size(143, 27)
        Me.CHB_BABAT.TabIndex = 42
        Me.CHB_BABAT.Text = "شرح ثبت کالا:"
        Me.CHB_BABAT.UseVisualStyleBackColor = False
        '
        'COM_Noe
        '
        Me.COM_Noe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Noe.Enabled = False
        Me.COM_Noe.FormattingEnabled = True
        Me.COM_Noe.IS_NextFocus = True
        Me.COM_Noe.Items.AddRange(New Object() {"رزرو", "تحویل انبار", "تحویل شد", "سند انبار"})
        Me.COM_Noe.Location = New System.Drawing.Point(349, 482)
        Me.COM_Noe.Name = "COM_Noe"
        Me.COM_Noe.Size = New System.Drawing.Size(160, 37)
        Me.COM_Noe.TabIndex = 2
        Me.COM_Noe.Value = -1
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(515, 484)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(84, 33)
        Me.CHB_Noe.TabIndex = 1
        Me.CHB_Noe.Text = "وضعیت:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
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
        Me.GroupBox1.Location = New System.Drawing.Point(8, 532)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(595, 68)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Frm_G_M_Havale
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(612, 608)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.COM_Report)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.COM_Noe)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_M_Havale"
        Me.Text = "گزارش کمکهای غیر نقدی به مددجویان"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Contact As ESH.Tools.Checkbox
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Date2 As Z_Date
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents COM_Noe As ESH.Tools.ComboBox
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
    Friend WithEvents Z_Hesab1 As Z_SH
    Friend WithEvents lblHesab_Ta As System.Windows.Forms.Label
    Friend WithEvents CHB_Hesab As ESH.Tools.Checkbox
    Friend WithEvents lblHesab_AZ As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab2 As Z_SH
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtFish1 As ESH.Tools.Textbox
    Friend WithEvents txtFish2 As ESH.Tools.Textbox
    Friend WithEvents CHB_Fish As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Fish As System.Windows.Forms.Label
    Friend WithEvents lblTa_Fish As System.Windows.Forms.Label
    Friend WithEvents CHB_Madad As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents Z_S_Kala As Z_Kala_Sel
    Friend WithEvents Z_S_Anbar As Z_SH
    Friend WithEvents COM_Report As ESH.Tools.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Groh As ESH.Tools.Checkbox
    Friend WithEvents Z_Select_Tree_Groh As ESH.Tools.Z_Select_Report_Tree
    Friend WithEvents txt_BABAT As ESH.Tools.Textbox
    Friend WithEvents CHB_BABAT As ESH.Tools.Checkbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Date3 As Z_Date
    Friend WithEvents Z_Date4 As Z_Date
    Friend WithEvents CHB_Tahvil As ESH.Tools.Checkbox
    Friend WithEvents lblaz7 As System.Windows.Forms.Label
    Friend WithEvents lblta7 As System.Windows.Forms.Label
End Class
