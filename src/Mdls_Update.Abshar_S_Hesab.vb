' Builds, without running it, one SQL batch that renames an S_Hesab account code and re-points the
' Code_HS and Code_HS_Bes references in eight tables, inserting the three codes as
' invariant-culture numeric literals.
Partial Module Mdls_Update
    Public Function Abshar_S_Hesab(Code_1, Code_2, Code_5) As String
        ' Dependents move off {2} onto {0} before the S_Hesab row is renamed from {2} to {1}, then
        ' everything on {0} moves to {1}, so references to either {2} or {0} end on {1}.
        Dim St As String = "
            Update S_Pardakht Set Code_HS = {0} Where Code_HS = {2}
            Update S_Pardakht Set Code_HS_Bes = {0} Where Code_HS_Bes = {2}
            Update M_Naghd Set Code_HS = {0} Where Code_HS= {2}
            Update K_Naghd Set Code_HS = {0} Where Code_HS= {2}
            Update M_Havale Set Code_HS = {0} Where Code_HS= {2}
            Update K_Havale Set Code_HS = {0} Where Code_HS= {2}
            Update M_Doctor Set Code_HS = {0} Where Code_HS= {2}
            Update M_Darman Set Code_HS = {0} Where Code_HS= {2}

            Update S_Hesab Set Code_HS = {1} Where Code_HS = {2}

            Update S_Pardakht Set Code_HS ={1} Where Code_HS = {0} 
            Update S_Pardakht Set Code_HS_Bes = {1} Where Code_HS_Bes = {0} 
            Update M_Naghd Set Code_HS = {1} Where Code_HS= {0} 
            Update K_Naghd Set Code_HS = {1} Where Code_HS= {0} 
            Update M_Havale Set Code_HS = {1} Where Code_HS= {0} 
            Update K_Havale Set Code_HS = {1} Where Code_HS= {0} 
            Update M_Doctor Set Code_HS = {1} Where Code_HS= {0} 
            Update M_Darman Set Code_HS = {1} Where Code_HS= {0} 
            "
        ' Placeholders {0}, {1} and {2} take Code_1, Code_2 and Code_5.
        Return String.Format(St, Code_Adadi(Code_1), Code_Adadi(Code_2), Code_Adadi(Code_5))

    End Function

    Private Function Code_Adadi(Code As Object) As String
        ' The Decimal round trip lets only numeric values reach the SQL and always uses "." as
        ' separator, so "007" becomes "7"; Nothing becomes "0"; non-numeric text throws.
        Return Convert.ToDecimal(Code, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
