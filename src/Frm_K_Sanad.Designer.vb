<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Sanad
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Cmd_BGN = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTa_Radif = New System.Windows.Forms.Label
        Me.lblaz_Radif = New System.Windows.Forms.Label
        Me.CHB_Radif = New ESH.Tools.Checkbox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtCode2 = New ESH.Tools.Textbox
        Me.txtCode1 = New ESH.Tools.Textbox
        Me.lblTa_Resid = New System.Windows.Forms.Label
        Me.CHB_Code = New ESH.Tools.Checkbox
        Me.lblAz_Resid = New System.Windows.Forms.Label
        Me.txtGhabz2 = New ESH.Tools.Textbox
        Me.txtGhabz1 = New ESH.Tools.Textbox
        Me.lblTa_GHabz = New System.Windows.Forms.Label
        Me.CHB_Ghabz = New ESH.Tools.Checkbox
        Me.lblaz_GHabz = New System.Windows.Forms.Label
        Me.Z_Hesab2 = New Z_SH
        Me.Z_Hesab1 = New Z_SH
        Me.Z_Date_Az_D1 = New Z_Date
        Me.CHB_D1 = New ESH.Tools.Checkbox
        Me.lblaz_D1 = New System.Windows.Forms.Label
        Me.Z_Date_Ta_D1 = New Z_Date
        Me.lblta_D1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CB_Maly = New ESH.Tools.Checkbox
        Me.CB_Takhlie = New ESH.Tools.Checkbox
        Me.CB_Naghd = New ESH.Tools.Checkbox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CHB_Other = New ESH.Tools.Checkbox
        Me.CHB_Khadamat = New ESH.Tools.Checkbox
        Me.CHB_Mostamar = New ESH.Tools.Checkbox
        Me.CHB_Tahod = New ESH.Tools.Checkbox
        Me.CHB_Taj = New ESH.Tools.Checkbox
        Me.CHB_Zebh = New ESH.Tools.Checkbox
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
        Me.CmdReport.Location = New System.Drawing.Point(430, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(112, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "صدور"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "قبوض صادر خواهند شد")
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
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) &
                Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Cmd_BGN
        '
        Me.Cmd_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_BGN.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_BGN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_BGN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_BGN.Location = New System.Drawing.Point(204, 24)
        Me.Cmd_BGN.Name = "Cmd_BGN"
        Me.Cmd_BGN.Size = New System.Drawing.Size(142, 35)
        Me.Cmd_BGN.TabIndex = 2
        Me.Cmd_BGN.Text = "بایگانی اطلاعات"
        Me.ToltHelp.SetToolTip(Me.Cmd_BGN, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "قبوض صادر خواهند شد")
        Me.Cmd_BGN.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Cmd_BGN)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 482)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(551, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'lblTa_Radif
        '
        Me.lblTa_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Radif.Enabled = False
        Me.lblTa_Radif.Location = New System.Drawing.Point(194, 92)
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
        Me.lblaz_Radif.Location = New System.Drawing.Point(402, 92)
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
        Me.CHB_Radif.Location = New System.Drawing.Point(448, 92)
        Me.CHB_Radif.Name = "CHB_Radif"
        Me.CHB_Radif.Size = New System.Drawing.Size(93, 27)
        Me.CHB_Radif.TabIndex = 3
        Me.CHB_Radif.Text = "سرفصل:"
        Me.CHB_Radif.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCode2)
        Me.GroupBox2.Controls.Add(Me.txtCode1)
        Me.GroupBox2.Controls.Add(Me.lblTa_Resid)
        Me.GroupBox2.Controls.Add(Me.CHB_Code)
        Me.GroupBox2.Controls.Add(Me.lblAz_Resid)
        Me.GroupBox2.Controls.Add(Me.txtGhabz2)
        Me.GroupBox2.Controls.Add(Me.txtGhabz1)
        Me.GroupBox2.Controls.Add(Me.lblTa_GHabz)
        Me.GroupBox2.Controls.Add(Me.CHB_Ghabz)
        Me.GroupBox2.Controls.Add(Me.lblaz_GHabz)
        Me.GroupBox2.Controls.Add(Me.Z_Hesab2)
        Me.GroupBox2.Controls.Add(Me.Z_Hesab1)
        Me.GroupBox2.Controls.Add(Me.Z_Date_Az_D1)
        Me.GroupBox2.Controls.Add(Me.CHB_D1)
        Me.GroupBox2.Controls.Add(Me.lblaz_D1)
        Me.GroupBox2.Controls.Add(Me.Z_Date_Ta_D1)
        Me.GroupBox2.Controls.Add(Me.lblta_D1)
        Me.GroupBox2.Controls.Add(Me.lblTa_Radif)
        Me.GroupBox2.Controls.Add(Me.CHB_Radif)
        Me.GroupBox2.Controls.Add(Me.lblaz_Radif)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(551, 250)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "فیلتر ها"
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(8, 147)
        Me.txtCode2.MaxLength = 12
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(180, 36)
        Me.txtCode2.TabIndex = 4
        Me.txtCode2.Text = "0"
        Me.txtCode2.Value = CType(0, Long)
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(220, 147)
        Me.txtCode1.MaxLength = 12
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(180, 36)
        Me.txtCode1.TabIndex = 2
        Me.txtCode1.Text = "0"
        Me.txtCode1.Value = CType(0, Long)
        '
        'lblTa_Resid
        '
        Me.lblTa_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Resid.Enabled = False
        Me.lblTa_Resid.Location = New System.Drawing.Point(195, 152)
        Me.lblTa_Resid.Name = "lblTa_Resid"
        Me.lblTa_Resid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Resid.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Resid.TabIndex = 3
        Me.lblTa_Resid.Text = "تا"
        '
        'CHB_Code
        '
        Me.CHB_Code.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Code.IS_NextFocus = True
        Me.CHB_Code.Location = New System.Drawing.Point(449, 152)
        Me.CHB_Code.Name = "CHB_Code"
        Me.CHB_Code.Size = New System.Drawing.Size(93, 27)
        Me.CHB_Code.TabIndex = 0
        Me.CHB_Code.Text = "رسید:"
        Me.CHB_Code.UseVisualStyleBackColor = False
        '
        'lblAz_Resid
        '
        Me.lblAz_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Resid.Enabled = False
        Me.lblAz_Resid.Location = New System.Drawing.Point(403, 152)
        Me.lblAz_Resid.Name = "lblAz_Resid"
        Me.lblAz_Resid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Resid.Size = New System.Drawing.Size(25, 27)
        Me.lblAz_Resid.TabIndex = 1
        Me.lblAz_Resid.Text = "از"
        '
        'txtGhabz2
        '
        Me.txtGhabz2.Enabled = False
        Me.txtGhabz2.IS_NextFocus = True
        Me.txtGhabz2.IS_No_Clear = False
        Me.txtGhabz2.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtGhabz2.IS_Validate = True
        Me.txtGhabz2.Location = New System.Drawing.Point(8, 204)
        Me.txtGhabz2.MaxLength = 12
        Me.txtGhabz2.Name = "txtGhabz2"
        Me.txtGhabz2.Size = New System.Drawing.Size(180, 36)
        Me.txtGhabz2.TabIndex = 9
        Me.txtGhabz2.Text = "0"
        Me.txtGhabz2.Value = CType(0, Long)
        '
        'txtGhabz1
        '
        Me.txtGhabz1.Enabled = False
        Me.txtGhabz1.IS_NextFocus = True
        Me.txtGhabz1.IS_No_Clear = False
        Me.txtGhabz1.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtGhabz1.IS_Validate = True
        Me.txtGhabz1.Location = New System.Drawing.Point(220, 204)
        Me.txtGhabz1.MaxLength = 12
        Me.txtGhabz1.Name = "txtGhabz1"
        Me.txtGhabz1.Size = New System.Drawing.Size(180, 36)
        Me.txtGhabz1.TabIndex = 7
        Me.txtGhabz1.Text = "0"
        Me.txtGhabz1.Value = CType(0, Long)
        '
        'lblTa_GHabz
        '
        Me.lblTa_GHabz.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_GHabz.Enabled = False
        Me.lblTa_GHabz.Location = New System.Drawing.Point(195, 209)
        Me.lblTa_GHabz.Name = "lblTa_GHabz"
        Me.lblTa_GHabz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_GHabz.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_GHabz.TabIndex = 8
        Me.lblTa_GHabz.Text = "تا"
        '
        'CHB_Ghabz
        '
        Me.CHB_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ghabz.IS_NextFocus = True
        Me.CHB_Ghabz.Location = New System.Drawing.Point(449, 209)
        Me.CHB_Ghabz.Name = "CHB_Ghabz"
        Me.CHB_Ghabz.Size = New System.Drawing.Size(93, 27)
        Me.CHB_Ghabz.TabIndex = 5
        Me.CHB_Ghabz.Text = "قبض:"
        Me.CHB_Ghabz.UseVisualStyleBackColor = False
        '
        'lblaz_GHabz
        '
        Me.lblaz_GHabz.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_GHabz.Enabled = False
        Me.lblaz_GHabz.Location = New System.Drawing.Point(403, 209)
        Me.lblaz_GHabz.Name = "lblaz_GHabz"
        Me.lblaz_GHabz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_GHabz.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_GHabz.TabIndex = 6
        Me.lblaz_GHabz.Text = "از"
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
        Me.Z_Hesab2.Location = New System.Drawing.Point(8, 87)
        Me.Z_Hesab2.Name = "Z_Hesab2"
        Me.Z_Hesab2.Name_Code = "Code_HS"
        Me.Z_Hesab2.Name_Name = "Name_HS"
        Me.Z_Hesab2.Name_Table = "S_Hesab"
        Me.Z_Hesab2.Noe_Form = Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = 0
        Me.Z_Hesab2.Size = New System.Drawing.Size(180, 36)
        Me.Z_Hesab2.SQL = "AND BGN = 1 AND Noe_HS =1"
        Me.Z_Hesab2.SQL_Shobe = Nothing
        Me.Z_Hesab2.TabIndex = 5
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
        Me.Z_Hesab1.IS_Shobe_Filter = False
        Me.Z_Hesab1.IS_Sub_Data = False
        Me.Z_Hesab1.Kala_NoeCode = 0
        Me.Z_Hesab1.Location = New System.Drawing.Point(220, 87)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = 0
        Me.Z_Hesab1.Size = New System.Drawing.Size(180, 36)
        Me.Z_Hesab1.SQL = "AND BGN = 1 AND Noe_HS =1"
        Me.Z_Hesab1.SQL_Shobe = Nothing
        Me.Z_Hesab1.TabIndex = 4
        Me.Z_Hesab1.Value = CType(0, Long)
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(220, 34)
        Me.Z_Date_Az_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(180, 36)
        Me.Z_Date_Az_D1.TabIndex = 1
        Me.Z_Date_Az_D1.Value = "1387/01/01"
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'CHB_D1
        '
        Me.CHB_D1.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(438, 39)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.Size = New System.Drawing.Size(104, 27)
        Me.CHB_D1.TabIndex = 0
        Me.CHB_D1.Text = "تاریخ رسید:"
        Me.CHB_D1.UseVisualStyleBackColor = False
        '
        'lblaz_D1
        '
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Enabled = False
        Me.lblaz_D1.Location = New System.Drawing.Point(402, 39)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D1.Size = New System.Drawing.Size(25, 27)
        Me.lblaz_D1.TabIndex = 52
        Me.lblaz_D1.Text = "از"
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(8, 34)
        Me.Z_Date_Ta_D1.Margin = New System.Windows.Forms.Padding(2)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(180, 36)
        Me.Z_Date_Ta_D1.TabIndex = 2
        Me.Z_Date_Ta_D1.Value = "1387/01/01"
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'lblta_D1
        '
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Enabled = False
        Me.lblta_D1.Location = New System.Drawing.Point(194, 39)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_D1.Size = New System.Drawing.Size(22, 27)
        Me.lblta_D1.TabIndex = 53
        Me.lblta_D1.Text = "تا"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CB_Maly)
        Me.GroupBox3.Controls.Add(Me.CB_Takhlie)
        Me.GroupBox3.Controls.Add(Me.CB_Naghd)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 268)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(551, 74)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "نوع اسناد"
        '
        'CB_Maly
        '
        Me.CB_Maly.BackColor = System.Drawing.Color.Transparent
        Me.CB_Maly.Checked = True
        Me.CB_Maly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Maly.IS_NextFocus = True
        Me.CB_Maly.Location = New System.Drawing.Point(-10, 35)
        Me.CB_Maly.Name = "CB_Maly"
        Me.CB_Maly.Size = New System.Drawing.Size(181, 27)
        Me.CB_Maly.TabIndex = 2
        Me.CB_Maly.Text = "دریافت و پرداخت مالی"
        Me.CB_Maly.UseVisualStyleBackColor = False
        '
        'CB_Takhlie
        '
        Me.CB_Takhlie.BackColor = System.Drawing.Color.Transparent
        Me.CB_Takhlie.Checked = True
        Me.CB_Takhlie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Takhlie.IS_NextFocus = True
        Me.CB_Takhlie.Location = New System.Drawing.Point(177, 35)
        Me.CB_Takhlie.Name = "CB_Takhlie"
        Me.CB_Takhlie.Size = New System.Drawing.Size(179, 27)
        Me.CB_Takhlie.TabIndex = 1
        Me.CB_Takhlie.Text = "تخلیه صندوق"
        Me.CB_Takhlie.UseVisualStyleBackColor = False
        '
        'CB_Naghd
        '
        Me.CB_Naghd.BackColor = System.Drawing.Color.Transparent
        Me.CB_Naghd.Checked = True
        Me.CB_Naghd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Naghd.IS_NextFocus = True
        Me.CB_Naghd.Location = New System.Drawing.Point(362, 35)
        Me.CB_Naghd.Name = "CB_Naghd"
        Me.CB_Naghd.Size = New System.Drawing.Size(179, 27)
        Me.CB_Naghd.TabIndex = 0
        Me.CB_Naghd.Text = "کمکهای نقدی"
        Me.CB_Naghd.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHB_Other)
        Me.GroupBox4.Controls.Add(Me.CHB_Khadamat)
        Me.GroupBox4.Controls.Add(Me.CHB_Mostamar)
        Me.GroupBox4.Controls.Add(Me.CHB_Tahod)
        Me.GroupBox4.Controls.Add(Me.CHB_Taj)
        Me.GroupBox4.Controls.Add(Me.CHB_Zebh)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 348)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(551, 128)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "فقط بایگانی:"
        '
        'CHB_Other
        '
        Me.CHB_Other.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Other.Checked = True
        Me.CHB_Other.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Other.IS_NextFocus = True
        Me.CHB_Other.Location = New System.Drawing.Point(8, 72)
        Me.CHB_Other.Name = "CHB_Other"
        Me.CHB_Other.Size = New System.Drawing.Size(162, 31)
        Me.CHB_Other.TabIndex = 5
        Me.CHB_Other.Text = "کمکهای متفرقه"
        Me.CHB_Other.UseVisualStyleBackColor = False
        '
        'CHB_Khadamat
        '
        Me.CHB_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Khadamat.Checked = True
        Me.CHB_Khadamat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Khadamat.IS_NextFocus = True
        Me.CHB_Khadamat.Location = New System.Drawing.Point(194, 72)
        Me.CHB_Khadamat.Name = "CHB_Khadamat"
        Me.CHB_Khadamat.Size = New System.Drawing.Size(162, 31)
        Me.CHB_Khadamat.TabIndex = 4
        Me.CHB_Khadamat.Text = "خدمات"
        Me.CHB_Khadamat.UseVisualStyleBackColor = False
        '
        'CHB_Mostamar
        '
        Me.CHB_Mostamar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mostamar.Checked = True
        Me.CHB_Mostamar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Mostamar.IS_NextFocus = True
        Me.CHB_Mostamar.Location = New System.Drawing.Point(377, 72)
        Me.CHB_Mostamar.Name = "CHB_Mostamar"
        Me.CHB_Mostamar.Size = New System.Drawing.Size(162, 31)
        Me.CHB_Mostamar.TabIndex = 3
        Me.CHB_Mostamar.Text = "تعهدات مستمر"
        Me.CHB_Mostamar.UseVisualStyleBackColor = False
        '
        'CHB_Tahod
        '
        Me.CHB_Tahod.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahod.Checked = True
        Me.CHB_Tahod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Tahod.IS_NextFocus = True
        Me.CHB_Tahod.Location = New System.Drawing.Point(9, 35)
        Me.CHB_Tahod.Name = "CHB_Tahod"
        Me.CHB_Tahod.Size = New System.Drawing.Size(162, 31)
        Me.CHB_Tahod.TabIndex = 2
        Me.CHB_Tahod.Text = "تعهدات"
        Me.CHB_Tahod.UseVisualStyleBackColor = False
        '
        'CHB_Taj
        '
        Me.CHB_Taj.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Taj.Checked = True
        Me.CHB_Taj.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Taj.IS_NextFocus = True
        Me.CHB_Taj.Location = New System.Drawing.Point(194, 35)
        Me.CHB_Taj.Name = "CHB_Taj"
        Me.CHB_Taj.Size = New System.Drawing.Size(162, 31)
        Me.CHB_Taj.TabIndex = 1
        Me.CHB_Taj.Text = "تاج گل"
        Me.CHB_Taj.UseVisualStyleBackColor = False
        '
        'CHB_Zebh
        '
        Me.CHB_Zebh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Zebh.Checked = True
        Me.CHB_Zebh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Zebh.IS_NextFocus = True
        Me.CHB_Zebh.Location = New System.Drawing.Point(377, 35)
        Me.CHB_Zebh.Name = "CHB_Zebh"
        Me.CHB_Zebh.Size = New System.Drawing.Size(162, 31)
        Me.CHB_Zebh.TabIndex = 0
        Me.CHB_Zebh.Text = "ذبح قربانی"
        Me.CHB_Zebh.UseVisualStyleBackColor = False
        '
        'Frm_K_Sanad
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(568, 562)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_K_Sanad"
        Me.Text = "ارسال سند به حسابداری"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents lblTa_Radif As System.Windows.Forms.Label
    Friend WithEvents lblaz_Radif As System.Windows.Forms.Label
    Friend WithEvents CHB_Radif As ESH.Tools.Checkbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Date_Az_D1 As Z_Date
    Friend WithEvents lblta_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Ta_D1 As Z_Date
    Friend WithEvents lblaz_D1 As System.Windows.Forms.Label
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents Z_Hesab1 As Z_SH
    Friend WithEvents Z_Hesab2 As Z_SH
    Friend WithEvents CB_Naghd As ESH.Tools.Checkbox
    Friend WithEvents CB_Takhlie As ESH.Tools.Checkbox
    Friend WithEvents Cmd_BGN As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_Taj As ESH.Tools.Checkbox
    Friend WithEvents CHB_Zebh As ESH.Tools.Checkbox
    Friend WithEvents CHB_Khadamat As ESH.Tools.Checkbox
    Friend WithEvents CHB_Mostamar As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahod As ESH.Tools.Checkbox
    Friend WithEvents CHB_Other As ESH.Tools.Checkbox
    Friend WithEvents CB_Maly As ESH.Tools.Checkbox
    Friend WithEvents lblTa_GHabz As System.Windows.Forms.Label
    Friend WithEvents CHB_Ghabz As ESH.Tools.Checkbox
    Friend WithEvents lblaz_GHabz As System.Windows.Forms.Label
    Friend WithEvents txtGhabz2 As ESH.Tools.Textbox
    Friend WithEvents txtGhabz1 As ESH.Tools.Textbox
    Friend WithEvents txtCode2 As ESH.Tools.Textbox
    Friend WithEvents txtCode1 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Resid As System.Windows.Forms.Label
    Friend WithEvents CHB_Code As ESH.Tools.Checkbox
    Friend WithEvents lblAz_Resid As System.Windows.Forms.Label

End Class
