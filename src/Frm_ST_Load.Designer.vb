<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class  Frm_ST_Load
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ST_Load))
        Me.txt_set_column_descript = New ESH.Tools.Textbox()
        Me.txt_DateNext_S = New ESH.Tools.Textbox()
        Me.txt_H_Name_Hesab = New ESH.Tools.Textbox()
        Me.txt_H_Code_Hesab = New ESH.Tools.Textbox()
        Me.txt_Pr_Sanad = New ESH.Tools.Textbox()
        Me.txt_PR_Faktor = New ESH.Tools.Textbox()
        Me.txt_PR_HG_Avamel = New ESH.Tools.Textbox()
        Me.txt_PR_SMA_Other = New ESH.Tools.Textbox()
        Me.txt_A_Mojody = New ESH.Tools.Textbox()
        Me.txt_Get_ADD = New ESH.Tools.Textbox()
        Me.Fix_ADD = New ESH.Tools.Textbox()
        Me.txt_Get_Next_Modat = New ESH.Tools.Textbox()
        Me.txt_A_MinRate_Forosh = New ESH.Tools.Textbox()
        Me.txt_parseJSON = New ESH.Tools.Textbox()
        Me.txt_PR_Web_Send = New ESH.Tools.Textbox()
        Me.txt_FN_Bank_Melat = New ESH.Tools.Textbox()
        Me.txt_FN_Bank_Meli = New ESH.Tools.Textbox()
        Me.txt_FN_Bank_Saderat = New ESH.Tools.Textbox()
        Me.txt_V_Dashboard_Khayer = New ESH.Tools.Textbox()
        Me.txt_Get_Stars = New ESH.Tools.Textbox()
        Me.txt_Get_Stars_S = New ESH.Tools.Textbox()
        Me.txt_Get_List_Full = New ESH.Tools.Textbox()
        Me.txt_DateNext_KM = New ESH.Tools.Textbox()
        Me.Txt_PR_Clender = New ESH.Tools.Textbox()
        Me.Txt_PR_Tavalod_Date = New ESH.Tools.Textbox()
        Me.SP_ReCode_Madad = New ESH.Tools.Textbox()
        Me.txt_Get_ACC_Code = New ESH.Tools.Textbox()
        Me.txt_V_S_Maly = New ESH.Tools.Textbox()
        Me.txt_PR_Merg_Sync = New ESH.Tools.Textbox()
        Me.txt_SP_Maly_Check = New ESH.Tools.Textbox()
        Me.txt_V_S_Faktor = New ESH.Tools.Textbox()
        Me.txt_Get_Noe_Komak = New ESH.Tools.Textbox()
        Me.txt_SP_Maly_Check_END = New ESH.Tools.Textbox()
        Me.TXT_V_S_Mande = New ESH.Tools.Textbox()
        Me.txt_Get_AH_Harf = New ESH.Tools.Textbox()
        Me.SuspendLayout()
        '
        'txt_set_column_descript
        '
        Me.txt_set_column_descript.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_set_column_descript.IS_NextFocus = True
        Me.txt_set_column_descript.IS_No_Clear = True
        Me.txt_set_column_descript.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_set_column_descript.IS_Validate = False
        Me.txt_set_column_descript.Location = New System.Drawing.Point(12, 27)
        Me.txt_set_column_descript.Multiline = True
        Me.txt_set_column_descript.Name = "txt_set_column_descript"
        Me.txt_set_column_descript.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_set_column_descript.Size = New System.Drawing.Size(485, 21)
        Me.txt_set_column_descript.TabIndex = 0
        Me.txt_set_column_descript.Text = resources.GetString("txt_set_column_descript.Text")
        Me.txt_set_column_descript.Value = resources.GetString("txt_set_column_descript.Value")
        Me.txt_set_column_descript.Visible = False
        '
        'txt_DateNext_S
        '
        Me.txt_DateNext_S.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_DateNext_S.IS_NextFocus = True
        Me.txt_DateNext_S.IS_No_Clear = True
        Me.txt_DateNext_S.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_DateNext_S.IS_Validate = False
        Me.txt_DateNext_S.Location = New System.Drawing.Point(12, 54)
        Me.txt_DateNext_S.Multiline = True
        Me.txt_DateNext_S.Name = "txt_DateNext_S"
        Me.txt_DateNext_S.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_DateNext_S.Size = New System.Drawing.Size(485, 21)
        Me.txt_DateNext_S.TabIndex = 1
        Me.txt_DateNext_S.Text = resources.GetString("txt_DateNext_S.Text")
        Me.txt_DateNext_S.Value = resources.GetString("txt_DateNext_S.Value")
        Me.txt_DateNext_S.Visible = False
        '
        'txt_H_Name_Hesab
        '
        Me.txt_H_Name_Hesab.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_H_Name_Hesab.IS_NextFocus = True
        Me.txt_H_Name_Hesab.IS_No_Clear = True
        Me.txt_H_Name_Hesab.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_H_Name_Hesab.IS_Validate = False
        Me.txt_H_Name_Hesab.Location = New System.Drawing.Point(12, 81)
        Me.txt_H_Name_Hesab.Multiline = True
        Me.txt_H_Name_Hesab.Name = "txt_H_Name_Hesab"
        Me.txt_H_Name_Hesab.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_H_Name_Hesab.Size = New System.Drawing.Size(485, 21)
        Me.txt_H_Name_Hesab.TabIndex = 2
        Me.txt_H_Name_Hesab.Text = resources.GetString("txt_H_Name_Hesab.Text")
        Me.txt_H_Name_Hesab.Value = resources.GetString("txt_H_Name_Hesab.Value")
        Me.txt_H_Name_Hesab.Visible = False
        '
        'txt_H_Code_Hesab
        '
        Me.txt_H_Code_Hesab.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_H_Code_Hesab.IS_NextFocus = True
        Me.txt_H_Code_Hesab.IS_No_Clear = True
        Me.txt_H_Code_Hesab.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_H_Code_Hesab.IS_Validate = False
        Me.txt_H_Code_Hesab.Location = New System.Drawing.Point(12, 108)
        Me.txt_H_Code_Hesab.Multiline = True
        Me.txt_H_Code_Hesab.Name = "txt_H_Code_Hesab"
        Me.txt_H_Code_Hesab.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_H_Code_Hesab.Size = New System.Drawing.Size(485, 21)
        Me.txt_H_Code_Hesab.TabIndex = 3
        Me.txt_H_Code_Hesab.Text = resources.GetString("txt_H_Code_Hesab.Text")
        Me.txt_H_Code_Hesab.Value = resources.GetString("txt_H_Code_Hesab.Value")
        Me.txt_H_Code_Hesab.Visible = False
        '
        'txt_Pr_Sanad
        '
        Me.txt_Pr_Sanad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Pr_Sanad.IS_NextFocus = True
        Me.txt_Pr_Sanad.IS_No_Clear = True
        Me.txt_Pr_Sanad.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Pr_Sanad.IS_Validate = False
        Me.txt_Pr_Sanad.Location = New System.Drawing.Point(12, 135)
        Me.txt_Pr_Sanad.Multiline = True
        Me.txt_Pr_Sanad.Name = "txt_Pr_Sanad"
        Me.txt_Pr_Sanad.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Pr_Sanad.Size = New System.Drawing.Size(485, 21)
        Me.txt_Pr_Sanad.TabIndex = 4
        Me.txt_Pr_Sanad.Text = resources.GetString("txt_Pr_Sanad.Text")
        Me.txt_Pr_Sanad.Value = resources.GetString("txt_Pr_Sanad.Value")
        Me.txt_Pr_Sanad.Visible = False
        '
        'txt_PR_Faktor
        '
        Me.txt_PR_Faktor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_PR_Faktor.IS_NextFocus = True
        Me.txt_PR_Faktor.IS_No_Clear = True
        Me.txt_PR_Faktor.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_PR_Faktor.IS_Validate = False
        Me.txt_PR_Faktor.Location = New System.Drawing.Point(12, 162)
        Me.txt_PR_Faktor.Multiline = True
        Me.txt_PR_Faktor.Name = "txt_PR_Faktor"
        Me.txt_PR_Faktor.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_PR_Faktor.Size = New System.Drawing.Size(485, 21)
        Me.txt_PR_Faktor.TabIndex = 5
        Me.txt_PR_Faktor.Text = resources.GetString("txt_PR_Faktor.Text")
        Me.txt_PR_Faktor.Value = resources.GetString("txt_PR_Faktor.Value")
        Me.txt_PR_Faktor.Visible = False
        '
        'txt_PR_HG_Avamel
        '
        Me.txt_PR_HG_Avamel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_PR_HG_Avamel.IS_NextFocus = True
        Me.txt_PR_HG_Avamel.IS_No_Clear = True
        Me.txt_PR_HG_Avamel.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_PR_HG_Avamel.IS_Validate = False
        Me.txt_PR_HG_Avamel.Location = New System.Drawing.Point(12, 189)
        Me.txt_PR_HG_Avamel.Multiline = True
        Me.txt_PR_HG_Avamel.Name = "txt_PR_HG_Avamel"
        Me.txt_PR_HG_Avamel.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_PR_HG_Avamel.Size = New System.Drawing.Size(485, 21)
        Me.txt_PR_HG_Avamel.TabIndex = 6
        Me.txt_PR_HG_Avamel.Text = resources.GetString("txt_PR_HG_Avamel.Text")
        Me.txt_PR_HG_Avamel.Value = resources.GetString("txt_PR_HG_Avamel.Value")
        Me.txt_PR_HG_Avamel.Visible = False
        '
        'txt_PR_SMA_Other
        '
        Me.txt_PR_SMA_Other.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_PR_SMA_Other.IS_NextFocus = True
        Me.txt_PR_SMA_Other.IS_No_Clear = True
        Me.txt_PR_SMA_Other.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_PR_SMA_Other.IS_Validate = False
        Me.txt_PR_SMA_Other.Location = New System.Drawing.Point(12, 216)
        Me.txt_PR_SMA_Other.Multiline = True
        Me.txt_PR_SMA_Other.Name = "txt_PR_SMA_Other"
        Me.txt_PR_SMA_Other.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_PR_SMA_Other.Size = New System.Drawing.Size(485, 21)
        Me.txt_PR_SMA_Other.TabIndex = 7
        Me.txt_PR_SMA_Other.Text = resources.GetString("txt_PR_SMA_Other.Text")
        Me.txt_PR_SMA_Other.Value = resources.GetString("txt_PR_SMA_Other.Value")
        Me.txt_PR_SMA_Other.Visible = False
        '
        'txt_A_Mojody
        '
        Me.txt_A_Mojody.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_A_Mojody.IS_NextFocus = True
        Me.txt_A_Mojody.IS_No_Clear = True
        Me.txt_A_Mojody.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_A_Mojody.IS_Validate = False
        Me.txt_A_Mojody.Location = New System.Drawing.Point(12, 243)
        Me.txt_A_Mojody.Multiline = True
        Me.txt_A_Mojody.Name = "txt_A_Mojody"
        Me.txt_A_Mojody.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_A_Mojody.Size = New System.Drawing.Size(485, 21)
        Me.txt_A_Mojody.TabIndex = 8
        Me.txt_A_Mojody.Text = resources.GetString("txt_A_Mojody.Text")
        Me.txt_A_Mojody.Value = resources.GetString("txt_A_Mojody.Value")
        Me.txt_A_Mojody.Visible = False
        '
        'txt_Get_ADD
        '
        Me.txt_Get_ADD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_ADD.IS_NextFocus = True
        Me.txt_Get_ADD.IS_No_Clear = True
        Me.txt_Get_ADD.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_ADD.IS_Validate = False
        Me.txt_Get_ADD.Location = New System.Drawing.Point(12, 270)
        Me.txt_Get_ADD.Multiline = True
        Me.txt_Get_ADD.Name = "txt_Get_ADD"
        Me.txt_Get_ADD.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_ADD.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_ADD.TabIndex = 9
        Me.txt_Get_ADD.Text = resources.GetString("txt_Get_ADD.Text")
        Me.txt_Get_ADD.Value = resources.GetString("txt_Get_ADD.Value")
        Me.txt_Get_ADD.Visible = False
        '
        'Fix_ADD
        '
        Me.Fix_ADD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Fix_ADD.IS_NextFocus = True
        Me.Fix_ADD.IS_No_Clear = True
        Me.Fix_ADD.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.Fix_ADD.IS_Validate = False
        Me.Fix_ADD.Location = New System.Drawing.Point(12, 297)
        Me.Fix_ADD.Multiline = True
        Me.Fix_ADD.Name = "Fix_ADD"
        Me.Fix_ADD.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Fix_ADD.Size = New System.Drawing.Size(485, 21)
        Me.Fix_ADD.TabIndex = 10
        Me.Fix_ADD.Text = resources.GetString("Fix_ADD.Text")
        Me.Fix_ADD.Value = resources.GetString("Fix_ADD.Value")
        Me.Fix_ADD.Visible = False
        '
        'txt_Get_Next_Modat
        '
        Me.txt_Get_Next_Modat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_Next_Modat.IS_NextFocus = True
        Me.txt_Get_Next_Modat.IS_No_Clear = True
        Me.txt_Get_Next_Modat.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_Next_Modat.IS_Validate = False
        Me.txt_Get_Next_Modat.Location = New System.Drawing.Point(12, 324)
        Me.txt_Get_Next_Modat.Multiline = True
        Me.txt_Get_Next_Modat.Name = "txt_Get_Next_Modat"
        Me.txt_Get_Next_Modat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_Next_Modat.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_Next_Modat.TabIndex = 11
        Me.txt_Get_Next_Modat.Text = resources.GetString("txt_Get_Next_Modat.Text")
        Me.txt_Get_Next_Modat.Value = resources.GetString("txt_Get_Next_Modat.Value")
        Me.txt_Get_Next_Modat.Visible = False
        '
        'txt_A_MinRate_Forosh
        '
        Me.txt_A_MinRate_Forosh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_A_MinRate_Forosh.IS_NextFocus = True
        Me.txt_A_MinRate_Forosh.IS_No_Clear = True
        Me.txt_A_MinRate_Forosh.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_A_MinRate_Forosh.IS_Validate = False
        Me.txt_A_MinRate_Forosh.Location = New System.Drawing.Point(12, 351)
        Me.txt_A_MinRate_Forosh.Multiline = True
        Me.txt_A_MinRate_Forosh.Name = "txt_A_MinRate_Forosh"
        Me.txt_A_MinRate_Forosh.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_A_MinRate_Forosh.Size = New System.Drawing.Size(485, 21)
        Me.txt_A_MinRate_Forosh.TabIndex = 12
        Me.txt_A_MinRate_Forosh.Text = resources.GetString("txt_A_MinRate_Forosh.Text")
        Me.txt_A_MinRate_Forosh.Value = resources.GetString("txt_A_MinRate_Forosh.Value")
        Me.txt_A_MinRate_Forosh.Visible = False
        '
        'txt_parseJSON
        '
        Me.txt_parseJSON.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_parseJSON.IS_NextFocus = True
        Me.txt_parseJSON.IS_No_Clear = True
        Me.txt_parseJSON.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_parseJSON.IS_Validate = False
        Me.txt_parseJSON.Location = New System.Drawing.Point(12, 378)
        Me.txt_parseJSON.Multiline = True
        Me.txt_parseJSON.Name = "txt_parseJSON"
        Me.txt_parseJSON.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_parseJSON.Size = New System.Drawing.Size(485, 21)
        Me.txt_parseJSON.TabIndex = 13
        Me.txt_parseJSON.Text = resources.GetString("txt_parseJSON.Text")
        Me.txt_parseJSON.Value = resources.GetString("txt_parseJSON.Value")
        Me.txt_parseJSON.Visible = False
        '
        'txt_PR_Web_Send
        '
        Me.txt_PR_Web_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_PR_Web_Send.IS_NextFocus = True
        Me.txt_PR_Web_Send.IS_No_Clear = True
        Me.txt_PR_Web_Send.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_PR_Web_Send.IS_Validate = False
        Me.txt_PR_Web_Send.Location = New System.Drawing.Point(12, 402)
        Me.txt_PR_Web_Send.Multiline = True
        Me.txt_PR_Web_Send.Name = "txt_PR_Web_Send"
        Me.txt_PR_Web_Send.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_PR_Web_Send.Size = New System.Drawing.Size(485, 21)
        Me.txt_PR_Web_Send.TabIndex = 14
        Me.txt_PR_Web_Send.Text = resources.GetString("txt_PR_Web_Send.Text")
        Me.txt_PR_Web_Send.Value = resources.GetString("txt_PR_Web_Send.Value")
        Me.txt_PR_Web_Send.Visible = False
        '
        'txt_FN_Bank_Melat
        '
        Me.txt_FN_Bank_Melat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_FN_Bank_Melat.IS_NextFocus = True
        Me.txt_FN_Bank_Melat.IS_No_Clear = True
        Me.txt_FN_Bank_Melat.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_FN_Bank_Melat.IS_Validate = False
        Me.txt_FN_Bank_Melat.Location = New System.Drawing.Point(12, 427)
        Me.txt_FN_Bank_Melat.Multiline = True
        Me.txt_FN_Bank_Melat.Name = "txt_FN_Bank_Melat"
        Me.txt_FN_Bank_Melat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_FN_Bank_Melat.Size = New System.Drawing.Size(485, 21)
        Me.txt_FN_Bank_Melat.TabIndex = 15
        Me.txt_FN_Bank_Melat.Text = resources.GetString("txt_FN_Bank_Melat.Text")
        Me.txt_FN_Bank_Melat.Value = resources.GetString("txt_FN_Bank_Melat.Value")
        Me.txt_FN_Bank_Melat.Visible = False
        '
        'txt_FN_Bank_Meli
        '
        Me.txt_FN_Bank_Meli.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_FN_Bank_Meli.IS_NextFocus = True
        Me.txt_FN_Bank_Meli.IS_No_Clear = True
        Me.txt_FN_Bank_Meli.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_FN_Bank_Meli.IS_Validate = False
        Me.txt_FN_Bank_Meli.Location = New System.Drawing.Point(12, 481)
        Me.txt_FN_Bank_Meli.Multiline = True
        Me.txt_FN_Bank_Meli.Name = "txt_FN_Bank_Meli"
        Me.txt_FN_Bank_Meli.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_FN_Bank_Meli.Size = New System.Drawing.Size(485, 21)
        Me.txt_FN_Bank_Meli.TabIndex = 16
        Me.txt_FN_Bank_Meli.Text = resources.GetString("txt_FN_Bank_Meli.Text")
        Me.txt_FN_Bank_Meli.Value = resources.GetString("txt_FN_Bank_Meli.Value")
        Me.txt_FN_Bank_Meli.Visible = False
        '
        'txt_FN_Bank_Saderat
        '
        Me.txt_FN_Bank_Saderat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_FN_Bank_Saderat.IS_NextFocus = True
        Me.txt_FN_Bank_Saderat.IS_No_Clear = True
        Me.txt_FN_Bank_Saderat.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_FN_Bank_Saderat.IS_Validate = False
        Me.txt_FN_Bank_Saderat.Location = New System.Drawing.Point(12, 454)
        Me.txt_FN_Bank_Saderat.Multiline = True
        Me.txt_FN_Bank_Saderat.Name = "txt_FN_Bank_Saderat"
        Me.txt_FN_Bank_Saderat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_FN_Bank_Saderat.Size = New System.Drawing.Size(485, 21)
        Me.txt_FN_Bank_Saderat.TabIndex = 17
        Me.txt_FN_Bank_Saderat.Text = resources.GetString("txt_FN_Bank_Saderat.Text")
        Me.txt_FN_Bank_Saderat.Value = resources.GetString("txt_FN_Bank_Saderat.Value")
        Me.txt_FN_Bank_Saderat.Visible = False
        '
        'txt_V_Dashboard_Khayer
        '
        Me.txt_V_Dashboard_Khayer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_V_Dashboard_Khayer.IS_NextFocus = True
        Me.txt_V_Dashboard_Khayer.IS_No_Clear = True
        Me.txt_V_Dashboard_Khayer.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_V_Dashboard_Khayer.IS_Validate = False
        Me.txt_V_Dashboard_Khayer.Location = New System.Drawing.Point(12, 508)
        Me.txt_V_Dashboard_Khayer.Multiline = True
        Me.txt_V_Dashboard_Khayer.Name = "txt_V_Dashboard_Khayer"
        Me.txt_V_Dashboard_Khayer.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_V_Dashboard_Khayer.Size = New System.Drawing.Size(485, 21)
        Me.txt_V_Dashboard_Khayer.TabIndex = 18
        Me.txt_V_Dashboard_Khayer.Text = resources.GetString("txt_V_Dashboard_Khayer.Text")
        Me.txt_V_Dashboard_Khayer.Value = resources.GetString("txt_V_Dashboard_Khayer.Value")
        Me.txt_V_Dashboard_Khayer.Visible = False
        '
        'txt_Get_Stars
        '
        Me.txt_Get_Stars.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_Stars.IS_NextFocus = True
        Me.txt_Get_Stars.IS_No_Clear = True
        Me.txt_Get_Stars.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_Stars.IS_Validate = False
        Me.txt_Get_Stars.Location = New System.Drawing.Point(12, 535)
        Me.txt_Get_Stars.Multiline = True
        Me.txt_Get_Stars.Name = "txt_Get_Stars"
        Me.txt_Get_Stars.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_Stars.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_Stars.TabIndex = 19
        Me.txt_Get_Stars.Text = resources.GetString("txt_Get_Stars.Text")
        Me.txt_Get_Stars.Value = resources.GetString("txt_Get_Stars.Value")
        Me.txt_Get_Stars.Visible = False
        '
        'txt_Get_Stars_S
        '
        Me.txt_Get_Stars_S.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_Stars_S.IS_NextFocus = True
        Me.txt_Get_Stars_S.IS_No_Clear = True
        Me.txt_Get_Stars_S.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_Stars_S.IS_Validate = False
        Me.txt_Get_Stars_S.Location = New System.Drawing.Point(12, 562)
        Me.txt_Get_Stars_S.Multiline = True
        Me.txt_Get_Stars_S.Name = "txt_Get_Stars_S"
        Me.txt_Get_Stars_S.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_Stars_S.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_Stars_S.TabIndex = 20
        Me.txt_Get_Stars_S.Text = resources.GetString("txt_Get_Stars_S.Text")
        Me.txt_Get_Stars_S.Value = resources.GetString("txt_Get_Stars_S.Value")
        Me.txt_Get_Stars_S.Visible = False
        '
        'txt_Get_List_Full
        '
        Me.txt_Get_List_Full.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_List_Full.IS_NextFocus = True
        Me.txt_Get_List_Full.IS_No_Clear = True
        Me.txt_Get_List_Full.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_List_Full.IS_Validate = False
        Me.txt_Get_List_Full.Location = New System.Drawing.Point(12, 589)
        Me.txt_Get_List_Full.Multiline = True
        Me.txt_Get_List_Full.Name = "txt_Get_List_Full"
        Me.txt_Get_List_Full.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_List_Full.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_List_Full.TabIndex = 21
        Me.txt_Get_List_Full.Text = resources.GetString("txt_Get_List_Full.Text")
        Me.txt_Get_List_Full.Value = resources.GetString("txt_Get_List_Full.Value")
        Me.txt_Get_List_Full.Visible = False
        '
        'txt_DateNext_KM
        '
        Me.txt_DateNext_KM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_DateNext_KM.IS_NextFocus = True
        Me.txt_DateNext_KM.IS_No_Clear = True
        Me.txt_DateNext_KM.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_DateNext_KM.IS_Validate = False
        Me.txt_DateNext_KM.Location = New System.Drawing.Point(503, 27)
        Me.txt_DateNext_KM.Multiline = True
        Me.txt_DateNext_KM.Name = "txt_DateNext_KM"
        Me.txt_DateNext_KM.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_DateNext_KM.Size = New System.Drawing.Size(485, 21)
        Me.txt_DateNext_KM.TabIndex = 22
        Me.txt_DateNext_KM.Text = resources.GetString("txt_DateNext_KM.Text")
        Me.txt_DateNext_KM.Value = resources.GetString("txt_DateNext_KM.Value")
        Me.txt_DateNext_KM.Visible = False
        '
        'Txt_PR_Clender
        '
        Me.Txt_PR_Clender.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_PR_Clender.IS_NextFocus = True
        Me.Txt_PR_Clender.IS_No_Clear = True
        Me.Txt_PR_Clender.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.Txt_PR_Clender.IS_Validate = False
        Me.Txt_PR_Clender.Location = New System.Drawing.Point(503, 54)
        Me.Txt_PR_Clender.Multiline = True
        Me.Txt_PR_Clender.Name = "Txt_PR_Clender"
        Me.Txt_PR_Clender.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_PR_Clender.Size = New System.Drawing.Size(485, 21)
        Me.Txt_PR_Clender.TabIndex = 23
        Me.Txt_PR_Clender.Text = resources.GetString("Txt_PR_Clender.Text")
        Me.Txt_PR_Clender.Value = resources.GetString("Txt_PR_Clender.Value")
        Me.Txt_PR_Clender.Visible = False
        '
        'Txt_PR_Tavalod_Date
        '
        Me.Txt_PR_Tavalod_Date.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_PR_Tavalod_Date.IS_NextFocus = True
        Me.Txt_PR_Tavalod_Date.IS_No_Clear = True
        Me.Txt_PR_Tavalod_Date.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.Txt_PR_Tavalod_Date.IS_Validate = False
        Me.Txt_PR_Tavalod_Date.Location = New System.Drawing.Point(503, 81)
        Me.Txt_PR_Tavalod_Date.Multiline = True
        Me.Txt_PR_Tavalod_Date.Name = "Txt_PR_Tavalod_Date"
        Me.Txt_PR_Tavalod_Date.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_PR_Tavalod_Date.Size = New System.Drawing.Size(485, 21)
        Me.Txt_PR_Tavalod_Date.TabIndex = 24
        Me.Txt_PR_Tavalod_Date.Text = resources.GetString("Txt_PR_Tavalod_Date.Text")
        Me.Txt_PR_Tavalod_Date.Value = resources.GetString("Txt_PR_Tavalod_Date.Value")
        Me.Txt_PR_Tavalod_Date.Visible = False
        '
        'SP_ReCode_Madad
        '
        Me.SP_ReCode_Madad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SP_ReCode_Madad.IS_NextFocus = True
        Me.SP_ReCode_Madad.IS_No_Clear = True
        Me.SP_ReCode_Madad.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.SP_ReCode_Madad.IS_Validate = False
        Me.SP_ReCode_Madad.Location = New System.Drawing.Point(503, 108)
        Me.SP_ReCode_Madad.Multiline = True
        Me.SP_ReCode_Madad.Name = "SP_ReCode_Madad"
        Me.SP_ReCode_Madad.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.SP_ReCode_Madad.Size = New System.Drawing.Size(485, 21)
        Me.SP_ReCode_Madad.TabIndex = 25
        Me.SP_ReCode_Madad.Text = resources.GetString("SP_ReCode_Madad.Text")
        Me.SP_ReCode_Madad.Value = resources.GetString("SP_ReCode_Madad.Value")
        Me.SP_ReCode_Madad.Visible = False
        '
        'txt_Get_ACC_Code
        '
        Me.txt_Get_ACC_Code.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_ACC_Code.IS_NextFocus = True
        Me.txt_Get_ACC_Code.IS_No_Clear = True
        Me.txt_Get_ACC_Code.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_ACC_Code.IS_Validate = False
        Me.txt_Get_ACC_Code.Location = New System.Drawing.Point(503, 243)
        Me.txt_Get_ACC_Code.Multiline = True
        Me.txt_Get_ACC_Code.Name = "txt_Get_ACC_Code"
        Me.txt_Get_ACC_Code.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_ACC_Code.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_ACC_Code.TabIndex = 26
        Me.txt_Get_ACC_Code.Text = resources.GetString("txt_Get_ACC_Code.Text")
        Me.txt_Get_ACC_Code.Value = resources.GetString("txt_Get_ACC_Code.Value")
        Me.txt_Get_ACC_Code.Visible = False
        '
        'txt_V_S_Maly
        '
        Me.txt_V_S_Maly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_V_S_Maly.IS_NextFocus = True
        Me.txt_V_S_Maly.IS_No_Clear = True
        Me.txt_V_S_Maly.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_V_S_Maly.IS_Validate = False
        Me.txt_V_S_Maly.Location = New System.Drawing.Point(503, 270)
        Me.txt_V_S_Maly.Multiline = True
        Me.txt_V_S_Maly.Name = "txt_V_S_Maly"
        Me.txt_V_S_Maly.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_V_S_Maly.Size = New System.Drawing.Size(485, 21)
        Me.txt_V_S_Maly.TabIndex = 27
        Me.txt_V_S_Maly.Text = resources.GetString("txt_V_S_Maly.Text")
        Me.txt_V_S_Maly.Value = resources.GetString("txt_V_S_Maly.Value")
        Me.txt_V_S_Maly.Visible = False
        '
        'txt_PR_Merg_Sync
        '
        Me.txt_PR_Merg_Sync.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_PR_Merg_Sync.IS_NextFocus = True
        Me.txt_PR_Merg_Sync.IS_No_Clear = True
        Me.txt_PR_Merg_Sync.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_PR_Merg_Sync.IS_Validate = False
        Me.txt_PR_Merg_Sync.Location = New System.Drawing.Point(503, 189)
        Me.txt_PR_Merg_Sync.Multiline = True
        Me.txt_PR_Merg_Sync.Name = "txt_PR_Merg_Sync"
        Me.txt_PR_Merg_Sync.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_PR_Merg_Sync.Size = New System.Drawing.Size(485, 21)
        Me.txt_PR_Merg_Sync.TabIndex = 28
        Me.txt_PR_Merg_Sync.Text = resources.GetString("txt_PR_Merg_Sync.Text")
        Me.txt_PR_Merg_Sync.Value = resources.GetString("txt_PR_Merg_Sync.Value")
        Me.txt_PR_Merg_Sync.Visible = False
        '
        'txt_SP_Maly_Check
        '
        Me.txt_SP_Maly_Check.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_SP_Maly_Check.IS_NextFocus = True
        Me.txt_SP_Maly_Check.IS_No_Clear = True
        Me.txt_SP_Maly_Check.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_SP_Maly_Check.IS_Validate = False
        Me.txt_SP_Maly_Check.Location = New System.Drawing.Point(503, 216)
        Me.txt_SP_Maly_Check.Multiline = True
        Me.txt_SP_Maly_Check.Name = "txt_SP_Maly_Check"
        Me.txt_SP_Maly_Check.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_SP_Maly_Check.Size = New System.Drawing.Size(485, 21)
        Me.txt_SP_Maly_Check.TabIndex = 29
        Me.txt_SP_Maly_Check.Text = resources.GetString("txt_SP_Maly_Check.Text")
        Me.txt_SP_Maly_Check.Value = resources.GetString("txt_SP_Maly_Check.Value")
        Me.txt_SP_Maly_Check.Visible = False
        '
        'txt_V_S_Faktor
        '
        Me.txt_V_S_Faktor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_V_S_Faktor.IS_NextFocus = True
        Me.txt_V_S_Faktor.IS_No_Clear = True
        Me.txt_V_S_Faktor.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_V_S_Faktor.IS_Validate = False
        Me.txt_V_S_Faktor.Location = New System.Drawing.Point(503, 297)
        Me.txt_V_S_Faktor.Multiline = True
        Me.txt_V_S_Faktor.Name = "txt_V_S_Faktor"
        Me.txt_V_S_Faktor.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_V_S_Faktor.Size = New System.Drawing.Size(485, 21)
        Me.txt_V_S_Faktor.TabIndex = 30
        Me.txt_V_S_Faktor.Text = resources.GetString("txt_V_S_Faktor.Text")
        Me.txt_V_S_Faktor.Value = resources.GetString("txt_V_S_Faktor.Value")
        Me.txt_V_S_Faktor.Visible = False
        '
        'txt_Get_Noe_Komak
        '
        Me.txt_Get_Noe_Komak.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_Noe_Komak.IS_NextFocus = True
        Me.txt_Get_Noe_Komak.IS_No_Clear = True
        Me.txt_Get_Noe_Komak.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_Noe_Komak.IS_Validate = False
        Me.txt_Get_Noe_Komak.Location = New System.Drawing.Point(503, 135)
        Me.txt_Get_Noe_Komak.Multiline = True
        Me.txt_Get_Noe_Komak.Name = "txt_Get_Noe_Komak"
        Me.txt_Get_Noe_Komak.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_Noe_Komak.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_Noe_Komak.TabIndex = 31
        Me.txt_Get_Noe_Komak.Text = resources.GetString("txt_Get_Noe_Komak.Text")
        Me.txt_Get_Noe_Komak.Value = resources.GetString("txt_Get_Noe_Komak.Value")
        Me.txt_Get_Noe_Komak.Visible = False
        '
        'txt_SP_Maly_Check_END
        '
        Me.txt_SP_Maly_Check_END.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_SP_Maly_Check_END.IS_NextFocus = True
        Me.txt_SP_Maly_Check_END.IS_No_Clear = True
        Me.txt_SP_Maly_Check_END.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_SP_Maly_Check_END.IS_Validate = False
        Me.txt_SP_Maly_Check_END.Location = New System.Drawing.Point(503, 324)
        Me.txt_SP_Maly_Check_END.Multiline = True
        Me.txt_SP_Maly_Check_END.Name = "txt_SP_Maly_Check_END"
        Me.txt_SP_Maly_Check_END.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_SP_Maly_Check_END.Size = New System.Drawing.Size(485, 21)
        Me.txt_SP_Maly_Check_END.TabIndex = 32
        Me.txt_SP_Maly_Check_END.Text = resources.GetString("txt_SP_Maly_Check_END.Text")
        Me.txt_SP_Maly_Check_END.Value = resources.GetString("txt_SP_Maly_Check_END.Value")
        Me.txt_SP_Maly_Check_END.Visible = False
        '
        'TXT_V_S_Mande
        '
        Me.TXT_V_S_Mande.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TXT_V_S_Mande.IS_NextFocus = True
        Me.TXT_V_S_Mande.IS_No_Clear = True
        Me.TXT_V_S_Mande.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.TXT_V_S_Mande.IS_Validate = False
        Me.TXT_V_S_Mande.Location = New System.Drawing.Point(503, 351)
        Me.TXT_V_S_Mande.Multiline = True
        Me.TXT_V_S_Mande.Name = "TXT_V_S_Mande"
        Me.TXT_V_S_Mande.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TXT_V_S_Mande.Size = New System.Drawing.Size(485, 21)
        Me.TXT_V_S_Mande.TabIndex = 33
        Me.TXT_V_S_Mande.Text = resources.GetString("TXT_V_S_Mande.Text")
        Me.TXT_V_S_Mande.Value = resources.GetString("TXT_V_S_Mande.Value")
        Me.TXT_V_S_Mande.Visible = False
        '
        'txt_Get_AH_Harf
        '
        Me.txt_Get_AH_Harf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Get_AH_Harf.IS_NextFocus = True
        Me.txt_Get_AH_Harf.IS_No_Clear = True
        Me.txt_Get_AH_Harf.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txt_Get_AH_Harf.IS_Validate = False
        Me.txt_Get_AH_Harf.Location = New System.Drawing.Point(503, 162)
        Me.txt_Get_AH_Harf.Multiline = True
        Me.txt_Get_AH_Harf.Name = "txt_Get_AH_Harf"
        Me.txt_Get_AH_Harf.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_AH_Harf.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_AH_Harf.TabIndex = 34
        Me.txt_Get_AH_Harf.Text = resources.GetString("txt_Get_AH_Harf.Text")
        Me.txt_Get_AH_Harf.Value = resources.GetString("txt_Get_AH_Harf.Value")
        Me.txt_Get_AH_Harf.Visible = False
        '
        'Frm_ST_Load
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(991, 616)
        Me.Controls.Add(Me.txt_Get_AH_Harf)
        Me.Controls.Add(Me.TXT_V_S_Mande)
        Me.Controls.Add(Me.txt_SP_Maly_Check_END)
        Me.Controls.Add(Me.txt_Get_Noe_Komak)
        Me.Controls.Add(Me.txt_V_S_Faktor)
        Me.Controls.Add(Me.txt_SP_Maly_Check)
        Me.Controls.Add(Me.txt_PR_Merg_Sync)
        Me.Controls.Add(Me.txt_V_S_Maly)
        Me.Controls.Add(Me.txt_Get_ACC_Code)
        Me.Controls.Add(Me.SP_ReCode_Madad)
        Me.Controls.Add(Me.Txt_PR_Tavalod_Date)
        Me.Controls.Add(Me.Txt_PR_Clender)
        Me.Controls.Add(Me.txt_DateNext_KM)
        Me.Controls.Add(Me.txt_Get_List_Full)
        Me.Controls.Add(Me.txt_Get_Stars_S)
        Me.Controls.Add(Me.txt_Get_Stars)
        Me.Controls.Add(Me.txt_V_Dashboard_Khayer)
        Me.Controls.Add(Me.txt_FN_Bank_Saderat)
        Me.Controls.Add(Me.txt_FN_Bank_Meli)
        Me.Controls.Add(Me.txt_FN_Bank_Melat)
        Me.Controls.Add(Me.txt_PR_Web_Send)
        Me.Controls.Add(Me.txt_parseJSON)
        Me.Controls.Add(Me.txt_A_MinRate_Forosh)
        Me.Controls.Add(Me.txt_Get_Next_Modat)
        Me.Controls.Add(Me.Fix_ADD)
        Me.Controls.Add(Me.txt_Get_ADD)
        Me.Controls.Add(Me.txt_A_Mojody)
        Me.Controls.Add(Me.txt_PR_SMA_Other)
        Me.Controls.Add(Me.txt_PR_HG_Avamel)
        Me.Controls.Add(Me.txt_PR_Faktor)
        Me.Controls.Add(Me.txt_Pr_Sanad)
        Me.Controls.Add(Me.txt_H_Code_Hesab)
        Me.Controls.Add(Me.txt_H_Name_Hesab)
        Me.Controls.Add(Me.txt_DateNext_S)
        Me.Controls.Add(Me.txt_set_column_descript)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_ST_Load"
        Me.Text = "frmLoad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_set_column_descript As ESH.Tools.Textbox
    Friend WithEvents txt_DateNext_S As ESH.Tools.Textbox
    Friend WithEvents txt_H_Name_Hesab As ESH.Tools.Textbox
    Friend WithEvents txt_H_Code_Hesab As ESH.Tools.Textbox
    Friend WithEvents txt_Pr_Sanad As ESH.Tools.Textbox
    Friend WithEvents txt_PR_Faktor As ESH.Tools.Textbox
    Friend WithEvents txt_PR_HG_Avamel As ESH.Tools.Textbox
    Friend WithEvents txt_PR_SMA_Other As ESH.Tools.Textbox
    Friend WithEvents txt_A_Mojody As ESH.Tools.Textbox
    Friend WithEvents txt_Get_ADD As ESH.Tools.Textbox
    Friend WithEvents Fix_ADD As ESH.Tools.Textbox
    Friend WithEvents txt_Get_Next_Modat As ESH.Tools.Textbox
    Friend WithEvents txt_A_MinRate_Forosh As ESH.Tools.Textbox
    Friend WithEvents txt_parseJSON As ESH.Tools.Textbox
    Friend WithEvents txt_PR_Web_Send As ESH.Tools.Textbox
    Friend WithEvents txt_FN_Bank_Melat As ESH.Tools.Textbox
    Friend WithEvents txt_FN_Bank_Meli As ESH.Tools.Textbox
    Friend WithEvents txt_FN_Bank_Saderat As ESH.Tools.Textbox
    Friend WithEvents txt_V_Dashboard_Khayer As ESH.Tools.Textbox
    Friend WithEvents txt_Get_Stars As ESH.Tools.Textbox
    Friend WithEvents txt_Get_Stars_S As ESH.Tools.Textbox
    Friend WithEvents txt_Get_List_Full As ESH.Tools.Textbox
    Friend WithEvents txt_DateNext_KM As ESH.Tools.Textbox
    Friend WithEvents Txt_PR_Clender As ESH.Tools.Textbox
    Friend WithEvents Txt_PR_Tavalod_Date As ESH.Tools.Textbox
    Friend WithEvents SP_ReCode_Madad As ESH.Tools.Textbox
    Friend WithEvents txt_Get_ACC_Code As ESH.Tools.Textbox
    Friend WithEvents txt_V_S_Maly As ESH.Tools.Textbox
    Friend WithEvents txt_PR_Merg_Sync As ESH.Tools.Textbox
    Friend WithEvents txt_SP_Maly_Check As ESH.Tools.Textbox
    Friend WithEvents txt_V_S_Faktor As ESH.Tools.Textbox
    Friend WithEvents txt_Get_Noe_Komak As ESH.Tools.Textbox
    Friend WithEvents txt_SP_Maly_Check_END As ESH.Tools.Textbox
    Friend WithEvents TXT_V_S_Mande As ESH.Tools.Textbox
    Friend WithEvents txt_Get_AH_Harf As ESH.Tools.Textbox
End Class
