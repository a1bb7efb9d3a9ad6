<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Tahghigh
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
        Dim xCls_Custome As Cls_Custome = New Cls_Custome
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn_Darkhast = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Z_Date_Darkhast = New Renbeno.Z_Date
        Me.Z_Afrad = New Renbeno.Z_SH
        Me.Z_Atach1 = New ESH.Tools.Z_Atach
        Me.Z_SL_Mohaghegh = New Renbeno.Z_Select
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Z_SL_Elat = New Renbeno.Z_Select
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Z_Date_Tahghigh = New Renbeno.Z_Date
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.CMB_BGN = New ESH.Tools.ComboBox
        Me.Z_SL_Noe = New Renbeno.Z_Select
        Me.Label9 = New System.Windows.Forms.Label
        Me.CMB_Hemayat = New ESH.Tools.ComboBox
        Me.txtPishnahad_Tahghigh = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTaghir_Tahghigh = New ESH.Tools.Textbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMatn_Tahghigh = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Z_SL_Tahgig = New Renbeno.Z_Select
        Me.TbP_Mafogh = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.Z_Date_Etebar = New Renbeno.Z_Date
        Me.Z_SL_Erja = New Renbeno.Z_Select
        Me.Label5 = New System.Windows.Forms.Label
        Me.CMB_Nazar = New ESH.Tools.ComboBox
        Me.txtMatn_Adam = New ESH.Tools.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMant_Mafogh = New ESH.Tools.Textbox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Z_SL_Mafogh = New Renbeno.Z_Select
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TbP_Mafogh.SuspendLayout()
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
        Me.CmdSave.Location = New System.Drawing.Point(746, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) &
                Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(674, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(108, 36)
        Me.txtCode.TabIndex = 1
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
        Me.GroupBox1.Location = New System.Drawing.Point(11, 451)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(853, 68)
        Me.GroupBox1.TabIndex = 5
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
        Me.Label10.Location = New System.Drawing.Point(760, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn_Darkhast
        '
        Me.txtMatn_Darkhast.IS_NextFocus = True
        Me.txtMatn_Darkhast.IS_No_Clear = False
        Me.txtMatn_Darkhast.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn_Darkhast.IS_Validate = False
        Me.txtMatn_Darkhast.Location = New System.Drawing.Point(16, 143)
        Me.txtMatn_Darkhast.MaxLength = 5000
        Me.txtMatn_Darkhast.Multiline = True
        Me.txtMatn_Darkhast.Name = "txtMatn_Darkhast"
        Me.txtMatn_Darkhast.Size = New System.Drawing.Size(738, 193)
        Me.txtMatn_Darkhast.TabIndex = 4
        Me.txtMatn_Darkhast.Value = ""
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
        Me.GroupBox2.Controls.Add(Me.Z_Date_Darkhast)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Z_Afrad)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(829, 74)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Z_Date_Darkhast
        '
        Me.Z_Date_Darkhast.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_Darkhast.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Darkhast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Darkhast.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Darkhast.IS_NextFocus = True
        Me.Z_Date_Darkhast.Location = New System.Drawing.Point(445, 26)
        Me.Z_Date_Darkhast.Name = "Z_Date_Darkhast"
        Me.Z_Date_Darkhast.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Darkhast.TabIndex = 3
        Me.Z_Date_Darkhast.Value = "1387/01/01"
        Me.Z_Date_Darkhast.Z_IS_No_Roz = False
        Me.Z_Date_Darkhast.z_IS_No_Sale = True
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
        Me.Z_Afrad.NoeCode = 1
        Me.Z_Afrad.Size = New System.Drawing.Size(432, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.SQL_Shobe = Nothing
        Me.Z_Afrad.TabIndex = 4
        Me.Z_Afrad.Value = CType(0, Long)
        '
        'Z_Atach1
        '
        Me.Z_Atach1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Z_Atach1.Caption = "پیوستها:"
        Me.Z_Atach1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Atach1.Location = New System.Drawing.Point(15, 416)
        Me.Z_Atach1.Name = "Z_Atach1"
        Me.Z_Atach1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Atach1.Size = New System.Drawing.Size(849, 35)
        Me.Z_Atach1.TabIndex = 3
        '
        'Z_SL_Mohaghegh
        '
        Me.Z_SL_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mohaghegh.Caption = "محقق:"
        Me.Z_SL_Mohaghegh.Caption_Visible = True
        Me.Z_SL_Mohaghegh.Code = CType(0, Long)
        Me.Z_SL_Mohaghegh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mohaghegh.ID = CType(205, Long)
        Me.Z_SL_Mohaghegh.IS_Check = False
        Me.Z_SL_Mohaghegh.IS_NextFocus = True
        Me.Z_SL_Mohaghegh.Location = New System.Drawing.Point(16, 98)
        Me.Z_SL_Mohaghegh.Name = "Z_SL_Mohaghegh"
        Me.Z_SL_Mohaghegh.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Mohageg
        Me.Z_SL_Mohaghegh.Size = New System.Drawing.Size(413, 36)
        Me.Z_SL_Mohaghegh.SQL_Filter = Nothing
        Me.Z_SL_Mohaghegh.TabIndex = 2
        Me.Z_SL_Mohaghegh.Value = CType(205, Long)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TbP_Mafogh)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(11, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(853, 390)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_SL_Elat)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Z_SL_Mohaghegh)
        Me.TabPage1.Controls.Add(Me.txtMatn_Darkhast)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(845, 348)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "درخواست تحقیقات"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت تحقیق:"
        Me.Z_SL_Elat.Caption_Visible = True
        Me.Z_SL_Elat.Code = CType(0, Long)
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Elat.ID = CType(257, Long)
        Me.Z_SL_Elat.IS_Check = False
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(434, 98)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Elat
        Me.Z_SL_Elat.Size = New System.Drawing.Size(408, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 1
        Me.Z_SL_Elat.Value = CType(257, Long)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Date_Tahghigh)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.CMB_BGN)
        Me.TabPage2.Controls.Add(Me.Z_SL_Noe)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.CMB_Hemayat)
        Me.TabPage2.Controls.Add(Me.txtPishnahad_Tahghigh)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.txtTaghir_Tahghigh)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txtMatn_Tahghigh)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Z_SL_Tahgig)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(845, 348)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "انجام تحقیق"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Date_Tahghigh
        '
        Me.Z_Date_Tahghigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date_Tahghigh.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Tahghigh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Tahghigh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Tahghigh.IS_NextFocus = True
        Me.Z_Date_Tahghigh.Location = New System.Drawing.Point(14, 20)
        Me.Z_Date_Tahghigh.Name = "Z_Date_Tahghigh"
        Me.Z_Date_Tahghigh.Size = New System.Drawing.Size(162, 36)
        Me.Z_Date_Tahghigh.TabIndex = 4
        Me.Z_Date_Tahghigh.Value = "1387/01/01"
        Me.Z_Date_Tahghigh.Z_IS_No_Roz = False
        Me.Z_Date_Tahghigh.z_IS_No_Sale = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(182, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 29)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "تاریخ بازدید:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(721, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 29)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "وضعیت بازدید:"
        '
        'CMB_BGN
        '
        Me.CMB_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BGN.FormattingEnabled = True
        Me.CMB_BGN.IS_NextFocus = True
        Me.CMB_BGN.Items.AddRange(New Object() {"هنوز انجام نشده", "بازید انجام شد", "عدم بازدید"})
        Me.CMB_BGN.Location = New System.Drawing.Point(531, 20)
        Me.CMB_BGN.Name = "CMB_BGN"
        Me.CMB_BGN.Size = New System.Drawing.Size(184, 37)
        Me.CMB_BGN.TabIndex = 1
        Me.CMB_BGN.Value = -1
        '
        'Z_SL_Noe
        '
        Me.Z_SL_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Noe.Caption = "نوع تحقیق:"
        Me.Z_SL_Noe.Caption_Visible = True
        Me.Z_SL_Noe.Code = CType(0, Long)
        Me.Z_SL_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Noe.ID = CType(256, Long)
        Me.Z_SL_Noe.IS_Check = False
        Me.Z_SL_Noe.IS_NextFocus = True
        Me.Z_SL_Noe.Location = New System.Drawing.Point(279, 20)
        Me.Z_SL_Noe.Name = "Z_SL_Noe"
        Me.Z_SL_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Noe
        Me.Z_SL_Noe.Size = New System.Drawing.Size(246, 36)
        Me.Z_SL_Noe.SQL_Filter = Nothing
        Me.Z_SL_Noe.TabIndex = 2
        Me.Z_SL_Noe.Value = CType(256, Long)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(721, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 29)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "نوع حمایت:"
        '
        'CMB_Hemayat
        '
        Me.CMB_Hemayat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Hemayat.FormattingEnabled = True
        Me.CMB_Hemayat.IS_NextFocus = True
        Me.CMB_Hemayat.Items.AddRange(New Object() {"برقراری حمایت و مساعدت", "عدم حمایت و مساعدت"})
        Me.CMB_Hemayat.Location = New System.Drawing.Point(531, 68)
        Me.CMB_Hemayat.Name = "CMB_Hemayat"
        Me.CMB_Hemayat.Size = New System.Drawing.Size(184, 37)
        Me.CMB_Hemayat.TabIndex = 6
        Me.CMB_Hemayat.Value = -1
        '
        'txtPishnahad_Tahghigh
        '
        Me.txtPishnahad_Tahghigh.IS_NextFocus = True
        Me.txtPishnahad_Tahghigh.IS_No_Clear = False
        Me.txtPishnahad_Tahghigh.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtPishnahad_Tahghigh.IS_Validate = False
        Me.txtPishnahad_Tahghigh.Location = New System.Drawing.Point(14, 266)
        Me.txtPishnahad_Tahghigh.MaxLength = 500
        Me.txtPishnahad_Tahghigh.Multiline = True
        Me.txtPishnahad_Tahghigh.Name = "txtPishnahad_Tahghigh"
        Me.txtPishnahad_Tahghigh.Size = New System.Drawing.Size(701, 67)
        Me.txtPishnahad_Tahghigh.TabIndex = 13
        Me.txtPishnahad_Tahghigh.Value = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(721, 285)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 29)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "پیشنهاد مددکار:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTaghir_Tahghigh
        '
        Me.txtTaghir_Tahghigh.IS_NextFocus = True
        Me.txtTaghir_Tahghigh.IS_No_Clear = False
        Me.txtTaghir_Tahghigh.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtTaghir_Tahghigh.IS_Validate = False
        Me.txtTaghir_Tahghigh.Location = New System.Drawing.Point(14, 193)
        Me.txtTaghir_Tahghigh.MaxLength = 500
        Me.txtTaghir_Tahghigh.Multiline = True
        Me.txtTaghir_Tahghigh.Name = "txtTaghir_Tahghigh"
        Me.txtTaghir_Tahghigh.Size = New System.Drawing.Size(701, 67)
        Me.txtTaghir_Tahghigh.TabIndex = 11
        Me.txtTaghir_Tahghigh.Value = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(721, 193)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 67)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "تغییر در وضعیت مددجو:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMatn_Tahghigh
        '
        Me.txtMatn_Tahghigh.IS_NextFocus = True
        Me.txtMatn_Tahghigh.IS_No_Clear = False
        Me.txtMatn_Tahghigh.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn_Tahghigh.IS_Validate = False
        Me.txtMatn_Tahghigh.Location = New System.Drawing.Point(14, 120)
        Me.txtMatn_Tahghigh.MaxLength = 500
        Me.txtMatn_Tahghigh.Multiline = True
        Me.txtMatn_Tahghigh.Name = "txtMatn_Tahghigh"
        Me.txtMatn_Tahghigh.Size = New System.Drawing.Size(701, 67)
        Me.txtMatn_Tahghigh.TabIndex = 9
        Me.txtMatn_Tahghigh.Value = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(721, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 29)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "شرح تحقیق:"
        '
        'Z_SL_Tahgig
        '
        Me.Z_SL_Tahgig.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahgig.Caption = "نتیجه تحقیق:"
        Me.Z_SL_Tahgig.Caption_Visible = True
        Me.Z_SL_Tahgig.Code = CType(0, Long)
        Me.Z_SL_Tahgig.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Tahgig.ID = CType(206, Long)
        Me.Z_SL_Tahgig.IS_Check = False
        Me.Z_SL_Tahgig.IS_NextFocus = True
        Me.Z_SL_Tahgig.Location = New System.Drawing.Point(14, 69)
        Me.Z_SL_Tahgig.Name = "Z_SL_Tahgig"
        Me.Z_SL_Tahgig.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Natije
        Me.Z_SL_Tahgig.Size = New System.Drawing.Size(511, 36)
        Me.Z_SL_Tahgig.SQL_Filter = Nothing
        Me.Z_SL_Tahgig.TabIndex = 7
        Me.Z_SL_Tahgig.Value = CType(206, Long)
        '
        'TbP_Mafogh
        '
        Me.TbP_Mafogh.Controls.Add(Me.Label20)
        Me.TbP_Mafogh.Controls.Add(Me.Z_Date_Etebar)
        Me.TbP_Mafogh.Controls.Add(Me.Z_SL_Erja)
        Me.TbP_Mafogh.Controls.Add(Me.Label5)
        Me.TbP_Mafogh.Controls.Add(Me.CMB_Nazar)
        Me.TbP_Mafogh.Controls.Add(Me.txtMatn_Adam)
        Me.TbP_Mafogh.Controls.Add(Me.Label4)
        Me.TbP_Mafogh.Controls.Add(Me.txtMant_Mafogh)
        Me.TbP_Mafogh.Controls.Add(Me.Label3)
        Me.TbP_Mafogh.Controls.Add(Me.Z_SL_Mafogh)
        Me.TbP_Mafogh.Location = New System.Drawing.Point(4, 38)
        Me.TbP_Mafogh.Name = "TbP_Mafogh"
        Me.TbP_Mafogh.Padding = New System.Windows.Forms.Padding(3)
        Me.TbP_Mafogh.Size = New System.Drawing.Size(845, 348)
        Me.TbP_Mafogh.TabIndex = 4
        Me.TbP_Mafogh.Text = "تایید تحقیق"
        Me.TbP_Mafogh.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(362, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label20.Size = New System.Drawing.Size(82, 29)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "تاریخ اعتبار:"
        '
        'Z_Date_Etebar
        '
        Me.Z_Date_Etebar.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Etebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Etebar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Etebar.IS_NextFocus = True
        Me.Z_Date_Etebar.Location = New System.Drawing.Point(111, 29)
        Me.Z_Date_Etebar.Name = "Z_Date_Etebar"
        Me.Z_Date_Etebar.Size = New System.Drawing.Size(224, 36)
        Me.Z_Date_Etebar.TabIndex = 2
        Me.Z_Date_Etebar.Value = "1387/01/01"
        Me.Z_Date_Etebar.Z_IS_No_Roz = False
        Me.Z_Date_Etebar.z_IS_No_Sale = True
        '
        'Z_SL_Erja
        '
        Me.Z_SL_Erja.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Erja.Caption = "ارجاع به محقق:"
        Me.Z_SL_Erja.Caption_Visible = True
        Me.Z_SL_Erja.Code = CType(0, Long)
        Me.Z_SL_Erja.Enabled = False
        Me.Z_SL_Erja.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Erja.ID = CType(205, Long)
        Me.Z_SL_Erja.IS_Check = False
        Me.Z_SL_Erja.IS_NextFocus = True
        Me.Z_SL_Erja.Location = New System.Drawing.Point(111, 81)
        Me.Z_SL_Erja.Name = "Z_SL_Erja"
        Me.Z_SL_Erja.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Mohageg
        Me.Z_SL_Erja.Size = New System.Drawing.Size(328, 36)
        Me.Z_SL_Erja.SQL_Filter = Nothing
        Me.Z_SL_Erja.TabIndex = 5
        Me.Z_SL_Erja.Value = CType(205, Long)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(716, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 29)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "نظر مافوق:"
        '
        'CMB_Nazar
        '
        Me.CMB_Nazar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Nazar.FormattingEnabled = True
        Me.CMB_Nazar.IS_NextFocus = True
        Me.CMB_Nazar.Items.AddRange(New Object() {"تایید می شود", "تایید نمی شود"})
        Me.CMB_Nazar.Location = New System.Drawing.Point(453, 81)
        Me.CMB_Nazar.Name = "CMB_Nazar"
        Me.CMB_Nazar.Size = New System.Drawing.Size(257, 37)
        Me.CMB_Nazar.TabIndex = 4
        Me.CMB_Nazar.Value = -1
        '
        'txtMatn_Adam
        '
        Me.txtMatn_Adam.Enabled = False
        Me.txtMatn_Adam.IS_NextFocus = True
        Me.txtMatn_Adam.IS_No_Clear = False
        Me.txtMatn_Adam.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn_Adam.IS_Validate = False
        Me.txtMatn_Adam.Location = New System.Drawing.Point(9, 132)
        Me.txtMatn_Adam.MaxLength = 500
        Me.txtMatn_Adam.Multiline = True
        Me.txtMatn_Adam.Name = "txtMatn_Adam"
        Me.txtMatn_Adam.Size = New System.Drawing.Size(701, 80)
        Me.txtMatn_Adam.TabIndex = 7
        Me.txtMatn_Adam.Value = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(716, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 29)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "علت عدم تایید:"
        '
        'txtMant_Mafogh
        '
        Me.txtMant_Mafogh.IS_NextFocus = True
        Me.txtMant_Mafogh.IS_No_Clear = False
        Me.txtMant_Mafogh.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMant_Mafogh.IS_Validate = False
        Me.txtMant_Mafogh.Location = New System.Drawing.Point(9, 218)
        Me.txtMant_Mafogh.MaxLength = 500
        Me.txtMant_Mafogh.Multiline = True
        Me.txtMant_Mafogh.Name = "txtMant_Mafogh"
        Me.txtMant_Mafogh.Size = New System.Drawing.Size(701, 124)
        Me.txtMant_Mafogh.TabIndex = 9
        Me.txtMant_Mafogh.Value = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(716, 266)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "نظریه مافوق:"
        '
        'Z_SL_Mafogh
        '
        Me.Z_SL_Mafogh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mafogh.Caption = "مافوق:"
        Me.Z_SL_Mafogh.Caption_Visible = True
        Me.Z_SL_Mafogh.Code = CType(0, Long)
        Me.Z_SL_Mafogh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mafogh.ID = CType(255, Long)
        Me.Z_SL_Mafogh.IS_Check = False
        Me.Z_SL_Mafogh.IS_NextFocus = True
        Me.Z_SL_Mafogh.Location = New System.Drawing.Point(453, 29)
        Me.Z_SL_Mafogh.Name = "Z_SL_Mafogh"
        Me.Z_SL_Mafogh.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Mafogh
        Me.Z_SL_Mafogh.Size = New System.Drawing.Size(311, 36)
        Me.Z_SL_Mafogh.SQL_Filter = Nothing
        Me.Z_SL_Mafogh.TabIndex = 0
        Me.Z_SL_Mafogh.Value = CType(255, Long)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(845, 348)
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
        Me.Z_Costume1.Name_Table = "M_Tahghigh"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 329)
        Me.Z_Costume1.TabIndex = 2
        Me.Z_Costume1.xCls_Custome = xCls_Custome
        '
        'Frm_M_Tahghigh
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(874, 526)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Z_Atach1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Tahghigh"
        Me.Text = "تحقیقات پرونده مددجویان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TbP_Mafogh.ResumeLayout(False)
        Me.TbP_Mafogh.PerformLayout()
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
    Friend WithEvents txtMatn_Darkhast As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Darkhast As Renbeno.Z_Date
    Friend WithEvents Z_Afrad As Renbeno.Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Atach1 As ESH.Tools.Z_Atach
    Friend WithEvents Z_SL_Mohaghegh As Renbeno.Z_Select
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TbP_Mafogh As System.Windows.Forms.TabPage
    Friend WithEvents txtMatn_Adam As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMant_Mafogh As ESH.Tools.Textbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Mafogh As Renbeno.Z_Select
    Friend WithEvents CMB_Nazar As ESH.Tools.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Erja As Renbeno.Z_Select
    Friend WithEvents Z_SL_Tahgig As Renbeno.Z_Select
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Etebar As Renbeno.Z_Date
    Friend WithEvents Z_SL_Elat As Renbeno.Z_Select
    Friend WithEvents txtTaghir_Tahghigh As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMatn_Tahghigh As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPishnahad_Tahghigh As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CMB_Hemayat As ESH.Tools.ComboBox
    Friend WithEvents Z_SL_Noe As Renbeno.Z_Select
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CMB_BGN As ESH.Tools.ComboBox
    Friend WithEvents Z_Date_Tahghigh As Renbeno.Z_Date
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
