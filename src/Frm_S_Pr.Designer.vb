<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_S_Pr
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
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.Cmd_delete = New System.Windows.Forms.Button()
        Me.cmdPrint_T = New System.Windows.Forms.Button()
        Me.cmdVOIP = New System.Windows.Forms.Button()
        Me.Cmd_Kartex = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Cmd_OPR = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.Panel_Vosol = New System.Windows.Forms.Panel()
        Me.cmdVosol = New System.Windows.Forms.Button()
        Me.cmdMojadad = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdNaghd = New System.Windows.Forms.Button()
        Me.lbl_Error = New System.Windows.Forms.Label()
        Me.MSH = New ESH.Tools.ESHDataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TS_Vosol = New System.Windows.Forms.ToolStripMenuItem()
        Me.TS_Naghd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TS_Mojadad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TS_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmd_Tamas = New System.Windows.Forms.Button()
        Me.Cmd_Filter = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Panel_Vosol.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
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
        Me.CmdExit.Location = New System.Drawing.Point(5, 23)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(90, 35)
        Me.CmdExit.TabIndex = 32
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(957, 23)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 46
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) &
                Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Location = New System.Drawing.Point(4, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(90, 35)
        Me.cmdPrint.TabIndex = 43
        Me.cmdPrint.Text = "چاپ"
        Me.ToltHelp.SetToolTip(Me.cmdPrint, "(Ctrl + P)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "چاپ اطلاعات")
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Cmd_delete
        '
        Me.Cmd_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_delete.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_delete.Location = New System.Drawing.Point(851, 23)
        Me.Cmd_delete.Name = "cmd_delete"
        Me.Cmd_delete.Size = New System.Drawing.Size(100, 35)
        Me.Cmd_delete.TabIndex = 58
        Me.Cmd_delete.Text = "حذف"
        Me.ToltHelp.SetToolTip(Me.Cmd_delete, "(Ctrl + D)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "حذف اطلاعات انتخاب شده" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "نكته:" &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "در صورتي كه داده مورد نظر شما در جاي ديگري مورد " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "استفاده قرار گرفته باشد قابل حذف نمي باشد و پيغام " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "خطا داده مي شود.")
        Me.Cmd_delete.UseVisualStyleBackColor = False
        '
        'cmdPrint_T
        '
        Me.cmdPrint_T.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdPrint_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint_T.Location = New System.Drawing.Point(764, 23)
        Me.cmdPrint_T.Name = "cmdPrint_T"
        Me.cmdPrint_T.Size = New System.Drawing.Size(109, 35)
        Me.cmdPrint_T.TabIndex = 59
        Me.cmdPrint_T.Text = "چاپ مجدد"
        Me.ToltHelp.SetToolTip(Me.cmdPrint_T, "(Ctrl + P)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "چاپ اطلاعات")
        Me.cmdPrint_T.UseVisualStyleBackColor = False
        Me.cmdPrint_T.Visible = False
        '
        'cmdVOIP
        '
        Me.cmdVOIP.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdVOIP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVOIP.Location = New System.Drawing.Point(103, 3)
        Me.cmdVOIP.Name = "cmdVOIP"
        Me.cmdVOIP.Size = New System.Drawing.Size(119, 35)
        Me.cmdVOIP.TabIndex = 56
        Me.cmdVOIP.Text = "تماس VOIP"
        Me.ToltHelp.SetToolTip(Me.cmdVOIP, "Ctrl + T")
        Me.cmdVOIP.UseVisualStyleBackColor = False
        '
        'Cmd_Kartex
        '
        Me.Cmd_Kartex.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Kartex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Kartex.Location = New System.Drawing.Point(228, 3)
        Me.Cmd_Kartex.Name = "cmd_Kartex"
        Me.Cmd_Kartex.Size = New System.Drawing.Size(101, 35)
        Me.Cmd_Kartex.TabIndex = 57
        Me.Cmd_Kartex.Text = "کارتکس"
        Me.ToltHelp.SetToolTip(Me.Cmd_Kartex, "Ctrl + T")
        Me.Cmd_Kartex.UseVisualStyleBackColor = False
        Me.Cmd_Kartex.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Cmd_OPR)
        Me.GroupBox1.Controls.Add(Me.cmdEdit)
        Me.GroupBox1.Controls.Add(Me.cmdPrint_T)
        Me.GroupBox1.Controls.Add(Me.Cmd_delete)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.Panel_Vosol)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 546)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1063, 71)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'Cmd_OPR
        '
        Me.Cmd_OPR.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_OPR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_OPR.Location = New System.Drawing.Point(611, 23)
        Me.Cmd_OPR.Name = "cmd_OPR"
        Me.Cmd_OPR.Size = New System.Drawing.Size(130, 35)
        Me.Cmd_OPR.TabIndex = 55
        Me.Cmd_OPR.Text = "تغییر وضعیت"
        Me.Cmd_OPR.UseVisualStyleBackColor = False
        Me.Cmd_OPR.Visible = False
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEdit.Location = New System.Drawing.Point(745, 23)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(100, 35)
        Me.cmdEdit.TabIndex = 55
        Me.cmdEdit.Text = "اصلاح"
        Me.cmdEdit.UseVisualStyleBackColor = False
        Me.cmdEdit.Visible = False
        '
        'Panel_Vosol
        '
        Me.Panel_Vosol.Controls.Add(Me.cmdVosol)
        Me.Panel_Vosol.Controls.Add(Me.cmdMojadad)
        Me.Panel_Vosol.Controls.Add(Me.cmdDelete)
        Me.Panel_Vosol.Controls.Add(Me.cmdNaghd)
        Me.Panel_Vosol.Controls.Add(Me.cmdPrint)
        Me.Panel_Vosol.Location = New System.Drawing.Point(101, 19)
        Me.Panel_Vosol.Name = "Panel_Vosol"
        Me.Panel_Vosol.Size = New System.Drawing.Size(665, 43)
        Me.Panel_Vosol.TabIndex = 57
        Me.Panel_Vosol.Visible = False
        '
        'cmdVosol
        '
        Me.cmdVosol.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdVosol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVosol.Location = New System.Drawing.Point(527, 3)
        Me.cmdVosol.Name = "cmdVosol"
        Me.cmdVosol.Size = New System.Drawing.Size(130, 35)
        Me.cmdVosol.TabIndex = 46
        Me.cmdVosol.Text = "اصلاح"
        Me.cmdVosol.UseVisualStyleBackColor = False
        Me.cmdVosol.Visible = False
        '
        'cmdMojadad
        '
        Me.cmdMojadad.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdMojadad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMojadad.Location = New System.Drawing.Point(391, 3)
        Me.cmdMojadad.Name = "cmdMojadad"
        Me.cmdMojadad.Size = New System.Drawing.Size(130, 35)
        Me.cmdMojadad.TabIndex = 47
        Me.cmdMojadad.Text = "مراجعه مجدد"
        Me.cmdMojadad.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(255, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(130, 35)
        Me.cmdDelete.TabIndex = 48
        Me.cmdDelete.Text = "عدم وصول"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdNaghd
        '
        Me.cmdNaghd.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdNaghd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNaghd.Location = New System.Drawing.Point(100, 3)
        Me.cmdNaghd.Name = "cmdNaghd"
        Me.cmdNaghd.Size = New System.Drawing.Size(149, 35)
        Me.cmdNaghd.TabIndex = 49
        Me.cmdNaghd.Text = "وصول و فیش نقدی"
        Me.cmdNaghd.UseVisualStyleBackColor = False
        '
        'lbl_Error
        '
        Me.lbl_Error.AutoSize = True
        Me.lbl_Error.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Error.Location = New System.Drawing.Point(7, 9)
        Me.lbl_Error.Name = "lbl_Error"
        Me.lbl_Error.Size = New System.Drawing.Size(207, 29)
        Me.lbl_Error.TabIndex = 45
        Me.lbl_Error.Text = "شما 5 فاكتور قطعي نشده داريد"
        '
        'MSH
        '
        Me.MSH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH.CurrentRowIndex = -1
        Me.MSH.Find_text = ""
        Me.MSH.Find_Visible = False
        Me.MSH.Location = New System.Drawing.Point(8, 41)
        Me.MSH.Name = "MSH"
        Me.MSH.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.MSH.SelectedIndex = 0
        Me.MSH.Size = New System.Drawing.Size(1062, 506)
        Me.MSH.TabIndex = 54
        Me.MSH.Text = "EshDataGridView1"
        Me.MSH.Toolbar_Expand = False
        Me.MSH.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH.xCon = Nothing
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_Vosol, Me.TS_Naghd, Me.ToolStripSeparator2, Me.TS_Mojadad, Me.ToolStripSeparator1, Me.TS_Delete})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(171, 104)
        '
        'TS_Vosol
        '
        Me.TS_Vosol.Name = "TS_Vosol"
        Me.TS_Vosol.Size = New System.Drawing.Size(170, 22)
        Me.TS_Vosol.Text = "اعلام وصول"
        '
        'TS_Naghd
        '
        Me.TS_Naghd.Name = "TS_Naghd"
        Me.TS_Naghd.Size = New System.Drawing.Size(170, 22)
        Me.TS_Naghd.Text = "وصول و فیش نقدی"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(167, 6)
        '
        'TS_Mojadad
        '
        Me.TS_Mojadad.Name = "TS_Mojadad"
        Me.TS_Mojadad.Size = New System.Drawing.Size(170, 22)
        Me.TS_Mojadad.Text = "مراجعه مجدد"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'TS_Delete
        '
        Me.TS_Delete.Name = "TS_Delete"
        Me.TS_Delete.Size = New System.Drawing.Size(170, 22)
        Me.TS_Delete.Text = "عدم وصول"
        '
        'Cmd_Tamas
        '
        Me.Cmd_Tamas.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Tamas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Tamas.Location = New System.Drawing.Point(7, 3)
        Me.Cmd_Tamas.Name = "cmd_Tamas"
        Me.Cmd_Tamas.Size = New System.Drawing.Size(90, 35)
        Me.Cmd_Tamas.TabIndex = 55
        Me.Cmd_Tamas.Text = "ثبت تماس"
        Me.Cmd_Tamas.UseVisualStyleBackColor = False
        '
        'Cmd_Filter
        '
        Me.Cmd_Filter.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Cmd_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Filter.Location = New System.Drawing.Point(335, 3)
        Me.Cmd_Filter.Name = "cmd_Filter"
        Me.Cmd_Filter.Size = New System.Drawing.Size(129, 35)
        Me.Cmd_Filter.TabIndex = 58
        Me.Cmd_Filter.Text = "فیلتر مددجویان"
        Me.Cmd_Filter.UseVisualStyleBackColor = False
        Me.Cmd_Filter.Visible = False
        '
        'Frm_S_Pr
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(1076, 629)
        Me.Controls.Add(Me.Cmd_Filter)
        Me.Controls.Add(Me.Cmd_Kartex)
        Me.Controls.Add(Me.cmdVOIP)
        Me.Controls.Add(Me.Cmd_Tamas)
        Me.Controls.Add(Me.lbl_Error)
        Me.Controls.Add(Me.MSH)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.Name = "Frm_S_Pr"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel_Vosol.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Error As System.Windows.Forms.Label
    Friend WithEvents MSH As ESH.Tools.ESHDataGridView
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdNaghd As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdMojadad As System.Windows.Forms.Button
    Friend WithEvents cmdVosol As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TS_Vosol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_Naghd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_Mojadad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_Vosol As System.Windows.Forms.Panel
    Friend WithEvents Cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint_T As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents Cmd_OPR As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tamas As System.Windows.Forms.Button
    Friend WithEvents cmdVOIP As System.Windows.Forms.Button
    Friend WithEvents Cmd_Kartex As System.Windows.Forms.Button
    Friend WithEvents Cmd_Filter As System.Windows.Forms.Button
End Class
