<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Havale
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
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSN = New ESH.Tools.Textbox()
        Me.Z_Afrad = New Renbeno.Z_SH()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.CHB_Mosavabe = New ESH.Tools.Checkbox()
        Me.Z_Masavabe = New Renbeno.Z_SH()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Date2 = New Renbeno.Z_Date()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Z_Price_Kol = New ESH.Tools.Z_Price()
        Me.Z_SUM_Madad1 = New Renbeno.Z_SUM_Madad()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_Anbar = New Renbeno.Z_SH()
        Me.Z_Kala = New Renbeno.Z_SH()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNum = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Z_Price_K = New ESH.Tools.Z_Price()
        Me.lblMojody = New System.Windows.Forms.Label()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.DGV_DTL = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_DTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(814, 620)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtSN)
        Me.TabPage1.Controls.Add(Me.Z_Afrad)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.CHB_Mosavabe)
        Me.TabPage1.Controls.Add(Me.Z_Masavabe)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Z_Date2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Z_Price_Kol)
        Me.TabPage1.Controls.Add(Me.Z_SUM_Madad1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(806, 578)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "حواله کالا"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(765, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(697, 10)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(63, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(636, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(465, 10)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(405, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "سریال:"
        '
        'txtSN
        '
        Me.txtSN.IS_NextFocus = True
        Me.txtSN.IS_No_Clear = False
        Me.txtSN.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtSN.IS_Validate = False
        Me.txtSN.Location = New System.Drawing.Point(340, 10)
        Me.txtSN.MaxLength = 50
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(60, 36)
        Me.txtSN.TabIndex = 5
        '
        'Z_Afrad
        '
        Me.Z_Afrad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Afrad.Caption = "مددجو:"
        Me.Z_Afrad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Afrad.ID = "0"
        Me.Z_Afrad.IS_NextFocus = True
        Me.Z_Afrad.Kala_NoeCode = 0
        Me.Z_Afrad.Location = New System.Drawing.Point(340, 56)
        Me.Z_Afrad.Name = "Z_Afrad"
        Me.Z_Afrad.Name_Code = "Code_MA"
        Me.Z_Afrad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Afrad.Name_Table = "M_Afrad"
        Me.Z_Afrad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Afrad.NoeCode = 0
        Me.Z_Afrad.Size = New System.Drawing.Size(460, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.TabIndex = 6
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل هزینه:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Kala_NoeCode = 0
        Me.Z_Hesab.Location = New System.Drawing.Point(340, 102)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.NoeCode = 0
        Me.Z_Hesab.Size = New System.Drawing.Size(460, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS =2"
        Me.Z_Hesab.TabIndex = 7
        '
        'CHB_Mosavabe
        '
        Me.CHB_Mosavabe.AutoSize = True
        Me.CHB_Mosavabe.IS_NextFocus = True
        Me.CHB_Mosavabe.Location = New System.Drawing.Point(720, 152)
        Me.CHB_Mosavabe.Name = "CHB_Mosavabe"
        Me.CHB_Mosavabe.TabIndex = 8
        Me.CHB_Mosavabe.Text = "مصوبه:"
        Me.CHB_Mosavabe.UseVisualStyleBackColor = True
        '
        'Z_Masavabe
        '
        Me.Z_Masavabe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Masavabe.Caption = ""
        Me.Z_Masavabe.Enabled = False
        Me.Z_Masavabe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Masavabe.ID = "0"
        Me.Z_Masavabe.IS_NextFocus = True
        Me.Z_Masavabe.Kala_NoeCode = 0
        Me.Z_Masavabe.Location = New System.Drawing.Point(340, 148)
        Me.Z_Masavabe.Name = "Z_Masavabe"
        Me.Z_Masavabe.Name_Code = "Code_M_Mosavabe"
        Me.Z_Masavabe.Name_Name = "'مصوبه شماره ' + ltrim(Code_M_Mosavabe) "
        Me.Z_Masavabe.Name_Table = "M_Mosavabe"
        Me.Z_Masavabe.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Mosavabe
        Me.Z_Masavabe.NoeCode = 0
        Me.Z_Masavabe.Size = New System.Drawing.Size(370, 36)
        Me.Z_Masavabe.SQL = Nothing
        Me.Z_Masavabe.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(694, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "تاریخ تحویل:"
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(522, 194)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 11
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(445, 198)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "جمع کل:"
        '
        'Z_Price_Kol
        '
        Me.Z_Price_Kol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Kol.Enabled = False
        Me.Z_Price_Kol.IS_Focus_Format = True
        Me.Z_Price_Kol.IS_NextFocus = True
        Me.Z_Price_Kol.Location = New System.Drawing.Point(340, 194)
        Me.Z_Price_Kol.Name = "Z_Price_Kol"
        Me.Z_Price_Kol.Size = New System.Drawing.Size(100, 36)
        Me.Z_Price_Kol.TabIndex = 13
        Me.Z_Price_Kol.text = "0"
        Me.Z_Price_Kol.z_Price = 0.0R
        Me.Z_Price_Kol.z_RedOnly = True
        '
        'Z_SUM_Madad1
        '
        Me.Z_SUM_Madad1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SUM_Madad1.Location = New System.Drawing.Point(10, 10)
        Me.Z_SUM_Madad1.Name = "Z_SUM_Madad1"
        Me.Z_SUM_Madad1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_SUM_Madad1.Size = New System.Drawing.Size(324, 208)
        Me.Z_SUM_Madad1.TabIndex = 14
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Anbar)
        Me.GroupBox2.Controls.Add(Me.Z_Kala)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtNum)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Z_Price_K)
        Me.GroupBox2.Controls.Add(Me.lblMojody)
        Me.GroupBox2.Controls.Add(Me.cmdAdd)
        Me.GroupBox2.Controls.Add(Me.cmdDel)
        Me.GroupBox2.Controls.Add(Me.DGV_DTL)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 235)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(796, 295)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "اقلام حواله"
        '
        'Z_Anbar
        '
        Me.Z_Anbar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Anbar.Caption = "انبار:"
        Me.Z_Anbar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Anbar.ID = "0"
        Me.Z_Anbar.IS_NextFocus = True
        Me.Z_Anbar.Kala_NoeCode = 0
        Me.Z_Anbar.Location = New System.Drawing.Point(480, 25)
        Me.Z_Anbar.Name = "Z_Anbar"
        Me.Z_Anbar.Name_Code = "Code_AN"
        Me.Z_Anbar.Name_Name = "Name_AN"
        Me.Z_Anbar.Name_Table = "V_T_Anbar"
        Me.Z_Anbar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Anbar
        Me.Z_Anbar.NoeCode = 0
        Me.Z_Anbar.Size = New System.Drawing.Size(310, 36)
        Me.Z_Anbar.SQL = Nothing
        Me.Z_Anbar.TabIndex = 0
        '
        'Z_Kala
        '
        Me.Z_Kala.BackColor = System.Drawing.Color.Transparent
        Me.Z_Kala.Caption = "کالا:"
        Me.Z_Kala.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Kala.ID = "0"
        Me.Z_Kala.IS_NextFocus = True
        Me.Z_Kala.Kala_NoeCode = 0
        Me.Z_Kala.Location = New System.Drawing.Point(10, 25)
        Me.Z_Kala.Name = "Z_Kala"
        Me.Z_Kala.Name_Code = "Code_K"
        Me.Z_Kala.Name_Name = "Name_K"
        Me.Z_Kala.Name_Table = "A_T_Kala"
        Me.Z_Kala.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Kala
        Me.Z_Kala.NoeCode = 0
        Me.Z_Kala.Size = New System.Drawing.Size(460, 36)
        Me.Z_Kala.SQL = Nothing
        Me.Z_Kala.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(735, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "تعداد:"
        '
        'txtNum
        '
        Me.txtNum.IS_NextFocus = True
        Me.txtNum.IS_No_Clear = False
        Me.txtNum.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_Ashar
        Me.txtNum.IS_Validate = True
        Me.txtNum.Location = New System.Drawing.Point(640, 71)
        Me.txtNum.MaxLength = 10
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(90, 36)
        Me.txtNum.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(540, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "مبلغ واحد:"
        '
        'Z_Price_K
        '
        Me.Z_Price_K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_K.IS_Focus_Format = True
        Me.Z_Price_K.IS_NextFocus = True
        Me.Z_Price_K.Location = New System.Drawing.Point(410, 71)
        Me.Z_Price_K.Name = "Z_Price_K"
        Me.Z_Price_K.Size = New System.Drawing.Size(124, 36)
        Me.Z_Price_K.TabIndex = 5
        Me.Z_Price_K.text = "0"
        Me.Z_Price_K.z_Price = 0.0R
        Me.Z_Price_K.z_RedOnly = False
        '
        'lblMojody
        '
        Me.lblMojody.AutoSize = True
        Me.lblMojody.BackColor = System.Drawing.Color.Transparent
        Me.lblMojody.Location = New System.Drawing.Point(230, 75)
        Me.lblMojody.Name = "lblMojody"
        Me.lblMojody.TabIndex = 6
        Me.lblMojody.Text = ""
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(115, 70)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(100, 35)
        Me.cmdAdd.TabIndex = 7
        Me.cmdAdd.Text = "افزودن"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cmdDel
        '
        Me.cmdDel.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDel.Location = New System.Drawing.Point(10, 70)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(100, 35)
        Me.cmdDel.TabIndex = 8
        Me.cmdDel.Text = "حذف ردیف"
        Me.cmdDel.UseVisualStyleBackColor = False
        '
        'DGV_DTL
        '
        Me.DGV_DTL.AllowUserToAddRows = False
        Me.DGV_DTL.AllowUserToDeleteRows = False
        Me.DGV_DTL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_DTL.BackgroundColor = System.Drawing.Color.White
        Me.DGV_DTL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DTL.Location = New System.Drawing.Point(10, 115)
        Me.DGV_DTL.MultiSelect = False
        Me.DGV_DTL.Name = "DGV_DTL"
        Me.DGV_DTL.ReadOnly = True
        Me.DGV_DTL.RowHeadersWidth = 30
        Me.DGV_DTL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_DTL.Size = New System.Drawing.Size(780, 170)
        Me.DGV_DTL.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(720, 540)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 536)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(700, 36)
        Me.txtMatn.TabIndex = 17
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(806, 578)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اطلاعات سفارشی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(104, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "M_Havale"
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
        Me.GroupBox1.Location = New System.Drawing.Point(10, 640)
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
        'Frm_M_Havale
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(837, 715)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Havale"
        Me.Text = "کمک غیر نقدی به مددجویان"
        CType(Me.DGV_DTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSN As ESH.Tools.Textbox
    Friend WithEvents Z_Afrad As Renbeno.Z_SH
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents CHB_Mosavabe As ESH.Tools.Checkbox
    Friend WithEvents Z_Masavabe As Renbeno.Z_SH
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As Renbeno.Z_Date
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Kol As ESH.Tools.Z_Price
    Friend WithEvents Z_SUM_Madad1 As Renbeno.Z_SUM_Madad
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Anbar As Renbeno.Z_SH
    Friend WithEvents Z_Kala As Renbeno.Z_SH
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNum As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_K As ESH.Tools.Z_Price
    Friend WithEvents lblMojody As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents DGV_DTL As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
