<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_M_Tahghigh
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
        Dim Cls1 As Cls_Custome = New Cls_Custome()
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Z_SL_Erja = New Z_Select_Report()
        Me.Z_SL_Mafogh = New Z_Select_Report()
        Me.Z_SL_Noe = New Z_Select_Report()
        Me.Z_SL_Elat = New Z_Select_Report()
        Me.CHB_Erja = New ESH.Tools.Checkbox()
        Me.CHB_Mafogh = New ESH.Tools.Checkbox()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.CHB_Elat = New ESH.Tools.Checkbox()
        Me.Z_Date_Tahghigh2 = New Z_Date()
        Me.CHB_Date_Tahghigh = New ESH.Tools.Checkbox()
        Me.lbl_Az_Tahghigh = New System.Windows.Forms.Label()
        Me.lbl_Ta_Tahghigh = New System.Windows.Forms.Label()
        Me.Z_Date_Tahghigh1 = New Z_Date()
        Me.Z_Tahghigh_2 = New Z_SH()
        Me.Z_List_Natije = New Z_Select_Report()
        Me.CHB_Natije = New ESH.Tools.Checkbox()
        Me.Z_List_Mohaghegh = New Z_Select_Report()
        Me.Z_Tahghigh_1 = New Z_SH()
        Me.Z_Date1 = New Z_Date()
        Me.CHB_Mohaghegh = New ESH.Tools.Checkbox()
        Me.Z_Date4 = New Z_Date()
        Me.Z_Date2 = New Z_Date()
        Me.CHB_Date2 = New ESH.Tools.Checkbox()
        Me.lblaz_D2 = New System.Windows.Forms.Label()
        Me.lblTa_D2 = New System.Windows.Forms.Label()
        Me.Z_Date3 = New Z_Date()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CHB_Nazar = New ESH.Tools.Checkbox()
        Me.txtNazar = New ESH.Tools.Textbox()
        Me.CHB_Adam = New ESH.Tools.Checkbox()
        Me.txtMatn_Adam = New ESH.Tools.Textbox()
        Me.CHB_Pishnahad = New ESH.Tools.Checkbox()
        Me.txtPishnahad = New ESH.Tools.Textbox()
        Me.CHB_Taghir = New ESH.Tools.Checkbox()
        Me.txtTaghir = New ESH.Tools.Textbox()
        Me.CHB_Sharh = New ESH.Tools.Checkbox()
        Me.txtMatn_Tahghigh = New ESH.Tools.Textbox()
        Me.CHB_NNazar = New ESH.Tools.Checkbox()
        Me.CHB_Hemayat = New ESH.Tools.Checkbox()
        Me.CHB_BGN = New ESH.Tools.Checkbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.CMB_Nazar = New ESH.Tools.ComboBox()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CMB_BGN = New ESH.Tools.ComboBox()
        Me.CMB_Hemayat = New ESH.Tools.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Z_Costume()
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
        Me.CmdReport.Location = New System.Drawing.Point(517, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با" & _
        " زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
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
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "")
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
        Me.Cmd_Chart.Location = New System.Drawing.Point(387, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با" & _
        " زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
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
        Me.GroupBox1.Location = New System.Drawing.Point(8, 558)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(598, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'CHB_Contact
        '
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(451, 17)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Contact.TabIndex = 0
        Me.CHB_Contact.Text = "کد:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'CHB_Date
        '
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(451, 67)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Date.TabIndex = 3
        Me.CHB_Date.Text = "تاریخ ثبت:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(433, 19)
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
        Me.lblAz3.Location = New System.Drawing.Point(433, 69)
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
        Me.lblTa3.Location = New System.Drawing.Point(210, 69)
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
        Me.lblTa1.Location = New System.Drawing.Point(210, 19)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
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
        Me.TabControl1.Size = New System.Drawing.Size(594, 552)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_SL_Erja)
        Me.TabPage1.Controls.Add(Me.Z_SL_Mafogh)
        Me.TabPage1.Controls.Add(Me.Z_SL_Noe)
        Me.TabPage1.Controls.Add(Me.Z_SL_Elat)
        Me.TabPage1.Controls.Add(Me.CHB_Erja)
        Me.TabPage1.Controls.Add(Me.CHB_Mafogh)
        Me.TabPage1.Controls.Add(Me.CHB_Noe)
        Me.TabPage1.Controls.Add(Me.CHB_Elat)
        Me.TabPage1.Controls.Add(Me.Z_Date_Tahghigh2)
        Me.TabPage1.Controls.Add(Me.CHB_Date_Tahghigh)
        Me.TabPage1.Controls.Add(Me.lbl_Az_Tahghigh)
        Me.TabPage1.Controls.Add(Me.lbl_Ta_Tahghigh)
        Me.TabPage1.Controls.Add(Me.Z_Date_Tahghigh1)
        Me.TabPage1.Controls.Add(Me.Z_Tahghigh_2)
        Me.TabPage1.Controls.Add(Me.Z_List_Natije)
        Me.TabPage1.Controls.Add(Me.CHB_Natije)
        Me.TabPage1.Controls.Add(Me.Z_List_Mohaghegh)
        Me.TabPage1.Controls.Add(Me.Z_Tahghigh_1)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.CHB_Mohaghegh)
        Me.TabPage1.Controls.Add(Me.Z_Date4)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.CHB_Date2)
        Me.TabPage1.Controls.Add(Me.CHB_Date)
        Me.TabPage1.Controls.Add(Me.lblaz_D2)
        Me.TabPage1.Controls.Add(Me.lblAz3)
        Me.TabPage1.Controls.Add(Me.lblTa_D2)
        Me.TabPage1.Controls.Add(Me.Z_Date3)
        Me.TabPage1.Controls.Add(Me.lblTa3)
        Me.TabPage1.Controls.Add(Me.lblAz1)
        Me.TabPage1.Controls.Add(Me.lblTa1)
        Me.TabPage1.Controls.Add(Me.CHB_Contact)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_SL_Erja
        '
        Me.Z_SL_Erja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Erja.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Erja.Caption = "ارجاع به محقق:"
        Me.Z_SL_Erja.Enabled = False
        Me.Z_SL_Erja.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Erja.IS_NextFocus = True
        Me.Z_SL_Erja.Location = New System.Drawing.Point(13, 415)
        Me.Z_SL_Erja.Name = "Z_SL_Erja"
        Me.Z_SL_Erja.Noe_Form = Z_Select.Noe_SMA.M_Tahgig_Mohageg
        Me.Z_SL_Erja.Size = New System.Drawing.Size(438, 36)
        Me.Z_SL_Erja.SQL_Filter = Nothing
        Me.Z_SL_Erja.TabIndex = 21
        '
        'Z_SL_Mafogh
        '
        Me.Z_SL_Mafogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Mafogh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mafogh.Caption = "مافوق:"
        Me.Z_SL_Mafogh.Enabled = False
        Me.Z_SL_Mafogh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Mafogh.IS_NextFocus = True
        Me.Z_SL_Mafogh.Location = New System.Drawing.Point(13, 365)
        Me.Z_SL_Mafogh.Name = "Z_SL_Mafogh"
        Me.Z_SL_Mafogh.Noe_Form = Z_Select.Noe_SMA.M_Tahgig_Mafogh
        Me.Z_SL_Mafogh.Size = New System.Drawing.Size(438, 36)
        Me.Z_SL_Mafogh.SQL_Filter = Nothing
        Me.Z_SL_Mafogh.TabIndex = 19
        '
        'Z_SL_Noe
        '
        Me.Z_SL_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Noe.Caption = "نوع تحقیق:"
        Me.Z_SL_Noe.Enabled = False
        Me.Z_SL_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Noe.IS_NextFocus = True
        Me.Z_SL_Noe.Location = New System.Drawing.Point(13, 315)
        Me.Z_SL_Noe.Name = "Z_SL_Noe"
        Me.Z_SL_Noe.Noe_Form = Z_Select.Noe_SMA.M_Tahgig_Noe
        Me.Z_SL_Noe.Size = New System.Drawing.Size(438, 36)
        Me.Z_SL_Noe.SQL_Filter = Nothing
        Me.Z_SL_Noe.TabIndex = 17
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت تحقیق:"
        Me.Z_SL_Elat.Enabled = False
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(13, 265)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = Z_Select.Noe_SMA.M_Tahgig_Elat
        Me.Z_SL_Elat.Size = New System.Drawing.Size(438, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 15
        '
        'CHB_Erja
        '
        Me.CHB_Erja.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Erja.IS_NextFocus = True
        Me.CHB_Erja.Location = New System.Drawing.Point(451, 417)
        Me.CHB_Erja.Name = "CHB_Erja"
        Me.CHB_Erja.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Erja.TabIndex = 20
        Me.CHB_Erja.Text = "ارجاع به محقق:"
        Me.CHB_Erja.UseVisualStyleBackColor = False
        '
        'CHB_Mafogh
        '
        Me.CHB_Mafogh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mafogh.IS_NextFocus = True
        Me.CHB_Mafogh.Location = New System.Drawing.Point(451, 367)
        Me.CHB_Mafogh.Name = "CHB_Mafogh"
        Me.CHB_Mafogh.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Mafogh.TabIndex = 18
        Me.CHB_Mafogh.Text = "مافوق:"
        Me.CHB_Mafogh.UseVisualStyleBackColor = False
        '
        'CHB_Noe
        '
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(451, 317)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Noe.TabIndex = 16
        Me.CHB_Noe.Text = "نوع تحقیق:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'CHB_Elat
        '
        Me.CHB_Elat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Elat.IS_NextFocus = True
        Me.CHB_Elat.Location = New System.Drawing.Point(451, 267)
        Me.CHB_Elat.Name = "CHB_Elat"
        Me.CHB_Elat.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Elat.TabIndex = 14
        Me.CHB_Elat.Text = "علت تحقیق:"
        Me.CHB_Elat.UseVisualStyleBackColor = False
        '
        'Z_Date_Tahghigh2
        '
        Me.Z_Date_Tahghigh2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Tahghigh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Tahghigh2.Enabled = False
        Me.Z_Date_Tahghigh2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Tahghigh2.IS_NextFocus = True
        Me.Z_Date_Tahghigh2.Location = New System.Drawing.Point(13, 165)
        Me.Z_Date_Tahghigh2.Name = "Z_Date_Tahghigh2"
        Me.Z_Date_Tahghigh2.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date_Tahghigh2.TabIndex = 11
        Me.Z_Date_Tahghigh2.Value = "1387/01/01"
        Me.Z_Date_Tahghigh2.Z_IS_No_Roz = False
        Me.Z_Date_Tahghigh2.z_IS_No_Sale = True
        '
        'CHB_Date_Tahghigh
        '
        Me.CHB_Date_Tahghigh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date_Tahghigh.IS_NextFocus = True
        Me.CHB_Date_Tahghigh.Location = New System.Drawing.Point(451, 167)
        Me.CHB_Date_Tahghigh.Name = "CHB_Date_Tahghigh"
        Me.CHB_Date_Tahghigh.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Date_Tahghigh.TabIndex = 9
        Me.CHB_Date_Tahghigh.Text = "تاریخ بازدید:"
        Me.CHB_Date_Tahghigh.UseVisualStyleBackColor = False
        '
        'lbl_Az_Tahghigh
        '
        Me.lbl_Az_Tahghigh.AutoSize = True
        Me.lbl_Az_Tahghigh.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Az_Tahghigh.Enabled = False
        Me.lbl_Az_Tahghigh.Location = New System.Drawing.Point(433, 169)
        Me.lbl_Az_Tahghigh.Name = "lbl_Az_Tahghigh"
        Me.lbl_Az_Tahghigh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Az_Tahghigh.Size = New System.Drawing.Size(23, 29)
        Me.lbl_Az_Tahghigh.TabIndex = 22
        Me.lbl_Az_Tahghigh.Text = "از"
        '
        'lbl_Ta_Tahghigh
        '
        Me.lbl_Ta_Tahghigh.AutoSize = True
        Me.lbl_Ta_Tahghigh.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ta_Tahghigh.Enabled = False
        Me.lbl_Ta_Tahghigh.Location = New System.Drawing.Point(210, 169)
        Me.lbl_Ta_Tahghigh.Name = "lbl_Ta_Tahghigh"
        Me.lbl_Ta_Tahghigh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Ta_Tahghigh.Size = New System.Drawing.Size(22, 29)
        Me.lbl_Ta_Tahghigh.TabIndex = 23
        Me.lbl_Ta_Tahghigh.Text = "تا"
        '
        'Z_Date_Tahghigh1
        '
        Me.Z_Date_Tahghigh1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Tahghigh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Tahghigh1.Enabled = False
        Me.Z_Date_Tahghigh1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Tahghigh1.IS_NextFocus = True
        Me.Z_Date_Tahghigh1.Location = New System.Drawing.Point(236, 165)
        Me.Z_Date_Tahghigh1.Name = "Z_Date_Tahghigh1"
        Me.Z_Date_Tahghigh1.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date_Tahghigh1.TabIndex = 10
        Me.Z_Date_Tahghigh1.Value = "1387/01/01"
        Me.Z_Date_Tahghigh1.Z_IS_No_Roz = False
        Me.Z_Date_Tahghigh1.z_IS_No_Sale = True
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
        Me.Z_Tahghigh_2.Kala_NoeCode = CType(0, Long)
        Me.Z_Tahghigh_2.Location = New System.Drawing.Point(13, 15)
        Me.Z_Tahghigh_2.Name = "Z_Tahghigh_2"
        Me.Z_Tahghigh_2.Name_Code = "Code_Tahghigh"
        Me.Z_Tahghigh_2.Name_Name = "Code_Tahghigh"
        Me.Z_Tahghigh_2.Name_Table = "M_Tahghigh"
        Me.Z_Tahghigh_2.Noe_Form = Z_SH.Noe_SMA.M_Tahghigh
        Me.Z_Tahghigh_2.NoeCode = CType(0, Long)
        Me.Z_Tahghigh_2.Size = New System.Drawing.Size(193, 36)
        Me.Z_Tahghigh_2.SQL = Nothing
        Me.Z_Tahghigh_2.SQL_Shobe = " "
        Me.Z_Tahghigh_2.TabIndex = 2
        Me.Z_Tahghigh_2.Value = CType(0, Long)
        '
        'Z_List_Natije
        '
        Me.Z_List_Natije.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Natije.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Natije.Caption = "نتیجه تحقیق:"
        Me.Z_List_Natije.Enabled = False
        Me.Z_List_Natije.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Natije.IS_NextFocus = True
        Me.Z_List_Natije.Location = New System.Drawing.Point(13, 465)
        Me.Z_List_Natije.Name = "Z_List_Natije"
        Me.Z_List_Natije.Noe_Form = Z_Select.Noe_SMA.M_Tahgig_Natije
        Me.Z_List_Natije.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Natije.SQL_Filter = Nothing
        Me.Z_List_Natije.TabIndex = 23
        '
        'CHB_Natije
        '
        Me.CHB_Natije.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Natije.IS_NextFocus = True
        Me.CHB_Natije.Location = New System.Drawing.Point(451, 467)
        Me.CHB_Natije.Name = "CHB_Natije"
        Me.CHB_Natije.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Natije.TabIndex = 22
        Me.CHB_Natije.Text = "نتیجه تحقیق:"
        Me.CHB_Natije.UseVisualStyleBackColor = False
        '
        'Z_List_Mohaghegh
        '
        Me.Z_List_Mohaghegh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Mohaghegh.Caption = "محقق:"
        Me.Z_List_Mohaghegh.Enabled = False
        Me.Z_List_Mohaghegh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Mohaghegh.IS_NextFocus = True
        Me.Z_List_Mohaghegh.Location = New System.Drawing.Point(13, 215)
        Me.Z_List_Mohaghegh.Name = "Z_List_Mohaghegh"
        Me.Z_List_Mohaghegh.Noe_Form = Z_Select.Noe_SMA.M_Tahgig_Mohageg
        Me.Z_List_Mohaghegh.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Mohaghegh.SQL_Filter = Nothing
        Me.Z_List_Mohaghegh.TabIndex = 13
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
        Me.Z_Tahghigh_1.Kala_NoeCode = CType(0, Long)
        Me.Z_Tahghigh_1.Location = New System.Drawing.Point(236, 15)
        Me.Z_Tahghigh_1.Name = "Z_Tahghigh_1"
        Me.Z_Tahghigh_1.Name_Code = "Code_Tahghigh"
        Me.Z_Tahghigh_1.Name_Name = "Code_Tahghigh"
        Me.Z_Tahghigh_1.Name_Table = "M_Tahghigh"
        Me.Z_Tahghigh_1.Noe_Form = Z_SH.Noe_SMA.M_Tahghigh
        Me.Z_Tahghigh_1.NoeCode = CType(0, Long)
        Me.Z_Tahghigh_1.Size = New System.Drawing.Size(193, 36)
        Me.Z_Tahghigh_1.SQL = Nothing
        Me.Z_Tahghigh_1.SQL_Shobe = " "
        Me.Z_Tahghigh_1.TabIndex = 1
        Me.Z_Tahghigh_1.Value = CType(0, Long)
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(236, 65)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date1.TabIndex = 4
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'CHB_Mohaghegh
        '
        Me.CHB_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mohaghegh.IS_NextFocus = True
        Me.CHB_Mohaghegh.Location = New System.Drawing.Point(451, 217)
        Me.CHB_Mohaghegh.Name = "CHB_Mohaghegh"
        Me.CHB_Mohaghegh.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Mohaghegh.TabIndex = 12
        Me.CHB_Mohaghegh.Text = "محقق:"
        Me.CHB_Mohaghegh.UseVisualStyleBackColor = False
        '
        'Z_Date4
        '
        Me.Z_Date4.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date4.Enabled = False
        Me.Z_Date4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date4.IS_NextFocus = True
        Me.Z_Date4.Location = New System.Drawing.Point(13, 115)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date4.TabIndex = 8
        Me.Z_Date4.Value = "1387/01/01"
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(13, 65)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date2.TabIndex = 5
        Me.Z_Date2.Value = "1387/01/01"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'CHB_Date2
        '
        Me.CHB_Date2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date2.IS_NextFocus = True
        Me.CHB_Date2.Location = New System.Drawing.Point(451, 117)
        Me.CHB_Date2.Name = "CHB_Date2"
        Me.CHB_Date2.Size = New System.Drawing.Size(128, 33)
        Me.CHB_Date2.TabIndex = 6
        Me.CHB_Date2.Text = "تاریخ اعتبار:"
        Me.CHB_Date2.UseVisualStyleBackColor = False
        '
        'lblaz_D2
        '
        Me.lblaz_D2.AutoSize = True
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(433, 119)
        Me.lblaz_D2.Name = "lblaz_D2"
        Me.lblaz_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D2.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_D2.TabIndex = 16
        Me.lblaz_D2.Text = "از"
        '
        'lblTa_D2
        '
        Me.lblTa_D2.AutoSize = True
        Me.lblTa_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D2.Enabled = False
        Me.lblTa_D2.Location = New System.Drawing.Point(210, 119)
        Me.lblTa_D2.Name = "lblTa_D2"
        Me.lblTa_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D2.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D2.TabIndex = 18
        Me.lblTa_D2.Text = "تا"
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(236, 115)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(193, 36)
        Me.Z_Date3.TabIndex = 7
        Me.Z_Date3.Value = "1387/01/01"
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CHB_Nazar)
        Me.TabPage3.Controls.Add(Me.txtNazar)
        Me.TabPage3.Controls.Add(Me.CHB_Adam)
        Me.TabPage3.Controls.Add(Me.txtMatn_Adam)
        Me.TabPage3.Controls.Add(Me.CHB_Pishnahad)
        Me.TabPage3.Controls.Add(Me.txtPishnahad)
        Me.TabPage3.Controls.Add(Me.CHB_Taghir)
        Me.TabPage3.Controls.Add(Me.txtTaghir)
        Me.TabPage3.Controls.Add(Me.CHB_Sharh)
        Me.TabPage3.Controls.Add(Me.txtMatn_Tahghigh)
        Me.TabPage3.Controls.Add(Me.CHB_NNazar)
        Me.TabPage3.Controls.Add(Me.CHB_Hemayat)
        Me.TabPage3.Controls.Add(Me.CHB_BGN)
        Me.TabPage3.Controls.Add(Me.CHB_Matn)
        Me.TabPage3.Controls.Add(Me.CMB_Nazar)
        Me.TabPage3.Controls.Add(Me.txt_Matn)
        Me.TabPage3.Controls.Add(Me.CMB_BGN)
        Me.TabPage3.Controls.Add(Me.CMB_Hemayat)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(586, 510)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "توضیحات"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'CHB_Nazar
        '
        Me.CHB_Nazar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Nazar.IS_NextFocus = True
        Me.CHB_Nazar.Location = New System.Drawing.Point(406, 441)
        Me.CHB_Nazar.Name = "CHB_Nazar"
        Me.CHB_Nazar.Size = New System.Drawing.Size(169, 33)
        Me.CHB_Nazar.TabIndex = 16
        Me.CHB_Nazar.Text = "نظریه مافوق:"
        Me.CHB_Nazar.UseVisualStyleBackColor = False
        '
        'txtNazar
        '
        Me.txtNazar.Enabled = False
        Me.txtNazar.IS_NextFocus = True
        Me.txtNazar.IS_No_Clear = False
        Me.txtNazar.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtNazar.IS_Validate = False
        Me.txtNazar.Location = New System.Drawing.Point(6, 442)
        Me.txtNazar.MaxLength = 50
        Me.txtNazar.Name = "txtNazar"
        Me.txtNazar.Size = New System.Drawing.Size(383, 36)
        Me.txtNazar.TabIndex = 17
        Me.txtNazar.Value = ""
        '
        'CHB_Adam
        '
        Me.CHB_Adam.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Adam.IS_NextFocus = True
        Me.CHB_Adam.Location = New System.Drawing.Point(406, 388)
        Me.CHB_Adam.Name = "CHB_Adam"
        Me.CHB_Adam.Size = New System.Drawing.Size(169, 33)
        Me.CHB_Adam.TabIndex = 14
        Me.CHB_Adam.Text = "علت عدم تایید:"
        Me.CHB_Adam.UseVisualStyleBackColor = False
        '
        'txtMatn_Adam
        '
        Me.txtMatn_Adam.Enabled = False
        Me.txtMatn_Adam.IS_NextFocus = True
        Me.txtMatn_Adam.IS_No_Clear = False
        Me.txtMatn_Adam.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtMatn_Adam.IS_Validate = False
        Me.txtMatn_Adam.Location = New System.Drawing.Point(6, 389)
        Me.txtMatn_Adam.MaxLength = 50
        Me.txtMatn_Adam.Name = "txtMatn_Adam"
        Me.txtMatn_Adam.Size = New System.Drawing.Size(383, 36)
        Me.txtMatn_Adam.TabIndex = 15
        Me.txtMatn_Adam.Value = ""
        '
        'CHB_Pishnahad
        '
        Me.CHB_Pishnahad.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Pishnahad.IS_NextFocus = True
        Me.CHB_Pishnahad.Location = New System.Drawing.Point(406, 335)
        Me.CHB_Pishnahad.Name = "CHB_Pishnahad"
        Me.CHB_Pishnahad.Size = New System.Drawing.Size(169, 33)
        Me.CHB_Pishnahad.TabIndex = 12
        Me.CHB_Pishnahad.Text = "پیشنهاد مددکار:"
        Me.CHB_Pishnahad.UseVisualStyleBackColor = False
        '
        'txtPishnahad
        '
        Me.txtPishnahad.Enabled = False
        Me.txtPishnahad.IS_NextFocus = True
        Me.txtPishnahad.IS_No_Clear = False
        Me.txtPishnahad.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtPishnahad.IS_Validate = False
        Me.txtPishnahad.Location = New System.Drawing.Point(6, 336)
        Me.txtPishnahad.MaxLength = 50
        Me.txtPishnahad.Name = "txtPishnahad"
        Me.txtPishnahad.Size = New System.Drawing.Size(383, 36)
        Me.txtPishnahad.TabIndex = 13
        Me.txtPishnahad.Value = ""
        '
        'CHB_Taghir
        '
        Me.CHB_Taghir.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Taghir.IS_NextFocus = True
        Me.CHB_Taghir.Location = New System.Drawing.Point(391, 282)
        Me.CHB_Taghir.Name = "CHB_Taghir"
        Me.CHB_Taghir.Size = New System.Drawing.Size(184, 33)
        Me.CHB_Taghir.TabIndex = 10
        Me.CHB_Taghir.Text = "تغییر در وضعیت مددجو:"
        Me.CHB_Taghir.UseVisualStyleBackColor = False
        '
        'txtTaghir
        '
        Me.txtTaghir.Enabled = False
        Me.txtTaghir.IS_NextFocus = True
        Me.txtTaghir.IS_No_Clear = False
        Me.txtTaghir.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtTaghir.IS_Validate = False
        Me.txtTaghir.Location = New System.Drawing.Point(6, 283)
        Me.txtTaghir.MaxLength = 50
        Me.txtTaghir.Name = "txtTaghir"
        Me.txtTaghir.Size = New System.Drawing.Size(383, 36)
        Me.txtTaghir.TabIndex = 11
        Me.txtTaghir.Value = ""
        '
        'CHB_Sharh
        '
        Me.CHB_Sharh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sharh.IS_NextFocus = True
        Me.CHB_Sharh.Location = New System.Drawing.Point(406, 229)
        Me.CHB_Sharh.Name = "CHB_Sharh"
        Me.CHB_Sharh.Size = New System.Drawing.Size(169, 33)
        Me.CHB_Sharh.TabIndex = 8
        Me.CHB_Sharh.Text = "شرح تحقیق:"
        Me.CHB_Sharh.UseVisualStyleBackColor = False
        '
        'txtMatn_Tahghigh
        '
        Me.txtMatn_Tahghigh.Enabled = False
        Me.txtMatn_Tahghigh.IS_NextFocus = True
        Me.txtMatn_Tahghigh.IS_No_Clear = False
        Me.txtMatn_Tahghigh.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtMatn_Tahghigh.IS_Validate = False
        Me.txtMatn_Tahghigh.Location = New System.Drawing.Point(6, 230)
        Me.txtMatn_Tahghigh.MaxLength = 50
        Me.txtMatn_Tahghigh.Name = "txtMatn_Tahghigh"
        Me.txtMatn_Tahghigh.Size = New System.Drawing.Size(383, 36)
        Me.txtMatn_Tahghigh.TabIndex = 9
        Me.txtMatn_Tahghigh.Value = ""
        '
        'CHB_NNazar
        '
        Me.CHB_NNazar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_NNazar.IS_NextFocus = True
        Me.CHB_NNazar.Location = New System.Drawing.Point(406, 123)
        Me.CHB_NNazar.Name = "CHB_NNazar"
        Me.CHB_NNazar.Size = New System.Drawing.Size(169, 33)
        Me.CHB_NNazar.TabIndex = 4
        Me.CHB_NNazar.Text = "نظر مافوق:"
        Me.CHB_NNazar.UseVisualStyleBackColor = False
        '
        'CHB_Hemayat
        '
        Me.CHB_Hemayat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hemayat.IS_NextFocus = True
        Me.CHB_Hemayat.Location = New System.Drawing.Point(406, 70)
        Me.CHB_Hemayat.Name = "CHB_Hemayat"
        Me.CHB_Hemayat.Size = New System.Drawing.Size(169, 33)
        Me.CHB_Hemayat.TabIndex = 2
        Me.CHB_Hemayat.Text = "نوع حمایت:"
        Me.CHB_Hemayat.UseVisualStyleBackColor = False
        '
        'CHB_BGN
        '
        Me.CHB_BGN.BackColor = System.Drawing.Color.Transparent
        Me.CHB_BGN.IS_NextFocus = True
        Me.CHB_BGN.Location = New System.Drawing.Point(406, 17)
        Me.CHB_BGN.Name = "CHB_BGN"
        Me.CHB_BGN.Size = New System.Drawing.Size(169, 33)
        Me.CHB_BGN.TabIndex = 0
        Me.CHB_BGN.Text = "وضعیت بازدید:"
        Me.CHB_BGN.UseVisualStyleBackColor = False
        '
        'CHB_Matn
        '
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(406, 176)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(169, 33)
        Me.CHB_Matn.TabIndex = 6
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'CMB_Nazar
        '
        Me.CMB_Nazar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Nazar.FormattingEnabled = True
        Me.CMB_Nazar.IS_NextFocus = True
        Me.CMB_Nazar.Items.AddRange(New Object() {"تایید می شود", "تایید نمی شود"})
        Me.CMB_Nazar.Location = New System.Drawing.Point(6, 123)
        Me.CMB_Nazar.Name = "CMB_Nazar"
        Me.CMB_Nazar.Size = New System.Drawing.Size(383, 37)
        Me.CMB_Nazar.TabIndex = 5
        Me.CMB_Nazar.Value = -1
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txt_Matn.IS_Validate = False
        Me.txt_Matn.Location = New System.Drawing.Point(6, 177)
        Me.txt_Matn.MaxLength = 50
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(383, 36)
        Me.txt_Matn.TabIndex = 7
        Me.txt_Matn.Value = ""
        '
        'CMB_BGN
        '
        Me.CMB_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BGN.FormattingEnabled = True
        Me.CMB_BGN.IS_NextFocus = True
        Me.CMB_BGN.Items.AddRange(New Object() {"هنوز انجام نشده", "بازید انجام شد", "عدم بازدید"})
        Me.CMB_BGN.Location = New System.Drawing.Point(6, 15)
        Me.CMB_BGN.Name = "CMB_BGN"
        Me.CMB_BGN.Size = New System.Drawing.Size(383, 37)
        Me.CMB_BGN.TabIndex = 1
        Me.CMB_BGN.Value = -1
        '
        'CMB_Hemayat
        '
        Me.CMB_Hemayat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Hemayat.FormattingEnabled = True
        Me.CMB_Hemayat.IS_NextFocus = True
        Me.CMB_Hemayat.Items.AddRange(New Object() {"برقراری حمایت و مساعدت", "عدم حمایت و مساعدت"})
        Me.CMB_Hemayat.Location = New System.Drawing.Point(6, 69)
        Me.CMB_Hemayat.Name = "CMB_Hemayat"
        Me.CMB_Hemayat.Size = New System.Drawing.Size(383, 37)
        Me.CMB_Hemayat.TabIndex = 3
        Me.CMB_Hemayat.Value = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 510)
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
        Me.Z_Costume1.Name_Table = "M_Tahghigh"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(574, 425)
        Me.Z_Costume1.TabIndex = 2
        Me.Z_Costume1.xCls_Custome = Cls1
        '
        'Frm_G_M_Tahghigh
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(615, 634)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_M_Tahghigh"
        Me.Text = "گزارش تحقیقات پرونده"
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
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Date2 As Z_Date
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
    Friend WithEvents Z_Date3 As Z_Date
    Friend WithEvents Z_Date4 As Z_Date
    Friend WithEvents CHB_Date2 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents lblTa_D2 As System.Windows.Forms.Label
    Friend WithEvents CHB_Mohaghegh As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Mohaghegh As Z_Select_Report
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Z_Costume
    Friend WithEvents Z_List_Natije As Z_Select_Report
    Friend WithEvents CHB_Natije As ESH.Tools.Checkbox
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahghigh_1 As Z_SH
    Friend WithEvents Z_Tahghigh_2 As Z_SH
    Friend WithEvents CMB_BGN As ESH.Tools.ComboBox
    Friend WithEvents CMB_Hemayat As ESH.Tools.ComboBox
    Friend WithEvents CMB_Nazar As ESH.Tools.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Date_Tahghigh2 As Z_Date
    Friend WithEvents CHB_Date_Tahghigh As ESH.Tools.Checkbox
    Friend WithEvents lbl_Az_Tahghigh As System.Windows.Forms.Label
    Friend WithEvents lbl_Ta_Tahghigh As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Tahghigh1 As Z_Date
    Friend WithEvents Z_SL_Erja As Z_Select_Report
    Friend WithEvents Z_SL_Mafogh As Z_Select_Report
    Friend WithEvents Z_SL_Noe As Z_Select_Report
    Friend WithEvents Z_SL_Elat As Z_Select_Report
    Friend WithEvents CHB_Erja As ESH.Tools.Checkbox
    Friend WithEvents CHB_Mafogh As ESH.Tools.Checkbox
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents CHB_Elat As ESH.Tools.Checkbox
    Friend WithEvents CHB_NNazar As ESH.Tools.Checkbox
    Friend WithEvents CHB_Hemayat As ESH.Tools.Checkbox
    Friend WithEvents CHB_BGN As ESH.Tools.Checkbox
    Friend WithEvents CHB_Nazar As ESH.Tools.Checkbox
    Friend WithEvents txtNazar As ESH.Tools.Textbox
    Friend WithEvents CHB_Adam As ESH.Tools.Checkbox
    Friend WithEvents txtMatn_Adam As ESH.Tools.Textbox
    Friend WithEvents CHB_Pishnahad As ESH.Tools.Checkbox
    Friend WithEvents txtPishnahad As ESH.Tools.Textbox
    Friend WithEvents CHB_Taghir As ESH.Tools.Checkbox
    Friend WithEvents txtTaghir As ESH.Tools.Textbox
    Friend WithEvents CHB_Sharh As ESH.Tools.Checkbox
    Friend WithEvents txtMatn_Tahghigh As ESH.Tools.Textbox
End Class
