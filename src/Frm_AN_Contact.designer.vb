<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AN_Contact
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRais = New ESH.Tools.Textbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSite = New ESH.Tools.Textbox()
        Me.Z_Sl_Takhasos = New Renbeno.Z_Select()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEmail = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFame = New ESH.Tools.Textbox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFax = New ESH.Tools.Textbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTel2 = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAdd = New ESH.Tools.Textbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CHB_Personel_Bed = New ESH.Tools.Checkbox()
        Me.Z_Personel_Bed = New Renbeno.Z_SH()
        Me.CHB_Shobe_Bed = New ESH.Tools.Checkbox()
        Me.Z_Shobe_Bed = New Renbeno.Z_SH()
        Me.Z_ACC1 = New ESH.Tools.Z_ACC()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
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
        Me.CmdSave.Location = New System.Drawing.Point(609, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اي" & _
        "ن كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(675, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "کد:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(599, 35)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(74, 36)
        Me.txtCode.TabIndex = 2
        Me.txtCode.Text = "0"
        Me.txtCode.Value = CType(0, Long)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 510)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(649, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(61, 29)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ریاست:"
        '
        'txtRais
        '
        Me.txtRais.IS_NextFocus = True
        Me.txtRais.IS_No_Clear = False
        Me.txtRais.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtRais.IS_Validate = False
        Me.txtRais.Location = New System.Drawing.Point(350, 90)
        Me.txtRais.MaxLength = 50
        Me.txtRais.Name = "txtRais"
        Me.txtRais.Size = New System.Drawing.Size(267, 36)
        Me.txtRais.TabIndex = 6
        Me.txtRais.Value = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtSite)
        Me.GroupBox2.Controls.Add(Me.Z_Sl_Takhasos)
        Me.GroupBox2.Controls.Add(Me.txtRais)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtFame)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(716, 192)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(250, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 29)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "آدرس سایت:"
        '
        'txtSite
        '
        Me.txtSite.IS_NextFocus = True
        Me.txtSite.IS_No_Clear = False
        Me.txtSite.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtSite.IS_Validate = False
        Me.txtSite.Location = New System.Drawing.Point(12, 147)
        Me.txtSite.MaxLength = 50
        Me.txtSite.Name = "txtSite"
        Me.txtSite.Size = New System.Drawing.Size(238, 36)
        Me.txtSite.TabIndex = 10
        Me.txtSite.Value = ""
        '
        'Z_Sl_Takhasos
        '
        Me.Z_Sl_Takhasos.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Takhasos.Caption = "نوع مخاطب:"
        Me.Z_Sl_Takhasos.Caption_Visible = True
        Me.Z_Sl_Takhasos.Code = CType(0, Long)
        Me.Z_Sl_Takhasos.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Takhasos.ID = CType(353, Long)
        Me.Z_Sl_Takhasos.IS_Check = False
        Me.Z_Sl_Takhasos.IS_NextFocus = True
        Me.Z_Sl_Takhasos.Location = New System.Drawing.Point(12, 90)
        Me.Z_Sl_Takhasos.Name = "Z_Sl_Takhasos"
        Me.Z_Sl_Takhasos.Noe_Form = Renbeno.Z_Select.Noe_SMA.A_Noe_Contact
        Me.Z_Sl_Takhasos.Size = New System.Drawing.Size(323, 36)
        Me.Z_Sl_Takhasos.SQL_Filter = Nothing
        Me.Z_Sl_Takhasos.TabIndex = 7
        Me.Z_Sl_Takhasos.Value = CType(353, Long)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(617, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 29)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "آدرس ایمیل:"
        '
        'txtEmail
        '
        Me.txtEmail.IS_NextFocus = True
        Me.txtEmail.IS_No_Clear = False
        Me.txtEmail.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtEmail.IS_Validate = False
        Me.txtEmail.Location = New System.Drawing.Point(350, 147)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(267, 36)
        Me.txtEmail.TabIndex = 9
        Me.txtEmail.Value = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(491, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 29)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "نام سازمان:"
        '
        'txtFame
        '
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_No_Clear = False
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(12, 35)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(473, 36)
        Me.txtFame.TabIndex = 4
        Me.txtFame.Value = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtFax)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtTel2)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 219)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(716, 129)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(157, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 29)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "فکس:"
        '
        'txtFax
        '
        Me.txtFax.IS_NextFocus = True
        Me.txtFax.IS_No_Clear = False
        Me.txtFax.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtFax.IS_Validate = False
        Me.txtFax.Location = New System.Drawing.Point(12, 82)
        Me.txtFax.MaxLength = 11
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(139, 36)
        Me.txtFax.TabIndex = 7
        Me.txtFax.Text = "0"
        Me.txtFax.Value = CType(0, Long)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(404, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 29)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "همراه:"
        '
        'txtTel2
        '
        Me.txtTel2.IS_NextFocus = True
        Me.txtTel2.IS_No_Clear = False
        Me.txtTel2.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtTel2.IS_Validate = False
        Me.txtTel2.Location = New System.Drawing.Point(259, 82)
        Me.txtTel2.MaxLength = 11
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(139, 36)
        Me.txtTel2.TabIndex = 5
        Me.txtTel2.Value = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(652, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_No_Clear = False
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(507, 82)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(139, 36)
        Me.txtTel.TabIndex = 3
        Me.txtTel.Value = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(652, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "آدرس:"
        '
        'txtAdd
        '
        Me.txtAdd.IS_NextFocus = True
        Me.txtAdd.IS_No_Clear = False
        Me.txtAdd.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtAdd.IS_Validate = False
        Me.txtAdd.Location = New System.Drawing.Point(12, 35)
        Me.txtAdd.MaxLength = 100
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(634, 36)
        Me.txtAdd.TabIndex = 1
        Me.txtAdd.Value = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHB_Personel_Bed)
        Me.GroupBox4.Controls.Add(Me.Z_Personel_Bed)
        Me.GroupBox4.Controls.Add(Me.CHB_Shobe_Bed)
        Me.GroupBox4.Controls.Add(Me.Z_Shobe_Bed)
        Me.GroupBox4.Controls.Add(Me.Z_ACC1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 354)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(718, 159)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        '
        'CHB_Personel_Bed
        '
        Me.CHB_Personel_Bed.AutoSize = True
        Me.CHB_Personel_Bed.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Personel_Bed.IS_NextFocus = True
        Me.CHB_Personel_Bed.Location = New System.Drawing.Point(629, 125)
        Me.CHB_Personel_Bed.Name = "CHB_Personel_Bed"
        Me.CHB_Personel_Bed.Size = New System.Drawing.Size(77, 33)
        Me.CHB_Personel_Bed.TabIndex = 20
        Me.CHB_Personel_Bed.Text = "پرسنل:"
        Me.CHB_Personel_Bed.UseVisualStyleBackColor = False
        '
        'Z_Personel_Bed
        '
        Me.Z_Personel_Bed.BackColor = System.Drawing.Color.Transparent
        Me.Z_Personel_Bed.Caption = ""
        Me.Z_Personel_Bed.Enabled = False
        Me.Z_Personel_Bed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Personel_Bed.ID = "0"
        Me.Z_Personel_Bed.IS_NextFocus = True
        Me.Z_Personel_Bed.Kala_NoeCode = 0
        Me.Z_Personel_Bed.Location = New System.Drawing.Point(12, 123)
        Me.Z_Personel_Bed.Name = "Z_Personel_Bed"
        Me.Z_Personel_Bed.Name_Code = "Code_Personel"
        Me.Z_Personel_Bed.Name_Name = "Name_Personel + ' ' + Fame_Personel"
        Me.Z_Personel_Bed.Name_Table = "S_Personel"
        Me.Z_Personel_Bed.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Personel
        Me.Z_Personel_Bed.NoeCode = 0
        Me.Z_Personel_Bed.Size = New System.Drawing.Size(561, 36)
        Me.Z_Personel_Bed.SQL = Nothing
        Me.Z_Personel_Bed.TabIndex = 21
        Me.Z_Personel_Bed.Value = CType(0, Long)
        '
        'CHB_Shobe_Bed
        '
        Me.CHB_Shobe_Bed.AutoSize = True
        Me.CHB_Shobe_Bed.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Shobe_Bed.IS_NextFocus = True
        Me.CHB_Shobe_Bed.Location = New System.Drawing.Point(638, 79)
        Me.CHB_Shobe_Bed.Name = "CHB_Shobe_Bed"
        Me.CHB_Shobe_Bed.Size = New System.Drawing.Size(68, 33)
        Me.CHB_Shobe_Bed.TabIndex = 18
        Me.CHB_Shobe_Bed.Text = "شعبه:"
        Me.CHB_Shobe_Bed.UseVisualStyleBackColor = False
        '
        'Z_Shobe_Bed
        '
        Me.Z_Shobe_Bed.BackColor = System.Drawing.Color.Transparent
        Me.Z_Shobe_Bed.Caption = ""
        Me.Z_Shobe_Bed.Enabled = False
        Me.Z_Shobe_Bed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Shobe_Bed.ID = "0"
        Me.Z_Shobe_Bed.IS_NextFocus = True
        Me.Z_Shobe_Bed.Kala_NoeCode = 0
        Me.Z_Shobe_Bed.Location = New System.Drawing.Point(13, 77)
        Me.Z_Shobe_Bed.Name = "Z_Shobe_Bed"
        Me.Z_Shobe_Bed.Name_Code = "Code_Shobe"
        Me.Z_Shobe_Bed.Name_Name = "Name_Shobe"
        Me.Z_Shobe_Bed.Name_Table = "S_Shobe_List"
        Me.Z_Shobe_Bed.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe_List
        Me.Z_Shobe_Bed.NoeCode = 0
        Me.Z_Shobe_Bed.Size = New System.Drawing.Size(561, 36)
        Me.Z_Shobe_Bed.SQL = Nothing
        Me.Z_Shobe_Bed.TabIndex = 19
        Me.Z_Shobe_Bed.Value = CType(0, Long)
        '
        'Z_ACC1
        '
        Me.Z_ACC1.BackColor = System.Drawing.Color.Transparent
        Me.Z_ACC1.Caption = "ارتباط با حسابداری:"
        Me.Z_ACC1.Code_Dore = "1394"
        Me.Z_ACC1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_ACC1.ID = ""
        Me.Z_ACC1.Location = New System.Drawing.Point(13, 32)
        Me.Z_ACC1.Name = "Z_ACC1"
        Me.Z_ACC1.Name_Function = "dbo.H_Name_Hesab"
        Me.Z_ACC1.Size = New System.Drawing.Size(693, 36)
        Me.Z_ACC1.TabIndex = 0
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(490, 37)
        Me.Z_User_Combo1.TabIndex = 4
        '
        'Frm_AN_Contact
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(742, 590)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_AN_Contact"
        Me.Text = "تعریف مخاطبین"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRais As ESH.Tools.Textbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAdd As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As ESH.Tools.Textbox
    Friend WithEvents Z_Sl_Takhasos As Z_Select
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSite As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFax As ESH.Tools.Textbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_ACC1 As ESH.Tools.Z_ACC
    Friend WithEvents CHB_Personel_Bed As ESH.Tools.Checkbox
    Friend WithEvents Z_Personel_Bed As Z_SH
    Friend WithEvents CHB_Shobe_Bed As ESH.Tools.Checkbox
    Friend WithEvents Z_Shobe_Bed As Z_SH
    Friend WithEvents Z_User_Combo1 As Z_User_Combo
End Class
