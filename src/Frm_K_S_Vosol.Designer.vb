<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_S_Vosol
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
        Me.CHB_Radif = New ESH.Tools.Checkbox()
        Me.lblaz_Radif = New System.Windows.Forms.Label()
        Me.txtRadif1 = New ESH.Tools.Textbox()
        Me.lblTa_Radif = New System.Windows.Forms.Label()
        Me.txtRadif2 = New ESH.Tools.Textbox()
        Me.CHB_D1 = New ESH.Tools.Checkbox()
        Me.lblaz_D1 = New System.Windows.Forms.Label()
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date()
        Me.lblta_D1 = New System.Windows.Forms.Label()
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3.SuspendLayout()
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
        'CHB_Radif
        '
        Me.CHB_Radif.AutoSize = True
        Me.CHB_Radif.IS_NextFocus = True
        Me.CHB_Radif.Location = New System.Drawing.Point(400, 28)
        Me.CHB_Radif.Name = "CHB_Radif"
        Me.CHB_Radif.Size = New System.Drawing.Size(110, 33)
        Me.CHB_Radif.TabIndex = 0
        Me.CHB_Radif.Text = "کد قبض:"
        Me.CHB_Radif.UseVisualStyleBackColor = True
        '
        'lblaz_Radif
        '
        Me.lblaz_Radif.AutoSize = True
        Me.lblaz_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Radif.Location = New System.Drawing.Point(370, 32)
        Me.lblaz_Radif.Name = "lblaz_Radif"
        Me.lblaz_Radif.Size = New System.Drawing.Size(22, 29)
        Me.lblaz_Radif.TabIndex = 1
        Me.lblaz_Radif.Text = "از"
        '
        'txtRadif1
        '
        Me.txtRadif1.Enabled = False
        Me.txtRadif1.IS_NextFocus = True
        Me.txtRadif1.IS_No_Clear = False
        Me.txtRadif1.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtRadif1.IS_Validate = False
        Me.txtRadif1.Location = New System.Drawing.Point(240, 28)
        Me.txtRadif1.MaxLength = 12
        Me.txtRadif1.Name = "txtRadif1"
        Me.txtRadif1.Size = New System.Drawing.Size(124, 36)
        Me.txtRadif1.TabIndex = 2
        '
        'lblTa_Radif
        '
        Me.lblTa_Radif.AutoSize = True
        Me.lblTa_Radif.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Radif.Location = New System.Drawing.Point(210, 32)
        Me.lblTa_Radif.Name = "lblTa_Radif"
        Me.lblTa_Radif.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Radif.TabIndex = 3
        Me.lblTa_Radif.Text = "تا"
        '
        'txtRadif2
        '
        Me.txtRadif2.Enabled = False
        Me.txtRadif2.IS_NextFocus = True
        Me.txtRadif2.IS_No_Clear = False
        Me.txtRadif2.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtRadif2.IS_Validate = False
        Me.txtRadif2.Location = New System.Drawing.Point(80, 28)
        Me.txtRadif2.MaxLength = 12
        Me.txtRadif2.Name = "txtRadif2"
        Me.txtRadif2.Size = New System.Drawing.Size(124, 36)
        Me.txtRadif2.TabIndex = 4
        '
        'CHB_D1
        '
        Me.CHB_D1.AutoSize = True
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(400, 74)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.Size = New System.Drawing.Size(110, 33)
        Me.CHB_D1.TabIndex = 5
        Me.CHB_D1.Text = "تاریخ صدور:"
        Me.CHB_D1.UseVisualStyleBackColor = True
        '
        'lblaz_D1
        '
        Me.lblaz_D1.AutoSize = True
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Location = New System.Drawing.Point(370, 78)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.Size = New System.Drawing.Size(22, 29)
        Me.lblaz_D1.TabIndex = 6
        Me.lblaz_D1.Text = "از"
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(200, 74)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(164, 36)
        Me.Z_Date_Az_D1.TabIndex = 7
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'lblta_D1
        '
        Me.lblta_D1.AutoSize = True
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Location = New System.Drawing.Point(172, 78)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.Size = New System.Drawing.Size(22, 29)
        Me.lblta_D1.TabIndex = 8
        Me.lblta_D1.Text = "تا"
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(7, 74)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(164, 36)
        Me.Z_Date_Ta_D1.TabIndex = 9
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.AutoSize = True
        Me.CHB_Tahsildar.IS_NextFocus = True
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(400, 120)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(110, 33)
        Me.CHB_Tahsildar.TabIndex = 10
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = True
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
        Me.Z_Tahsildar.Location = New System.Drawing.Point(7, 118)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(385, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CHB_Radif)
        Me.GroupBox3.Controls.Add(Me.lblaz_Radif)
        Me.GroupBox3.Controls.Add(Me.txtRadif1)
        Me.GroupBox3.Controls.Add(Me.lblTa_Radif)
        Me.GroupBox3.Controls.Add(Me.txtRadif2)
        Me.GroupBox3.Controls.Add(Me.CHB_D1)
        Me.GroupBox3.Controls.Add(Me.lblaz_D1)
        Me.GroupBox3.Controls.Add(Me.Z_Date_Az_D1)
        Me.GroupBox3.Controls.Add(Me.lblta_D1)
        Me.GroupBox3.Controls.Add(Me.Z_Date_Ta_D1)
        Me.GroupBox3.Controls.Add(Me.CHB_Tahsildar)
        Me.GroupBox3.Controls.Add(Me.Z_Tahsildar)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(526, 170)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'CmdReport
        '
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(405, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(112, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "مشاهده"
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 188)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(526, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Frm_K_S_Vosol
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(545, 266)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_S_Vosol"
        Me.Text = "وصول قبوض تخلیه صندوق"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents CHB_Radif As ESH.Tools.Checkbox
    Friend WithEvents lblaz_Radif As System.Windows.Forms.Label
    Friend WithEvents txtRadif1 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Radif As System.Windows.Forms.Label
    Friend WithEvents txtRadif2 As ESH.Tools.Textbox
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Az_D1 As Renbeno.Z_Date
    Friend WithEvents lblta_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Ta_D1 As Renbeno.Z_Date
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
