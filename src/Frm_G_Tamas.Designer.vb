<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_Tamas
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
        Me.CHB_Name = New ESH.Tools.Checkbox()
        Me.txt_Name = New ESH.Tools.Textbox()
        Me.CHB_Tel = New ESH.Tools.Checkbox()
        Me.txt_Tel = New ESH.Tools.Textbox()
        Me.CHB_Matn = New ESH.Tools.Checkbox()
        Me.txt_Matn = New ESH.Tools.Textbox()
        Me.CHB_Shobe = New ESH.Tools.Checkbox()
        Me.Z_Shobe = New Renbeno.Z_SH()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdReport_Erja = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CHB_Date
        '
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.Location = New System.Drawing.Point(510, 19)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Date.TabIndex = 0
        Me.CHB_Date.Text = "تاریخ تماس:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(470, 21)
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
        Me.Z_Date1.Location = New System.Drawing.Point(260, 15)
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
        Me.lblTa1.Location = New System.Drawing.Point(220, 21)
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
        Me.Z_Date2.Size = New System.Drawing.Size(195, 36)
        Me.Z_Date2.TabIndex = 4
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'CHB_Name
        '
        Me.CHB_Name.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Name.Location = New System.Drawing.Point(510, 64)
        Me.CHB_Name.Name = "CHB_Name"
        Me.CHB_Name.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Name.TabIndex = 5
        Me.CHB_Name.Text = "مخاطب:"
        Me.CHB_Name.UseVisualStyleBackColor = False
        '
        'txt_Name
        '
        Me.txt_Name.Enabled = False
        Me.txt_Name.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Name.MaxLength = 100
        Me.txt_Name.Location = New System.Drawing.Point(15, 60)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(485, 36)
        Me.txt_Name.TabIndex = 6
        '
        'CHB_Tel
        '
        Me.CHB_Tel.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tel.Location = New System.Drawing.Point(510, 109)
        Me.CHB_Tel.Name = "CHB_Tel"
        Me.CHB_Tel.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Tel.TabIndex = 7
        Me.CHB_Tel.Text = "تلفن:"
        Me.CHB_Tel.UseVisualStyleBackColor = False
        '
        'txt_Tel
        '
        Me.txt_Tel.Enabled = False
        Me.txt_Tel.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Tel.MaxLength = 100
        Me.txt_Tel.Location = New System.Drawing.Point(15, 105)
        Me.txt_Tel.Name = "txt_Tel"
        Me.txt_Tel.Size = New System.Drawing.Size(485, 36)
        Me.txt_Tel.TabIndex = 8
        '
        'CHB_Matn
        '
        Me.CHB_Matn.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Matn.Location = New System.Drawing.Point(510, 154)
        Me.CHB_Matn.Name = "CHB_Matn"
        Me.CHB_Matn.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Matn.TabIndex = 9
        Me.CHB_Matn.Text = "توضیحات:"
        Me.CHB_Matn.UseVisualStyleBackColor = False
        '
        'txt_Matn
        '
        Me.txt_Matn.Enabled = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txt_Matn.MaxLength = 100
        Me.txt_Matn.Location = New System.Drawing.Point(15, 150)
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.Size = New System.Drawing.Size(485, 36)
        Me.txt_Matn.TabIndex = 10
        '
        'CHB_Shobe
        '
        Me.CHB_Shobe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe.Location = New System.Drawing.Point(510, 199)
        Me.CHB_Shobe.Name = "CHB_Shobe"
        Me.CHB_Shobe.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Shobe.TabIndex = 11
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
        Me.Z_Shobe.Location = New System.Drawing.Point(15, 195)
        Me.Z_Shobe.Name = "Z_Shobe"
        Me.Z_Shobe.Name_Code = "Code_Shobe"
        Me.Z_Shobe.Name_Name = "Name_Shobe"
        Me.Z_Shobe.Name_Table = "S_Shobe"
        Me.Z_Shobe.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe
        Me.Z_Shobe.Size = New System.Drawing.Size(485, 36)
        Me.Z_Shobe.SQL = Nothing
        Me.Z_Shobe.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.CmdReport_Erja)
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 245)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(640, 68)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'CmdReport
        '
        Me.CmdReport.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(533, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport.TabIndex = 14
        Me.CmdReport.Text = "گزارش"
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdReport_Erja
        '
        Me.CmdReport_Erja.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Erja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Erja.Location = New System.Drawing.Point(427, 24)
        Me.CmdReport_Erja.Name = "CmdReport_Erja"
        Me.CmdReport_Erja.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport_Erja.TabIndex = 15
        Me.CmdReport_Erja.Text = "ارجاعات"
        Me.CmdReport_Erja.UseVisualStyleBackColor = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.Location = New System.Drawing.Point(321, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(100, 35)
        Me.Cmd_Chart.TabIndex = 16
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(215, 24)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(100, 35)
        Me.cmdSMS.TabIndex = 17
        Me.cmdSMS.Text = "SMS"
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(90, 35)
        Me.CmdExit.TabIndex = 18
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Frm_G_Tamas
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(660, 325)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.lblAz1)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.CHB_Name)
        Me.Controls.Add(Me.txt_Name)
        Me.Controls.Add(Me.CHB_Tel)
        Me.Controls.Add(Me.txt_Tel)
        Me.Controls.Add(Me.CHB_Matn)
        Me.Controls.Add(Me.txt_Matn)
        Me.Controls.Add(Me.CHB_Shobe)
        Me.Controls.Add(Me.Z_Shobe)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_G_Tamas"
        Me.Text = "گزارش تماسها"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents CHB_Name As ESH.Tools.Checkbox
    Friend WithEvents txt_Name As ESH.Tools.Textbox
    Friend WithEvents CHB_Tel As ESH.Tools.Checkbox
    Friend WithEvents txt_Tel As ESH.Tools.Textbox
    Friend WithEvents CHB_Matn As ESH.Tools.Checkbox
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents CHB_Shobe As ESH.Tools.Checkbox
    Friend WithEvents Z_Shobe As Renbeno.Z_SH
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Erja As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
End Class
