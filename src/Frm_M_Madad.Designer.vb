<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Madad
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtClasse = New ESH.Tools.Textbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_SL_Sahm = New Renbeno.Z_Select()
        Me.Z_SL_Elat = New Renbeno.Z_Select()
        Me.Z_SL_Vaziat = New Renbeno.Z_Select()
        Me.Z_SL_Maskan = New Renbeno.Z_Select()
        Me.Z_SL_Masir = New Renbeno.Z_Select()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Date_Etebar = New Renbeno.Z_Date()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Z_List_Khadamat = New Renbeno.Z_Select_Report()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTel1 = New ESH.Tools.Textbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTel2 = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtRadif = New ESH.Tools.Textbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Z_ADD1 = New Renbeno.Z_ADD()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtName_M = New ESH.Tools.Textbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFame_M = New ESH.Tools.Textbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtFather = New ESH.Tools.Textbox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtCode_Meli = New ESH.Tools.Textbox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtShenasname = New ESH.Tools.Textbox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Z_Date_T = New Renbeno.Z_Date()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CMB_Jens = New ESH.Tools.ComboBox()
        Me.CHB_Sarparast = New ESH.Tools.Checkbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtMobile_MA = New ESH.Tools.Textbox()
        Me.Z_SL_Nesbat = New Renbeno.Z_Select()
        Me.Z_SL_Sahm_MA = New Renbeno.Z_Select()
        Me.Z_SL_Salamati = New Renbeno.Z_Select()
        Me.Z_SL_Tahsilat = New Renbeno.Z_Select()
        Me.Z_SL_Jop = New Renbeno.Z_Select()
        Me.Z_SL_Vaziat_MA = New Renbeno.Z_Select()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMatn_MA = New ESH.Tools.Textbox()
        Me.cmdAfrad_Save = New System.Windows.Forms.Button()
        Me.cmdAfrad_New = New System.Windows.Forms.Button()
        Me.cmdAfrad_Del = New System.Windows.Forms.Button()
        Me.DGV_Afrad = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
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
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_Afrad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(10, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(814, 610)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtClasse)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_SL_Sahm)
        Me.TabPage1.Controls.Add(Me.Z_SL_Elat)
        Me.TabPage1.Controls.Add(Me.Z_SL_Vaziat)
        Me.TabPage1.Controls.Add(Me.Z_SL_Maskan)
        Me.TabPage1.Controls.Add(Me.Z_SL_Masir)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Z_Date_Etebar)
        Me.TabPage1.Controls.Add(Me.Z_Khayer)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Z_List_Khadamat)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtTel1)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtTel2)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtMobile)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtRadif)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Z_ADD1)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(806, 568)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "پرونده"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(710, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد پرونده:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(630, 10)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(75, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(570, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "کلاسه:"
        '
        'txtClasse
        '
        Me.txtClasse.IS_NextFocus = True
        Me.txtClasse.IS_No_Clear = False
        Me.txtClasse.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtClasse.IS_Validate = False
        Me.txtClasse.Location = New System.Drawing.Point(470, 10)
        Me.txtClasse.MaxLength = 50
        Me.txtClasse.Name = "txtClasse"
        Me.txtClasse.Size = New System.Drawing.Size(95, 36)
        Me.txtClasse.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(358, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "تاریخ تشکیل:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(185, 10)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 5
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_SL_Sahm
        '
        Me.Z_SL_Sahm.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Sahm.Caption = "سهم:"
        Me.Z_SL_Sahm.Caption_Visible = True
        Me.Z_SL_Sahm.Code = CType(0, Long)
        Me.Z_SL_Sahm.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Sahm.IS_Check = True
        Me.Z_SL_Sahm.IS_NextFocus = True
        Me.Z_SL_Sahm.Location = New System.Drawing.Point(420, 56)
        Me.Z_SL_Sahm.Name = "Z_SL_Sahm"
        Me.Z_SL_Sahm.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Sahm
        Me.Z_SL_Sahm.Size = New System.Drawing.Size(380, 36)
        Me.Z_SL_Sahm.SQL_Filter = Nothing
        Me.Z_SL_Sahm.TabIndex = 6
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت تحت پوشش:"
        Me.Z_SL_Elat.Caption_Visible = True
        Me.Z_SL_Elat.Code = CType(0, Long)
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Elat.IS_Check = False
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(10, 56)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Elat
        Me.Z_SL_Elat.Size = New System.Drawing.Size(400, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 7
        '
        'Z_SL_Vaziat
        '
        Me.Z_SL_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vaziat.Caption = "وضعیت:"
        Me.Z_SL_Vaziat.Caption_Visible = True
        Me.Z_SL_Vaziat.Code = CType(0, Long)
        Me.Z_SL_Vaziat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Vaziat.IS_Check = True
        Me.Z_SL_Vaziat.IS_NextFocus = True
        Me.Z_SL_Vaziat.Location = New System.Drawing.Point(420, 102)
        Me.Z_SL_Vaziat.Name = "Z_SL_Vaziat"
        Me.Z_SL_Vaziat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Vaziat
        Me.Z_SL_Vaziat.Size = New System.Drawing.Size(380, 36)
        Me.Z_SL_Vaziat.SQL_Filter = Nothing
        Me.Z_SL_Vaziat.TabIndex = 8
        '
        'Z_SL_Maskan
        '
        Me.Z_SL_Maskan.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Maskan.Caption = "مسکن:"
        Me.Z_SL_Maskan.Caption_Visible = True
        Me.Z_SL_Maskan.Code = CType(0, Long)
        Me.Z_SL_Maskan.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Maskan.IS_Check = False
        Me.Z_SL_Maskan.IS_NextFocus = True
        Me.Z_SL_Maskan.Location = New System.Drawing.Point(10, 102)
        Me.Z_SL_Maskan.Name = "Z_SL_Maskan"
        Me.Z_SL_Maskan.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Maskan
        Me.Z_SL_Maskan.Size = New System.Drawing.Size(400, 36)
        Me.Z_SL_Maskan.SQL_Filter = Nothing
        Me.Z_SL_Maskan.TabIndex = 9
        '
        'Z_SL_Masir
        '
        Me.Z_SL_Masir.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Masir.Caption = "مسیر:"
        Me.Z_SL_Masir.Caption_Visible = True
        Me.Z_SL_Masir.Code = CType(0, Long)
        Me.Z_SL_Masir.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Masir.IS_Check = False
        Me.Z_SL_Masir.IS_NextFocus = True
        Me.Z_SL_Masir.Location = New System.Drawing.Point(420, 148)
        Me.Z_SL_Masir.Name = "Z_SL_Masir"
        Me.Z_SL_Masir.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Masir
        Me.Z_SL_Masir.Size = New System.Drawing.Size(380, 36)
        Me.Z_SL_Masir.SQL_Filter = Nothing
        Me.Z_SL_Masir.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(300, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "تاریخ اعتبار:"
        '
        'Z_Date_Etebar
        '
        Me.Z_Date_Etebar.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_Etebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_Etebar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_Etebar.IS_NextFocus = True
        Me.Z_Date_Etebar.Location = New System.Drawing.Point(128, 148)
        Me.Z_Date_Etebar.Name = "Z_Date_Etebar"
        Me.Z_Date_Etebar.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_Etebar.TabIndex = 12
        Me.Z_Date_Etebar.Z_IS_No_Roz = False
        Me.Z_Date_Etebar.z_IS_No_Sale = True
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "معرف:"
        Me.Z_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayer.ID = "0"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Kala_NoeCode = 0
        Me.Z_Khayer.Location = New System.Drawing.Point(340, 194)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.NoeCode = 0
        Me.Z_Khayer.Size = New System.Drawing.Size(460, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(735, 244)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "نیازها:"
        '
        'Z_List_Khadamat
        '
        Me.Z_List_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Khadamat.Caption = "نیازها"
        Me.Z_List_Khadamat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_List_Khadamat.IS_NextFocus = True
        Me.Z_List_Khadamat.Location = New System.Drawing.Point(10, 240)
        Me.Z_List_Khadamat.Name = "Z_List_Khadamat"
        Me.Z_List_Khadamat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Khadamat
        Me.Z_List_Khadamat.Size = New System.Drawing.Size(720, 38)
        Me.Z_List_Khadamat.SQL_Filter = Nothing
        Me.Z_List_Khadamat.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(752, 290)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "تلفن:"
        '
        'txtTel1
        '
        Me.txtTel1.IS_NextFocus = True
        Me.txtTel1.IS_No_Clear = False
        Me.txtTel1.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel1.IS_Validate = False
        Me.txtTel1.Location = New System.Drawing.Point(610, 286)
        Me.txtTel1.MaxLength = 50
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(137, 36)
        Me.txtTel1.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(540, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "تلفن 2:"
        '
        'txtTel2
        '
        Me.txtTel2.IS_NextFocus = True
        Me.txtTel2.IS_No_Clear = False
        Me.txtTel2.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel2.IS_Validate = False
        Me.txtTel2.Location = New System.Drawing.Point(400, 286)
        Me.txtTel2.MaxLength = 50
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(135, 36)
        Me.txtTel2.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(338, 290)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_No_Clear = False
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(200, 286)
        Me.txtMobile.MaxLength = 50
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(133, 36)
        Me.txtMobile.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(148, 290)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "ردیف:"
        '
        'txtRadif
        '
        Me.txtRadif.IS_NextFocus = True
        Me.txtRadif.IS_No_Clear = False
        Me.txtRadif.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtRadif.IS_Validate = False
        Me.txtRadif.Location = New System.Drawing.Point(10, 286)
        Me.txtRadif.MaxLength = 10
        Me.txtRadif.Name = "txtRadif"
        Me.txtRadif.Size = New System.Drawing.Size(133, 36)
        Me.txtRadif.TabIndex = 23
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(750, 336)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "آدرس:"
        '
        'Z_ADD1
        '
        Me.Z_ADD1.ADD_Desc = ""
        Me.Z_ADD1.ADD_Pelak = 0.0R
        Me.Z_ADD1.ADD_Vahed = CType(0, Long)
        Me.Z_ADD1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_ADD1.ID = 0.0R
        Me.Z_ADD1.Location = New System.Drawing.Point(10, 332)
        Me.Z_ADD1.Name = "Z_ADD1"
        Me.Z_ADD1.Noe_List = 0
        Me.Z_ADD1.Noe_Map = Renbeno.Z_SH.Noe_SMA.M_Madad
        Me.Z_ADD1.Size = New System.Drawing.Size(735, 36)
        Me.Z_ADD1.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(730, 382)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 378)
        Me.txtMatn.MaxLength = 1000
        Me.txtMatn.Multiline = True
        Me.txtMatn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(715, 80)
        Me.txtMatn.TabIndex = 27
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txtName_M)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txtFame_M)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txtFather)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txtCode_Meli)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.txtShenasname)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Z_Date_T)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.CMB_Jens)
        Me.TabPage2.Controls.Add(Me.CHB_Sarparast)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.txtMobile_MA)
        Me.TabPage2.Controls.Add(Me.Z_SL_Nesbat)
        Me.TabPage2.Controls.Add(Me.Z_SL_Sahm_MA)
        Me.TabPage2.Controls.Add(Me.Z_SL_Salamati)
        Me.TabPage2.Controls.Add(Me.Z_SL_Tahsilat)
        Me.TabPage2.Controls.Add(Me.Z_SL_Jop)
        Me.TabPage2.Controls.Add(Me.Z_SL_Vaziat_MA)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txtMatn_MA)
        Me.TabPage2.Controls.Add(Me.cmdAfrad_Save)
        Me.TabPage2.Controls.Add(Me.cmdAfrad_New)
        Me.TabPage2.Controls.Add(Me.cmdAfrad_Del)
        Me.TabPage2.Controls.Add(Me.DGV_Afrad)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(806, 568)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اعضای خانوار"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(760, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "نام:"
        '
        'txtName_M
        '
        Me.txtName_M.IS_NextFocus = True
        Me.txtName_M.IS_No_Clear = False
        Me.txtName_M.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtName_M.IS_Validate = True
        Me.txtName_M.Location = New System.Drawing.Point(600, 10)
        Me.txtName_M.MaxLength = 100
        Me.txtName_M.Name = "txtName_M"
        Me.txtName_M.Size = New System.Drawing.Size(155, 36)
        Me.txtName_M.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(480, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "نام خانوادگی:"
        '
        'txtFame_M
        '
        Me.txtFame_M.IS_NextFocus = True
        Me.txtFame_M.IS_No_Clear = False
        Me.txtFame_M.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtFame_M.IS_Validate = True
        Me.txtFame_M.Location = New System.Drawing.Point(310, 10)
        Me.txtFame_M.MaxLength = 100
        Me.txtFame_M.Name = "txtFame_M"
        Me.txtFame_M.Size = New System.Drawing.Size(165, 36)
        Me.txtFame_M.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(232, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "نام پدر:"
        '
        'txtFather
        '
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_No_Clear = False
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(70, 10)
        Me.txtFather.MaxLength = 100
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(157, 36)
        Me.txtFather.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(736, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "کد ملی:"
        '
        'txtCode_Meli
        '
        Me.txtCode_Meli.IS_NextFocus = True
        Me.txtCode_Meli.IS_No_Clear = False
        Me.txtCode_Meli.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtCode_Meli.IS_Validate = False
        Me.txtCode_Meli.Location = New System.Drawing.Point(600, 56)
        Me.txtCode_Meli.MaxLength = 20
        Me.txtCode_Meli.Name = "txtCode_Meli"
        Me.txtCode_Meli.Size = New System.Drawing.Size(131, 36)
        Me.txtCode_Meli.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(462, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "شماره شناسنامه:"
        '
        'txtShenasname
        '
        Me.txtShenasname.IS_NextFocus = True
        Me.txtShenasname.IS_No_Clear = False
        Me.txtShenasname.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtShenasname.IS_Validate = False
        Me.txtShenasname.Location = New System.Drawing.Point(362, 56)
        Me.txtShenasname.MaxLength = 20
        Me.txtShenasname.Name = "txtShenasname"
        Me.txtShenasname.Size = New System.Drawing.Size(95, 36)
        Me.txtShenasname.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(258, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "تاریخ تولد:"
        '
        'Z_Date_T
        '
        Me.Z_Date_T.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_T.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date_T.IS_NextFocus = True
        Me.Z_Date_T.Location = New System.Drawing.Point(86, 56)
        Me.Z_Date_T.Name = "Z_Date_T"
        Me.Z_Date_T.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date_T.TabIndex = 11
        Me.Z_Date_T.Z_IS_No_Roz = False
        Me.Z_Date_T.z_IS_No_Sale = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(744, 106)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "جنسیت:"
        '
        'CMB_Jens
        '
        Me.CMB_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Jens.FormattingEnabled = True
        Me.CMB_Jens.IS_NextFocus = True
        Me.CMB_Jens.Items.AddRange(New Object() {"مرد", "زن"})
        Me.CMB_Jens.Location = New System.Drawing.Point(630, 102)
        Me.CMB_Jens.Name = "CMB_Jens"
        Me.CMB_Jens.Size = New System.Drawing.Size(109, 37)
        Me.CMB_Jens.TabIndex = 13
        Me.CMB_Jens.Value = -1
        '
        'CHB_Sarparast
        '
        Me.CHB_Sarparast.AutoSize = True
        Me.CHB_Sarparast.IS_NextFocus = True
        Me.CHB_Sarparast.Location = New System.Drawing.Point(480, 104)
        Me.CHB_Sarparast.Name = "CHB_Sarparast"
        Me.CHB_Sarparast.TabIndex = 14
        Me.CHB_Sarparast.Text = "سرپرست خانوار"
        Me.CHB_Sarparast.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(400, 106)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "همراه:"
        '
        'txtMobile_MA
        '
        Me.txtMobile_MA.IS_NextFocus = True
        Me.txtMobile_MA.IS_No_Clear = False
        Me.txtMobile_MA.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtMobile_MA.IS_Validate = False
        Me.txtMobile_MA.Location = New System.Drawing.Point(250, 102)
        Me.txtMobile_MA.MaxLength = 50
        Me.txtMobile_MA.Name = "txtMobile_MA"
        Me.txtMobile_MA.Size = New System.Drawing.Size(145, 36)
        Me.txtMobile_MA.TabIndex = 16
        '
        'Z_SL_Nesbat
        '
        Me.Z_SL_Nesbat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Nesbat.Caption = "نسبت:"
        Me.Z_SL_Nesbat.Caption_Visible = True
        Me.Z_SL_Nesbat.Code = CType(0, Long)
        Me.Z_SL_Nesbat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Nesbat.IS_Check = False
        Me.Z_SL_Nesbat.IS_NextFocus = True
        Me.Z_SL_Nesbat.Location = New System.Drawing.Point(420, 148)
        Me.Z_SL_Nesbat.Name = "Z_SL_Nesbat"
        Me.Z_SL_Nesbat.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Nesbat
        Me.Z_SL_Nesbat.Size = New System.Drawing.Size(380, 36)
        Me.Z_SL_Nesbat.SQL_Filter = Nothing
        Me.Z_SL_Nesbat.TabIndex = 17
        '
        'Z_SL_Sahm_MA
        '
        Me.Z_SL_Sahm_MA.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Sahm_MA.Caption = "سهم:"
        Me.Z_SL_Sahm_MA.Caption_Visible = True
        Me.Z_SL_Sahm_MA.Code = CType(0, Long)
        Me.Z_SL_Sahm_MA.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Sahm_MA.IS_Check = False
        Me.Z_SL_Sahm_MA.IS_NextFocus = True
        Me.Z_SL_Sahm_MA.Location = New System.Drawing.Point(10, 148)
        Me.Z_SL_Sahm_MA.Name = "Z_SL_Sahm_MA"
        Me.Z_SL_Sahm_MA.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Sahm
        Me.Z_SL_Sahm_MA.Size = New System.Drawing.Size(400, 36)
        Me.Z_SL_Sahm_MA.SQL_Filter = Nothing
        Me.Z_SL_Sahm_MA.TabIndex = 18
        '
        'Z_SL_Salamati
        '
        Me.Z_SL_Salamati.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Salamati.Caption = "سلامتی:"
        Me.Z_SL_Salamati.Caption_Visible = True
        Me.Z_SL_Salamati.Code = CType(0, Long)
        Me.Z_SL_Salamati.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Salamati.IS_Check = False
        Me.Z_SL_Salamati.IS_NextFocus = True
        Me.Z_SL_Salamati.Location = New System.Drawing.Point(420, 194)
        Me.Z_SL_Salamati.Name = "Z_SL_Salamati"
        Me.Z_SL_Salamati.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Salamati
        Me.Z_SL_Salamati.Size = New System.Drawing.Size(380, 36)
        Me.Z_SL_Salamati.SQL_Filter = Nothing
        Me.Z_SL_Salamati.TabIndex = 19
        '
        'Z_SL_Tahsilat
        '
        Me.Z_SL_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat.Caption = "تحصیلات:"
        Me.Z_SL_Tahsilat.Caption_Visible = True
        Me.Z_SL_Tahsilat.Code = CType(0, Long)
        Me.Z_SL_Tahsilat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Tahsilat.IS_Check = False
        Me.Z_SL_Tahsilat.IS_NextFocus = True
        Me.Z_SL_Tahsilat.Location = New System.Drawing.Point(10, 194)
        Me.Z_SL_Tahsilat.Name = "Z_SL_Tahsilat"
        Me.Z_SL_Tahsilat.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Tahsilat
        Me.Z_SL_Tahsilat.Size = New System.Drawing.Size(400, 36)
        Me.Z_SL_Tahsilat.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat.TabIndex = 20
        '
        'Z_SL_Jop
        '
        Me.Z_SL_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop.Caption = "شغل:"
        Me.Z_SL_Jop.Caption_Visible = True
        Me.Z_SL_Jop.Code = CType(0, Long)
        Me.Z_SL_Jop.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Jop.IS_Check = False
        Me.Z_SL_Jop.IS_NextFocus = True
        Me.Z_SL_Jop.Location = New System.Drawing.Point(420, 240)
        Me.Z_SL_Jop.Name = "Z_SL_Jop"
        Me.Z_SL_Jop.Noe_Form = Renbeno.Z_Select.Noe_SMA.Z_Jop
        Me.Z_SL_Jop.Size = New System.Drawing.Size(380, 36)
        Me.Z_SL_Jop.SQL_Filter = Nothing
        Me.Z_SL_Jop.TabIndex = 21
        '
        'Z_SL_Vaziat_MA
        '
        Me.Z_SL_Vaziat_MA.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vaziat_MA.Caption = "وضعیت:"
        Me.Z_SL_Vaziat_MA.Caption_Visible = True
        Me.Z_SL_Vaziat_MA.Code = CType(0, Long)
        Me.Z_SL_Vaziat_MA.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Vaziat_MA.IS_Check = False
        Me.Z_SL_Vaziat_MA.IS_NextFocus = True
        Me.Z_SL_Vaziat_MA.Location = New System.Drawing.Point(10, 240)
        Me.Z_SL_Vaziat_MA.Name = "Z_SL_Vaziat_MA"
        Me.Z_SL_Vaziat_MA.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Vaziat_MA
        Me.Z_SL_Vaziat_MA.Size = New System.Drawing.Size(400, 36)
        Me.Z_SL_Vaziat_MA.SQL_Filter = Nothing
        Me.Z_SL_Vaziat_MA.TabIndex = 22
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(730, 290)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "توضیحات:"
        '
        'txtMatn_MA
        '
        Me.txtMatn_MA.IS_NextFocus = True
        Me.txtMatn_MA.IS_No_Clear = False
        Me.txtMatn_MA.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn_MA.IS_Validate = False
        Me.txtMatn_MA.Location = New System.Drawing.Point(230, 286)
        Me.txtMatn_MA.MaxLength = 500
        Me.txtMatn_MA.Name = "txtMatn_MA"
        Me.txtMatn_MA.Size = New System.Drawing.Size(495, 36)
        Me.txtMatn_MA.TabIndex = 24
        '
        'cmdAfrad_Save
        '
        Me.cmdAfrad_Save.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdAfrad_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAfrad_Save.Location = New System.Drawing.Point(120, 285)
        Me.cmdAfrad_Save.Name = "cmdAfrad_Save"
        Me.cmdAfrad_Save.Size = New System.Drawing.Size(100, 35)
        Me.cmdAfrad_Save.TabIndex = 25
        Me.cmdAfrad_Save.Text = "ثبت عضو"
        Me.cmdAfrad_Save.UseVisualStyleBackColor = False
        '
        'cmdAfrad_New
        '
        Me.cmdAfrad_New.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdAfrad_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAfrad_New.Location = New System.Drawing.Point(10, 285)
        Me.cmdAfrad_New.Name = "cmdAfrad_New"
        Me.cmdAfrad_New.Size = New System.Drawing.Size(100, 35)
        Me.cmdAfrad_New.TabIndex = 26
        Me.cmdAfrad_New.Text = "عضو جدید"
        Me.cmdAfrad_New.UseVisualStyleBackColor = False
        '
        'cmdAfrad_Del
        '
        Me.cmdAfrad_Del.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdAfrad_Del.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAfrad_Del.Location = New System.Drawing.Point(10, 328)
        Me.cmdAfrad_Del.Name = "cmdAfrad_Del"
        Me.cmdAfrad_Del.Size = New System.Drawing.Size(100, 35)
        Me.cmdAfrad_Del.TabIndex = 27
        Me.cmdAfrad_Del.Text = "حذف عضو"
        Me.cmdAfrad_Del.UseVisualStyleBackColor = False
        '
        'DGV_Afrad
        '
        Me.DGV_Afrad.AllowUserToAddRows = False
        Me.DGV_Afrad.AllowUserToDeleteRows = False
        Me.DGV_Afrad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Afrad.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Afrad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Afrad.Location = New System.Drawing.Point(10, 370)
        Me.DGV_Afrad.MultiSelect = False
        Me.DGV_Afrad.Name = "DGV_Afrad"
        Me.DGV_Afrad.ReadOnly = True
        Me.DGV_Afrad.RowHeadersWidth = 30
        Me.DGV_Afrad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Afrad.Size = New System.Drawing.Size(790, 190)
        Me.DGV_Afrad.TabIndex = 28
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(806, 568)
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
        Me.Z_Costume1.Name_Table = "M_Madad"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 353)
        Me.Z_Costume1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 630)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(815, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(117, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(543, 37)
        Me.Z_User_Combo1.TabIndex = 0
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(708, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_M_Madad
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(837, 705)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Madad"
        Me.Text = "تعریف مددجویان"
        CType(Me.DGV_Afrad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtClasse As ESH.Tools.Textbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_SL_Sahm As Renbeno.Z_Select
    Friend WithEvents Z_SL_Elat As Renbeno.Z_Select
    Friend WithEvents Z_SL_Vaziat As Renbeno.Z_Select
    Friend WithEvents Z_SL_Maskan As Renbeno.Z_Select
    Friend WithEvents Z_SL_Masir As Renbeno.Z_Select
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_Etebar As Renbeno.Z_Date
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Z_List_Khadamat As Renbeno.Z_Select_Report
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTel1 As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtRadif As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Z_ADD1 As Renbeno.Z_ADD
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtName_M As ESH.Tools.Textbox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFame_M As ESH.Tools.Textbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtFather As ESH.Tools.Textbox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtCode_Meli As ESH.Tools.Textbox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtShenasname As ESH.Tools.Textbox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Z_Date_T As Renbeno.Z_Date
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents CMB_Jens As ESH.Tools.ComboBox
    Friend WithEvents CHB_Sarparast As ESH.Tools.Checkbox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtMobile_MA As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Nesbat As Renbeno.Z_Select
    Friend WithEvents Z_SL_Sahm_MA As Renbeno.Z_Select
    Friend WithEvents Z_SL_Salamati As Renbeno.Z_Select
    Friend WithEvents Z_SL_Tahsilat As Renbeno.Z_Select
    Friend WithEvents Z_SL_Jop As Renbeno.Z_Select
    Friend WithEvents Z_SL_Vaziat_MA As Renbeno.Z_Select
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtMatn_MA As ESH.Tools.Textbox
    Friend WithEvents cmdAfrad_Save As System.Windows.Forms.Button
    Friend WithEvents cmdAfrad_New As System.Windows.Forms.Button
    Friend WithEvents cmdAfrad_Del As System.Windows.Forms.Button
    Friend WithEvents DGV_Afrad As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
