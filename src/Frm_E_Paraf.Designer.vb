<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_E_Paraf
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
    Me.CmdExit = New System.Windows.Forms.Button()
    Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.DGW_Note = New System.Windows.Forms.DataGridView()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    CType(Me.DGW_Note, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.GroupBox1.Controls.Add(Me.CmdExit)
    Me.GroupBox1.Location = New System.Drawing.Point(8, 289)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(604, 68)
    Me.GroupBox1.TabIndex = 9
    Me.GroupBox1.TabStop = False
    '
    'GroupBox3
    '
    Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox3.Controls.Add(Me.DGW_Note)
    Me.GroupBox3.Location = New System.Drawing.Point(8, 12)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(604, 282)
    Me.GroupBox3.TabIndex = 10
    Me.GroupBox3.TabStop = False
    '
    'DGW_Note
    '
    Me.DGW_Note.AllowUserToAddRows = False
    Me.DGW_Note.AllowUserToDeleteRows = False
    Me.DGW_Note.AllowUserToResizeRows = False
    Me.DGW_Note.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.DGW_Note.BackgroundColor = System.Drawing.Color.DarkGray
    Me.DGW_Note.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DGW_Note.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DGW_Note.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.DGW_Note.Location = New System.Drawing.Point(7, 23)
    Me.DGW_Note.MultiSelect = False
    Me.DGW_Note.Name = "DGW_Note"
    Me.DGW_Note.ReadOnly = True
    Me.DGW_Note.RowHeadersWidth = 20
    Me.DGW_Note.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.DGW_Note.ShowEditingIcon = False
    Me.DGW_Note.Size = New System.Drawing.Size(590, 248)
    Me.DGW_Note.TabIndex = 28
    '
    'Frm_E_Paraf
    '
    Me.CancelButton = Me.CmdExit
    Me.ClientSize = New System.Drawing.Size(619, 369)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.GroupBox1)
    Me.Name = "Frm_E_Paraf"
    Me.ShowIcon = False
    Me.Text = "پارافها"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox3.ResumeLayout(False)
    CType(Me.DGW_Note, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents CmdExit As System.Windows.Forms.Button
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents DGW_Note As System.Windows.Forms.DataGridView
End Class
