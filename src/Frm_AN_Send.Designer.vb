<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AN_Send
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
        Me.components = New System.ComponentModel.Container
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Cmd_Ronevesht = New System.Windows.Forms.Button
        Me.cmdDaftar = New System.Windows.Forms.Button
        Me.CmdSave = New System.Windows.Forms.Button
        Me.GRP_Office = New System.Windows.Forms.GroupBox
        Me.Z_Office1 = New ESH.Tools.Z_Office
        Me.Z_Atach1 = New ESH.Tools.Z_Atach
        Me.Z_User_2 = New Z_SH
        Me.Z_Mozo = New Z_Select
        Me.Z_Noe_Send = New Z_Select
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.COM_Security = New ESH.Tools.ComboBox
        Me.COM_Fori = New ESH.Tools.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Z_Date1 = New Z_Date
        Me.txtDabir = New ESH.Tools.Textbox
        Me.txtCode = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Z_User_Combo
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPeyro = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAtf = New ESH.Tools.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Z_User_1 = New Z_SH
        Me.Z_Contact = New Z_SH
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Checkbox2 = New ESH.Tools.Checkbox
        Me.Z_Afrad = New Z_SH
        Me.Checkbox1 = New ESH.Tools.Checkbox
        Me.Z_Khayerin = New Z_SH
        Me.GRP_Office.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 3
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Cmd_Ronevesht
        '
        Me.Cmd_Ronevesht.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Ronevesht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Ronevesht.Location = New System.Drawing.Point(12, 272)
        Me.Cmd_Ronevesht.Name = "cmd_Ronevesht"
        Me.Cmd_Ronevesht.Size = New System.Drawing.Size(108, 35)
        Me.Cmd_Ronevesht.TabIndex = 9
        Me.Cmd_Ronevesht.Text = "رونوشت"
        Me.ToltHelp.SetToolTip(Me.Cmd_Ronevesht, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.Cmd_Ronevesht.UseVisualStyleBackColor = False
        '
        'cmdDaftar
        '
        Me.cmdDaftar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDaftar.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdDaftar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDaftar.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdDaftar.Location = New System.Drawing.Point(555, 24)
        Me.cmdDaftar.Name = "cmdDaftar"
        Me.cmdDaftar.Size = New System.Drawing.Size(18, 36)
        Me.cmdDaftar.TabIndex = 4
        Me.cmdDaftar.Text = "+"
        Me.ToltHelp.SetToolTip(Me.cmdDaftar, "تخصیص شماره دفتری خودکار")
        Me.cmdDaftar.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(878, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GRP_Office
        '
        Me.GRP_Office.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GRP_Office.Controls.Add(Me.Z_Office1)
        Me.GRP_Office.Location = New System.Drawing.Point(13, 313)
        Me.GRP_Office.Name = "GRP_Office"
        Me.GRP_Office.Size = New System.Drawing.Size(986, 295)
        Me.GRP_Office.TabIndex = 10
        Me.GRP_Office.TabStop = False
        Me.GRP_Office.Text = "متن نامه"
        '
        'Z_Office1
        '
        Me.Z_Office1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Office1.Location = New System.Drawing.Point(7, 23)
        Me.Z_Office1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.Z_Office1.Name = "Z_Office1"
        Me.Z_Office1.Size = New System.Drawing.Size(971, 262)
        Me.Z_Office1.TabIndex = 0
        '
        'Z_Atach1
        '
        Me.Z_Atach1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Atach1.Caption = "پیوستها:"
        Me.Z_Atach1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Atach1.Location = New System.Drawing.Point(125, 272)
        Me.Z_Atach1.Name = "Z_Atach1"
        Me.Z_Atach1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Atach1.Size = New System.Drawing.Size(482, 35)
        Me.Z_Atach1.TabIndex = 8
        '
        'Z_User_2
        '
        Me.Z_User_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_User_2.BackColor = System.Drawing.Color.Transparent
        Me.Z_User_2.Caption = "کاربر / امضاء کننده:"
        Me.Z_User_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_User_2.ID = "0"
        Me.Z_User_2.IS_NextFocus = True
        Me.Z_User_2.Kala_NoeCode = 0
        Me.Z_User_2.Location = New System.Drawing.Point(613, 148)
        Me.Z_User_2.Name = "Z_User_2"
        Me.Z_User_2.Name_Code = "Code_User"
        Me.Z_User_2.Name_Name = "Name_User"
        Me.Z_User_2.Name_Table = "User_Setting"
        Me.Z_User_2.Noe_Form = Z_SH.Noe_SMA.User_List
        Me.Z_User_2.NoeCode = 0
        Me.Z_User_2.Size = New System.Drawing.Size(385, 36)
        Me.Z_User_2.SQL = Nothing
        Me.Z_User_2.TabIndex = 2
        Me.Z_User_2.Value = CType(0, Long)
        '
        'Z_Mozo
        '
        Me.Z_Mozo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Mozo.BackColor = System.Drawing.Color.Transparent
        Me.Z_Mozo.Caption = "موضوع نامه:"
        Me.Z_Mozo.Caption_Visible = True
        Me.Z_Mozo.Code = CType(0, Long)
        Me.Z_Mozo.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mozo.ID = CType(351, Long)
        Me.Z_Mozo.IS_Check = False
        Me.Z_Mozo.IS_NextFocus = True
        Me.Z_Mozo.Location = New System.Drawing.Point(314, 149)
        Me.Z_Mozo.Name = "Z_Mozo"
        Me.Z_Mozo.Noe_Form = Z_Select.Noe_SMA.AN_Mozo
        Me.Z_Mozo.Size = New System.Drawing.Size(293, 36)
        Me.Z_Mozo.SQL_Filter = Nothing
        Me.Z_Mozo.TabIndex = 3
        Me.Z_Mozo.Value = CType(351, Long)
        '
        'Z_Noe_Send
        '
        Me.Z_Noe_Send.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Noe_Send.BackColor = System.Drawing.Color.Transparent
        Me.Z_Noe_Send.Caption = "نحوه ارسال:"
        Me.Z_Noe_Send.Caption_Visible = True
        Me.Z_Noe_Send.Code = CType(0, Long)
        Me.Z_Noe_Send.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Noe_Send.ID = CType(350, Long)
        Me.Z_Noe_Send.IS_Check = False
        Me.Z_Noe_Send.IS_NextFocus = True
        Me.Z_Noe_Send.Location = New System.Drawing.Point(12, 149)
        Me.Z_Noe_Send.Name = "Z_Noe_Send"
        Me.Z_Noe_Send.Noe_Form = Z_Select.Noe_SMA.AN_Noe_Send
        Me.Z_Noe_Send.Size = New System.Drawing.Size(294, 36)
        Me.Z_Noe_Send.SQL_Filter = Nothing
        Me.Z_Noe_Send.TabIndex = 4
        Me.Z_Noe_Send.Value = CType(350, Long)
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.cmdDaftar)
        Me.GroupBox3.Controls.Add(Me.COM_Security)
        Me.GroupBox3.Controls.Add(Me.COM_Fori)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.txtDabir)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(985, 70)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'COM_Security
        '
        Me.COM_Security.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Security.FormattingEnabled = True
        Me.COM_Security.IS_NextFocus = True
        Me.COM_Security.Items.AddRange(New Object() {"عادي", "ويژه", "محرمانه", "فوق محرمانه"})
        Me.COM_Security.Location = New System.Drawing.Point(8, 24)
        Me.COM_Security.Name = "COM_Security"
        Me.COM_Security.Size = New System.Drawing.Size(109, 37)
        Me.COM_Security.TabIndex = 9
        Me.COM_Security.Value = -1
        '
        'COM_Fori
        '
        Me.COM_Fori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Fori.FormattingEnabled = True
        Me.COM_Fori.IS_NextFocus = True
        Me.COM_Fori.Items.AddRange(New Object() {"عادي", "مهم", "فوري", "بسيار فوري"})
        Me.COM_Fori.Location = New System.Drawing.Point(199, 24)
        Me.COM_Fori.Name = "COM_Fori"
        Me.COM_Fori.Size = New System.Drawing.Size(95, 37)
        Me.COM_Fori.TabIndex = 7
        Me.COM_Fori.Value = -1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(502, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "تاریخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(353, 24)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(148, 36)
        Me.Z_Date1.TabIndex = 5
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'txtDabir
        '
        Me.txtDabir.IS_NextFocus = True
        Me.txtDabir.IS_No_Clear = False
        Me.txtDabir.IS_Number = ESH.Tools.Textbox.Noe_Text.Normal
        Me.txtDabir.IS_Validate = False
        Me.txtDabir.Location = New System.Drawing.Point(579, 24)
        Me.txtDabir.MaxLength = 10
        Me.txtDabir.Name = "txtDabir"
        Me.txtDabir.Size = New System.Drawing.Size(105, 36)
        Me.txtDabir.TabIndex = 3
        Me.txtDabir.Value = ""
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(805, 24)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(82, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Value = CType(0, Long)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(893, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره نامه:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(690, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "شماره دبیرخانه:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(113, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 29)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "طبقه بندي:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(294, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 29)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "فوريت:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 601)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(985, 68)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(221, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(503, 37)
        Me.Z_User_Combo1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(898, 275)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 29)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "کلمات کلیدی:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Normal
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(613, 272)
        Me.txtMatn.MaxLength = 150
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(286, 36)
        Me.txtMatn.TabIndex = 7
        Me.txtMatn.Value = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtPeyro)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtAtf)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Z_User_1)
        Me.GroupBox2.Controls.Add(Me.Z_Contact)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(985, 71)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'txtPeyro
        '
        Me.txtPeyro.IS_NextFocus = True
        Me.txtPeyro.IS_No_Clear = False
        Me.txtPeyro.IS_Number = ESH.Tools.Textbox.Noe_Text.Normal
        Me.txtPeyro.IS_Validate = False
        Me.txtPeyro.Location = New System.Drawing.Point(13, 27)
        Me.txtPeyro.MaxLength = 10
        Me.txtPeyro.Name = "txtPeyro"
        Me.txtPeyro.Size = New System.Drawing.Size(52, 36)
        Me.txtPeyro.TabIndex = 5
        Me.txtPeyro.Value = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(71, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 29)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "پیرو نامه:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAtf
        '
        Me.txtAtf.IS_NextFocus = True
        Me.txtAtf.IS_No_Clear = False
        Me.txtAtf.IS_Number = ESH.Tools.Textbox.Noe_Text.Normal
        Me.txtAtf.IS_Validate = False
        Me.txtAtf.Location = New System.Drawing.Point(148, 28)
        Me.txtAtf.MaxLength = 10
        Me.txtAtf.Name = "txtAtf"
        Me.txtAtf.Size = New System.Drawing.Size(52, 36)
        Me.txtAtf.TabIndex = 3
        Me.txtAtf.Value = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(199, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "عطف به نامه:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_User_1
        '
        Me.Z_User_1.BackColor = System.Drawing.Color.Transparent
        Me.Z_User_1.Caption = "کاربر / درخواست کننده:"
        Me.Z_User_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_User_1.ID = "0"
        Me.Z_User_1.IS_NextFocus = True
        Me.Z_User_1.Kala_NoeCode = 0
        Me.Z_User_1.Location = New System.Drawing.Point(601, 26)
        Me.Z_User_1.Name = "Z_User_1"
        Me.Z_User_1.Name_Code = "Code_User"
        Me.Z_User_1.Name_Name = "Name_User"
        Me.Z_User_1.Name_Table = "User_Setting"
        Me.Z_User_1.Noe_Form = Z_SH.Noe_SMA.User_List
        Me.Z_User_1.NoeCode = 0
        Me.Z_User_1.Size = New System.Drawing.Size(373, 36)
        Me.Z_User_1.SQL = Nothing
        Me.Z_User_1.TabIndex = 0
        Me.Z_User_1.Value = CType(0, Long)
        '
        'Z_Contact
        '
        Me.Z_Contact.BackColor = System.Drawing.Color.Transparent
        Me.Z_Contact.Caption = "دریافت کننده:"
        Me.Z_Contact.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Contact.ID = "0"
        Me.Z_Contact.IS_NextFocus = True
        Me.Z_Contact.Kala_NoeCode = 0
        Me.Z_Contact.Location = New System.Drawing.Point(302, 27)
        Me.Z_Contact.Name = "Z_Contact"
        Me.Z_Contact.Name_Code = "Code_TC"
        Me.Z_Contact.Name_Name = "Name_TC"
        Me.Z_Contact.Name_Table = "T_Contact"
        Me.Z_Contact.Noe_Form = Z_SH.Noe_SMA.AN_Contact
        Me.Z_Contact.NoeCode = 0
        Me.Z_Contact.Size = New System.Drawing.Size(305, 36)
        Me.Z_Contact.SQL = Nothing
        Me.Z_Contact.TabIndex = 1
        Me.Z_Contact.Value = CType(0, Long)
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Checkbox2)
        Me.GroupBox5.Controls.Add(Me.Z_Afrad)
        Me.GroupBox5.Controls.Add(Me.Checkbox1)
        Me.GroupBox5.Controls.Add(Me.Z_Khayerin)
        Me.GroupBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBox5.Location = New System.Drawing.Point(13, 184)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(987, 78)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "مرتبط با:"
        '
        'Checkbox2
        '
        Me.Checkbox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Checkbox2.AutoSize = True
        Me.Checkbox2.IS_NextFocus = True
        Me.Checkbox2.Location = New System.Drawing.Point(386, 32)
        Me.Checkbox2.Name = "Checkbox2"
        Me.Checkbox2.Size = New System.Drawing.Size(99, 33)
        Me.Checkbox2.TabIndex = 2
        Me.Checkbox2.Text = "مددجویان:"
        Me.Checkbox2.UseVisualStyleBackColor = True
        '
        'Z_Afrad
        '
        Me.Z_Afrad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Afrad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Afrad.Caption = ""
        Me.Z_Afrad.Enabled = False
        Me.Z_Afrad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Afrad.ID = "0"
        Me.Z_Afrad.IS_NextFocus = True
        Me.Z_Afrad.Kala_NoeCode = 0
        Me.Z_Afrad.Location = New System.Drawing.Point(6, 30)
        Me.Z_Afrad.Name = "Z_Afrad"
        Me.Z_Afrad.Name_Code = "Code_MA"
        Me.Z_Afrad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Afrad.Name_Table = "M_Afrad"
        Me.Z_Afrad.Noe_Form = Z_SH.Noe_SMA.M_Afrad
        Me.Z_Afrad.NoeCode = 1
        Me.Z_Afrad.Size = New System.Drawing.Size(378, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.TabIndex = 3
        Me.Z_Afrad.Value = CType(0, Long)
        '
        'Checkbox1
        '
        Me.Checkbox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Checkbox1.AutoSize = True
        Me.Checkbox1.IS_NextFocus = True
        Me.Checkbox1.Location = New System.Drawing.Point(905, 32)
        Me.Checkbox1.Name = "Checkbox1"
        Me.Checkbox1.Size = New System.Drawing.Size(75, 33)
        Me.Checkbox1.TabIndex = 0
        Me.Checkbox1.Text = "خیرین:"
        Me.Checkbox1.UseVisualStyleBackColor = True
        '
        'Z_Khayerin
        '
        Me.Z_Khayerin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Khayerin.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayerin.Caption = ""
        Me.Z_Khayerin.Enabled = False
        Me.Z_Khayerin.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayerin.ID = "0"
        Me.Z_Khayerin.IS_NextFocus = True
        Me.Z_Khayerin.Kala_NoeCode = 0
        Me.Z_Khayerin.Location = New System.Drawing.Point(528, 30)
        Me.Z_Khayerin.Name = "Z_Khayerin"
        Me.Z_Khayerin.Name_Code = "Code_KH"
        Me.Z_Khayerin.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayerin.Name_Table = "K_Khayer"
        Me.Z_Khayerin.Noe_Form = Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayerin.NoeCode = 0
        Me.Z_Khayerin.Size = New System.Drawing.Size(370, 36)
        Me.Z_Khayerin.SQL = Nothing
        Me.Z_Khayerin.TabIndex = 1
        Me.Z_Khayerin.Value = CType(0, Long)
        '
        'Frm_AN_Send
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(1011, 681)
        Me.Controls.Add(Me.Z_User_2)
        Me.Controls.Add(Me.Z_Mozo)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Z_Noe_Send)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GRP_Office)
        Me.Controls.Add(Me.Cmd_Ronevesht)
        Me.Controls.Add(Me.Z_Atach1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.MaximizeBox = True
        Me.Name = "Frm_AN_Send"
        Me.Text = "ثبت نامه های صادره"
        Me.GRP_Office.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDabir As ESH.Tools.Textbox
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Mozo As Z_Select
    Friend WithEvents Z_Office1 As ESH.Tools.Z_Office
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Noe_Send As Z_Select
    Friend WithEvents Z_Contact As Z_SH
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents COM_Security As ESH.Tools.ComboBox
    Friend WithEvents COM_Fori As ESH.Tools.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_User_1 As Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPeyro As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAtf As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_User_2 As Z_SH
    Friend WithEvents Z_Atach1 As ESH.Tools.Z_Atach
    Friend WithEvents Cmd_Ronevesht As System.Windows.Forms.Button
    Friend WithEvents cmdDaftar As System.Windows.Forms.Button
    Friend WithEvents GRP_Office As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Checkbox2 As ESH.Tools.Checkbox
    Friend WithEvents Z_Afrad As Z_SH
    Friend WithEvents Checkbox1 As ESH.Tools.Checkbox
    Friend WithEvents Z_Khayerin As Z_SH
    Friend WithEvents Z_User_Combo1 As Z_User_Combo
End Class
