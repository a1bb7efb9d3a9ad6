<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_R_Jalase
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Z_Sl_Noe = New Renbeno.Z_Select()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Afrad = New Renbeno.Z_SH()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.COM_Mahr = New ESH.Tools.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Textbox1 = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Z_SH1 = New Renbeno.Z_SH()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Z_Users = New Renbeno.Z_SH()
        Me.Z_SH2 = New Renbeno.Z_SH()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.CmdExit.TabIndex = 3
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(610, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ تنظیم:"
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
        Me.CmdSave.Location = New System.Drawing.Point(710, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك" & _
                " اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Decimel
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(702, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(67, 36)
        Me.txtCode.TabIndex = 0
        Me.txtCode.Value = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 460)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(817, 68)
        Me.GroupBox1.TabIndex = 5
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
        Me.Label1.Location = New System.Drawing.Point(770, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Sl_Noe
        '
        Me.Z_Sl_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Noe.Caption = "عنوان جلسه:"
        Me.Z_Sl_Noe.Caption_Visible = True
        Me.Z_Sl_Noe.Code = CType(0, Long)
        Me.Z_Sl_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Noe.ID = CType(222, Long)
        Me.Z_Sl_Noe.IS_Check = False
        Me.Z_Sl_Noe.IS_NextFocus = True
        Me.Z_Sl_Noe.Location = New System.Drawing.Point(462, 18)
        Me.Z_Sl_Noe.Name = "Z_Sl_Noe"
        Me.Z_Sl_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Darkhast_Noe
        Me.Z_Sl_Noe.Size = New System.Drawing.Size(344, 36)
        Me.Z_Sl_Noe.SQL_Filter = Nothing
        Me.Z_Sl_Noe.TabIndex = 0
        Me.Z_Sl_Noe.Value = CType(222, Long)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Z_Date2)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.txtCode)
        Me.GroupBox5.Controls.Add(Me.COM_Mahr)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Z_Date1)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(816, 78)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(437, 26)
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
        Me.Z_Afrad.Kala_NoeCode = 0
        Me.Z_Afrad.Location = New System.Drawing.Point(6, 31)
        Me.Z_Afrad.Name = "Z_Afrad"
        Me.Z_Afrad.Name_Code = "Code_MA"
        Me.Z_Afrad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Afrad.Name_Table = "M_Afrad"
        Me.Z_Afrad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Afrad.NoeCode = 1
        Me.Z_Afrad.Size = New System.Drawing.Size(388, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.TabIndex = 1
        Me.Z_Afrad.Value = CType(0, Long)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 96)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(820, 360)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_SH2)
        Me.TabPage1.Controls.Add(Me.Z_Users)
        Me.TabPage1.Controls.Add(Me.Textbox1)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Z_Sl_Noe)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(812, 318)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "درخواست"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(812, 309)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اطلاعات سفارشی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(99, 7)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "M_Darkhast"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 297)
        Me.Z_Costume1.TabIndex = 3
        Me.Z_Costume1.xCls_Custome = Cls_Custome1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(93, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 29)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "طبقه بندي:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'COM_Mahr
        '
        Me.COM_Mahr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Mahr.FormattingEnabled = True
        Me.COM_Mahr.IS_NextFocus = True
        Me.COM_Mahr.Items.AddRange(New Object() {"عادي", "ويژه", "محرمانه", "فوق محرمانه"})
        Me.COM_Mahr.Location = New System.Drawing.Point(10, 26)
        Me.COM_Mahr.Name = "COM_Mahr"
        Me.COM_Mahr.Size = New System.Drawing.Size(80, 37)
        Me.COM_Mahr.TabIndex = 3
        Me.COM_Mahr.Value = -1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(365, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 29)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "دستور جلسه:"
        '
        'Textbox1
        '
        Me.Textbox1.IS_NextFocus = True
        Me.Textbox1.IS_No_Clear = False
        Me.Textbox1.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.Textbox1.IS_Validate = False
        Me.Textbox1.Location = New System.Drawing.Point(6, 18)
        Me.Textbox1.MaxLength = 100
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Textbox1.Size = New System.Drawing.Size(354, 36)
        Me.Textbox1.TabIndex = 1
        Me.Textbox1.Value = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(348, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 29)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "تاريخ جلسه:"
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(179, 26)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 2
        Me.Z_Date2.Value = "1387/01/01"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Z_SH1)
        Me.GroupBox4.Controls.Add(Me.Z_Afrad)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 125)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(800, 77)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "مرتبط با:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(725, 217)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.BackColor = System.Drawing.Color.White
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(6, 209)
        Me.txtMatn.MaxLength = 400
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMatn.Size = New System.Drawing.Size(713, 94)
        Me.txtMatn.TabIndex = 6
        Me.txtMatn.Value = ""
        '
        'Z_SH1
        '
        Me.Z_SH1.BackColor = System.Drawing.Color.Transparent
        Me.Z_SH1.Caption = "خیر:"
        Me.Z_SH1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SH1.ID = "0"
        Me.Z_SH1.IS_NextFocus = True
        Me.Z_SH1.Kala_NoeCode = 0
        Me.Z_SH1.Location = New System.Drawing.Point(402, 31)
        Me.Z_SH1.Name = "Z_SH1"
        Me.Z_SH1.Name_Code = "Code_KH"
        Me.Z_SH1.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_SH1.Name_Table = "K_Khayer"
        Me.Z_SH1.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_SH1.NoeCode = 1
        Me.Z_SH1.Size = New System.Drawing.Size(388, 36)
        Me.Z_SH1.SQL = Nothing
        Me.Z_SH1.TabIndex = 0
        Me.Z_SH1.Value = CType(0, Long)
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(812, 309)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "پرسنل و مخاطبین حاضر"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(812, 309)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "مصوبات جلسه"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Z_Users
        '
        Me.Z_Users.BackColor = System.Drawing.Color.Transparent
        Me.Z_Users.Caption = "رئیس جلسه:"
        Me.Z_Users.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Users.ID = "0"
        Me.Z_Users.IS_NextFocus = True
        Me.Z_Users.Kala_NoeCode = 0
        Me.Z_Users.Location = New System.Drawing.Point(462, 74)
        Me.Z_Users.Name = "Z_Users"
        Me.Z_Users.Name_Code = "Code_User"
        Me.Z_Users.Name_Name = "Name_User"
        Me.Z_Users.Name_Table = "User_Setting"
        Me.Z_Users.Noe_Form = Renbeno.Z_SH.Noe_SMA.User_Setting
        Me.Z_Users.NoeCode = 0
        Me.Z_Users.Size = New System.Drawing.Size(344, 36)
        Me.Z_Users.SQL = Nothing
        Me.Z_Users.TabIndex = 2
        Me.Z_Users.Value = CType(0, Long)
        '
        'Z_SH2
        '
        Me.Z_SH2.BackColor = System.Drawing.Color.Transparent
        Me.Z_SH2.Caption = "دبیر جلسه:"
        Me.Z_SH2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SH2.ID = "0"
        Me.Z_SH2.IS_NextFocus = True
        Me.Z_SH2.Kala_NoeCode = 0
        Me.Z_SH2.Location = New System.Drawing.Point(6, 74)
        Me.Z_SH2.Name = "Z_SH2"
        Me.Z_SH2.Name_Code = "Code_User"
        Me.Z_SH2.Name_Name = "Name_User"
        Me.Z_SH2.Name_Table = "User_Setting"
        Me.Z_SH2.Noe_Form = Renbeno.Z_SH.Noe_SMA.User_Setting
        Me.Z_SH2.NoeCode = 0
        Me.Z_SH2.Size = New System.Drawing.Size(449, 36)
        Me.Z_SH2.SQL = Nothing
        Me.Z_SH2.TabIndex = 3
        Me.Z_SH2.Value = CType(0, Long)
        '
        'Frm_R_Jalase
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(838, 540)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_R_Jalase"
        Me.Text = "صورتجلسه"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Afrad As Renbeno.Z_SH
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Sl_Noe As Renbeno.Z_Select
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents COM_Mahr As ESH.Tools.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Textbox1 As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Z_SH1 As Renbeno.Z_SH
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Users As Renbeno.Z_SH
    Friend WithEvents Z_SH2 As Renbeno.Z_SH
End Class
