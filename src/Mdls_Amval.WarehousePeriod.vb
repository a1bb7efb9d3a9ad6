Partial Module Mdls_Amval

    ''' <summary>The current period of the warehouse and the accounts (Setting.Code_Dore).</summary>
    Public Code_Dore_Asl As Long
    ''' <summary>Setting.IS_Naghd_GS: the monthly pension is registered to the head of the family only.</summary>
    Public IS_Naghd_GS As Boolean
    ''' <summary>The key of the web service's code and password kept in Setting (UIS2, UIS3).</summary>
    Public Web_Madad_Enc As String = "<WEB_MADAD_ENCRYPTION_KEY>"
    ''' <summary>The milliseconds of the main window's fading out when the program closes.</summary>
    Public ShowWindowHideTime As Integer = 300
    ''' <summary>The database prefix of a closed period being viewed; empty for the current one, whose lists may be edited.</summary>
    Public Dore As String = ""

    ''' <summary>
    ''' Run after the settings are read: the current period must be one of A_T_Dore; when the setting
    ''' names none of them, the last active period is the current one.
    ''' </summary>
    Public Sub MDL_A_FSetting()
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Nothing, DT, "SELECT Code_Dore FROM A_T_Dore WHERE ISNULL(BGN, 1) = 1 ORDER BY Code_Dore DESC", False) OrElse DT.Rows.Count = 0 Then Exit Sub
        For Each Row As DataRow In DT.Rows
            If CLng(Row(0)) = Code_Dore_Asl Then Exit Sub
        Next
        Code_Dore_Asl = CLng(DT.Rows(0)(0))
    End Sub

    ''' <summary>
    ''' The database that keeps a period's warehouse (A_T_Dore.Data_Dore; -1 is the current period), as
    ''' the prefix of a name ("[ESH_Maly_94]."); "" for the program's own database.
    ''' </summary>
    Public Function A_Data_Base(ByVal Code_Dore As Long) As String
        If Code_Dore = -1 Then Code_Dore = Code_Dore_Asl
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Code_Dore", SqlDbType.Int, Code_Dore)
        If Not E_Data.Open_Data(Nothing, DT, "SELECT Data_Dore FROM A_T_Dore WHERE Code_Dore = @Code_Dore", P.Params, True) OrElse DT.Rows.Count = 0 Then Return ""
        Dim Data As String = Convert.ToString(E_Public.Null_Load(DT.Rows(0)(0))).Trim
        If Data = "" OrElse String.Equals(Data, E_Data.db_Name, StringComparison.OrdinalIgnoreCase) Then Return ""
        Return "[" & Data.Replace("]", "]]") & "]."
    End Function

    ''' <summary>The rest of a join, after "Inner", from the goods rows named Name_Alias (Code_K, Code_Dore) to their items (V_T_Kala as K).</summary>
    Public Function MDL_A_Kala(ByVal Name_Alias As String) As String
        Return " Join dbo.V_T_Kala K On K.Code_K = " & Name_Alias & ".Code_K AND K.Code_Dore = " & Name_Alias & ".Code_Dore "
    End Function

    ''' <summary>
    ''' The goods list of a period (Frm_A_Kala; -1 the current period) for a kind of slip; with IS_Select
    ''' the item picked is returned (0 when none).
    ''' </summary>
    Public Function MDL_A_Kala_Select(ByVal MeForm As Form, ByVal Code_Dore As Long, ByVal NoeFaktor As Z_Kala_Sel.Noe_Faktor, ByVal IS_Select As Boolean,
                                      ByVal Code_Anbar As Long, ByVal Date_F As String, Optional ByVal Code_F As Long = 0) As Long
        Code_Select = 0
        If MDL_Form_Load(MeForm, New Frm_A_Kala(Code_Dore, NoeFaktor, IS_Select, Code_Anbar, Code_F, Date_F), True, True) <> DialogResult.Yes Then Return 0
        Return Code_Select
    End Function

End Module
