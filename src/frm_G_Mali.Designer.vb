<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_G_Mali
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
        Me.CHB_Date = New ESH.Tools.Checkbox()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.CHB_Hesab = New ESH.Tools.Checkbox()
        Me.txt_Hesab = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CHB_Shobe = New ESH.Tools.Checkbox()
        Me.Z_Shobe = New Renbeno.Z_SH()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdReport_Taraz = New System.Windows.Forms.Button()
        Me.CmdReport_Naghd = New System.Windows.Forms.Button()
        Me.CmdReport_Faktor = New System.Windows.Forms.Button()
        Me.CmdReport_Error = New System.Windows.Forms.Button()
        Me.CmdReport_Khazane = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CHB_Date
        '
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.Location = New System.Drawing.Point(730, 19)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Date.TabIndex = 0
        Me.CHB_Date.Text = "تاریخ:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(690, 21)
        Me.lblAz1.Name = "lblAz1"
        Me.lblAz1.Size = New System.Drawing.Size(30, 27)
        Me.lblAz1.TabIndex = 1
        Me.lblAz1.Text = "از"
        Me.lblAz1.AutoSize = False
        '
        'Z_Date1
        '
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.Location = New System.Drawing.Point(480, 15)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(200, 36)
        Me.Z_Date1.TabIndex = 2
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'lblTa1
        '
        Me.lblTa1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa1.Enabled = False
        Me.lblTa1.Location = New System.Drawing.Point(440, 21)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.Size = New System.Drawing.Size(30, 27)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
        Me.lblTa1.AutoSize = False
        '
        'Z_Date2
        '
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.Location = New System.Drawing.Point(15, 15)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(415, 36)
        Me.Z_Date2.TabIndex = 4
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'CHB_Hesab
        '
        Me.CHB_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hesab.Location = New System.Drawing.Point(730, 64)
        Me.CHB_Hesab.Name = "CHB_Hesab"
        Me.CHB_Hesab.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Hesab.TabIndex = 5
        Me.CHB_Hesab.Text = "کد حساب:"
        Me.CHB_Hesab.UseVisualStyleBackColor = False
        '
        'txt_Hesab
        '
        Me.txt_Hesab.Enabled = False
        Me.txt_Hesab.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Hesab.MaxLength = 100
        Me.txt_Hesab.Location = New System.Drawing.Point(15, 60)
        Me.txt_Hesab.Name = "txt_Hesab"
        Me.txt_Hesab.Size = New System.Drawing.Size(705, 36)
        Me.txt_Hesab.TabIndex = 6
        '
        'CHB_Matn
        '
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.Location = New System.Drawing.Point(730, 109)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Matn.TabIndex = 7
        Me.CHB_Matn.Text = "شرح:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Matn.MaxLength = 100
        Me.txt_Matn.Location = New System.Drawing.Point(15, 105)
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(705, 36)
        Me.txt_Matn.TabIndex = 8
        '
        'CHB_Shobe
        '
        Me.CHB_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe.Location = New System.Drawing.Point(730, 154)
        Me.CHB_Shobe.Name = "CHB_Shobe"
        Me.CHB_Shobe.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Shobe.TabIndex = 9
        Me.CHB_Shobe.Text = "شعبه:"
        Me.CHB_Shobe.UseVisualStyleBackColor = False
        '
        'Z_Shobe
        '
        Me.Z_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Shobe.Caption = ""
        Me.Z_Shobe.Enabled = False
        Me.Z_Shobe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Shobe.ID = "0"
        Me.Z_Shobe.Location = New System.Drawing.Point(15, 150)
        Me.Z_Shobe.Name = "Z_Shobe"
        Me.Z_Shobe.Name_Code = "Code_Shobe"
        Me.Z_Shobe.Name_Name = "Name_Shobe"
        Me.Z_Shobe.Name_Table = "S_Shobe"
        Me.Z_Shobe.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe
        Me.Z_Shobe.Size = New System.Drawing.Size(705, 36)
        Me.Z_Shobe.SQL = Nothing
        Me.Z_Shobe.TabIndex = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.CmdReport_Taraz)
        Me.GroupBox1.Controls.Add(Me.CmdReport_Naghd)
        Me.GroupBox1.Controls.Add(Me.CmdReport_Faktor)
        Me.GroupBox1.Controls.Add(Me.CmdReport_Error)
        Me.GroupBox1.Controls.Add(Me.CmdReport_Khazane)
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(860, 68)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'CmdReport
        '
        Me.CmdReport.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(753, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport.TabIndex = 12
        Me.CmdReport.Text = "گردش حسابها"
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdReport_Taraz
        '
        Me.CmdReport_Taraz.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Taraz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Taraz.Location = New System.Drawing.Point(647, 24)
        Me.CmdReport_Taraz.Name = "CmdReport_Taraz"
        Me.CmdReport_Taraz.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport_Taraz.TabIndex = 13
        Me.CmdReport_Taraz.Text = "تراز آزمایشی"
        Me.CmdReport_Taraz.UseVisualStyleBackColor = False
        '
        'CmdReport_Naghd
        '
        Me.CmdReport_Naghd.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Naghd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Naghd.Location = New System.Drawing.Point(541, 24)
        Me.CmdReport_Naghd.Name = "CmdReport_Naghd"
        Me.CmdReport_Naghd.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport_Naghd.TabIndex = 14
        Me.CmdReport_Naghd.Text = "اسناد کمکها"
        Me.CmdReport_Naghd.UseVisualStyleBackColor = False
        '
        'CmdReport_Faktor
        '
        Me.CmdReport_Faktor.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Faktor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Faktor.Location = New System.Drawing.Point(435, 24)
        Me.CmdReport_Faktor.Name = "CmdReport_Faktor"
        Me.CmdReport_Faktor.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport_Faktor.TabIndex = 15
        Me.CmdReport_Faktor.Text = "اسناد کالا"
        Me.CmdReport_Faktor.UseVisualStyleBackColor = False
        '
        'CmdReport_Error
        '
        Me.CmdReport_Error.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Error.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Error.Location = New System.Drawing.Point(329, 24)
        Me.CmdReport_Error.Name = "CmdReport_Error"
        Me.CmdReport_Error.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport_Error.TabIndex = 16
        Me.CmdReport_Error.Text = "خطای سرفصل"
        Me.CmdReport_Error.UseVisualStyleBackColor = False
        '
        'CmdReport_Khazane
        '
        Me.CmdReport_Khazane.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Khazane.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Khazane.Location = New System.Drawing.Point(223, 24)
        Me.CmdReport_Khazane.Name = "CmdReport_Khazane"
        Me.CmdReport_Khazane.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport_Khazane.TabIndex = 17
        Me.CmdReport_Khazane.Text = "خطای خزانه"
        Me.CmdReport_Khazane.UseVisualStyleBackColor = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.Location = New System.Drawing.Point(117, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(100, 35)
        Me.Cmd_Chart.TabIndex = 18
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(90, 35)
        Me.CmdExit.TabIndex = 19
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'frm_G_Mali
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(880, 280)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.lblAz1)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.CHB_Hesab)
        Me.Controls.Add(Me.txt_Hesab)
        Me.Controls.Add(Me.CHB_Matn)
        Me.Controls.Add(Me.txt_Matn)
        Me.Controls.Add(Me.CHB_Shobe)
        Me.Controls.Add(Me.Z_Shobe)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_G_Mali"
        Me.Text = "گزارش مالی"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents CHB_Hesab As ESH.Tools.Checkbox
    Friend WithEvents txt_Hesab As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Shobe As ESH.Tools.Checkbox
    Friend WithEvents Z_Shobe As Renbeno.Z_SH
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Taraz As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Naghd As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Faktor As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Error As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Khazane As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
End Class
