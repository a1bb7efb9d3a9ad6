<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_M_Madarek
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
        Dim Cls_Custome1 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome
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
        Me.Z_Date2 = New Renbeno.Z_Date
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Z_Tahghigh_2 = New Renbeno.Z_SH
        Me.Z_List_Natije = New Renbeno.Z_Select_Report
        Me.CHB_Natije = New ESH.Tools.Checkbox
        Me.Z_List_Mohaghegh = New Renbeno.Z_Select_Report
        Me.Z_Tahghigh_1 = New Renbeno.Z_SH
        Me.txt_Matn = New ESH.Tools.Textbox
        Me.CHB_Matn = New ESH.Tools.Checkbox
        Me.CHB_Mohaghegh = New ESH.Tools.Checkbox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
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
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.cmdEmail)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 383)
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
        Me.CHB_Contact.Location = New System.Drawing.Point(506, 28)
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
        Me.CHB_Date.Location = New System.Drawing.Point(480, 82)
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
        Me.lblAz1.Location = New System.Drawing.Point(433, 30)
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
        Me.lblAz3.Location = New System.Drawing.Point(433, 84)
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
        Me.lblTa3.Location = New System.Drawing.Point(210, 84)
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
        Me.lblTa1.Location = New System.Drawing.Point(210, 30)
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
        Me.Z_Date2.Location = New System.Drawing.Point(12, 80)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date2.TabIndex = 5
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
        Me.Z_Date1.Location = New System.Drawing.Point(236, 80)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date1.TabIndex = 4
        Me.Z_Date1.Value = "1387/01/01"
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
        Me.TabControl1.Size = New System.Drawing.Size(594, 365)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_Tahghigh_2)
        Me.TabPage1.Controls.Add(Me.Z_List_Natije)
        Me.TabPage1.Controls.Add(Me.CHB_Natije)
        Me.TabPage1.Controls.Add(Me.Z_List_Mohaghegh)
        Me.TabPage1.Controls.Add(Me.Z_Tahghigh_1)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.txt_Matn)
        Me.TabPage1.Controls.Add(Me.CHB_Matn)
        Me.TabPage1.Controls.Add(Me.CHB_Mohaghegh)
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
        Me.TabPage1.Size = New System.Drawing.Size(586, 323)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_Tahghigh_2
        '
        Me.Z_Tahghigh_2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahghigh_2.Caption = ""
        Me.Z_Tahghigh_2.Enabled = False
        Me.Z_Tahghigh_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahghigh_2.ID = "0"
        Me.Z_Tahghigh_2.IS_NextFocus = True
        Me.Z_Tahghigh_2.IS_Shobe_Filter = True
        Me.Z_Tahghigh_2.IS_Sub_Data = True
        Me.Z_Tahghigh_2.Kala_NoeCode = 0
        Me.Z_Tahghigh_2.Location = New System.Drawing.Point(13, 26)
        Me.Z_Tahghigh_2.Name = "Z_Tahghigh_2"
        Me.Z_Tahghigh_2.Name_Code = "Code_SMD"
        Me.Z_Tahghigh_2.Name_Name = "Code_SMD"
        Me.Z_Tahghigh_2.Name_Table = "M_Madarek"
        Me.Z_Tahghigh_2.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Madarek
        Me.Z_Tahghigh_2.NoeCode = 0
        Me.Z_Tahghigh_2.Size = New System.Drawing.Size(193, 36)
        Me.Z_Tahghigh_2.SQL = Nothing
        Me.Z_Tahghigh_2.SQL_Shobe = Nothing
        Me.Z_Tahghigh_2.TabIndex = 2
        Me.Z_Tahghigh_2.Value = CType(0, Long)
        '
        'Z_List_Natije
        '
        Me.Z_List_Natije.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Natije.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Natije.Caption = "نوع درخواست:"
        Me.Z_List_Natije.Enabled = False
        Me.Z_List_Natije.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Natije.IS_NextFocus = True
        Me.Z_List_Natije.Location = New System.Drawing.Point(13, 190)
        Me.Z_List_Natije.Name = "Z_List_Natije"
        Me.Z_List_Natije.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_S_Mohal_Madrak
        Me.Z_List_Natije.Size = New System.Drawing.Size(417, 36)
        Me.Z_List_Natije.SQL_Filter = Nothing
        Me.Z_List_Natije.TabIndex = 12
        '
        'CHB_Natije
        '
        Me.CHB_Natije.AutoSize = True
        Me.CHB_Natije.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Natije.IS_NextFocus = True
        Me.CHB_Natije.Location = New System.Drawing.Point(457, 192)
        Me.CHB_Natije.Name = "CHB_Natije"
        Me.CHB_Natije.Size = New System.Drawing.Size(119, 33)
        Me.CHB_Natije.TabIndex = 11
        Me.CHB_Natije.Text = "محل نگهداری:"
        Me.CHB_Natije.UseVisualStyleBackColor = False
        '
        'Z_List_Mohaghegh
        '
        Me.Z_List_Mohaghegh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Mohaghegh.Caption = "موضوع درخواست:"
        Me.Z_List_Mohaghegh.Enabled = False
        Me.Z_List_Mohaghegh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Mohaghegh.IS_NextFocus = True
        Me.Z_List_Mohaghegh.Location = New System.Drawing.Point(13, 136)
        Me.Z_List_Mohaghegh.Name = "Z_List_Mohaghegh"
        Me.Z_List_Mohaghegh.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_S_Noe_Madrak
        Me.Z_List_Mohaghegh.Size = New System.Drawing.Size(417, 36)
        Me.Z_List_Mohaghegh.SQL_Filter = Nothing
        Me.Z_List_Mohaghegh.TabIndex = 10
        '
        'Z_Tahghigh_1
        '
        Me.Z_Tahghigh_1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahghigh_1.Caption = ""
        Me.Z_Tahghigh_1.Enabled = False
        Me.Z_Tahghigh_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahghigh_1.ID = "0"
        Me.Z_Tahghigh_1.IS_NextFocus = True
        Me.Z_Tahghigh_1.IS_Shobe_Filter = True
        Me.Z_Tahghigh_1.IS_Sub_Data = True
        Me.Z_Tahghigh_1.Kala_NoeCode = 0
        Me.Z_Tahghigh_1.Location = New System.Drawing.Point(236, 26)
        Me.Z_Tahghigh_1.Name = "Z_Tahghigh_1"
        Me.Z_Tahghigh_1.Name_Code = "Code_SMD"
        Me.Z_Tahghigh_1.Name_Name = "Code_SMD"
        Me.Z_Tahghigh_1.Name_Table = "M_Madarek"
        Me.Z_Tahghigh_1.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Madarek
        Me.Z_Tahghigh_1.NoeCode = 0
        Me.Z_Tahghigh_1.Size = New System.Drawing.Size(193, 36)
        Me.Z_Tahghigh_1.SQL = Nothing
        Me.Z_Tahghigh_1.SQL_Shobe = Nothing
        Me.Z_Tahghigh_1.TabIndex = 1
        Me.Z_Tahghigh_1.Value = CType(0, Long)
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Matn.IS_Validate = False
        Me.txt_Matn.Location = New System.Drawing.Point(13, 240)
        Me.txt_Matn.MaxLength = 50
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(417, 36)
        Me.txt_Matn.TabIndex = 14
        Me.txt_Matn.Value = ""
        '
        'CHB_Matn
        '
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(473, 242)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(104, 33)
        Me.CHB_Matn.TabIndex = 13
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'CHB_Mohaghegh
        '
        Me.CHB_Mohaghegh.AutoSize = True
        Me.CHB_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mohaghegh.IS_NextFocus = True
        Me.CHB_Mohaghegh.Location = New System.Drawing.Point(474, 138)
        Me.CHB_Mohaghegh.Name = "CHB_Mohaghegh"
        Me.CHB_Mohaghegh.Size = New System.Drawing.Size(102, 33)
        Me.CHB_Mohaghegh.TabIndex = 9
        Me.CHB_Mohaghegh.Text = "نوع مدرک:"
        Me.CHB_Mohaghegh.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 446)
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
        Me.Z_Costume1.Name_Table = "M_Madarek"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(574, 425)
        Me.Z_Costume1.TabIndex = 2
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'Frm_G_M_Madarek
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(613, 459)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_M_Madarek"
        Me.Text = "گزارش مدارک و الصاقات پرونده"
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
    Friend WithEvents CHB_Mohaghegh As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Mohaghegh As Renbeno.Z_Select_Report
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents Z_List_Natije As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Natije As ESH.Tools.Checkbox
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahghigh_1 As Renbeno.Z_SH
    Friend WithEvents Z_Tahghigh_2 As Renbeno.Z_SH
End Class
