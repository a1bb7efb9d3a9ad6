<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Kartex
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Z_Star1 = New ESH.Public.Z_Star()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblGroh = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblADD = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_Komak = New System.Windows.Forms.TabPage()
        Me.TP_Bedehi = New System.Windows.Forms.TabPage()
        Me.TP_Ghabz = New System.Windows.Forms.TabPage()
        Me.DGV_Komak = New System.Windows.Forms.DataGridView()
        Me.DGV_Bedehi = New System.Windows.Forms.DataGridView()
        Me.DGV_Ghabz = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xTxtKomak = New ESH.Tools.Z_Price()
        Me.xTxt_C1 = New ESH.Tools.Z_Price()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xTxtBedehi = New ESH.Tools.Z_Price()
        Me.xTxt_C2 = New ESH.Tools.Z_Price()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdPrint = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_Komak.SuspendLayout()
        Me.TP_Bedehi.SuspendLayout()
        Me.TP_Ghabz.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblName)
        Me.GroupBox2.Controls.Add(Me.Z_Star1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblTel)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lblGroh)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblADD)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(866, 150)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(792, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "کد خیر:"
        '
        'txtCode
        '
        Me.txtCode.Enabled = False
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(680, 16)
        Me.txtCode.MaxLength = 9
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(105, 36)
        Me.txtCode.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(620, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "نام:"
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Location = New System.Drawing.Point(200, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(415, 30)
        Me.lblName.Text = ""
        '
        'Z_Star1
        '
        Me.Z_Star1.Location = New System.Drawing.Point(10, 16)
        Me.Z_Star1.Name = "Z_Star1"
        Me.Z_Star1.Size = New System.Drawing.Size(174, 36)
        Me.Z_Star1.Stars = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(792, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "تلفن:"
        '
        'lblTel
        '
        Me.lblTel.BackColor = System.Drawing.Color.Transparent
        Me.lblTel.Location = New System.Drawing.Point(380, 64)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(405, 30)
        Me.lblTel.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(320, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "گروه:"
        '
        'lblGroh
        '
        Me.lblGroh.BackColor = System.Drawing.Color.Transparent
        Me.lblGroh.Location = New System.Drawing.Point(10, 64)
        Me.lblGroh.Name = "lblGroh"
        Me.lblGroh.Size = New System.Drawing.Size(305, 30)
        Me.lblGroh.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(792, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "آدرس:"
        '
        'lblADD
        '
        Me.lblADD.BackColor = System.Drawing.Color.Transparent
        Me.lblADD.Location = New System.Drawing.Point(10, 104)
        Me.lblADD.Name = "lblADD"
        Me.lblADD.Size = New System.Drawing.Size(775, 30)
        Me.lblADD.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_Komak)
        Me.TabControl1.Controls.Add(Me.TP_Bedehi)
        Me.TabControl1.Controls.Add(Me.TP_Ghabz)
        Me.TabControl1.Location = New System.Drawing.Point(13, 160)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(866, 300)
        Me.TabControl1.TabIndex = 1
        '
        'TP_Komak
        '
        Me.TP_Komak.Controls.Add(Me.DGV_Komak)
        Me.TP_Komak.Location = New System.Drawing.Point(4, 38)
        Me.TP_Komak.Name = "TP_Komak"
        Me.TP_Komak.Size = New System.Drawing.Size(858, 258)
        Me.TP_Komak.Text = "کمکها"
        Me.TP_Komak.UseVisualStyleBackColor = True
        '
        'TP_Bedehi
        '
        Me.TP_Bedehi.Controls.Add(Me.DGV_Bedehi)
        Me.TP_Bedehi.Location = New System.Drawing.Point(4, 38)
        Me.TP_Bedehi.Name = "TP_Bedehi"
        Me.TP_Bedehi.Size = New System.Drawing.Size(858, 258)
        Me.TP_Bedehi.Text = "تعهدات و بدهیها"
        Me.TP_Bedehi.UseVisualStyleBackColor = True
        '
        'TP_Ghabz
        '
        Me.TP_Ghabz.Controls.Add(Me.DGV_Ghabz)
        Me.TP_Ghabz.Location = New System.Drawing.Point(4, 38)
        Me.TP_Ghabz.Name = "TP_Ghabz"
        Me.TP_Ghabz.Size = New System.Drawing.Size(858, 258)
        Me.TP_Ghabz.Text = "قبوض"
        Me.TP_Ghabz.UseVisualStyleBackColor = True
        '
        'DGV_Komak
        '
        Me.DGV_Komak.AllowUserToAddRows = False
        Me.DGV_Komak.AllowUserToDeleteRows = False
        Me.DGV_Komak.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Komak.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Komak.Location = New System.Drawing.Point(3, 3)
        Me.DGV_Komak.MultiSelect = False
        Me.DGV_Komak.Name = "DGV_Komak"
        Me.DGV_Komak.ReadOnly = True
        Me.DGV_Komak.RowHeadersWidth = 30
        Me.DGV_Komak.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Komak.Size = New System.Drawing.Size(852, 252)
        Me.DGV_Komak.TabIndex = 0
        '
        'DGV_Bedehi
        '
        Me.DGV_Bedehi.AllowUserToAddRows = False
        Me.DGV_Bedehi.AllowUserToDeleteRows = False
        Me.DGV_Bedehi.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Bedehi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Bedehi.Location = New System.Drawing.Point(3, 3)
        Me.DGV_Bedehi.MultiSelect = False
        Me.DGV_Bedehi.Name = "DGV_Bedehi"
        Me.DGV_Bedehi.ReadOnly = True
        Me.DGV_Bedehi.RowHeadersWidth = 30
        Me.DGV_Bedehi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Bedehi.Size = New System.Drawing.Size(852, 252)
        Me.DGV_Bedehi.TabIndex = 0
        '
        'DGV_Ghabz
        '
        Me.DGV_Ghabz.AllowUserToAddRows = False
        Me.DGV_Ghabz.AllowUserToDeleteRows = False
        Me.DGV_Ghabz.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Ghabz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Ghabz.Location = New System.Drawing.Point(3, 3)
        Me.DGV_Ghabz.MultiSelect = False
        Me.DGV_Ghabz.Name = "DGV_Ghabz"
        Me.DGV_Ghabz.ReadOnly = True
        Me.DGV_Ghabz.RowHeadersWidth = 30
        Me.DGV_Ghabz.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Ghabz.Size = New System.Drawing.Size(852, 252)
        Me.DGV_Ghabz.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.xTxtKomak)
        Me.GroupBox1.Controls.Add(Me.xTxt_C1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.xTxtBedehi)
        Me.GroupBox1.Controls.Add(Me.xTxt_C2)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdPrint)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 463)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(865, 68)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(660, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "جمع کمکها:"
        '
        'xTxtKomak
        '
        Me.xTxtKomak.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxtKomak.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtKomak.IS_Focus_Format = True
        Me.xTxtKomak.IS_NextFocus = True
        Me.xTxtKomak.Location = New System.Drawing.Point(500, 24)
        Me.xTxtKomak.Name = "xTxtKomak"
        Me.xTxtKomak.Size = New System.Drawing.Size(155, 36)
        Me.xTxtKomak.z_Price = 0R
        Me.xTxtKomak.z_RedOnly = True
        Me.xTxtKomak.TabIndex = 1
        '
        'xTxt_C1
        '
        Me.xTxt_C1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxt_C1.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxt_C1.IS_Focus_Format = True
        Me.xTxt_C1.IS_NextFocus = True
        Me.xTxt_C1.Location = New System.Drawing.Point(440, 24)
        Me.xTxt_C1.Name = "xTxt_C1"
        Me.xTxt_C1.Size = New System.Drawing.Size(55, 36)
        Me.xTxt_C1.z_Price = 0R
        Me.xTxt_C1.z_RedOnly = True
        Me.xTxt_C1.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(345, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "جمع تعهدات:"
        '
        'xTxtBedehi
        '
        Me.xTxtBedehi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxtBedehi.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtBedehi.IS_Focus_Format = True
        Me.xTxtBedehi.IS_NextFocus = True
        Me.xTxtBedehi.Location = New System.Drawing.Point(185, 24)
        Me.xTxtBedehi.Name = "xTxtBedehi"
        Me.xTxtBedehi.Size = New System.Drawing.Size(155, 36)
        Me.xTxtBedehi.z_Price = 0R
        Me.xTxtBedehi.z_RedOnly = True
        Me.xTxtBedehi.TabIndex = 3
        '
        'xTxt_C2
        '
        Me.xTxt_C2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxt_C2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxt_C2.IS_Focus_Format = True
        Me.xTxt_C2.IS_NextFocus = True
        Me.xTxt_C2.Location = New System.Drawing.Point(125, 24)
        Me.xTxt_C2.Name = "xTxt_C2"
        Me.xTxt_C2.Size = New System.Drawing.Size(55, 36)
        Me.xTxt_C2.z_Price = 0R
        Me.xTxt_C2.z_RedOnly = True
        Me.xTxt_C2.TabIndex = 4
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        Me.CmdExit.TabIndex = 5
        '
        'CmdPrint
        '
        Me.CmdPrint.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdPrint.Location = New System.Drawing.Point(756, 24)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(100, 35)
        Me.CmdPrint.Text = "چاپ"
        Me.CmdPrint.UseVisualStyleBackColor = False
        Me.CmdPrint.TabIndex = 0
        '
        'ToltHelp
        '
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_K_Kartex
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(890, 543)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Kartex"
        Me.Text = "کارتکس خیر"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TP_Ghabz.ResumeLayout(False)
        Me.TP_Ghabz.PerformLayout()
        Me.TP_Bedehi.ResumeLayout(False)
        Me.TP_Bedehi.PerformLayout()
        Me.TP_Komak.ResumeLayout(False)
        Me.TP_Komak.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Z_Star1 As ESH.Public.Z_Star
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblGroh As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblADD As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_Komak As System.Windows.Forms.TabPage
    Friend WithEvents TP_Bedehi As System.Windows.Forms.TabPage
    Friend WithEvents TP_Ghabz As System.Windows.Forms.TabPage
    Friend WithEvents DGV_Komak As System.Windows.Forms.DataGridView
    Friend WithEvents DGV_Bedehi As System.Windows.Forms.DataGridView
    Friend WithEvents DGV_Ghabz As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents xTxtKomak As ESH.Tools.Z_Price
    Friend WithEvents xTxt_C1 As ESH.Tools.Z_Price
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents xTxtBedehi As ESH.Tools.Z_Price
    Friend WithEvents xTxt_C2 As ESH.Tools.Z_Price
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdPrint As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
