''' <summary>
''' Opens a reusable GIS map form filled with points read from the database. One routine shows the
''' branch office point plus optionally filtered V_Map points, and can hand back a location picked
''' on the map; the other shows the latest GPS position of each Android user. Each routine shows a
''' wait indicator, loads a DataTable through E_Data.Open_Data, wraps it in GIS_MAP and passes it to
''' SET_New on a form kept in a module field. The form is built on first use and reused afterwards.
''' Once the wait indicator is shown, it is removed on every return path.
''' </summary>
Module MDL_Map

    ''' <summary>
    ''' Form reused by every Map_Form_Show call; it stays Nothing until the first call builds it.
    ''' </summary>
    Public Z_Form_Map As ESH.GIS.frm_Map
    ''' <summary>
    ''' Separate instance for Map_Android_Show, so each routine reuses only its own form.
    ''' </summary>
    Public Z_Form_Map_Android As ESH.GIS.frm_Map

    ''' <summary>
    ''' Returns False when the GIS license check, the query or SET_New fails; ADD_Location is ByRef
    ''' and is replaced only by a non-zero point taken from the map.
    ''' </summary>
    Public Function Map_Form_Show(MeForm As Form, ByVal IS_All As Boolean _
                                  , Optional ByRef ADD_Location As ESH.GIS.GIS_Z_Point = Nothing _
                                  , Optional SQL_Filter As String = Nothing _
                                  , Optional ByRef Zoom_Location As ESH.GIS.GIS_Z_Point = Nothing) As Boolean


        ' Checked before the wait indicator appears, so this early return has nothing to remove.
        If Not MDL_Lock_GIS() Then
            E_Error.MDL_MsgBox("شما مجوز استفاده از این امکان را خریداری نکرده اید" & vbCrLf & "برای کسب اطلاعات بیشتر با واحد فروش تما بگیرید", ESH.Error.ESH_Error.Noe_Msgbox.Enm_Eror, "GIS", ESH.Error.ESH_Error.Noe_Button.Enm_Ok)
            Return False
        End If

        E_Public.Mdl_Wait(MeForm, "لطفا چند لحظه صبر كنيد...")

        Dim Tbl_Map As New DataTable
        ' The layer 201 row for Val(Code_Shobe) is always selected. Distance becomes text in
        ' metres below 1000, otherwise Distance/1000 with a kilometre suffix. The Union part is
        ' skipped when SQL_Filter is Nothing or "", because VB's String equality treats the two as
        ' equal. Otherwise SQL_Filter is appended after Filter_Shobe's clause.
        If Not E_Data.Open_Data(MeForm, Tbl_Map, "           Select Noe_Layer,Name_Layer,Code_Point,Name_Point" _
                 & ",isnull('فاصله تا دفتر ' + Case When Distance < 1000 then Ltrim(Distance) + ' متر' else Ltrim(Distance/1000) + ' کیلومتر' end,'') as Description" _
                 & ",location.Lat as Lat, location.Long From V_Map" _
                 & " Where Noe_Layer = " & 201 _
                 & " AND Code_Point =" & Val(Code_Shobe) _
                 & If(SQL_Filter = Nothing, Nothing, "Union Select Noe_Layer,Name_Layer,Code_Point,Name_Point" _
                 & ",isnull('فاصله تا دفتر ' + Case When Distance < 1000 then Ltrim(Distance) + ' متر' else Ltrim(Distance/1000) + ' کیلومتر' end,'') as Description" _
                 & ",location.Lat as Lat, location.Long From V_Map" _
                 & " Where Code_Point > 0 " _
                 & Mdls_Amval.Filter_Shobe("V_Map") _
                 & SQL_Filter) _
        , True) Then
            E_Public.Mdl_Wait_Remove(MeForm)
            Return False
        End If

        Dim MapClass As New ESH.GIS.GIS_MAP(Tbl_Map, Zoom_Location)
        Dim Is_New As Boolean = False

        ' Passed to SET_New to receive the point chosen on the map.
        Dim ADD_Location1 As ESH.GIS.GIS_Z_Point = Nothing
        If Z_Form_Map Is Nothing = True Then
            Z_Form_Map = New ESH.GIS.frm_Map(E_Error, E_Public)
            Is_New = True
        End If

        If Z_Form_Map.SET_New(MapClass, Is_New, IS_All, ADD_Location1, ADD_Location) = True Then
            ' A zero sum counts as no point chosen. For example, 0 and 0 gives 0, so the caller's
            ' ADD_Location is kept.
            If ADD_Location1.Latitude + ADD_Location1.Longitude <> 0 Then
                ADD_Location = ADD_Location1
            End If
            E_Public.Mdl_Wait_Remove(MeForm)
            Return True
        Else
            E_Public.Mdl_Wait_Remove(MeForm)
            Return False
        End If

    End Function

    Public Function Map_Android_Show(MeForm As Form _
                          , Optional SQL_Filter As String = Nothing) As Boolean


        E_Public.Mdl_Wait(MeForm, "لطفا چند لحظه صبر كنيد...")

        Dim Tbl_Map As New DataTable
        ' The temp table keeps one row per Code_U_Android, the one with the highest ID_GPS.
        ' Distance is measured with STDistance to the user's branch location and rounded.
        ' SQL_Filter extends that WHERE clause. The final select adds the update date through
        ' dbo.MiladiTOShamsi, plus the time in style 108. The table is dropped in the same batch.
        If Not E_Data.Open_Data(MeForm, Tbl_Map, "Select 50 as Noe_Layer,'تحصیلداران' as Name_Layer,Android_GPS.Code_U_Android as Code_Point,Name_U_Android as Name_Point,Location_GPS.Lat as Lat, Location_GPS.Long as Long" _
                    & ",(Select Round(S.Location.STDistance(Android_GPS.Location_GPS),0) From S_Shobe S Where S.Code_Shobe = Android_Users.Code_Shobe) as Distance" _
                    & ",Android_GPS.DateUpdate " _
                    & "into #TMP1_GPS" _
                    & " From Android_GPS Inner Join Android_Users On Android_GPS.Code_U_Android = Android_Users.Code_U_Android" _
                    & " Where ID_GPS in(Select Max(ID_GPS) from Android_GPS Group By Code_U_Android) " _
                    & SQL_Filter _
                    & " Select Noe_Layer,Name_Layer,Code_Point,Name_Point" _
                    & ",isnull('فاصله تا دفتر ' + Case When Distance < 1000 then Ltrim(Distance) + ' متر' else Ltrim(Distance/1000) + ' کیلومتر' end,'') " _
                    & "+ 'آخرین زمان:' + dbo.MiladiTOShamsi(DateUpdate) + ' - ' + convert(nvarchar(MAX), DateUpdate, 108) as Description" _
                    & ",Lat,Long From #TMP1_GPS" _
                    & " Drop Table #TMP1_GPS" _
                    & "" _
            , True) Then
            E_Public.Mdl_Wait_Remove(MeForm)
            Return False
        End If

        ' No zoom location is passed here.
        Dim MapClass As New ESH.GIS.GIS_MAP(Tbl_Map)
        Dim Is_New As Boolean = False

        If Z_Form_Map_Android Is Nothing = True Then
            Z_Form_Map_Android = New ESH.GIS.frm_Map(E_Error, E_Public)
            Is_New = True
        End If

        ' IS_All is always True here, and no picked location is read back.
        If Z_Form_Map_Android.SET_New(MapClass, Is_New, True) = True Then
            E_Public.Mdl_Wait_Remove(MeForm)
            Return True
        Else
            E_Public.Mdl_Wait_Remove(MeForm)
            Return False
        End If

    End Function

End Module
