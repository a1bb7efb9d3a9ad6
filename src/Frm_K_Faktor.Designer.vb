<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Faktor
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCount = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Price = New ESH.Tools.Z_Price()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2.SuspendLayout()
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
        'CHB_D1
        '
        Me.CHB_D1.AutoSize = True
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(400, 28)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.Size = New System.Drawing.Size(110, 33)
        Me.CHB_D1.TabIndex = 0
        Me.CHB_D1.Text = "تاریخ:"
        Me.CHB_D1.UseVisualStyleBackColor = True
        '
        'lblaz_D1
        '
        Me.lblaz_D1.AutoSize = True
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Location = New System.Drawing.Point(370, 32)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.Size = New System.Drawing.Size(22, 29)
        Me.lblaz_D1.TabIndex = 1
        Me.lblaz_D1.Text = "از"
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(200, 28)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(164, 36)
        Me.Z_Date_Az_D1.TabIndex = 2
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'lblta_D1
        '
        Me.lblta_D1.AutoSize = True
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Location = New System.Drawing.Point(172, 32)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.Size = New System.Drawing.Size(22, 29)
        Me.lblta_D1.TabIndex = 3
        Me.lblta_D1.Text = "تا"
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(7, 28)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(164, 36)
        Me.Z_Date_Ta_D1.TabIndex = 4
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'CHB_Code
        '
        Me.CHB_Code.AutoSize = True
        Me.CHB_Code.IS_NextFocus = True
        Me.CHB_Code.Location = New System.Drawing.Point(400, 74)
        Me.CHB_Code.Name = "CHB_Code"
        Me.CHB_Code.Size = New System.Drawing.Size(110, 33)
        Me.CHB_Code.TabIndex = 5
        Me.CHB_Code.Text = "شماره حواله:"
        Me.CHB_Code.UseVisualStyleBackColor = True
        '
        'lblAz_Resid
        '
        Me.lblAz_Resid.AutoSize = True
        Me.lblAz_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Resid.Location = New System.Drawing.Point(370, 78)
        Me.lblAz_Resid.Name = "lblAz_Resid"
        Me.lblAz_Resid.Size = New System.Drawing.Size(22, 29)
        Me.lblAz_Resid.TabIndex = 6
        Me.lblAz_Resid.Text = "از"
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode1.IS_Validate = False
        Me.txtCode1.Location = New System.Drawing.Point(200, 74)
        Me.txtCode1.MaxLength = 12
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(164, 36)
        Me.txtCode1.TabIndex = 7
        '
        'lblTa_Resid
        '
        Me.lblTa_Resid.AutoSize = True
        Me.lblTa_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Resid.Location = New System.Drawing.Point(172, 78)
        Me.lblTa_Resid.Name = "lblTa_Resid"
        Me.lblTa_Resid.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_Resid.TabIndex = 8
        Me.lblTa_Resid.Text = "تا"
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode2.IS_Validate = False
        Me.txtCode2.Location = New System.Drawing.Point(7, 74)
        Me.txtCode2.MaxLength = 12
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(164, 36)
        Me.txtCode2.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CHB_D1)
        Me.GroupBox2.Controls.Add(Me.lblaz_D1)
        Me.GroupBox2.Controls.Add(Me.Z_Date_Az_D1)
        Me.GroupBox2.Controls.Add(Me.lblta_D1)
        Me.GroupBox2.Controls.Add(Me.Z_Date_Ta_D1)
        Me.GroupBox2.Controls.Add(Me.CHB_Code)
        Me.GroupBox2.Controls.Add(Me.lblAz_Resid)
        Me.GroupBox2.Controls.Add(Me.txtCode1)
        Me.GroupBox2.Controls.Add(Me.lblTa_Resid)
        Me.GroupBox2.Controls.Add(Me.txtCode2)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(526, 124)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(400, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "تعداد حواله:"
        '
        'txtCount
        '
        Me.txtCount.Enabled = False
        Me.txtCount.IS_NextFocus = True
        Me.txtCount.IS_No_Clear = False
        Me.txtCount.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCount.IS_Validate = False
        Me.txtCount.Location = New System.Drawing.Point(270, 28)
        Me.txtCount.MaxLength = 9
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Size = New System.Drawing.Size(124, 36)
        Me.txtCount.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(400, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "جمع مبلغ:"
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Enabled = False
        Me.Z_Price.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(210, 74)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(184, 36)
        Me.Z_Price.TabIndex = 3
        Me.Z_Price.text = "0"
        Me.Z_Price.z_Price = 0R
        Me.Z_Price.z_RedOnly = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(165, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ریال"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtCount)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Z_Price)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 140)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(526, 124)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "حواله های صادر نشده"
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(370, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(147, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "صدور حواله ها"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'CmdReport
        '
        Me.CmdReport.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(252, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(112, 35)
        Me.CmdReport.TabIndex = 1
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
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 270)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(526, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Frm_K_Faktor
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(545, 348)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Faktor"
        Me.Text = "صدور حواله ها به انبار"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCount As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
