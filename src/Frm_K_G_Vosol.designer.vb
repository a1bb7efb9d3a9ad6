<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_G_Vosol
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
        Me.txtRadif1 = New ESH.Tools.Textbox()
        Me.txtRadif2 = New ESH.Tools.Textbox()
        Me.lblTa_Radif = New System.Windows.Forms.Label()
        Me.lblaz_Radif = New System.Windows.Forms.Label()
        Me.CHB_Radif = New ESH.Tools.Checkbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFilter = New ESH.Tools.Textbox()
        Me.Cmd_Filter = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.CHB_Hesab = New ESH.Tools.Checkbox()
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date()
        Me.lblta_D1 = New System.Windows.Forms.Label()
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date()
        Me.lblaz_D1 = New System.Windows.Forms.Label()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.CHB_D1 = New ESH.Tools.Checkbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CHB_SUM_Tahod_M = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Khadamat = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Taj = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Tahod = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Zebh = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Aytam = New ESH.Tools.Checkbox()
        Me.CHB_SUM_Ghabz = New ESH.Tools.Checkbox()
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
        Me.CmdReport.Text = "مشاهده"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "قبوض صادر خواهن" & _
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
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 491)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(526, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'txtRadif1
        '
        Me.txtRadif1.Enabled = False
        Me.txtRadif1.IS_NextFocus = True
        Me.txtRadif1.IS_No_Clear = False
        Me.txtRadif1.IS_Number = ESH.Tools.Textbox.Noe_Text.Noe_Number
        Me.txtRadif1.IS_Validate = False
        Me.txtRadif1.Location = New System.Drawing.Point(220, 35)
        Me.txtRadif1.MaxLength = 15
        Me.txtRadif1.Name = "txtRadif1"
        Me.txtRadif1.Size = New System.Drawing.Size(179, 36)
        Me.txtRadif1.TabIndex = 1
        Me.txtRadif1.Value = ""
        '
        'txtRadif2
        '
        Me.txtRadif2.Enabled = False
        Me.txtRadif2.IS_NextFocus = True
        Me.txtRadif2.IS_No_Clear = False
        Me.txtRadif2.IS_Number = ESH.Tools.Textbox.Noe_Text.Noe_Number
        Me.txtRadif2.IS_Validate = False
        Me.txtRadif2.Location = New System.Drawing.Point(7, 35)
        Me.txtRadif2.MaxLength = 15
        Me.txtRadif2.Name = "txtRadif2"
        Me.txtRadif2.Size = New System.Drawing.Size(179, 36)
        Me.txtRadif2.TabIndex = 2
        Me.txtRadif2.Value = ""
        '
        'lblTa_Radif
        '
        Me.lblTa_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Radif.Enabled = False
        Me.lblTa_Radif.Location = New System.Drawing.Point(192, 40)
        Me.lblTa_Radif.Name = "lblTa_Radif"
        Me.lblTa_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Radif.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Radif.TabIndex = 23
        Me.lblTa_Radif.Text = "تا"
        '
        'lblaz_Radif
        '
        Me.lblaz_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Radif.Enabled = False
        Me.lblaz_Radif.Location = New System.Drawing.Point(400, 40)
        Me.lblaz_Radif.Name = "lblaz_Radif"
        Me.lblaz_Radif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Radif.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_Radif.TabIndex = 21
        Me.lblaz_Radif.Text = "از"
        '
        'CHB_Radif
        '
        Me.CHB_Radif.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Radif.IS_NextFocus = True
        Me.CHB_Radif.Location = New System.Drawing.Point(424, 40)
        Me.CHB_Radif.Name = "CHB_Radif"
        Me.CHB_Radif.Size = New System.Drawing.Size(93, 27)
        Me.CHB_Radif.TabIndex = 0
        Me.CHB_Radif.Text = "کد قبض:"
        Me.CHB_Radif.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtFilter)
        Me.GroupBox2.Controls.Add(Me.Cmd_Filter)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(526, 87)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "فیلتر خیرین"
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
        Me.txtFilter.IS_Number = ESH.Tools.Textbox.Noe_Text.Noe_Number
        Me.txtFilter.IS_Validate = False
        Me.txtFilter.Location = New System.Drawing.Point(7, 35)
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
        Me.Cmd_Filter.Location = New System.Drawing.Point(371, 35)
        Me.Cmd_Filter.Name = "Cmd_Filter"
        Me.Cmd_Filter.Size = New System.Drawing.Size(146, 35)
        Me.Cmd_Filter.TabIndex = 0
        Me.Cmd_Filter.Text = "فیلتر خیرین"
        Me.Cmd_Filter.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_Hesab)
        Me.GroupBox3.Controls.Add(Me.CHB_Hesab)
        Me.GroupBox3.Controls.Add(Me.Z_Date_Az_D1)
        Me.GroupBox3.Controls.Add(Me.lblta_D1)
        Me.GroupBox3.Controls.Add(Me.Z_Date_Ta_D1)
        Me.GroupBox3.Controls.Add(Me.lblaz_D1)
        Me.GroupBox3.Controls.Add(Me.Z_Tahsildar)
        Me.GroupBox3.Controls.Add(Me.CHB_Tahsildar)
        Me.GroupBox3.Controls.Add(Me.txtRadif2)
        Me.GroupBox3.Controls.Add(Me.lblTa_Radif)
        Me.GroupBox3.Controls.Add(Me.lblaz_Radif)
        Me.GroupBox3.Controls.Add(Me.CHB_Radif)
        Me.GroupBox3.Controls.Add(Me.txtRadif1)
        Me.GroupBox3.Controls.Add(Me.CHB_D1)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 104)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(526, 229)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = ""
        Me.Z_Hesab.Enabled = False
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(7, 186)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(392, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =1"
        Me.Z_Hesab.TabIndex = 9
        Me.Z_Hesab.Value = CType(0, Long)
        '
        'CHB_Hesab
        '
        Me.CHB_Hesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hesab.IS_NextFocus = True
        Me.CHB_Hesab.Location = New System.Drawing.Point(405, 191)
        Me.CHB_Hesab.Name = "CHB_Hesab"
        Me.CHB_Hesab.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Hesab.TabIndex = 8
        Me.CHB_Hesab.Text = "سرفصل درآمد:"
        Me.CHB_Hesab.UseVisualStyleBackColor = False
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(220, 85)
        Me.Z_Date_Az_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(179, 36)
        Me.Z_Date_Az_D1.TabIndex = 4
        Me.Z_Date_Az_D1.Value = "1387/01/01"
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'lblta_D1
        '
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Enabled = False
        Me.lblta_D1.Location = New System.Drawing.Point(193, 90)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D1.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D1.TabIndex = 29
        Me.lblta_D1.Text = "تا"
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(7, 85)
        Me.Z_Date_Ta_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(179, 36)
        Me.Z_Date_Ta_D1.TabIndex = 5
        Me.Z_Date_Ta_D1.Value = "1387/01/01"
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'lblaz_D1
        '
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Enabled = False
        Me.lblaz_D1.Location = New System.Drawing.Point(400, 90)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D1.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D1.TabIndex = 27
        Me.lblaz_D1.Text = "از"
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Kala_NoeCode = 0
        Me.Z_Tahsildar.Location = New System.Drawing.Point(7, 137)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(392, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 7
        Me.Z_Tahsildar.Value = CType(0, Long)
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(405, 142)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(112, 27)
        Me.CHB_Tahsildar.TabIndex = 6
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'CHB_D1
        '
        Me.CHB_D1.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(419, 90)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.Size = New System.Drawing.Size(98, 27)
        Me.CHB_D1.TabIndex = 3
        Me.CHB_D1.Text = "تاریخ ثبت:"
        Me.CHB_D1.UseVisualStyleBackColor = False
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
        Me.GroupBox4.Location = New System.Drawing.Point(9, 339)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(526, 146)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "محاسبه"
        '
        'CHB_SUM_Tahod_M
        '
        Me.CHB_SUM_Tahod_M.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Tahod_M.IS_NextFocus = True
        Me.CHB_SUM_Tahod_M.Location = New System.Drawing.Point(216, 68)
        Me.CHB_SUM_Tahod_M.Name = "CHB_SUM_Tahod_M"
        Me.CHB_SUM_Tahod_M.Size = New System.Drawing.Size(144, 27)
        Me.CHB_SUM_Tahod_M.TabIndex = 8
        Me.CHB_SUM_Tahod_M.Text = "تعهدات مستمر"
        Me.CHB_SUM_Tahod_M.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Khadamat
        '
        Me.CHB_SUM_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Khadamat.IS_NextFocus = True
        Me.CHB_SUM_Khadamat.Location = New System.Drawing.Point(238, 101)
        Me.CHB_SUM_Khadamat.Name = "CHB_SUM_Khadamat"
        Me.CHB_SUM_Khadamat.Size = New System.Drawing.Size(122, 27)
        Me.CHB_SUM_Khadamat.TabIndex = 6
        Me.CHB_SUM_Khadamat.Text = "خدمات"
        Me.CHB_SUM_Khadamat.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Taj
        '
        Me.CHB_SUM_Taj.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Taj.IS_NextFocus = True
        Me.CHB_SUM_Taj.Location = New System.Drawing.Point(327, 101)
        Me.CHB_SUM_Taj.Name = "CHB_SUM_Taj"
        Me.CHB_SUM_Taj.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Taj.TabIndex = 5
        Me.CHB_SUM_Taj.Text = "تاج گل"
        Me.CHB_SUM_Taj.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Tahod
        '
        Me.CHB_SUM_Tahod.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Tahod.IS_NextFocus = True
        Me.CHB_SUM_Tahod.Location = New System.Drawing.Point(24, 68)
        Me.CHB_SUM_Tahod.Name = "CHB_SUM_Tahod"
        Me.CHB_SUM_Tahod.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Tahod.TabIndex = 4
        Me.CHB_SUM_Tahod.Text = "تعهدات"
        Me.CHB_SUM_Tahod.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Zebh
        '
        Me.CHB_SUM_Zebh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Zebh.IS_NextFocus = True
        Me.CHB_SUM_Zebh.Location = New System.Drawing.Point(327, 68)
        Me.CHB_SUM_Zebh.Name = "CHB_SUM_Zebh"
        Me.CHB_SUM_Zebh.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Zebh.TabIndex = 3
        Me.CHB_SUM_Zebh.Text = "ذبح قربانی"
        Me.CHB_SUM_Zebh.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Aytam
        '
        Me.CHB_SUM_Aytam.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Aytam.IS_NextFocus = True
        Me.CHB_SUM_Aytam.Location = New System.Drawing.Point(24, 35)
        Me.CHB_SUM_Aytam.Name = "CHB_SUM_Aytam"
        Me.CHB_SUM_Aytam.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Aytam.TabIndex = 2
        Me.CHB_SUM_Aytam.Text = "حامیان ایتام"
        Me.CHB_SUM_Aytam.UseVisualStyleBackColor = False
        '
        'CHB_SUM_Ghabz
        '
        Me.CHB_SUM_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.CHB_SUM_Ghabz.Checked = True
        Me.CHB_SUM_Ghabz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_SUM_Ghabz.IS_NextFocus = True
        Me.CHB_SUM_Ghabz.Location = New System.Drawing.Point(327, 35)
        Me.CHB_SUM_Ghabz.Name = "CHB_SUM_Ghabz"
        Me.CHB_SUM_Ghabz.Size = New System.Drawing.Size(186, 27)
        Me.CHB_SUM_Ghabz.TabIndex = 1
        Me.CHB_SUM_Ghabz.Text = "قبوض مشارکت ماهیانه"
        Me.CHB_SUM_Ghabz.UseVisualStyleBackColor = False
        '
        'Frm_K_G_Vosol
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(543, 571)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_K_G_Vosol"
        Me.Text = "وصول قبوض مشارکت"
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
    Friend WithEvents txtRadif1 As ESH.Tools.Textbox
    Friend WithEvents txtRadif2 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Radif As System.Windows.Forms.Label
    Friend WithEvents lblaz_Radif As System.Windows.Forms.Label
    Friend WithEvents CHB_Radif As ESH.Tools.Checkbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmd_Filter As System.Windows.Forms.Button
    Friend WithEvents txtFilter As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents Z_Date_Az_D1 As Renbeno.Z_Date
    Friend WithEvents lblta_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Ta_D1 As Renbeno.Z_Date
    Friend WithEvents lblaz_D1 As System.Windows.Forms.Label
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_SUM_Tahod_M As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Khadamat As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Taj As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Tahod As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Zebh As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Aytam As ESH.Tools.Checkbox
    Friend WithEvents CHB_SUM_Ghabz As ESH.Tools.Checkbox
    Friend WithEvents CHB_Hesab As ESH.Tools.Checkbox
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
End Class
