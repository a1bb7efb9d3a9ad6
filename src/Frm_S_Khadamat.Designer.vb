<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_S_Khadamat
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
        Me.txtSN = New ESH.Tools.Textbox()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTavasot = New ESH.Tools.Textbox()
        Me.Z_Tahsildar = New Renbeno.Z_SH()
        Me.Z_Hesab = New Renbeno.Z_SH()
        Me.DGV_DTL = New System.Windows.Forms.DataGridView()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_Price_KHD = New ESH.Tools.Z_Price()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Z_Takhfif = New ESH.Tools.Z_Price()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Z_Price_Kol = New ESH.Tools.Z_Price()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSharh = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_DTL, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Location = New System.Drawing.Point(640, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره فاکتور:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Obad
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(560, 20)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(70, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(500, 24)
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
        Me.Z_Date1.Location = New System.Drawing.Point(325, 20)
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
        Me.Label3.Location = New System.Drawing.Point(260, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "سریال:"
        '
        'txtSN
        '
        Me.txtSN.IS_NextFocus = True
        Me.txtSN.IS_No_Clear = False
        Me.txtSN.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtSN.IS_Validate = False
        Me.txtSN.Location = New System.Drawing.Point(12, 20)
        Me.txtSN.MaxLength = 50
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(240, 36)
        Me.txtSN.TabIndex = 5
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر:"
        Me.Z_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayer.ID = "0"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Location = New System.Drawing.Point(12, 66)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.Size = New System.Drawing.Size(736, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(640, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "نام مشتری:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtName.IS_Validate = False
        Me.txtName.Location = New System.Drawing.Point(330, 112)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(300, 36)
        Me.txtName.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(270, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_No_Clear = False
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Mobile
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(12, 112)
        Me.txtTel.MaxLength = 50
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(250, 36)
        Me.txtTel.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(640, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "توسط:"
        '
        'txtTavasot
        '
        Me.txtTavasot.IS_NextFocus = True
        Me.txtTavasot.IS_No_Clear = False
        Me.txtTavasot.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtTavasot.IS_Validate = False
        Me.txtTavasot.Location = New System.Drawing.Point(330, 158)
        Me.txtTavasot.MaxLength = 100
        Me.txtTavasot.Name = "txtTavasot"
        Me.txtTavasot.Size = New System.Drawing.Size(300, 36)
        Me.txtTavasot.TabIndex = 12
        '
        'Z_Tahsildar
        '
        Me.Z_Tahsildar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Tahsildar.Caption = "تحصیلدار:"
        Me.Z_Tahsildar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Tahsildar.ID = "0"
        Me.Z_Tahsildar.IS_NextFocus = True
        Me.Z_Tahsildar.Location = New System.Drawing.Point(12, 158)
        Me.Z_Tahsildar.Name = "Z_Tahsildar"
        Me.Z_Tahsildar.Name_Code = "Code_KT"
        Me.Z_Tahsildar.Name_Name = "Name_KT + ' ' + Fame_KT"
        Me.Z_Tahsildar.Name_Table = "S_Tahsildar"
        Me.Z_Tahsildar.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Tahsildar
        Me.Z_Tahsildar.Size = New System.Drawing.Size(310, 36)
        Me.Z_Tahsildar.SQL = Nothing
        Me.Z_Tahsildar.TabIndex = 13
        '
        'Z_Hesab
        '
        Me.Z_Hesab.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hesab.Caption = "سرفصل:"
        Me.Z_Hesab.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hesab.ID = "0"
        Me.Z_Hesab.IS_NextFocus = True
        Me.Z_Hesab.Location = New System.Drawing.Point(12, 204)
        Me.Z_Hesab.Name = "Z_Hesab"
        Me.Z_Hesab.Name_Code = "Code_HS"
        Me.Z_Hesab.Name_Name = "Name_HS"
        Me.Z_Hesab.Name_Table = "S_Hesab"
        Me.Z_Hesab.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Hesab
        Me.Z_Hesab.Size = New System.Drawing.Size(736, 36)
        Me.Z_Hesab.SQL = "AND BGN = 1"
        Me.Z_Hesab.TabIndex = 14
        '
        'DGV_DTL
        '
        Me.DGV_DTL.AllowUserToAddRows = False
        Me.DGV_DTL.AllowUserToDeleteRows = False
        Me.DGV_DTL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DTL.Location = New System.Drawing.Point(12, 250)
        Me.DGV_DTL.Name = "DGV_DTL"
        Me.DGV_DTL.ReadOnly = True
        Me.DGV_DTL.RowHeadersVisible = False
        Me.DGV_DTL.Size = New System.Drawing.Size(620, 200)
        Me.DGV_DTL.TabIndex = 15
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(642, 250)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(106, 35)
        Me.cmdAdd.TabIndex = 16
        Me.cmdAdd.Text = "افزودن"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEdit.Location = New System.Drawing.Point(642, 295)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(106, 35)
        Me.cmdEdit.TabIndex = 17
        Me.cmdEdit.Text = "اصلاح"
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'cmdDel
        '
        Me.cmdDel.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDel.Location = New System.Drawing.Point(642, 340)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(106, 35)
        Me.cmdDel.TabIndex = 18
        Me.cmdDel.Text = "حذف"
        Me.cmdDel.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(640, 466)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "جمع خدمات:"
        '
        'Z_Price_KHD
        '
        Me.Z_Price_KHD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_KHD.Enabled = False
        Me.Z_Price_KHD.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_KHD.IS_Focus_Format = True
        Me.Z_Price_KHD.IS_NextFocus = True
        Me.Z_Price_KHD.Location = New System.Drawing.Point(440, 462)
        Me.Z_Price_KHD.Name = "Z_Price_KHD"
        Me.Z_Price_KHD.Size = New System.Drawing.Size(190, 36)
        Me.Z_Price_KHD.TabIndex = 20
        Me.Z_Price_KHD.z_Price = 0.0R
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(370, 466)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "تخفیف:"
        '
        'Z_Takhfif
        '
        Me.Z_Takhfif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Takhfif.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Takhfif.IS_Focus_Format = True
        Me.Z_Takhfif.IS_NextFocus = True
        Me.Z_Takhfif.Location = New System.Drawing.Point(180, 462)
        Me.Z_Takhfif.Name = "Z_Takhfif"
        Me.Z_Takhfif.Size = New System.Drawing.Size(180, 36)
        Me.Z_Takhfif.TabIndex = 22
        Me.Z_Takhfif.z_Price = 0.0R
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(640, 512)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "قابل پرداخت:"
        '
        'Z_Price_Kol
        '
        Me.Z_Price_Kol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Kol.Enabled = False
        Me.Z_Price_Kol.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Kol.IS_Focus_Format = True
        Me.Z_Price_Kol.IS_NextFocus = True
        Me.Z_Price_Kol.Location = New System.Drawing.Point(440, 508)
        Me.Z_Price_Kol.Name = "Z_Price_Kol"
        Me.Z_Price_Kol.Size = New System.Drawing.Size(190, 36)
        Me.Z_Price_Kol.TabIndex = 24
        Me.Z_Price_Kol.z_Price = 0.0R
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(370, 512)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "شرح:"
        '
        'txtSharh
        '
        Me.txtSharh.IS_NextFocus = True
        Me.txtSharh.IS_No_Clear = False
        Me.txtSharh.IS_Number = ESH.Tools.Textbox.Noe_Text.Else_
        Me.txtSharh.IS_Validate = False
        Me.txtSharh.Location = New System.Drawing.Point(12, 508)
        Me.txtSharh.MaxLength = 500
        Me.txtSharh.Name = "txtSharh"
        Me.txtSharh.Size = New System.Drawing.Size(350, 36)
        Me.txtSharh.TabIndex = 26
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 580)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 68)
        Me.GroupBox1.TabIndex = 27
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
        Me.Z_User_Combo1.Size = New System.Drawing.Size(520, 37)
        Me.Z_User_Combo1.TabIndex = 1
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(640, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Frm_S_Khadamat
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(760, 660)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtSharh)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Z_Price_Kol)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Z_Takhfif)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Z_Price_KHD)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdDel)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.DGV_DTL)
        Me.Controls.Add(Me.Z_Hesab)
        Me.Controls.Add(Me.Z_Tahsildar)
        Me.Controls.Add(Me.txtTavasot)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Z_Khayer)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Frm_S_Khadamat"
        Me.Text = "خدمات به خیرین"
        CType(Me.DGV_DTL, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtSN As ESH.Tools.Textbox
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTavasot As ESH.Tools.Textbox
    Friend WithEvents Z_Tahsildar As Renbeno.Z_SH
    Friend WithEvents Z_Hesab As Renbeno.Z_SH
    Friend WithEvents DGV_DTL As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_KHD As ESH.Tools.Z_Price
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Z_Takhfif As ESH.Tools.Z_Price
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Kol As ESH.Tools.Z_Price
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSharh As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdSave As System.Windows.Forms.Button
End Class
