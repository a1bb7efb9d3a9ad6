<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_Takhlie_Not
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
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.CHB_Date_Max = New ESH.Tools.Checkbox()
        Me.lblAz2 = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.lblTa2 = New System.Windows.Forms.Label()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.CHB_Tahsildar = New ESH.Tools.Checkbox()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.CHB_Masir = New ESH.Tools.Checkbox()
        Me.Z_List_Masir = New Renbeno.Z_Select_Report()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdReport = New System.Windows.Forms.Button()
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
        Me.CHB_Date.Text = "موعد تخلیه تا:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'Z_Date1
        '
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.Location = New System.Drawing.Point(15, 15)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(485, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'CHB_Date_Max
        '
        Me.CHB_Date_Max.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date_Max.Location = New System.Drawing.Point(510, 64)
        Me.CHB_Date_Max.Name = "CHB_Date_Max"
        Me.CHB_Date_Max.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Date_Max.TabIndex = 2
        Me.CHB_Date_Max.Text = "آخرین تخلیه:"
        Me.CHB_Date_Max.UseVisualStyleBackColor = False
        '
        'lblAz2
        '
        Me.lblAz2.BackColor = System.Drawing.Color.Transparent
        Me.lblAz2.Enabled = False
        Me.lblAz2.Location = New System.Drawing.Point(470, 66)
        Me.lblAz2.Name = "lblAz2"
        Me.lblAz2.Size = New System.Drawing.Size(30, 27)
        Me.lblAz2.TabIndex = 3
        Me.lblAz2.Text = "از"
        Me.lblAz2.AutoSize = False
        '
        'Z_Date2
        '
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.Location = New System.Drawing.Point(260, 60)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(200, 36)
        Me.Z_Date2.TabIndex = 4
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'lblTa2
        '
        Me.lblTa2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa2.Enabled = False
        Me.lblTa2.Location = New System.Drawing.Point(220, 66)
        Me.lblTa2.Name = "lblTa2"
        Me.lblTa2.Size = New System.Drawing.Size(30, 27)
        Me.lblTa2.TabIndex = 5
        Me.lblTa2.Text = "تا"
        Me.lblTa2.AutoSize = False
        '
        'Z_Date3
        '
        Me.Z_Date3.Enabled = False
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.Location = New System.Drawing.Point(15, 60)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(195, 36)
        Me.Z_Date3.TabIndex = 6
        Me.Z_Date3.Z_IS_No_Roz = False
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'CHB_Tahsildar
        '
        Me.CHB_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsildar.Location = New System.Drawing.Point(510, 109)
        Me.CHB_Tahsildar.Name = "CHB_Tahsildar"
        Me.CHB_Tahsildar.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Tahsildar.TabIndex = 7
        Me.CHB_Tahsildar.Text = "تحصیلدار:"
        Me.CHB_Tahsildar.UseVisualStyleBackColor = False
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.Location = New System.Drawing.Point(15, 105)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.Size = New System.Drawing.Size(485, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 8
        '
        'CHB_Masir
        '
        Me.CHB_Masir.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Masir.Location = New System.Drawing.Point(510, 154)
        Me.CHB_Masir.Name = "CHB_Masir"
        Me.CHB_Masir.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Masir.TabIndex = 9
        Me.CHB_Masir.Text = "مسیر:"
        Me.CHB_Masir.UseVisualStyleBackColor = False
        '
        'Z_List_Masir
        '
        Me.Z_List_Masir.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Masir.Caption = "مسیر:"
        Me.Z_List_Masir.Enabled = False
        Me.Z_List_Masir.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Masir.Location = New System.Drawing.Point(15, 150)
        Me.Z_List_Masir.Name = "Z_List_Masir"
        Me.Z_List_Masir.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Masir
        Me.Z_List_Masir.Size = New System.Drawing.Size(485, 36)
        Me.Z_List_Masir.SQL_Filter = Nothing
        Me.Z_List_Masir.TabIndex = 10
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
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'CmdReport
        '
        Me.CmdReport.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.Location = New System.Drawing.Point(533, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport.TabIndex = 12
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
        Me.Cmd_Chart.TabIndex = 13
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
        Me.cmdSMS.TabIndex = 14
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
        Me.CmdExit.TabIndex = 15
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Frm_G_Takhlie_Not
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(660, 280)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.CHB_Date_Max)
        Me.Controls.Add(Me.lblAz2)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.lblTa2)
        Me.Controls.Add(Me.Z_Date3)
        Me.Controls.Add(Me.CHB_Tahsildar)
        Me.Controls.Add(Me.Z_Tahsildar)
        Me.Controls.Add(Me.CHB_Masir)
        Me.Controls.Add(Me.Z_List_Masir)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_G_Takhlie_Not"
        Me.Text = "گزارش صندوقهای تخلیه نشده"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents CHB_Date_Max As ESH.Tools.Checkbox
    Friend WithEvents lblAz2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents lblTa2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents CHB_Tahsildar As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents CHB_Masir As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Masir As Renbeno.Z_Select_Report
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
End Class
