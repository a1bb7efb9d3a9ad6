' Saves a referral record to the R_Erja table from the values carried in an Erja_Obj_Str. The
' record's code selects the statement: a positive code updates that row and a zero code inserts a
' new one. Both statements share one parameter set that is run through E_Data.ExecuteNonquery. The
' caller gets back whether that execution succeeded.
Imports ESH.Data

Module Mdls_CRM


#Region "ERja"

    Public Function MDL_CRM_SAVE_Erja(ByVal Meform As Form, ByVal Code_IT As Long, ByVal Erja_Obj As Frm_R_Erja.Erja_Obj_Str) As Boolean
        Dim SQLText As String = Nothing

        '---   ذخيره كردن  ----
        If Erja_Obj.Code_SL_Mozo = 0 Then Return True

        Dim PRTN As Long

        ' The record code decides the statement: for example, 57 updates row 57, while 0 inserts a
        ' new row.
        PRTN = Erja_Obj.Code_Erja
        If PRTN > 0 Then
            SQLText = "UPDATE R_Erja " &
                          "SET Date_R_Erja = @Date_R_Erja " &
                          ",Code_SL_Mozo = @Code_SL_Mozo " &
                          ",Security_R_Erja = @Security_R_Erja " &
                          ",Fori_R_Erja = @Fori_R_Erja " &
                          ",Matn_R_Erja = @Matn_R_Erja " &
                          ",Code_User_Erja = @Code_User_Erja " &
                          ",Code_User = @Code_User " &
                          ",is_Read = @is_Read " &
                          ",BGN = @BGN " &
                          ",BGS = @BGS " &
                          ",Code_R_Tamas = @Code_R_Tamas " &
                          ",Code_Shobe = @Code_Shobe " &
                          ",Date_Update = Getdate() " &
                          ",Save_Setting = @Save_Setting " &
                          "WHERE Code_R_Erja = @STID "

        ElseIf PRTN = 0 Then
            ' The insert names the same columns as the update, so one parameter set serves both
            ' statements.
            SQLText = "INSERT INTO R_Erja("
            SQLText += "Date_R_Erja,Code_SL_Mozo,Security_R_Erja,Fori_R_Erja,Matn_R_Erja,Code_User_Erja,Code_User,is_Read,BGN,BGS,Code_R_Tamas,Code_Shobe,Date_Update,Save_Setting"
            SQLText += ") Values ("
            SQLText += "@Date_R_Erja,@Code_SL_Mozo,@Security_R_Erja,@Fori_R_Erja,@Matn_R_Erja,@Code_User_Erja,@Code_User,@is_Read,@BGN,@BGS,@Code_R_Tamas,@Code_Shobe,GetDate(),@Save_Setting"
            SQLText += ")"

        End If

        Dim MCMD As New Databank.ESH_ParametrCollection
        ' @STID is added even for an insert, where the statement simply leaves it unused.
        MCMD.Add("@STID", SqlDbType.Int, Erja_Obj.Code_Erja)
        MCMD.Add("@Code_SL_Mozo", SqlDbType.Int, Erja_Obj.Code_SL_Mozo)
        MCMD.Add("@Security_R_Erja", SqlDbType.TinyInt, Erja_Obj.Mahr)
        MCMD.Add("@Fori_R_Erja", SqlDbType.TinyInt, Erja_Obj.Fori)
        MCMD.Add("@Code_R_Tamas", SqlDbType.Int, Erja_Obj.Code_R_Tamas, True)
        MCMD.Add("@Date_R_Erja", SqlDbType.VarChar, MeDate)
        MCMD.Add("@Matn_R_Erja", SqlDbType.VarChar, Erja_Obj.Matn)
        ' The sending user is always the logged-in user, and Code_User comes from the object.
        MCMD.Add("@Code_User_Erja", SqlDbType.Int, E_User.z_User.Code_User)
        MCMD.Add("@Code_User", SqlDbType.Int, Erja_Obj.Code_User)
        MCMD.Add("@Code_Shobe", SqlDbType.Int, Code_Shobe)
        ' Every save, updates included, writes is_Read as 0 and BGN and BGS as 1, so an update
        ' resets these flags.
        MCMD.Add("@Is_Read", SqlDbType.TinyInt, 0)
        MCMD.Add("@BGN", SqlDbType.TinyInt, 1)
        MCMD.Add("@BGS", SqlDbType.TinyInt, 1)
        MCMD.Add("@Save_Setting", SqlDbType.VarChar, Save_Setting)


        Return E_Data.ExecuteNonquery(Meform, SQLText, CommandType.Text, MCMD.Params)

    End Function
#End Region
End Module
