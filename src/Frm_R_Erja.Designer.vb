<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_R_Erja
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
        Me.components = New System.ComponentModel.Container
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.COM_Fori = New ESH.Tools.ComboBox
        Me.COM_Mahr = New ESH.Tools.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Z_Users = New Z_SH
        Me.Z_SL_Mozo = New Z_Select
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(688, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(795, 68)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(749, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 29)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "فوريت:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(724, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "طبقه بندي:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'COM_Fori
        '
        Me.COM_Fori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Fori.FormattingEnabled = True
        Me.COM_Fori.IS_NextFocus = True
        Me.COM_Fori.Items.AddRange(New Object() {"عادي", "مهم", "فوري", "بسيار فوري"})
        Me.COM_Fori.Location = New System.Drawing.Point(588, 158)
        Me.COM_Fori.Name = "COM_Fori"
        Me.COM_Fori.Size = New System.Drawing.Size(132, 37)
        Me.COM_Fori.TabIndex = 5
        Me.COM_Fori.Value = -1
        '
        'COM_Mahr
        '
        Me.COM_Mahr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Mahr.FormattingEnabled = True
        Me.COM_Mahr.IS_NextFocus = True
        Me.COM_Mahr.Items.AddRange(New Object() {"عادي", "ويژه", "محرمانه", "فوق محرمانه"})
        Me.COM_Mahr.Location = New System.Drawing.Point(589, 102)
        Me.COM_Mahr.Name = "COM_Mahr"
        Me.COM_Mahr.Size = New System.Drawing.Size(131, 37)
        Me.COM_Mahr.TabIndex = 4
        Me.COM_Mahr.Value = -1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(512, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 29)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "توضيحات:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Moteni
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(13, 102)
        Me.txtMatn.MaxLength = 250
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMatn.Size = New System.Drawing.Size(569, 93)
        Me.txtMatn.TabIndex = 2
        Me.txtMatn.Value = ""
        '
        'Z_Users
        '
        Me.Z_Users.BackColor = System.Drawing.Color.Transparent
        Me.Z_Users.Caption = "ارجاع به كاربر:"
        Me.Z_Users.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Users.ID = "0"
        Me.Z_Users.IS_NextFocus = True
        Me.Z_Users.Kala_NoeCode = 0
        Me.Z_Users.Location = New System.Drawing.Point(369, 30)
        Me.Z_Users.Name = "Z_Users"
        Me.Z_Users.Name_Code = "Code_User"
        Me.Z_Users.Name_Name = "Name_User"
        Me.Z_Users.Name_Table = "User_Setting"
        Me.Z_Users.Noe_Form = Z_SH.Noe_SMA.User_List
        Me.Z_Users.NoeCode = 0
        Me.Z_Users.Size = New System.Drawing.Size(439, 36)
        Me.Z_Users.SQL = Nothing
        Me.Z_Users.TabIndex = 0
        Me.Z_Users.Value = CType(0, Long)
        '
        'Z_SL_Mozo
        '
        Me.Z_SL_Mozo.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mozo.Caption = "موضوع:"
        Me.Z_SL_Mozo.Caption_Visible = True
        Me.Z_SL_Mozo.Code = CType(0, Long)
        Me.Z_SL_Mozo.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mozo.ID = CType(357, Long)
        Me.Z_SL_Mozo.IS_Check = False
        Me.Z_SL_Mozo.IS_NextFocus = True
        Me.Z_SL_Mozo.Location = New System.Drawing.Point(12, 30)
        Me.Z_SL_Mozo.Name = "Z_SL_Mozo"
        Me.Z_SL_Mozo.Noe_Form = Z_Select.Noe_SMA.AN_Note_Mozo
        Me.Z_SL_Mozo.Size = New System.Drawing.Size(351, 36)
        Me.Z_SL_Mozo.SQL_Filter = Nothing
        Me.Z_SL_Mozo.TabIndex = 1
        Me.Z_SL_Mozo.Value = CType(357, Long)
        '
        'Frm_R_Erja
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(821, 280)
        Me.Controls.Add(Me.Z_SL_Mozo)
        Me.Controls.Add(Me.Z_Users)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.COM_Fori)
        Me.Controls.Add(Me.COM_Mahr)
        Me.Controls.Add(Me.Label3)
        Me.Name = "Frm_R_Erja"
        Me.ShowIcon = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ارجاع تماس ها"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents COM_Fori As ESH.Tools.ComboBox
    Friend WithEvents COM_Mahr As ESH.Tools.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Z_Users As Z_SH
    Friend WithEvents Z_SL_Mozo As Z_Select
End Class
