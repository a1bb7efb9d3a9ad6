<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_Mosavabe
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Renbeno.Z_Date()
        Me.Z_Darkhast = New Renbeno.Z_SH()
        Me.Z_Afrad = New Renbeno.Z_SH()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Z_Price = New ESH.Tools.Z_Price()
        Me.lblHorof = New System.Windows.Forms.Label()
        Me.Z_SL_Natije = New Renbeno.Z_Select()
        Me.Z_SUM_Madad1 = New Renbeno.Z_SUM_Madad()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_List_Mosavabe = New Renbeno.Z_Select_Report()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Z_Costume1 = New Renbeno.Z_Costume()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_User_Combo1 = New Renbeno.Z_User_Combo()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(814, 380)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Z_Date1)
        Me.TabPage1.Controls.Add(Me.Z_Darkhast)
        Me.TabPage1.Controls.Add(Me.Z_Afrad)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Z_Price)
        Me.TabPage1.Controls.Add(Me.lblHorof)
        Me.TabPage1.Controls.Add(Me.Z_SL_Natije)
        Me.TabPage1.Controls.Add(Me.Z_SUM_Madad1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Z_List_Mosavabe)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(806, 338)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "مصوبه"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(765, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(680, 10)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(77, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(620, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(450, 10)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Darkhast
        '
        Me.Z_Darkhast.BackColor = System.Drawing.Color.Transparent
        Me.Z_Darkhast.Caption = "درخواست:"
        Me.Z_Darkhast.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Darkhast.ID = "0"
        Me.Z_Darkhast.IS_NextFocus = True
        Me.Z_Darkhast.Kala_NoeCode = 0
        Me.Z_Darkhast.Location = New System.Drawing.Point(340, 56)
        Me.Z_Darkhast.Name = "Z_Darkhast"
        Me.Z_Darkhast.Name_Code = "Code_M_Darkhast"
        Me.Z_Darkhast.Name_Name = "'درخواست ' + ltrim(Code_M_Darkhast) + '-'+ dbo.Get_Name_MA(Code_MA)"
        Me.Z_Darkhast.Name_Table = "M_Darkhast"
        Me.Z_Darkhast.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Darkhast
        Me.Z_Darkhast.NoeCode = 0
        Me.Z_Darkhast.Size = New System.Drawing.Size(460, 36)
        Me.Z_Darkhast.SQL = Nothing
        Me.Z_Darkhast.TabIndex = 4
        '
        'Z_Afrad
        '
        Me.Z_Afrad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Afrad.Caption = "مددجو:"
        Me.Z_Afrad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Afrad.ID = "0"
        Me.Z_Afrad.IS_NextFocus = True
        Me.Z_Afrad.Kala_NoeCode = 0
        Me.Z_Afrad.Location = New System.Drawing.Point(340, 102)
        Me.Z_Afrad.Name = "Z_Afrad"
        Me.Z_Afrad.Name_Code = "Code_MA"
        Me.Z_Afrad.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Afrad.Name_Table = "M_Afrad"
        Me.Z_Afrad.Noe_Form = Renbeno.Z_SH.Noe_SMA.M_Afrad
        Me.Z_Afrad.NoeCode = 0
        Me.Z_Afrad.Size = New System.Drawing.Size(460, 36)
        Me.Z_Afrad.SQL = Nothing
        Me.Z_Afrad.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(702, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "ارزش ریالی:"
        '
        'Z_Price
        '
        Me.Z_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price.IS_Focus_Format = True
        Me.Z_Price.IS_NextFocus = True
        Me.Z_Price.Location = New System.Drawing.Point(575, 148)
        Me.Z_Price.Name = "Z_Price"
        Me.Z_Price.Size = New System.Drawing.Size(122, 36)
        Me.Z_Price.TabIndex = 7
        Me.Z_Price.text = "0"
        Me.Z_Price.z_Price = 0.0R
        Me.Z_Price.z_RedOnly = False
        '
        'lblHorof
        '
        Me.lblHorof.AutoSize = True
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.Location = New System.Drawing.Point(340, 152)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.TabIndex = 8
        Me.lblHorof.Text = "------------------"
        '
        'Z_SL_Natije
        '
        Me.Z_SL_Natije.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Natije.Caption = "موضوع درخواست:"
        Me.Z_SL_Natije.Caption_Visible = True
        Me.Z_SL_Natije.Code = CType(0, Long)
        Me.Z_SL_Natije.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Natije.IS_Check = False
        Me.Z_SL_Natije.IS_NextFocus = True
        Me.Z_SL_Natije.Location = New System.Drawing.Point(340, 194)
        Me.Z_SL_Natije.Name = "Z_SL_Natije"
        Me.Z_SL_Natije.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Darkhast_Mozo
        Me.Z_SL_Natije.Size = New System.Drawing.Size(460, 36)
        Me.Z_SL_Natije.SQL_Filter = Nothing
        Me.Z_SL_Natije.TabIndex = 9
        '
        'Z_SUM_Madad1
        '
        Me.Z_SUM_Madad1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SUM_Madad1.Location = New System.Drawing.Point(10, 10)
        Me.Z_SUM_Madad1.Name = "Z_SUM_Madad1"
        Me.Z_SUM_Madad1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_SUM_Madad1.Size = New System.Drawing.Size(324, 208)
        Me.Z_SUM_Madad1.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(725, 244)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "مصوبات:"
        '
        'Z_List_Mosavabe
        '
        Me.Z_List_Mosavabe.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Mosavabe.Caption = "مصوبات"
        Me.Z_List_Mosavabe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_List_Mosavabe.IS_NextFocus = True
        Me.Z_List_Mosavabe.Location = New System.Drawing.Point(10, 240)
        Me.Z_List_Mosavabe.Name = "Z_List_Mosavabe"
        Me.Z_List_Mosavabe.Noe_Form = Renbeno.Z_Select.Noe_SMA.M_Darkhast
        Me.Z_List_Mosavabe.Size = New System.Drawing.Size(710, 38)
        Me.Z_List_Mosavabe.SQL_Filter = Nothing
        Me.Z_List_Mosavabe.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(725, 290)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 286)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(710, 36)
        Me.txtMatn.TabIndex = 14
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Z_Costume1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(806, 338)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "اطلاعات سفارشی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Z_Costume1
        '
        Me.Z_Costume1.AutoScroll = True
        Me.Z_Costume1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Costume1.Location = New System.Drawing.Point(104, 13)
        Me.Z_Costume1.Name = "Z_Costume1"
        Me.Z_Costume1.Name_Table = "M_Mosavabe"
        Me.Z_Costume1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Z_Costume1.Size = New System.Drawing.Size(614, 300)
        Me.Z_Costume1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_User_Combo1)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 400)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(815, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Z_User_Combo1
        '
        Me.Z_User_Combo1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_User_Combo1.Location = New System.Drawing.Point(117, 23)
        Me.Z_User_Combo1.Name = "Z_User_Combo1"
        Me.Z_User_Combo1.Size = New System.Drawing.Size(543, 37)
        Me.Z_User_Combo1.TabIndex = 0
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(708, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 2
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_M_Mosavabe
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(837, 475)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_M_Mosavabe"
        Me.Text = "ثبت مصوبات درخواست مددجویان"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Renbeno.Z_Date
    Friend WithEvents Z_Darkhast As Renbeno.Z_SH
    Friend WithEvents Z_Afrad As Renbeno.Z_SH
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Price As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Natije As Renbeno.Z_Select
    Friend WithEvents Z_SUM_Madad1 As Renbeno.Z_SUM_Madad
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_List_Mosavabe As Renbeno.Z_Select_Report
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Z_Costume1 As Renbeno.Z_Costume
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_User_Combo1 As Renbeno.Z_User_Combo
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
End Class
