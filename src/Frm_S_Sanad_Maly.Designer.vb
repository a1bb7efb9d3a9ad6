<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_S_Sanad_Maly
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
        Me.Z_Date_Az_D1 = New Renbeno.Z_Date()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Z_Date_Ta_D1 = New Renbeno.Z_Date()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.DGV_Maly = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSanad = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_Maly, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CHB_D1.Location = New System.Drawing.Point(780, 22)
        Me.CHB_D1.Name = "CHB_D1"
        Me.CHB_D1.TabIndex = 0
        Me.CHB_D1.Text = "از تاریخ:"
        Me.CHB_D1.UseVisualStyleBackColor = True
        '
        'Z_Date_Az_D1
        '
        Me.Z_Date_Az_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Az_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Az_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Az_D1.IS_NextFocus = True
        Me.Z_Date_Az_D1.Location = New System.Drawing.Point(600, 20)
        Me.Z_Date_Az_D1.Name = "Z_Date_Az_D1"
        Me.Z_Date_Az_D1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Az_D1.TabIndex = 1
        Me.Z_Date_Az_D1.Z_IS_No_Roz = False
        Me.Z_Date_Az_D1.z_IS_No_Sale = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(520, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "تا تاریخ:"
        '
        'Z_Date_Ta_D1
        '
        Me.Z_Date_Ta_D1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Ta_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Ta_D1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Ta_D1.IS_NextFocus = True
        Me.Z_Date_Ta_D1.Location = New System.Drawing.Point(340, 20)
        Me.Z_Date_Ta_D1.Name = "Z_Date_Ta_D1"
        Me.Z_Date_Ta_D1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Ta_D1.TabIndex = 3
        Me.Z_Date_Ta_D1.Z_IS_No_Roz = False
        Me.Z_Date_Ta_D1.z_IS_No_Sale = False
        '
        'CmdReport
        '
        Me.CmdReport.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(200, 20)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(120, 35)
        Me.CmdReport.TabIndex = 4
        Me.CmdReport.Text = "نمایش"
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'DGV_Maly
        '
        Me.DGV_Maly.AllowUserToAddRows = False
        Me.DGV_Maly.AllowUserToDeleteRows = False
        Me.DGV_Maly.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Maly.Location = New System.Drawing.Point(12, 66)
        Me.DGV_Maly.Name = "DGV_Maly"
        Me.DGV_Maly.ReadOnly = True
        Me.DGV_Maly.RowHeadersVisible = False
        Me.DGV_Maly.Size = New System.Drawing.Size(876, 380)
        Me.DGV_Maly.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.CmdSanad)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 480)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(876, 68)
        Me.GroupBox1.TabIndex = 6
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
        'CmdSanad
        '
        Me.CmdSanad.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSanad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSanad.Location = New System.Drawing.Point(600, 24)
        Me.CmdSanad.Name = "CmdSanad"
        Me.CmdSanad.Size = New System.Drawing.Size(130, 35)
        Me.CmdSanad.TabIndex = 1
        Me.CmdSanad.Text = "پیش نمایش سند"
        Me.CmdSanad.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(740, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(130, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ارسال به حسابداری"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Frm_S_Sanad_Maly
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DGV_Maly)
        Me.Controls.Add(Me.CmdReport)
        Me.Controls.Add(Me.Z_Date_Ta_D1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Z_Date_Az_D1)
        Me.Controls.Add(Me.CHB_D1)
        Me.Name = "Frm_S_Sanad_Maly"
        Me.Text = "ارسال اسناد مالی به حسابداری"
        CType(Me.DGV_Maly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents Z_Date_Az_D1 As Renbeno.Z_Date
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Ta_D1 As Renbeno.Z_Date
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents DGV_Maly As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSanad As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
End Class
