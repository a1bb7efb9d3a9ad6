<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Class_Attendance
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
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Class = New Renbeno.Z_SH()
        Me.DGV_Item = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV_Item, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label2.Location = New System.Drawing.Point(640, 16)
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
        Me.Z_Date1.Location = New System.Drawing.Point(470, 12)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Class
        '
        Me.Z_Class.BackColor = System.Drawing.Color.Transparent
        Me.Z_Class.Caption = "کلاس:"
        Me.Z_Class.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Class.ID = "0"
        Me.Z_Class.IS_NextFocus = True
        Me.Z_Class.Kala_NoeCode = 0
        Me.Z_Class.Location = New System.Drawing.Point(360, 58)
        Me.Z_Class.Name = "Z_Class"
        Me.Z_Class.Name_Code = "Code_Class"
        Me.Z_Class.Name_Name = "Name_Class"
        Me.Z_Class.Name_Table = "M_Class"
        Me.Z_Class.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Class
        Me.Z_Class.NoeCode = 0
        Me.Z_Class.Size = New System.Drawing.Size(460, 36)
        Me.Z_Class.SQL = Nothing
        Me.Z_Class.TabIndex = 4
        '
        'DGV_Item
        '
        Me.DGV_Item.AllowUserToAddRows = False
        Me.DGV_Item.AllowUserToDeleteRows = False
        Me.DGV_Item.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Item.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Item.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Item.Location = New System.Drawing.Point(10, 104)
        Me.DGV_Item.MultiSelect = False
        Me.DGV_Item.Name = "DGV_Item"
        Me.DGV_Item.RowHeadersWidth = 30
        Me.DGV_Item.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Item.Size = New System.Drawing.Size(815, 300)
        Me.DGV_Item.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(745, 420)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 416)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(730, 36)
        Me.txtMatn.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 470)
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
        'Frm_M_Class_Attendance
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(837, 560)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Z_Class)
        Me.Controls.Add(Me.DGV_Item)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Class_Attendance"
        Me.Text = "حضور و غیاب کلاس"
        CType(Me.DGV_Item, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Class As Renbeno.Z_SH
    Friend WithEvents DGV_Item As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
