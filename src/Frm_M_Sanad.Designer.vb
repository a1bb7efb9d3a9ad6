<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Sanad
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
        Me.CHB_D1 = New ESH.Tools.Checkbox()
        Me.lblaz_D1 = New System.Windows.Forms.Label()
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date()
        Me.lblta_D1 = New System.Windows.Forms.Label()
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date()
        Me.CHB_Code = New ESH.Tools.Checkbox()
        Me.lblAz_Resid = New System.Windows.Forms.Label()
        Me.txtCode1 = New ESH.Tools.Textbox()
        Me.lblTa_Resid = New System.Windows.Forms.Label()
        Me.txtCode2 = New ESH.Tools.Textbox()
        Me.CHB_Radif = New ESH.Tools.Checkbox()
        Me.Z_Hesab1 = New Renbeno.Z_SH()
        Me.Z_Hesab2 = New Renbeno.Z_SH()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CHB_Naghd = New ESH.Tools.Checkbox()
        Me.CHB_Havale = New ESH.Tools.Checkbox()
        Me.CHB_Darman = New ESH.Tools.Checkbox()
        Me.CHB_Other = New ESH.Tools.Checkbox()
        Me.CHB_Vam = New ESH.Tools.Checkbox()
        Me.CHB_HG = New ESH.Tools.Checkbox()
        Me.DGV_Sanad = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Cmd_BGN = New System.Windows.Forms.Button()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_Sanad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CHB_D1
        '
        Me.CHB_D1.AutoSize = True
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(600, 18)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.TabIndex = 0
        Me.CHB_D1.Text = "تاریخ:"
        Me.CHB_D1.UseVisualStyleBackColor = True
        '
        'lblaz_D1
        '
        Me.lblaz_D1.AutoSize = True
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Location = New System.Drawing.Point(560, 20)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.TabIndex = 1
        Me.lblaz_D1.Text = "از:"
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(390, 16)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Az_D1.TabIndex = 2
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'lblta_D1
        '
        Me.lblta_D1.AutoSize = True
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Location = New System.Drawing.Point(350, 20)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.TabIndex = 3
        Me.lblta_D1.Text = "تا:"
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(180, 16)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Ta_D1.TabIndex = 4
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'CHB_Code
        '
        Me.CHB_Code.AutoSize = True
        Me.CHB_Code.IS_NextFocus = True
        Me.CHB_Code.Location = New System.Drawing.Point(600, 64)
        Me.CHB_Code.Name = "CHB_Code"
        Me.CHB_Code.TabIndex = 5
        Me.CHB_Code.Text = "رسید:"
        Me.CHB_Code.UseVisualStyleBackColor = True
        '
        'lblAz_Resid
        '
        Me.lblAz_Resid.AutoSize = True
        Me.lblAz_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Resid.Location = New System.Drawing.Point(560, 66)
        Me.lblAz_Resid.Name = "lblAz_Resid"
        Me.lblAz_Resid.TabIndex = 6
        Me.lblAz_Resid.Text = "از:"
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(460, 62)
        Me.txtCode1.MaxLength = 10
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(95, 36)
        Me.txtCode1.TabIndex = 7
        '
        'lblTa_Resid
        '
        Me.lblTa_Resid.AutoSize = True
        Me.lblTa_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Resid.Location = New System.Drawing.Point(420, 66)
        Me.lblTa_Resid.Name = "lblTa_Resid"
        Me.lblTa_Resid.TabIndex = 8
        Me.lblTa_Resid.Text = "تا:"
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(320, 62)
        Me.txtCode2.MaxLength = 10
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(95, 36)
        Me.txtCode2.TabIndex = 9
        '
        'CHB_Radif
        '
        Me.CHB_Radif.AutoSize = True
        Me.CHB_Radif.IS_NextFocus = True
        Me.CHB_Radif.Location = New System.Drawing.Point(600, 110)
        Me.CHB_Radif.Name = "CHB_Radif"
        Me.CHB_Radif.TabIndex = 10
        Me.CHB_Radif.Text = "سرفصل:"
        Me.CHB_Radif.UseVisualStyleBackColor = True
        '
        'Z_Hesab1
        '
        Me.Z_Hesab1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab1.Caption = "از:"
        Me.Z_Hesab1.Enabled = False
        Me.Z_Hesab1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab1.ID = "0"
        Me.Z_Hesab1.IS_NextFocus = True
        Me.Z_Hesab1.Kala_NoeCode = 0
        Me.Z_Hesab1.Location = New System.Drawing.Point(300, 106)
        Me.Z_Hesab1.Name = "Z_Hesab1"
        Me.Z_Hesab1.Name_Code = "Code_HS"
        Me.Z_Hesab1.Name_Name = "Name_HS"
        Me.Z_Hesab1.Name_Table = "S_Hesab"
        Me.Z_Hesab1.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab1.NoeCode = 0
        Me.Z_Hesab1.Size = New System.Drawing.Size(290, 36)
        Me.Z_Hesab1.SQL = Nothing
        Me.Z_Hesab1.TabIndex = 11
        '
        'Z_Hesab2
        '
        Me.Z_Hesab2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab2.Caption = "تا:"
        Me.Z_Hesab2.Enabled = False
        Me.Z_Hesab2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab2.ID = "0"
        Me.Z_Hesab2.IS_NextFocus = True
        Me.Z_Hesab2.Kala_NoeCode = 0
        Me.Z_Hesab2.Location = New System.Drawing.Point(10, 106)
        Me.Z_Hesab2.Name = "Z_Hesab2"
        Me.Z_Hesab2.Name_Code = "Code_HS"
        Me.Z_Hesab2.Name_Name = "Name_HS"
        Me.Z_Hesab2.Name_Table = "S_Hesab"
        Me.Z_Hesab2.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab2.NoeCode = 0
        Me.Z_Hesab2.Size = New System.Drawing.Size(285, 36)
        Me.Z_Hesab2.SQL = Nothing
        Me.Z_Hesab2.TabIndex = 12
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CHB_Naghd)
        Me.GroupBox2.Controls.Add(Me.CHB_Havale)
        Me.GroupBox2.Controls.Add(Me.CHB_Darman)
        Me.GroupBox2.Controls.Add(Me.CHB_Other)
        Me.GroupBox2.Controls.Add(Me.CHB_Vam)
        Me.GroupBox2.Controls.Add(Me.CHB_HG)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(700, 110)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "نوع اسناد"
        '
        'CHB_Naghd
        '
        Me.CHB_Naghd.AutoSize = True
        Me.CHB_Naghd.IS_NextFocus = True
        Me.CHB_Naghd.Location = New System.Drawing.Point(560, 28)
        Me.CHB_Naghd.Name = "CHB_Naghd"
        Me.CHB_Naghd.TabIndex = 0
        Me.CHB_Naghd.Text = "کمک نقدی"
        Me.CHB_Naghd.UseVisualStyleBackColor = True
        '
        'CHB_Havale
        '
        Me.CHB_Havale.AutoSize = True
        Me.CHB_Havale.IS_NextFocus = True
        Me.CHB_Havale.Location = New System.Drawing.Point(380, 28)
        Me.CHB_Havale.Name = "CHB_Havale"
        Me.CHB_Havale.TabIndex = 1
        Me.CHB_Havale.Text = "کمک غیر نقدی"
        Me.CHB_Havale.UseVisualStyleBackColor = True
        '
        'CHB_Darman
        '
        Me.CHB_Darman.AutoSize = True
        Me.CHB_Darman.IS_NextFocus = True
        Me.CHB_Darman.Location = New System.Drawing.Point(200, 28)
        Me.CHB_Darman.Name = "CHB_Darman"
        Me.CHB_Darman.TabIndex = 2
        Me.CHB_Darman.Text = "درمان"
        Me.CHB_Darman.UseVisualStyleBackColor = True
        '
        'CHB_Other
        '
        Me.CHB_Other.AutoSize = True
        Me.CHB_Other.IS_NextFocus = True
        Me.CHB_Other.Location = New System.Drawing.Point(560, 66)
        Me.CHB_Other.Name = "CHB_Other"
        Me.CHB_Other.TabIndex = 3
        Me.CHB_Other.Text = "سایر کمکها"
        Me.CHB_Other.UseVisualStyleBackColor = True
        '
        'CHB_Vam
        '
        Me.CHB_Vam.AutoSize = True
        Me.CHB_Vam.IS_NextFocus = True
        Me.CHB_Vam.Location = New System.Drawing.Point(380, 66)
        Me.CHB_Vam.Name = "CHB_Vam"
        Me.CHB_Vam.TabIndex = 4
        Me.CHB_Vam.Text = "وام قرض الحسنه"
        Me.CHB_Vam.UseVisualStyleBackColor = True
        '
        'CHB_HG
        '
        Me.CHB_HG.AutoSize = True
        Me.CHB_HG.IS_NextFocus = True
        Me.CHB_HG.Location = New System.Drawing.Point(200, 66)
        Me.CHB_HG.Name = "CHB_HG"
        Me.CHB_HG.TabIndex = 5
        Me.CHB_HG.Text = "مستمری"
        Me.CHB_HG.UseVisualStyleBackColor = True
        '
        'DGV_Sanad
        '
        Me.DGV_Sanad.AllowUserToAddRows = False
        Me.DGV_Sanad.AllowUserToDeleteRows = False
        Me.DGV_Sanad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Sanad.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Sanad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Sanad.Location = New System.Drawing.Point(10, 270)
        Me.DGV_Sanad.MultiSelect = False
        Me.DGV_Sanad.Name = "DGV_Sanad"
        Me.DGV_Sanad.ReadOnly = True
        Me.DGV_Sanad.RowHeadersWidth = 30
        Me.DGV_Sanad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Sanad.Size = New System.Drawing.Size(700, 190)
        Me.DGV_Sanad.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.Cmd_BGN)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 475)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(700, 68)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 0
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Cmd_BGN
        '
        Me.Cmd_BGN.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_BGN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_BGN.Location = New System.Drawing.Point(420, 24)
        Me.Cmd_BGN.Name = "Cmd_BGN"
        Me.Cmd_BGN.Size = New System.Drawing.Size(160, 35)
        Me.Cmd_BGN.TabIndex = 1
        Me.Cmd_BGN.Text = "بایگانی اطلاعات"
        Me.Cmd_BGN.UseVisualStyleBackColor = False
        '
        'CmdReport
        '
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(593, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport.TabIndex = 2
        Me.CmdReport.Text = "صدور"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_M_Sanad
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(720, 560)
        Me.Controls.Add(Me.CHB_D1)
        Me.Controls.Add(Me.lblaz_D1)
        Me.Controls.Add(Me.Z_Date_Az_D1)
        Me.Controls.Add(Me.lblta_D1)
        Me.Controls.Add(Me.Z_Date_Ta_D1)
        Me.Controls.Add(Me.CHB_Code)
        Me.Controls.Add(Me.lblAz_Resid)
        Me.Controls.Add(Me.txtCode1)
        Me.Controls.Add(Me.lblTa_Resid)
        Me.Controls.Add(Me.txtCode2)
        Me.Controls.Add(Me.CHB_Radif)
        Me.Controls.Add(Me.Z_Hesab1)
        Me.Controls.Add(Me.Z_Hesab2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DGV_Sanad)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Sanad"
        Me.Text = "صدور اسناد به حسابداری"
        CType(Me.DGV_Sanad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Az_D1 As Renbeno.Z_Date
    Friend WithEvents lblta_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Ta_D1 As Renbeno.Z_Date
    Friend WithEvents CHB_Code As ESH.Tools.Checkbox
    Friend WithEvents lblAz_Resid As System.Windows.Forms.Label
    Friend WithEvents txtCode1 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Resid As System.Windows.Forms.Label
    Friend WithEvents txtCode2 As ESH.Tools.Textbox
    Friend WithEvents CHB_Radif As ESH.Tools.Checkbox
    Friend WithEvents Z_Hesab1 As Renbeno.Z_SH
    Friend WithEvents Z_Hesab2 As Renbeno.Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_Naghd As ESH.Tools.Checkbox
    Friend WithEvents CHB_Havale As ESH.Tools.Checkbox
    Friend WithEvents CHB_Darman As ESH.Tools.Checkbox
    Friend WithEvents CHB_Other As ESH.Tools.Checkbox
    Friend WithEvents CHB_Vam As ESH.Tools.Checkbox
    Friend WithEvents CHB_HG As ESH.Tools.Checkbox
    Friend WithEvents DGV_Sanad As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Cmd_BGN As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
