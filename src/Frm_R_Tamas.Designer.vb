<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_R_Tamas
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Z_Time1 = New ESH.Tools.Z_Time()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CMB_CRM = New ESH.Tools.ComboBox()
        Me.Z_CRM = New Renbeno.Z_SH()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.Z_SL_Noe = New Renbeno.Z_Select()
        Me.Z_SL_Elat = New Renbeno.Z_Select()
        Me.Z_SL_Natije = New Renbeno.Z_Select()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CmdErja = New System.Windows.Forms.Button()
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(590, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Obad
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(520, 20)
        Me.txtCode.MaxLength = 8
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(60, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(460, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاریخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(285, 20)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(220, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ساعت:"
        '
        'Z_Time1
        '
        Me.Z_Time1.IS_NextFocus = True
        Me.Z_Time1.Location = New System.Drawing.Point(130, 22)
        Me.Z_Time1.Name = "Z_Time1"
        Me.Z_Time1.Size = New System.Drawing.Size(80, 30)
        Me.Z_Time1.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(560, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "مخاطب:"
        '
        'CMB_CRM
        '
        Me.CMB_CRM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_CRM.FormattingEnabled = True
        Me.CMB_CRM.IS_NextFocus = True
        Me.CMB_CRM.Items.AddRange(New Object() {"خیر", "صندوق صدقات", "مددجو", "تحصیلدار", "پزشک", "مخاطب"})
        Me.CMB_CRM.Location = New System.Drawing.Point(400, 66)
        Me.CMB_CRM.Name = "CMB_CRM"
        Me.CMB_CRM.Size = New System.Drawing.Size(150, 37)
        Me.CMB_CRM.TabIndex = 7
        '
        'Z_CRM
        '
        Me.Z_CRM.BackColor = System.Drawing.Color.Transparent
        Me.Z_CRM.Caption = ""
        Me.Z_CRM.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_CRM.ID = "0"
        Me.Z_CRM.IS_NextFocus = True
        Me.Z_CRM.Location = New System.Drawing.Point(12, 66)
        Me.Z_CRM.Name = "Z_CRM"
        Me.Z_CRM.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_CRM.Size = New System.Drawing.Size(380, 36)
        Me.Z_CRM.SQL = Nothing
        Me.Z_CRM.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(560, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "نام:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(230, 112)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(320, 36)
        Me.txtName.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(180, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_No_Clear = False
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(12, 112)
        Me.txtTel.MaxLength = 50
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(160, 36)
        Me.txtTel.TabIndex = 12
        '
        'Z_SL_Noe
        '
        Me.Z_SL_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Noe.Caption = "نوع تماس:"
        Me.Z_SL_Noe.Caption_Visible = True
        Me.Z_SL_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Noe.IS_NextFocus = True
        Me.Z_SL_Noe.Location = New System.Drawing.Point(12, 158)
        Me.Z_SL_Noe.Name = "Z_SL_Noe"
        Me.Z_SL_Noe.Noe_Form = CType(119, Renbeno.Z_Select.Noe_SMA)
        Me.Z_SL_Noe.Size = New System.Drawing.Size(616, 36)
        Me.Z_SL_Noe.SQL_Filter = Nothing
        Me.Z_SL_Noe.TabIndex = 13
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت تماس:"
        Me.Z_SL_Elat.Caption_Visible = True
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(12, 204)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = CType(120, Renbeno.Z_Select.Noe_SMA)
        Me.Z_SL_Elat.Size = New System.Drawing.Size(616, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 14
        '
        'Z_SL_Natije
        '
        Me.Z_SL_Natije.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Natije.Caption = "نتیجه:"
        Me.Z_SL_Natije.Caption_Visible = True
        Me.Z_SL_Natije.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Natije.IS_NextFocus = True
        Me.Z_SL_Natije.Location = New System.Drawing.Point(12, 250)
        Me.Z_SL_Natije.Name = "Z_SL_Natije"
        Me.Z_SL_Natije.Noe_Form = CType(121, Renbeno.Z_Select.Noe_SMA)
        Me.Z_SL_Natije.Size = New System.Drawing.Size(616, 36)
        Me.Z_SL_Natije.SQL_Filter = Nothing
        Me.Z_SL_Natije.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(560, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 296)
        Me.txtMatn.MaxLength = 4000
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(540, 110)
        Me.txtMatn.TabIndex = 17
        '
        'CmdErja
        '
        Me.CmdErja.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdErja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdErja.Location = New System.Drawing.Point(558, 340)
        Me.CmdErja.Name = "CmdErja"
        Me.CmdErja.Size = New System.Drawing.Size(70, 35)
        Me.CmdErja.TabIndex = 19
        Me.CmdErja.Text = "ارجاع"
        Me.ToltHelp.SetToolTip(Me.CmdErja, "ارجاع تماس به کاربر")
        Me.CmdErja.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 430)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 68)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 0
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 22)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(400, 37)
        Me.Z_User_Combo1.TabIndex = 1
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(520, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Frm_R_Tamas
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.Controls.Add(Me.CmdErja)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Z_SL_Natije)
        Me.Controls.Add(Me.Z_SL_Elat)
        Me.Controls.Add(Me.Z_SL_Noe)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Z_CRM)
        Me.Controls.Add(Me.CMB_CRM)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Z_Time1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Frm_R_Tamas"
        Me.Text = "ثبت تماس"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Time1 As ESH.Tools.Z_Time
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CMB_CRM As ESH.Tools.ComboBox
    Friend WithEvents Z_CRM As Renbeno.Z_SH
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Noe As Renbeno.Z_Select
    Friend WithEvents Z_SL_Elat As Renbeno.Z_Select
    Friend WithEvents Z_SL_Natije As Renbeno.Z_Select
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdErja As System.Windows.Forms.Button
End Class
