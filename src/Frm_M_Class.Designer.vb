<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Class
    Inherits ESH.Tools.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Cls As New Cls_Custome
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_Name = New ESH.Tools.Textbox
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.Z_Atach1 = New ESH.Tools.Z_Atach
        Me.Z_SL_ClassType = New Renbeno.Z_Select
        Me.txt_Jalase = New ESH.Tools.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Modat = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_Gheybat = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Z_Price_Class = New ESH.Tools.Z_Price
        Me.cmb_Jens = New ESH.Tools.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Z_Lists_SH_M = New Renbeno.Z_Lists_SH
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره م" & _
                "ي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.PositiveInteger
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(674, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(108, 36)
        Me.txtCode.TabIndex = 0
        Me.txtCode.Text = "0"
        Me.txtCode.Value = 0L
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 454)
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
        Me.Label10.Location = New System.Drawing.Point(766, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.BothTextAndNumbers
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(8, 241)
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
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txt_Name)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Z_Date1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(829, 74)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(349, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 29)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "عنوان کلاس:"
        '
        'txt_Name
        '
        Me.txt_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Name.IS_NextFocus = True
        Me.txt_Name.IS_No_Clear = False
        Me.txt_Name.IS_Number = ESH.Tools.Textbox.Noe_Text.BothTextAndNumbers
        Me.txt_Name.IS_Validate = True
        Me.txt_Name.Location = New System.Drawing.Point(6, 26)
        Me.txt_Name.MaxLength = 100
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(337, 36)
        Me.txt_Name.TabIndex = 16
        Me.txt_Name.Value = ""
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
        'Z_Atach1
        '
        Me.Z_Atach1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Z_Atach1.Caption = "پیوستها:"
        Me.Z_Atach1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Atach1.Location = New System.Drawing.Point(12, 419)
        Me.Z_Atach1.Name = "Z_Atach1"
        Me.Z_Atach1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Atach1.Size = New System.Drawing.Size(857, 35)
        Me.Z_Atach1.TabIndex = 7
        '
        'Z_SL_ClassType
        '
        Me.Z_SL_ClassType.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_ClassType.Caption = "نوع کلاس:"
        Me.Z_SL_ClassType.Caption_Visible = True
        Me.Z_SL_ClassType.Code = CType(0, Long)
        Me.Z_SL_ClassType.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_ClassType.ID = CType(228, Long)
        Me.Z_SL_ClassType.IS_Check = False
        Me.Z_SL_ClassType.IS_NextFocus = True
        Me.Z_SL_ClassType.Location = New System.Drawing.Point(452, 104)
        Me.Z_SL_ClassType.Name = "Z_SL_ClassType"
        Me.Z_SL_ClassType.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Class_Type
        Me.Z_SL_ClassType.Size = New System.Drawing.Size(373, 36)
        Me.Z_SL_ClassType.SQL_Filter = Nothing
        Me.Z_SL_ClassType.TabIndex = 1
        Me.Z_SL_ClassType.Value = CType(228, Long)
        '
        'txt_Jalase
        '
        Me.txt_Jalase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Jalase.IS_NextFocus = True
        Me.txt_Jalase.IS_No_Clear = False
        Me.txt_Jalase.IS_Number = ESH.Tools.Textbox.Noe_Text.PositiveInteger
        Me.txt_Jalase.IS_Validate = True
        Me.txt_Jalase.Location = New System.Drawing.Point(671, 29)
        Me.txt_Jalase.MaxLength = 3
        Me.txt_Jalase.Name = "txt_Jalase"
        Me.txt_Jalase.Size = New System.Drawing.Size(45, 36)
        Me.txt_Jalase.TabIndex = 0
        Me.txt_Jalase.Text = "0"
        Me.txt_Jalase.Value = 0L
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(722, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 29)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "تعداد جلسات:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Modat
        '
        Me.txt_Modat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Modat.IS_NextFocus = True
        Me.txt_Modat.IS_No_Clear = False
        Me.txt_Modat.IS_Number = ESH.Tools.Textbox.Noe_Text.PositiveInteger
        Me.txt_Modat.IS_Validate = False
        Me.txt_Modat.Location = New System.Drawing.Point(445, 29)
        Me.txt_Modat.MaxLength = 3
        Me.txt_Modat.Name = "txt_Modat"
        Me.txt_Modat.Size = New System.Drawing.Size(45, 36)
        Me.txt_Modat.TabIndex = 1
        Me.txt_Modat.Text = "0"
        Me.txt_Modat.Value = 0L
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(512, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 29)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "مدت دوره(ساعت):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Gheybat
        '
        Me.txt_Gheybat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Gheybat.IS_NextFocus = True
        Me.txt_Gheybat.IS_No_Clear = False
        Me.txt_Gheybat.IS_Number = ESH.Tools.Textbox.Noe_Text.PositiveInteger
        Me.txt_Gheybat.IS_Validate = False
        Me.txt_Gheybat.Location = New System.Drawing.Point(211, 29)
        Me.txt_Gheybat.MaxLength = 2
        Me.txt_Gheybat.Name = "txt_Gheybat"
        Me.txt_Gheybat.Size = New System.Drawing.Size(45, 36)
        Me.txt_Gheybat.TabIndex = 2
        Me.txt_Gheybat.Text = "0"
        Me.txt_Gheybat.Value = 0L
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(262, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(177, 29)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "حداکثر غیبت مجاز(جلسه):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_Gheybat)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txt_Modat)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txt_Jalase)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 146)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(829, 81)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(129, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 29)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "مبلغ شهریه:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(13, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(852, 393)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_Price_Class)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cmb_Jens)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Z_SL_ClassType)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(844, 351)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "مشخصات کلاس"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_Price_Class
        '
        Me.Z_Price_Class.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Class.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Class.IS_Focus_Format = True
        Me.Z_Price_Class.IS_NextFocus = True
        Me.Z_Price_Class.Location = New System.Drawing.Point(8, 104)
        Me.Z_Price_Class.Name = "Z_Price_Class"
        Me.Z_Price_Class.Size = New System.Drawing.Size(120, 35)
        Me.Z_Price_Class.TabIndex = 3
        Me.Z_Price_Class.text = "0"
        Me.Z_Price_Class.Value = 0
        Me.Z_Price_Class.z_Price = CType(0, Double)
        Me.Z_Price_Class.z_RedOnly = False
        '
        'cmb_Jens
        '
        Me.cmb_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Jens.FormattingEnabled = True
        Me.cmb_Jens.IS_NextFocus = True
        Me.cmb_Jens.Items.AddRange(New Object() {"1 - زن", "2 - مرد", "3- مختلط"})
        Me.cmb_Jens.Location = New System.Drawing.Point(218, 104)
        Me.cmb_Jens.Name = "cmb_Jens"
        Me.cmb_Jens.Size = New System.Drawing.Size(132, 37)
        Me.cmb_Jens.TabIndex = 2
        Me.cmb_Jens.Value = -1
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(352, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 29)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "جنسیت دوره:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Lists_SH_M)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(844, 351)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "لیست ثبت نام"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Lists_SH_M
        '
        Me.Z_Lists_SH_M.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Lists_SH_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Lists_SH_M.Location = New System.Drawing.Point(6, 4)
        Me.Z_Lists_SH_M.Name = "Z_Lists_SH_M"
        Me.Z_Lists_SH_M.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Lists_SH_M.Size = New System.Drawing.Size(833, 342)
        Me.Z_Lists_SH_M.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(844, 351)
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
        Me.Z_Costume1.xCls_Custome = Cls
        '
        'Frm_M_Class
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(878, 529)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Z_Atach1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Class"
        Me.Text = "کلاسهای آموزشی"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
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
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Z_User_Combo
    Friend WithEvents Z_Atach1 As ESH.Tools.Z_Atach
    Friend WithEvents Z_SL_ClassType As Z_Select
    Friend WithEvents txt_Jalase As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Modat As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_Gheybat As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Z_Costume
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmb_Jens As ESH.Tools.ComboBox
    Friend WithEvents Z_Price_Class As ESH.Tools.Z_Price
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Lists_SH_M As Renbeno.Z_Lists_SH
    Private WithEvents txt_Name As ESH.Tools.Textbox
End Class
