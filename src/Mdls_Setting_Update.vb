''' <summary>
''' The program's own database update, run by Frm_Splash at stage 3. The views V_K_Komak,
''' V_K_Bedehi, V_K_Mande, V_K_ACC, V_Tel and V_Map and the function Get_Noe_Komak carry the
''' program's kinds (Enum_Noe_Komak, Noe_Komak, Noe_Layer_CRM) in their text, so every start writes
''' them again with ALTER from the scripts that MDL_Khayerin and Mdls_Amval build.
''' </summary>
Module Mdls_Setting_Update

    Public Function Mdl_Setting_Update_Master() As Boolean
        ' Get_Noe_Komak comes first because the views call it.
        Dim Scripts() As String = {K_Noe_Komak(), K_ALL_Union(), K_ALL_Union_Bedehi(), K_ALL_Union_Mande(), K_ALL_Union_ACC(), K_CRM_Tel(), K_MAP_Union()}
        Dim All_Done As Boolean = True
        For Each Script As String In Scripts
            ' A script the server refuses leaves that object as the database script made it, and the
            ' start goes on without a message.
            If Not E_Data.ExecuteNonquery(Frm_ST_Load, Script, CommandType.Text, Nothing, False) Then All_Done = False
        Next
        Return All_Done
    End Function

End Module
