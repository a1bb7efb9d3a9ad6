<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Khayer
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_SL_Onvan = New Renbeno.Z_Select()
        Me.Z_Groh1 = New ESH.Tools.Z_Groh()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFame = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFather = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMeli = New ESH.Tools.Textbox()
        Me.CHB_Tavalod = New ESH.Tools.Checkbox()
        Me.Z_Date_Tavalod = New Renbeno.Z_Date()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_Date_Start = New Renbeno.Z_Date()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtEmail = New ESH.Tools.Textbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTel1 = New ESH.Tools.Textbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTel2 = New ESH.Tools.Textbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFax = New ESH.Tools.Textbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtRadif = New ESH.Tools.Textbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Z_ADD1 = New Renbeno.Z_ADD()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Z_SL_Masir = New Renbeno.Z_Select()
        Me.Z_SL_Jop = New Renbeno.Z_Select()
        Me.Z_SL_Moaref = New Renbeno.Z_Select()
        Me.Z_SL_Tahsilat = New Renbeno.Z_Select()
        Me.CHB_IS_K = New ESH.Tools.Checkbox()
        Me.GR_KM = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Z_Price_K = New ESH.Tools.Z_Price()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CMB_Modat_K = New Renbeno.Z_Modat()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Z_Date_KM = New Renbeno.Z_Date()
        Me.Z_Hesab_K = New Renbeno.Z_SH()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GR_KM.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(826, 520)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_SL_Onvan)
        Me.TabPage1.Controls.Add(Me.Z_Groh1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtFame)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtFather)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtMeli)
        Me.TabPage1.Controls.Add(Me.CHB_Tavalod)
        Me.TabPage1.Controls.Add(Me.Z_Date_Tavalod)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Z_Date_Start)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtMobile)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtEmail)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtTel1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtTel2)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtFax)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtRadif)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Z_ADD1)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(818, 478)
        Me.TabPage1.Text = "مشخصات"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_SL_Masir)
        Me.TabPage2.Controls.Add(Me.Z_SL_Jop)
        Me.TabPage2.Controls.Add(Me.Z_SL_Moaref)
        Me.TabPage2.Controls.Add(Me.Z_SL_Tahsilat)
        Me.TabPage2.Controls.Add(Me.CHB_IS_K)
        Me.TabPage2.Controls.Add(Me.GR_KM)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(818, 478)
        Me.TabPage2.Text = "سایر"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(818, 478)
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(722, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "کد خیر:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(412, 10)
        Me.txtCode.MaxLength = 9
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(120, 36)
        Me.txtCode.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(312, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "تاریخ ثبت:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(8, 10)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        Me.Z_Date1.TabIndex = 1
        '
        'Z_SL_Onvan
        '
        Me.Z_SL_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Onvan.Caption = "عنوان:"
        Me.Z_SL_Onvan.Caption_Visible = True
        Me.Z_SL_Onvan.IS_Check = False
        Me.Z_SL_Onvan.IS_NextFocus = True
        Me.Z_SL_Onvan.Location = New System.Drawing.Point(410, 56)
        Me.Z_SL_Onvan.Name = "Z_SL_Onvan"
        Me.Z_SL_Onvan.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Onvan
        Me.Z_SL_Onvan.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Onvan.TabIndex = 2
        '
        'Z_Groh1
        '
        Me.Z_Groh1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Groh1.Caption = "گروه:"
        Me.Z_Groh1.Caption_Visible = True
        Me.Z_Groh1.ID = ""
        Me.Z_Groh1.IS_NextFocus = True
        Me.Z_Groh1.Location = New System.Drawing.Point(8, 56)
        Me.Z_Groh1.Name = "Z_Groh1"
        Me.Z_Groh1.Size = New System.Drawing.Size(395, 37)
        Me.Z_Groh1.zCode_C_GH = "Code_K_GH"
        Me.Z_Groh1.zName_Table = "K_Groh"
        Me.Z_Groh1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(722, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "نام:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(412, 102)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(300, 36)
        Me.txtName.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(312, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(8, 102)
        Me.txtFame.MaxLength = 100
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(290, 36)
        Me.txtFame.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(722, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "نام پدر:"
        '
        'txtFather
        '
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(412, 148)
        Me.txtFather.MaxLength = 100
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(300, 36)
        Me.txtFather.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(312, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "کد ملی:"
        '
        'txtMeli
        '
        Me.txtMeli.IS_NextFocus = True
        Me.txtMeli.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtMeli.IS_Validate = False
        Me.txtMeli.Location = New System.Drawing.Point(8, 148)
        Me.txtMeli.MaxLength = 10
        Me.txtMeli.Name = "txtMeli"
        Me.txtMeli.Size = New System.Drawing.Size(200, 36)
        Me.txtMeli.TabIndex = 7
        '
        'CHB_Tavalod
        '
        Me.CHB_Tavalod.AutoSize = True
        Me.CHB_Tavalod.IS_NextFocus = True
        Me.CHB_Tavalod.Location = New System.Drawing.Point(722, 196)
        Me.CHB_Tavalod.Name = "CHB_Tavalod"
        Me.CHB_Tavalod.Text = "تاریخ تولد:"
        Me.CHB_Tavalod.UseVisualStyleBackColor = True
        '
        'Z_Date_Tavalod
        '
        Me.Z_Date_Tavalod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Tavalod.Enabled = False
        Me.Z_Date_Tavalod.IS_NextFocus = True
        Me.Z_Date_Tavalod.Location = New System.Drawing.Point(412, 194)
        Me.Z_Date_Tavalod.Name = "Z_Date_Tavalod"
        Me.Z_Date_Tavalod.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Tavalod.Z_IS_No_Roz = False
        Me.Z_Date_Tavalod.z_IS_No_Sale = True
        Me.Z_Date_Tavalod.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(312, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "شروع همکاری:"
        '
        'Z_Date_Start
        '
        Me.Z_Date_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Start.IS_NextFocus = True
        Me.Z_Date_Start.Location = New System.Drawing.Point(8, 194)
        Me.Z_Date_Start.Name = "Z_Date_Start"
        Me.Z_Date_Start.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Start.Z_IS_No_Roz = False
        Me.Z_Date_Start.z_IS_No_Sale = True
        Me.Z_Date_Start.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(722, 244)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(412, 240)
        Me.txtMobile.MaxLength = 50
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(300, 36)
        Me.txtMobile.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(312, 244)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "ایمیل:"
        '
        'txtEmail
        '
        Me.txtEmail.IS_NextFocus = True
        Me.txtEmail.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtEmail.IS_Validate = False
        Me.txtEmail.Location = New System.Drawing.Point(8, 240)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(290, 36)
        Me.txtEmail.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(722, 290)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "تلفن 1:"
        '
        'txtTel1
        '
        Me.txtTel1.IS_NextFocus = True
        Me.txtTel1.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel1.IS_Validate = False
        Me.txtTel1.Location = New System.Drawing.Point(412, 286)
        Me.txtTel1.MaxLength = 50
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(300, 36)
        Me.txtTel1.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(312, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "تلفن 2:"
        '
        'txtTel2
        '
        Me.txtTel2.IS_NextFocus = True
        Me.txtTel2.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel2.IS_Validate = False
        Me.txtTel2.Location = New System.Drawing.Point(8, 286)
        Me.txtTel2.MaxLength = 50
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(290, 36)
        Me.txtTel2.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(722, 336)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "فکس:"
        '
        'txtFax
        '
        Me.txtFax.IS_NextFocus = True
        Me.txtFax.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtFax.IS_Validate = False
        Me.txtFax.Location = New System.Drawing.Point(412, 332)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(300, 36)
        Me.txtFax.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(312, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "ردیف:"
        '
        'txtRadif
        '
        Me.txtRadif.IS_NextFocus = True
        Me.txtRadif.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtRadif.IS_Validate = False
        Me.txtRadif.Location = New System.Drawing.Point(8, 332)
        Me.txtRadif.MaxLength = 9
        Me.txtRadif.Name = "txtRadif"
        Me.txtRadif.Size = New System.Drawing.Size(120, 36)
        Me.txtRadif.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(722, 382)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "آدرس:"
        '
        'Z_ADD1
        '
        Me.Z_ADD1.ADD_Desc = ""
        Me.Z_ADD1.ADD_Pelak = 0.0R
        Me.Z_ADD1.ADD_Vahed = CType(0, Long)
        Me.Z_ADD1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_ADD1.ID = 0.0R
        Me.Z_ADD1.Location = New System.Drawing.Point(8, 378)
        Me.Z_ADD1.Name = "Z_ADD1"
        Me.Z_ADD1.Noe_List = 0
        Me.Z_ADD1.Noe_Map = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_ADD1.Size = New System.Drawing.Size(709, 36)
        Me.Z_ADD1.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(722, 428)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(8, 424)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(709, 36)
        Me.txtMatn.TabIndex = 17
        '
        'Z_SL_Masir
        '
        Me.Z_SL_Masir.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Masir.Caption = "مسیر:"
        Me.Z_SL_Masir.Caption_Visible = True
        Me.Z_SL_Masir.IS_Check = False
        Me.Z_SL_Masir.IS_NextFocus = True
        Me.Z_SL_Masir.Location = New System.Drawing.Point(410, 10)
        Me.Z_SL_Masir.Name = "Z_SL_Masir"
        Me.Z_SL_Masir.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Masir
        Me.Z_SL_Masir.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Masir.TabIndex = 0
        '
        'Z_SL_Jop
        '
        Me.Z_SL_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop.Caption = "شغل:"
        Me.Z_SL_Jop.Caption_Visible = True
        Me.Z_SL_Jop.IS_Check = False
        Me.Z_SL_Jop.IS_NextFocus = True
        Me.Z_SL_Jop.Location = New System.Drawing.Point(8, 10)
        Me.Z_SL_Jop.Name = "Z_SL_Jop"
        Me.Z_SL_Jop.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Jop
        Me.Z_SL_Jop.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Jop.TabIndex = 1
        '
        'Z_SL_Moaref
        '
        Me.Z_SL_Moaref.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Moaref.Caption = "معرف:"
        Me.Z_SL_Moaref.Caption_Visible = True
        Me.Z_SL_Moaref.IS_Check = False
        Me.Z_SL_Moaref.IS_NextFocus = True
        Me.Z_SL_Moaref.Location = New System.Drawing.Point(410, 56)
        Me.Z_SL_Moaref.Name = "Z_SL_Moaref"
        Me.Z_SL_Moaref.Noe_Form = Renbeno.Z_Select.Noe_SMA.K_Moaref
        Me.Z_SL_Moaref.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Moaref.TabIndex = 2
        '
        'Z_SL_Tahsilat
        '
        Me.Z_SL_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat.Caption = "تحصیلات:"
        Me.Z_SL_Tahsilat.Caption_Visible = True
        Me.Z_SL_Tahsilat.IS_Check = False
        Me.Z_SL_Tahsilat.IS_NextFocus = True
        Me.Z_SL_Tahsilat.Location = New System.Drawing.Point(8, 56)
        Me.Z_SL_Tahsilat.Name = "Z_SL_Tahsilat"
        Me.Z_SL_Tahsilat.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Tahsilat
        Me.Z_SL_Tahsilat.Size = New System.Drawing.Size(395, 36)
        Me.Z_SL_Tahsilat.TabIndex = 3
        '
        'CHB_IS_K
        '
        Me.CHB_IS_K.AutoSize = True
        Me.CHB_IS_K.IS_NextFocus = True
        Me.CHB_IS_K.Location = New System.Drawing.Point(640, 112)
        Me.CHB_IS_K.Name = "CHB_IS_K"
        Me.CHB_IS_K.Text = "مشارکت ماهیانه"
        Me.CHB_IS_K.UseVisualStyleBackColor = True
        Me.CHB_IS_K.TabIndex = 4
        '
        'GR_KM
        '
        Me.GR_KM.Controls.Add(Me.Label16)
        Me.GR_KM.Controls.Add(Me.Z_Price_K)
        Me.GR_KM.Controls.Add(Me.Label17)
        Me.GR_KM.Controls.Add(Me.CMB_Modat_K)
        Me.GR_KM.Controls.Add(Me.Label18)
        Me.GR_KM.Controls.Add(Me.Z_Date_KM)
        Me.GR_KM.Controls.Add(Me.Z_Hesab_K)
        Me.GR_KM.Enabled = False
        Me.GR_KM.Location = New System.Drawing.Point(8, 140)
        Me.GR_KM.Name = "GR_KM"
        Me.GR_KM.Size = New System.Drawing.Size(800, 120)
        Me.GR_KM.TabStop = False
        Me.GR_KM.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(700, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "مبلغ ماهیانه:"
        '
        'Z_Price_K
        '
        Me.Z_Price_K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_K.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_K.IS_Focus_Format = True
        Me.Z_Price_K.IS_NextFocus = True
        Me.Z_Price_K.Location = New System.Drawing.Point(540, 24)
        Me.Z_Price_K.Name = "Z_Price_K"
        Me.Z_Price_K.Size = New System.Drawing.Size(150, 36)
        Me.Z_Price_K.z_Price = 0R
        Me.Z_Price_K.z_RedOnly = False
        Me.Z_Price_K.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(470, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "دوره:"
        '
        'CMB_Modat_K
        '
        Me.CMB_Modat_K.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Modat_K.FormattingEnabled = True
        Me.CMB_Modat_K.IS_NextFocus = True
        Me.CMB_Modat_K.Items.AddRange(New Object() {"15 روز", "یک ماهه", "45 روز", "دو ماهه", "سه ماهه", "چهار ماهه", "پنج ماهه", "شش ماهه", "نه ماهه", "ده ماهه", "یازده ماهه", "یکساله"})
        Me.CMB_Modat_K.Location = New System.Drawing.Point(300, 24)
        Me.CMB_Modat_K.Name = "CMB_Modat_K"
        Me.CMB_Modat_K.Size = New System.Drawing.Size(168, 37)
        Me.CMB_Modat_K.Value = 1
        Me.CMB_Modat_K.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(190, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "تاریخ مشارکت:"
        '
        'Z_Date_KM
        '
        Me.Z_Date_KM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_KM.IS_NextFocus = True
        Me.Z_Date_KM.Location = New System.Drawing.Point(10, 24)
        Me.Z_Date_KM.Name = "Z_Date_KM"
        Me.Z_Date_KM.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_KM.Z_IS_No_Roz = False
        Me.Z_Date_KM.z_IS_No_Sale = True
        Me.Z_Date_KM.TabIndex = 2
        '
        'Z_Hesab_K
        '
        Me.Z_Hesab_K.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab_K.Caption = "درآمد:"
        Me.Z_Hesab_K.IS_NextFocus = True
        Me.Z_Hesab_K.Location = New System.Drawing.Point(410, 72)
        Me.Z_Hesab_K.Name = "Z_Hesab_K"
        Me.Z_Hesab_K.Name_Code = "Code_HS"
        Me.Z_Hesab_K.Name_Name = "Name_HS"
        Me.Z_Hesab_K.Name_Table = "S_Hesab"
        Me.Z_Hesab_K.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab_K.Size = New System.Drawing.Size(380, 36)
        Me.Z_Hesab_K.SQL = "AND BGN = 1 AND Noe_HS = 1"
        Me.Z_Hesab_K.TabIndex = 3
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(100, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Khayer"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 448)
        Me.Z_Costume1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 540)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(827, 68)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.TabIndex = 9
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(120, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(587, 37)
        Me.Z_User_Combo1.TabIndex = 2
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        Me.CmdExit.TabIndex = 3
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(720, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        Me.CmdSave.TabIndex = 0
        '
        'ToltHelp
        '
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_K_Khayer
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(850, 620)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Khayer"
        Me.Text = "تعریف خیرین"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GR_KM.ResumeLayout(False)
        Me.GR_KM.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_SL_Onvan As Renbeno.Z_Select
    Friend WithEvents Z_Groh1 As ESH.Tools.Z_Groh
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFather As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMeli As ESH.Tools.Textbox
    Friend WithEvents CHB_Tavalod As ESH.Tools.Checkbox
    Friend WithEvents Z_Date_Tavalod As Renbeno.Z_Date
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Start As Renbeno.Z_Date
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTel1 As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFax As ESH.Tools.Textbox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtRadif As ESH.Tools.Textbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Z_ADD1 As Renbeno.Z_ADD
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Masir As Renbeno.Z_Select
    Friend WithEvents Z_SL_Jop As Renbeno.Z_Select
    Friend WithEvents Z_SL_Moaref As Renbeno.Z_Select
    Friend WithEvents Z_SL_Tahsilat As Renbeno.Z_Select
    Friend WithEvents CHB_IS_K As ESH.Tools.Checkbox
    Friend WithEvents GR_KM As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_K As ESH.Tools.Z_Price
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CMB_Modat_K As Renbeno.Z_Modat
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_KM As Renbeno.Z_Date
    Friend WithEvents Z_Hesab_K As Renbeno.Z_SH
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
