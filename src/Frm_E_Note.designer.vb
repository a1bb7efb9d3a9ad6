<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_E_Note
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdListParaf = New System.Windows.Forms.Button
        Me.cmdParaf = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblMatn = New ESH.Tools.Textbox
        Me.lblTime2 = New System.Windows.Forms.Label
        Me.lblDate2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblSecur = New System.Windows.Forms.Label
        Me.lblFori = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblUser = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblOnvan = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.DarkGray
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
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdListParaf)
        Me.GroupBox1.Controls.Add(Me.cmdParaf)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 288)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(547, 68)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'cmdListParaf
        '
        Me.cmdListParaf.BackColor = System.Drawing.Color.DarkGray
        Me.cmdListParaf.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdListParaf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdListParaf.Location = New System.Drawing.Point(417, 24)
        Me.cmdListParaf.Name = "cmdListParaf"
        Me.cmdListParaf.Size = New System.Drawing.Size(124, 35)
        Me.cmdListParaf.TabIndex = 4
        Me.cmdListParaf.Text = "پارافها"
        Me.cmdListParaf.UseVisualStyleBackColor = False
        Me.cmdListParaf.Visible = False
        '
        'cmdParaf
        '
        Me.cmdParaf.BackColor = System.Drawing.Color.DarkGray
        Me.cmdParaf.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdParaf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdParaf.Location = New System.Drawing.Point(129, 24)
        Me.cmdParaf.Name = "cmdParaf"
        Me.cmdParaf.Size = New System.Drawing.Size(77, 35)
        Me.cmdParaf.TabIndex = 3
        Me.cmdParaf.Text = "پاراف"
        Me.cmdParaf.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(359, 80)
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
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(457, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "طبقه بندي:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.lblOnvan)
        Me.GroupBox3.Controls.Add(Me.lblMatn)
        Me.GroupBox3.Controls.Add(Me.lblTime2)
        Me.GroupBox3.Controls.Add(Me.lblDate2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lblSecur)
        Me.GroupBox3.Controls.Add(Me.lblFori)
        Me.GroupBox3.Controls.Add(Me.lblTime)
        Me.GroupBox3.Controls.Add(Me.lblDate)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.lblUser)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(547, 270)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        '
        'lblMatn
        '
        Me.lblMatn.IS_NextFocus = True
        Me.lblMatn.IS_No_Clear = False
        Me.lblMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.lblMatn.IS_Validate = False
        Me.lblMatn.Location = New System.Drawing.Point(7, 155)
        Me.lblMatn.Multiline = True
        Me.lblMatn.Name = "lblMatn"
        Me.lblMatn.ReadOnly = True
        Me.lblMatn.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lblMatn.Size = New System.Drawing.Size(534, 109)
        Me.lblMatn.TabIndex = 28
        Me.lblMatn.Value = ""
        '
        'lblTime2
        '
        Me.lblTime2.BackColor = System.Drawing.Color.White
        Me.lblTime2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime2.Location = New System.Drawing.Point(94, 79)
        Me.lblTime2.Name = "lblTime2"
        Me.lblTime2.Size = New System.Drawing.Size(52, 31)
        Me.lblTime2.TabIndex = 23
        '
        'lblDate2
        '
        Me.lblDate2.BackColor = System.Drawing.Color.White
        Me.lblDate2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDate2.Location = New System.Drawing.Point(7, 79)
        Me.lblDate2.Name = "lblDate2"
        Me.lblDate2.Size = New System.Drawing.Size(86, 31)
        Me.lblDate2.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(147, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 29)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "زمان موثر يادداشت:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecur
        '
        Me.lblSecur.BackColor = System.Drawing.Color.White
        Me.lblSecur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecur.Location = New System.Drawing.Point(424, 79)
        Me.lblSecur.Name = "lblSecur"
        Me.lblSecur.Size = New System.Drawing.Size(34, 31)
        Me.lblSecur.TabIndex = 20
        '
        'lblFori
        '
        Me.lblFori.BackColor = System.Drawing.Color.White
        Me.lblFori.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFori.Location = New System.Drawing.Point(319, 79)
        Me.lblFori.Name = "lblFori"
        Me.lblFori.Size = New System.Drawing.Size(34, 31)
        Me.lblFori.TabIndex = 19
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.White
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Location = New System.Drawing.Point(94, 32)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(52, 31)
        Me.lblTime.TabIndex = 18
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.White
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDate.Location = New System.Drawing.Point(7, 32)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(86, 31)
        Me.lblDate.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(145, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 29)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "زمان ثبت:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(424, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 29)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "كاربر ثبت كننده:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUser
        '
        Me.lblUser.BackColor = System.Drawing.Color.White
        Me.lblUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUser.Location = New System.Drawing.Point(232, 32)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(191, 31)
        Me.lblUser.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(491, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 29)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "عنوان:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOnvan
        '
        Me.lblOnvan.BackColor = System.Drawing.Color.White
        Me.lblOnvan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOnvan.Location = New System.Drawing.Point(7, 122)
        Me.lblOnvan.Name = "lblOnvan"
        Me.lblOnvan.Size = New System.Drawing.Size(451, 31)
        Me.lblOnvan.TabIndex = 29
        '
        'Frm_E_Note
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(562, 368)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_E_Note"
        Me.Text = "يادداشتها"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblSecur As System.Windows.Forms.Label
    Friend WithEvents lblFori As System.Windows.Forms.Label
    Friend WithEvents lblTime2 As System.Windows.Forms.Label
    Friend WithEvents lblDate2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdParaf As System.Windows.Forms.Button
    Friend WithEvents cmdListParaf As System.Windows.Forms.Button
    Friend WithEvents lblMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOnvan As System.Windows.Forms.Label
End Class
