<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_SUM_Madad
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Z_Price_Bedehi = New ESH.Tools.Z_Price
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdKartex = New System.Windows.Forms.Button
        Me.xTXTCode = New ESH.Tools.Textbox
        Me.xtxtPrice = New ESH.Tools.Z_Price
        Me.xTxtDate = New ESH.Tools.Textbox
        Me.Label17 = New System.Windows.Forms.Label
        Me.xtxtAdd = New ESH.Tools.Textbox
        Me.Label9 = New System.Windows.Forms.Label
        Me.xTxtMande = New ESH.Tools.Z_Price
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_Price_Bedehi)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cmdKartex)
        Me.GroupBox3.Controls.Add(Me.xTXTCode)
        Me.GroupBox3.Controls.Add(Me.xtxtPrice)
        Me.GroupBox3.Controls.Add(Me.xTxtDate)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.xtxtAdd)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.xTxtMande)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(319, 186)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "کارتکس مددجویان"
        '
        'Z_Price_Bedehi
        '
        Me.Z_Price_Bedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Price_Bedehi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Bedehi.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Bedehi.IS_Focus_Format = True
        Me.Z_Price_Bedehi.IS_NextFocus = True
        Me.Z_Price_Bedehi.Location = New System.Drawing.Point(94, 152)
        Me.Z_Price_Bedehi.Name = "Z_Price_Bedehi"
        Me.Z_Price_Bedehi.Size = New System.Drawing.Size(120, 29)
        Me.Z_Price_Bedehi.TabIndex = 60
        Me.Z_Price_Bedehi.text = "0"
        Me.Z_Price_Bedehi.Value = 0
        Me.Z_Price_Bedehi.z_Price = 0
        Me.Z_Price_Bedehi.z_RedOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(224, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 29)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "جمع پرونده:"
        '
        'cmdKartex
        '
        Me.cmdKartex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdKartex.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.cmdKartex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdKartex.Font = New System.Drawing.Font("B Traffic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdKartex.Location = New System.Drawing.Point(7, 34)
        Me.cmdKartex.Name = "cmdKartex"
        Me.cmdKartex.Size = New System.Drawing.Size(83, 31)
        Me.cmdKartex.TabIndex = 5
        Me.cmdKartex.Text = "کارتکس"
        Me.cmdKartex.UseVisualStyleBackColor = False
        '
        'xTXTCode
        '
        Me.xTXTCode.BackColor = System.Drawing.Color.LightGray
        Me.xTXTCode.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTXTCode.IS_NextFocus = True
        Me.xTXTCode.IS_No_Clear = False
        Me.xTXTCode.IS_Number = ESH.Tools.Textbox.Noe_Text.FREE
        Me.xTXTCode.IS_Validate = False
        Me.xTXTCode.Location = New System.Drawing.Point(173, 80)
        Me.xTXTCode.MaxLength = 200
        Me.xTXTCode.Name = "xTXTCode"
        Me.xTXTCode.ReadOnly = True
        Me.xTXTCode.Size = New System.Drawing.Size(41, 31)
        Me.xTXTCode.TabIndex = 58
        Me.xTXTCode.Value = ""
        '
        'xtxtPrice
        '
        Me.xtxtPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xtxtPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtxtPrice.Font = New System.Drawing.Font("B Titr", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xtxtPrice.IS_Focus_Format = True
        Me.xtxtPrice.IS_NextFocus = True
        Me.xtxtPrice.Location = New System.Drawing.Point(7, 80)
        Me.xtxtPrice.Name = "xtxtPrice"
        Me.xtxtPrice.Size = New System.Drawing.Size(87, 29)
        Me.xtxtPrice.TabIndex = 57
        Me.xtxtPrice.text = "0"
        Me.xtxtPrice.Value = 0
        Me.xtxtPrice.z_Price = 0
        Me.xtxtPrice.z_RedOnly = True
        '
        'xTxtDate
        '
        Me.xTxtDate.BackColor = System.Drawing.Color.LightGray
        Me.xTxtDate.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtDate.IS_NextFocus = True
        Me.xTxtDate.IS_No_Clear = False
        Me.xTxtDate.IS_Number = ESH.Tools.Textbox.Noe_Text.FREE
        Me.xTxtDate.IS_Validate = False
        Me.xTxtDate.Location = New System.Drawing.Point(94, 80)
        Me.xTxtDate.MaxLength = 200
        Me.xTxtDate.Name = "xTxtDate"
        Me.xTxtDate.ReadOnly = True
        Me.xTxtDate.Size = New System.Drawing.Size(77, 31)
        Me.xTxtDate.TabIndex = 55
        Me.xTxtDate.Value = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(220, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 29)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "آخرین کمک:"
        '
        'xtxtAdd
        '
        Me.xtxtAdd.BackColor = System.Drawing.Color.LightGray
        Me.xtxtAdd.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xtxtAdd.IS_NextFocus = True
        Me.xtxtAdd.IS_No_Clear = False
        Me.xtxtAdd.IS_Number = ESH.Tools.Textbox.Noe_Text.FREE
        Me.xtxtAdd.IS_Validate = False
        Me.xtxtAdd.Location = New System.Drawing.Point(96, 34)
        Me.xtxtAdd.MaxLength = 200
        Me.xtxtAdd.Name = "xtxtAdd"
        Me.xtxtAdd.ReadOnly = True
        Me.xtxtAdd.Size = New System.Drawing.Size(159, 31)
        Me.xtxtAdd.TabIndex = 51
        Me.xtxtAdd.Value = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(249, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 29)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "خدمات:"
        '
        'xTxtMande
        '
        Me.xTxtMande.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xTxtMande.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxtMande.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtMande.IS_Focus_Format = True
        Me.xTxtMande.IS_NextFocus = True
        Me.xTxtMande.Location = New System.Drawing.Point(94, 117)
        Me.xTxtMande.Name = "xTxtMande"
        Me.xTxtMande.Size = New System.Drawing.Size(120, 29)
        Me.xTxtMande.TabIndex = 49
        Me.xTxtMande.text = "0"
        Me.xTxtMande.Value = 0
        Me.xTxtMande.z_Price = 0
        Me.xTxtMande.z_RedOnly = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(235, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 29)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "جمع کمکها:"
        '
        'Z_SUM_Madad
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "Z_SUM_Madad"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(325, 191)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdKartex As System.Windows.Forms.Button
    Friend WithEvents xTXTCode As ESH.Tools.Textbox
    Friend WithEvents xtxtPrice As ESH.Tools.Z_Price
    Friend WithEvents xTxtDate As ESH.Tools.Textbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents xtxtAdd As ESH.Tools.Textbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents xTxtMande As ESH.Tools.Z_Price
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Bedehi As ESH.Tools.Z_Price
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
