<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_ADD
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.cmbADD = New System.Windows.Forms.ComboBox
        Me.lblPelak = New System.Windows.Forms.Label
        Me.txtPelak = New System.Windows.Forms.TextBox
        Me.lblVahed = New System.Windows.Forms.Label
        Me.txtVahed = New System.Windows.Forms.TextBox
        Me.cmdMap = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtDesc
        '
        Me.txtDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDesc.MaxLength = 200
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.TabIndex = 1
        '
        'cmbADD
        '
        Me.cmbADD.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbADD.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbADD.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbADD.Name = "cmbADD"
        Me.cmbADD.Size = New System.Drawing.Size(180, 29)
        Me.cmbADD.TabIndex = 0
        '
        'lblPelak
        '
        Me.lblPelak.AutoSize = True
        Me.lblPelak.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPelak.Name = "lblPelak"
        Me.lblPelak.Text = "پلاک:"
        Me.lblPelak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPelak
        '
        Me.txtPelak.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPelak.Name = "txtPelak"
        Me.txtPelak.Size = New System.Drawing.Size(50, 29)
        Me.txtPelak.TabIndex = 2
        Me.txtPelak.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVahed
        '
        Me.lblVahed.AutoSize = True
        Me.lblVahed.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVahed.Name = "lblVahed"
        Me.lblVahed.Text = "واحد:"
        Me.lblVahed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVahed
        '
        Me.txtVahed.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtVahed.Name = "txtVahed"
        Me.txtVahed.Size = New System.Drawing.Size(45, 29)
        Me.txtVahed.TabIndex = 3
        Me.txtVahed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdMap
        '
        Me.cmdMap.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdMap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMap.Name = "cmdMap"
        Me.cmdMap.Size = New System.Drawing.Size(45, 30)
        Me.cmdMap.TabIndex = 4
        Me.cmdMap.TabStop = False
        Me.cmdMap.Text = "نقشه"
        '
        'Z_ADD
        '
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.cmbADD)
        Me.Controls.Add(Me.lblPelak)
        Me.Controls.Add(Me.txtPelak)
        Me.Controls.Add(Me.lblVahed)
        Me.Controls.Add(Me.txtVahed)
        Me.Controls.Add(Me.cmdMap)
        Me.Name = "Z_ADD"
        Me.Size = New System.Drawing.Size(561, 36)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents cmbADD As System.Windows.Forms.ComboBox
    Friend WithEvents lblPelak As System.Windows.Forms.Label
    Friend WithEvents txtPelak As System.Windows.Forms.TextBox
    Friend WithEvents lblVahed As System.Windows.Forms.Label
    Friend WithEvents txtVahed As System.Windows.Forms.TextBox
    Friend WithEvents cmdMap As System.Windows.Forms.Button

End Class
