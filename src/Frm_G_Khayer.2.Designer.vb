Partial Class Frm_G_Khayer
    Inherits ESH.Tools.Form

    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Khayerin As ESH.Tools.Checkbox
    Friend WithEvents CHB_Onvan As ESH.Tools.Checkbox

    Friend WithEvents CHB_Masir As ESH.Tools.Checkbox
    Friend WithEvents CHB_Groh As ESH.Tools.Checkbox
    Friend WithEvents CHB_Shobe As ESH.Tools.Checkbox
    Friend WithEvents CmdReport_Komak As System.Windows.Forms.Button

    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents CmdReport_Ghabz As System.Windows.Forms.Button

    Friend WithEvents txtRadif1 As ESH.Tools.Textbox
    Friend WithEvents txtRadif2 As ESH.Tools.Textbox
    Friend WithEvents Z_Date_Az_D1 As Z_Date
    Friend WithEvents Z_Date_Az_D2 As Z_Date
    Friend WithEvents Z_Date_Ta_D1 As Z_Date
    Friend WithEvents Z_Date_Ta_D2 As Z_Date
    Friend WithEvents Z_Khayerin As Z_SH
    Friend WithEvents lblaz_D3 As System.Windows.Forms.Label
    Friend WithEvents CHB_D3 As ESH.Tools.Checkbox
    Friend WithEvents CHB_D2 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D2 As System.Windows.Forms.Label
    Friend WithEvents CHB_D1 As ESH.Tools.Checkbox
    Friend WithEvents lblaz_D1 As System.Windows.Forms.Label
    Friend WithEvents lblta_D3 As System.Windows.Forms.Label
    Friend WithEvents lblta_D2 As System.Windows.Forms.Label
    Friend WithEvents lblta_D1 As System.Windows.Forms.Label
    Friend WithEvents CMB_BGN As ESH.Tools.ComboBox
    Friend WithEvents CHB_C_BGN As ESH.Tools.Checkbox
    Friend WithEvents CmdReport_Naghd As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CHB_ADD As ESH.Tools.Checkbox
    Friend WithEvents CHB_Jop As ESH.Tools.Checkbox
    Friend WithEvents CHB_Tahsilat As ESH.Tools.Checkbox
    Friend WithEvents CHB_Moaref As ESH.Tools.Checkbox
    Friend WithEvents Z_Date_Az_D3 As Z_Date
    Friend WithEvents Z_Date_Ta_D3 As Z_Date
    Friend WithEvents lblTa_Radif As System.Windows.Forms.Label
    Friend WithEvents lblaz_Radif As System.Windows.Forms.Label
    Friend WithEvents CHB_Radif As ESH.Tools.Checkbox
    Friend WithEvents Z_List_Onvan As Z_Select_Report
    Friend WithEvents Z_Price_1 As ESH.Tools.Z_Price
    Friend WithEvents CMB_Modat_K As Z_Modat
    Friend WithEvents Z_List_Masir As Z_Select_Report
    Friend WithEvents Z_List_Jop As Z_Select_Report
    Friend WithEvents Z_List_Tahsilat As Z_Select_Report
    Friend WithEvents Z_List_Moaref As Z_Select_Report
    Friend WithEvents Z_Hesab_K1 As Z_SH
    Friend WithEvents Z_Shobe As Z_SH
    Friend WithEvents CHB_C_Shive As ESH.Tools.Checkbox
    Friend WithEvents Z_Date_Az_D4 As Z_Date
    Friend WithEvents Z_Date_Ta_D4 As Z_Date
    Friend WithEvents lblta_D4 As System.Windows.Forms.Label
    Friend WithEvents lblaz_D4 As System.Windows.Forms.Label
    Friend WithEvents CHB_D4 As ESH.Tools.Checkbox
    Friend WithEvents Z_Price_2 As ESH.Tools.Z_Price
End Class
