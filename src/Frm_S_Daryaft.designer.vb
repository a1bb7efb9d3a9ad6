<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_S_Daryaft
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
        Dim costume1 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblHorof = New System.Windows.Forms.Label
        Me.txtCheck = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBank = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GB_Check = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtHesab = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Z_Price_Check = New ESH.Tools.Z_Price
        Me.Z_Date_Check = New Renbeno.Z_Date
        Me.Z_Price = New ESH.Tools.Z_Price
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GRP_Check = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Z_Price3 = New ESH.Tools.Z_Price
        Me.Label9 = New System.Windows.Forms.Label
        Me.Z_Price2 = New ESH.Tools.Z_Price
        Me.Z_Price1 = New ESH.Tools.Z_Price
        Me.Label4 = New System.Windows.Forms.Label
        Me.GB_Naghd = New System.Windows.Forms.GroupBox
        Me.Z_Sandogh = New Renbeno.Z_SH
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Z_Hesab = New Renbeno.Z_SH
        Me.GB_Bank = New System.Windows.Forms.GroupBox
        Me.txtFish = New ESH.Tools.Textbox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Z_Date_Variz = New Renbeno.Z_Date
        Me.lblVariz = New System.Windows.Forms.Label
        Me.Z_Bank = New Renbeno.Z_SH
        Me.CMB_Naghd = New ESH.Tools.ComboBox
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.txtGhabz = New ESH.Tools.Textbox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Z_Atach1 = New ESH.Tools.Z_Atach
        Me.GroupBox1.SuspendLayout()
        Me.GB_Check.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GRP_Check.SuspendLayout()
        Me.GB_Naghd.SuspendLayout()
        Me.GB_Bank.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.Label2.Location = New System.Drawing.Point(759, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 0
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
        Me.CmdSave.Location = New System.Drawing.Point(709, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شو" & _
                "ند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Location = New System.Drawing.Point(569, 24)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(134, 35)
        Me.cmdNew.TabIndex = 5
        Me.cmdNew.Text = "ذخیره و جدید"
        Me.ToltHelp.SetToolTip(Me.cmdNew, "(Ctrl + H)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شو" & _
                "ند")
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Adad
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(16, 23)
        Me.txtCode.MaxLength = 9
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(103, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Value = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdNew)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 471)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(134, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(434, 37)
        Me.Z_User_Combo1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(362, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 29)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "مبلغ:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(741, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 29)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "بابت:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(321, 75)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(400, 36)
        Me.txtMatn.TabIndex = 2
        Me.txtMatn.Value = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(120, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHorof
        '
        Me.lblHorof.AutoSize = True
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof.Location = New System.Drawing.Point(6, 3)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof.Size = New System.Drawing.Size(157, 29)
        Me.lblHorof.TabIndex = 15
        Me.lblHorof.Text = "------------------"
        Me.lblHorof.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCheck
        '
        Me.txtCheck.IS_NextFocus = True
        Me.txtCheck.IS_No_Clear = False
        Me.txtCheck.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtCheck.IS_Validate = True
        Me.txtCheck.Location = New System.Drawing.Point(472, 33)
        Me.txtCheck.MaxLength = 15
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.Size = New System.Drawing.Size(216, 36)
        Me.txtCheck.TabIndex = 1
        Me.txtCheck.Value = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(381, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 29)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "بانك و شعبه:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBank
        '
        Me.txtBank.IS_NextFocus = True
        Me.txtBank.IS_No_Clear = False
        Me.txtBank.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtBank.IS_Validate = False
        Me.txtBank.Location = New System.Drawing.Point(6, 76)
        Me.txtBank.MaxLength = 50
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(365, 36)
        Me.txtBank.TabIndex = 9
        Me.txtBank.Value = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(374, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 29)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "سررسيد:"
        '
        'GB_Check
        '
        Me.GB_Check.Controls.Add(Me.Label15)
        Me.GB_Check.Controls.Add(Me.txtHesab)
        Me.GB_Check.Controls.Add(Me.Label8)
        Me.GB_Check.Controls.Add(Me.Label7)
        Me.GB_Check.Controls.Add(Me.Z_Price_Check)
        Me.GB_Check.Controls.Add(Me.Label6)
        Me.GB_Check.Controls.Add(Me.txtBank)
        Me.GB_Check.Controls.Add(Me.txtCheck)
        Me.GB_Check.Controls.Add(Me.Z_Date_Check)
        Me.GB_Check.Controls.Add(Me.Label5)
        Me.GB_Check.Location = New System.Drawing.Point(8, 268)
        Me.GB_Check.Name = "GB_Check"
        Me.GB_Check.Size = New System.Drawing.Size(795, 121)
        Me.GB_Check.TabIndex = 5
        Me.GB_Check.TabStop = False
        Me.GB_Check.Text = "چك"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(694, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 29)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "شماره چک:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHesab
        '
        Me.txtHesab.IS_NextFocus = True
        Me.txtHesab.IS_No_Clear = False
        Me.txtHesab.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtHesab.IS_Validate = False
        Me.txtHesab.Location = New System.Drawing.Point(472, 76)
        Me.txtHesab.MaxLength = 15
        Me.txtHesab.Name = "txtHesab"
        Me.txtHesab.Size = New System.Drawing.Size(216, 36)
        Me.txtHesab.TabIndex = 7
        Me.txtHesab.Value = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(691, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 29)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "شماره حساب:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(146, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 29)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "مبلغ چک:"
        '
        'Z_Price_Check
        '
        Me.Z_Price_Check.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Check.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Check.IS_Focus_Format = True
        Me.Z_Price_Check.IS_NextFocus = True
        Me.Z_Price_Check.Location = New System.Drawing.Point(6, 33)
        Me.Z_Price_Check.Name = "Z_Price_Check"
        Me.Z_Price_Check.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_Check.TabIndex = 5
        Me.Z_Price_Check.text = "0"
        Me.Z_Price_Check.Value = 0
        Me.Z_Price_Check.z_Price = 0
        Me.Z_Price_Check.z_RedOnly = False
        '
        'Z_Date_Check
        '
        Me.Z_Date_Check.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Check.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Check.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Check.IS_NextFocus = True
        Me.Z_Date_Check.Location = New System.Drawing.Point(223, 33)
        Me.Z_Date_Check.Name = "Z_Date_Check"
        Me.Z_Date_Check.Size = New System.Drawing.Size(148, 36)
        Me.Z_Date_Check.TabIndex = 3
        Me.Z_Date_Check.Value = "1387/01/01"
        Me.Z_Date_Check.Z_IS_No_Roz = False
        Me.Z_Date_Check.z_IS_No_Sale = True
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(220, 20)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price.TabIndex = 3
        Me.Z_Price.text = "0"
        Me.Z_Price.Value = 0
        Me.Z_Price.z_Price = 0
        Me.Z_Price.z_RedOnly = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(821, 441)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GRP_Check)
        Me.TabPage1.Controls.Add(Me.GB_Naghd)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.lblHorof)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.GB_Bank)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.CMB_Naghd)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.GB_Check)
        Me.TabPage1.Controls.Add(Me.Z_Price)
        Me.TabPage1.Controls.Add(Me.txtGhabz)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(813, 399)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "اطلاعات عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GRP_Check
        '
        Me.GRP_Check.BackColor = System.Drawing.Color.LightGray
        Me.GRP_Check.Controls.Add(Me.Label14)
        Me.GRP_Check.Controls.Add(Me.Z_Price3)
        Me.GRP_Check.Controls.Add(Me.Label9)
        Me.GRP_Check.Controls.Add(Me.Z_Price2)
        Me.GRP_Check.Controls.Add(Me.Z_Price1)
        Me.GRP_Check.Controls.Add(Me.Label4)
        Me.GRP_Check.Enabled = False
        Me.GRP_Check.Location = New System.Drawing.Point(8, 129)
        Me.GRP_Check.Name = "GRP_Check"
        Me.GRP_Check.Size = New System.Drawing.Size(261, 152)
        Me.GRP_Check.TabIndex = 1
        Me.GRP_Check.TabStop = False
        Me.GRP_Check.Text = "مشخصات چک"
        Me.GRP_Check.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(185, 116)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 29)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "باقیمانده:"
        '
        'Z_Price3
        '
        Me.Z_Price3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price3.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price3.IS_Focus_Format = True
        Me.Z_Price3.IS_NextFocus = True
        Me.Z_Price3.Location = New System.Drawing.Point(6, 112)
        Me.Z_Price3.Name = "Z_Price3"
        Me.Z_Price3.Size = New System.Drawing.Size(173, 36)
        Me.Z_Price3.TabIndex = 9
        Me.Z_Price3.text = "0"
        Me.Z_Price3.Value = 0
        Me.Z_Price3.z_Price = 0
        Me.Z_Price3.z_RedOnly = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(185, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 29)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "مبلغ ثبتی:"
        '
        'Z_Price2
        '
        Me.Z_Price2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price2.IS_Focus_Format = True
        Me.Z_Price2.IS_NextFocus = True
        Me.Z_Price2.Location = New System.Drawing.Point(6, 70)
        Me.Z_Price2.Name = "Z_Price2"
        Me.Z_Price2.Size = New System.Drawing.Size(173, 36)
        Me.Z_Price2.TabIndex = 7
        Me.Z_Price2.text = "0"
        Me.Z_Price2.Value = 0
        Me.Z_Price2.z_Price = 0
        Me.Z_Price2.z_RedOnly = False
        '
        'Z_Price1
        '
        Me.Z_Price1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price1.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price1.IS_Focus_Format = True
        Me.Z_Price1.IS_NextFocus = True
        Me.Z_Price1.Location = New System.Drawing.Point(6, 28)
        Me.Z_Price1.Name = "Z_Price1"
        Me.Z_Price1.Size = New System.Drawing.Size(173, 36)
        Me.Z_Price1.TabIndex = 6
        Me.Z_Price1.text = "0"
        Me.Z_Price1.Value = 0
        Me.Z_Price1.z_Price = 0
        Me.Z_Price1.z_RedOnly = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(185, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "مبلغ چک:"
        '
        'GB_Naghd
        '
        Me.GB_Naghd.Controls.Add(Me.Z_Sandogh)
        Me.GB_Naghd.Location = New System.Drawing.Point(8, 231)
        Me.GB_Naghd.Name = "GB_Naghd"
        Me.GB_Naghd.Size = New System.Drawing.Size(795, 73)
        Me.GB_Naghd.TabIndex = 4
        Me.GB_Naghd.TabStop = False
        Me.GB_Naghd.Text = "دریافت نقد"
        '
        'Z_Sandogh
        '
        Me.Z_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sandogh.Caption = "صندوق:"
        Me.Z_Sandogh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Sandogh.ID = "0"
        Me.Z_Sandogh.IS_NextFocus = True
        Me.Z_Sandogh.Kala_NoeCode = 0
        Me.Z_Sandogh.Location = New System.Drawing.Point(469, 25)
        Me.Z_Sandogh.Name = "Z_Sandogh"
        Me.Z_Sandogh.Name_Code = "Code_SN"
        Me.Z_Sandogh.Name_Name = "Name_SN"
        Me.Z_Sandogh.Name_Table = "S_Sandogh"
        Me.Z_Sandogh.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Sandogh
        Me.Z_Sandogh.NoeCode = 0
        Me.Z_Sandogh.Size = New System.Drawing.Size(317, 36)
        Me.Z_Sandogh.SQL = Nothing
        Me.Z_Sandogh.TabIndex = 0
        Me.Z_Sandogh.Value = CType(0, Long)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(536, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 29)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "قبض:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(699, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 29)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "شیوه دریافت:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل درآمد:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(14, 75)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(301, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =1"
        Me.Z_Hesab.TabIndex = 3
        Me.Z_Hesab.Value = CType(0, Long)
        '
        'GB_Bank
        '
        Me.GB_Bank.Controls.Add(Me.txtFish)
        Me.GB_Bank.Controls.Add(Me.Label13)
        Me.GB_Bank.Controls.Add(Me.Z_Date_Variz)
        Me.GB_Bank.Controls.Add(Me.lblVariz)
        Me.GB_Bank.Controls.Add(Me.Z_Bank)
        Me.GB_Bank.Location = New System.Drawing.Point(8, 168)
        Me.GB_Bank.Name = "GB_Bank"
        Me.GB_Bank.Size = New System.Drawing.Size(795, 73)
        Me.GB_Bank.TabIndex = 5
        Me.GB_Bank.TabStop = False
        Me.GB_Bank.Text = "واریز به بانک"
        '
        'txtFish
        '
        Me.txtFish.BackColor = System.Drawing.Color.White
        Me.txtFish.IS_NextFocus = True
        Me.txtFish.IS_No_Clear = False
        Me.txtFish.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtFish.IS_Validate = True
        Me.txtFish.Location = New System.Drawing.Point(570, 25)
        Me.txtFish.MaxLength = 15
        Me.txtFish.Name = "txtFish"
        Me.txtFish.Size = New System.Drawing.Size(123, 36)
        Me.txtFish.TabIndex = 1
        Me.txtFish.Value = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(160, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 29)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "تاریخ واریز:"
        '
        'Z_Date_Variz
        '
        Me.Z_Date_Variz.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Variz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Variz.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Variz.IS_NextFocus = True
        Me.Z_Date_Variz.Location = New System.Drawing.Point(6, 25)
        Me.Z_Date_Variz.Name = "Z_Date_Variz"
        Me.Z_Date_Variz.Size = New System.Drawing.Size(148, 36)
        Me.Z_Date_Variz.TabIndex = 4
        Me.Z_Date_Variz.Value = "1387/01/01"
        Me.Z_Date_Variz.Z_IS_No_Roz = False
        Me.Z_Date_Variz.z_IS_No_Sale = True
        '
        'lblVariz
        '
        Me.lblVariz.AutoSize = True
        Me.lblVariz.BackColor = System.Drawing.Color.Transparent
        Me.lblVariz.Location = New System.Drawing.Point(699, 29)
        Me.lblVariz.Name = "lblVariz"
        Me.lblVariz.Size = New System.Drawing.Size(83, 29)
        Me.lblVariz.TabIndex = 0
        Me.lblVariz.Text = "فیش بانکی:"
        Me.lblVariz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Bank
        '
        Me.Z_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bank.Caption = "حساب بانکی"
        Me.Z_Bank.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bank.ID = "0"
        Me.Z_Bank.IS_NextFocus = True
        Me.Z_Bank.Kala_NoeCode = 0
        Me.Z_Bank.Location = New System.Drawing.Point(246, 25)
        Me.Z_Bank.Name = "Z_Bank"
        Me.Z_Bank.Name_Code = "Code_Bank"
        Me.Z_Bank.Name_Name = "Name_Bank"
        Me.Z_Bank.Name_Table = "S_Bank"
        Me.Z_Bank.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Bank
        Me.Z_Bank.NoeCode = 0
        Me.Z_Bank.Size = New System.Drawing.Size(324, 36)
        Me.Z_Bank.SQL = Nothing
        Me.Z_Bank.TabIndex = 5
        Me.Z_Bank.Value = CType(0, Long)
        '
        'CMB_Naghd
        '
        Me.CMB_Naghd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Naghd.FormattingEnabled = True
        Me.CMB_Naghd.IS_NextFocus = True
        Me.CMB_Naghd.Items.AddRange(New Object() {"نقد", "نقد و واریز به بانک", "واریز به بانک", "چک", "حواله الکترونیکی"})
        Me.CMB_Naghd.Location = New System.Drawing.Point(553, 126)
        Me.CMB_Naghd.Name = "CMB_Naghd"
        Me.CMB_Naghd.Size = New System.Drawing.Size(143, 37)
        Me.CMB_Naghd.TabIndex = 4
        Me.CMB_Naghd.Value = -1
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(586, 23)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 0
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'txtGhabz
        '
        Me.txtGhabz.BackColor = System.Drawing.Color.White
        Me.txtGhabz.IS_NextFocus = True
        Me.txtGhabz.IS_No_Clear = False
        Me.txtGhabz.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtGhabz.IS_Validate = False
        Me.txtGhabz.Location = New System.Drawing.Point(446, 23)
        Me.txtGhabz.MaxLength = 8
        Me.txtGhabz.Name = "txtGhabz"
        Me.txtGhabz.Size = New System.Drawing.Size(89, 36)
        Me.txtGhabz.TabIndex = 1
        Me.txtGhabz.Value = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(813, 399)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(101, 3)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Naghd"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 367)
        Me.Z_Costume1.TabIndex = 4
        Me.Z_Costume1.xCls_Custome = costume1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Atach1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(813, 399)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "ضمائم سند"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Atach1
        '
        Me.Z_Atach1.Caption = "پیوستها:"
        Me.Z_Atach1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Atach1.Location = New System.Drawing.Point(8, 15)
        Me.Z_Atach1.Name = "Z_Atach1"
        Me.Z_Atach1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Atach1.Size = New System.Drawing.Size(797, 35)
        Me.Z_Atach1.TabIndex = 5
        '
        'Frm_S_Daryaft
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(840, 551)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_S_Daryaft"
        Me.Text = "دریافتها"
        Me.GroupBox1.ResumeLayout(False)
        Me.GB_Check.ResumeLayout(False)
        Me.GB_Check.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GRP_Check.ResumeLayout(False)
        Me.GRP_Check.PerformLayout()
        Me.GB_Naghd.ResumeLayout(False)
        Me.GB_Bank.ResumeLayout(False)
        Me.GB_Bank.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents txtCheck As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBank As ESH.Tools.Textbox
    Friend WithEvents Z_Date_Check As Renbeno.Z_Date
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GB_Check As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Sandogh As Renbeno.Z_SH
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblVariz As System.Windows.Forms.Label
    Friend WithEvents txtFish As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Check As ESH.Tools.Z_Price
    Friend WithEvents txtHesab As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGhabz As ESH.Tools.Textbox
    Friend WithEvents CMB_Naghd As ESH.Tools.ComboBox
    Friend WithEvents GB_Bank As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Variz As Renbeno.Z_Date
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GB_Naghd As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Bank As Renbeno.Z_SH
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents GRP_Check As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Z_Price3 As ESH.Tools.Z_Price
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Z_Price2 As ESH.Tools.Z_Price
    Friend WithEvents Z_Price1 As ESH.Tools.Z_Price
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Atach1 As ESH.Tools.Z_Atach

End Class
