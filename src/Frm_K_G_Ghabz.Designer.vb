<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_G_Ghabz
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_Sanad = New ESH.Tools.Textbox()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Z_Price1 = New ESH.Tools.Z_Price()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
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
        Me.Label2.Location = New System.Drawing.Point(744, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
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
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(690, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ا" & _
                "طلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 242)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(797, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(762, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 29)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "بابت:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 152)
        Me.txtMatn.MaxLength = 100
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(738, 36)
        Me.txtMatn.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txt_Sanad)
        Me.GroupBox4.Controls.Add(Me.Z_Date1)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Z_Tahsildar)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 65)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(797, 65)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(83, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 29)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "شماره سند:"
        '
        'txt_Sanad
        '
        Me.txt_Sanad.IS_NextFocus = True
        Me.txt_Sanad.IS_No_Clear = False
        Me.txt_Sanad.IS_Number = ESH.Tools.Textbox.Noe_Text.Code
        Me.txt_Sanad.IS_Validate = False
        Me.txt_Sanad.Location = New System.Drawing.Point(6, 23)
        Me.txt_Sanad.MaxLength = 8
        Me.txt_Sanad.Name = "txt_Sanad"
        Me.txt_Sanad.Size = New System.Drawing.Size(76, 36)
        Me.txt_Sanad.TabIndex = 2
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(571, 23)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 0
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = "تحصیلدار:"
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Kala_NoeCode = CType(0, Short)
        Me.Z_Tahsildar.Location = New System.Drawing.Point(171, 23)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = CType(0, Byte)
        Me.Z_Tahsildar.Size = New System.Drawing.Size(383, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(519, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 29)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "ریال"
        '
        'Z_Price1
        '
        Me.Z_Price1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price1.ForeColor = System.Drawing.Color.Maroon
        Me.Z_Price1.IS_Focus_Format = True
        Me.Z_Price1.IS_NextFocus = True
        Me.Z_Price1.Location = New System.Drawing.Point(564, 208)
        Me.Z_Price1.Name = "Z_Price1"
        Me.Z_Price1.Size = New System.Drawing.Size(186, 35)
        Me.Z_Price1.TabIndex = 3
        Me.Z_Price1.text = "0"
        Me.Z_Price1.z_Price = 0.0R
        Me.Z_Price1.z_RedOnly = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(762, 210)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 29)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "مبلغ:"
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر:"
        Me.Z_Khayer.Enabled = False
        Me.Z_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayer.ID = "0"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Kala_NoeCode = CType(0, Short)
        Me.Z_Khayer.Location = New System.Drawing.Point(12, 22)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.NoeCode = CType(0, Byte)
        Me.Z_Khayer.Size = New System.Drawing.Size(789, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.TabIndex = 0
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل درآمد:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Kala_NoeCode = CType(0, Short)
        Me.Z_Hesab.Location = New System.Drawing.Point(12, 207)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = CType(0, Byte)
        Me.Z_Hesab.Size = New System.Drawing.Size(472, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =1"
        Me.Z_Hesab.TabIndex = 4
        '
        'Frm_K_G_Ghabz
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(821, 322)
        Me.Controls.Add(Me.Z_Hesab)
        Me.Controls.Add(Me.Z_Khayer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Z_Price1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_G_Ghabz"
        Me.Text = "اصلاح قبوض مشارکت"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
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
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Price1 As ESH.Tools.Z_Price
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Sanad As ESH.Tools.Textbox
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
End Class
