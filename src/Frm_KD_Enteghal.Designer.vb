<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KD_Enteghal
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Code = New ESH.Tools.Textbox()
        Me.Z_Tahsildar_Old = New Renbeno.Z_SH()
        Me.Z_Daste = New Renbeno.Z_SH()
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(591, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 29)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "شماره قبض:"
        '
        'txt_Code
        '
        Me.txt_Code.Enabled = False
        Me.txt_Code.IS_NextFocus = True
        Me.txt_Code.IS_No_Clear = False
        Me.txt_Code.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Code.IS_Validate = False
        Me.txt_Code.Location = New System.Drawing.Point(429, 32)
        Me.txt_Code.MaxLength = 12
        Me.txt_Code.Name = "txt_Code"
        Me.txt_Code.Size = New System.Drawing.Size(157, 36)
        Me.txt_Code.TabIndex = 1
        '
        'Z_Tahsildar_Old
        '
        Me.Z_Tahsildar_Old.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar_Old.Caption = "تحصیلدار فعلی:"
        Me.Z_Tahsildar_Old.Enabled = False
        Me.Z_Tahsildar_Old.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar_Old.ID = "0"
        Me.Z_Tahsildar_Old.IS_NextFocus = True
        Me.Z_Tahsildar_Old.Kala_NoeCode = 0
        Me.Z_Tahsildar_Old.Location = New System.Drawing.Point(13, 78)
        Me.Z_Tahsildar_Old.Name = "Z_Tahsildar_Old"
        Me.Z_Tahsildar_Old.Name_Code = "Code_KT"
        Me.Z_Tahsildar_Old.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar_Old.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar_Old.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar_Old.NoeCode = 0
        Me.Z_Tahsildar_Old.Size = New System.Drawing.Size(670, 36)
        Me.Z_Tahsildar_Old.SQL = Nothing
        Me.Z_Tahsildar_Old.TabIndex = 2
        '
        'Z_Daste
        '
        Me.Z_Daste.BackColor = System.Drawing.Color.Transparent
        Me.Z_Daste.Caption = "دسته قبض:"
        Me.Z_Daste.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Daste.ID = "0"
        Me.Z_Daste.IS_NextFocus = True
        Me.Z_Daste.Kala_NoeCode = 0
        Me.Z_Daste.Location = New System.Drawing.Point(297, 23)
        Me.Z_Daste.Name = "Z_Daste"
        Me.Z_Daste.Name_Code = "Code_KD_Daste"
        Me.Z_Daste.Name_Name = "Name_KD_Daste"
        Me.Z_Daste.Name_Table = "KD_Daste"
        Me.Z_Daste.Noe_Form = Renbeno.Z_SH.Noe_SMA.KD_Daste
        Me.Z_Daste.NoeCode = 0
        Me.Z_Daste.Size = New System.Drawing.Size(367, 36)
        Me.Z_Daste.SQL = Nothing
        Me.Z_Daste.TabIndex = 0
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = "تحصیلدار:"
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Kala_NoeCode = 0
        Me.Z_Tahsildar.Location = New System.Drawing.Point(297, 67)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(367, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(203, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاریخ تحویل:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(6, 67)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(191, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Daste)
        Me.GroupBox2.Controls.Add(Me.Z_Tahsildar)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Z_Date1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 124)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(673, 114)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "انتقال به"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(608, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 248)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(590, 36)
        Me.txtMatn.TabIndex = 5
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 296)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(672, 68)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Frm_KD_Enteghal
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(698, 376)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_Code)
        Me.Controls.Add(Me.Z_Tahsildar_Old)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_KD_Enteghal"
        Me.Text = "انتقال قبض چاپی"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Code As ESH.Tools.Textbox
    Friend WithEvents Z_Tahsildar_Old As Renbeno.Z_SH
    Friend WithEvents Z_Daste As Renbeno.Z_SH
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
