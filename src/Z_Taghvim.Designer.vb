<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Taghvim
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
        Me.lblData = New System.Windows.Forms.Label
        Me.lblDay = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblDay
        '
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDay.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(116, 30)
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblData
        '
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblData.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblData.Name = "lblData"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Z_Taghvim
        '
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblDay)
        Me.Name = "Z_Taghvim"
        Me.Size = New System.Drawing.Size(116, 103)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label

End Class
