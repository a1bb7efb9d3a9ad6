<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Android_Users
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
        Dim Cls_Custome1 As Cls_Custome = New Cls_Custome()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CHB_Pass = New ESH.Tools.Checkbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPass2 = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPass = New ESH.Tools.Textbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_name = New ESH.Tools.Textbox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.Z_List_Users = New ESH.Tools.Z_List()
        Me.Z_SL_Mohaghegh = New Renbeno.Z_Select()
        Me.Z_SH_User = New Renbeno.Z_SH()
        Me.IS_Tahghigh = New ESH.Tools.Checkbox()
        Me.Code_SN = New Renbeno.Z_SH()
        Me.Code_KT = New Renbeno.Z_SH()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage_Permi = New System.Windows.Forms.TabPage()
        Me.IS_Taj = New ESH.Tools.Checkbox()
        Me.IS_Naghd = New ESH.Tools.Checkbox()
        Me.IS_Edit_Address = New ESH.Tools.Checkbox()
        Me.IS_Takhlie_New = New ESH.Tools.Checkbox()
        Me.IS_Takhlie = New ESH.Tools.Checkbox()
        Me.IS_Edit_Price = New ESH.Tools.Checkbox()
        Me.IS_Ghabz = New ESH.Tools.Checkbox()
        Me.IS_TajT = New ESH.Tools.Checkbox()
        Me.IS_GPS_Location = New ESH.Tools.Checkbox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.TabPage_Permi.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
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
        Me.CmdSave.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(710, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اط" & _
        "لاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(635, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(103, 36)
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 514)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(817, 68)
        Me.GroupBox1.TabIndex = 2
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(739, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد کاربر:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CHB_Pass)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.txtPass2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.txtPass)
        Me.GroupBox5.Controls.Add(Me.txtCode)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.txt_name)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(816, 120)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'CHB_Pass
        '
        Me.CHB_Pass.AutoSize = True
        Me.CHB_Pass.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Pass.Checked = True
        Me.CHB_Pass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHB_Pass.IS_NextFocus = True
        Me.CHB_Pass.Location = New System.Drawing.Point(683, 77)
        Me.CHB_Pass.Name = "CHB_Pass"
        Me.CHB_Pass.Size = New System.Drawing.Size(122, 33)
        Me.CHB_Pass.TabIndex = 4
        Me.CHB_Pass.Text = "تغییر رمز عبور:"
        Me.CHB_Pass.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(365, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 29)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "تكرار كلمه عبور:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPass2
        '
        Me.txtPass2.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtPass2.IS_NextFocus = True
        Me.txtPass2.IS_No_Clear = False
        Me.txtPass2.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtPass2.IS_Validate = True
        Me.txtPass2.Location = New System.Drawing.Point(223, 80)
        Me.txtPass2.MaxLength = 50
        Me.txtPass2.Name = "txtPass2"
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass2.Size = New System.Drawing.Size(136, 27)
        Me.txtPass2.TabIndex = 8
        Me.txtPass2.Value = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(601, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 29)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "كلمه عبور:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPass
        '
        Me.txtPass.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtPass.IS_NextFocus = True
        Me.txtPass.IS_No_Clear = False
        Me.txtPass.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtPass.IS_Validate = True
        Me.txtPass.Location = New System.Drawing.Point(482, 78)
        Me.txtPass.MaxLength = 50
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(117, 27)
        Me.txtPass.TabIndex = 6
        Me.txtPass.Value = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(565, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 29)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "نام کاربر:"
        '
        'txt_name
        '
        Me.txt_name.IS_NextFocus = True
        Me.txt_name.IS_No_Clear = False
        Me.txt_name.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_name.IS_Validate = False
        Me.txt_name.Location = New System.Drawing.Point(223, 26)
        Me.txt_name.MaxLength = 100
        Me.txt_name.Name = "txt_name"
        Me.txt_name.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_name.Size = New System.Drawing.Size(336, 36)
        Me.txt_name.TabIndex = 3
        Me.txt_name.Value = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage_Permi)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 138)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(817, 370)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.IS_GPS_Location)
        Me.TabPage1.Controls.Add(Me.Z_Pic1)
        Me.TabPage1.Controls.Add(Me.Z_List_Users)
        Me.TabPage1.Controls.Add(Me.Z_SL_Mohaghegh)
        Me.TabPage1.Controls.Add(Me.Z_SH_User)
        Me.TabPage1.Controls.Add(Me.IS_Tahghigh)
        Me.TabPage1.Controls.Add(Me.Code_SN)
        Me.TabPage1.Controls.Add(Me.Code_KT)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(809, 328)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "اطلاعات پایه"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(16, 114)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(170, 203)
        Me.Z_Pic1.TabIndex = 13
        '
        'Z_List_Users
        '
        Me.Z_List_Users.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Users.Caption = "به کاربرانی که اجازه پیام دارد"
        Me.Z_List_Users.Caption_Visible = True
        Me.Z_List_Users.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Users.ID = Nothing
        Me.Z_List_Users.ID_Full = ""
        Me.Z_List_Users.IS_User_List = True
        Me.Z_List_Users.Location = New System.Drawing.Point(203, 125)
        Me.Z_List_Users.Name = "Z_List_Users"
        Me.Z_List_Users.Noe_SC = 0
        Me.Z_List_Users.Size = New System.Drawing.Size(588, 36)
        Me.Z_List_Users.TabIndex = 12
        Me.Z_List_Users.Value = Nothing
        '
        'Z_SL_Mohaghegh
        '
        Me.Z_SL_Mohaghegh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mohaghegh.Caption = "پذیرش کننده:"
        Me.Z_SL_Mohaghegh.Caption_Visible = False
        Me.Z_SL_Mohaghegh.Code = CType(0, Long)
        Me.Z_SL_Mohaghegh.Enabled = False
        Me.Z_SL_Mohaghegh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mohaghegh.ID = CType(205, Long)
        Me.Z_SL_Mohaghegh.IS_Check = False
        Me.Z_SL_Mohaghegh.IS_NextFocus = True
        Me.Z_SL_Mohaghegh.Location = New System.Drawing.Point(203, 183)
        Me.Z_SL_Mohaghegh.Name = "Z_SL_Mohaghegh"
        Me.Z_SL_Mohaghegh.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Tahgig_Mohageg
        Me.Z_SL_Mohaghegh.Size = New System.Drawing.Size(388, 36)
        Me.Z_SL_Mohaghegh.SQL_Filter = Nothing
        Me.Z_SL_Mohaghegh.TabIndex = 4
        Me.Z_SL_Mohaghegh.Value = CType(205, Long)
        '
        'Z_SH_User
        '
        Me.Z_SH_User.BackColor = System.Drawing.Color.Transparent
        Me.Z_SH_User.Caption = "کد کاربری ذخیره:"
        Me.Z_SH_User.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SH_User.ID = "0"
        Me.Z_SH_User.IS_NextFocus = True
        Me.Z_SH_User.IS_Shobe_Filter = True
        Me.Z_SH_User.IS_Sub_Data = False
        Me.Z_SH_User.Kala_NoeCode = 0
        Me.Z_SH_User.Location = New System.Drawing.Point(404, 71)
        Me.Z_SH_User.Name = "Z_SH_User"
        Me.Z_SH_User.Name_Code = "Code_User"
        Me.Z_SH_User.Name_Name = "Name_User"
        Me.Z_SH_User.Name_Table = "User_Setting"
        Me.Z_SH_User.Noe_Form = Renbeno.Z_SH.Noe_SMA.User_Setting
        Me.Z_SH_User.NoeCode = 0
        Me.Z_SH_User.Size = New System.Drawing.Size(399, 36)
        Me.Z_SH_User.SQL = Nothing
        Me.Z_SH_User.SQL_Shobe = Nothing
        Me.Z_SH_User.TabIndex = 2
        Me.Z_SH_User.Value = CType(0, Long)
        '
        'IS_Tahghigh
        '
        Me.IS_Tahghigh.AutoSize = True
        Me.IS_Tahghigh.BackColor = System.Drawing.Color.Transparent
        Me.IS_Tahghigh.IS_NextFocus = True
        Me.IS_Tahghigh.Location = New System.Drawing.Point(590, 186)
        Me.IS_Tahghigh.Name = "IS_Tahghigh"
        Me.IS_Tahghigh.Size = New System.Drawing.Size(201, 33)
        Me.IS_Tahghigh.TabIndex = 3
        Me.IS_Tahghigh.Text = "تحقیقات پرونده مددجویان"
        Me.IS_Tahghigh.UseVisualStyleBackColor = False
        '
        'Code_SN
        '
        Me.Code_SN.BackColor = System.Drawing.Color.Transparent
        Me.Code_SN.Caption = "صندوق:"
        Me.Code_SN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Code_SN.ID = "0"
        Me.Code_SN.IS_NextFocus = True
        Me.Code_SN.IS_Shobe_Filter = True
        Me.Code_SN.IS_Sub_Data = False
        Me.Code_SN.Kala_NoeCode = 0
        Me.Code_SN.Location = New System.Drawing.Point(16, 19)
        Me.Code_SN.Name = "Code_SN"
        Me.Code_SN.Name_Code = "Code_SN"
        Me.Code_SN.Name_Name = "Name_SN"
        Me.Code_SN.Name_Table = "S_Sandogh"
        Me.Code_SN.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Sandogh
        Me.Code_SN.NoeCode = 0
        Me.Code_SN.Size = New System.Drawing.Size(382, 36)
        Me.Code_SN.SQL = Nothing
        Me.Code_SN.SQL_Shobe = Nothing
        Me.Code_SN.TabIndex = 1
        Me.Code_SN.Value = CType(0, Long)
        '
        'Code_KT
        '
        Me.Code_KT.BackColor = System.Drawing.Color.Transparent
        Me.Code_KT.Caption = "تحصیلدار:"
        Me.Code_KT.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Code_KT.ID = "0"
        Me.Code_KT.IS_NextFocus = True
        Me.Code_KT.IS_Shobe_Filter = True
        Me.Code_KT.IS_Sub_Data = False
        Me.Code_KT.Kala_NoeCode = 0
        Me.Code_KT.Location = New System.Drawing.Point(404, 19)
        Me.Code_KT.Name = "Code_KT"
        Me.Code_KT.Name_Code = "Code_KT"
        Me.Code_KT.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Code_KT.Name_Table = "S_Tahsildar"
        Me.Code_KT.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Code_KT.NoeCode = 0
        Me.Code_KT.Size = New System.Drawing.Size(397, 36)
        Me.Code_KT.SQL = Nothing
        Me.Code_KT.SQL_Shobe = Nothing
        Me.Code_KT.TabIndex = 0
        Me.Code_KT.Value = CType(0, Long)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(809, 328)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اطلاعات سفارشی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(99, 7)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "H_Hamayesh"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(611, 299)
        Me.Z_Costume1.TabIndex = 3
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TMI_New, Me.TMI_Delet})
        Me.CMS.Name = "CMS"
        Me.CMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS.Size = New System.Drawing.Size(122, 48)
        '
        'TMI_New
        '
        Me.TMI_New.Name = "TMI_New"
        Me.TMI_New.Size = New System.Drawing.Size(121, 22)
        Me.TMI_New.Text = "ثبت جديد"
        '
        'TMI_Delet
        '
        Me.TMI_Delet.Name = "TMI_Delet"
        Me.TMI_Delet.Size = New System.Drawing.Size(121, 22)
        Me.TMI_Delet.Text = "حذف ثبت"
        '
        'TabPage_Permi
        '
        Me.TabPage_Permi.Controls.Add(Me.IS_TajT)
        Me.TabPage_Permi.Controls.Add(Me.IS_Taj)
        Me.TabPage_Permi.Controls.Add(Me.IS_Naghd)
        Me.TabPage_Permi.Controls.Add(Me.IS_Edit_Address)
        Me.TabPage_Permi.Controls.Add(Me.IS_Takhlie_New)
        Me.TabPage_Permi.Controls.Add(Me.IS_Takhlie)
        Me.TabPage_Permi.Controls.Add(Me.IS_Edit_Price)
        Me.TabPage_Permi.Controls.Add(Me.IS_Ghabz)
        Me.TabPage_Permi.Location = New System.Drawing.Point(4, 38)
        Me.TabPage_Permi.Name = "TabPage_Permi"
        Me.TabPage_Permi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Permi.Size = New System.Drawing.Size(809, 328)
        Me.TabPage_Permi.TabIndex = 2
        Me.TabPage_Permi.Text = "دسترسی ها"
        Me.TabPage_Permi.UseVisualStyleBackColor = True
        '
        'IS_Taj
        '
        Me.IS_Taj.AutoSize = True
        Me.IS_Taj.BackColor = System.Drawing.Color.Transparent
        Me.IS_Taj.IS_NextFocus = True
        Me.IS_Taj.Location = New System.Drawing.Point(577, 273)
        Me.IS_Taj.Name = "IS_Taj"
        Me.IS_Taj.Size = New System.Drawing.Size(214, 33)
        Me.IS_Taj.TabIndex = 22
        Me.IS_Taj.Text = "امکان دریافت سفارش تاج گل"
        Me.IS_Taj.UseVisualStyleBackColor = False
        '
        'IS_Naghd
        '
        Me.IS_Naghd.AutoSize = True
        Me.IS_Naghd.BackColor = System.Drawing.Color.Transparent
        Me.IS_Naghd.IS_NextFocus = True
        Me.IS_Naghd.Location = New System.Drawing.Point(614, 234)
        Me.IS_Naghd.Name = "IS_Naghd"
        Me.IS_Naghd.Size = New System.Drawing.Size(177, 33)
        Me.IS_Naghd.TabIndex = 20
        Me.IS_Naghd.Text = "امکان دریافت وجوه نقد"
        Me.IS_Naghd.UseVisualStyleBackColor = False
        '
        'IS_Edit_Address
        '
        Me.IS_Edit_Address.AutoSize = True
        Me.IS_Edit_Address.BackColor = System.Drawing.Color.Transparent
        Me.IS_Edit_Address.IS_NextFocus = True
        Me.IS_Edit_Address.Location = New System.Drawing.Point(589, 108)
        Me.IS_Edit_Address.Name = "IS_Edit_Address"
        Me.IS_Edit_Address.Size = New System.Drawing.Size(202, 33)
        Me.IS_Edit_Address.TabIndex = 16
        Me.IS_Edit_Address.Text = "امکان اصلاح موقعیت خیرین"
        Me.IS_Edit_Address.UseVisualStyleBackColor = False
        '
        'IS_Takhlie_New
        '
        Me.IS_Takhlie_New.AutoSize = True
        Me.IS_Takhlie_New.BackColor = System.Drawing.Color.Transparent
        Me.IS_Takhlie_New.IS_NextFocus = True
        Me.IS_Takhlie_New.Location = New System.Drawing.Point(574, 192)
        Me.IS_Takhlie_New.Name = "IS_Takhlie_New"
        Me.IS_Takhlie_New.Size = New System.Drawing.Size(217, 33)
        Me.IS_Takhlie_New.TabIndex = 21
        Me.IS_Takhlie_New.Text = "امکان صدور قبض تخلیه جدید"
        Me.IS_Takhlie_New.UseVisualStyleBackColor = False
        '
        'IS_Takhlie
        '
        Me.IS_Takhlie.AutoSize = True
        Me.IS_Takhlie.BackColor = System.Drawing.Color.Transparent
        Me.IS_Takhlie.IS_NextFocus = True
        Me.IS_Takhlie.Location = New System.Drawing.Point(589, 150)
        Me.IS_Takhlie.Name = "IS_Takhlie"
        Me.IS_Takhlie.Size = New System.Drawing.Size(202, 33)
        Me.IS_Takhlie.TabIndex = 19
        Me.IS_Takhlie.Text = "امکان عملیات تخلیه صندوق"
        Me.IS_Takhlie.UseVisualStyleBackColor = False
        '
        'IS_Edit_Price
        '
        Me.IS_Edit_Price.AutoSize = True
        Me.IS_Edit_Price.BackColor = System.Drawing.Color.Transparent
        Me.IS_Edit_Price.IS_NextFocus = True
        Me.IS_Edit_Price.Location = New System.Drawing.Point(556, 66)
        Me.IS_Edit_Price.Name = "IS_Edit_Price"
        Me.IS_Edit_Price.Size = New System.Drawing.Size(235, 33)
        Me.IS_Edit_Price.TabIndex = 18
        Me.IS_Edit_Price.Text = "امکان اصلاح مبلغ قبوض مشارکت"
        Me.IS_Edit_Price.UseVisualStyleBackColor = False
        '
        'IS_Ghabz
        '
        Me.IS_Ghabz.AutoSize = True
        Me.IS_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.IS_Ghabz.IS_NextFocus = True
        Me.IS_Ghabz.Location = New System.Drawing.Point(576, 24)
        Me.IS_Ghabz.Name = "IS_Ghabz"
        Me.IS_Ghabz.Size = New System.Drawing.Size(215, 33)
        Me.IS_Ghabz.TabIndex = 17
        Me.IS_Ghabz.Text = "امکان عملیات قبوض مشارکت"
        Me.IS_Ghabz.UseVisualStyleBackColor = False
        '
        'IS_TajT
        '
        Me.IS_TajT.AutoSize = True
        Me.IS_TajT.BackColor = System.Drawing.Color.Transparent
        Me.IS_TajT.IS_NextFocus = True
        Me.IS_TajT.Location = New System.Drawing.Point(323, 59)
        Me.IS_TajT.Name = "IS_TajT"
        Me.IS_TajT.Size = New System.Drawing.Size(152, 33)
        Me.IS_TajT.TabIndex = 23
        Me.IS_TajT.Text = "امکان تسویه تاج گل"
        Me.IS_TajT.UseVisualStyleBackColor = False
        '
        'IS_GPS_Location
        '
        Me.IS_GPS_Location.AutoSize = True
        Me.IS_GPS_Location.BackColor = System.Drawing.Color.Transparent
        Me.IS_GPS_Location.IS_NextFocus = True
        Me.IS_GPS_Location.Location = New System.Drawing.Point(539, 244)
        Me.IS_GPS_Location.Name = "IS_GPS_Location"
        Me.IS_GPS_Location.Size = New System.Drawing.Size(252, 33)
        Me.IS_GPS_Location.TabIndex = 16
        Me.IS_GPS_Location.Text = "دریافت اطلاعات موقعیت تحصیلدار"
        Me.IS_GPS_Location.UseVisualStyleBackColor = False
        '
        'Frm_Android_Users
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(838, 594)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Android_Users"
        Me.Text = "تعریف کاربران اندروید"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
        Me.TabPage_Permi.ResumeLayout(False)
        Me.TabPage_Permi.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents txt_name As ESH.Tools.Textbox
    Friend WithEvents Code_KT As Renbeno.Z_SH
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Delet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Code_SN As Renbeno.Z_SH
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPass2 As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPass As ESH.Tools.Textbox
    Friend WithEvents CHB_Pass As ESH.Tools.Checkbox
    Friend WithEvents IS_Tahghigh As ESH.Tools.Checkbox
    Friend WithEvents Z_SH_User As Renbeno.Z_SH
    Friend WithEvents Z_SL_Mohaghegh As Renbeno.Z_Select
    Friend WithEvents Z_List_Users As ESH.Tools.Z_List
    Friend WithEvents Z_Pic1 As ESH.Tools.Z_Pic
    Friend WithEvents TabPage_Permi As System.Windows.Forms.TabPage
    Friend WithEvents IS_TajT As ESH.Tools.Checkbox
    Friend WithEvents IS_Taj As ESH.Tools.Checkbox
    Friend WithEvents IS_Naghd As ESH.Tools.Checkbox
    Friend WithEvents IS_Edit_Address As ESH.Tools.Checkbox
    Friend WithEvents IS_Takhlie_New As ESH.Tools.Checkbox
    Friend WithEvents IS_Takhlie As ESH.Tools.Checkbox
    Friend WithEvents IS_Edit_Price As ESH.Tools.Checkbox
    Friend WithEvents IS_Ghabz As ESH.Tools.Checkbox
    Friend WithEvents IS_GPS_Location As ESH.Tools.Checkbox
End Class
