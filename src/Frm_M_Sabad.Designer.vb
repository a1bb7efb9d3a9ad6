<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Sabad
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.CHB_BGN = New ESH.Tools.Checkbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_Anbar = New Renbeno.Z_SH()
        Me.Z_Kala = New Renbeno.Z_SH()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNum = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Z_Price_K = New ESH.Tools.Z_Price()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.DGV_DTL = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Z_Price_Kol = New ESH.Tools.Z_Price()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_DTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(775, 16)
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
        Me.txtCode.Location = New System.Drawing.Point(700, 12)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(70, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(603, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "عنوان سبد:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(200, 12)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(398, 36)
        Me.txtName.TabIndex = 3
        '
        'CHB_BGN
        '
        Me.CHB_BGN.AutoSize = True
        Me.CHB_BGN.IS_NextFocus = True
        Me.CHB_BGN.Location = New System.Drawing.Point(20, 14)
        Me.CHB_BGN.Name = "CHB_BGN"
        Me.CHB_BGN.TabIndex = 4
        Me.CHB_BGN.Text = "فعال"
        Me.CHB_BGN.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Anbar)
        Me.GroupBox2.Controls.Add(Me.Z_Kala)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtNum)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Z_Price_K)
        Me.GroupBox2.Controls.Add(Me.cmdAdd)
        Me.GroupBox2.Controls.Add(Me.cmdDel)
        Me.GroupBox2.Controls.Add(Me.DGV_DTL)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(815, 345)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "اقلام سبد"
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
        'cmdAdd
        '
        Me.cmdAdd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(115, 70)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(100, 35)
        Me.cmdAdd.TabIndex = 6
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
        Me.cmdDel.TabIndex = 7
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
        Me.DGV_DTL.Size = New System.Drawing.Size(780, 220)
        Me.DGV_DTL.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(170, 412)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "ارزش ریالی:"
        '
        'Z_Price_Kol
        '
        Me.Z_Price_Kol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Kol.Enabled = False
        Me.Z_Price_Kol.IS_Focus_Format = True
        Me.Z_Price_Kol.IS_NextFocus = True
        Me.Z_Price_Kol.Location = New System.Drawing.Point(20, 408)
        Me.Z_Price_Kol.Name = "Z_Price_Kol"
        Me.Z_Price_Kol.Size = New System.Drawing.Size(140, 36)
        Me.Z_Price_Kol.TabIndex = 7
        Me.Z_Price_Kol.text = "0"
        Me.Z_Price_Kol.z_Price = 0.0R
        Me.Z_Price_Kol.z_RedOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 445)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(815, 68)
        Me.GroupBox1.TabIndex = 8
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
        'Frm_M_Sabad
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(837, 520)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.CHB_BGN)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Z_Price_Kol)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Sabad"
        Me.Text = "تعریف سبد کالا"
        CType(Me.DGV_DTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents CHB_BGN As ESH.Tools.Checkbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Anbar As Renbeno.Z_SH
    Friend WithEvents Z_Kala As Renbeno.Z_SH
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNum As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_K As ESH.Tools.Z_Price
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents DGV_DTL As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Kol As ESH.Tools.Z_Price
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
