<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Date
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
        Me.components = New System.ComponentModel.Container
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.cmdTaghvim = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'txtDate
        '
        Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDate.MaxLength = 10
        Me.txtDate.Name = "txtDate"
        Me.txtDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDate.TabIndex = 0
        Me.txtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdTaghvim
        '
        Me.cmdTaghvim.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdTaghvim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTaghvim.Name = "cmdTaghvim"
        Me.cmdTaghvim.Size = New System.Drawing.Size(26, 30)
        Me.cmdTaghvim.TabIndex = 1
        Me.cmdTaghvim.TabStop = False
        Me.cmdTaghvim.Text = "..."
        Me.ToolTip1.SetToolTip(Me.cmdTaghvim, "تقويم")
        '
        'Z_Date
        '
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.cmdTaghvim)
        Me.Name = "Z_Date"
        Me.Size = New System.Drawing.Size(167, 36)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents cmdTaghvim As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
