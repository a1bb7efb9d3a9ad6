<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Transfer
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
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Madad = New Renbeno.Z_SH()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CHB_IS_BGN = New ESH.Tools.Checkbox()
        Me.Z_Sl_Transfer = New Renbeno.Z_Select()
        Me.Z_Shobe_List = New Renbeno.Z_SH()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.Z_SUM_Madad1 = New Renbeno.Z_SUM_Madad()
        Me.GroupBox5.SuspendLayout()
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
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 3
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(693, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtCode)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Z_Date1)
        Me.GroupBox5.Controls.Add(Me.Z_Madad)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 21)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(800, 70)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(673, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(67, 36)
        Me.txtCode.TabIndex = 0
        Me.txtCode.Value = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(741, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "رسيد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(616, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(443, 26)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Madad
        '
        Me.Z_Madad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Madad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Madad.Caption = "پرونده:"
        Me.Z_Madad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Madad.ID = "0"
        Me.Z_Madad.IS_NextFocus = True
        Me.Z_Madad.Kala_NoeCode = 0
        Me.Z_Madad.Location = New System.Drawing.Point(6, 26)
        Me.Z_Madad.Name = "Z_Madad"
        Me.Z_Madad.Name_Code = "Code_M"
        Me.Z_Madad.Name_Name = "dbo.Get_Name_M(Code_M)"
        Me.Z_Madad.Name_Table = "M_Madad"
        Me.Z_Madad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Madad
        Me.Z_Madad.NoeCode = 1
        Me.Z_Madad.Size = New System.Drawing.Size(431, 36)
        Me.Z_Madad.SQL = Nothing
        Me.Z_Madad.TabIndex = 2
        Me.Z_Madad.Value = CType(0, Long)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHB_IS_BGN)
        Me.GroupBox4.Controls.Add(Me.Z_Sl_Transfer)
        Me.GroupBox4.Controls.Add(Me.Z_Shobe_List)
        Me.GroupBox4.Location = New System.Drawing.Point(347, 97)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(465, 186)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'CHB_IS_BGN
        '
        Me.CHB_IS_BGN.AutoSize = True
        Me.CHB_IS_BGN.IS_NextFocus = True
        Me.CHB_IS_BGN.Location = New System.Drawing.Point(217, 135)
        Me.CHB_IS_BGN.Name = "CHB_IS_BGN"
        Me.CHB_IS_BGN.Size = New System.Drawing.Size(235, 33)
        Me.CHB_IS_BGN.TabIndex = 7
        Me.CHB_IS_BGN.Text = "بعد از انتقال پرونده بایگانی شود؟"
        Me.CHB_IS_BGN.UseVisualStyleBackColor = True
        '
        'Z_Sl_Transfer
        '
        Me.Z_Sl_Transfer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Transfer.Caption = "علت انتقال:       "
        Me.Z_Sl_Transfer.Caption_Visible = True
        Me.Z_Sl_Transfer.Code = CType(0, Long)
        Me.Z_Sl_Transfer.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Transfer.ID = CType(270, Long)
        Me.Z_Sl_Transfer.IS_Check = False
        Me.Z_Sl_Transfer.IS_NextFocus = True
        Me.Z_Sl_Transfer.Location = New System.Drawing.Point(9, 35)
        Me.Z_Sl_Transfer.Name = "Z_Sl_Transfer"
        Me.Z_Sl_Transfer.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Transfer_Type
        Me.Z_Sl_Transfer.Size = New System.Drawing.Size(448, 36)
        Me.Z_Sl_Transfer.SQL_Filter = Nothing
        Me.Z_Sl_Transfer.TabIndex = 0
        Me.Z_Sl_Transfer.Value = CType(270, Long)
        '
        'Z_Shobe_List
        '
        Me.Z_Shobe_List.BackColor = System.Drawing.Color.Transparent
        Me.Z_Shobe_List.Caption = "شعبه مقصد:"
        Me.Z_Shobe_List.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Shobe_List.ID = "0"
        Me.Z_Shobe_List.IS_NextFocus = True
        Me.Z_Shobe_List.Kala_NoeCode = 0
        Me.Z_Shobe_List.Location = New System.Drawing.Point(9, 83)
        Me.Z_Shobe_List.Name = "Z_Shobe_List"
        Me.Z_Shobe_List.Name_Code = "Code_Shobe"
        Me.Z_Shobe_List.Name_Name = "Name_Shobe"
        Me.Z_Shobe_List.Name_Table = "S_Shobe_List"
        Me.Z_Shobe_List.Noe_Form = Renbeno.Z_SH.Noe_SMA.S_Shobe_List
        Me.Z_Shobe_List.NoeCode = 0
        Me.Z_Shobe_List.Size = New System.Drawing.Size(448, 36)
        Me.Z_Shobe_List.SQL = Nothing
        Me.Z_Shobe_List.TabIndex = 1
        Me.Z_Shobe_List.Value = CType(0, Long)
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(731, 305)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Normal
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 302)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(713, 82)
        Me.txtMatn.TabIndex = 2
        Me.txtMatn.Value = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 390)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 68)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(134, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(536, 37)
        Me.Z_User_Combo1.TabIndex = 2
        '
        'Z_SUM_Madad1
        '
        Me.Z_SUM_Madad1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SUM_Madad1.Location = New System.Drawing.Point(9, 97)
        Me.Z_SUM_Madad1.Name = "Z_SUM_Madad1"
        Me.Z_SUM_Madad1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_SUM_Madad1.Size = New System.Drawing.Size(324, 199)
        Me.Z_SUM_Madad1.TabIndex = 30
        '
        'Frm_M_Transfer
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(821, 470)
        Me.Controls.Add(Me.Z_SUM_Madad1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Transfer"
        Me.Text = "انتقال پرونده مددجویان"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Madad As Renbeno.Z_SH
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents Z_Sl_Transfer As Renbeno.Z_Select
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_SUM_Madad1 As Renbeno.Z_SUM_Madad
    Friend WithEvents Z_Shobe_List As Renbeno.Z_SH
    Friend WithEvents CHB_IS_BGN As ESH.Tools.Checkbox
End Class
