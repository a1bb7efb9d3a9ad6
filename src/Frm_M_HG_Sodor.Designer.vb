<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_HG_Sodor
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CMB_Mah = New ESH.Tools.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Cmd_Filter = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFilter = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSal = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CMB_Sort = New ESH.Tools.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CHB_SUM_Avamel = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Kasr = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Aytam = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Hoghogh = New ESH.Tools.Checkbox()
        Me.CHB_Zero = New ESH.Tools.Checkbox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(405, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(112, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "صدور"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اي" & _
        "ن كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "قبوض صادر خواهند شد")
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(112, 35)
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CHB_Zero)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 308)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(526, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'CMB_Mah
        '
        Me.CMB_Mah.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Mah.FormattingEnabled = True
        Me.CMB_Mah.IS_NextFocus = True
        Me.CMB_Mah.Items.AddRange(New Object() {"فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"})
        Me.CMB_Mah.Location = New System.Drawing.Point(341, 35)
        Me.CMB_Mah.Name = "CMB_Mah"
        Me.CMB_Mah.Size = New System.Drawing.Size(137, 37)
        Me.CMB_Mah.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Cmd_Filter)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtFilter)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(526, 87)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "فیلتر مددجویان"
        '
        'Cmd_Filter
        '
        Me.Cmd_Filter.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Filter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Filter.Location = New System.Drawing.Point(371, 32)
        Me.Cmd_Filter.Name = "Cmd_Filter"
        Me.Cmd_Filter.Size = New System.Drawing.Size(146, 35)
        Me.Cmd_Filter.TabIndex = 25
        Me.Cmd_Filter.Text = "فیلتر مددجویان"
        Me.Cmd_Filter.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(268, 38)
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
        Me.txtFilter.IS_Number = ESH.Tools.Textbox.Noe_Text.Money
        Me.txtFilter.IS_Validate = False
        Me.txtFilter.Location = New System.Drawing.Point(7, 35)
        Me.txtFilter.MaxLength = 15
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(255, 36)
        Me.txtFilter.TabIndex = 23
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(482, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 29)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "ماه:"
        '
        'txtSal
        '
        Me.txtSal.IS_NextFocus = True
        Me.txtSal.IS_No_Clear = False
        Me.txtSal.IS_Number = ESH.Tools.Textbox.Noe_Text.Money
        Me.txtSal.IS_Validate = False
        Me.txtSal.Location = New System.Drawing.Point(220, 35)
        Me.txtSal.MaxLength = 15
        Me.txtSal.Name = "txtSal"
        Me.txtSal.Size = New System.Drawing.Size(67, 36)
        Me.txtSal.TabIndex = 4
        Me.txtSal.Text = "1393"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(293, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 29)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "سال:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(141, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 29)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "به ترتیب:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CMB_Sort)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CMB_Mah)
        Me.GroupBox3.Controls.Add(Me.txtSal)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 104)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(526, 90)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'CMB_Sort
        '
        Me.CMB_Sort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Sort.FormattingEnabled = True
        Me.CMB_Sort.IS_NextFocus = True
        Me.CMB_Sort.Items.AddRange(New Object() {"کد پرونده", "مسیر", "آدرس", "ردیف"})
        Me.CMB_Sort.Location = New System.Drawing.Point(7, 35)
        Me.CMB_Sort.Name = "CMB_Sort"
        Me.CMB_Sort.Size = New System.Drawing.Size(132, 37)
        Me.CMB_Sort.TabIndex = 48
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Avamel)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Kasr)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Aytam)
        Me.GroupBox4.Controls.Add(Me.CHB_SUM_Hoghogh)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 200)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(526, 105)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "محاسبه"
        '
        'CHB_SUM_Avamel
        '
        Me.CHB_SUM_Avamel.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Avamel.Checked = True
        Me.CHB_SUM_Avamel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Avamel.IS_NextFocus = True
        Me.CHB_SUM_Avamel.Location = New System.Drawing.Point(24, 68)
        Me.CHB_SUM_Avamel.Name = "CHB_SUM_Avamel"
        Me.CHB_SUM_Avamel.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Avamel.TabIndex = 4
        Me.CHB_SUM_Avamel.Text = "عوامل پرداخت"
        Me.CHB_SUM_Avamel.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Kasr
        '
        Me.CHB_SUM_Kasr.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Kasr.Checked = True
        Me.CHB_SUM_Kasr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Kasr.IS_NextFocus = True
        Me.CHB_SUM_Kasr.Location = New System.Drawing.Point(371, 68)
        Me.CHB_SUM_Kasr.Name = "CHB_SUM_Kasr"
        Me.CHB_SUM_Kasr.Size = New System.Drawing.Size(142, 27)
        Me.CHB_SUM_Kasr.TabIndex = 3
        Me.CHB_SUM_Kasr.Text = "کسر و اضافات"
        Me.CHB_SUM_Kasr.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Aytam
        '
        Me.CHB_SUM_Aytam.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Aytam.Checked = True
        Me.CHB_SUM_Aytam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Aytam.IS_NextFocus = True
        Me.CHB_SUM_Aytam.Location = New System.Drawing.Point(24, 35)
        Me.CHB_SUM_Aytam.Name = "CHB_SUM_Aytam"
        Me.CHB_SUM_Aytam.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Aytam.TabIndex = 2
        Me.CHB_SUM_Aytam.Text = "حامیان ایتام"
        Me.CHB_SUM_Aytam.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Hoghogh
        '
        Me.CHB_SUM_Hoghogh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Hoghogh.Checked = True
        Me.CHB_SUM_Hoghogh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Hoghogh.IS_NextFocus = True
        Me.CHB_SUM_Hoghogh.Location = New System.Drawing.Point(327, 35)
        Me.CHB_SUM_Hoghogh.Name = "CHB_SUM_Hoghogh"
        Me.CHB_SUM_Hoghogh.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Hoghogh.TabIndex = 1
        Me.CHB_SUM_Hoghogh.Text = "مستمری ماهیانه"
        Me.CHB_SUM_Hoghogh.UseVisualStyleBackColor = False
        '
        'CHB_Zero
        '
        Me.CHB_Zero.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Zero.IS_NextFocus = True
        Me.CHB_Zero.Location = New System.Drawing.Point(174, 24)
        Me.CHB_Zero.Name = "CHB_Zero"
        Me.CHB_Zero.Size = New System.Drawing.Size(186, 27)
        Me.CHB_Zero.TabIndex = 3
        Me.CHB_Zero.Text = "فقط بیشتر از صفر"
        Me.CHB_Zero.UseVisualStyleBackColor = False
        '
        'Frm_M_HG_Sodor
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(543, 383)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_M_HG_Sodor"
        Me.Text = "صدور فیش مستمری مددجویان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CMB_Mah As ESH.Tools.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSal As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFilter As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CMB_Sort As ESH.Tools.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_SUM_Hoghogh As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Aytam As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Kasr As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Avamel As ESH.Tools.Checkbox
    Friend WithEvents Cmd_Filter As System.Windows.Forms.Button
    Friend WithEvents CHB_Zero As ESH.Tools.Checkbox
End Class
