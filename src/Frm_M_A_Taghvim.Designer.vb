<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_A_Taghvim
    Inherits ESH.Tools.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_Yad = New System.Windows.Forms.ToolStripMenuItem()
        Me.Z37 = New Renbeno.Z_Taghvim()
        Me.Z36 = New Renbeno.Z_Taghvim()
        Me.Z35 = New Renbeno.Z_Taghvim()
        Me.Z28 = New Renbeno.Z_Taghvim()
        Me.Z21 = New Renbeno.Z_Taghvim()
        Me.Z14 = New Renbeno.Z_Taghvim()
        Me.Z7 = New Renbeno.Z_Taghvim()
        Me.Z34 = New Renbeno.Z_Taghvim()
        Me.Z27 = New Renbeno.Z_Taghvim()
        Me.Z20 = New Renbeno.Z_Taghvim()
        Me.Z13 = New Renbeno.Z_Taghvim()
        Me.Z6 = New Renbeno.Z_Taghvim()
        Me.Z33 = New Renbeno.Z_Taghvim()
        Me.Z32 = New Renbeno.Z_Taghvim()
        Me.Z31 = New Renbeno.Z_Taghvim()
        Me.Z30 = New Renbeno.Z_Taghvim()
        Me.Z29 = New Renbeno.Z_Taghvim()
        Me.Z26 = New Renbeno.Z_Taghvim()
        Me.Z25 = New Renbeno.Z_Taghvim()
        Me.Z24 = New Renbeno.Z_Taghvim()
        Me.Z23 = New Renbeno.Z_Taghvim()
        Me.Z22 = New Renbeno.Z_Taghvim()
        Me.Z19 = New Renbeno.Z_Taghvim()
        Me.Z12 = New Renbeno.Z_Taghvim()
        Me.Z5 = New Renbeno.Z_Taghvim()
        Me.Z18 = New Renbeno.Z_Taghvim()
        Me.Z17 = New Renbeno.Z_Taghvim()
        Me.Z16 = New Renbeno.Z_Taghvim()
        Me.Z15 = New Renbeno.Z_Taghvim()
        Me.Z11 = New Renbeno.Z_Taghvim()
        Me.Z10 = New Renbeno.Z_Taghvim()
        Me.Z9 = New Renbeno.Z_Taghvim()
        Me.Z8 = New Renbeno.Z_Taghvim()
        Me.Z4 = New Renbeno.Z_Taghvim()
        Me.Z3 = New Renbeno.Z_Taghvim()
        Me.Z2 = New Renbeno.Z_Taghvim()
        Me.Z1 = New Renbeno.Z_Taghvim()
        Me.cmdPer = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.SteelBlue
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(479, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 3
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاع" &
        "اتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdPer)
        Me.GroupBox1.Controls.Add(Me.cmdNext)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 633)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(585, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(721, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 22)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "شنبه"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(602, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 22)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "يكشنبه"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(483, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 22)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "دوشنبه"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(364, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 22)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "سه شنبه"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(245, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 22)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "چهارشنبه"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(126, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 22)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "پنجشنبه"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(7, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 22)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "جمعه"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TMI_Yad})
        Me.CMS.Name = "CMS"
        Me.CMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS.Size = New System.Drawing.Size(148, 26)
        '
        'TMI_Yad
        '
        Me.TMI_Yad.Name = "TMI_Yad"
        Me.TMI_Yad.Size = New System.Drawing.Size(147, 22)
        Me.TMI_Yad.Text = "يادداشت روزانه"
        '
        'Z37
        '
        Me.Z37.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z37.BackColor = System.Drawing.Color.Gainsboro
        Me.Z37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z37.ContextMenuStrip = Me.CMS
        Me.Z37.Location = New System.Drawing.Point(602, 596)
        Me.Z37.Name = "Z37"
        Me.Z37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z37.Size = New System.Drawing.Size(116, 103)
        Me.Z37.TabIndex = 40
        Me.Z37.z_Date = Nothing
        Me.Z37.z_IS_Select = False
        Me.Z37.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z36
        '
        Me.Z36.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z36.BackColor = System.Drawing.Color.Gainsboro
        Me.Z36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z36.ContextMenuStrip = Me.CMS
        Me.Z36.Location = New System.Drawing.Point(721, 596)
        Me.Z36.Name = "Z36"
        Me.Z36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z36.Size = New System.Drawing.Size(116, 103)
        Me.Z36.TabIndex = 39
        Me.Z36.z_Date = Nothing
        Me.Z36.z_IS_Select = False
        Me.Z36.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z35
        '
        Me.Z35.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z35.BackColor = System.Drawing.Color.Maroon
        Me.Z35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z35.ContextMenuStrip = Me.CMS
        Me.Z35.Location = New System.Drawing.Point(7, 490)
        Me.Z35.Name = "Z35"
        Me.Z35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z35.Size = New System.Drawing.Size(116, 103)
        Me.Z35.TabIndex = 38
        Me.Z35.z_Date = Nothing
        Me.Z35.z_IS_Select = False
        Me.Z35.zBackColor = System.Drawing.Color.Maroon
        '
        'Z28
        '
        Me.Z28.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z28.BackColor = System.Drawing.Color.Maroon
        Me.Z28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z28.ContextMenuStrip = Me.CMS
        Me.Z28.Location = New System.Drawing.Point(7, 384)
        Me.Z28.Name = "Z28"
        Me.Z28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z28.Size = New System.Drawing.Size(116, 103)
        Me.Z28.TabIndex = 37
        Me.Z28.z_Date = Nothing
        Me.Z28.z_IS_Select = False
        Me.Z28.zBackColor = System.Drawing.Color.Maroon
        '
        'Z21
        '
        Me.Z21.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z21.BackColor = System.Drawing.Color.Maroon
        Me.Z21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z21.ContextMenuStrip = Me.CMS
        Me.Z21.Location = New System.Drawing.Point(7, 278)
        Me.Z21.Name = "Z21"
        Me.Z21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z21.Size = New System.Drawing.Size(116, 103)
        Me.Z21.TabIndex = 36
        Me.Z21.z_Date = Nothing
        Me.Z21.z_IS_Select = False
        Me.Z21.zBackColor = System.Drawing.Color.Maroon
        '
        'Z14
        '
        Me.Z14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z14.BackColor = System.Drawing.Color.Maroon
        Me.Z14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z14.ContextMenuStrip = Me.CMS
        Me.Z14.Location = New System.Drawing.Point(7, 172)
        Me.Z14.Name = "Z14"
        Me.Z14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z14.Size = New System.Drawing.Size(116, 103)
        Me.Z14.TabIndex = 35
        Me.Z14.z_Date = Nothing
        Me.Z14.z_IS_Select = False
        Me.Z14.zBackColor = System.Drawing.Color.Maroon
        '
        'Z7
        '
        Me.Z7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z7.BackColor = System.Drawing.Color.CadetBlue
        Me.Z7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z7.ContextMenuStrip = Me.CMS
        Me.Z7.Location = New System.Drawing.Point(7, 66)
        Me.Z7.Name = "Z7"
        Me.Z7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z7.Size = New System.Drawing.Size(116, 103)
        Me.Z7.TabIndex = 34
        Me.Z7.z_Date = Nothing
        Me.Z7.z_IS_Select = False
        Me.Z7.zBackColor = System.Drawing.Color.CadetBlue
        '
        'Z34
        '
        Me.Z34.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z34.BackColor = System.Drawing.Color.Gainsboro
        Me.Z34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z34.ContextMenuStrip = Me.CMS
        Me.Z34.Location = New System.Drawing.Point(126, 490)
        Me.Z34.Name = "Z34"
        Me.Z34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z34.Size = New System.Drawing.Size(116, 103)
        Me.Z34.TabIndex = 33
        Me.Z34.z_Date = Nothing
        Me.Z34.z_IS_Select = False
        Me.Z34.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z27
        '
        Me.Z27.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z27.BackColor = System.Drawing.Color.Gainsboro
        Me.Z27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z27.ContextMenuStrip = Me.CMS
        Me.Z27.Location = New System.Drawing.Point(126, 384)
        Me.Z27.Name = "Z27"
        Me.Z27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z27.Size = New System.Drawing.Size(116, 103)
        Me.Z27.TabIndex = 32
        Me.Z27.z_Date = Nothing
        Me.Z27.z_IS_Select = False
        Me.Z27.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z20
        '
        Me.Z20.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z20.BackColor = System.Drawing.Color.Gainsboro
        Me.Z20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z20.ContextMenuStrip = Me.CMS
        Me.Z20.Location = New System.Drawing.Point(126, 278)
        Me.Z20.Name = "Z20"
        Me.Z20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z20.Size = New System.Drawing.Size(116, 103)
        Me.Z20.TabIndex = 31
        Me.Z20.z_Date = Nothing
        Me.Z20.z_IS_Select = False
        Me.Z20.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z13
        '
        Me.Z13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z13.BackColor = System.Drawing.Color.Gainsboro
        Me.Z13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z13.ContextMenuStrip = Me.CMS
        Me.Z13.Location = New System.Drawing.Point(126, 172)
        Me.Z13.Name = "Z13"
        Me.Z13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z13.Size = New System.Drawing.Size(116, 103)
        Me.Z13.TabIndex = 30
        Me.Z13.z_Date = Nothing
        Me.Z13.z_IS_Select = False
        Me.Z13.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z6
        '
        Me.Z6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z6.BackColor = System.Drawing.Color.Gainsboro
        Me.Z6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z6.ContextMenuStrip = Me.CMS
        Me.Z6.Location = New System.Drawing.Point(126, 66)
        Me.Z6.Name = "Z6"
        Me.Z6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z6.Size = New System.Drawing.Size(116, 103)
        Me.Z6.TabIndex = 29
        Me.Z6.z_Date = Nothing
        Me.Z6.z_IS_Select = False
        Me.Z6.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z33
        '
        Me.Z33.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z33.BackColor = System.Drawing.Color.Gainsboro
        Me.Z33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z33.ContextMenuStrip = Me.CMS
        Me.Z33.Location = New System.Drawing.Point(245, 490)
        Me.Z33.Name = "Z33"
        Me.Z33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z33.Size = New System.Drawing.Size(116, 103)
        Me.Z33.TabIndex = 28
        Me.Z33.z_Date = Nothing
        Me.Z33.z_IS_Select = False
        Me.Z33.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z32
        '
        Me.Z32.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z32.BackColor = System.Drawing.Color.Gainsboro
        Me.Z32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z32.ContextMenuStrip = Me.CMS
        Me.Z32.Location = New System.Drawing.Point(364, 490)
        Me.Z32.Name = "Z32"
        Me.Z32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z32.Size = New System.Drawing.Size(116, 103)
        Me.Z32.TabIndex = 27
        Me.Z32.z_Date = Nothing
        Me.Z32.z_IS_Select = False
        Me.Z32.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z31
        '
        Me.Z31.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z31.BackColor = System.Drawing.Color.Gainsboro
        Me.Z31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z31.ContextMenuStrip = Me.CMS
        Me.Z31.Location = New System.Drawing.Point(483, 490)
        Me.Z31.Name = "Z31"
        Me.Z31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z31.Size = New System.Drawing.Size(116, 103)
        Me.Z31.TabIndex = 26
        Me.Z31.z_Date = Nothing
        Me.Z31.z_IS_Select = False
        Me.Z31.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z30
        '
        Me.Z30.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z30.BackColor = System.Drawing.Color.Gainsboro
        Me.Z30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z30.ContextMenuStrip = Me.CMS
        Me.Z30.Location = New System.Drawing.Point(602, 490)
        Me.Z30.Name = "Z30"
        Me.Z30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z30.Size = New System.Drawing.Size(116, 103)
        Me.Z30.TabIndex = 25
        Me.Z30.z_Date = Nothing
        Me.Z30.z_IS_Select = False
        Me.Z30.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z29
        '
        Me.Z29.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z29.BackColor = System.Drawing.Color.Gainsboro
        Me.Z29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z29.ContextMenuStrip = Me.CMS
        Me.Z29.Location = New System.Drawing.Point(721, 490)
        Me.Z29.Name = "Z29"
        Me.Z29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z29.Size = New System.Drawing.Size(116, 103)
        Me.Z29.TabIndex = 24
        Me.Z29.z_Date = Nothing
        Me.Z29.z_IS_Select = False
        Me.Z29.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z26
        '
        Me.Z26.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z26.BackColor = System.Drawing.Color.Gainsboro
        Me.Z26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z26.ContextMenuStrip = Me.CMS
        Me.Z26.Location = New System.Drawing.Point(245, 384)
        Me.Z26.Name = "Z26"
        Me.Z26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z26.Size = New System.Drawing.Size(116, 103)
        Me.Z26.TabIndex = 23
        Me.Z26.z_Date = Nothing
        Me.Z26.z_IS_Select = False
        Me.Z26.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z25
        '
        Me.Z25.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z25.BackColor = System.Drawing.Color.Gainsboro
        Me.Z25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z25.ContextMenuStrip = Me.CMS
        Me.Z25.Location = New System.Drawing.Point(364, 384)
        Me.Z25.Name = "Z25"
        Me.Z25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z25.Size = New System.Drawing.Size(116, 103)
        Me.Z25.TabIndex = 22
        Me.Z25.z_Date = Nothing
        Me.Z25.z_IS_Select = False
        Me.Z25.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z24
        '
        Me.Z24.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z24.BackColor = System.Drawing.Color.Gainsboro
        Me.Z24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z24.ContextMenuStrip = Me.CMS
        Me.Z24.Location = New System.Drawing.Point(483, 384)
        Me.Z24.Name = "Z24"
        Me.Z24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z24.Size = New System.Drawing.Size(116, 103)
        Me.Z24.TabIndex = 21
        Me.Z24.z_Date = Nothing
        Me.Z24.z_IS_Select = False
        Me.Z24.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z23
        '
        Me.Z23.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z23.BackColor = System.Drawing.Color.Gainsboro
        Me.Z23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z23.ContextMenuStrip = Me.CMS
        Me.Z23.Location = New System.Drawing.Point(602, 384)
        Me.Z23.Name = "Z23"
        Me.Z23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z23.Size = New System.Drawing.Size(116, 103)
        Me.Z23.TabIndex = 20
        Me.Z23.z_Date = Nothing
        Me.Z23.z_IS_Select = False
        Me.Z23.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z22
        '
        Me.Z22.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z22.BackColor = System.Drawing.Color.Gainsboro
        Me.Z22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z22.ContextMenuStrip = Me.CMS
        Me.Z22.Location = New System.Drawing.Point(721, 384)
        Me.Z22.Name = "Z22"
        Me.Z22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z22.Size = New System.Drawing.Size(116, 103)
        Me.Z22.TabIndex = 19
        Me.Z22.z_Date = Nothing
        Me.Z22.z_IS_Select = False
        Me.Z22.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z19
        '
        Me.Z19.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z19.BackColor = System.Drawing.Color.Gainsboro
        Me.Z19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z19.ContextMenuStrip = Me.CMS
        Me.Z19.Location = New System.Drawing.Point(245, 278)
        Me.Z19.Name = "Z19"
        Me.Z19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z19.Size = New System.Drawing.Size(116, 103)
        Me.Z19.TabIndex = 18
        Me.Z19.z_Date = Nothing
        Me.Z19.z_IS_Select = False
        Me.Z19.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z12
        '
        Me.Z12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z12.BackColor = System.Drawing.Color.Gainsboro
        Me.Z12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z12.ContextMenuStrip = Me.CMS
        Me.Z12.Location = New System.Drawing.Point(245, 172)
        Me.Z12.Name = "Z12"
        Me.Z12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z12.Size = New System.Drawing.Size(116, 103)
        Me.Z12.TabIndex = 17
        Me.Z12.z_Date = Nothing
        Me.Z12.z_IS_Select = False
        Me.Z12.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z5
        '
        Me.Z5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z5.BackColor = System.Drawing.Color.Gainsboro
        Me.Z5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z5.ContextMenuStrip = Me.CMS
        Me.Z5.Location = New System.Drawing.Point(245, 66)
        Me.Z5.Name = "Z5"
        Me.Z5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z5.Size = New System.Drawing.Size(116, 103)
        Me.Z5.TabIndex = 16
        Me.Z5.z_Date = Nothing
        Me.Z5.z_IS_Select = False
        Me.Z5.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z18
        '
        Me.Z18.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z18.BackColor = System.Drawing.Color.Gainsboro
        Me.Z18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z18.ContextMenuStrip = Me.CMS
        Me.Z18.Location = New System.Drawing.Point(364, 278)
        Me.Z18.Name = "Z18"
        Me.Z18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z18.Size = New System.Drawing.Size(116, 103)
        Me.Z18.TabIndex = 15
        Me.Z18.z_Date = Nothing
        Me.Z18.z_IS_Select = False
        Me.Z18.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z17
        '
        Me.Z17.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z17.BackColor = System.Drawing.Color.Gainsboro
        Me.Z17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z17.ContextMenuStrip = Me.CMS
        Me.Z17.Location = New System.Drawing.Point(483, 278)
        Me.Z17.Name = "Z17"
        Me.Z17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z17.Size = New System.Drawing.Size(116, 103)
        Me.Z17.TabIndex = 14
        Me.Z17.z_Date = Nothing
        Me.Z17.z_IS_Select = False
        Me.Z17.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z16
        '
        Me.Z16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z16.BackColor = System.Drawing.Color.Gainsboro
        Me.Z16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z16.ContextMenuStrip = Me.CMS
        Me.Z16.Location = New System.Drawing.Point(602, 278)
        Me.Z16.Name = "Z16"
        Me.Z16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z16.Size = New System.Drawing.Size(116, 103)
        Me.Z16.TabIndex = 13
        Me.Z16.z_Date = Nothing
        Me.Z16.z_IS_Select = False
        Me.Z16.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z15
        '
        Me.Z15.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z15.BackColor = System.Drawing.Color.Gainsboro
        Me.Z15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z15.ContextMenuStrip = Me.CMS
        Me.Z15.Location = New System.Drawing.Point(721, 278)
        Me.Z15.Name = "Z15"
        Me.Z15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z15.Size = New System.Drawing.Size(116, 103)
        Me.Z15.TabIndex = 12
        Me.Z15.z_Date = Nothing
        Me.Z15.z_IS_Select = False
        Me.Z15.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z11
        '
        Me.Z11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z11.BackColor = System.Drawing.Color.Gainsboro
        Me.Z11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z11.ContextMenuStrip = Me.CMS
        Me.Z11.Location = New System.Drawing.Point(364, 172)
        Me.Z11.Name = "Z11"
        Me.Z11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z11.Size = New System.Drawing.Size(116, 103)
        Me.Z11.TabIndex = 11
        Me.Z11.z_Date = Nothing
        Me.Z11.z_IS_Select = False
        Me.Z11.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z10
        '
        Me.Z10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z10.BackColor = System.Drawing.Color.Gainsboro
        Me.Z10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z10.ContextMenuStrip = Me.CMS
        Me.Z10.Location = New System.Drawing.Point(483, 172)
        Me.Z10.Name = "Z10"
        Me.Z10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z10.Size = New System.Drawing.Size(116, 103)
        Me.Z10.TabIndex = 10
        Me.Z10.z_Date = Nothing
        Me.Z10.z_IS_Select = False
        Me.Z10.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z9
        '
        Me.Z9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z9.BackColor = System.Drawing.Color.Gainsboro
        Me.Z9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z9.ContextMenuStrip = Me.CMS
        Me.Z9.Location = New System.Drawing.Point(602, 172)
        Me.Z9.Name = "Z9"
        Me.Z9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z9.Size = New System.Drawing.Size(116, 103)
        Me.Z9.TabIndex = 9
        Me.Z9.z_Date = Nothing
        Me.Z9.z_IS_Select = False
        Me.Z9.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z8
        '
        Me.Z8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z8.BackColor = System.Drawing.Color.Gainsboro
        Me.Z8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z8.ContextMenuStrip = Me.CMS
        Me.Z8.Location = New System.Drawing.Point(721, 172)
        Me.Z8.Name = "Z8"
        Me.Z8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z8.Size = New System.Drawing.Size(116, 103)
        Me.Z8.TabIndex = 8
        Me.Z8.z_Date = Nothing
        Me.Z8.z_IS_Select = False
        Me.Z8.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z4
        '
        Me.Z4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z4.BackColor = System.Drawing.Color.Gainsboro
        Me.Z4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z4.ContextMenuStrip = Me.CMS
        Me.Z4.Location = New System.Drawing.Point(364, 66)
        Me.Z4.Name = "Z4"
        Me.Z4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z4.Size = New System.Drawing.Size(116, 103)
        Me.Z4.TabIndex = 7
        Me.Z4.z_Date = Nothing
        Me.Z4.z_IS_Select = False
        Me.Z4.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z3
        '
        Me.Z3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z3.BackColor = System.Drawing.Color.Gainsboro
        Me.Z3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z3.ContextMenuStrip = Me.CMS
        Me.Z3.Location = New System.Drawing.Point(483, 66)
        Me.Z3.Name = "Z3"
        Me.Z3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z3.Size = New System.Drawing.Size(116, 103)
        Me.Z3.TabIndex = 6
        Me.Z3.z_Date = Nothing
        Me.Z3.z_IS_Select = False
        Me.Z3.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z2
        '
        Me.Z2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z2.BackColor = System.Drawing.Color.Gainsboro
        Me.Z2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z2.ContextMenuStrip = Me.CMS
        Me.Z2.Location = New System.Drawing.Point(602, 66)
        Me.Z2.Name = "Z2"
        Me.Z2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z2.Size = New System.Drawing.Size(116, 103)
        Me.Z2.TabIndex = 5
        Me.Z2.z_Date = Nothing
        Me.Z2.z_IS_Select = False
        Me.Z2.zBackColor = System.Drawing.Color.Gainsboro
        '
        'Z1
        '
        Me.Z1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Z1.BackColor = System.Drawing.Color.Gainsboro
        Me.Z1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z1.ContextMenuStrip = Me.CMS
        Me.Z1.Location = New System.Drawing.Point(721, 66)
        Me.Z1.Name = "Z1"
        Me.Z1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Z1.Size = New System.Drawing.Size(116, 103)
        Me.Z1.TabIndex = 4
        Me.Z1.z_Date = Nothing
        Me.Z1.z_IS_Select = False
        Me.Z1.zBackColor = System.Drawing.Color.Gainsboro
        '
        'cmdPer
        '
        Me.cmdPer.BackColor = System.Drawing.Color.SteelBlue
        Me.cmdPer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPer.Location = New System.Drawing.Point(236, 24)
        Me.cmdPer.Name = "cmdPer"
        Me.cmdPer.Size = New System.Drawing.Size(100, 35)
        Me.cmdPer.TabIndex = 4
        Me.cmdPer.Text = "ماه قبل"
        Me.ToltHelp.SetToolTip(Me.cmdPer, "(Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "رفتن به سطح بعدي")
        Me.cmdPer.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.SteelBlue
        Me.cmdNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNext.Location = New System.Drawing.Point(128, 24)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(100, 35)
        Me.cmdNext.TabIndex = 5
        Me.cmdNext.Text = "ماه بعد"
        Me.ToltHelp.SetToolTip(Me.cmdNext, "(Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "رفتن به سطح بعدي")
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'Frm_M_A_Taghvim
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(849, 709)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Z37)
        Me.Controls.Add(Me.Z36)
        Me.Controls.Add(Me.Z35)
        Me.Controls.Add(Me.Z28)
        Me.Controls.Add(Me.Z21)
        Me.Controls.Add(Me.Z14)
        Me.Controls.Add(Me.Z7)
        Me.Controls.Add(Me.Z34)
        Me.Controls.Add(Me.Z27)
        Me.Controls.Add(Me.Z20)
        Me.Controls.Add(Me.Z13)
        Me.Controls.Add(Me.Z6)
        Me.Controls.Add(Me.Z33)
        Me.Controls.Add(Me.Z32)
        Me.Controls.Add(Me.Z31)
        Me.Controls.Add(Me.Z30)
        Me.Controls.Add(Me.Z29)
        Me.Controls.Add(Me.Z26)
        Me.Controls.Add(Me.Z25)
        Me.Controls.Add(Me.Z24)
        Me.Controls.Add(Me.Z23)
        Me.Controls.Add(Me.Z22)
        Me.Controls.Add(Me.Z19)
        Me.Controls.Add(Me.Z12)
        Me.Controls.Add(Me.Z5)
        Me.Controls.Add(Me.Z18)
        Me.Controls.Add(Me.Z17)
        Me.Controls.Add(Me.Z16)
        Me.Controls.Add(Me.Z15)
        Me.Controls.Add(Me.Z11)
        Me.Controls.Add(Me.Z10)
        Me.Controls.Add(Me.Z9)
        Me.Controls.Add(Me.Z8)
        Me.Controls.Add(Me.Z4)
        Me.Controls.Add(Me.Z3)
        Me.Controls.Add(Me.Z2)
        Me.Controls.Add(Me.Z1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_A_Taghvim"
        Me.Text = "تقویم توزیع کالا به مددجویان"
        Me.GroupBox1.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Z1 As Renbeno.Z_Taghvim
    Friend WithEvents Z2 As Renbeno.Z_Taghvim
    Friend WithEvents Z3 As Renbeno.Z_Taghvim
    Friend WithEvents Z4 As Renbeno.Z_Taghvim
    Friend WithEvents Z8 As Renbeno.Z_Taghvim
    Friend WithEvents Z9 As Renbeno.Z_Taghvim
    Friend WithEvents Z10 As Renbeno.Z_Taghvim
    Friend WithEvents Z11 As Renbeno.Z_Taghvim
    Friend WithEvents Z15 As Renbeno.Z_Taghvim
    Friend WithEvents Z16 As Renbeno.Z_Taghvim
    Friend WithEvents Z17 As Renbeno.Z_Taghvim
    Friend WithEvents Z18 As Renbeno.Z_Taghvim
    Friend WithEvents Z5 As Renbeno.Z_Taghvim
    Friend WithEvents Z12 As Renbeno.Z_Taghvim
    Friend WithEvents Z19 As Renbeno.Z_Taghvim
    Friend WithEvents Z22 As Renbeno.Z_Taghvim
    Friend WithEvents Z23 As Renbeno.Z_Taghvim
    Friend WithEvents Z24 As Renbeno.Z_Taghvim
    Friend WithEvents Z25 As Renbeno.Z_Taghvim
    Friend WithEvents Z26 As Renbeno.Z_Taghvim
    Friend WithEvents Z29 As Renbeno.Z_Taghvim
    Friend WithEvents Z30 As Renbeno.Z_Taghvim
    Friend WithEvents Z31 As Renbeno.Z_Taghvim
    Friend WithEvents Z32 As Renbeno.Z_Taghvim
    Friend WithEvents Z33 As Renbeno.Z_Taghvim
    Friend WithEvents Z6 As Renbeno.Z_Taghvim
    Friend WithEvents Z13 As Renbeno.Z_Taghvim
    Friend WithEvents Z20 As Renbeno.Z_Taghvim
    Friend WithEvents Z27 As Renbeno.Z_Taghvim
    Friend WithEvents Z34 As Renbeno.Z_Taghvim
    Friend WithEvents Z7 As Renbeno.Z_Taghvim
    Friend WithEvents Z35 As Renbeno.Z_Taghvim
    Friend WithEvents Z28 As Renbeno.Z_Taghvim
    Friend WithEvents Z21 As Renbeno.Z_Taghvim
    Friend WithEvents Z14 As Renbeno.Z_Taghvim
    Friend WithEvents Z37 As Renbeno.Z_Taghvim
    Friend WithEvents Z36 As Renbeno.Z_Taghvim
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_Yad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdPer As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
End Class
