<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_G_Anbar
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
        Me.CHB_Anbar = New ESH.Tools.Checkbox()
        Me.Z_Anbar = New Renbeno.Z_SH()
        Me.CHB_Kala = New ESH.Tools.Checkbox()
        Me.Z_Kala = New Renbeno.Z_SH()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.CMB_Noe = New ESH.Tools.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdReport_Mojodi = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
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
        Me.CHB_Date.Text = "تاریخ:"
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
        'CHB_Anbar
        '
        Me.CHB_Anbar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Anbar.Location = New System.Drawing.Point(510, 64)
        Me.CHB_Anbar.Name = "CHB_Anbar"
        Me.CHB_Anbar.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Anbar.TabIndex = 5
        Me.CHB_Anbar.Text = "انبار:"
        Me.CHB_Anbar.UseVisualStyleBackColor = False
        '
        'Z_Anbar
        '
        Me.Z_Anbar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Anbar.Caption = ""
        Me.Z_Anbar.Enabled = False
        Me.Z_Anbar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Anbar.ID = "0"
        Me.Z_Anbar.Location = New System.Drawing.Point(15, 60)
        Me.Z_Anbar.Name = "Z_Anbar"
        Me.Z_Anbar.Name_Code = "Code_AN"
        Me.Z_Anbar.Name_Name = "Name_AN"
        Me.Z_Anbar.Name_Table = "V_T_Anbar"
        Me.Z_Anbar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Anbar
        Me.Z_Anbar.Size = New System.Drawing.Size(485, 36)
        Me.Z_Anbar.SQL = Nothing
        Me.Z_Anbar.TabIndex = 6
        '
        'CHB_Kala
        '
        Me.CHB_Kala.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Kala.Location = New System.Drawing.Point(510, 109)
        Me.CHB_Kala.Name = "CHB_Kala"
        Me.CHB_Kala.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Kala.TabIndex = 7
        Me.CHB_Kala.Text = "کالا:"
        Me.CHB_Kala.UseVisualStyleBackColor = False
        '
        'Z_Kala
        '
        Me.Z_Kala.BackColor = System.Drawing.Color.Transparent
        Me.Z_Kala.Caption = ""
        Me.Z_Kala.Enabled = False
        Me.Z_Kala.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Kala.ID = "0"
        Me.Z_Kala.Location = New System.Drawing.Point(15, 105)
        Me.Z_Kala.Name = "Z_Kala"
        Me.Z_Kala.Name_Code = "Code_K"
        Me.Z_Kala.Name_Name = "Name_K"
        Me.Z_Kala.Name_Table = "A_T_Kala"
        Me.Z_Kala.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Kala
        Me.Z_Kala.Size = New System.Drawing.Size(485, 36)
        Me.Z_Kala.SQL = Nothing
        Me.Z_Kala.TabIndex = 8
        '
        'CHB_Noe
        '
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.Location = New System.Drawing.Point(510, 154)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(130, 27)
        Me.CHB_Noe.TabIndex = 9
        Me.CHB_Noe.Text = "نوع سند:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'CMB_Noe
        '
        Me.CMB_Noe.Enabled = False
        Me.CMB_Noe.Location = New System.Drawing.Point(15, 150)
        Me.CMB_Noe.Name = "CMB_Noe"
        Me.CMB_Noe.Size = New System.Drawing.Size(485, 36)
        Me.CMB_Noe.TabIndex = 10
        Me.CMB_Noe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Noe.Items.AddRange(New Object() {"وارده", "صادره"})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Controls.Add(Me.CmdReport_Mojodi)
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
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
        Me.CmdReport.Text = "گردش کالا"
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdReport_Mojodi
        '
        Me.CmdReport_Mojodi.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdReport_Mojodi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Mojodi.Location = New System.Drawing.Point(427, 24)
        Me.CmdReport_Mojodi.Name = "CmdReport_Mojodi"
        Me.CmdReport_Mojodi.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport_Mojodi.TabIndex = 13
        Me.CmdReport_Mojodi.Text = "موجودی کالا"
        Me.CmdReport_Mojodi.UseVisualStyleBackColor = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.Location = New System.Drawing.Point(321, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(100, 35)
        Me.Cmd_Chart.TabIndex = 14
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
        Me.CmdExit.TabIndex = 15
        Me.CmdExit.Text = "خروج"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Frm_G_Anbar
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(660, 280)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.lblAz1)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.CHB_Anbar)
        Me.Controls.Add(Me.Z_Anbar)
        Me.Controls.Add(Me.CHB_Kala)
        Me.Controls.Add(Me.Z_Kala)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.CMB_Noe)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_G_Anbar"
        Me.Text = "گزارش انبار"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents CHB_Anbar As ESH.Tools.Checkbox
    Friend WithEvents Z_Anbar As Renbeno.Z_SH
    Friend WithEvents CHB_Kala As ESH.Tools.Checkbox
    Friend WithEvents Z_Kala As Renbeno.Z_SH
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents CMB_Noe As ESH.Tools.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Mojodi As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
End Class
