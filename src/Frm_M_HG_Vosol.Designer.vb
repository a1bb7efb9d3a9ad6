<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_HG_Vosol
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
        Me.CHB_Code = New ESH.Tools.Checkbox()
        Me.lblAz_Resid = New System.Windows.Forms.Label()
        Me.txtCode1 = New ESH.Tools.Textbox()
        Me.lblTa_Resid = New System.Windows.Forms.Label()
        Me.txtCode2 = New ESH.Tools.Textbox()
        Me.CHB_D1 = New ESH.Tools.Checkbox()
        Me.lblaz_D1 = New System.Windows.Forms.Label()
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date()
        Me.lblta_D1 = New System.Windows.Forms.Label()
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CMB_BGN = New ESH.Tools.ComboBox()
        Me.Cmd_Filter = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFilter = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CHB_Code
        '
        Me.CHB_Code.AutoSize = True
        Me.CHB_Code.IS_NextFocus = True
        Me.CHB_Code.Location = New System.Drawing.Point(470, 18)
        Me.CHB_Code.Name = "CHB_Code"
        Me.CHB_Code.TabIndex = 0
        Me.CHB_Code.Text = "شماره فیش:"
        Me.CHB_Code.UseVisualStyleBackColor = True
        '
        'lblAz_Resid
        '
        Me.lblAz_Resid.AutoSize = True
        Me.lblAz_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Resid.Location = New System.Drawing.Point(430, 20)
        Me.lblAz_Resid.Name = "lblAz_Resid"
        Me.lblAz_Resid.TabIndex = 1
        Me.lblAz_Resid.Text = "از:"
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_No_Clear = False
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(330, 16)
        Me.txtCode1.MaxLength = 10
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(95, 36)
        Me.txtCode1.TabIndex = 2
        '
        'lblTa_Resid
        '
        Me.lblTa_Resid.AutoSize = True
        Me.lblTa_Resid.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Resid.Location = New System.Drawing.Point(290, 20)
        Me.lblTa_Resid.Name = "lblTa_Resid"
        Me.lblTa_Resid.TabIndex = 3
        Me.lblTa_Resid.Text = "تا:"
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_No_Clear = False
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(190, 16)
        Me.txtCode2.MaxLength = 10
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(95, 36)
        Me.txtCode2.TabIndex = 4
        '
        'CHB_D1
        '
        Me.CHB_D1.AutoSize = True
        Me.CHB_D1.IS_NextFocus = True
        Me.CHB_D1.Location = New System.Drawing.Point(470, 64)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.TabIndex = 5
        Me.CHB_D1.Text = "تاریخ فیش:"
        Me.CHB_D1.UseVisualStyleBackColor = True
        '
        'lblaz_D1
        '
        Me.lblaz_D1.AutoSize = True
        Me.lblaz_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D1.Location = New System.Drawing.Point(430, 66)
        Me.lblaz_D1.Name = "lblaz_D1"
        Me.lblaz_D1.TabIndex = 6
        Me.lblaz_D1.Text = "از:"
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Enabled = False
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(260, 62)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Az_D1.TabIndex = 7
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = True
        '
        'lblta_D1
        '
        Me.lblta_D1.AutoSize = True
        Me.lblta_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblta_D1.Location = New System.Drawing.Point(225, 66)
        Me.lblta_D1.Name = "lblta_D1"
        Me.lblta_D1.TabIndex = 8
        Me.lblta_D1.Text = "تا:"
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Enabled = False
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(55, 62)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Ta_D1.TabIndex = 9
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(495, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "وضعیت فیش:"
        '
        'CMB_BGN
        '
        Me.CMB_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BGN.FormattingEnabled = True
        Me.CMB_BGN.IS_NextFocus = True
        Me.CMB_BGN.Items.AddRange(New Object() {"صادر شده", "بلوکه شده", "پرداخت شده", "همه فیشها"})
        Me.CMB_BGN.Location = New System.Drawing.Point(290, 110)
        Me.CMB_BGN.Name = "CMB_BGN"
        Me.CMB_BGN.Size = New System.Drawing.Size(200, 37)
        Me.CMB_BGN.TabIndex = 11
        Me.CMB_BGN.Value = -1
        '
        'Cmd_Filter
        '
        Me.Cmd_Filter.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Filter.Location = New System.Drawing.Point(450, 160)
        Me.Cmd_Filter.Name = "Cmd_Filter"
        Me.Cmd_Filter.Size = New System.Drawing.Size(140, 35)
        Me.Cmd_Filter.TabIndex = 12
        Me.Cmd_Filter.Text = "فیلتر مددجویان"
        Me.Cmd_Filter.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(330, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "تعداد خانوار:"
        '
        'txtFilter
        '
        Me.txtFilter.Enabled = False
        Me.txtFilter.IS_NextFocus = True
        Me.txtFilter.IS_No_Clear = False
        Me.txtFilter.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtFilter.IS_Validate = False
        Me.txtFilter.Location = New System.Drawing.Point(230, 160)
        Me.txtFilter.MaxLength = 10
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(95, 36)
        Me.txtFilter.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 68)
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
        'CmdReport
        '
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(463, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(130, 35)
        Me.CmdReport.TabIndex = 1
        Me.CmdReport.Text = "نمایش فیشها"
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
        'Frm_M_HG_Vosol
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(620, 330)
        Me.Controls.Add(Me.CHB_Code)
        Me.Controls.Add(Me.lblAz_Resid)
        Me.Controls.Add(Me.txtCode1)
        Me.Controls.Add(Me.lblTa_Resid)
        Me.Controls.Add(Me.txtCode2)
        Me.Controls.Add(Me.CHB_D1)
        Me.Controls.Add(Me.lblaz_D1)
        Me.Controls.Add(Me.Z_Date_Az_D1)
        Me.Controls.Add(Me.lblta_D1)
        Me.Controls.Add(Me.Z_Date_Ta_D1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CMB_BGN)
        Me.Controls.Add(Me.Cmd_Filter)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_HG_Vosol"
        Me.Text = "عملیات فیش مستمری مددجویان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CHB_Code As ESH.Tools.Checkbox
    Friend WithEvents lblAz_Resid As System.Windows.Forms.Label
    Friend WithEvents txtCode1 As ESH.Tools.Textbox
    Friend WithEvents lblTa_Resid As System.Windows.Forms.Label
    Friend WithEvents txtCode2 As ESH.Tools.Textbox
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Az_D1 As Renbeno.Z_Date
    Friend WithEvents lblta_D1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Ta_D1 As Renbeno.Z_Date
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CMB_BGN As ESH.Tools.ComboBox
    Friend WithEvents Cmd_Filter As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFilter As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
