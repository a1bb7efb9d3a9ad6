<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Barcode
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
        Me.txtBarcode = New ESH.Tools.Textbox()
        Me.CmdFind = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Price = New ESH.Tools.Z_Price()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblBGN = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBabat = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.Label1.Location = New System.Drawing.Point(690, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره قبض:"
        '
        'txtBarcode
        '
        Me.txtBarcode.IS_NextFocus = True
        Me.txtBarcode.IS_No_Clear = False
        Me.txtBarcode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtBarcode.IS_Validate = True
        Me.txtBarcode.Location = New System.Drawing.Point(480, 23)
        Me.txtBarcode.MaxLength = 12
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(204, 36)
        Me.txtBarcode.TabIndex = 1
        '
        'CmdFind
        '
        Me.CmdFind.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdFind.Location = New System.Drawing.Point(370, 23)
        Me.CmdFind.Name = "CmdFind"
        Me.CmdFind.Size = New System.Drawing.Size(100, 35)
        Me.CmdFind.TabIndex = 2
        Me.CmdFind.Text = "جستجو"
        Me.CmdFind.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.txtBarcode)
        Me.GroupBox4.Controls.Add(Me.CmdFind)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(797, 70)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر:"
        Me.Z_Khayer.Enabled = False
        Me.Z_Khayer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Khayer.ID = "0"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Kala_NoeCode = 0
        Me.Z_Khayer.Location = New System.Drawing.Point(300, 92)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.NoeCode = 0
        Me.Z_Khayer.Size = New System.Drawing.Size(500, 36)
        Me.Z_Khayer.SQL = Nothing
        Me.Z_Khayer.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(746, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "مبلغ:"
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.Enabled = False
        Me.Z_Price.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(554, 138)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(186, 36)
        Me.Z_Price.TabIndex = 3
        Me.Z_Price.text = "0"
        Me.Z_Price.z_Price = 0R
        Me.Z_Price.z_RedOnly = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(509, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ریال"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(400, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 29)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "وضعیت:"
        '
        'lblBGN
        '
        Me.lblBGN.AutoSize = True
        Me.lblBGN.BackColor = System.Drawing.Color.Transparent
        Me.lblBGN.ForeColor = System.Drawing.Color.Maroon
        Me.lblBGN.Location = New System.Drawing.Point(250, 142)
        Me.lblBGN.Name = "lblBGN"
        Me.lblBGN.Size = New System.Drawing.Size(140, 29)
        Me.lblBGN.TabIndex = 6
        Me.lblBGN.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(746, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 29)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "بابت:"
        '
        'txtBabat
        '
        Me.txtBabat.Enabled = False
        Me.txtBabat.IS_NextFocus = True
        Me.txtBabat.IS_No_Clear = False
        Me.txtBabat.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtBabat.IS_Validate = False
        Me.txtBabat.Location = New System.Drawing.Point(12, 184)
        Me.txtBabat.MaxLength = 500
        Me.txtBabat.Name = "txtBabat"
        Me.txtBabat.Size = New System.Drawing.Size(728, 36)
        Me.txtBabat.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(690, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 29)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "تاریخ وصول:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(517, 230)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 10
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'lblResult
        '
        Me.lblResult.AutoSize = True
        Me.lblResult.BackColor = System.Drawing.Color.Transparent
        Me.lblResult.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblResult.Location = New System.Drawing.Point(12, 234)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(300, 29)
        Me.lblResult.TabIndex = 11
        Me.lblResult.Text = ""
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(690, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "وصول"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.Renbeno.My.MySettings.Default.Cmd_BackColor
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
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 280)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(797, 68)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'Frm_K_Barcode
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(821, 360)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Z_Khayer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Z_Price)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblBGN)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtBabat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Barcode"
        Me.Text = "عملیات قبوض مشارکت"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As ESH.Tools.Textbox
    Friend WithEvents CmdFind As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblBGN As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBabat As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
