<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Select_Report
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
        Me.txtList = New System.Windows.Forms.TextBox
        Me.lblCaption = New System.Windows.Forms.Label
        Me.cmdList = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtList
        '
        Me.txtList.BackColor = System.Drawing.Color.White
        Me.txtList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtList.Name = "txtList"
        Me.txtList.ReadOnly = True
        Me.txtList.TabIndex = 0
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.BackColor = System.Drawing.Color.Transparent
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.TabIndex = 2
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdList
        '
        Me.cmdList.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdList.Name = "cmdList"
        Me.cmdList.Size = New System.Drawing.Size(30, 30)
        Me.cmdList.TabIndex = 1
        Me.cmdList.TabStop = False
        Me.cmdList.Text = "..."
        '
        'Z_Select_Report
        '
        Me.Controls.Add(Me.txtList)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.cmdList)
        Me.Name = "Z_Select_Report"
        Me.Size = New System.Drawing.Size(400, 36)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtList As System.Windows.Forms.TextBox
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents cmdList As System.Windows.Forms.Button

End Class
