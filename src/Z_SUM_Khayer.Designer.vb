<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_SUM_Khayer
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Z_Price_Komak = New ESH.Tools.Z_Price
        Me.Label3 = New System.Windows.Forms.Label
        Me.Z_Price_Bedehi = New ESH.Tools.Z_Price
        Me.Label4 = New System.Windows.Forms.Label
        Me.Z_Price_Mande = New ESH.Tools.Z_Price
        Me.Label5 = New System.Windows.Forms.Label
        Me.Z_Price_Noe = New ESH.Tools.Z_Price
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCount = New System.Windows.Forms.Label
        Me.cmdKartex = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Z_Price_Komak)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Z_Price_Bedehi)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Z_Price_Mande)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Z_Price_Noe)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblCount)
        Me.GroupBox1.Controls.Add(Me.cmdKartex)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "کارتکس خیر"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(185, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 29)
        Me.Label1.Text = "جمع کمکها:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Z_Price_Komak
        '
        Me.Z_Price_Komak.Location = New System.Drawing.Point(55, 25)
        Me.Z_Price_Komak.Name = "Z_Price_Komak"
        Me.Z_Price_Komak.Size = New System.Drawing.Size(125, 29)
        Me.Z_Price_Komak.z_RedOnly = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(185, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 29)
        Me.Label3.Text = "جمع تعهدات:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Z_Price_Bedehi
        '
        Me.Z_Price_Bedehi.Location = New System.Drawing.Point(55, 57)
        Me.Z_Price_Bedehi.Name = "Z_Price_Bedehi"
        Me.Z_Price_Bedehi.Size = New System.Drawing.Size(125, 29)
        Me.Z_Price_Bedehi.z_RedOnly = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(185, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 29)
        Me.Label4.Text = "تعهدات پرداخت نشده:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Z_Price_Mande
        '
        Me.Z_Price_Mande.Location = New System.Drawing.Point(55, 89)
        Me.Z_Price_Mande.Name = "Z_Price_Mande"
        Me.Z_Price_Mande.Size = New System.Drawing.Size(125, 29)
        Me.Z_Price_Mande.z_RedOnly = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(185, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 29)
        Me.Label5.Text = "از این نوع:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Z_Price_Noe
        '
        Me.Z_Price_Noe.Location = New System.Drawing.Point(55, 121)
        Me.Z_Price_Noe.Name = "Z_Price_Noe"
        Me.Z_Price_Noe.Size = New System.Drawing.Size(125, 29)
        Me.Z_Price_Noe.z_RedOnly = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(5, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 29)
        Me.Label2.Text = "تعداد:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCount
        '
        Me.lblCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCount.Location = New System.Drawing.Point(5, 57)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(45, 29)
        Me.lblCount.Text = "0"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdKartex
        '
        Me.cmdKartex.Location = New System.Drawing.Point(5, 153)
        Me.cmdKartex.Name = "cmdKartex"
        Me.cmdKartex.Size = New System.Drawing.Size(90, 32)
        Me.cmdKartex.TabIndex = 0
        Me.cmdKartex.Text = "کارتکس"
        Me.cmdKartex.UseVisualStyleBackColor = True
        '
        'Z_SUM_Khayer
        '
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Z_SUM_Khayer"
        Me.Size = New System.Drawing.Size(319, 198)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Komak As ESH.Tools.Z_Price
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Bedehi As ESH.Tools.Z_Price
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Mande As ESH.Tools.Z_Price
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Noe As ESH.Tools.Z_Price
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents cmdKartex As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
