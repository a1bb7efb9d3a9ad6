<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Havale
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
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSN = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Price_Kol = New ESH.Tools.Z_Price()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.Checkbox2 = New ESH.Tools.Checkbox()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_Anbar = New Renbeno.Z_SH()
        Me.Z_Kala = New Renbeno.Z_SH()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNum = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Z_Price_K = New ESH.Tools.Z_Price()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.DGV_DTL = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(826, 570)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_Khayer)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtSN)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Z_Price_Kol)
        Me.TabPage1.Controls.Add(Me.Z_Hesab)
        Me.TabPage1.Controls.Add(Me.Checkbox2)
        Me.TabPage1.Controls.Add(Me.Z_Tahsildar)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.DGV_DTL)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(818, 528)
        Me.TabPage1.Text = "رسید کالا"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Z_Costume1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(818, 528)
        Me.TabPage3.Text = "اطلاعات سفارشی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(722, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "رسید:"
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
        Me.Label2.Text = "تاریخ:"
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
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر:"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Location = New System.Drawing.Point(8, 56)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.Size = New System.Drawing.Size(797, 36)
        Me.Z_Khayer.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(722, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "شماره سند:"
        '
        'txtSN
        '
        Me.txtSN.IS_NextFocus = True
        Me.txtSN.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtSN.IS_Validate = False
        Me.txtSN.Location = New System.Drawing.Point(412, 102)
        Me.txtSN.MaxLength = 50
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(150, 36)
        Me.txtSN.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(312, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "مبلغ کل:"
        '
        'Z_Price_Kol
        '
        Me.Z_Price_Kol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Kol.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Kol.IS_Focus_Format = True
        Me.Z_Price_Kol.IS_NextFocus = True
        Me.Z_Price_Kol.Location = New System.Drawing.Point(8, 102)
        Me.Z_Price_Kol.Name = "Z_Price_Kol"
        Me.Z_Price_Kol.Size = New System.Drawing.Size(200, 36)
        Me.Z_Price_Kol.z_Price = 0R
        Me.Z_Price_Kol.z_RedOnly = True
        Me.Z_Price_Kol.TabIndex = 4
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل کمک:"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Location = New System.Drawing.Point(410, 148)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.Size = New System.Drawing.Size(395, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1 AND Noe_HS = 1"
        Me.Z_Hesab.TabIndex = 5
        '
        'Checkbox2
        '
        Me.Checkbox2.AutoSize = True
        Me.Checkbox2.IS_NextFocus = True
        Me.Checkbox2.Location = New System.Drawing.Point(312, 150)
        Me.Checkbox2.Name = "Checkbox2"
        Me.Checkbox2.Text = "تحصیلدار:"
        Me.Checkbox2.UseVisualStyleBackColor = True
        Me.Checkbox2.TabIndex = 6
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = ""
        Me.Z_Tahsildar.Enabled = False
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Location = New System.Drawing.Point(8, 148)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.Size = New System.Drawing.Size(300, 36)
        Me.Z_Tahsildar.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Anbar)
        Me.GroupBox2.Controls.Add(Me.Z_Kala)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtNum)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Z_Price_K)
        Me.GroupBox2.Controls.Add(Me.cmdAdd)
        Me.GroupBox2.Controls.Add(Me.cmdDel)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 190)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(800, 110)
        Me.GroupBox2.Text = "اقلام"
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.TabIndex = 8
        '
        'Z_Anbar
        '
        Me.Z_Anbar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Anbar.Caption = "انبار:"
        Me.Z_Anbar.IS_NextFocus = True
        Me.Z_Anbar.Location = New System.Drawing.Point(405, 22)
        Me.Z_Anbar.Name = "Z_Anbar"
        Me.Z_Anbar.Name_Code = "Code_AN"
        Me.Z_Anbar.Name_Name = "Name_AN"
        Me.Z_Anbar.Name_Table = "V_T_Anbar"
        Me.Z_Anbar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Anbar
        Me.Z_Anbar.Size = New System.Drawing.Size(390, 36)
        Me.Z_Anbar.TabIndex = 0
        '
        'Z_Kala
        '
        Me.Z_Kala.BackColor = System.Drawing.Color.Transparent
        Me.Z_Kala.Caption = "کالا:"
        Me.Z_Kala.IS_NextFocus = True
        Me.Z_Kala.Location = New System.Drawing.Point(8, 22)
        Me.Z_Kala.Name = "Z_Kala"
        Me.Z_Kala.Name_Code = "Code_K"
        Me.Z_Kala.Name_Name = "Name_K"
        Me.Z_Kala.Name_Table = "A_T_Kala"
        Me.Z_Kala.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Kala
        Me.Z_Kala.Size = New System.Drawing.Size(390, 36)
        Me.Z_Kala.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(722, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "تعداد:"
        '
        'txtNum
        '
        Me.txtNum.IS_NextFocus = True
        Me.txtNum.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_Ashar
        Me.txtNum.IS_Validate = False
        Me.txtNum.Location = New System.Drawing.Point(600, 64)
        Me.txtNum.MaxLength = 9
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(115, 36)
        Me.txtNum.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(515, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "مبلغ واحد:"
        '
        'Z_Price_K
        '
        Me.Z_Price_K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_K.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_K.IS_Focus_Format = True
        Me.Z_Price_K.IS_NextFocus = True
        Me.Z_Price_K.Location = New System.Drawing.Point(360, 64)
        Me.Z_Price_K.Name = "Z_Price_K"
        Me.Z_Price_K.Size = New System.Drawing.Size(150, 36)
        Me.Z_Price_K.z_Price = 0R
        Me.Z_Price_K.z_RedOnly = False
        Me.Z_Price_K.TabIndex = 3
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(130, 64)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(100, 35)
        Me.cmdAdd.Text = "افزودن"
        Me.cmdAdd.UseVisualStyleBackColor = False
        Me.cmdAdd.TabIndex = 4
        '
        'cmdDel
        '
        Me.cmdDel.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDel.Location = New System.Drawing.Point(20, 64)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(100, 35)
        Me.cmdDel.Text = "حذف"
        Me.cmdDel.UseVisualStyleBackColor = False
        Me.cmdDel.TabIndex = 5
        '
        'DGV_DTL
        '
        Me.DGV_DTL.AllowUserToAddRows = False
        Me.DGV_DTL.AllowUserToDeleteRows = False
        Me.DGV_DTL.BackgroundColor = System.Drawing.Color.White
        Me.DGV_DTL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DTL.Location = New System.Drawing.Point(8, 306)
        Me.DGV_DTL.MultiSelect = False
        Me.DGV_DTL.Name = "DGV_DTL"
        Me.DGV_DTL.ReadOnly = True
        Me.DGV_DTL.RowHeadersWidth = 30
        Me.DGV_DTL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_DTL.Size = New System.Drawing.Size(800, 160)
        Me.DGV_DTL.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(722, 478)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(8, 474)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(709, 36)
        Me.txtMatn.TabIndex = 10
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(100, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "K_Havale"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 498)
        Me.Z_Costume1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 590)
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
        'Frm_K_Havale
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(850, 670)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Havale"
        Me.Text = "دریافت کمک غیر نقدی از خیرین"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSN As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Kol As ESH.Tools.Z_Price
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents Checkbox2 As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Anbar As Renbeno.Z_SH
    Friend WithEvents Z_Kala As Renbeno.Z_SH
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNum As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_K As ESH.Tools.Z_Price
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents DGV_DTL As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
