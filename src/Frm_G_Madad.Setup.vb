' Sets up a search form whose filter controls are each switched on by a matching checkbox. The
' constructor fixes the base SQL filter fragments and loads the address tree before the form is
' shown. The Load handler then puts every date, month, year and combo control back to its first
' state. Ticking or clearing any listed checkbox enables or disables only its paired control.
Imports ESH.Tools


Partial Public Class Frm_G_Madad
    Inherits ESH.Tools.Form

    Public Sub New(Optional ByVal IS_Filter As Boolean = False)
        ' Both fragments begin with " AND " so they can be appended after an existing WHERE
        ' clause; this one keeps only M_Madad rows with BGN = 1 and adds the branch condition
        ' returned by Mdls_Amval.Filter_Shobe.
        SQL_Filter = " AND M_Madad.BGN = 1 " + Mdls_Amval.Filter_Shobe("M_Madad")
        SQL_Filter2 = " AND M_Afrad.BGN = 1 "
        InitializeComponent()
        ' In filter mode the form is used to pick records rather than report them, so the report,
        ' SMS and extra-tab options are hidden and CmdReport is relabelled.
        If IS_Filter = True Then
            CmdReport_A.Visible = False
            cmdSMS.Visible = False
            TabControl1.TabPages.Remove(TabPage_Other)
            CmdReport.Text = "انتخاب"
        End If
        ' The query returns a constant unchecked bit column first, then code, title and the GH
        ' code, and skips rows whose code is 0 or negative.
        Z_Select_Tree_ADD.Set_New("آدرسها", "Select Distinct cast(0 as bit) as '...', Code_ST_ADD as [کد],Name_ST_ADD as [عنوان],Code_ST_GH as GH from ST_ADD Where Code_ST_ADD > 0 ")
        Z_Costume1.Z_Costume_Load(True)
        Z_Costume2.Z_Costume_Load(True)
    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Z_Date_Ta_D1.Reset()
        Z_Date_Ta_D2.Reset()
        Z_Mah_2.Reset()
        Z_Sal_2.Reset()
        ' SelectedIndex = 0 needs each combo to hold at least one item by this point, otherwise
        ' setting it throws.
        Me.CMB_BGN.SelectedIndex = 0
        Me.ZC_Sarparast.SelectedIndex = 0
        Me.ZC_Hazine.SelectedIndex = 0

        Me.ZC_Jensiat.SelectedIndex = 0
        Me.ZC_Vajed.SelectedIndex = 0
        ' Loads the branch selector together with its checkbox, so branch filtering starts in the
        ' state Mdls_Amval gives it.
        Mdls_Amval.Shobe_Report_Load(Me.CHB_Shobe, Me.Z_Shobe)

    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Madad.CheckedChanged, CHB_Elat.CheckedChanged, CHB_Masir.CheckedChanged, CHB_Vaziat.CheckedChanged, CHB_Maskan.CheckedChanged, CHB_C_BGN.CheckedChanged, CHB_ADD.CheckedChanged, CHB_Khadamat.CheckedChanged, CHB_Poshesh.CheckedChanged, CHB_Sahm_M.CheckedChanged, CHB_Natije.CheckedChanged, CHB_Mohaghegh.CheckedChanged, CHB_Bank.CheckedChanged, CHB_Jop.CheckedChanged, CHB_V_Tahsil.CheckedChanged, CHB_Tahol.CheckedChanged, CHB_Tahsilat.CheckedChanged, CHB_Sahm.CheckedChanged, CHB_Nesbat.CheckedChanged, CHB_Meliat.CheckedChanged, CHB_Din.CheckedChanged, CHB_Salamat.CheckedChanged, CHB_Vaziat_A.CheckedChanged, CHB_Takmil.CheckedChanged, CHB_Bime.CheckedChanged, CHB_Jensiat.CheckedChanged, CHB_Hazine_T.CheckedChanged, CHB_Vajed.CheckedChanged, CHB_Sarparast.CheckedChanged, CHB_Name.CheckedChanged, CHB_Bank_M.CheckedChanged, CHB_Meli.CheckedChanged, CHB_Shobe.CheckedChanged
        ' Dispatches on the sender's Name string through late binding, so each checkbox name must
        ' be unique. A checkbox added to Handles but not listed here changes nothing.
        Select Case sender.name
            Case CHB_Madad.Name : Me.Z_Madad.Enabled = sender.Checked
            Case CHB_ADD.Name : Me.Z_Select_Tree_ADD.Enabled = sender.Checked
            Case CHB_Khadamat.Name : Me.Z_List_Khadamat.Enabled = sender.Checked
            Case CHB_Poshesh.Name : Me.Z_List_Poshesh.Enabled = sender.Checked
            Case CHB_Sahm_M.Name : Me.Z_List_Sahm_M.Enabled = sender.Checked
            Case CHB_Vaziat.Name : Me.Z_List_Vaziat.Enabled = sender.Checked
            Case CHB_Masir.Name : Me.Z_List_Masir.Enabled = sender.Checked
            Case CHB_Elat.Name : Me.Z_List_Elat.Enabled = sender.Checked
            Case CHB_Maskan.Name : Me.Z_List_Maskan.Enabled = sender.Checked
            Case CHB_Natije.Name : Me.Z_List_Natije.Enabled = sender.Checked
            Case CHB_Mohaghegh.Name : Me.Z_List_Mohaghegh.Enabled = sender.Checked
            Case CHB_Sahm.Name : Me.Z_List_Sahm.Enabled = sender.Checked
            Case CHB_Tahsilat.Name : Me.Z_List_Tahsilat.Enabled = sender.Checked
            Case CHB_Tahol.Name : Me.Z_List_Tahol.Enabled = sender.Checked
            Case CHB_V_Tahsil.Name : Me.Z_List_V_Tahsil.Enabled = sender.Checked
            Case CHB_Jop.Name : Me.Z_List_Jop.Enabled = sender.Checked
            Case CHB_Bank.Name : Me.Z_List_Bank.Enabled = sender.Checked
            Case CHB_Vaziat_A.Name : Me.Z_List_Vaziat_A.Enabled = sender.Checked
            Case CHB_Salamat.Name : Me.Z_List_Salamat.Enabled = sender.Checked
            Case CHB_Din.Name : Me.Z_List_Din.Enabled = sender.Checked
            Case CHB_Meliat.Name : Me.Z_List_Melait.Enabled = sender.Checked
            Case CHB_Nesbat.Name : Me.Z_List_Nesbat.Enabled = sender.Checked
            Case CHB_Takmil.Name : Me.Z_List_Takmil.Enabled = sender.Checked
            Case CHB_Bime.Name : Me.Z_List_Bime.Enabled = sender.Checked
            Case CHB_Bank_M.Name : Me.Z_List_Bank_M.Enabled = sender.Checked
            Case CHB_Shobe.Name : Me.Z_Shobe.Enabled = sender.Checked
            Case CHB_Name.Name : Me.txt_Name.Enabled = sender.Checked
            Case CHB_Meli.Name : Me.txt_Meli.Enabled = sender.Checked
            Case CHB_Sarparast.Name : Me.ZC_Sarparast.Enabled = sender.Checked
            Case CHB_Jensiat.Name : Me.ZC_Jensiat.Enabled = sender.Checked
            Case CHB_Vajed.Name : Me.ZC_Vajed.Enabled = sender.Checked
            Case CHB_Hazine_T.Name : Me.ZC_Hazine.Enabled = sender.Checked
            ' CHB_C_BGN controls CMB_BGN, the combo the Load handler resets to its first item.
            Case CHB_C_BGN.Name : Me.CMB_BGN.Enabled = sender.Checked
        End Select
    End Sub
End Class
