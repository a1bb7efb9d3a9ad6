<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AN_Jalase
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
        Dim Cls_Custome2 As Cls_Custome = New Cls_Custome
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Z_Date2 = New Renbeno.Z_Date
        Me.Z_Date1 = New Renbeno.Z_Date
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txt_Makan = New ESH.Tools.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Mozo = New ESH.Tools.Textbox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Z_SL_Davat = New Renbeno.Z_Select_List
        Me.Z_Users_Rais = New Renbeno.Z_SH
        Me.txt_name = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_Matn = New ESH.Tools.Textbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Z_Sl_Noe = New Renbeno.Z_Select
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Z_Lists_SH_K = New Renbeno.Z_Lists_SH
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Z_Lists_SH_M = New Renbeno.Z_Lists_SH
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Z_Lists_SH_C = New Renbeno.Z_Lists_SH
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.CMS.SuspendLayout()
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
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Int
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
        Me.Label1.Location = New System.Drawing.Point(770, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Z_Date2)
        Me.GroupBox5.Controls.Add(Me.txtCode)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Z_Date1)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(816, 78)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(185, 30)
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
        Me.Z_Date2.Location = New System.Drawing.Point(16, 26)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 2
        Me.Z_Date2.Value = "1387/01/01"
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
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
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 96)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(817, 423)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txt_Makan)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txt_Mozo)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Z_SL_Davat)
        Me.TabPage1.Controls.Add(Me.Z_Users_Rais)
        Me.TabPage1.Controls.Add(Me.txt_name)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txt_Matn)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Z_Sl_Noe)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(809, 381)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "جلسه"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txt_Makan
        '
        Me.txt_Makan.IS_NextFocus = True
        Me.txt_Makan.IS_No_Clear = False
        Me.txt_Makan.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Makan.IS_Validate = False
        Me.txt_Makan.Location = New System.Drawing.Point(6, 128)
        Me.txt_Makan.MaxLength = 100
        Me.txt_Makan.Name = "txt_Makan"
        Me.txt_Makan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Makan.Size = New System.Drawing.Size(354, 36)
        Me.txt_Makan.TabIndex = 13
        Me.txt_Makan.Value = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(363, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 29)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "مکان:"
        '
        'txt_Mozo
        '
        Me.txt_Mozo.IS_NextFocus = True
        Me.txt_Mozo.IS_No_Clear = False
        Me.txt_Mozo.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Mozo.IS_Validate = False
        Me.txt_Mozo.Location = New System.Drawing.Point(462, 128)
        Me.txt_Mozo.MaxLength = 100
        Me.txt_Mozo.Name = "txt_Mozo"
        Me.txt_Mozo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Mozo.Size = New System.Drawing.Size(257, 36)
        Me.txt_Mozo.TabIndex = 11
        Me.txt_Mozo.Value = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(725, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 29)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "موضوع:"
        '
        'Z_SL_Davat
        '
        Me.Z_SL_Davat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Davat.Caption = "مدعوین:"
        Me.Z_SL_Davat.Caption_Visible = True
        Me.Z_SL_Davat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Davat.ID = ""
        Me.Z_SL_Davat.ID_Full = ""
        Me.Z_SL_Davat.Location = New System.Drawing.Point(6, 74)
        Me.Z_SL_Davat.Name = "Z_SL_Davat"
        Me.Z_SL_Davat.Noe_Form = Renbeno.Z_Select.Noe_SMA.H_Davat
        Me.Z_SL_Davat.Noe_SC = CType(136, Byte)
        Me.Z_SL_Davat.Size = New System.Drawing.Size(420, 36)
        Me.Z_SL_Davat.TabIndex = 3
        Me.Z_SL_Davat.Value = ""
        '
        'Z_Users_Rais
        '
        Me.Z_Users_Rais.BackColor = System.Drawing.Color.Transparent
        Me.Z_Users_Rais.Caption = "دبیر جلسه:"
        Me.Z_Users_Rais.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Users_Rais.ID = "0"
        Me.Z_Users_Rais.IS_NextFocus = True
        Me.Z_Users_Rais.Kala_NoeCode = 0
        Me.Z_Users_Rais.Location = New System.Drawing.Point(462, 74)
        Me.Z_Users_Rais.Name = "Z_Users_Rais"
        Me.Z_Users_Rais.Name_Code = "Code_User"
        Me.Z_Users_Rais.Name_Name = "Name_User"
        Me.Z_Users_Rais.Name_Table = "User_Setting"
        Me.Z_Users_Rais.Noe_Form = Renbeno.Z_SH.Noe_SMA.User_Setting
        Me.Z_Users_Rais.NoeCode = 0
        Me.Z_Users_Rais.Size = New System.Drawing.Size(344, 36)
        Me.Z_Users_Rais.SQL = Nothing
        Me.Z_Users_Rais.TabIndex = 2
        Me.Z_Users_Rais.Value = CType(0, Long)
        '
        'txt_name
        '
        Me.txt_name.IS_NextFocus = True
        Me.txt_name.IS_No_Clear = False
        Me.txt_name.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_name.IS_Validate = False
        Me.txt_name.Location = New System.Drawing.Point(6, 18)
        Me.txt_name.MaxLength = 100
        Me.txt_name.Name = "txt_name"
        Me.txt_name.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_name.Size = New System.Drawing.Size(354, 36)
        Me.txt_name.TabIndex = 1
        Me.txt_name.Value = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(361, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 29)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "عنوان جلسه:"
        '
        'txt_Matn
        '
        Me.txt_Matn.BackColor = System.Drawing.Color.White
        Me.txt_Matn.IS_NextFocus = True
        Me.txt_Matn.IS_No_Clear = False
        Me.txt_Matn.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txt_Matn.IS_Validate = False
        Me.txt_Matn.Location = New System.Drawing.Point(6, 180)
        Me.txt_Matn.MaxLength = 400
        Me.txt_Matn.Multiline = True
        Me.txt_Matn.Name = "txt_Matn"
        Me.txt_Matn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Matn.Size = New System.Drawing.Size(713, 194)
        Me.txt_Matn.TabIndex = 4
        Me.txt_Matn.Value = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(725, 259)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "توضيحات:"
        '
        'Z_Sl_Noe
        '
        Me.Z_Sl_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Noe.Caption = "نوع جلسه:"
        Me.Z_Sl_Noe.Caption_Visible = True
        Me.Z_Sl_Noe.Code = CType(0, Long)
        Me.Z_Sl_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Noe.ID = CType(357, Long)
        Me.Z_Sl_Noe.IS_Check = False
        Me.Z_Sl_Noe.IS_NextFocus = True
        Me.Z_Sl_Noe.Location = New System.Drawing.Point(462, 18)
        Me.Z_Sl_Noe.Name = "Z_Sl_Noe"
        Me.Z_Sl_Noe.Noe_Form = Renbeno.Z_Select.Noe_SMA.AN_Jalase_Noe
        Me.Z_Sl_Noe.Size = New System.Drawing.Size(344, 36)
        Me.Z_Sl_Noe.SQL_Filter = Nothing
        Me.Z_Sl_Noe.TabIndex = 0
        Me.Z_Sl_Noe.Value = CType(357, Long)
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Z_Lists_SH_K)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(809, 381)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "مدعوین - خیرین"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Z_Lists_SH_K
        '
        Me.Z_Lists_SH_K.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Lists_SH_K.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Lists_SH_K.Location = New System.Drawing.Point(6, 6)
        Me.Z_Lists_SH_K.Name = "Z_Lists_SH_K"
        Me.Z_Lists_SH_K.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Lists_SH_K.Size = New System.Drawing.Size(797, 368)
        Me.Z_Lists_SH_K.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Lists_SH_M)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(809, 381)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "مدعوین - مددجویان"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Z_Lists_SH_M
        '
        Me.Z_Lists_SH_M.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Lists_SH_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Lists_SH_M.Location = New System.Drawing.Point(6, 6)
        Me.Z_Lists_SH_M.Name = "Z_Lists_SH_M"
        Me.Z_Lists_SH_M.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Lists_SH_M.Size = New System.Drawing.Size(797, 368)
        Me.Z_Lists_SH_M.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Z_Lists_SH_C)
        Me.TabPage5.Location = New System.Drawing.Point(4, 38)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(809, 381)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "مدعوین - مخاطبین"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Z_Lists_SH_C
        '
        Me.Z_Lists_SH_C.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Lists_SH_C.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Lists_SH_C.Location = New System.Drawing.Point(6, 6)
        Me.Z_Lists_SH_C.Name = "Z_Lists_SH_C"
        Me.Z_Lists_SH_C.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Lists_SH_C.Size = New System.Drawing.Size(797, 368)
        Me.Z_Lists_SH_C.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(809, 381)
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
        Me.Z_Costume1.Name_Table = "AN_Jalase"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(611, 368)
        Me.Z_Costume1.TabIndex = 3
        Me.Z_Costume1.xCls_Custome = Cls_Custome2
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
        'Frm_AN_Jalase
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(838, 594)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_AN_Jalase"
        Me.Text = "جلسات"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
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
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Sl_Noe As Renbeno.Z_Select
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_name As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents txt_Matn As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Users_Rais As Renbeno.Z_SH
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Delet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Z_SL_Davat As Renbeno.Z_Select_List
    Friend WithEvents Z_Lists_SH_K As Renbeno.Z_Lists_SH
    Friend WithEvents Z_Lists_SH_M As Renbeno.Z_Lists_SH
    Friend WithEvents Z_Lists_SH_C As Renbeno.Z_Lists_SH
    Friend WithEvents txt_Makan As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Mozo As ESH.Tools.Textbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
