<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KD_Tahvil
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
        Me.Z_Daste = New Renbeno.Z_SH()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFirst = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEnd = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCount = New ESH.Tools.Textbox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        'Z_Daste
        '
        Me.Z_Daste.BackColor = System.Drawing.Color.Transparent
        Me.Z_Daste.Caption = "دسته قبض:"
        Me.Z_Daste.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Daste.ID = "0"
        Me.Z_Daste.IS_NextFocus = True
        Me.Z_Daste.Kala_NoeCode = 0
        Me.Z_Daste.Location = New System.Drawing.Point(200, 20)
        Me.Z_Daste.Name = "Z_Daste"
        Me.Z_Daste.Name_Code = "Code_KD_Daste"
        Me.Z_Daste.Name_Name = "Name_KD_Daste"
        Me.Z_Daste.Name_Table = "KD_Daste"
        Me.Z_Daste.Noe_Form = Renbeno.Z_SH.Noe_SMA.KD_Daste
        Me.Z_Daste.NoeCode = 0
        Me.Z_Daste.Size = New System.Drawing.Size(480, 36)
        Me.Z_Daste.SQL = Nothing
        Me.Z_Daste.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(600, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "از شماره:"
        '
        'txtFirst
        '
        Me.txtFirst.IS_NextFocus = True
        Me.txtFirst.IS_No_Clear = False
        Me.txtFirst.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtFirst.IS_Validate = True
        Me.txtFirst.Location = New System.Drawing.Point(440, 66)
        Me.txtFirst.MaxLength = 12
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.Size = New System.Drawing.Size(150, 36)
        Me.txtFirst.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(360, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 29)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "تا شماره:"
        '
        'txtEnd
        '
        Me.txtEnd.IS_NextFocus = True
        Me.txtEnd.IS_No_Clear = False
        Me.txtEnd.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtEnd.IS_Validate = True
        Me.txtEnd.Location = New System.Drawing.Point(200, 66)
        Me.txtEnd.MaxLength = 12
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(150, 36)
        Me.txtEnd.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(110, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 29)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "تعداد:"
        '
        'txtCount
        '
        Me.txtCount.Enabled = False
        Me.txtCount.IS_NextFocus = True
        Me.txtCount.IS_No_Clear = False
        Me.txtCount.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCount.IS_Validate = False
        Me.txtCount.Location = New System.Drawing.Point(7, 66)
        Me.txtCount.MaxLength = 9
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Size = New System.Drawing.Size(97, 36)
        Me.txtCount.TabIndex = 6
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_Daste)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtFirst)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtEnd)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtCount)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(673, 112)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "قبوض"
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(203, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 29)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "تاریخ تحویل:"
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
        Me.Z_Date1.TabIndex = 2
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Tahsildar)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Z_Date1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(673, 78)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "تحویل گیرنده"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(608, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 218)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(590, 36)
        Me.txtMatn.TabIndex = 3
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(442, 37)
        Me.Z_User_Combo1.TabIndex = 2
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(565, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 266)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(672, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Frm_KD_Tahvil
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(698, 346)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_KD_Tahvil"
        Me.Text = "تحویل قبوض چاپی"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Z_Daste As Renbeno.Z_SH
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFirst As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEnd As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCount As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
