''' <summary>The needy's ledgers: the aid (V_M_Komak) of a family or of one member, listed in Frm_Prv.</summary>
Module MDL_Madad

    ''' <summary>The aid of a family (its file Code_M).</summary>
    Public Sub Show_Karteks_M(ByVal Meform As Form, ByVal Code_M As Long)
        If Code_M = 0 Then Exit Sub
        M_Komak_View(Meform, " Where Code_MA in (Select Code_MA From M_Afrad Where Code_M = " & Code_M & ")", "کارتکس پرونده " & Code_M)
    End Sub

    ''' <summary>The aid of one member (Code_MA).</summary>
    Public Sub Show_Karteks_MA(ByVal Meform As Form, ByVal Code_MA As Long)
        If Code_MA = 0 Then Exit Sub
        M_Komak_View(Meform, " Where Code_MA = " & Code_MA, "کارتکس مددجو " & Code_MA)
    End Sub

    ''' <summary>The aid of a family, as the donors' K_List_Komak lists a donor's.</summary>
    Public Sub M_List_Komak(ByVal Meform As Form, ByVal Code_M As Long)
        If Code_M = 0 Then Exit Sub
        M_Komak_View(Meform, " Where Code_MA in (Select Code_MA From M_Afrad Where Code_M = " & Code_M & ")", "کمکهای مددجویان")
    End Sub

    ''' <summary>Lists the aid that Filter keeps in a view of its own, dropped when the list closes.</summary>
    Private Sub M_Komak_View(ByVal Meform As Form, ByVal Filter As String, ByVal Caption As String)
        ' A view takes no parameter; the codes are numbers.
        Dim Tbl_Name As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        If Not E_Data.ExecuteNonquery(Meform, " Create View " & Tbl_Name & " AS Select V_M_Komak.* From V_M_Komak" & Filter) Then Exit Sub
        MDL_Form_Load(Meform, New Frm_Prv(Tbl_Name, Frm_Prv.Enum_Noe_Prv.M_KomakKol, Caption, Nothing, Nothing), False, True)
        E_Data.ExecuteNonquery(Meform, " Del_Filde " & Tbl_Name)
    End Sub

End Module
