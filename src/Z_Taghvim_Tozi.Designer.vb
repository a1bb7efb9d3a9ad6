<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Taghvim_Tozi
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
        Me.lblCount = New System.Windows.Forms.Label
        Me.cmbAfrad = New System.Windows.Forms.ComboBox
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
        'cmbAfrad
        '
        Me.cmbAfrad.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbAfrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAfrad.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cmbAfrad.Items.AddRange(New Object() {"", "خانواده 1 نفره", "خانواده 2 نفره", "خانواده 3 نفره", "خانواده 4 نفره", "خانواده 5 نفره", "بیش از 5 نفر"})
        Me.cmbAfrad.Name = "cmbAfrad"
        Me.cmbAfrad.TabIndex = 0
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.Transparent
        Me.lblCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCount.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Z_Taghvim_Tozi
        '
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.cmbAfrad)
        Me.Controls.Add(Me.lblDay)
        Me.Name = "Z_Taghvim_Tozi"
        Me.Size = New System.Drawing.Size(116, 103)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents cmbAfrad As System.Windows.Forms.ComboBox
    Friend WithEvents lblDay As System.Windows.Forms.Label

End Class
