<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_S_Kartex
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
        Dim CLS_Costume1 As Cls_Custome = New Cls_Custome
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdPrint = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.xTxt_C1 = New ESH.Tools.Z_Price
        Me.Z_Star1 = New ESH.Public.Z_Star
        Me.Button2 = New System.Windows.Forms.Button
        Me.xTxtMande = New ESH.Tools.Z_Price
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP_1 = New System.Windows.Forms.TabPage
        Me.Z_SL_Onvan = New Renbeno.Z_Select
        Me.Z_SL_Shive = New Renbeno.Z_Select
        Me.Checkbox2 = New ESH.Tools.Checkbox
        Me.Z_Tahsildar = New Renbeno.Z_SH
        Me.Z_SL_Jazb = New Renbeno.Z_Select
        Me.Z_SL_Mohal = New Renbeno.Z_Select
        Me.Z_SL_Noe_S = New Renbeno.Z_Select
        Me.Z_Hesab_K = New Renbeno.Z_SH
        Me.CMB_Modat_K = New Renbeno.Z_Modat
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtSerial = New ESH.Tools.Textbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Z_ADD1 = New Renbeno.Z_ADD
        Me.Z_SL_Masir = New Renbeno.Z_Select
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMobile = New ESH.Tools.Textbox
        Me.txtTel = New ESH.Tools.Textbox
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Z_Costume1 = New Renbeno.Z_Costume
        Me.TP_BGN = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.Z_Date_BGN = New Renbeno.Z_Date
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_BGN = New ESH.Tools.Textbox
        Me.Z_SL_BGN = New Renbeno.Z_Select
        Me.Label13 = New System.Windows.Forms.Label
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem
        Me.Z_Khayer = New Renbeno.Z_SH
        Me.Z_D_Sabt = New Renbeno.Z_Date
        Me.txtFame = New ESH.Tools.Textbox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtName = New ESH.Tools.Textbox
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TP_BGN.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.Settings.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 0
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
        'CmdPrint
        '
        Me.CmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPrint.BackColor = My.Settings.Cmd_BackColor
        Me.CmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdPrint.Location = New System.Drawing.Point(756, 24)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(100, 35)
        Me.CmdPrint.TabIndex = 75
        Me.CmdPrint.Text = "چاپ"
        Me.ToltHelp.SetToolTip(Me.CmdPrint, "(Ctrl + P)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "چاپ اطلاعات")
        Me.CmdPrint.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(792, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(86, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد صندوق:"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Digits
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(695, 23)
        Me.txtCode.MaxLength = 9
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(95, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Text = "0"
        Me.txtCode.Value = CType(0, Long)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.xTxt_C1)
        Me.GroupBox1.Controls.Add(Me.Z_Star1)
        Me.GroupBox1.Controls.Add(Me.CmdPrint)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.xTxtMande)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 463)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(865, 68)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'xTxt_C1
        '
        Me.xTxt_C1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xTxt_C1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxt_C1.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxt_C1.IS_Focus_Format = True
        Me.xTxt_C1.IS_NextFocus = True
        Me.xTxt_C1.Location = New System.Drawing.Point(269, 24)
        Me.xTxt_C1.Name = "xTxt_C1"
        Me.xTxt_C1.Size = New System.Drawing.Size(54, 35)
        Me.xTxt_C1.TabIndex = 76
        Me.xTxt_C1.text = "0"
        Me.xTxt_C1.Value = 0
        Me.xTxt_C1.z_Price = 0
        Me.xTxt_C1.z_RedOnly = True
        '
        'Z_Star1
        '
        Me.Z_Star1.Location = New System.Drawing.Point(574, 23)
        Me.Z_Star1.Name = "Z_Star1"
        Me.Z_Star1.Size = New System.Drawing.Size(174, 36)
        Me.Z_Star1.Stars = 3
        Me.Z_Star1.TabIndex = 70
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = My.Settings.Cmd_BackColor
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("B Traffic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2.Location = New System.Drawing.Point(232, 23)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 35)
        Me.Button2.TabIndex = 74
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = False
        '
        'xTxtMande
        '
        Me.xTxtMande.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xTxtMande.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxtMande.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtMande.IS_Focus_Format = True
        Me.xTxtMande.IS_NextFocus = True
        Me.xTxtMande.Location = New System.Drawing.Point(324, 24)
        Me.xTxtMande.Name = "xTxtMande"
        Me.xTxtMande.Size = New System.Drawing.Size(160, 35)
        Me.xTxtMande.TabIndex = 70
        Me.xTxtMande.text = "0"
        Me.xTxtMande.Value = 0
        Me.xTxtMande.z_Price = 0
        Me.xTxtMande.z_RedOnly = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(486, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 29)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "جمع کمکها:"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TP_1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TP_BGN)
        Me.TabControl1.Location = New System.Drawing.Point(13, 79)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(866, 386)
        Me.TabControl1.TabIndex = 5
        '
        'TP_1
        '
        Me.TP_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TP_1.Controls.Add(Me.Z_SL_Onvan)
        Me.TP_1.Controls.Add(Me.Z_SL_Shive)
        Me.TP_1.Controls.Add(Me.Checkbox2)
        Me.TP_1.Controls.Add(Me.Z_Tahsildar)
        Me.TP_1.Controls.Add(Me.Z_SL_Jazb)
        Me.TP_1.Controls.Add(Me.Z_SL_Mohal)
        Me.TP_1.Controls.Add(Me.Z_SL_Noe_S)
        Me.TP_1.Controls.Add(Me.Z_Hesab_K)
        Me.TP_1.Controls.Add(Me.CMB_Modat_K)
        Me.TP_1.Controls.Add(Me.Label20)
        Me.TP_1.Controls.Add(Me.txtSerial)
        Me.TP_1.Controls.Add(Me.Label2)
        Me.TP_1.Controls.Add(Me.Z_ADD1)
        Me.TP_1.Controls.Add(Me.Z_SL_Masir)
        Me.TP_1.Controls.Add(Me.Label12)
        Me.TP_1.Controls.Add(Me.Label10)
        Me.TP_1.Controls.Add(Me.txtMobile)
        Me.TP_1.Controls.Add(Me.txtTel)
        Me.TP_1.Controls.Add(Me.txtMatn)
        Me.TP_1.Controls.Add(Me.Label8)
        Me.TP_1.Controls.Add(Me.Label6)
        Me.TP_1.Location = New System.Drawing.Point(4, 38)
        Me.TP_1.Name = "TP_1"
        Me.TP_1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_1.Size = New System.Drawing.Size(858, 344)
        Me.TP_1.TabIndex = 0
        Me.TP_1.Text = "مشخصات عمومی"
        '
        'Z_SL_Onvan
        '
        Me.Z_SL_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Onvan.Caption = "عنوان:"
        Me.Z_SL_Onvan.Caption_Visible = True
        Me.Z_SL_Onvan.Code = CType(0, Long)
        Me.Z_SL_Onvan.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Onvan.ID = CType(300, Long)
        Me.Z_SL_Onvan.IS_Check = False
        Me.Z_SL_Onvan.IS_NextFocus = True
        Me.Z_SL_Onvan.Location = New System.Drawing.Point(6, 244)
        Me.Z_SL_Onvan.Name = "Z_SL_Onvan"
        Me.Z_SL_Onvan.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Onvan
        Me.Z_SL_Onvan.Size = New System.Drawing.Size(315, 36)
        Me.Z_SL_Onvan.SQL_Filter = Nothing
        Me.Z_SL_Onvan.TabIndex = 18
        Me.Z_SL_Onvan.Value = CType(300, Long)
        '
        'Z_SL_Shive
        '
        Me.Z_SL_Shive.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Shive.Caption = "شیوه تخلیه:"
        Me.Z_SL_Shive.Caption_Visible = True
        Me.Z_SL_Shive.Code = CType(0, Long)
        Me.Z_SL_Shive.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Shive.ID = CType(311, Long)
        Me.Z_SL_Shive.IS_Check = False
        Me.Z_SL_Shive.IS_NextFocus = True
        Me.Z_SL_Shive.Location = New System.Drawing.Point(6, 134)
        Me.Z_SL_Shive.Name = "Z_SL_Shive"
        Me.Z_SL_Shive.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Shive
        Me.Z_SL_Shive.Size = New System.Drawing.Size(315, 36)
        Me.Z_SL_Shive.SQL_Filter = Nothing
        Me.Z_SL_Shive.TabIndex = 12
        Me.Z_SL_Shive.Value = CType(311, Long)
        '
        'Checkbox2
        '
        Me.Checkbox2.AutoSize = True
        Me.Checkbox2.IS_NextFocus = True
        Me.Checkbox2.Location = New System.Drawing.Point(752, 246)
        Me.Checkbox2.Name = "Checkbox2"
        Me.Checkbox2.Size = New System.Drawing.Size(94, 33)
        Me.Checkbox2.TabIndex = 16
        Me.Checkbox2.Text = "تحصیلدار:"
        Me.Checkbox2.UseVisualStyleBackColor = True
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
        Me.Z_Tahsildar.Location = New System.Drawing.Point(327, 244)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.NoeCode = 0
        Me.Z_Tahsildar.Size = New System.Drawing.Size(422, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.SQL_Shobe = Nothing
        Me.Z_Tahsildar.TabIndex = 17
        Me.Z_Tahsildar.Value = CType(0, Long)
        '
        'Z_SL_Jazb
        '
        Me.Z_SL_Jazb.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jazb.Caption = "جذب کننده:"
        Me.Z_SL_Jazb.Caption_Visible = True
        Me.Z_SL_Jazb.Code = CType(0, Long)
        Me.Z_SL_Jazb.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Jazb.ID = CType(106, Long)
        Me.Z_SL_Jazb.IS_Check = False
        Me.Z_SL_Jazb.IS_NextFocus = True
        Me.Z_SL_Jazb.Location = New System.Drawing.Point(327, 190)
        Me.Z_SL_Jazb.Name = "Z_SL_Jazb"
        Me.Z_SL_Jazb.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Sandogh_Jazb
        Me.Z_SL_Jazb.Size = New System.Drawing.Size(258, 36)
        Me.Z_SL_Jazb.SQL_Filter = Nothing
        Me.Z_SL_Jazb.TabIndex = 14
        Me.Z_SL_Jazb.Value = CType(106, Long)
        '
        'Z_SL_Mohal
        '
        Me.Z_SL_Mohal.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mohal.Caption = "محل صندوق:"
        Me.Z_SL_Mohal.Caption_Visible = True
        Me.Z_SL_Mohal.Code = CType(0, Long)
        Me.Z_SL_Mohal.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mohal.ID = CType(105, Long)
        Me.Z_SL_Mohal.IS_Check = False
        Me.Z_SL_Mohal.IS_NextFocus = True
        Me.Z_SL_Mohal.Location = New System.Drawing.Point(591, 190)
        Me.Z_SL_Mohal.Name = "Z_SL_Mohal"
        Me.Z_SL_Mohal.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Sandogh_Mohal
        Me.Z_SL_Mohal.Size = New System.Drawing.Size(255, 36)
        Me.Z_SL_Mohal.SQL_Filter = Nothing
        Me.Z_SL_Mohal.TabIndex = 13
        Me.Z_SL_Mohal.Value = CType(105, Long)
        '
        'Z_SL_Noe_S
        '
        Me.Z_SL_Noe_S.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Noe_S.Caption = "نوع صندوق:"
        Me.Z_SL_Noe_S.Caption_Visible = True
        Me.Z_SL_Noe_S.Code = CType(0, Long)
        Me.Z_SL_Noe_S.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Noe_S.ID = CType(104, Long)
        Me.Z_SL_Noe_S.IS_Check = False
        Me.Z_SL_Noe_S.IS_NextFocus = True
        Me.Z_SL_Noe_S.Location = New System.Drawing.Point(6, 190)
        Me.Z_SL_Noe_S.Name = "Z_SL_Noe_S"
        Me.Z_SL_Noe_S.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Sandogh_Noe
        Me.Z_SL_Noe_S.Size = New System.Drawing.Size(315, 36)
        Me.Z_SL_Noe_S.SQL_Filter = Nothing
        Me.Z_SL_Noe_S.TabIndex = 15
        Me.Z_SL_Noe_S.Value = CType(104, Long)
        '
        'Z_Hesab_K
        '
        Me.Z_Hesab_K.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Hesab_K.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab_K.Caption = "درآمد:"
        Me.Z_Hesab_K.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab_K.ID = "0"
        Me.Z_Hesab_K.IS_NextFocus = True
        Me.Z_Hesab_K.IS_Shobe_Filter = False
        Me.Z_Hesab_K.IS_Sub_Data = False
        Me.Z_Hesab_K.Kala_NoeCode = 0
        Me.Z_Hesab_K.Location = New System.Drawing.Point(591, 134)
        Me.Z_Hesab_K.Name = "Z_Hesab_K"
        Me.Z_Hesab_K.Name_Code = "Code_HS"
        Me.Z_Hesab_K.Name_Name = "Name_HS"
        Me.Z_Hesab_K.Name_Table = "S_Hesab"
        Me.Z_Hesab_K.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab_K.NoeCode = 0
        Me.Z_Hesab_K.Size = New System.Drawing.Size(267, 36)
        Me.Z_Hesab_K.SQL = "AND BGN = 1 AND Noe_HS = 1"
        Me.Z_Hesab_K.SQL_Shobe = Nothing
        Me.Z_Hesab_K.TabIndex = 9
        Me.Z_Hesab_K.Value = CType(0, Long)
        '
        'CMB_Modat_K
        '
        Me.CMB_Modat_K.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Modat_K.FormattingEnabled = True
        Me.CMB_Modat_K.IS_NextFocus = True
        Me.CMB_Modat_K.Items.AddRange(New Object() {"15 روز", "یک ماهه", "45 روز", "دو ماهه", "سه ماهه", "چهار ماهه", "پنج ماهه", "شش ماهه", "نه ماهه", "ده ماهه", "یازده ماهه", "یکساله"})
        Me.CMB_Modat_K.Location = New System.Drawing.Point(327, 134)
        Me.CMB_Modat_K.Name = "CMB_Modat_K"
        Me.CMB_Modat_K.Size = New System.Drawing.Size(168, 37)
        Me.CMB_Modat_K.TabIndex = 11
        Me.CMB_Modat_K.Value = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(501, 138)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label20.Size = New System.Drawing.Size(83, 29)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "زمان تخلیه:"
        '
        'txtSerial
        '
        Me.txtSerial.BackColor = System.Drawing.Color.White
        Me.txtSerial.IS_NextFocus = True
        Me.txtSerial.IS_No_Clear = False
        Me.txtSerial.IS_Number = ESH.Tools.Textbox.Noe_Text.Digits
        Me.txtSerial.IS_Validate = False
        Me.txtSerial.Location = New System.Drawing.Point(6, 21)
        Me.txtSerial.MaxLength = 11
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(84, 36)
        Me.txtSerial.TabIndex = 6
        Me.txtSerial.Text = "0"
        Me.txtSerial.Value = CType(0, Long)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(91, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 29)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "سریال صندوق:"
        '
        'Z_ADD1
        '
        Me.Z_ADD1.ADD_Desc = ""
        Me.Z_ADD1.ADD_Pelak = 0R
        Me.Z_ADD1.ADD_Vahed = CType(0, Long)
        Me.Z_ADD1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_ADD1.ID = 0.0R
        Me.Z_ADD1.Location = New System.Drawing.Point(6, 76)
        Me.Z_ADD1.Name = "Z_ADD1"
        Me.Z_ADD1.Noe_List = 0
        Me.Z_ADD1.Noe_Map = Renbeno.Z_SH.Noe_SMA.K_Sandogh
        Me.Z_ADD1.Size = New System.Drawing.Size(764, 36)
        Me.Z_ADD1.TabIndex = 8
        '
        'Z_SL_Masir
        '
        Me.Z_SL_Masir.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Masir.Caption = "مسیر:"
        Me.Z_SL_Masir.Caption_Visible = True
        Me.Z_SL_Masir.Code = CType(0, Long)
        Me.Z_SL_Masir.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Masir.ID = CType(305, Long)
        Me.Z_SL_Masir.IS_Check = False
        Me.Z_SL_Masir.IS_NextFocus = True
        Me.Z_SL_Masir.Location = New System.Drawing.Point(570, 20)
        Me.Z_SL_Masir.Name = "Z_SL_Masir"
        Me.Z_SL_Masir.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Masir
        Me.Z_SL_Masir.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Masir.SQL_Filter = Nothing
        Me.Z_SL_Masir.TabIndex = 0
        Me.Z_SL_Masir.Value = CType(305, Long)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(793, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 29)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "آدرس:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(343, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 29)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_No_Clear = False
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Digits
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(199, 21)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(138, 36)
        Me.txtMobile.TabIndex = 4
        Me.txtMobile.Text = "0"
        Me.txtMobile.Value = CType(0, Long)
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_No_Clear = False
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Digits
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(406, 20)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(102, 36)
        Me.txtTel.TabIndex = 2
        Me.txtTel.Text = "0"
        Me.txtTel.Value = CType(0, Long)
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = False
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.None
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(9, 296)
        Me.txtMatn.MaxLength = 250
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(764, 36)
        Me.txtMatn.TabIndex = 19
        Me.txtMatn.Value = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(513, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 29)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "تلفن:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(775, 297)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 29)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "توضیحات:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(858, 344)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "اطلاعات سفارشی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(139, 17)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Sandogh"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(581, 321)
        Me.Z_Costume1.TabIndex = 1
        Me.Z_Costume1.xCls_Custome = CLS_Costume1
        '
        'TP_BGN
        '
        Me.TP_BGN.Controls.Add(Me.Label4)
        Me.TP_BGN.Controls.Add(Me.Z_Date_BGN)
        Me.TP_BGN.Controls.Add(Me.Label5)
        Me.TP_BGN.Controls.Add(Me.txt_BGN)
        Me.TP_BGN.Controls.Add(Me.Z_SL_BGN)
        Me.TP_BGN.Location = New System.Drawing.Point(4, 38)
        Me.TP_BGN.Name = "TP_BGN"
        Me.TP_BGN.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_BGN.Size = New System.Drawing.Size(858, 344)
        Me.TP_BGN.TabIndex = 6
        Me.TP_BGN.Text = "بایگانی"
        Me.TP_BGN.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(332, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(47, 29)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "تاریخ:"
        '
        'Z_Date_BGN
        '
        Me.Z_Date_BGN.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_BGN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_BGN.IS_NextFocus = True
        Me.Z_Date_BGN.Location = New System.Drawing.Point(159, 22)
        Me.Z_Date_BGN.Name = "Z_Date_BGN"
        Me.Z_Date_BGN.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_BGN.TabIndex = 14
        Me.Z_Date_BGN.Value = "1387/01/01"
        Me.Z_Date_BGN.Z_IS_No_Roz = False
        Me.Z_Date_BGN.z_IS_No_Sale = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(769, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(76, 29)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "توضیحات:"
        '
        'txt_BGN
        '
        Me.txt_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BGN.IS_NextFocus = True
        Me.txt_BGN.IS_No_Clear = False
        Me.txt_BGN.IS_Number = ESH.Tools.Textbox.Noe_Text.None
        Me.txt_BGN.IS_Validate = False
        Me.txt_BGN.Location = New System.Drawing.Point(23, 78)
        Me.txt_BGN.MaxLength = 50
        Me.txt_BGN.Name = "txt_BGN"
        Me.txt_BGN.Size = New System.Drawing.Size(740, 36)
        Me.txt_BGN.TabIndex = 13
        Me.txt_BGN.Value = ""
        '
        'Z_SL_BGN
        '
        Me.Z_SL_BGN.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_BGN.Caption = "علت بایگانی:"
        Me.Z_SL_BGN.Caption_Visible = True
        Me.Z_SL_BGN.Code = CType(0, Long)
        Me.Z_SL_BGN.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_BGN.ID = CType(301, Long)
        Me.Z_SL_BGN.IS_Check = False
        Me.Z_SL_BGN.IS_NextFocus = True
        Me.Z_SL_BGN.Location = New System.Drawing.Point(400, 22)
        Me.Z_SL_BGN.Name = "Z_SL_BGN"
        Me.Z_SL_BGN.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_BGN
        Me.Z_SL_BGN.Size = New System.Drawing.Size(440, 36)
        Me.Z_SL_BGN.SQL_Filter = Nothing
        Me.Z_SL_BGN.TabIndex = 11
        Me.Z_SL_BGN.Value = CType(301, Long)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(176, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label13.Size = New System.Drawing.Size(88, 29)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "تاریخ تحویل:"
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TMI_New, Me.TMI_Edit, Me.TMI_Delet})
        Me.CMS.Name = "CMS"
        Me.CMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS.Size = New System.Drawing.Size(126, 70)
        '
        'TMI_New
        '
        Me.TMI_New.Name = "TMI_New"
        Me.TMI_New.Size = New System.Drawing.Size(125, 22)
        Me.TMI_New.Text = "ثبت جديد"
        '
        'TMI_Edit
        '
        Me.TMI_Edit.Name = "TMI_Edit"
        Me.TMI_Edit.Size = New System.Drawing.Size(125, 22)
        Me.TMI_Edit.Text = "اصلاح ثبت"
        '
        'TMI_Delet
        '
        Me.TMI_Delet.Name = "TMI_Delet"
        Me.TMI_Delet.Size = New System.Drawing.Size(125, 22)
        Me.TMI_Delet.Text = "حذف ثبت"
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
        Me.Z_Khayer.Location = New System.Drawing.Point(270, 23)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.NoeCode = 0
        Me.Z_Khayer.Size = New System.Drawing.Size(419, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.SQL_Shobe = Nothing
        Me.Z_Khayer.TabIndex = 2
        Me.Z_Khayer.Value = CType(0, Long)
        '
        'Z_D_Sabt
        '
        Me.Z_D_Sabt.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Sabt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Sabt.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Sabt.IS_NextFocus = True
        Me.Z_D_Sabt.Location = New System.Drawing.Point(13, 23)
        Me.Z_D_Sabt.Name = "Z_D_Sabt"
        Me.Z_D_Sabt.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_Sabt.TabIndex = 4
        Me.Z_D_Sabt.Value = "1387/01/01"
        Me.Z_D_Sabt.Z_IS_No_Roz = False
        Me.Z_D_Sabt.z_IS_No_Sale = True
        '
        'txtFame
        '
        Me.txtFame.BackColor = System.Drawing.Color.White
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_No_Clear = False
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.None
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(14, 75)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(245, 36)
        Me.txtFame.TabIndex = 10
        Me.txtFame.Value = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(265, 79)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 29)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "نام خانوادگی:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(503, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 29)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "نام:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.None
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(360, 75)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(137, 36)
        Me.txtName.TabIndex = 8
        Me.txtName.Value = ""
        '
        'Frm_K_S_Kartex
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(891, 543)
        Me.Controls.Add(Me.txtFame)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Z_Khayer)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Z_D_Sabt)
        Me.Controls.Add(Me.Label13)
        Me.Name = "Frm_K_S_Kartex"
        Me.Text = "کارتکس صندوق"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_1.ResumeLayout(False)
        Me.TP_1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TP_BGN.ResumeLayout(False)
        Me.TP_BGN.PerformLayout()
        Me.CMS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_1 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Sabt As Renbeno.Z_Date
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Delet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Masir As Renbeno.Z_Select
    Friend WithEvents Z_ADD1 As Renbeno.Z_ADD
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents txtSerial As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Hesab_K As Renbeno.Z_SH
    Friend WithEvents CMB_Modat_K As Renbeno.Z_Modat
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Noe_S As Renbeno.Z_Select
    Friend WithEvents Z_SL_Mohal As Renbeno.Z_Select
    Friend WithEvents Z_SL_Jazb As Renbeno.Z_Select
    Friend WithEvents Checkbox2 As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Shive As Renbeno.Z_Select
    Friend WithEvents Z_SL_Onvan As Renbeno.Z_Select
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents TP_BGN As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_BGN As Renbeno.Z_Date
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_BGN As ESH.Tools.Textbox
    Friend WithEvents Z_SL_BGN As Renbeno.Z_Select
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents xTxtMande As ESH.Tools.Z_Price
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CmdPrint As System.Windows.Forms.Button
    Friend WithEvents Z_Star1 As ESH.Public.Z_Star
    Friend WithEvents xTxt_C1 As ESH.Tools.Z_Price

End Class
