<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_HG_Kasr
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
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Bloke = New ESH.Tools.ComboBox()
        Me.Z_SUM_Madad1 = New Renbeno.Z_SUM_Madad()
        Me.CHB_Mosavabe = New ESH.Tools.Checkbox()
        Me.lblHorof = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Afrad = New Renbeno.Z_SH()
        Me.Z_Masavabe = New Renbeno.Z_SH()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Z_Sl_Kasr = New Renbeno.Z_Select()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Kasr = New ESH.Tools.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Price = New ESH.Tools.Z_Price()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_Date3 = New Renbeno.Z_Date()
        Me.txtNUM = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.[Info]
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
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(693, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(216, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 29)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "وضعیت:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_Bloke
        '
        Me.CB_Bloke.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Bloke.FormattingEnabled = True
        Me.CB_Bloke.IS_NextFocus = True
        Me.CB_Bloke.Items.AddRange(New Object() {"بلوکه شود", "محاسبه شود"})
        Me.CB_Bloke.Location = New System.Drawing.Point(81, 24)
        Me.CB_Bloke.Name = "CB_Bloke"
        Me.CB_Bloke.Size = New System.Drawing.Size(127, 37)
        Me.CB_Bloke.TabIndex = 2
        Me.CB_Bloke.Value = -1
        '
        'Z_SUM_Madad1
        '
        Me.Z_SUM_Madad1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SUM_Madad1.Location = New System.Drawing.Point(11, 170)
        Me.Z_SUM_Madad1.Name = "Z_SUM_Madad1"
        Me.Z_SUM_Madad1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_SUM_Madad1.Size = New System.Drawing.Size(324, 199)
        Me.Z_SUM_Madad1.TabIndex = 30
        '
        'CHB_Mosavabe
        '
        Me.CHB_Mosavabe.AutoSize = True
        Me.CHB_Mosavabe.IS_NextFocus = True
        Me.CHB_Mosavabe.Location = New System.Drawing.Point(722, 359)
        Me.CHB_Mosavabe.Name = "CHB_Mosavabe"
        Me.CHB_Mosavabe.Size = New System.Drawing.Size(77, 33)
        Me.CHB_Mosavabe.TabIndex = 7
        Me.CHB_Mosavabe.Text = "مصوبه:"
        Me.CHB_Mosavabe.UseVisualStyleBackColor = True
        '
        'lblHorof
        '
        Me.lblHorof.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHorof.AutoSize = True
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof.Location = New System.Drawing.Point(12, 7)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof.Size = New System.Drawing.Size(157, 29)
        Me.lblHorof.TabIndex = 15
        Me.lblHorof.Text = "------------------"
        Me.lblHorof.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtCode)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Z_Date1)
        Me.GroupBox5.Controls.Add(Me.Z_Afrad)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 21)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(800, 70)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(673, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(67, 36)
        Me.txtCode.TabIndex = 0
        Me.txtCode.Text = "0"
        Me.txtCode.Value = 0L
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(741, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "رسيد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(616, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(443, 26)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Afrad
        '
        Me.Z_Afrad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Afrad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Afrad.Caption = "مددجو:"
        Me.Z_Afrad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Afrad.ID = "0"
        Me.Z_Afrad.IS_NextFocus = True
        Me.Z_Afrad.IS_Shobe_Filter = True
        Me.Z_Afrad.IS_Sub_Data = False
        Me.Z_Afrad.Kala_NoeCode = 0
        Me.Z_Afrad.Location = New System.Drawing.Point(6, 26)
        Me.Z_Afrad.Name = "Z_Afrad"
        Me.Z_Afrad.Name_Code = "Code_MA"
        Me.Z_Afrad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Afrad.Name_Table = "M_Afrad"
        Me.Z_Afrad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Afrad.NoeCode = 1
        Me.Z_Afrad.Size = New System.Drawing.Size(431, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.SQL_Shobe = Nothing
        Me.Z_Afrad.TabIndex = 2
        Me.Z_Afrad.Value = 0L
        '
        'Z_Masavabe
        '
        Me.Z_Masavabe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Masavabe.Caption = ""
        Me.Z_Masavabe.Enabled = False
        Me.Z_Masavabe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Masavabe.ID = "0"
        Me.Z_Masavabe.IS_NextFocus = True
        Me.Z_Masavabe.IS_Shobe_Filter = True
        Me.Z_Masavabe.IS_Sub_Data = True
        Me.Z_Masavabe.Kala_NoeCode = 0
        Me.Z_Masavabe.Location = New System.Drawing.Point(356, 357)
        Me.Z_Masavabe.Name = "Z_Masavabe"
        Me.Z_Masavabe.Name_Code = "Code_M_Mosavabe"
        Me.Z_Masavabe.Name_Name = "'مصوبه شماره ' + ltrim(Code_M_Mosavabe) "
        Me.Z_Masavabe.Name_Table = "M_Mosavabe"
        Me.Z_Masavabe.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Mosavabe
        Me.Z_Masavabe.NoeCode = 0
        Me.Z_Masavabe.Size = New System.Drawing.Size(361, 36)
        Me.Z_Masavabe.SQL = Nothing
        Me.Z_Masavabe.SQL_Shobe = " "
        Me.Z_Masavabe.TabIndex = 6
        Me.Z_Masavabe.Value = 0L
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Z_Sl_Kasr)
        Me.GroupBox4.Controls.Add(Me.Z_Hesab)
        Me.GroupBox4.Location = New System.Drawing.Point(347, 168)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(465, 115)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'Z_Sl_Kasr
        '
        Me.Z_Sl_Kasr.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Kasr.Caption = "نوع کسر و اضافه:"
        Me.Z_Sl_Kasr.Caption_Visible = True
        Me.Z_Sl_Kasr.Code = 0L
        Me.Z_Sl_Kasr.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Kasr.ID = 260L
        Me.Z_Sl_Kasr.IS_Check = False
        Me.Z_Sl_Kasr.IS_NextFocus = True
        Me.Z_Sl_Kasr.Location = New System.Drawing.Point(9, 71)
        Me.Z_Sl_Kasr.Name = "Z_Sl_Kasr"
        Me.Z_Sl_Kasr.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_HG_Kasr
        Me.Z_Sl_Kasr.Size = New System.Drawing.Size(448, 36)
        Me.Z_Sl_Kasr.SQL_Filter = Nothing
        Me.Z_Sl_Kasr.TabIndex = 1
        Me.Z_Sl_Kasr.Value = 260L
        '
        'Z_Hesab
        '
        Me.Z_Hesab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل هزینه:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.IS_Shobe_Filter = False
        Me.Z_Hesab.IS_Sub_Data = False
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(9, 23)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(448, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =2"
        Me.Z_Hesab.SQL_Shobe = Nothing
        Me.Z_Hesab.TabIndex = 0
        Me.Z_Hesab.Value = 0L
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(645, 300)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(122, 36)
        Me.Z_Date2.TabIndex = 3
        Me.Z_Date2.Value = "1387/01"
        Me.Z_Date2.Z_IS_No_Roz = True
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.CB_Kasr)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Z_Price)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.CB_Bloke)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 93)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(793, 73)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(508, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 29)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "نوع:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_Kasr
        '
        Me.CB_Kasr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_Kasr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Kasr.FormattingEnabled = True
        Me.CB_Kasr.IS_NextFocus = True
        Me.CB_Kasr.Items.AddRange(New Object() {"به مستمری اضافه شود", "از مستمری کسر شود"})
        Me.CB_Kasr.Location = New System.Drawing.Point(300, 25)
        Me.CB_Kasr.Name = "CB_Kasr"
        Me.CB_Kasr.Size = New System.Drawing.Size(206, 37)
        Me.CB_Kasr.TabIndex = 1
        Me.CB_Kasr.Value = -1
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(734, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 29)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "مبلغ:"
        '
        'Z_Price
        '
        Me.Z_Price.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Big_Price = False
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(597, 25)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price.TabIndex = 0
        Me.Z_Price.text = "0"
        Me.Z_Price.Value = 0R
        Me.Z_Price.z_Price = 0R
        Me.Z_Price.z_RedOnly = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(555, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 29)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ریال"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(731, 408)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 405)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(706, 36)
        Me.txtMatn.TabIndex = 8
        Me.txtMatn.Value = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 447)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 68)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(134, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(536, 37)
        Me.Z_User_Combo1.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(773, 304)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 29)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "از:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(615, 304)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 29)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "تا:"
        '
        'Z_Date3
        '
        Me.Z_Date3.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date3.IS_NextFocus = True
        Me.Z_Date3.Location = New System.Drawing.Point(487, 300)
        Me.Z_Date3.Name = "Z_Date3"
        Me.Z_Date3.Size = New System.Drawing.Size(122, 36)
        Me.Z_Date3.TabIndex = 4
        Me.Z_Date3.Value = "1387/01"
        Me.Z_Date3.Z_IS_No_Roz = True
        Me.Z_Date3.z_IS_No_Sale = True
        '
        'txtNUM
        '
        Me.txtNUM.IS_NextFocus = True
        Me.txtNUM.IS_No_Clear = False
        Me.txtNUM.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtNUM.IS_Validate = False
        Me.txtNUM.Location = New System.Drawing.Point(356, 300)
        Me.txtNUM.MaxLength = 6
        Me.txtNUM.Name = "txtNUM"
        Me.txtNUM.Size = New System.Drawing.Size(67, 36)
        Me.txtNUM.TabIndex = 5
        Me.txtNUM.Text = "1"
        Me.txtNUM.Value = 1L
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(424, 304)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 29)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "ماه:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_M_HG_Kasr
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(821, 527)
        Me.Controls.Add(Me.txtNUM)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Z_Date3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.Z_SUM_Madad1)
        Me.Controls.Add(Me.CHB_Mosavabe)
        Me.Controls.Add(Me.lblHorof)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Z_Masavabe)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_HG_Kasr"
        Me.Text = "کسر و اضافات مستمری مددجویان"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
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
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Afrad As Renbeno.Z_SH
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Sl_Kasr As Renbeno.Z_Select
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_SUM_Madad1 As Renbeno.Z_SUM_Madad
    Friend WithEvents Z_Masavabe As Renbeno.Z_SH
    Friend WithEvents CHB_Mosavabe As ESH.Tools.Checkbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB_Kasr As ESH.Tools.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_Bloke As ESH.Tools.ComboBox
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_Date3 As Renbeno.Z_Date
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNUM As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
