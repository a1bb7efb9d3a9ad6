<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_S_Pardakht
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CMB_Noe = New ESH.Tools.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Price = New ESH.Tools.Z_Price()
        Me.lblHorof = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGhabz = New ESH.Tools.Textbox()
        Me.GB_Bed = New System.Windows.Forms.GroupBox()
        Me.CMB_Type_Bed = New ESH.Tools.ComboBox()
        Me.Z_Bed = New Renbeno.Z_SH()
        Me.GB_Bes = New System.Windows.Forms.GroupBox()
        Me.CMB_Type_Bes = New ESH.Tools.ComboBox()
        Me.Z_Bes = New Renbeno.Z_SH()
        Me.GB_Check = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFish = New ESH.Tools.Textbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_Date_Check = New Renbeno.Z_Date()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtHesab = New ESH.Tools.Textbox()
        Me.Z_SL_Bank = New Renbeno.Z_Select()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBank = New ESH.Tools.Textbox()
        Me.Z_Check = New Renbeno.Z_SH()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.DGV_Check = New System.Windows.Forms.DataGridView()
        Me.cmdCheck = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GB_Bed.SuspendLayout()
        Me.GB_Bes.SuspendLayout()
        Me.GB_Check.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_Check, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(690, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره سند:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Obad
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(600, 20)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(80, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(540, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاریخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(365, 20)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(300, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "نوع:"
        '
        'CMB_Noe
        '
        Me.CMB_Noe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Noe.FormattingEnabled = True
        Me.CMB_Noe.IS_NextFocus = True
        Me.CMB_Noe.Items.AddRange(New Object() {"نقد", "چک", "چک انتظامی"})
        Me.CMB_Noe.Location = New System.Drawing.Point(140, 20)
        Me.CMB_Noe.Name = "CMB_Noe"
        Me.CMB_Noe.Size = New System.Drawing.Size(150, 37)
        Me.CMB_Noe.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(690, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "مبلغ:"
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(480, 66)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(200, 36)
        Me.Z_Price.TabIndex = 7
        Me.Z_Price.z_Price = 0.0R
        '
        'lblHorof
        '
        Me.lblHorof.AutoSize = True
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.Location = New System.Drawing.Point(140, 70)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.TabIndex = 8
        Me.lblHorof.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(690, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "قبض:"
        '
        'txtGhabz
        '
        Me.txtGhabz.IS_NextFocus = True
        Me.txtGhabz.IS_No_Clear = False
        Me.txtGhabz.IS_Number = ESH.Tools.Textbox.Noe_Text.Obad
        Me.txtGhabz.IS_Validate = False
        Me.txtGhabz.Location = New System.Drawing.Point(480, 112)
        Me.txtGhabz.MaxLength = 15
        Me.txtGhabz.Name = "txtGhabz"
        Me.txtGhabz.Size = New System.Drawing.Size(200, 36)
        Me.txtGhabz.TabIndex = 10
        '
        'GB_Bed
        '
        Me.GB_Bed.Controls.Add(Me.Z_Bed)
        Me.GB_Bed.Controls.Add(Me.CMB_Type_Bed)
        Me.GB_Bed.Location = New System.Drawing.Point(12, 158)
        Me.GB_Bed.Name = "GB_Bed"
        Me.GB_Bed.Size = New System.Drawing.Size(776, 68)
        Me.GB_Bed.TabIndex = 11
        Me.GB_Bed.TabStop = False
        Me.GB_Bed.Text = "از:"
        '
        'CMB_Type_Bed
        '
        Me.CMB_Type_Bed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Type_Bed.FormattingEnabled = True
        Me.CMB_Type_Bed.IS_NextFocus = True
        Me.CMB_Type_Bed.Items.AddRange(New Object() {"سرفصل", "مخاطبین", "چکهای دریافتی", "صندوق", "حساب بانکی", "تحصیلدار", "شعبه", "پرسنل"})
        Me.CMB_Type_Bed.Location = New System.Drawing.Point(600, 22)
        Me.CMB_Type_Bed.Name = "CMB_Type_Bed"
        Me.CMB_Type_Bed.Size = New System.Drawing.Size(160, 37)
        Me.CMB_Type_Bed.TabIndex = 0
        '
        'Z_Bed
        '
        Me.Z_Bed.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bed.Caption = "طرف اول:"
        Me.Z_Bed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bed.ID = "0"
        Me.Z_Bed.IS_NextFocus = True
        Me.Z_Bed.Location = New System.Drawing.Point(8, 22)
        Me.Z_Bed.Name = "Z_Bed"
        Me.Z_Bed.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Bed.Size = New System.Drawing.Size(580, 36)
        Me.Z_Bed.SQL = Nothing
        Me.Z_Bed.TabIndex = 1
        '
        'GB_Bes
        '
        Me.GB_Bes.Controls.Add(Me.Z_Bes)
        Me.GB_Bes.Controls.Add(Me.CMB_Type_Bes)
        Me.GB_Bes.Location = New System.Drawing.Point(12, 232)
        Me.GB_Bes.Name = "GB_Bes"
        Me.GB_Bes.Size = New System.Drawing.Size(776, 68)
        Me.GB_Bes.TabIndex = 12
        Me.GB_Bes.TabStop = False
        Me.GB_Bes.Text = "به:"
        '
        'CMB_Type_Bes
        '
        Me.CMB_Type_Bes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Type_Bes.FormattingEnabled = True
        Me.CMB_Type_Bes.IS_NextFocus = True
        Me.CMB_Type_Bes.Items.AddRange(New Object() {"سرفصل", "مخاطبین", "صندوق", "حساب بانکی", "تحصیلدار", "شعبه", "پرسنل"})
        Me.CMB_Type_Bes.Location = New System.Drawing.Point(600, 22)
        Me.CMB_Type_Bes.Name = "CMB_Type_Bes"
        Me.CMB_Type_Bes.Size = New System.Drawing.Size(160, 37)
        Me.CMB_Type_Bes.TabIndex = 0
        '
        'Z_Bes
        '
        Me.Z_Bes.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bes.Caption = "طرف دوم:"
        Me.Z_Bes.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bes.ID = "0"
        Me.Z_Bes.IS_NextFocus = True
        Me.Z_Bes.Location = New System.Drawing.Point(8, 22)
        Me.Z_Bes.Name = "Z_Bes"
        Me.Z_Bes.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Bes.Size = New System.Drawing.Size(580, 36)
        Me.Z_Bes.SQL = Nothing
        Me.Z_Bes.TabIndex = 1
        '
        'GB_Check
        '
        Me.GB_Check.Controls.Add(Me.Z_Check)
        Me.GB_Check.Controls.Add(Me.txtBank)
        Me.GB_Check.Controls.Add(Me.Label9)
        Me.GB_Check.Controls.Add(Me.Z_SL_Bank)
        Me.GB_Check.Controls.Add(Me.txtHesab)
        Me.GB_Check.Controls.Add(Me.Label8)
        Me.GB_Check.Controls.Add(Me.Z_Date_Check)
        Me.GB_Check.Controls.Add(Me.Label7)
        Me.GB_Check.Controls.Add(Me.txtFish)
        Me.GB_Check.Controls.Add(Me.Label6)
        Me.GB_Check.Location = New System.Drawing.Point(12, 306)
        Me.GB_Check.Name = "GB_Check"
        Me.GB_Check.Size = New System.Drawing.Size(776, 160)
        Me.GB_Check.TabIndex = 13
        Me.GB_Check.TabStop = False
        Me.GB_Check.Text = "مشخصات چک"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(680, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "شماره چک:"
        '
        'txtFish
        '
        Me.txtFish.IS_NextFocus = True
        Me.txtFish.IS_No_Clear = False
        Me.txtFish.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtFish.IS_Validate = False
        Me.txtFish.Location = New System.Drawing.Point(480, 22)
        Me.txtFish.MaxLength = 50
        Me.txtFish.Name = "txtFish"
        Me.txtFish.Size = New System.Drawing.Size(190, 36)
        Me.txtFish.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(400, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "سررسید:"
        '
        'Z_Date_Check
        '
        Me.Z_Date_Check.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Check.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Check.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Check.IS_NextFocus = True
        Me.Z_Date_Check.Location = New System.Drawing.Point(220, 22)
        Me.Z_Date_Check.Name = "Z_Date_Check"
        Me.Z_Date_Check.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Check.TabIndex = 3
        Me.Z_Date_Check.Z_IS_No_Roz = False
        Me.Z_Date_Check.z_IS_No_Sale = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(680, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "شماره حساب:"
        '
        'txtHesab
        '
        Me.txtHesab.IS_NextFocus = True
        Me.txtHesab.IS_No_Clear = False
        Me.txtHesab.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtHesab.IS_Validate = False
        Me.txtHesab.Location = New System.Drawing.Point(480, 66)
        Me.txtHesab.MaxLength = 50
        Me.txtHesab.Name = "txtHesab"
        Me.txtHesab.Size = New System.Drawing.Size(190, 36)
        Me.txtHesab.TabIndex = 5
        '
        'Z_SL_Bank
        '
        Me.Z_SL_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bank.Caption = "بانک:"
        Me.Z_SL_Bank.Caption_Visible = True
        Me.Z_SL_Bank.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Bank.IS_NextFocus = True
        Me.Z_SL_Bank.Location = New System.Drawing.Point(8, 66)
        Me.Z_SL_Bank.Name = "Z_SL_Bank"
        Me.Z_SL_Bank.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Bank
        Me.Z_SL_Bank.Size = New System.Drawing.Size(460, 36)
        Me.Z_SL_Bank.SQL_Filter = Nothing
        Me.Z_SL_Bank.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(680, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "شعبه:"
        '
        'txtBank
        '
        Me.txtBank.IS_NextFocus = True
        Me.txtBank.IS_No_Clear = False
        Me.txtBank.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtBank.IS_Validate = False
        Me.txtBank.Location = New System.Drawing.Point(480, 110)
        Me.txtBank.MaxLength = 100
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(190, 36)
        Me.txtBank.TabIndex = 8
        '
        'Z_Check
        '
        Me.Z_Check.BackColor = System.Drawing.Color.Transparent
        Me.Z_Check.Caption = "برگه چک:"
        Me.Z_Check.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Check.ID = "0"
        Me.Z_Check.IS_NextFocus = True
        Me.Z_Check.Location = New System.Drawing.Point(8, 110)
        Me.Z_Check.Name = "Z_Check"
        Me.Z_Check.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Check
        Me.Z_Check.Size = New System.Drawing.Size(460, 36)
        Me.Z_Check.SQL = Nothing
        Me.Z_Check.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(690, 480)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 476)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(670, 36)
        Me.txtMatn.TabIndex = 15
        '
        'DGV_Check
        '
        Me.DGV_Check.AllowUserToAddRows = False
        Me.DGV_Check.AllowUserToDeleteRows = False
        Me.DGV_Check.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Check.Location = New System.Drawing.Point(12, 522)
        Me.DGV_Check.Name = "DGV_Check"
        Me.DGV_Check.ReadOnly = True
        Me.DGV_Check.RowHeadersVisible = False
        Me.DGV_Check.Size = New System.Drawing.Size(660, 120)
        Me.DGV_Check.TabIndex = 16
        '
        'cmdCheck
        '
        Me.cmdCheck.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCheck.Location = New System.Drawing.Point(682, 522)
        Me.cmdCheck.Name = "cmdCheck"
        Me.cmdCheck.Size = New System.Drawing.Size(106, 35)
        Me.cmdCheck.TabIndex = 17
        Me.cmdCheck.Text = "عملیات چک"
        Me.cmdCheck.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 660)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(776, 68)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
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
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(113, 22)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(560, 37)
        Me.Z_User_Combo1.TabIndex = 1
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(680, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Frm_S_Pardakht
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(800, 740)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCheck)
        Me.Controls.Add(Me.DGV_Check)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GB_Check)
        Me.Controls.Add(Me.GB_Bes)
        Me.Controls.Add(Me.GB_Bed)
        Me.Controls.Add(Me.txtGhabz)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblHorof)
        Me.Controls.Add(Me.Z_Price)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CMB_Noe)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Frm_S_Pardakht"
        Me.Text = "سند دریافت و پرداخت مالی"
        CType(Me.DGV_Check, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Bed.ResumeLayout(False)
        Me.GB_Bes.ResumeLayout(False)
        Me.GB_Check.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CMB_Noe As ESH.Tools.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGhabz As ESH.Tools.Textbox
    Friend WithEvents GB_Bed As System.Windows.Forms.GroupBox
    Friend WithEvents CMB_Type_Bed As ESH.Tools.ComboBox
    Friend WithEvents Z_Bed As Renbeno.Z_SH
    Friend WithEvents GB_Bes As System.Windows.Forms.GroupBox
    Friend WithEvents CMB_Type_Bes As ESH.Tools.ComboBox
    Friend WithEvents Z_Bes As Renbeno.Z_SH
    Friend WithEvents GB_Check As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFish As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Check As Renbeno.Z_Date
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtHesab As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Bank As Renbeno.Z_Select
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBank As ESH.Tools.Textbox
    Friend WithEvents Z_Check As Renbeno.Z_SH
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents DGV_Check As System.Windows.Forms.DataGridView
    Friend WithEvents cmdCheck As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdSave As System.Windows.Forms.Button
End Class
