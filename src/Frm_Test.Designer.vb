<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Test
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Z_Finger1 = New ESH.FingerPrint.Z_Finger
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Z_Finger2 = New ESH.FingerPrint.Z_Finger
        Me.SuspendLayout()
        '
        'Z_Finger1
        '
        Me.Z_Finger1.Code_Personel = CType(0, Long)
        Me.Z_Finger1.Location = New System.Drawing.Point(12, 12)
        Me.Z_Finger1.Name = "Z_Finger1"
        Me.Z_Finger1.Size = New System.Drawing.Size(179, 230)
        Me.Z_Finger1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(12, 346)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(234, 79)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(554, 346)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(234, 79)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Z_Finger2
        '
        Me.Z_Finger2.Code_Personel = CType(0, Long)
        Me.Z_Finger2.Location = New System.Drawing.Point(609, 12)
        Me.Z_Finger2.Name = "Z_Finger2"
        Me.Z_Finger2.Size = New System.Drawing.Size(179, 230)
        Me.Z_Finger2.TabIndex = 3
        '
        'Frm_Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Z_Finger2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Z_Finger1)
        Me.Name = "Frm_Test"
        Me.Text = "Frm_Test"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Z_Finger1 As ESH.FingerPrint.Z_Finger
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Z_Finger2 As ESH.FingerPrint.Z_Finger
End Class
