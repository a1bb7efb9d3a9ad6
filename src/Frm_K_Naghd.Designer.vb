<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Naghd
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
        Dim Cls_Custome1 As Renbeno.Cls_Custome = New Renbeno.Cls_Custome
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
        Me.Z_SL_Bank = New Renbeno.Z_Select
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtHesab = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Z_Price_Check = New ESH.Tools.Z_Price
        Me.Z_Date_Check = New Renbeno.Z_Date
        Me.Z_Price = New ESH.Tools.Z_Price
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Z_KD_Ghabz = New Renbeno.Z_SH
        Me.IS_Ghabz = New ESH.Tools.Checkbox
        Me.IS_Tahsil = New ESH.Tools.Checkbox
        Me.Z_Tahsildar = New Renbeno.Z_SH
        Me.Z_SUM_Khayer1 = New Renbeno.Z_SUM_Khayer
        Me.Label11 = New System.Windows.Forms.Label
        Me.Z_SL_Monasebat = New Renbeno.Z_Select
        Me.Z_Hesab = New Renbeno.Z_SH
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Z_Hazine = New Renbeno.Z_SH
        Me.Z_Madad = New Renbeno.Z_SH
        Me.IS_Madad = New ESH.Tools.Checkbox
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.Z_Khayer = New Renbeno.Z_SH
        Me.txtGhabz = New ESH.Tools.Textbox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GRP_Check = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Z_Price3 = New ESH.Tools.Z_Price
        Me.Label9 = New System.Windows.Forms.Label
        Me.Z_Price2 = New ESH.Tools.Z_Price
        Me.Z_Price1 = New ESH.Tools.Z_Price
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CB_Bedehi = New ESH.Tools.ComboBox
        Me.Z_Bedehi = New Renbeno.Z_SH
        Me.IS_Bedehi = New ESH.Tools.Checkbox
        Me.GB_Naghd = New System.Windows.Forms.GroupBox
        Me.Z_Sandogh = New Renbeno.Z_SH
        Me.Label12 = New System.Windows.Forms.Label
        Me.GB_Bank = New System.Windows.Forms.GroupBox
        Me.txtFish = New ESH.Tools.Textbox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Z_Date_Variz = New Renbeno.Z_Date
        Me.lblVariz = New System.Windows.Forms.Label
        Me.Z_Bank = New Renbeno.Z_SH
        Me.CMB_Shive = New ESH.Tools.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.Cmd_Per = New System.Windows.Forms.Button
        Me.Cmd_Next = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GB_Check.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GRP_Check.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GB_Naghd.SuspendLayout()
        Me.GB_Bank.SuspendLayout()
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
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(759, 39)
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
        Me.CmdSave.Location = New System.Drawing.Point(714, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Location = New System.Drawing.Point(574, 24)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(134, 35)
        Me.cmdNew.TabIndex = 5
        Me.cmdNew.Text = "ذخیره و جدید"
        Me.ToltHelp.SetToolTip(Me.cmdNew, "(Ctrl + H)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Cmd_Int
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(16, 23)
        Me.txtCode.MaxLength = 9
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
        Me.GroupBox1.Controls.Add(Me.cmdNew)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 451)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(821, 68)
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
        Me.Label3.Location = New System.Drawing.Point(759, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "مبلغ:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(754, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 29)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "بابت:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Cmd_String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(334, 210)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(400, 36)
        Me.txtMatn.TabIndex = 6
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
        Me.txtCheck.IS_Number = ESH.Tools.Textbox.Noe_Text.Cmd_String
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
        Me.Label5.Location = New System.Drawing.Point(148, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 29)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "شعبه:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBank
        '
        Me.txtBank.IS_NextFocus = True
        Me.txtBank.IS_No_Clear = False
        Me.txtBank.IS_Number = ESH.Tools.Textbox.Noe_Text.Cmd_String
        Me.txtBank.IS_Validate = False
        Me.txtBank.Location = New System.Drawing.Point(6, 76)
        Me.txtBank.MaxLength = 50
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(136, 36)
        Me.txtBank.TabIndex = 8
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
        Me.GB_Check.Controls.Add(Me.Z_SL_Bank)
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
        Me.GB_Check.Location = New System.Drawing.Point(9, 246)
        Me.GB_Check.Name = "GB_Check"
        Me.GB_Check.Size = New System.Drawing.Size(795, 121)
        Me.GB_Check.TabIndex = 5
        Me.GB_Check.TabStop = False
        Me.GB_Check.Text = "چك"
        '
        'Z_SL_Bank
        '
        Me.Z_SL_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bank.Caption = "بانک:"
        Me.Z_SL_Bank.Caption_Visible = True
        Me.Z_SL_Bank.Code = CType(0, Long)
        Me.Z_SL_Bank.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bank.ID = CType(309, Long)
        Me.Z_SL_Bank.IS_Check = False
        Me.Z_SL_Bank.IS_NextFocus = True
        Me.Z_SL_Bank.Location = New System.Drawing.Point(223, 76)
        Me.Z_SL_Bank.Name = "Z_SL_Bank"
        Me.Z_SL_Bank.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Bank
        Me.Z_SL_Bank.Size = New System.Drawing.Size(237, 36)
        Me.Z_SL_Bank.SQL_Filter = Nothing
        Me.Z_SL_Bank.TabIndex = 7
        Me.Z_SL_Bank.Value = CType(309, Long)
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
        Me.txtHesab.IS_Number = ESH.Tools.Textbox.Noe_Text.Cmd_String
        Me.txtHesab.IS_Validate = False
        Me.txtHesab.Location = New System.Drawing.Point(472, 76)
        Me.txtHesab.MaxLength = 15
        Me.txtHesab.Name = "txtHesab"
        Me.txtHesab.Size = New System.Drawing.Size(216, 36)
        Me.txtHesab.TabIndex = 6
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
        Me.Z_Price_Check.IS_Big_Price = False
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
        Me.Z_Price.IS_Big_Price = False
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(617, 90)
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
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(821, 421)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_KD_Ghabz)
        Me.TabPage1.Controls.Add(Me.IS_Ghabz)
        Me.TabPage1.Controls.Add(Me.IS_Tahsil)
        Me.TabPage1.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage1.Controls.Add(Me.Z_SUM_Khayer1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Z_SL_Monasebat)
        Me.TabPage1.Controls.Add(Me.lblHorof)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_Price)
        Me.TabPage1.Controls.Add(Me.Z_Khayer)
        Me.TabPage1.Controls.Add(Me.txtGhabz)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(813, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "اطلاعات عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_KD_Ghabz
        '
        Me.Z_KD_Ghabz.BackColor = System.Drawing.Color.Transparent
        Me.Z_KD_Ghabz.Caption = ""
        Me.Z_KD_Ghabz.Enabled = False
        Me.Z_KD_Ghabz.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_KD_Ghabz.ID = "0"
        Me.Z_KD_Ghabz.IS_NextFocus = True
        Me.Z_KD_Ghabz.IS_Shobe_Filter = True
        Me.Z_KD_Ghabz.IS_Sub_Data = False
        Me.Z_KD_Ghabz.Kala_NoeCode = 0
        Me.Z_KD_Ghabz.Location = New System.Drawing.Point(386, 335)
        Me.Z_KD_Ghabz.Name = "Z_KD_Ghabz"
        Me.Z_KD_Ghabz.Name_Code = "SN_KD_Ghabz"
        Me.Z_KD_Ghabz.Name_Name = "'قبض شماره ' + ltrim(SN_KD_Ghabz)"
        Me.Z_KD_Ghabz.Name_Table = "KD_Ghabz"
        Me.Z_KD_Ghabz.Noe_Form = Renbeno.Z_SH.Noe_SMA.KD_Ghabz
        Me.Z_KD_Ghabz.NoeCode = 0
        Me.Z_KD_Ghabz.Size = New System.Drawing.Size(305, 36)
        Me.Z_KD_Ghabz.SQL = " AND BGN in(2)"
        Me.Z_KD_Ghabz.SQL_Shobe = Nothing
        Me.Z_KD_Ghabz.TabIndex = 9
        Me.Z_KD_Ghabz.Value = CType(0, Long)
        '
        'IS_Ghabz
        '
        Me.IS_Ghabz.AutoSize = True
        Me.IS_Ghabz.IS_NextFocus = True
        Me.IS_Ghabz.Location = New System.Drawing.Point(697, 337)
        Me.IS_Ghabz.Name = "IS_Ghabz"
        Me.IS_Ghabz.Size = New System.Drawing.Size(99, 33)
        Me.IS_Ghabz.TabIndex = 8
        Me.IS_Ghabz.Text = "قبض چاپی:"
        Me.IS_Ghabz.UseVisualStyleBackColor = True
        '
        'IS_Tahsil
        '
        Me.IS_Tahsil.AutoSize = True
        Me.IS_Tahsil.IS_NextFocus = True
        Me.IS_Tahsil.Location = New System.Drawing.Point(286, 338)
        Me.IS_Tahsil.Name = "IS_Tahsil"
        Me.IS_Tahsil.Size = New System.Drawing.Size(94, 33)
        Me.IS_Tahsil.TabIndex = 10
        Me.IS_Tahsil.Text = "تحصیلدار:"
        Me.IS_Tahsil.UseVisualStyleBackColor = True
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.IS_Shobe_Filter = True
        Me.Z_Tahsildar.IS_Sub_Data = False
        Me.Z_Tahsildar.Kala_NoeCode = 0
        Me.Z_Tahsildar.Location = New System.Drawing.Point(12, 335)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(268, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.SQL_Shobe = Nothing
        Me.Z_Tahsildar.TabIndex = 11
        Me.Z_Tahsildar.Value = CType(0, Long)
        '
        'Z_SUM_Khayer1
        '
        Me.Z_SUM_Khayer1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SUM_Khayer1.Location = New System.Drawing.Point(3, 72)
        Me.Z_SUM_Khayer1.Name = "Z_SUM_Khayer1"
        Me.Z_SUM_Khayer1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_SUM_Khayer1.Size = New System.Drawing.Size(326, 189)
        Me.Z_SUM_Khayer1.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(536, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 29)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "قبض:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_SL_Monasebat
        '
        Me.Z_SL_Monasebat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Monasebat.Caption = "مناسبت:"
        Me.Z_SL_Monasebat.Caption_Visible = True
        Me.Z_SL_Monasebat.Code = CType(0, Long)
        Me.Z_SL_Monasebat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Monasebat.ID = CType(308, Long)
        Me.Z_SL_Monasebat.IS_Check = False
        Me.Z_SL_Monasebat.IS_NextFocus = True
        Me.Z_SL_Monasebat.Location = New System.Drawing.Point(334, 151)
        Me.Z_SL_Monasebat.Name = "Z_SL_Monasebat"
        Me.Z_SL_Monasebat.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Monasebat
        Me.Z_SL_Monasebat.Size = New System.Drawing.Size(467, 36)
        Me.Z_SL_Monasebat.SQL_Filter = Nothing
        Me.Z_SL_Monasebat.TabIndex = 5
        Me.Z_SL_Monasebat.Value = CType(308, Long)
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل درآمد:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.IS_Shobe_Filter = False
        Me.Z_Hesab.IS_Sub_Data = False
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(334, 90)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(280, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =1"
        Me.Z_Hesab.SQL_Shobe = Nothing
        Me.Z_Hesab.TabIndex = 4
        Me.Z_Hesab.Value = CType(0, Long)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Z_Hazine)
        Me.GroupBox4.Controls.Add(Me.Z_Madad)
        Me.GroupBox4.Controls.Add(Me.IS_Madad)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 252)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(801, 79)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ارتباط"
        '
        'Z_Hazine
        '
        Me.Z_Hazine.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hazine.Caption = "سرفصل هزینه:"
        Me.Z_Hazine.Enabled = False
        Me.Z_Hazine.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hazine.ID = "0"
        Me.Z_Hazine.IS_NextFocus = True
        Me.Z_Hazine.IS_Shobe_Filter = False
        Me.Z_Hazine.IS_Sub_Data = False
        Me.Z_Hazine.Kala_NoeCode = 0
        Me.Z_Hazine.Location = New System.Drawing.Point(6, 32)
        Me.Z_Hazine.Name = "Z_Hazine"
        Me.Z_Hazine.Name_Code = "Code_HS"
        Me.Z_Hazine.Name_Name = "Name_HS"
        Me.Z_Hazine.Name_Table = "S_Hesab"
        Me.Z_Hazine.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hazine.NoeCode = 0
        Me.Z_Hazine.Size = New System.Drawing.Size(368, 36)
        Me.Z_Hazine.SQL = "AND BGN = 1 AND Noe_HS =2"
        Me.Z_Hazine.SQL_Shobe = Nothing
        Me.Z_Hazine.TabIndex = 2
        Me.Z_Hazine.Value = CType(0, Long)
        '
        'Z_Madad
        '
        Me.Z_Madad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Madad.Caption = ""
        Me.Z_Madad.Enabled = False
        Me.Z_Madad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Madad.ID = "0"
        Me.Z_Madad.IS_NextFocus = True
        Me.Z_Madad.IS_Shobe_Filter = True
        Me.Z_Madad.IS_Sub_Data = False
        Me.Z_Madad.Kala_NoeCode = 0
        Me.Z_Madad.Location = New System.Drawing.Point(380, 32)
        Me.Z_Madad.Name = "Z_Madad"
        Me.Z_Madad.Name_Code = "Code_MA"
        Me.Z_Madad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Madad.Name_Table = "M_Afrad"
        Me.Z_Madad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Madad.NoeCode = 0
        Me.Z_Madad.Size = New System.Drawing.Size(324, 36)
        Me.Z_Madad.SQL = Nothing
        Me.Z_Madad.SQL_Shobe = Nothing
        Me.Z_Madad.TabIndex = 1
        Me.Z_Madad.Value = CType(0, Long)
        '
        'IS_Madad
        '
        Me.IS_Madad.AutoSize = True
        Me.IS_Madad.IS_NextFocus = True
        Me.IS_Madad.Location = New System.Drawing.Point(710, 35)
        Me.IS_Madad.Name = "IS_Madad"
        Me.IS_Madad.Size = New System.Drawing.Size(79, 33)
        Me.IS_Madad.TabIndex = 0
        Me.IS_Madad.Text = "مددجو:"
        Me.IS_Madad.UseVisualStyleBackColor = True
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(586, 35)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 0
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر:"
        Me.Z_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayer.ID = "0"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.IS_Shobe_Filter = True
        Me.Z_Khayer.IS_Sub_Data = False
        Me.Z_Khayer.Kala_NoeCode = 0
        Me.Z_Khayer.Location = New System.Drawing.Point(6, 35)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.NoeCode = 0
        Me.Z_Khayer.Size = New System.Drawing.Size(436, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.SQL_Shobe = Nothing
        Me.Z_Khayer.TabIndex = 2
        Me.Z_Khayer.Value = CType(0, Long)
        '
        'txtGhabz
        '
        Me.txtGhabz.BackColor = System.Drawing.Color.White
        Me.txtGhabz.IS_NextFocus = True
        Me.txtGhabz.IS_No_Clear = False
        Me.txtGhabz.IS_Number = ESH.Tools.Textbox.Noe_Text.Cmd_String
        Me.txtGhabz.IS_Validate = False
        Me.txtGhabz.Location = New System.Drawing.Point(446, 35)
        Me.txtGhabz.MaxLength = 8
        Me.txtGhabz.Name = "txtGhabz"
        Me.txtGhabz.Size = New System.Drawing.Size(89, 36)
        Me.txtGhabz.TabIndex = 1
        Me.txtGhabz.Value = ""
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.GRP_Check)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GB_Naghd)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.GB_Bank)
        Me.TabPage2.Controls.Add(Me.CMB_Shive)
        Me.TabPage2.Controls.Add(Me.GB_Check)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(813, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اطلاعات اختصاصی"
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
        Me.GRP_Check.Location = New System.Drawing.Point(9, 107)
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
        Me.Z_Price3.IS_Big_Price = False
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
        Me.Z_Price2.IS_Big_Price = False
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
        Me.Z_Price1.IS_Big_Price = False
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CB_Bedehi)
        Me.GroupBox2.Controls.Add(Me.Z_Bedehi)
        Me.GroupBox2.Controls.Add(Me.IS_Bedehi)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(795, 79)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "تسویه ها:"
        '
        'CB_Bedehi
        '
        Me.CB_Bedehi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Bedehi.Enabled = False
        Me.CB_Bedehi.FormattingEnabled = True
        Me.CB_Bedehi.IS_NextFocus = True
        Me.CB_Bedehi.Items.AddRange(New Object() {"تاج گل", "ذبح قربانی", "خدمات", "تعهدات", "قبوض مشارکت ماهیانه"})
        Me.CB_Bedehi.Location = New System.Drawing.Point(429, 31)
        Me.CB_Bedehi.Name = "CB_Bedehi"
        Me.CB_Bedehi.Size = New System.Drawing.Size(213, 37)
        Me.CB_Bedehi.TabIndex = 1
        Me.CB_Bedehi.Value = -1
        '
        'Z_Bedehi
        '
        Me.Z_Bedehi.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bedehi.Caption = ""
        Me.Z_Bedehi.Enabled = False
        Me.Z_Bedehi.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bedehi.ID = "0"
        Me.Z_Bedehi.IS_NextFocus = True
        Me.Z_Bedehi.IS_Shobe_Filter = True
        Me.Z_Bedehi.IS_Sub_Data = False
        Me.Z_Bedehi.Kala_NoeCode = 0
        Me.Z_Bedehi.Location = New System.Drawing.Point(9, 31)
        Me.Z_Bedehi.Name = "Z_Bedehi"
        Me.Z_Bedehi.Name_Code = "Code_MA"
        Me.Z_Bedehi.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bedehi.Name_Table = "M_Afrad"
        Me.Z_Bedehi.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Bedehi.NoeCode = 0
        Me.Z_Bedehi.Size = New System.Drawing.Size(414, 36)
        Me.Z_Bedehi.SQL = Nothing
        Me.Z_Bedehi.SQL_Shobe = Nothing
        Me.Z_Bedehi.TabIndex = 2
        Me.Z_Bedehi.Value = CType(0, Long)
        '
        'IS_Bedehi
        '
        Me.IS_Bedehi.AutoSize = True
        Me.IS_Bedehi.IS_NextFocus = True
        Me.IS_Bedehi.Location = New System.Drawing.Point(648, 33)
        Me.IS_Bedehi.Name = "IS_Bedehi"
        Me.IS_Bedehi.Size = New System.Drawing.Size(141, 33)
        Me.IS_Bedehi.TabIndex = 0
        Me.IS_Bedehi.Text = "ارتباط با بدهی ها:"
        Me.IS_Bedehi.UseVisualStyleBackColor = True
        '
        'GB_Naghd
        '
        Me.GB_Naghd.Controls.Add(Me.Z_Sandogh)
        Me.GB_Naghd.Location = New System.Drawing.Point(9, 211)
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
        Me.Z_Sandogh.IS_Shobe_Filter = True
        Me.Z_Sandogh.IS_Sub_Data = False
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
        Me.Z_Sandogh.SQL_Shobe = Nothing
        Me.Z_Sandogh.TabIndex = 0
        Me.Z_Sandogh.Value = CType(0, Long)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(700, 107)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 29)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "شیوه پرداخت:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Bank
        '
        Me.GB_Bank.Controls.Add(Me.txtFish)
        Me.GB_Bank.Controls.Add(Me.Label13)
        Me.GB_Bank.Controls.Add(Me.Z_Date_Variz)
        Me.GB_Bank.Controls.Add(Me.lblVariz)
        Me.GB_Bank.Controls.Add(Me.Z_Bank)
        Me.GB_Bank.Location = New System.Drawing.Point(9, 146)
        Me.GB_Bank.Name = "GB_Bank"
        Me.GB_Bank.Size = New System.Drawing.Size(795, 73)
        Me.GB_Bank.TabIndex = 3
        Me.GB_Bank.TabStop = False
        Me.GB_Bank.Text = "واریز به بانک"
        '
        'txtFish
        '
        Me.txtFish.BackColor = System.Drawing.Color.White
        Me.txtFish.IS_NextFocus = True
        Me.txtFish.IS_No_Clear = False
        Me.txtFish.IS_Number = ESH.Tools.Textbox.Noe_Text.Cmd_String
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
        Me.Z_Bank.IS_Shobe_Filter = True
        Me.Z_Bank.IS_Sub_Data = False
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
        Me.Z_Bank.SQL_Shobe = Nothing
        Me.Z_Bank.TabIndex = 2
        Me.Z_Bank.Value = CType(0, Long)
        '
        'CMB_Shive
        '
        Me.CMB_Shive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Shive.FormattingEnabled = True
        Me.CMB_Shive.IS_NextFocus = True
        Me.CMB_Shive.Items.AddRange(New Object() {"نقد", "نقد و واریز به بانک", "واریز به بانک", "چک", "حواله الکترونیکی"})
        Me.CMB_Shive.Location = New System.Drawing.Point(481, 104)
        Me.CMB_Shive.Name = "CMB_Shive"
        Me.CMB_Shive.Size = New System.Drawing.Size(216, 37)
        Me.CMB_Shive.TabIndex = 2
        Me.CMB_Shive.Value = -1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(813, 379)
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
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'Cmd_Per
        '
        Me.Cmd_Per.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Per.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Per.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Per.Location = New System.Drawing.Point(378, 12)
        Me.Cmd_Per.Name = "Cmd_Per"
        Me.Cmd_Per.Size = New System.Drawing.Size(95, 35)
        Me.Cmd_Per.TabIndex = 6
        Me.Cmd_Per.Text = "<< قبلی"
        Me.Cmd_Per.UseVisualStyleBackColor = False
        '
        'Cmd_Next
        '
        Me.Cmd_Next.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Next.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Next.Location = New System.Drawing.Point(277, 12)
        Me.Cmd_Next.Name = "Cmd_Next"
        Me.Cmd_Next.Size = New System.Drawing.Size(95, 35)
        Me.Cmd_Next.TabIndex = 7
        Me.Cmd_Next.Text = "بعدی >>"
        Me.Cmd_Next.UseVisualStyleBackColor = False
        '
        'Frm_K_Naghd
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(845, 531)
        Me.Controls.Add(Me.Cmd_Next)
        Me.Controls.Add(Me.Cmd_Per)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Naghd"
        Me.Text = "دریافت کمک نقدی خیرین"
        Me.GroupBox1.ResumeLayout(False)
        Me.GB_Check.ResumeLayout(False)
        Me.GB_Check.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GRP_Check.ResumeLayout(False)
        Me.GRP_Check.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GB_Naghd.ResumeLayout(False)
        Me.GB_Bank.ResumeLayout(False)
        Me.GB_Bank.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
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
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Z_Sandogh As Renbeno.Z_SH
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_SL_Monasebat As Renbeno.Z_Select
    Friend WithEvents lblVariz As System.Windows.Forms.Label
    Friend WithEvents txtFish As ESH.Tools.Textbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents IS_Madad As ESH.Tools.Checkbox
    Friend WithEvents Z_Madad As Renbeno.Z_SH
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents IS_Tahsil As ESH.Tools.Checkbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Check As ESH.Tools.Z_Price
    Friend WithEvents txtHesab As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGhabz As ESH.Tools.Textbox
    Friend WithEvents CMB_Shive As ESH.Tools.ComboBox
    Friend WithEvents GB_Bank As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Variz As Renbeno.Z_Date
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GB_Naghd As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Bedehi As Renbeno.Z_SH
    Friend WithEvents IS_Bedehi As ESH.Tools.Checkbox
    Friend WithEvents CB_Bedehi As ESH.Tools.ComboBox
    Friend WithEvents Z_SUM_Khayer1 As Renbeno.Z_SUM_Khayer
    Friend WithEvents Z_Bank As Renbeno.Z_SH
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents GRP_Check As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Z_Price3 As ESH.Tools.Z_Price
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Z_Price2 As ESH.Tools.Z_Price
    Friend WithEvents Z_Price1 As ESH.Tools.Z_Price
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Per As System.Windows.Forms.Button
    Friend WithEvents Cmd_Next As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents Z_KD_Ghabz As Renbeno.Z_SH
    Friend WithEvents IS_Ghabz As ESH.Tools.Checkbox
    Friend WithEvents Z_Hazine As Renbeno.Z_SH
    Friend WithEvents Z_SL_Bank As Renbeno.Z_Select
End Class
