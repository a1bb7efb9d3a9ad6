<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AN_Copy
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DGW = New System.Windows.Forms.DataGridView()
        Me.cmdSDelete = New System.Windows.Forms.Button()
        Me.cmdSEdit = New System.Windows.Forms.Button()
        Me.cmdSNew = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DGW2 = New System.Windows.Forms.DataGridView()
        Me.cmdSDelete2 = New System.Windows.Forms.Button()
        Me.cmdSEdit2 = New System.Windows.Forms.Button()
        Me.cmdSNew2 = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DGW2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CmdExit.TabIndex = 3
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
        Me.GroupBox1.Controls.Add(Me.cmdOK)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 314)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(798, 68)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DGW)
        Me.GroupBox3.Controls.Add(Me.cmdSDelete)
        Me.GroupBox3.Controls.Add(Me.cmdSEdit)
        Me.GroupBox3.Controls.Add(Me.cmdSNew)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(798, 148)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "پرسنل "
        '
        'DGW
        '
        Me.DGW.AllowUserToAddRows = False
        Me.DGW.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        Me.DGW.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGW.ColumnHeadersHeight = 35
        Me.DGW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGW.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGW.Location = New System.Drawing.Point(113, 25)
        Me.DGW.MultiSelect = False
        Me.DGW.Name = "DGW"
        Me.DGW.ReadOnly = True
        Me.DGW.RowHeadersWidth = 25
        Me.DGW.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGW.RowTemplate.Height = 25
        Me.DGW.RowTemplate.ReadOnly = True
        Me.DGW.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGW.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW.ShowEditingIcon = False
        Me.DGW.Size = New System.Drawing.Size(678, 117)
        Me.DGW.TabIndex = 0
        '
        'cmdSDelete
        '
        Me.cmdSDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSDelete.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSDelete.Location = New System.Drawing.Point(10, 107)
        Me.cmdSDelete.Name = "cmdSDelete"
        Me.cmdSDelete.Size = New System.Drawing.Size(100, 35)
        Me.cmdSDelete.TabIndex = 3
        Me.cmdSDelete.Text = "حذف"
        Me.cmdSDelete.UseVisualStyleBackColor = False
        '
        'cmdSEdit
        '
        Me.cmdSEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSEdit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSEdit.Location = New System.Drawing.Point(10, 66)
        Me.cmdSEdit.Name = "cmdSEdit"
        Me.cmdSEdit.Size = New System.Drawing.Size(100, 35)
        Me.cmdSEdit.TabIndex = 2
        Me.cmdSEdit.Text = "اصلاح"
        Me.cmdSEdit.UseVisualStyleBackColor = False
        '
        'cmdSNew
        '
        Me.cmdSNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSNew.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSNew.Location = New System.Drawing.Point(10, 25)
        Me.cmdSNew.Name = "cmdSNew"
        Me.cmdSNew.Size = New System.Drawing.Size(100, 35)
        Me.cmdSNew.TabIndex = 1
        Me.cmdSNew.Text = "جديد"
        Me.cmdSNew.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DGW2)
        Me.GroupBox4.Controls.Add(Me.cmdSDelete2)
        Me.GroupBox4.Controls.Add(Me.cmdSEdit2)
        Me.GroupBox4.Controls.Add(Me.cmdSNew2)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 166)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(798, 148)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "مخاطبين "
        '
        'DGW2
        '
        Me.DGW2.AllowUserToAddRows = False
        Me.DGW2.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Azure
        Me.DGW2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGW2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGW2.ColumnHeadersHeight = 35
        Me.DGW2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGW2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGW2.Location = New System.Drawing.Point(113, 24)
        Me.DGW2.MultiSelect = False
        Me.DGW2.Name = "DGW2"
        Me.DGW2.ReadOnly = True
        Me.DGW2.RowHeadersWidth = 25
        Me.DGW2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGW2.RowTemplate.Height = 25
        Me.DGW2.RowTemplate.ReadOnly = True
        Me.DGW2.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGW2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW2.ShowEditingIcon = False
        Me.DGW2.Size = New System.Drawing.Size(678, 117)
        Me.DGW2.TabIndex = 0
        '
        'cmdSDelete2
        '
        Me.cmdSDelete2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSDelete2.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSDelete2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSDelete2.Location = New System.Drawing.Point(10, 106)
        Me.cmdSDelete2.Name = "cmdSDelete2"
        Me.cmdSDelete2.Size = New System.Drawing.Size(100, 35)
        Me.cmdSDelete2.TabIndex = 3
        Me.cmdSDelete2.Text = "حذف"
        Me.cmdSDelete2.UseVisualStyleBackColor = False
        '
        'cmdSEdit2
        '
        Me.cmdSEdit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSEdit2.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSEdit2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSEdit2.Location = New System.Drawing.Point(10, 65)
        Me.cmdSEdit2.Name = "cmdSEdit2"
        Me.cmdSEdit2.Size = New System.Drawing.Size(100, 35)
        Me.cmdSEdit2.TabIndex = 2
        Me.cmdSEdit2.Text = "اصلاح"
        Me.cmdSEdit2.UseVisualStyleBackColor = False
        '
        'cmdSNew2
        '
        Me.cmdSNew2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSNew2.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdSNew2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSNew2.Location = New System.Drawing.Point(10, 24)
        Me.cmdSNew2.Name = "cmdSNew2"
        Me.cmdSNew2.Size = New System.Drawing.Size(100, 35)
        Me.cmdSNew2.TabIndex = 1
        Me.cmdSNew2.Text = "جديد"
        Me.cmdSNew2.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(691, 27)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 35)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "تایید"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Frm_AN_Copy
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(824, 394)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_AN_Copy"
        Me.Text = "رونوشتها"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DGW2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSDelete As System.Windows.Forms.Button
    Friend WithEvents cmdSEdit As System.Windows.Forms.Button
    Friend WithEvents cmdSNew As System.Windows.Forms.Button
    Friend WithEvents cmdSDelete2 As System.Windows.Forms.Button
    Friend WithEvents cmdSEdit2 As System.Windows.Forms.Button
    Friend WithEvents cmdSNew2 As System.Windows.Forms.Button
    Friend WithEvents DGW As System.Windows.Forms.DataGridView
    Friend WithEvents DGW2 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
