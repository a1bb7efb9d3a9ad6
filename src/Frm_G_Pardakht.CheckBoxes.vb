Partial Public Class Frm_G_Pardakht
    Inherits ESH.Tools.Form

    ''' <summary>Each check box enables the fields of its filter, as CmdReport_Click reads them.</summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Bank.CheckedChanged, CHB_Bank_Bes.CheckedChanged, CHB_Code.CheckedChanged, CHB_Contact.CheckedChanged, CHB_Contact_Bes.CheckedChanged, CHB_Date.CheckedChanged, CHB_Date2.CheckedChanged, CHB_Error.CheckedChanged, CHB_Fish.CheckedChanged, CHB_Ghabz.CheckedChanged, CHB_Mande.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Pardakh_CH.CheckedChanged, CHB_Pesonel_Bed.CheckedChanged, CHB_Pesonel_Bes.CheckedChanged, CHB_Price.CheckedChanged, CHB_Price_Check.CheckedChanged, CHB_Sandogh.CheckedChanged, CHB_Sandogh_Bes.CheckedChanged, CHB_Sarfasl.CheckedChanged, CHB_Sarfasl_Bes.CheckedChanged, CHB_Shobe.CheckedChanged, CHB_Shobe_Bed.CheckedChanged, CHB_Shobe_Bes.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Tahsildar_Bes.CheckedChanged, CHB_Type_Bed.CheckedChanged, CHB_Type_bes.CheckedChanged
        Dim Fields() As Control
        ' Dispatches on the sender's name through late binding. Each handled box has its own case
        ' except CHB_Pesonel_Bes, the only one that reaches Case Else.
        Select Case sender.Name
            ' Range filters toggle both bound fields together with their two labels.
            Case CHB_Code.Name : Fields = {txtCode1, txtCode2, lblAz1, lblTa1}
            Case CHB_Price.Name : Fields = {Z_Price_1, Z_Price_2, lblAz_Price, lblTa_Price}
            Case CHB_Date.Name : Fields = {Z_Date1, Z_Date2, lblAz3, lblTa3}
            Case CHB_Ghabz.Name : Fields = {txt_Ghabz1, txt_Ghabz2, lblAz4, lblTa4}
            Case CHB_Date2.Name : Fields = {Z_Date3, Z_Date4, lblaz_D2, lblTa_D2}
            Case CHB_Fish.Name : Fields = {txtFish1, txtFish2, lblaz_Fish, lblTa_Fish}
            Case CHB_Price_Check.Name : Fields = {Z_Price_Check1, Z_Price_Check2, lblaz_Price_Check, lblTa_Price_Check}
            Case CHB_Matn.Name : Fields = {txt_Matn_BGN}
            Case CHB_Error.Name : Fields = {CMB_Error}
            Case CHB_Noe.Name : Fields = {COM_Noe}
            ' Z_Shobe_Z_Change reads Z_Shobe.Enabled. The branch lookups are narrowed only if the
            ' branch changes while this box is checked.
            Case CHB_Shobe.Name : Fields = {Z_Shobe}
            ' The balance filter needs both the type combo and the Z_SH_Mande lookup, which
            ' CMB_Mande_SelectedIndexChanged reconfigures for the chosen type.
            Case CHB_Mande.Name : Fields = {CMB_Mande, Z_SH_Mande}
            Case CHB_Type_Bed.Name : Fields = {CMB_Type_Bed}
            Case CHB_Sarfasl.Name : Fields = {Z_Sarfasl}
            Case CHB_Contact.Name : Fields = {Z_Contact}
            Case CHB_Pardakh_CH.Name : Fields = {Z_Pardakht_CH}
            Case CHB_Sandogh.Name : Fields = {Z_Sandogh1}
            Case CHB_Bank.Name : Fields = {Z_Bank1}
            Case CHB_Tahsildar.Name : Fields = {Z_Tahsildar}
            Case CHB_Shobe_Bed.Name : Fields = {Z_Shobe_Bed}
            Case CHB_Pesonel_Bed.Name : Fields = {Z_Pesonel_Bed}
            Case CHB_Type_bes.Name : Fields = {CMB_Type_Bes}
            Case CHB_Sarfasl_Bes.Name : Fields = {Z_Sarfasl_Bes}
            Case CHB_Contact_Bes.Name : Fields = {Z_Contact_Bes}
            Case CHB_Sandogh_Bes.Name : Fields = {Z_Sandogh_Bes}
            Case CHB_Bank_Bes.Name : Fields = {Z_Bank_Bes}
            Case CHB_Tahsildar_Bes.Name : Fields = {Z_Tahsildar_Bes}
            Case CHB_Shobe_Bes.Name : Fields = {Z_Shobe_Bes}
            Case Else : Fields = {Z_Pesonel_Bes}
        End Select
        For Each X As Control In Fields
            ' Enabled follows Checked both ways. CmdReport_Click tests only Checked, so disabling
            ' a field never removes its condition by itself.
            X.Enabled = sender.Checked
        Next
    End Sub

End Class
