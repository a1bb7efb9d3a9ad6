<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_K_Merge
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
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Z_Khayer_Old = New Renbeno.Z_SH()
        Me.Z_Khayer = New Renbeno.Z_SH()
        Me.lbl_Num = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Z_Khayer_Old)
        Me.GroupBox5.Controls.Add(Me.Z_Khayer)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 21)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(612, 121)
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.TabIndex = 0
        '
        'Z_Khayer_Old
        '
        Me.Z_Khayer_Old.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer_Old.Caption = "خیر حذف شونده:"
        Me.Z_Khayer_Old.IS_NextFocus = True
        Me.Z_Khayer_Old.Location = New System.Drawing.Point(6, 26)
        Me.Z_Khayer_Old.Name = "Z_Khayer_Old"
        Me.Z_Khayer_Old.Name_Code = "Code_KH"
        Me.Z_Khayer_Old.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer_Old.Name_Table = "K_Khayer"
        Me.Z_Khayer_Old.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer_Old.Size = New System.Drawing.Size(600, 36)
        Me.Z_Khayer_Old.TabIndex = 0
        '
        'Z_Khayer
        '
        Me.Z_Khayer.BackColor = System.Drawing.Color.Transparent
        Me.Z_Khayer.Caption = "خیر باقی مانده:"
        Me.Z_Khayer.IS_NextFocus = True
        Me.Z_Khayer.Location = New System.Drawing.Point(6, 76)
        Me.Z_Khayer.Name = "Z_Khayer"
        Me.Z_Khayer.Name_Code = "Code_KH"
        Me.Z_Khayer.Name_Name = "Name_KH + ' ' + Fame_KH"
        Me.Z_Khayer.Name_Table = "K_Khayer"
        Me.Z_Khayer.Noe_Form = Renbeno.Z_SH.Noe_SMA.K_Khayer
        Me.Z_Khayer.Size = New System.Drawing.Size(600, 36)
        Me.Z_Khayer.TabIndex = 1
        '
        'lbl_Num
        '
        Me.lbl_Num.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_Num.Location = New System.Drawing.Point(12, 149)
        Me.lbl_Num.Name = "lbl_Num"
        Me.lbl_Num.Size = New System.Drawing.Size(613, 150)
        Me.lbl_Num.Text = "تذکر:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 -حتما قبل از ادغام از بانک اطلاعاتی پشتیبان بگیرید" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 -تمامی کمکها، تعهدات، قبوض و سوابق خیر حذف شونده به خیر باقی مانده منتقل و خیر حذف شونده حذف خواهد شد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 -مطمئن شوید کسی در شبکه بر روی اطلاعات این دو خیر در حال کار نباشد"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 301)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(613, 68)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.TabIndex = 5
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
        Me.CmdExit.TabIndex = 1
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(506, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.Text = "ادغام"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        Me.CmdSave.TabIndex = 0
        '
        'ToltHelp
        '
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_K_Merge
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(634, 381)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.lbl_Num)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_K_Merge"
        Me.Text = "ادغام اطلاعات خیرین"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Khayer_Old As Renbeno.Z_SH
    Friend WithEvents Z_Khayer As Renbeno.Z_SH
    Friend WithEvents lbl_Num As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
