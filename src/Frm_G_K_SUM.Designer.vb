<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_K_SUM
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
        Me.CHB_Sum = New ESH.Tools.Checkbox()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.CHB_Count = New ESH.Tools.Checkbox()
        Me.lblAz2 = New System.Windows.Forms.Label()
        Me.txtCount1 = New ESH.Tools.Textbox()
        Me.lblTa2 = New System.Windows.Forms.Label()
        Me.txtCount2 = New ESH.Tools.Textbox()
        Me.CHB_Date_Min = New ESH.Tools.Checkbox()
        Me.lblAz3 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.lblTa3 = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.CHB_Date_Max = New ESH.Tools.Checkbox()
        Me.lblAz4 = New System.Windows.Forms.Label()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.lblTa4 = New System.Windows.Forms.Label()
        Me.Z_Date4 = New Renbeno.Z_Date()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CHB_Sum
        '
        Me.CHB_Sum.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Sum.Location = New System.Drawing.Point(510, 19)
        Me.CHB_Sum.Name = "CHB_Sum"
        Me.CHB_Sum.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Sum.TabIndex = 0
        Me.CHB_Sum.Text = "جمع کمکها:"
        Me.CHB_Sum.UseVisualStyleBackColor = False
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
        'Z_Price_1
        '
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Location = New System.Drawing.Point(260, 15)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(200, 36)
        Me.Z_Price_1.TabIndex = 2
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
        'Z_Price_2
        '
        Me.Z_Price_2.Enabled = False
        Me.Z_Price_2.Location = New System.Drawing.Point(15, 15)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(195, 36)
        Me.Z_Price_2.TabIndex = 4
        '
        'CHB_Count
        '
        Me.CHB_Count.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Count.Location = New System.Drawing.Point(510, 64)
        Me.CHB_Count.Name = "CHB_Count"
        Me.CHB_Count.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Count.TabIndex = 5
        Me.CHB_Count.Text = "تعداد کمک:"
        Me.CHB_Count.UseVisualStyleBackColor = False
        '
        'lblAz2
        '
        Me.lblAz2.BackColor = System.Drawing.Color.Transparent
        Me.lblAz2.Enabled = False
        Me.lblAz2.Location = New System.Drawing.Point(470, 66)
        Me.lblAz2.Name = "lblAz2"
        Me.lblAz2.Size = New System.Drawing.Size(30, 27)
        Me.lblAz2.TabIndex = 6
        Me.lblAz2.Text = "از"
        Me.lblAz2.AutoSize = False
        '
        'txtCount1
        '
        Me.txtCount1.Enabled = False
        Me.txtCount1.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCount1.MaxLength = 15
        Me.txtCount1.Location = New System.Drawing.Point(260, 60)
        Me.txtCount1.Name = "txtCount1"
        Me.txtCount1.Size = New System.Drawing.Size(200, 36)
        Me.txtCount1.TabIndex = 7
        '
        'lblTa2
        '
        Me.lblTa2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa2.Enabled = False
        Me.lblTa2.Location = New System.Drawing.Point(220, 66)
        Me.lblTa2.Name = "lblTa2"
        Me.lblTa2.Size = New System.Drawing.Size(30, 27)
        Me.lblTa2.TabIndex = 8
        Me.lblTa2.Text = "تا"
        Me.lblTa2.AutoSize = False
        '
        'txtCount2
        '
        Me.txtCount2.Enabled = False
        Me.txtCount2.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCount2.MaxLength = 15
        Me.txtCount2.Location = New System.Drawing.Point(15, 60)
        Me.txtCount2.Name = "txtCount2"
        Me.txtCount2.Size = New System.Drawing.Size(195, 36)
        Me.txtCount2.TabIndex = 9
        '
        'CHB_Date_Min
        '
        Me.CHB_Date_Min.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date_Min.Location = New System.Drawing.Point(510, 109)
        Me.CHB_Date_Min.Name = "CHB_Date_Min"
        Me.CHB_Date_Min.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Date_Min.TabIndex = 10
        Me.CHB_Date_Min.Text = "اولین کمک:"
        Me.CHB_Date_Min.UseVisualStyleBackColor = False
        '
        'lblAz3
        '
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(470, 111)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.Size = New System.Drawing.Size(30, 27)
        Me.lblAz3.TabIndex = 11
        Me.lblAz3.Text = "از"
        Me.lblAz3.AutoSize = False
        '
        'Z_Date1
        '
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.Location = New System.Drawing.Point(260, 105)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(200, 36)
        Me.Z_Date1.TabIndex = 12
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'lblTa3
        '
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(220, 111)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.Size = New System.Drawing.Size(30, 27)
        Me.lblTa3.TabIndex = 13
        Me.lblTa3.Text = "تا"
        Me.lblTa3.AutoSize = False
        '
        'Z_Date2
        '
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.Location = New System.Drawing.Point(15, 105)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(195, 36)
        Me.Z_Date2.TabIndex = 14
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'CHB_Date_Max
        '
        Me.CHB_Date_Max.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date_Max.Location = New System.Drawing.Point(510, 154)
        Me.CHB_Date_Max.Name = "CHB_Date_Max"
        Me.CHB_Date_Max.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Date_Max.TabIndex = 15
        Me.CHB_Date_Max.Text = "آخرین کمک:"
        Me.CHB_Date_Max.UseVisualStyleBackColor = False
        '
        'lblAz4
        '
        Me.lblAz4.BackColor = System.Drawing.Color.Transparent
        Me.lblAz4.Enabled = False
        Me.lblAz4.Location = New System.Drawing.Point(470, 156)
        Me.lblAz4.Name = "lblAz4"
        Me.lblAz4.Size = New System.Drawing.Size(30, 27)
        Me.lblAz4.TabIndex = 16
        Me.lblAz4.Text = "از"
        Me.lblAz4.AutoSize = False
        '
        'Z_Date3
        '
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.Location = New System.Drawing.Point(260, 150)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(200, 36)
        Me.Z_Date3.TabIndex = 17
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'lblTa4
        '
        Me.lblTa4.BackColor = System.Drawing.Color.Transparent
        Me.lblTa4.Enabled = False
        Me.lblTa4.Location = New System.Drawing.Point(220, 156)
        Me.lblTa4.Name = "lblTa4"
        Me.lblTa4.Size = New System.Drawing.Size(30, 27)
        Me.lblTa4.TabIndex = 18
        Me.lblTa4.Text = "تا"
        Me.lblTa4.AutoSize = False
        '
        'Z_Date4
        '
        Me.Z_Date4.Enabled = False
        Me.Z_Date4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date4.Location = New System.Drawing.Point(15, 150)
        Me.Z_Date4.Name = "Z_Date4"
        Me.Z_Date4.Size = New System.Drawing.Size(195, 36)
        Me.Z_Date4.TabIndex = 19
        Me.Z_Date4.Z_IS_No_Roz = False
        Me.Z_Date4.z_IS_No_Sale = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(640, 68)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'CmdReport
        '
        Me.CmdReport.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(533, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport.TabIndex = 21
        Me.CmdReport.Text = "گزارش"
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.Location = New System.Drawing.Point(427, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(100, 35)
        Me.Cmd_Chart.TabIndex = 22
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(321, 24)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(100, 35)
        Me.cmdSMS.TabIndex = 23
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
        Me.CmdExit.TabIndex = 24
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Frm_G_K_SUM
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(660, 280)
        Me.Controls.Add(Me.CHB_Sum)
        Me.Controls.Add(Me.lblAz1)
        Me.Controls.Add(Me.Z_Price_1)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.Z_Price_2)
        Me.Controls.Add(Me.CHB_Count)
        Me.Controls.Add(Me.lblAz2)
        Me.Controls.Add(Me.txtCount1)
        Me.Controls.Add(Me.lblTa2)
        Me.Controls.Add(Me.txtCount2)
        Me.Controls.Add(Me.CHB_Date_Min)
        Me.Controls.Add(Me.lblAz3)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.lblTa3)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.CHB_Date_Max)
        Me.Controls.Add(Me.lblAz4)
        Me.Controls.Add(Me.Z_Date3)
        Me.Controls.Add(Me.lblTa4)
        Me.Controls.Add(Me.Z_Date4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_G_K_SUM"
        Me.Text = "گزارش مالی کمکها"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CHB_Sum As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_1 As ESH.Tools.Z_Price
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_2 As ESH.Tools.Z_Price
    Friend WithEvents CHB_Count As ESH.Tools.Checkbox
    Friend WithEvents lblAz2 As System.Windows.Forms.Label
    Friend WithEvents txtCount1 As ESH.Tools.Textbox
    Friend WithEvents lblTa2 As System.Windows.Forms.Label
    Friend WithEvents txtCount2 As ESH.Tools.Textbox
    Friend WithEvents CHB_Date_Min As ESH.Tools.Checkbox
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents CHB_Date_Max As ESH.Tools.Checkbox
    Friend WithEvents lblAz4 As System.Windows.Forms.Label
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents lblTa4 As System.Windows.Forms.Label
    Friend WithEvents Z_Date4 As Renbeno.Z_Date
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
End Class
