' Keeps the branch filters on this form's lookups in step with the branch lookup and the
' balance-type combo. A branch change writes one SQL fragment per kind of record and copies it to
' that kind's "_Bes" partner lookup, or clears every filter when no usable branch is chosen. The
' combo points Z_SH_Mande at a record kind and copies that kind's current filter. The branch
' handler then re-copies the filter for the chosen index, so the two handlers agree whichever
' fires first.
Partial Public Class Frm_G_Pardakht
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Each balance type borrows the current branch filter of its matching lookup. The filter is
    ''' taken at selection time and is refreshed by Z_Shobe_Z_Change when the branch changes.
    ''' </summary>
    Private Sub CMB_Mande_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CMB_Mande.SelectedIndexChanged
        Z_SH_Mande.Clear()
        Select Case CMB_Mande.SelectedIndex
            Case 0
                Z_SH_Mande.Noe_Form = Z_SH.Noe_SMA.S_Hesab
                ' Indexes 0 and 5 never get a branch filter, and the branch handler skips them
                ' too.
                Z_SH_Mande.SQL = Nothing
            Case 1
                Z_SH_Mande.Noe_Form = Z_SH.Noe_SMA.AN_Contact
                Z_SH_Mande.SQL = Z_Contact.SQL
            Case 2
                Z_SH_Mande.Noe_Form = Z_SH.Noe_SMA.S_Sandogh
                Z_SH_Mande.SQL = Z_Sandogh1.SQL
            Case 3
                Z_SH_Mande.Noe_Form = Z_SH.Noe_SMA.S_Bank
                Z_SH_Mande.SQL = Z_Bank1.SQL
            Case 4
                Z_SH_Mande.Noe_Form = Z_SH.Noe_SMA.S_Tahsildar
                Z_SH_Mande.SQL = Z_Tahsildar.SQL
            Case 5
                Z_SH_Mande.Noe_Form = Z_SH.Noe_SMA.S_Shobe_List
                Z_SH_Mande.SQL = Nothing
            Case 6
                Z_SH_Mande.Noe_Form = Z_SH.Noe_SMA.S_Personel
                Z_SH_Mande.SQL = Z_Pesonel_Bed.SQL
        End Select
    End Sub

    Private Sub Z_Shobe_Z_Change(ByVal sender As Object) Handles Z_Shobe.Z_Change
        ' A disabled branch lookup or an ID of zero or less sends control to the Else branch,
        ' which removes every filter.
        If Z_Shobe.Enabled And Z_Shobe.Val_ID > 0 Then
            'SQL Shobe
            Z_Pardakht_CH.SQL = (" AND Code_Shobe = " & Z_Shobe.Val_ID)

            ' With Val_ID 12 this yields " AND Left(<Name_Code>,3) = 12 ", matching codes by their
            ' first three characters.
            Z_Contact.SQL = String.Format(" AND Left({0},3) = {1} ", Z_Contact.Name_Code, Z_Shobe.Val_ID)
            Z_Contact_Bes.SQL = Z_Contact.SQL

            Z_Bank1.SQL = String.Format(" AND Left({0},3) = {1} ", Z_Bank1.Name_Code, Z_Shobe.Val_ID)
            Z_Bank_Bes.SQL = Z_Bank1.SQL

            Z_Sandogh1.SQL = String.Format(" AND Left({0},3) = {1} ", Z_Sandogh1.Name_Code, Z_Shobe.Val_ID)
            Z_Sandogh_Bes.SQL = Z_Sandogh1.SQL

            Z_Tahsildar.SQL = String.Format(" AND Left({0},3) = {1} ", Z_Tahsildar.Name_Code, Z_Shobe.Val_ID)
            Z_Tahsildar_Bes.SQL = Z_Tahsildar.SQL

            Z_Pesonel_Bed.SQL = String.Format(" AND Left({0},3) = {1} ", Z_Pesonel_Bed.Name_Code, Z_Shobe.Val_ID)
            Z_Pesonel_Bes.SQL = Z_Pesonel_Bed.SQL

            ' Uses the same index mapping as the combo handler, so an already chosen balance type
            ' picks up the new branch.
            Select Case CMB_Mande.SelectedIndex
                Case 1 : Z_SH_Mande.SQL = Z_Contact.SQL
                Case 2 : Z_SH_Mande.SQL = Z_Sandogh1.SQL
                Case 3 : Z_SH_Mande.SQL = Z_Bank1.SQL
                Case 4 : Z_SH_Mande.SQL = Z_Tahsildar.SQL
                Case 6 : Z_SH_Mande.SQL = Z_Pesonel_Bed.SQL
            End Select
        Else
            Z_Pardakht_CH.SQL = Nothing

            Z_Contact.SQL = Nothing
            Z_Contact_Bes.SQL = Nothing

            Z_Bank1.SQL = Nothing
            Z_Bank_Bes.SQL = Nothing

            Z_Sandogh1.SQL = Nothing
            Z_Sandogh_Bes.SQL = Nothing

            Z_Tahsildar.SQL = Nothing
            Z_Tahsildar_Bes.SQL = Nothing

            Z_Pesonel_Bed.SQL = Nothing
            Z_Pesonel_Bes.SQL = Nothing

            ' Cleared whatever the combo index is, so no earlier branch filter stays on the
            ' balance lookup.
            Z_SH_Mande.SQL = Nothing
        End If

    End Sub
End Class
