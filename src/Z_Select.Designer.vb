<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Select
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
        Me.cmbList = New System.Windows.Forms.ComboBox
        Me.lblCaption = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmbList
        '
        Me.cmbList.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbList.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbList.FormattingEnabled = True
        Me.cmbList.Name = "cmbList"
        Me.cmbList.TabIndex = 0
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.BackColor = System.Drawing.Color.Transparent
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.TabIndex = 1
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Z_Select
        '
        Me.Controls.Add(Me.cmbList)
        Me.Controls.Add(Me.lblCaption)
        Me.Name = "Z_Select"
        Me.Size = New System.Drawing.Size(300, 36)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbList As System.Windows.Forms.ComboBox
    Friend WithEvents lblCaption As System.Windows.Forms.Label

End Class
