<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_Naghd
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
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.COM_Noe = New ESH.Tools.ComboBox()
        Me.CB_Bedehi = New ESH.Tools.ComboBox()
        Me.CHB_Bedehi = New ESH.Tools.Checkbox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txt_Ghabz1 = New ESH.Tools.Textbox()
        Me.txt_Ghabz2 = New ESH.Tools.Textbox()
        Me.CHB_Ghabz = New ESH.Tools.Checkbox()
        Me.lblAz4 = New System.Windows.Forms.Label()
        Me.lblTa4 = New System.Windows.Forms.Label()
        Me.Z_List_Monasebat = New Renbeno.Z_Select_Report()
        Me.CHB_Monasebat = New ESH.Tools.Checkbox()
        Me.CHB_Madad = New ESH.Tools.Checkbox()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.txtCode1 = New ESH.Tools.Textbox()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.CHB_Contact = New ESH.Tools.Checkbox()
        Me.Z_Madad = New Renbeno.Z_SH()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.CHB_Date = New ESH.Tools.Checkbox()
        Me.Z_Hesab2 = New Renbeno.Z_SH()
        Me.lblAz3 = New System.Windows.Forms.Label()
        Me.lblHesab_Ta = New System.Windows.Forms.Label()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.CHB_Hesab = New ESH.Tools.Checkbox()
        Me.lblTa3 = New System.Windows.Forms.Label()
        Me.lblHesab_AZ = New System.Windows.Forms.Label()
        Me.lblAz_KH = New System.Windows.Forms.Label()
        Me.Z_Hesab1 = New Renbeno.Z_SH()
        Me.CHB_Mojavez = New ESH.Tools.Checkbox()
        Me.txtCode2 = New ESH.Tools.Textbox()
        Me.lblTa_KH = New System.Windows.Forms.Label()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Bank2 = New Renbeno.Z_SH()
        Me.txt_KDG = New ESH.Tools.Textbox()
        Me.CHB_Bank = New ESH.Tools.Checkbox()
        Me.txt_KDG2 = New ESH.Tools.Textbox()
        Me.CHB_KDG = New ESH.Tools.Checkbox()
        Me.lblaz_Bnk = New System.Windows.Forms.Label()
        Me.lblAZ_KDG = New System.Windows.Forms.Label()
        Me.lblTA_KDG = New System.Windows.Forms.Label()
        Me.lblTa_Bnk = New System.Windows.Forms.Label()
        Me.txt_Matn_BGN = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.Z_Bank1 = New Renbeno.Z_SH()
        Me.Z_Price_Check1 = New ESH.Tools.Z_Price()
        Me.txtHesab2 = New ESH.Tools.Textbox()
        Me.txtFish2 = New ESH.Tools.Textbox()
        Me.CHB_Price_Check = New ESH.Tools.Checkbox()
        Me.lblaz_Price_Check = New System.Windows.Forms.Label()
        Me.lblTa_Price_Check = New System.Windows.Forms.Label()
        Me.CHB_Code_Hesab = New ESH.Tools.Checkbox()
        Me.lblaz_Code_Hesab = New System.Windows.Forms.Label()
        Me.lblTa_Code_Hesab = New System.Windows.Forms.Label()
        Me.CHB_Fish = New ESH.Tools.Checkbox()
        Me.lblaz_Fish = New System.Windows.Forms.Label()
        Me.lblTa_Fish = New System.Windows.Forms.Label()
        Me.Z_Sandogh2 = New Renbeno.Z_SH()
        Me.CHB_Sandogh = New ESH.Tools.Checkbox()
        Me.lblAz_Sandogh = New System.Windows.Forms.Label()
        Me.lblTa_Sandogh = New System.Windows.Forms.Label()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.Z_Date4 = New Renbeno.Z_Date()
        Me.CHB_Date2 = New ESH.Tools.Checkbox()
        Me.lblaz_D2 = New System.Windows.Forms.Label()
        Me.lblTa_D2 = New System.Windows.Forms.Label()
        Me.txtHesab1 = New ESH.Tools.Textbox()
        Me.Z_Sandogh1 = New Renbeno.Z_SH()
        Me.Z_Price_Check2 = New ESH.Tools.Z_Price()
        Me.txtFish1 = New ESH.Tools.Textbox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(514, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند " & _
                "شد")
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
        Me.Cmd_Chart.Location = New System.Drawing.Point(384, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند " & _
                "شد")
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
        Me.GroupBox1.Location = New System.Drawing.Point(8, 518)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(595, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(475, 485)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(122, 33)
        Me.CHB_Noe.TabIndex = 1
        Me.CHB_Noe.Text = "شیوه پرداخت:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'COM_Noe
        '
        Me.COM_Noe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Noe.Enabled = False
        Me.COM_Noe.FormattingEnabled = True
        Me.COM_Noe.IS_NextFocus = True
        Me.COM_Noe.Items.AddRange(New Object() {"نقد", "نقد و واریز به بانک", "واریز به بانک", "چک", "حواله الکترونیکی", "پرداخت مستقیم به مددجو"})
        Me.COM_Noe.Location = New System.Drawing.Point(309, 483)
        Me.COM_Noe.Name = "COM_Noe"
        Me.COM_Noe.Size = New System.Drawing.Size(160, 37)
        Me.COM_Noe.TabIndex = 2
        Me.COM_Noe.Value = -1
        '
        'CB_Bedehi
        '
        Me.CB_Bedehi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Bedehi.Enabled = False
        Me.CB_Bedehi.FormattingEnabled = True
        Me.CB_Bedehi.IS_NextFocus = True
        Me.CB_Bedehi.Items.AddRange(New Object() {"تاج گل", "ذبح قربانی", "خدمات", "تعهدات", "حامیان ایتام", "قبوض مشارکت ماهیانه"})
        Me.CB_Bedehi.Location = New System.Drawing.Point(12, 483)
        Me.CB_Bedehi.Name = "CB_Bedehi"
        Me.CB_Bedehi.Size = New System.Drawing.Size(131, 37)
        Me.CB_Bedehi.TabIndex = 4
        Me.CB_Bedehi.Value = -1
        '
        'CHB_Bedehi
        '
        Me.CHB_Bedehi.AutoSize = True
        Me.CHB_Bedehi.IS_NextFocus = True
        Me.CHB_Bedehi.Location = New System.Drawing.Point(149, 485)
        Me.CHB_Bedehi.Name = "CHB_Bedehi"
        Me.CHB_Bedehi.Size = New System.Drawing.Size(141, 33)
        Me.CHB_Bedehi.TabIndex = 3
        Me.CHB_Bedehi.Text = "ارتباط با بدهی ها:"
        Me.CHB_Bedehi.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(9, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 465)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txt_Ghabz1)
        Me.TabPage1.Controls.Add(Me.txt_Ghabz2)
        Me.TabPage1.Controls.Add(Me.CHB_Ghabz)
        Me.TabPage1.Controls.Add(Me.lblAz4)
        Me.TabPage1.Controls.Add(Me.lblTa4)
        Me.TabPage1.Controls.Add(Me.Z_List_Monasebat)
        Me.TabPage1.Controls.Add(Me.CHB_Monasebat)
        Me.TabPage1.Controls.Add(Me.CHB_Madad)
        Me.TabPage1.Controls.Add(Me.CHB_Tahsildar)
        Me.TabPage1.Controls.Add(Me.txtCode1)
        Me.TabPage1.Controls.Add(Me.lblAz1)
        Me.TabPage1.Controls.Add(Me.CHB_Contact)
        Me.TabPage1.Controls.Add(Me.Z_Madad)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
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
        Me.TabPage1.Size = New System.Drawing.Size(586, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txt_Ghabz1
        '
        Me.txt_Ghabz1.Enabled = False
        Me.txt_Ghabz1.IS_NextFocus = True
        Me.txt_Ghabz1.IS_No_Clear = False
        Me.txt_Ghabz1.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_Long
        Me.txt_Ghabz1.IS_Validate = True
        Me.txt_Ghabz1.Location = New System.Drawing.Point(214, 215)
        Me.txt_Ghabz1.MaxLength = 10
        Me.txt_Ghabz1.Name = "txt_Ghabz1"
        Me.txt_Ghabz1.Size = New System.Drawing.Size(167, 36)
        Me.txt_Ghabz1.TabIndex = 26
        Me.txt_Ghabz1.Text = "0"
        Me.txt_Ghabz1.Value = CType(0, Long)
        '
        'txt_Ghabz2
        '
        Me.txt_Ghabz2.Enabled = False
        Me.txt_Ghabz2.IS_NextFocus = True
        Me.txt_Ghabz2.IS_No_Clear = False
        Me.txt_Ghabz2.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_Long
        Me.txt_Ghabz2.IS_Validate = True
        Me.txt_Ghabz2.Location = New System.Drawing.Point(12, 215)
        Me.txt_Ghabz2.MaxLength = 10
        Me.txt_Ghabz2.Name = "txt_Ghabz2"
        Me.txt_Ghabz2.Size = New System.Drawing.Size(167, 36)
        Me.txt_Ghabz2.TabIndex = 27
        Me.txt_Ghabz2.Text = "0"
        Me.txt_Ghabz2.Value = CType(0, Long)
        '
        'CHB_Ghabz
        '
        Me.CHB_Ghabz.AutoSize = True
        Me.CHB_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ghabz.IS_NextFocus = True
        Me.CHB_Ghabz.Location = New System.Drawing.Point(507, 217)
        Me.CHB_Ghabz.Name = "CHB_Ghabz"
        Me.CHB_Ghabz.Size = New System.Drawing.Size(67, 33)
        Me.CHB_Ghabz.TabIndex = 23
        Me.CHB_Ghabz.Text = "قبض:"
        Me.CHB_Ghabz.UseVisualStyleBackColor = False
        '
        'lblAz4
        '
        Me.lblAz4.AutoSize = True
        Me.lblAz4.BackColor = System.Drawing.Color.Transparent
        Me.lblAz4.Enabled = False
        Me.lblAz4.Location = New System.Drawing.Point(383, 219)
        Me.lblAz4.Name = "lblAz4"
        Me.lblAz4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz4.Size = New System.Drawing.Size(0, 29)
        Me.lblAz4.TabIndex = 24
        '
        'lblTa4
        '
        Me.lblTa4.AutoSize = True
        Me.lblTa4.BackColor = System.Drawing.Color.Transparent
        Me.lblTa4.Enabled = False
        Me.lblTa4.Location = New System.Drawing.Point(186, 219)
        Me.lblTa4.Name = "lblTa4"
        Me.lblTa4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa4.Size = New System.Drawing.Size(0, 29)
        Me.lblTa4.TabIndex = 25
        '
        'Z_List_Monasebat
        '
        Me.Z_List_Monasebat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_List_Monasebat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Monasebat.Caption = "مناسبت:"
        Me.Z_List_Monasebat.Enabled = False
        Me.Z_List_Monasebat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Monasebat.IS_NextFocus = True
        Me.Z_List_Monasebat.Location = New System.Drawing.Point(12, 265)
        Me.Z_List_Monasebat.Name = "Z_List_Monasebat"
        Me.Z_List_Monasebat.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Monasebat
        Me.Z_List_Monasebat.Size = New System.Drawing.Size(438, 36)
        Me.Z_List_Monasebat.SQL_Filter = Nothing
        Me.Z_List_Monasebat.TabIndex = 13
        '
        'CHB_Monasebat
        '
        Me.CHB_Monasebat.AutoSize = True
        Me.CHB_Monasebat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Monasebat.IS_NextFocus = True
        Me.CHB_Monasebat.Location = New System.Drawing.Point(488, 267)
        Me.CHB_Monasebat.Name = "CHB_Monasebat"
        Me.CHB_Monasebat.Size = New System.Drawing.Size(86, 33)
        Me.CHB_Monasebat.TabIndex = 12
        Me.CHB_Monasebat.Text = "مناسبت:"
        Me.CHB_Monasebat.UseVisualStyleBackColor = False
        '
        'CHB_Madad
        '
        Me.CHB_Madad.AutoSize = True
        Me.CHB_Madad.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Madad.IS_NextFocus = True
        Me.CHB_Madad.Location = New System.Drawing.Point(495, 367)
        Me.CHB_Madad.Name = "CHB_Madad"
        Me.CHB_Madad.Size = New System.Drawing.Size(79, 33)
        Me.CHB_Madad.TabIndex = 16
        Me.CHB_Madad.Text = "مددجو:"
        Me.CHB_Madad.UseVisualStyleBackColor = False
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.AutoSize = True
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(480, 317)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(94, 33)
        Me.CHB_Tahsildar.TabIndex = 14
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_Long
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(214, 16)
        Me.txtCode1.MaxLength = 10
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(167, 36)
        Me.txtCode1.TabIndex = 1
        Me.txtCode1.Text = "0"
        Me.txtCode1.Value = CType(0, Long)
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(383, 20)
        Me.lblAz1.Name = "lblAz1"
        Me.lblAz1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz1.Size = New System.Drawing.Size(0, 29)
        Me.lblAz1.TabIndex = 1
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
        'Z_Madad
        '
        Me.Z_Madad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Madad.Caption = ""
        Me.Z_Madad.Enabled = False
        Me.Z_Madad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Madad.ID = "0"
        Me.Z_Madad.IS_NextFocus = True
        Me.Z_Madad.IS_Shobe_Filter = True
        Me.Z_Madad.IS_Sub_Data = False
        Me.Z_Madad.Kala_NoeCode = 0
        Me.Z_Madad.Location = New System.Drawing.Point(12, 365)
        Me.Z_Madad.Name = "Z_Madad"
        Me.Z_Madad.Name_Code = "Code_MA"
        Me.Z_Madad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Madad.Name_Table = "M_Afrad"
        Me.Z_Madad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Madad.NoeCode = 0
        Me.Z_Madad.Size = New System.Drawing.Size(438, 36)
        Me.Z_Madad.SQL = Nothing
        Me.Z_Madad.SQL_Shobe = Nothing
        Me.Z_Madad.TabIndex = 17
        Me.Z_Madad.Value = CType(0, Long)
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(214, 166)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 10
        Me.Z_Date1.Value = "1396/06/21"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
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
        Me.Z_Tahsildar.Location = New System.Drawing.Point(12, 315)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(438, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.SQL_Shobe = Nothing
        Me.Z_Tahsildar.TabIndex = 15
        Me.Z_Tahsildar.Value = CType(0, Long)
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(12, 166)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 11
        Me.Z_Date2.Value = "1396/06/21"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(473, 168)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(101, 33)
        Me.CHB_Date.TabIndex = 9
        Me.CHB_Date.Text = "تاریخ کمک:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'Z_Hesab2
        '
        Me.Z_Hesab2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab2.Caption = ""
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
        Me.Z_Hesab2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = 0
        Me.Z_Hesab2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab2.SQL = "AND Noe_HS =1"
        Me.Z_Hesab2.SQL_Shobe = Nothing
        Me.Z_Hesab2.TabIndex = 5
        Me.Z_Hesab2.Value = CType(0, Long)
        '
        'lblAz3
        '
        Me.lblAz3.AutoSize = True
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(383, 170)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz3.Size = New System.Drawing.Size(0, 29)
        Me.lblAz3.TabIndex = 11
        '
        'lblHesab_Ta
        '
        Me.lblHesab_Ta.AutoSize = True
        Me.lblHesab_Ta.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab_Ta.Enabled = False
        Me.lblHesab_Ta.Location = New System.Drawing.Point(186, 70)
        Me.lblHesab_Ta.Name = "lblHesab_Ta"
        Me.lblHesab_Ta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab_Ta.Size = New System.Drawing.Size(0, 29)
        Me.lblHesab_Ta.TabIndex = 22
        '
        'lblTa1
        '
        Me.lblTa1.AutoSize = True
        Me.lblTa1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa1.Enabled = False
        Me.lblTa1.Location = New System.Drawing.Point(186, 20)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(0, 29)
        Me.lblTa1.TabIndex = 3
        '
        'CHB_Hesab
        '
        Me.CHB_Hesab.AutoSize = True
        Me.CHB_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hesab.IS_NextFocus = True
        Me.CHB_Hesab.Location = New System.Drawing.Point(487, 68)
        Me.CHB_Hesab.Name = "CHB_Hesab"
        Me.CHB_Hesab.Size = New System.Drawing.Size(87, 33)
        Me.CHB_Hesab.TabIndex = 3
        Me.CHB_Hesab.Text = "سرفصل:"
        Me.CHB_Hesab.UseVisualStyleBackColor = False
        '
        'lblTa3
        '
        Me.lblTa3.AutoSize = True
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(186, 170)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa3.Size = New System.Drawing.Size(0, 29)
        Me.lblTa3.TabIndex = 13
        '
        'lblHesab_AZ
        '
        Me.lblHesab_AZ.AutoSize = True
        Me.lblHesab_AZ.BackColor = System.Drawing.Color.Transparent
        Me.lblHesab_AZ.Enabled = False
        Me.lblHesab_AZ.Location = New System.Drawing.Point(383, 70)
        Me.lblHesab_AZ.Name = "lblHesab_AZ"
        Me.lblHesab_AZ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHesab_AZ.Size = New System.Drawing.Size(0, 29)
        Me.lblHesab_AZ.TabIndex = 20
        '
        'lblAz_KH
        '
        Me.lblAz_KH.AutoSize = True
        Me.lblAz_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_KH.Enabled = False
        Me.lblAz_KH.Location = New System.Drawing.Point(383, 120)
        Me.lblAz_KH.Name = "lblAz_KH"
        Me.lblAz_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_KH.Size = New System.Drawing.Size(0, 29)
        Me.lblAz_KH.TabIndex = 6
        '
        'Z_Hesab1
        '
        Me.Z_Hesab1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab1.Caption = ""
        Me.Z_Hesab1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab1.ID = "0"
        Me.Z_Hesab1.IS_NextFocus = True
        Me.Z_Hesab1.IS_Shobe_Filter = False
        Me.Z_Hesab1.IS_Sub_Data = False
        Me.Z_Hesab1.Kala_NoeCode = 0
        Me.Z_Hesab1.Location = New System.Drawing.Point(214, 66)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = 0
        Me.Z_Hesab1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Hesab1.SQL = "AND Noe_HS =1"
        Me.Z_Hesab1.SQL_Shobe = Nothing
        Me.Z_Hesab1.TabIndex = 4
        Me.Z_Hesab1.Value = CType(0, Long)
        '
        'CHB_Mojavez
        '
        Me.CHB_Mojavez.AutoSize = True
        Me.CHB_Mojavez.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mojavez.IS_NextFocus = True
        Me.CHB_Mojavez.Location = New System.Drawing.Point(513, 118)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Mojavez.TabIndex = 6
        Me.CHB_Mojavez.Text = "مبلغ:"
        Me.CHB_Mojavez.UseVisualStyleBackColor = False
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_Long
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(12, 16)
        Me.txtCode2.MaxLength = 10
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
        Me.lblTa_KH.Location = New System.Drawing.Point(186, 120)
        Me.lblTa_KH.Name = "lblTa_KH"
        Me.lblTa_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_KH.Size = New System.Drawing.Size(0, 29)
        Me.lblTa_KH.TabIndex = 8
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_Focus_Format = True
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(214, 116)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_1.TabIndex = 7
        Me.Z_Price_1.text = "0"
        Me.Z_Price_1.Value = 0R
        Me.Z_Price_1.z_Price = 0R
        Me.Z_Price_1.z_RedOnly = False
        '
        'Z_Price_2
        '
        Me.Z_Price_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_2.Enabled = False
        Me.Z_Price_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_2.IS_Focus_Format = True
        Me.Z_Price_2.IS_NextFocus = True
        Me.Z_Price_2.Location = New System.Drawing.Point(12, 116)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_2.TabIndex = 8
        Me.Z_Price_2.text = "0"
        Me.Z_Price_2.Value = 0R
        Me.Z_Price_2.z_Price = 0R
        Me.Z_Price_2.z_RedOnly = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Bank2)
        Me.TabPage2.Controls.Add(Me.txt_KDG)
        Me.TabPage2.Controls.Add(Me.CHB_Bank)
        Me.TabPage2.Controls.Add(Me.txt_KDG2)
        Me.TabPage2.Controls.Add(Me.CHB_KDG)
        Me.TabPage2.Controls.Add(Me.lblaz_Bnk)
        Me.TabPage2.Controls.Add(Me.lblAZ_KDG)
        Me.TabPage2.Controls.Add(Me.lblTA_KDG)
        Me.TabPage2.Controls.Add(Me.lblTa_Bnk)
        Me.TabPage2.Controls.Add(Me.txt_Matn_BGN)
        Me.TabPage2.Controls.Add(Me.CHB_Matn)
        Me.TabPage2.Controls.Add(Me.Z_Bank1)
        Me.TabPage2.Controls.Add(Me.Z_Price_Check1)
        Me.TabPage2.Controls.Add(Me.txtHesab2)
        Me.TabPage2.Controls.Add(Me.txtFish2)
        Me.TabPage2.Controls.Add(Me.CHB_Price_Check)
        Me.TabPage2.Controls.Add(Me.lblaz_Price_Check)
        Me.TabPage2.Controls.Add(Me.lblTa_Price_Check)
        Me.TabPage2.Controls.Add(Me.CHB_Code_Hesab)
        Me.TabPage2.Controls.Add(Me.lblaz_Code_Hesab)
        Me.TabPage2.Controls.Add(Me.lblTa_Code_Hesab)
        Me.TabPage2.Controls.Add(Me.CHB_Fish)
        Me.TabPage2.Controls.Add(Me.lblaz_Fish)
        Me.TabPage2.Controls.Add(Me.lblTa_Fish)
        Me.TabPage2.Controls.Add(Me.Z_Sandogh2)
        Me.TabPage2.Controls.Add(Me.CHB_Sandogh)
        Me.TabPage2.Controls.Add(Me.lblAz_Sandogh)
        Me.TabPage2.Controls.Add(Me.lblTa_Sandogh)
        Me.TabPage2.Controls.Add(Me.Z_Date3)
        Me.TabPage2.Controls.Add(Me.Z_Date4)
        Me.TabPage2.Controls.Add(Me.CHB_Date2)
        Me.TabPage2.Controls.Add(Me.lblaz_D2)
        Me.TabPage2.Controls.Add(Me.lblTa_D2)
        Me.TabPage2.Controls.Add(Me.txtHesab1)
        Me.TabPage2.Controls.Add(Me.Z_Sandogh1)
        Me.TabPage2.Controls.Add(Me.Z_Price_Check2)
        Me.TabPage2.Controls.Add(Me.txtFish1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 423)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "سایر"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Bank2
        '
        Me.Z_Bank2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bank2.Caption = ""
        Me.Z_Bank2.Enabled = False
        Me.Z_Bank2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bank2.ID = "0"
        Me.Z_Bank2.IS_NextFocus = True
        Me.Z_Bank2.IS_Shobe_Filter = True
        Me.Z_Bank2.IS_Sub_Data = False
        Me.Z_Bank2.Kala_NoeCode = 0
        Me.Z_Bank2.Location = New System.Drawing.Point(13, 67)
        Me.Z_Bank2.Name = "Z_Bank2"
        Me.Z_Bank2.Name_Code = "Code_Bank"
        Me.Z_Bank2.Name_Name = "Name_Bank"
        Me.Z_Bank2.Name_Table = "S_Bank"
        Me.Z_Bank2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Bank
        Me.Z_Bank2.NoeCode = 0
        Me.Z_Bank2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Bank2.SQL = Nothing
        Me.Z_Bank2.SQL_Shobe = Nothing
        Me.Z_Bank2.TabIndex = 30
        Me.Z_Bank2.Value = CType(0, Long)
        '
        'txt_KDG
        '
        Me.txt_KDG.Enabled = False
        Me.txt_KDG.IS_NextFocus = True
        Me.txt_KDG.IS_No_Clear = False
        Me.txt_KDG.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_Long
        Me.txt_KDG.IS_Validate = True
        Me.txt_KDG.Location = New System.Drawing.Point(215, 373)
        Me.txt_KDG.MaxLength = 10
        Me.txt_KDG.Name = "txt_KDG"
        Me.txt_KDG.Size = New System.Drawing.Size(167, 36)
        Me.txt_KDG.TabIndex = 43
        Me.txt_KDG.Text = "0"
        Me.txt_KDG.Value = CType(0, Long)
        '
        'CHB_Bank
        '
        Me.CHB_Bank.AutoSize = True
        Me.CHB_Bank.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank.IS_NextFocus = True
        Me.CHB_Bank.Location = New System.Drawing.Point(463, 69)
        Me.CHB_Bank.Name = "CHB_Bank"
        Me.CHB_Bank.Size = New System.Drawing.Size(112, 33)
        Me.CHB_Bank.TabIndex = 28
        Me.CHB_Bank.Text = "حساب بانکی:"
        Me.CHB_Bank.UseVisualStyleBackColor = False
        '
        'txt_KDG2
        '
        Me.txt_KDG2.Enabled = False
        Me.txt_KDG2.IS_NextFocus = True
        Me.txt_KDG2.IS_No_Clear = False
        Me.txt_KDG2.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_Long
        Me.txt_KDG2.IS_Validate = True
        Me.txt_KDG2.Location = New System.Drawing.Point(13, 373)
        Me.txt_KDG2.MaxLength = 10
        Me.txt_KDG2.Name = "txt_KDG2"
        Me.txt_KDG2.Size = New System.Drawing.Size(167, 36)
        Me.txt_KDG2.TabIndex = 44
        Me.txt_KDG2.Text = "0"
        Me.txt_KDG2.Value = CType(0, Long)
        '
        'CHB_KDG
        '
        Me.CHB_KDG.AutoSize = True
        Me.CHB_KDG.BackColor = System.Drawing.Color.Transparent
        Me.CHB_KDG.IS_NextFocus = True
        Me.CHB_KDG.Location = New System.Drawing.Point(476, 375)
        Me.CHB_KDG.Name = "CHB_KDG"
        Me.CHB_KDG.Size = New System.Drawing.Size(99, 33)
        Me.CHB_KDG.TabIndex = 40
        Me.CHB_KDG.Text = "قبض چاپی:"
        Me.CHB_KDG.UseVisualStyleBackColor = False
        '
        'lblaz_Bnk
        '
        Me.lblaz_Bnk.AutoSize = True
        Me.lblaz_Bnk.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Bnk.Enabled = False
        Me.lblaz_Bnk.Location = New System.Drawing.Point(384, 71)
        Me.lblaz_Bnk.Name = "lblaz_Bnk"
        Me.lblaz_Bnk.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Bnk.Size = New System.Drawing.Size(28, 29)
        Me.lblaz_Bnk.TabIndex = 31
        Me.lblaz_Bnk.Text = "از"
        '
        'lblAZ_KDG
        '
        Me.lblAZ_KDG.AutoSize = True
        Me.lblAZ_KDG.BackColor = System.Drawing.Color.Transparent
        Me.lblAZ_KDG.Enabled = False
        Me.lblAZ_KDG.Location = New System.Drawing.Point(384, 377)
        Me.lblAZ_KDG.Name = "lblAZ_KDG"
        Me.lblAZ_KDG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAZ_KDG.Size = New System.Drawing.Size(23, 29)
        Me.lblAZ_KDG.TabIndex = 41
        Me.lblAZ_KDG.Text = "از"
        '
        'lblTA_KDG
        '
        Me.lblTA_KDG.AutoSize = True
        Me.lblTA_KDG.BackColor = System.Drawing.Color.Transparent
        Me.lblTA_KDG.Enabled = False
        Me.lblTA_KDG.Location = New System.Drawing.Point(187, 377)
        Me.lblTA_KDG.Name = "lblTA_KDG"
        Me.lblTA_KDG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTA_KDG.Size = New System.Drawing.Size(22, 29)
        Me.lblTA_KDG.TabIndex = 42
        Me.lblTA_KDG.Text = "تا"
        '
        'lblTa_Bnk
        '
        Me.lblTa_Bnk.AutoSize = True
        Me.lblTa_Bnk.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Bnk.Enabled = False
        Me.lblTa_Bnk.Location = New System.Drawing.Point(187, 71)
        Me.lblTa_Bnk.Name = "lblTa_Bnk"
        Me.lblTa_Bnk.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Bnk.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Bnk.TabIndex = 32
        Me.lblTa_Bnk.Text = "تا"
        '
        'txt_Matn_BGN
        '
        Me.txt_Matn_BGN.Enabled = False
        Me.txt_Matn_BGN.IS_NextFocus = True
        Me.txt_Matn_BGN.IS_No_Clear = False
        Me.txt_Matn_BGN.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_None
        Me.txt_Matn_BGN.IS_Validate = True
        Me.txt_Matn_BGN.Location = New System.Drawing.Point(13, 325)
        Me.txt_Matn_BGN.MaxLength = 15
        Me.txt_Matn_BGN.Name = "txt_Matn_BGN"
        Me.txt_Matn_BGN.Size = New System.Drawing.Size(490, 36)
        Me.txt_Matn_BGN.TabIndex = 39
        Me.txt_Matn_BGN.Value = ""
        '
        'CHB_Matn
        '
        Me.CHB_Matn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.IS_NextFocus = True
        Me.CHB_Matn.Location = New System.Drawing.Point(508, 330)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(67, 27)
        Me.CHB_Matn.TabIndex = 38
        Me.CHB_Matn.Text = "بابت:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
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
        Me.Z_Bank1.Location = New System.Drawing.Point(215, 67)
        Me.Z_Bank1.Name = "Z_Bank1"
        Me.Z_Bank1.Name_Code = "Code_Bank"
        Me.Z_Bank1.Name_Name = "Name_Bank"
        Me.Z_Bank1.Name_Table = "S_Bank"
        Me.Z_Bank1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Bank
        Me.Z_Bank1.NoeCode = 0
        Me.Z_Bank1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Bank1.SQL = Nothing
        Me.Z_Bank1.SQL_Shobe = Nothing
        Me.Z_Bank1.TabIndex = 29
        Me.Z_Bank1.Value = CType(0, Long)
        '
        'Z_Price_Check1
        '
        Me.Z_Price_Check1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Check1.Enabled = False
        Me.Z_Price_Check1.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Check1.IS_Focus_Format = True
        Me.Z_Price_Check1.IS_NextFocus = True
        Me.Z_Price_Check1.Location = New System.Drawing.Point(215, 275)
        Me.Z_Price_Check1.Name = "Z_Price_Check1"
        Me.Z_Price_Check1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_Check1.TabIndex = 16
        Me.Z_Price_Check1.text = "0"
        Me.Z_Price_Check1.Value = 0R
        Me.Z_Price_Check1.z_Price = 0R
        Me.Z_Price_Check1.z_RedOnly = False
        '
        'txtHesab2
        '
        Me.txtHesab2.Enabled = False
        Me.txtHesab2.IS_NextFocus = True
        Me.txtHesab2.IS_No_Clear = False
        Me.txtHesab2.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_None
        Me.txtHesab2.IS_Validate = False
        Me.txtHesab2.Location = New System.Drawing.Point(13, 223)
        Me.txtHesab2.MaxLength = 15
        Me.txtHesab2.Name = "txtHesab2"
        Me.txtHesab2.Size = New System.Drawing.Size(167, 36)
        Me.txtHesab2.TabIndex = 14
        Me.txtHesab2.Value = ""
        '
        'txtFish2
        '
        Me.txtFish2.BackColor = System.Drawing.Color.White
        Me.txtFish2.Enabled = False
        Me.txtFish2.IS_NextFocus = True
        Me.txtFish2.IS_No_Clear = False
        Me.txtFish2.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_None
        Me.txtFish2.IS_Validate = True
        Me.txtFish2.Location = New System.Drawing.Point(13, 171)
        Me.txtFish2.MaxLength = 15
        Me.txtFish2.Name = "txtFish2"
        Me.txtFish2.Size = New System.Drawing.Size(167, 36)
        Me.txtFish2.TabIndex = 11
        Me.txtFish2.Value = ""
        '
        'CHB_Price_Check
        '
        Me.CHB_Price_Check.AutoSize = True
        Me.CHB_Price_Check.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price_Check.IS_NextFocus = True
        Me.CHB_Price_Check.Location = New System.Drawing.Point(486, 277)
        Me.CHB_Price_Check.Name = "CHB_Price_Check"
        Me.CHB_Price_Check.Size = New System.Drawing.Size(89, 33)
        Me.CHB_Price_Check.TabIndex = 15
        Me.CHB_Price_Check.Text = "مبلغ چک:"
        Me.CHB_Price_Check.UseVisualStyleBackColor = False
        '
        'lblaz_Price_Check
        '
        Me.lblaz_Price_Check.AutoSize = True
        Me.lblaz_Price_Check.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Price_Check.Enabled = False
        Me.lblaz_Price_Check.Location = New System.Drawing.Point(384, 279)
        Me.lblaz_Price_Check.Name = "lblaz_Price_Check"
        Me.lblaz_Price_Check.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Price_Check.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Price_Check.TabIndex = 36
        Me.lblaz_Price_Check.Text = "از"
        '
        'lblTa_Price_Check
        '
        Me.lblTa_Price_Check.AutoSize = True
        Me.lblTa_Price_Check.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Price_Check.Enabled = False
        Me.lblTa_Price_Check.Location = New System.Drawing.Point(187, 279)
        Me.lblTa_Price_Check.Name = "lblTa_Price_Check"
        Me.lblTa_Price_Check.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Price_Check.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Price_Check.TabIndex = 37
        Me.lblTa_Price_Check.Text = "تا"
        '
        'CHB_Code_Hesab
        '
        Me.CHB_Code_Hesab.AutoSize = True
        Me.CHB_Code_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Code_Hesab.IS_NextFocus = True
        Me.CHB_Code_Hesab.Location = New System.Drawing.Point(456, 225)
        Me.CHB_Code_Hesab.Name = "CHB_Code_Hesab"
        Me.CHB_Code_Hesab.Size = New System.Drawing.Size(119, 33)
        Me.CHB_Code_Hesab.TabIndex = 12
        Me.CHB_Code_Hesab.Text = "شماره حساب:"
        Me.CHB_Code_Hesab.UseVisualStyleBackColor = False
        '
        'lblaz_Code_Hesab
        '
        Me.lblaz_Code_Hesab.AutoSize = True
        Me.lblaz_Code_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Code_Hesab.Enabled = False
        Me.lblaz_Code_Hesab.Location = New System.Drawing.Point(384, 227)
        Me.lblaz_Code_Hesab.Name = "lblaz_Code_Hesab"
        Me.lblaz_Code_Hesab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Code_Hesab.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_Code_Hesab.TabIndex = 33
        Me.lblaz_Code_Hesab.Text = "از"
        '
        'lblTa_Code_Hesab
        '
        Me.lblTa_Code_Hesab.AutoSize = True
        Me.lblTa_Code_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Code_Hesab.Enabled = False
        Me.lblTa_Code_Hesab.Location = New System.Drawing.Point(187, 227)
        Me.lblTa_Code_Hesab.Name = "lblTa_Code_Hesab"
        Me.lblTa_Code_Hesab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Code_Hesab.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Code_Hesab.TabIndex = 34
        Me.lblTa_Code_Hesab.Text = "تا"
        '
        'CHB_Fish
        '
        Me.CHB_Fish.AutoSize = True
        Me.CHB_Fish.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Fish.IS_NextFocus = True
        Me.CHB_Fish.Location = New System.Drawing.Point(435, 173)
        Me.CHB_Fish.Name = "CHB_Fish"
        Me.CHB_Fish.Size = New System.Drawing.Size(140, 33)
        Me.CHB_Fish.TabIndex = 9
        Me.CHB_Fish.Text = "شماره فیش/چک:"
        Me.CHB_Fish.UseVisualStyleBackColor = False
        '
        'lblaz_Fish
        '
        Me.lblaz_Fish.AutoSize = True
        Me.lblaz_Fish.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Fish.Enabled = False
        Me.lblaz_Fish.Location = New System.Drawing.Point(384, 175)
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
        Me.lblTa_Fish.Location = New System.Drawing.Point(187, 175)
        Me.lblTa_Fish.Name = "lblTa_Fish"
        Me.lblTa_Fish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Fish.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Fish.TabIndex = 31
        Me.lblTa_Fish.Text = "تا"
        '
        'Z_Sandogh2
        '
        Me.Z_Sandogh2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sandogh2.Caption = ""
        Me.Z_Sandogh2.Enabled = False
        Me.Z_Sandogh2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sandogh2.ID = "0"
        Me.Z_Sandogh2.IS_NextFocus = True
        Me.Z_Sandogh2.IS_Shobe_Filter = True
        Me.Z_Sandogh2.IS_Sub_Data = False
        Me.Z_Sandogh2.Kala_NoeCode = 0
        Me.Z_Sandogh2.Location = New System.Drawing.Point(13, 119)
        Me.Z_Sandogh2.Name = "Z_Sandogh2"
        Me.Z_Sandogh2.Name_Code = "Code_SN"
        Me.Z_Sandogh2.Name_Name = "Name_SN"
        Me.Z_Sandogh2.Name_Table = "S_Sandogh"
        Me.Z_Sandogh2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Sandogh
        Me.Z_Sandogh2.NoeCode = 0
        Me.Z_Sandogh2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Sandogh2.SQL = Nothing
        Me.Z_Sandogh2.SQL_Shobe = Nothing
        Me.Z_Sandogh2.TabIndex = 8
        Me.Z_Sandogh2.Value = CType(0, Long)
        '
        'CHB_Sandogh
        '
        Me.CHB_Sandogh.AutoSize = True
        Me.CHB_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sandogh.IS_NextFocus = True
        Me.CHB_Sandogh.Location = New System.Drawing.Point(492, 121)
        Me.CHB_Sandogh.Name = "CHB_Sandogh"
        Me.CHB_Sandogh.Size = New System.Drawing.Size(83, 33)
        Me.CHB_Sandogh.TabIndex = 6
        Me.CHB_Sandogh.Text = "صندوق:"
        Me.CHB_Sandogh.UseVisualStyleBackColor = False
        '
        'lblAz_Sandogh
        '
        Me.lblAz_Sandogh.AutoSize = True
        Me.lblAz_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Sandogh.Enabled = False
        Me.lblAz_Sandogh.Location = New System.Drawing.Point(384, 123)
        Me.lblAz_Sandogh.Name = "lblAz_Sandogh"
        Me.lblAz_Sandogh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Sandogh.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_Sandogh.TabIndex = 26
        Me.lblAz_Sandogh.Text = "از"
        '
        'lblTa_Sandogh
        '
        Me.lblTa_Sandogh.AutoSize = True
        Me.lblTa_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Sandogh.Enabled = False
        Me.lblTa_Sandogh.Location = New System.Drawing.Point(187, 123)
        Me.lblTa_Sandogh.Name = "lblTa_Sandogh"
        Me.lblTa_Sandogh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Sandogh.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Sandogh.TabIndex = 27
        Me.lblTa_Sandogh.Text = "تا"
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(215, 15)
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
        Me.Z_Date4.Location = New System.Drawing.Point(13, 15)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date4.TabIndex = 2
        Me.Z_Date4.Value = "1387/01/01"
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'CHB_Date2
        '
        Me.CHB_Date2.AutoSize = True
        Me.CHB_Date2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date2.IS_NextFocus = True
        Me.CHB_Date2.Location = New System.Drawing.Point(414, 17)
        Me.CHB_Date2.Name = "CHB_Date2"
        Me.CHB_Date2.Size = New System.Drawing.Size(161, 33)
        Me.CHB_Date2.TabIndex = 0
        Me.CHB_Date2.Text = "تاریخ واریز/سررسید:"
        Me.CHB_Date2.UseVisualStyleBackColor = False
        '
        'lblaz_D2
        '
        Me.lblaz_D2.AutoSize = True
        Me.lblaz_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D2.Enabled = False
        Me.lblaz_D2.Location = New System.Drawing.Point(384, 19)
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
        Me.lblTa_D2.Location = New System.Drawing.Point(187, 19)
        Me.lblTa_D2.Name = "lblTa_D2"
        Me.lblTa_D2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D2.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_D2.TabIndex = 18
        Me.lblTa_D2.Text = "تا"
        '
        'txtHesab1
        '
        Me.txtHesab1.Enabled = False
        Me.txtHesab1.IS_NextFocus = True
        Me.txtHesab1.IS_No_Clear = False
        Me.txtHesab1.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_None
        Me.txtHesab1.IS_Validate = False
        Me.txtHesab1.Location = New System.Drawing.Point(215, 223)
        Me.txtHesab1.MaxLength = 15
        Me.txtHesab1.Name = "txtHesab1"
        Me.txtHesab1.Size = New System.Drawing.Size(167, 36)
        Me.txtHesab1.TabIndex = 13
        Me.txtHesab1.Value = ""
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
        Me.Z_Sandogh1.Location = New System.Drawing.Point(215, 119)
        Me.Z_Sandogh1.Name = "Z_Sandogh1"
        Me.Z_Sandogh1.Name_Code = "Code_SN"
        Me.Z_Sandogh1.Name_Name = "Name_SN"
        Me.Z_Sandogh1.Name_Table = "S_Sandogh"
        Me.Z_Sandogh1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Sandogh
        Me.Z_Sandogh1.NoeCode = 0
        Me.Z_Sandogh1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Sandogh1.SQL = Nothing
        Me.Z_Sandogh1.SQL_Shobe = Nothing
        Me.Z_Sandogh1.TabIndex = 7
        Me.Z_Sandogh1.Value = CType(0, Long)
        '
        'Z_Price_Check2
        '
        Me.Z_Price_Check2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Check2.Enabled = False
        Me.Z_Price_Check2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Check2.IS_Focus_Format = True
        Me.Z_Price_Check2.IS_NextFocus = True
        Me.Z_Price_Check2.Location = New System.Drawing.Point(13, 275)
        Me.Z_Price_Check2.Name = "Z_Price_Check2"
        Me.Z_Price_Check2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_Check2.TabIndex = 17
        Me.Z_Price_Check2.text = "0"
        Me.Z_Price_Check2.Value = 0R
        Me.Z_Price_Check2.z_Price = 0R
        Me.Z_Price_Check2.z_RedOnly = False
        '
        'txtFish1
        '
        Me.txtFish1.BackColor = System.Drawing.Color.White
        Me.txtFish1.Enabled = False
        Me.txtFish1.IS_NextFocus = True
        Me.txtFish1.IS_No_Clear = False
        Me.txtFish1.IS_Number = ESH.Tools.Textbox.Noe_Text.Z_None
        Me.txtFish1.IS_Validate = True
        Me.txtFish1.Location = New System.Drawing.Point(215, 171)
        Me.txtFish1.MaxLength = 15
        Me.txtFish1.Name = "txtFish1"
        Me.txtFish1.Size = New System.Drawing.Size(167, 36)
        Me.txtFish1.TabIndex = 10
        Me.txtFish1.Value = ""
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(586, 423)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "اختصاصی"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(586, 423)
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
        'Frm_G_Naghd
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(612, 594)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.CB_Bedehi)
        Me.Controls.Add(Me.CHB_Bedehi)
        Me.Controls.Add(Me.COM_Noe)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_G_Naghd"
        Me.Text = "گزارش کمکهای نقدی خیرین"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents COM_Noe As ESH.Tools.ComboBox
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents CB_Bedehi As ESH.Tools.ComboBox
    Friend WithEvents CHB_Bedehi As ESH.Tools.Checkbox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtHesab1 As ESH.Tools.Textbox
    Friend WithEvents Z_Sandogh1 As Renbeno.Z_SH
    Friend WithEvents Z_Price_Check2 As ESH.Tools.Z_Price
    Friend WithEvents txtFish1 As ESH.Tools.Textbox
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents Z_Date4 As Renbeno.Z_Date
    Friend WithEvents CHB_Date2 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents lblTa_D2 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Check1 As ESH.Tools.Z_Price
    Friend WithEvents txtHesab2 As ESH.Tools.Textbox
    Friend WithEvents txtFish2 As ESH.Tools.Textbox
    Friend WithEvents CHB_Price_Check As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Price_Check As System.Windows.Forms.Label
    Friend WithEvents lblTa_Price_Check As System.Windows.Forms.Label
    Friend WithEvents CHB_Code_Hesab As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Code_Hesab As System.Windows.Forms.Label
    Friend WithEvents lblTa_Code_Hesab As System.Windows.Forms.Label
    Friend WithEvents CHB_Fish As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Fish As System.Windows.Forms.Label
    Friend WithEvents lblTa_Fish As System.Windows.Forms.Label
    Friend WithEvents Z_Sandogh2 As Renbeno.Z_SH
    Friend WithEvents CHB_Sandogh As ESH.Tools.Checkbox
    Friend WithEvents lblAz_Sandogh As System.Windows.Forms.Label
    Friend WithEvents lblTa_Sandogh As System.Windows.Forms.Label
    Friend WithEvents txt_Matn_BGN As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents txt_KDG As ESH.Tools.Textbox
    Friend WithEvents txt_KDG2 As ESH.Tools.Textbox
    Friend WithEvents CHB_KDG As ESH.Tools.Checkbox
    Friend WithEvents lblAZ_KDG As System.Windows.Forms.Label
    Friend WithEvents lblTA_KDG As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txt_Ghabz1 As ESH.Tools.Textbox
    Friend WithEvents txt_Ghabz2 As ESH.Tools.Textbox
    Friend WithEvents CHB_Ghabz As ESH.Tools.Checkbox
    Friend WithEvents lblAz4 As System.Windows.Forms.Label
    Friend WithEvents lblTa4 As System.Windows.Forms.Label
    Friend WithEvents Z_List_Monasebat As Renbeno.Z_Select_Report
    Friend WithEvents CHB_Monasebat As ESH.Tools.Checkbox
    Friend WithEvents CHB_Madad As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents txtCode1 As ESH.Tools.Textbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Contact As ESH.Tools.Checkbox
    Friend WithEvents Z_Madad As Renbeno.Z_SH
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents Z_Hesab2 As Renbeno.Z_SH
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents lblHesab_Ta As System.Windows.Forms.Label
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Hesab As ESH.Tools.Checkbox
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents lblHesab_AZ As System.Windows.Forms.Label
    Friend WithEvents lblAz_KH As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab1 As Renbeno.Z_SH
    Friend WithEvents CHB_Mojavez As ESH.Tools.Checkbox
    Friend WithEvents txtCode2 As ESH.Tools.Textbox
    Friend WithEvents lblTa_KH As System.Windows.Forms.Label
    Friend WithEvents Z_Price_1 As ESH.Tools.Z_Price
    Friend WithEvents Z_Price_2 As ESH.Tools.Z_Price
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Bank2 As Renbeno.Z_SH
    Friend WithEvents CHB_Bank As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Bnk As System.Windows.Forms.Label
    Friend WithEvents lblTa_Bnk As System.Windows.Forms.Label
    Friend WithEvents Z_Bank1 As Renbeno.Z_SH
End Class
