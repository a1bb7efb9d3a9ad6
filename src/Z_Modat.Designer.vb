<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Modat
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
        Me.cmbModat = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cmbModat
        '
        Me.cmbModat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbModat.Name = "cmbModat"
        Me.cmbModat.TabIndex = 0
        '
        'Z_Modat
        '
        Me.Controls.Add(Me.cmbModat)
        Me.Name = "Z_Modat"
        Me.Size = New System.Drawing.Size(168, 37)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbModat As System.Windows.Forms.ComboBox

End Class
