''' <summary>
''' Reads the first row of the Setting table into the shared E_Back backup fields, decrypting the
''' stored password. Returns False if the query fails or finds no row.
''' </summary>
Module MdlsBackUP
    Public Function MDL_Back_UP_Setting() As Boolean
        Dim Sel_Setting As New DataTable
        If Not E_Data.Open_Data(Frm_ST_Load, Sel_Setting, "Select * from Setting ", True) Then Return False
        With Sel_Setting
            ' Returning here leaves every E_Back field at its earlier value.
            If .Rows.Count = 0 Then Return False
            E_Back.Back_UP_Dir = .Rows(0).Item("Back_Dir").ToString
            E_Back.Back_UP_Auto = .Rows(0).Item("Back_Auto")
            E_Back.Back_UP_Sub = .Rows(0).Item("Back_Sub")
            E_Back.Back_Client = .Rows(0).Item("Back_Client")
            E_Back.Back_UP_Enc = .Rows(0).Item("Back_Enc")
            ' Only the password column is decrypted, using the Encript_Back key; the other columns
            ' are copied as stored.
            E_Back.Back_UP_Pass = E_Public.Mdl_DecryptStr(.Rows(0).Item("Back_Pass").ToString, Encript_Back)
        End With
        Return True
    End Function

End Module
