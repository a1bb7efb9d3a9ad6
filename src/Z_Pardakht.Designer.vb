<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Pardakht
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
        Me.DGW = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Z_Price1 = New ESH.Tools.Z_Price
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPaid = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblMande = New System.Windows.Forms.Label
        Me.cmdNew = New System.Windows.Forms.Button
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGW
        '
        Me.DGW.AllowUserToAddRows = False
        Me.DGW.AllowUserToDeleteRows = False
        Me.DGW.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGW.BackgroundColor = System.Drawing.Color.White
        Me.DGW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGW.Name = "DGW"
        Me.DGW.ReadOnly = True
        Me.DGW.RowHeadersVisible = False
        Me.DGW.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Z_Price1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblPaid)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblMande)
        Me.Panel1.Controls.Add(Me.cmdNew)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(757, 84)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(650, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 30)
        Me.Label1.Text = "مبلغ کل:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Z_Price1
        '
        Me.Z_Price1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Price1.Location = New System.Drawing.Point(470, 6)
        Me.Z_Price1.Name = "Z_Price1"
        Me.Z_Price1.Size = New System.Drawing.Size(175, 30)
        Me.Z_Price1.TabIndex = 0
        Me.Z_Price1.z_RedOnly = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(650, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 30)
        Me.Label2.Text = "پرداخت شده:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPaid
        '
        Me.lblPaid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPaid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPaid.Location = New System.Drawing.Point(470, 44)
        Me.lblPaid.Name = "lblPaid"
        Me.lblPaid.Size = New System.Drawing.Size(175, 30)
        Me.lblPaid.Text = "0"
        Me.lblPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(370, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 30)
        Me.Label3.Text = "مانده:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMande
        '
        Me.lblMande.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMande.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMande.ForeColor = System.Drawing.Color.Maroon
        Me.lblMande.Location = New System.Drawing.Point(190, 44)
        Me.lblMande.Name = "lblMande"
        Me.lblMande.Size = New System.Drawing.Size(175, 30)
        Me.lblMande.Text = "0"
        Me.lblMande.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(10, 42)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(120, 34)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "ثبت پرداخت"
        '
        'Z_Pardakht
        '
        Me.Controls.Add(Me.DGW)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Z_Pardakht"
        Me.Size = New System.Drawing.Size(757, 410)
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGW As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Price1 As ESH.Tools.Z_Price
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPaid As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMande As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.Button

End Class
