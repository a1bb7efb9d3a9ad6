<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KD_Tasvie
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
    Me.CmdExit = New System.Windows.Forms.Button()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
    Me.CmdSave = New System.Windows.Forms.Button()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.txtMatn = New ESH.Tools.Textbox()
    Me.Z_Date1 = New Renbeno.Z_Date()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.Z_Tahsildar = New Renbeno.Z_SH()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txt_Code = New ESH.Tools.Textbox()
    Me.Z_Date2 = New Renbeno.Z_Date()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Z_Price = New ESH.Tools.Z_Price()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.SuspendLayout()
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
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Location = New System.Drawing.Point(203, 37)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(88, 29)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "تاریخ تحویل:"
    '
    'ToltHelp
    '
    Me.ToltHelp.AutoPopDelay = 5000
    Me.ToltHelp.InitialDelay = 1000
    Me.ToltHelp.ReshowDelay = 100
    Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
    '
    'CmdSave
    '
    Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CmdSave.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
    Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CmdSave.Location = New System.Drawing.Point(565, 24)
    Me.CmdSave.Name = "CmdSave"
    Me.CmdSave.Size = New System.Drawing.Size(100, 35)
    Me.CmdSave.TabIndex = 1
    Me.CmdSave.Text = "ذخیره"
    Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي" & _
            " ذخيره مي شوند")
    Me.CmdSave.UseVisualStyleBackColor = False
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
    Me.GroupBox1.Controls.Add(Me.CmdExit)
    Me.GroupBox1.Controls.Add(Me.CmdSave)
    Me.GroupBox1.Location = New System.Drawing.Point(12, 305)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(672, 68)
    Me.GroupBox1.TabIndex = 5
    Me.GroupBox1.TabStop = False
    '
    'Z_User_Combo1
    '
    Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 23)
    Me.Z_User_Combo1.Name = "Z_User_Combo1"
    Me.Z_User_Combo1.Size = New System.Drawing.Size(442, 37)
    Me.Z_User_Combo1.TabIndex = 4
    '
    'Label10
    '
    Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label10.AutoSize = True
    Me.Label10.BackColor = System.Drawing.Color.Transparent
    Me.Label10.Location = New System.Drawing.Point(608, 265)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(76, 29)
    Me.Label10.TabIndex = 9
    Me.Label10.Text = "توضيحات:"
    '
    'txtMatn
    '
    Me.txtMatn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtMatn.BackColor = System.Drawing.Color.White
    Me.txtMatn.IS_NextFocus = True
    Me.txtMatn.IS_No_Clear = False
    Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.T_Text
    Me.txtMatn.IS_Validate = False
    Me.txtMatn.Location = New System.Drawing.Point(12, 261)
    Me.txtMatn.MaxLength = 200
    Me.txtMatn.Name = "txtMatn"
    Me.txtMatn.Size = New System.Drawing.Size(590, 36)
    Me.txtMatn.TabIndex = 4
    '
    'Z_Date1
    '
    Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
    Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Z_Date1.IS_NextFocus = True
    Me.Z_Date1.Location = New System.Drawing.Point(6, 33)
    Me.Z_Date1.Name = "Z_Date1"
    Me.Z_Date1.Size = New System.Drawing.Size(191, 36)
    Me.Z_Date1.TabIndex = 1
    Me.Z_Date1.Z_IS_No_Roz = False
    Me.Z_Date1.z_IS_No_Sale = True
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.Z_Tahsildar)
    Me.GroupBox2.Controls.Add(Me.Z_Date1)
    Me.GroupBox2.Controls.Add(Me.Label2)
    Me.GroupBox2.Enabled = False
    Me.GroupBox2.Location = New System.Drawing.Point(13, 74)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(673, 78)
    Me.GroupBox2.TabIndex = 1
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "تحویل گیرنده"
    '
    'Z_Tahsildar
    '
    Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
    Me.Z_Tahsildar.Caption = "تحصیلدار:"
    Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Z_Tahsildar.ID = "0"
    Me.Z_Tahsildar.IS_NextFocus = True
    Me.Z_Tahsildar.Kala_NoeCode = 0
    Me.Z_Tahsildar.Location = New System.Drawing.Point(297, 33)
    Me.Z_Tahsildar.Name = "Z_Tahsildar"
    Me.Z_Tahsildar.Name_Code = "Code_KT"
    Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
    Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
    Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
    Me.Z_Tahsildar.NoeCode = 0
    Me.Z_Tahsildar.Size = New System.Drawing.Size(367, 36)
    Me.Z_Tahsildar.SQL = Nothing
    Me.Z_Tahsildar.TabIndex = 0
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Location = New System.Drawing.Point(591, 36)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(90, 29)
    Me.Label3.TabIndex = 10
    Me.Label3.Text = "شماره قبض:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txt_Code
    '
    Me.txt_Code.BackColor = System.Drawing.Color.White
    Me.txt_Code.Enabled = False
    Me.txt_Code.IS_NextFocus = True
    Me.txt_Code.IS_No_Clear = False
    Me.txt_Code.IS_Number = ESH.Tools.Textbox.Noe_Text.T_Number
    Me.txt_Code.IS_Validate = False
    Me.txt_Code.Location = New System.Drawing.Point(429, 32)
    Me.txt_Code.MaxLength = 9
    Me.txt_Code.Name = "txt_Code"
    Me.txt_Code.Size = New System.Drawing.Size(157, 36)
    Me.txt_Code.TabIndex = 0
    '
    'Z_Date2
    '
    Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
    Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Z_Date2.IS_NextFocus = True
    Me.Z_Date2.Location = New System.Drawing.Point(411, 195)
    Me.Z_Date2.Name = "Z_Date2"
    Me.Z_Date2.Size = New System.Drawing.Size(191, 36)
    Me.Z_Date2.TabIndex = 2
    Me.Z_Date2.Z_IS_No_Roz = False
    Me.Z_Date2.z_IS_No_Sale = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Location = New System.Drawing.Point(608, 199)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(89, 29)
    Me.Label1.TabIndex = 4
    Me.Label1.Text = "تاریخ تسویه:"
    '
    'Z_Price
    '
    Me.Z_Price.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Z_Price.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Z_Price.IS_Focus_Format = True
    Me.Z_Price.IS_NextFocus = True
    Me.Z_Price.Location = New System.Drawing.Point(57, 195)
    Me.Z_Price.Name = "Z_Price"
    Me.Z_Price.Size = New System.Drawing.Size(136, 36)
    Me.Z_Price.TabIndex = 3
    Me.Z_Price.text = "0"
    Me.Z_Price.z_Price = 0R
    Me.Z_Price.z_RedOnly = False
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.Color.Transparent
    Me.Label4.Location = New System.Drawing.Point(15, 199)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(39, 29)
    Me.Label4.TabIndex = 13
    Me.Label4.Text = "ریال"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.Color.Transparent
    Me.Label5.Location = New System.Drawing.Point(199, 199)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(77, 29)
    Me.Label5.TabIndex = 14
    Me.Label5.Text = "مبلغ قبض:"
    '
    'Frm_KD_Tasvie
    '
    Me.CancelButton = Me.CmdExit
    Me.ClientSize = New System.Drawing.Size(698, 385)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Z_Price)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Z_Date2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.txtMatn)
    Me.Controls.Add(Me.txt_Code)
    Me.Controls.Add(Me.GroupBox1)
    Me.Name = "Frm_KD_Tasvie"
    Me.Text = "تسویه قبوض چاپی"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents CmdExit As System.Windows.Forms.Button
  Friend WithEvents CmdSave As System.Windows.Forms.Button
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents txtMatn As ESH.Tools.Textbox
  Friend WithEvents Z_Date1 As Renbeno.Z_Date
  Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
  Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents txt_Code As ESH.Tools.Textbox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Z_Date2 As Renbeno.Z_Date
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Z_Price As ESH.Tools.Z_Price
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
