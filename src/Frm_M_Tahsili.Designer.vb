<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Tahsili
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
        Dim Cls_Custome1 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Afrad = New Renbeno.Z_SH()
        Me.Z_Atach1 = New ESH.Tools.Z_Atach()
        Me.Z_SL_Reshte = New Renbeno.Z_Select()
        Me.Z_SL_Paye_Tahsil = New Renbeno.Z_Select()
        Me.txt_Sal = New ESH.Tools.Textbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Moadel = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_Vahed_Pas = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_Vahed_Rad = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_Doros = New ESH.Tools.Textbox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Z_Amozehgah = New Renbeno.Z_SH()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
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
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(618, 30)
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
        Me.CmdSave.Location = New System.Drawing.Point(745, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك ا" & _
        "طلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_LTR
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(674, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(108, 36)
        Me.txtCode.TabIndex = 0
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
        Me.GroupBox1.Location = New System.Drawing.Point(13, 490)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(852, 68)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(149, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(494, 37)
        Me.Z_User_Combo1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(766, 308)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(8, 279)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(752, 97)
        Me.txtMatn.TabIndex = 5
        Me.txtMatn.Value = ""
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(788, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Z_Date1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Z_Afrad)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(829, 74)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Z_Date1
        '
        Me.Z_Date1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(445, 26)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Afrad
        '
        Me.Z_Afrad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Afrad.Caption = "مددجو:"
        Me.Z_Afrad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Afrad.ID = "0"
        Me.Z_Afrad.IS_NextFocus = True
        Me.Z_Afrad.IS_Shobe_Filter = True
        Me.Z_Afrad.IS_Sub_Data = False
        Me.Z_Afrad.Kala_NoeCode = 0
        Me.Z_Afrad.Location = New System.Drawing.Point(7, 26)
        Me.Z_Afrad.Name = "Z_Afrad"
        Me.Z_Afrad.Name_Code = "Code_MA"
        Me.Z_Afrad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Afrad.Name_Table = "M_Afrad"
        Me.Z_Afrad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Afrad.NoeCode = 0
        Me.Z_Afrad.Size = New System.Drawing.Size(432, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.SQL_Shobe = Nothing
        Me.Z_Afrad.TabIndex = 2
        Me.Z_Afrad.Value = CType(0, Long)
        '
        'Z_Atach1
        '
        Me.Z_Atach1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Z_Atach1.Caption = "پیوستها:"
        Me.Z_Atach1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Atach1.Location = New System.Drawing.Point(12, 455)
        Me.Z_Atach1.Name = "Z_Atach1"
        Me.Z_Atach1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Atach1.Size = New System.Drawing.Size(857, 35)
        Me.Z_Atach1.TabIndex = 7
        '
        'Z_SL_Reshte
        '
        Me.Z_SL_Reshte.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Reshte.Caption = "رشته تحصیلی:"
        Me.Z_SL_Reshte.Caption_Visible = True
        Me.Z_SL_Reshte.Code = CType(0, Long)
        Me.Z_SL_Reshte.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Reshte.ID = CType(225, Long)
        Me.Z_SL_Reshte.IS_Check = False
        Me.Z_SL_Reshte.IS_NextFocus = True
        Me.Z_SL_Reshte.Location = New System.Drawing.Point(161, 102)
        Me.Z_SL_Reshte.Name = "Z_SL_Reshte"
        Me.Z_SL_Reshte.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_A_Reshte_Tahsil
        Me.Z_SL_Reshte.Size = New System.Drawing.Size(336, 36)
        Me.Z_SL_Reshte.SQL_Filter = Nothing
        Me.Z_SL_Reshte.TabIndex = 2
        Me.Z_SL_Reshte.Value = CType(225, Long)
        '
        'Z_SL_Paye_Tahsil
        '
        Me.Z_SL_Paye_Tahsil.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Paye_Tahsil.Caption = "پایه تحصیلی:"
        Me.Z_SL_Paye_Tahsil.Caption_Visible = True
        Me.Z_SL_Paye_Tahsil.Code = CType(0, Long)
        Me.Z_SL_Paye_Tahsil.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Paye_Tahsil.ID = CType(224, Long)
        Me.Z_SL_Paye_Tahsil.IS_Check = False
        Me.Z_SL_Paye_Tahsil.IS_NextFocus = True
        Me.Z_SL_Paye_Tahsil.Location = New System.Drawing.Point(503, 102)
        Me.Z_SL_Paye_Tahsil.Name = "Z_SL_Paye_Tahsil"
        Me.Z_SL_Paye_Tahsil.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_A_Paye_Tahsil
        Me.Z_SL_Paye_Tahsil.Size = New System.Drawing.Size(336, 36)
        Me.Z_SL_Paye_Tahsil.SQL_Filter = Nothing
        Me.Z_SL_Paye_Tahsil.TabIndex = 1
        Me.Z_SL_Paye_Tahsil.Value = CType(224, Long)
        '
        'txt_Sal
        '
        Me.txt_Sal.IS_NextFocus = True
        Me.txt_Sal.IS_No_Clear = False
        Me.txt_Sal.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_LTR
        Me.txt_Sal.IS_Validate = True
        Me.txt_Sal.Location = New System.Drawing.Point(8, 102)
        Me.txt_Sal.MaxLength = 4
        Me.txt_Sal.Name = "txt_Sal"
        Me.txt_Sal.Size = New System.Drawing.Size(45, 36)
        Me.txt_Sal.TabIndex = 3
        Me.txt_Sal.Text = "0"
        Me.txt_Sal.Value = CType(0, Long)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(61, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "سال تحصیلی:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Moadel
        '
        Me.txt_Moadel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Moadel.IS_NextFocus = True
        Me.txt_Moadel.IS_No_Clear = False
        Me.txt_Moadel.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_Ashar
        Me.txt_Moadel.IS_Validate = True
        Me.txt_Moadel.Location = New System.Drawing.Point(647, 77)
        Me.txt_Moadel.MaxLength = 5
        Me.txt_Moadel.Name = "txt_Moadel"
        Me.txt_Moadel.Size = New System.Drawing.Size(45, 36)
        Me.txt_Moadel.TabIndex = 2
        Me.txt_Moadel.Text = "0"
        Me.txt_Moadel.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(698, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 29)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "معدل پایان دوره:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Vahed_Pas
        '
        Me.txt_Vahed_Pas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Vahed_Pas.IS_NextFocus = True
        Me.txt_Vahed_Pas.IS_No_Clear = False
        Me.txt_Vahed_Pas.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_LTR
        Me.txt_Vahed_Pas.IS_Validate = False
        Me.txt_Vahed_Pas.Location = New System.Drawing.Point(412, 77)
        Me.txt_Vahed_Pas.MaxLength = 2
        Me.txt_Vahed_Pas.Name = "txt_Vahed_Pas"
        Me.txt_Vahed_Pas.Size = New System.Drawing.Size(45, 36)
        Me.txt_Vahed_Pas.TabIndex = 3
        Me.txt_Vahed_Pas.Text = "0"
        Me.txt_Vahed_Pas.Value = CType(0, Long)
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(463, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(178, 29)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "تعداد واحد های پاس شده:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Vahed_Rad
        '
        Me.txt_Vahed_Rad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Vahed_Rad.IS_NextFocus = True
        Me.txt_Vahed_Rad.IS_No_Clear = False
        Me.txt_Vahed_Rad.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_LTR
        Me.txt_Vahed_Rad.IS_Validate = False
        Me.txt_Vahed_Rad.Location = New System.Drawing.Point(206, 77)
        Me.txt_Vahed_Rad.MaxLength = 2
        Me.txt_Vahed_Rad.Name = "txt_Vahed_Rad"
        Me.txt_Vahed_Rad.Size = New System.Drawing.Size(45, 36)
        Me.txt_Vahed_Rad.TabIndex = 4
        Me.txt_Vahed_Rad.Text = "0"
        Me.txt_Vahed_Rad.Value = CType(0, Long)
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(257, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 29)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "تعداد واحدهای افتاده:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(388, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 29)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "دروس ضعیف:"
        '
        'txt_Doros
        '
        Me.txt_Doros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Doros.IS_NextFocus = True
        Me.txt_Doros.IS_No_Clear = False
        Me.txt_Doros.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Doros.IS_Validate = False
        Me.txt_Doros.Location = New System.Drawing.Point(7, 28)
        Me.txt_Doros.MaxLength = 50
        Me.txt_Doros.Multiline = True
        Me.txt_Doros.Name = "txt_Doros"
        Me.txt_Doros.Size = New System.Drawing.Size(379, 36)
        Me.txt_Doros.TabIndex = 1
        Me.txt_Doros.Value = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_Amozehgah)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txt_Doros)
        Me.GroupBox3.Controls.Add(Me.txt_Vahed_Rad)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txt_Vahed_Pas)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txt_Moadel)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 146)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(829, 121)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        '
        'Z_Amozehgah
        '
        Me.Z_Amozehgah.BackColor = System.Drawing.Color.Transparent
        Me.Z_Amozehgah.Caption = "نام آموزشگاه:"
        Me.Z_Amozehgah.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Amozehgah.ID = "0"
        Me.Z_Amozehgah.IS_NextFocus = True
        Me.Z_Amozehgah.IS_Shobe_Filter = True
        Me.Z_Amozehgah.IS_Sub_Data = False
        Me.Z_Amozehgah.Kala_NoeCode = 0
        Me.Z_Amozehgah.Location = New System.Drawing.Point(496, 28)
        Me.Z_Amozehgah.Name = "Z_Amozehgah"
        Me.Z_Amozehgah.Name_Code = "Code_Amozeshgah"
        Me.Z_Amozehgah.Name_Name = "Name_Amozeshgah"
        Me.Z_Amozehgah.Name_Table = "M_Amozeshgah"
        Me.Z_Amozehgah.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Amozeshgah
        Me.Z_Amozehgah.NoeCode = 0
        Me.Z_Amozehgah.Size = New System.Drawing.Size(327, 36)
        Me.Z_Amozehgah.SQL = Nothing
        Me.Z_Amozehgah.SQL_Shobe = Nothing
        Me.Z_Amozehgah.TabIndex = 0
        Me.Z_Amozehgah.Value = CType(0, Long)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(13, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(852, 431)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txt_Sal)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Z_SL_Paye_Tahsil)
        Me.TabPage1.Controls.Add(Me.Z_SL_Reshte)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(844, 389)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "سوابق"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(844, 389)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(104, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "M_Tahsili"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 370)
        Me.Z_Costume1.TabIndex = 2
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'Frm_M_Tahsili
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(878, 565)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Z_Atach1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Tahsili"
        Me.Text = "سوابق آموزشی مددجویان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Afrad As Renbeno.Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Atach1 As ESH.Tools.Z_Atach
    Friend WithEvents Z_SL_Reshte As Renbeno.Z_Select
    Friend WithEvents Z_SL_Paye_Tahsil As Renbeno.Z_Select
    Friend WithEvents txt_Sal As ESH.Tools.Textbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Moadel As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Vahed_Pas As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_Vahed_Rad As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_Doros As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents Z_Amozehgah As Renbeno.Z_SH
End Class
