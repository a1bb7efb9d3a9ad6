''' <summary>
''' Gathers database-side helpers for the Khayer records. It produces ALTER VIEW text for the
''' V_K_Komak, V_K_Bedehi, V_K_Mande and V_K_ACC union views. It reads totals and counts from those
''' views, opens preview reports over per-code temporary views, and sets ACC_BGN = 2 on rows of
''' several tables within chosen ranges. The K_List_ procedures and Jame_ functions read V_K_Komak
''' and V_K_Bedehi, so they depend on the view definitions the K_ALL_Union functions return; those
''' functions only return text and leave running it to the caller. Enum members go into the SQL as
''' their numeric values, and Modat_Price stands apart as a price scaler.
''' </summary>
Module MDL_Khayerin
    Public Sub Show_Kartex_K(ByVal Code_KH As Long)
        ' A code of 0 means nothing is selected, so the procedure returns before constructing the
        ' form.
        If Code_KH = 0 Then Exit Sub
        Dim Frm As New Frm_K_Kartex(Code_KH)
    End Sub
    Public Sub Show_Kartex_S(ByVal Code_S As Long)
        ' Same zero guard as Show_Kartex_K, here for a Code_S.
        If Code_S = 0 Then Exit Sub
        Dim Frm As New Frm_K_S_Kartex(Code_S)
    End Sub
    ''' <summary>
    ''' Creates a temporary view over V_K_Komak for one Code_KH and hands its name to Frm_Prv. It
    ''' then passes the same name to Del_Filde once MDL_Form_Load returns.
    ''' </summary>
    Public Sub K_List_Komak(ByVal Meform As Form, ByVal Code_Khayer As Long)
        ' Zero is the no-selection value, so no view is created.
        If Code_Khayer = 0 Then Exit Sub

        ' Get_TMP_Name supplies a name with the CR_Rpt_ prefix. The same variable feeds creation,
        ' the preview and Del_Filde, so all three must use it.
        Dim Tbl_Name As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The view must exist before Frm_Prv is built with its name. When creation fails the
        ' procedure exits, and neither the preview nor Del_Filde runs. Price_Bedehi is fixed at 0
        ' here, while K_List_Bedehi fills it from Price, so both views carry a column of that
        ' name.
        If E_Data.ExecuteNonquery(Meform, " Create View " & Tbl_Name & " AS " & _
                "Select V_K_Komak.*,0 as Price_Bedehi from V_K_Komak Where Code_KH = " & Code_Khayer) = False Then Exit Sub
        ' Frm_Prv receives the view name and the K_KomakKol member of Enum_Noe_Prv. The two
        ' Nothing arguments and the False, True flags are the same in all three list procedures.
        MDL_Form_Load(Meform, New Frm_Prv(Tbl_Name, Frm_Prv.Enum_Noe_Prv.K_KomakKol, "کمکهای خیرین", Nothing, Nothing), False, True)
        ' Del_Filde is run with the temporary view name after MDL_Form_Load returns, whatever the
        ' preview did.
        If E_Data.ExecuteNonquery(Meform, " Del_Filde " & Tbl_Name) = False Then
        End If
    End Sub

    ''' <summary>
    ''' Same steps as K_List_Komak, but over V_K_Bedehi with Price copied into Price_Bedehi and
    ''' report kind K_Bedehi.
    ''' </summary>
    Public Sub K_List_Bedehi(ByVal Meform As Form, ByVal Code_Khayer As Long)
        If Code_Khayer = 0 Then Exit Sub

        Dim Tbl_Name As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        If E_Data.ExecuteNonquery(Meform, " Create View " & Tbl_Name & " AS " & _
                "Select V_K_Bedehi.*,Price as Price_Bedehi from V_K_Bedehi Where Code_KH = " & Code_Khayer) = False Then Exit Sub
        MDL_Form_Load(Meform, New Frm_Prv(Tbl_Name, Frm_Prv.Enum_Noe_Prv.K_Bedehi, "بدهی خیرین", Nothing, Nothing), False, True)
        If E_Data.ExecuteNonquery(Meform, " Del_Filde " & Tbl_Name) = False Then
        End If
    End Sub
    ''' <summary>
    ''' Same steps for one Code_S over K_Takhlie. This view adds no Price_Bedehi column and uses
    ''' report kind K_Takhlie.
    ''' </summary>
    Public Sub K_List_Takhlie(ByVal Meform As Form, ByVal Code_S As Long)
        If Code_S = 0 Then Exit Sub

        Dim Tbl_Name As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        If E_Data.ExecuteNonquery(Meform, " Create View " & Tbl_Name & " AS " & _
                "Select K_Takhlie.* from K_Takhlie Where Code_S = " & Code_S) = False Then Exit Sub
        MDL_Form_Load(Meform, New Frm_Prv(Tbl_Name, Frm_Prv.Enum_Noe_Prv.K_Takhlie, "تخلیه صندوقها", Nothing, Nothing), False, True)
        If E_Data.ExecuteNonquery(Meform, " Del_Filde " & Tbl_Name) = False Then
        End If
    End Sub

    ''' <summary>
    ''' Returns the sum of Price in V_K_Komak for one Code_KH, passing Count_K ByRef into
    ''' Find_Dual_Data alongside the query's second column, Count(*). A code of 0 or below returns 0
    ''' without calling the database, leaving Count_K as the caller set it.
    ''' </summary>
    Public Function Jame_Komak(ByVal Meform As Form, ByVal Code_KH As Long, ByRef Count_K As Double) As Double
        If Code_KH <= 0 Then Return 0
        ' Price is cast to Bigint before Sum, so the total is accumulated as a 64-bit value. Val
        ' turns the returned first value into a Double and gives 0 for text with no leading
        ' number.
        Return Val(E_Data.Find_Dual_Data(Meform, "Select Sum(cast(Price as Bigint)),Count(*) " & _
                                         "From V_K_Komak Where Code_KH = " & Code_KH & " ", Count_K))
    End Function
    ''' <summary>
    ''' Same as Jame_Komak but totals V_K_Bedehi.
    ''' </summary>
    Public Function Jame_Bedehi(ByVal Meform As Form, ByVal Code_KH As Long, ByRef Count_K As Double) As Double
        If Code_KH <= 0 Then Return 0
        Return Val(E_Data.Find_Dual_Data(Meform, "Select Sum(cast(Price as Bigint)),Count(*) " & _
                                         " From V_K_Bedehi Where Code_KH = " & Code_KH & " ", Count_K))
    End Function
    ''' <summary>
    ''' Same pattern on K_Takhlie filtered by Code_S, summing Price_Takhlie instead of Price.
    ''' </summary>
    Public Function Jame_Takhlie(ByVal Meform As Form, ByVal Code_S As Long, ByRef Count_K As Double) As Double
        If Code_S <= 0 Then Return 0
        Return Val(E_Data.Find_Dual_Data(Meform, "Select Sum(cast(Price_Takhlie as Bigint)) ,Count(*)" & _
                                         " From K_Takhlie Where Code_S = " & Code_S & " ", Count_K))
    End Function

    ''' <summary>
    ''' Builds, without executing, an ALTER VIEW statement redefining V_K_Komak as a UNION ALL of
    ''' K_Naghd, K_Takhlie, K_Other and K_Havale. Every branch must keep the same 13 columns in the
    ''' same order, because UNION matches by position and takes column names from the first branch
    ''' only; later branches therefore skip most aliases.
    ''' </summary>
    Public Function K_ALL_Union() As String
        Dim S As String = Nothing
        ' Noe_Komak is the enum value written as a numeric literal, and dbo.Get_Noe_Komak receives
        ' the same number to produce the Komak text, so the two columns agree within each branch.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from K_Naghd "
        S &= vbCrLf & " Union ALL "
        ' Code_KH and Code_HS come from the joined K_Sandogh row rather than from K_Takhlie. The
        ' inner joins drop any Takhlie row whose K_Sandogh or K_Khayer row is missing.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Takhlie & ",dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Takhlie & ") as [Komak], Code_Takhlie, Date_Takhlie, cast(Price_Takhlie as bigint) as Price, Matn_Takhlie, S.Code_KH, T.Code_Shobe, S.Code_HS, ACC_BGN,T.Code_User,T.Date_Update,T.Code_KT from K_Takhlie T inner Join K_Sandogh S On T.Code_S = S.Code_S Inner Join K_Khayer K On S.Code_KH = K.Code_KH   "
        S &= vbCrLf & " Union ALL "
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Other & ",dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Other & ") as [Komak], Code_K_Other, Date_K_Other, cast(Price_K_Other as bigint) as Price, Matn_K_Other, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from K_Other "
        S &= vbCrLf & " Union ALL "
        ' K_Havale supplies Price_Kol and Sharh_KA in the Price and Matn positions.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Havale & ",dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Havale & ") as [Komak], Code_KA, Date_KA, cast(Price_Kol as bigint) as Price, Sharh_KA , Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from K_Havale "
        Return "Alter View V_K_Komak AS " & S
    End Function
    ''' <summary>
    ''' Builds the ALTER VIEW text for V_K_Bedehi, which K_List_Bedehi and Jame_Bedehi read. It is a
    ''' union of eight branches with the same 13 columns as V_K_Komak.
    ''' </summary>
    Public Function K_ALL_Union_Bedehi() As String
        Dim S As String = Nothing
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Tahod & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Tahod & ") as [Komak],  Code_K_Tahod as Code_Komak, Date_K_Tahod as Date_Komak, cast(Price_K_Tahod as bigint) as Price, Matn_K_Tahod as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from K_Tahod"
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.MTahod & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.MTahod & ") as [Komak],  Code_K_Tahod_H as Code_Komak, Date_K_Tahod_H as Date_Komak, cast(Price_K_Tahod_H as bigint) as Price, Matn_K_Tahod_H as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from K_Tahod_H"
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Taj & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Taj & ") as [Komak],  Code_K_Taj as Code_Komak, Date_K_Taj as Date_Komak, cast(Price_K_Taj as bigint) as Price, Matn_K_Taj as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from K_Taj"
        S &= vbCrLf & " Union ALL"
        ' Price comes from a weight: when Zebh_Vazn is NULL or 0 it uses Vazn, otherwise
        ' Zebh_Vazn, each cast to Money before multiplying. For example, Price_K_Zebh 1000 with
        ' Zebh_Vazn NULL and Vazn 2.5 gives 2500, and with Zebh_Vazn 3 it gives 3000.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Zebh & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Zebh & ") as [Komak],  Code_K_Zebh as Code_Komak, Date_K_Zebh as Date_Komak, cast(case isnull(Zebh_Vazn,0) when 0 then cast((Price_K_Zebh*cast(Vazn as Money)) as Bigint) else cast((Price_K_Zebh*cast(Zebh_Vazn as Money)) as Bigint) end as bigint) as Price, Matn_K_Zebh as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from K_Zebh"
        S &= vbCrLf & " Union ALL"
        ' The three K_Ghabz branches differ only in the Noe_Ghabz filter and the Noe_Komak value
        ' written out. Each takes Code_HS from Code_HS_K and joins K_Khayer, so receipts without a
        ' matching K_Khayer row are left out.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.S_Takhfif_Bedehi & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.S_Takhfif_Bedehi & ") as [Komak],  Code_K_Ghabz as Code_Komak, Date_K_Ghabz as Date_Komak, cast(Price as bigint) as Price, Babat as Matn, G.Code_KH, G.Code_Shobe, Code_HS_K as Code_HS, ACC_BGN,G.Code_User,G.Date_Update,Code_KT from K_Ghabz G Inner Join K_Khayer K On G.Code_KH = K.Code_KH Where Noe_Ghabz =" & Enum_Noe_Komak.Khayerin.S_Takhfif_Bedehi
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.S_Takhfif_Pardakht & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.S_Takhfif_Pardakht & ") as [Komak],  Code_K_Ghabz as Code_Komak, Date_K_Ghabz as Date_Komak, cast(Price as bigint) as Price, Babat as Matn, G.Code_KH, G.Code_Shobe, Code_HS_K as Code_HS, ACC_BGN,G.Code_User,G.Date_Update,Code_KT from K_Ghabz G Inner Join K_Khayer K On G.Code_KH = K.Code_KH Where Noe_Ghabz =" & Enum_Noe_Komak.Khayerin.S_Takhfif_Pardakht
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.S_Bedehi_Ok & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.S_Bedehi_Ok & ") as [Komak],  Code_K_Ghabz as Code_Komak, Date_K_Ghabz as Date_Komak, cast(Price as bigint) as Price, Babat as Matn, G.Code_KH, G.Code_Shobe, Code_HS_K as Code_HS, ACC_BGN,G.Code_User,G.Date_Update,Code_KT from K_Ghabz G Inner Join K_Khayer K On G.Code_KH = K.Code_KH Where Noe_Ghabz =" & Enum_Noe_Komak.Khayerin.S_Bedehi_Ok
        S &= vbCrLf & " Union ALL"
        ' S_Khadamat rows fill the same positions with Price_Kol and Sharh_KHD.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.KhadamatKhayer & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.KhadamatKhayer & ") as [Komak],  Code_KHD as Code_Komak, Date_KHD as Date_Komak, cast(Price_Kol as bigint) as Price, Sharh_KHD as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update,Code_KT from S_Khadamat"
        Return "Alter View V_K_Bedehi AS " & S
    End Function
    ''' <summary>
    ''' Builds the ALTER VIEW text for V_K_Mande from the same sources as V_K_Bedehi, with 12
    ''' columns (no Code_KT). In every branch except K_Tahod_H, it drops rows whose code already
    ''' appears in the matching column of K_Naghd.
    ''' </summary>
    Public Function K_ALL_Union_Mande() As String
        Dim S As String = Nothing
        ' The > 0 condition inside the subquery also removes NULLs. Without it, one NULL in
        ' K_Naghd.Code_K_Tahod would make NOT IN unknown for every row, and the branch would
        ' return nothing.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Tahod & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Tahod & ") as [Komak],  Code_K_Tahod as Code_Komak, Date_K_Tahod as Date_Komak, cast(Price_K_Tahod as bigint) as Price, Matn_K_Tahod as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update from K_Tahod  Where Code_K_Tahod Not In(Select Code_K_Tahod From K_Naghd Where Code_K_Tahod > 0)"
        S &= vbCrLf & " Union ALL"
        ' K_Tahod_H rows are included without any K_Naghd check.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.MTahod & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.MTahod & ") as [Komak],  Code_K_Tahod_H as Code_Komak, Date_K_Tahod_H as Date_Komak, cast(Price_K_Tahod_H as bigint) as Price, Matn_K_Tahod_H as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update from K_Tahod_H"
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Taj & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Taj & ") as [Komak],  Code_K_Taj as Code_Komak, Date_K_Taj as Date_Komak, cast(Price_K_Taj as bigint) as Price, Matn_K_Taj as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update from K_Taj Where Code_K_Taj Not In(Select Code_K_Taj From K_Naghd Where Code_K_Taj > 0)"
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Zebh & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Zebh & ") as [Komak],  Code_K_Zebh as Code_Komak, Date_K_Zebh as Date_Komak, cast(case isnull(Zebh_Vazn,0) when 0 then cast((Price_K_Zebh*cast(Vazn as Money)) as Bigint) else cast((Price_K_Zebh*cast(Zebh_Vazn as Money)) as Bigint) end as bigint) as Price, Matn_K_Zebh as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update from K_Zebh Where Code_K_Zebh Not In(Select Code_K_Zebh From K_Naghd Where Code_K_Zebh > 0)"
        S &= vbCrLf & " Union ALL"
        ' The receipt branches require both the K_Naghd exclusion and their Noe_Ghabz value,
        ' joined with AND.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.S_Takhfif_Bedehi & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.S_Takhfif_Bedehi & ") as [Komak],  Code_K_Ghabz as Code_Komak, Date_K_Ghabz as Date_Komak, cast(Price as bigint) as Price, Babat as Matn, G.Code_KH, G.Code_Shobe, Code_HS_K as Code_HS, ACC_BGN,G.Code_User,G.Date_Update from K_Ghabz G Inner Join K_Khayer K On G.Code_KH = K.Code_KH Where Code_K_Ghabz Not In(Select Code_K_Ghabz From K_Naghd Where Code_K_Ghabz > 0) AND  Noe_Ghabz =" & Enum_Noe_Komak.Khayerin.S_Takhfif_Bedehi
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.S_Takhfif_Pardakht & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.S_Takhfif_Pardakht & ") as [Komak],  Code_K_Ghabz as Code_Komak, Date_K_Ghabz as Date_Komak, cast(Price as bigint) as Price, Babat as Matn, G.Code_KH, G.Code_Shobe, Code_HS_K as Code_HS, ACC_BGN,G.Code_User,G.Date_Update from K_Ghabz G Inner Join K_Khayer K On G.Code_KH = K.Code_KH Where Code_K_Ghabz Not In(Select Code_K_Ghabz From K_Naghd Where Code_K_Ghabz > 0) AND  Noe_Ghabz =" & Enum_Noe_Komak.Khayerin.S_Takhfif_Pardakht
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.S_Bedehi_Ok & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.S_Bedehi_Ok & ") as [Komak],  Code_K_Ghabz as Code_Komak, Date_K_Ghabz as Date_Komak, cast(Price as bigint) as Price, Babat as Matn, G.Code_KH, G.Code_Shobe, Code_HS_K as Code_HS, ACC_BGN,G.Code_User,G.Date_Update from K_Ghabz G Inner Join K_Khayer K On G.Code_KH = K.Code_KH Where Code_K_Ghabz Not In(Select Code_K_Ghabz From K_Naghd Where Code_K_Ghabz > 0) AND  Noe_Ghabz =" & Enum_Noe_Komak.Khayerin.S_Bedehi_Ok
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.KhadamatKhayer & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.KhadamatKhayer & ") as [Komak],  Code_KHD as Code_Komak, Date_KHD as Date_Komak, cast(Price_Kol as bigint) as Price, Sharh_KHD as Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN,Code_User,Date_Update from S_Khadamat Where Code_KHD Not In(Select Code_KHD From K_Naghd Where Code_KHD > 0)"
        Return "Alter View V_K_Mande AS " & S
    End Function
    ''' <summary>
    ''' Builds the ALTER VIEW text for V_K_ACC, a 15-column union with ACC_1 and ACC_2 codes from
    ''' dbo.Get_ACC_Code, a Ghabz_Komak column, and no Code_KH. K_Naghd is split into branches by
    ''' Noe_Pardakht 0 to 5, each adding a suffix to the Komak text, so rows with other Noe_Pardakht
    ''' values do not appear.
    ''' </summary>
    Public Function K_ALL_Union_ACC() As String
        Dim S As String = Nothing
        ' The second argument to Get_ACC_Code follows the source of the first: 0 with Code_HS
        ' values, 3 with S_Sandogh Code_SN, 4 with S_Bank Code_Bank, and 5 with S_Tahsildar
        ' Code_KT. Noe_Pardakht 0 takes Code_HS2 from the joined S_Sandogh.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") + '-نقد' as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn, N.Code_Shobe, N.Code_HS,S.Code_HS as Code_HS2, ACC_BGN,N.Code_User,N.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(N.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(S.Code_SN,3) as ACC_2 " & vbCrLf &
            "            ,Code_Ghabz as Ghabz_Komak  from K_Naghd N Inner Join S_Sandogh S On N.Code_SN = S.Code_SN Where Noe_Pardakht = 0 "
        S &= vbCrLf & " Union ALL"
        ' Noe_Pardakht 1 is split in two by whether Code_SN is set. This branch joins S_Sandogh,
        ' and the next one handles NULL Code_SN and takes Code_HS2 from S_Bank.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") + '-نقد و واریز به بانک' as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn, N.Code_Shobe, N.Code_HS,S.Code_HS as Code_HS2, ACC_BGN,N.Code_User,N.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(N.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(S.Code_SN,3) as ACC_2 " & vbCrLf &
            "            ,Code_Ghabz as Ghabz_Komak  from K_Naghd N Inner Join S_Sandogh S On N.Code_SN = S.Code_SN Where N.Code_SN IS Not Null AND Noe_Pardakht = 1 "
        S &= vbCrLf & " Union ALL"
        ' The left join lets rows with NULL Code_SN through, while the inner join to S_Bank still
        ' drops rows without a matching Code_Bank.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") + '-' as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn,N.Code_Shobe, S.Code_HS,B.Code_HS as Code_HS2, ACC_BGN,N.Code_User,N.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(N.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(S.Code_SN,3) as ACC_2 " & vbCrLf &
            "            ,Code_Ghabz as Ghabz_Komak  from K_Naghd N Left Join S_Sandogh S On N.Code_SN = S.Code_SN Inner Join S_Bank B On N.Code_Bank = B.Code_Bank Where N.Code_SN IS Null AND  Noe_Pardakht = 1 "
        S &= vbCrLf & " Union ALL"
        ' Noe_Pardakht 2 joins S_Bank directly, so ACC_2 uses the bank code with type 4.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") + '-واریز به بانک' as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn, N.Code_Shobe, N.Code_HS,B.Code_HS as Code_HS2, ACC_BGN,N.Code_User,N.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(N.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(B.Code_Bank,4) as ACC_2 " & vbCrLf &
            "            ,Code_Ghabz as Ghabz_Komak  from K_Naghd N Inner Join S_Bank B On N.Code_Bank = B.Code_Bank Where Noe_Pardakht = 2 "
        S &= vbCrLf & " Union ALL"
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") + '-چک' as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn, N.Code_Shobe, N.Code_HS,S.Code_HS as Code_HS2, ACC_BGN,N.Code_User,N.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(N.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(S.Code_SN,3) as ACC_2 " & vbCrLf &
            "            ,Code_Ghabz as Ghabz_Komak  from K_Naghd N Inner Join S_Sandogh S On N.Code_SN = S.Code_SN Where Noe_Pardakht = 3 "
        S &= vbCrLf & " Union ALL"
        ' Noe_Pardakht 4 also reads S_Bank, here aliased S, so S.Code_Bank refers to the bank
        ' table.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") + '-حواله' as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn, N.Code_Shobe, N.Code_HS,S.Code_HS as Code_HS2, ACC_BGN,N.Code_User,N.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(N.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(S.Code_Bank,4) as ACC_2 " & vbCrLf &
            "            ,Code_Ghabz as Ghabz_Komak  from K_Naghd N Inner Join S_Bank S On N.Code_Bank = S.Code_Bank Where Noe_Pardakht = 4 "
        S &= vbCrLf & " Union ALL"
        ' Noe_Pardakht 5 needs no join, because Code_HS_HZ on the K_Naghd row gives both Code_HS2
        ' and ACC_2.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Naghd & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Naghd & ") + 'پرداخت مستقیم' as [Komak], Code_K_Naghd as Code_Komak, Date_K_Naghd as Date_Komak, cast(Price_K_Naghd as bigint) as Price, Matn_K_Naghd as Matn, N.Code_Shobe, N.Code_HS,Code_HS_HZ as Code_HS2, ACC_BGN,N.Code_User,N.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(N.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(Code_HS_HZ,0) as ACC_2 " & vbCrLf &
            "            ,Code_Ghabz as Ghabz_Komak  from K_Naghd N Where Noe_Pardakht = 5 "

        S &= vbCrLf & " Union ALL"
        ' Takhlie rows take Code_HS from K_Sandogh and Code_HS2 from S_Tahsildar through Code_KT.
        ' SN_Ghabz fills the Ghabz_Komak position.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Khayerin.Takhlie & " as Noe_Komak,dbo.Get_Noe_Komak(" & Enum_Noe_Komak.Khayerin.Takhlie & ") as [Komak], Code_Takhlie, Date_Takhlie, cast(Price_Takhlie as bigint) as Price, Matn_Takhlie,T.Code_Shobe, S.Code_HS, KT.Code_HS, ACC_BGN,T.Code_User,T.Date_Update " & vbCrLf &
            "            ,dbo.Get_ACC_Code(S.Code_HS,0) as ACC_1,dbo.Get_ACC_Code(KT.Code_KT,5) as ACC_2 " & vbCrLf &
            "            ,SN_Ghabz as Ghabz_Komak  from K_Takhlie T inner Join K_Sandogh S On T.Code_S = S.Code_S Inner Join S_Tahsildar KT On T.Code_KT = KT.Code_KT "
        S &= vbCrLf & " Union ALL"

        ' The final branch brings V_S_Maly rows whose Noe starts with '0' and whose Code_Bed
        ' matches an S_Hesab row with Noe_HS 1 or 3. It reuses their own Komak text, with
        ' ACC_Code_Az and ACC_Code_Be as the account codes and Code_HS2 set to NULL.
        S &= vbCrLf & " Select " & Enum_Noe_Komak.Maly.Maly & " as Noe_Komak,Komak,Code_Komak, Date_Komak, Price, Matn, S.Code_Shobe,Code_Bed as Code_HS,NULL as Code_HS2, S.ACC_BGN,S.Code_User,S.Date_Update" & vbCrLf &
            "            ,ACC_Code_Az,ACC_Code_Be,Code_Ghabz as Ghabz_Komak From V_S_Maly S Inner Join S_Hesab H On S.Code_Bed = H.Code_HS Where Left(Noe,1) = '0' AND H.Noe_HS in (1,3) "
        Return " Alter view V_K_ACC AS " & S
    End Function
    ''' <summary>
    ''' After a Yes/No confirmation, sets ACC_BGN = 2 on matching rows of each table whose flag is
    ''' True. All UPDATE statements run as one batch through ExecuteNonquery, whose result is
    ''' returned. Any answer other than Yes returns True without touching the database.
    ''' </summary>
    Public Function K_Sanad_BGN(ByVal MeForm As Form, ByVal Date_S_1 As String, ByVal Date_S_2 As String, ByVal Code_HS_1 As Long, ByVal Code_HS_2 As Long,
                                ByVal Code_S1 As Long, ByVal Code_S2 As Long, ByVal Code_G1 As Long, ByVal Code_G2 As Long,
                                ByVal IS_Naghd As Boolean, ByVal IS_Takhlie As Boolean, ByVal IS_Zebh As Boolean, ByVal IS_Taj As Boolean, ByVal IS_Tahod As Boolean, ByVal IS_Mostamar As Boolean, ByVal IS_Khadamat As Boolean, ByVal IS_Other As Boolean) As Boolean
        If E_Error.MDL_MsgBox("اسناد صادر شده بایگانی شود؟", MsgBoxStyle.YesNo, "", ESH.Error.ESH_Error.Noe_Button.Button1) <> MsgBoxResult.Yes Then Return True
        Dim SHs As String = "", SD As String = "", SBed As String = ""
        Dim SGN As String = ""
        Dim PA As String = ""
        ' Each filter is built once with placeholders, {0} for the date column, {1} for the code
        ' column and {2} for the Ghabz column, which String.Format fills per table; Code_HS is
        ' written literally. A Code_HS_2 of -1 or less disables this range, so 0 still filters.
        If Code_HS_2 > -1 Then SHs = " AND Code_HS Between " & Code_HS_1 & " AND " & Code_HS_2 & ""
        ' Comparing a String to Nothing in VB treats Nothing as empty, so an empty Date_S_1 also
        ' skips the date range. Quotes are doubled before the values go between SQL quotes.
        If Date_S_1 <> Nothing Then SD = " AND {0} Between '" & Replace(Date_S_1, "'", "''") & "' AND '" & Replace(Date_S_2, "'", "''") & "'"
        ' Code and Ghabz ranges apply only when the upper bound is above 0. For example, Code_S1
        ' 10 and Code_S2 20 give " AND {1} Between 10 AND 20", which becomes " AND Code_K_Naghd
        ' Between 10 AND 20" for K_Naghd.
        If Code_S2 > 0 Then SBed = " AND {1} Between " & Code_S1 & " AND " & Code_S2
        If Code_G2 > 0 Then SGN = " AND {2} Between " & Code_G1 & " AND " & Code_G2

        ' This line assigns PA rather than appending, which works because it is the first
        ' statement. Every later table appends, and each statement ends with ';'.
        If IS_Naghd = True Then PA = String.Format("Update K_Naghd Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SHs & SD & SBed & SGN & ";", "Date_K_Naghd", "Code_K_Naghd", "Code_Ghabz") & vbCrLf
        ' K_Takhlie gets no Code_HS range.
        If IS_Takhlie = True Then PA &= String.Format("Update K_Takhlie Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SD & SBed & SGN & ";", "Date_Takhlie", "Code_Takhlie", "SN_Ghabz")
        ' These tables pass only two format arguments and so must not receive SGN, because a {2}
        ' with no third argument makes String.Format throw a FormatException.
        If IS_Zebh = True Then PA &= String.Format("Update K_Zebh Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SHs & SD & SBed & ";", "Date_K_Zebh", "Code_K_Zebh")
        If IS_Taj = True Then PA &= String.Format("Update K_Taj Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SHs & SD & SBed & ";", "Date_K_TAJ", "Code_K_Taj")
        If IS_Tahod = True Then PA &= String.Format("Update K_Tahod Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SHs & SD & SBed & ";", "Date_K_Tahod", "Code_K_Tahod")
        If IS_Mostamar = True Then PA &= String.Format("Update K_Tahod_M Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SHs & SD & SBed & ";", "Date_K_Tahod_M_TA", "Code_K_Tahod_M")

        ' S_Khadamat takes all four filters, with SN_KHD as its Ghabz column.
        If IS_Khadamat = True Then PA &= String.Format("Update S_Khadamat Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SHs & SD & SBed & SGN & ";", "Date_KHD", "Code_KHD", "SN_KHD")
        If IS_Other = True Then PA &= String.Format("Update K_Other Set ACC_BGN = 2 Where ACC_BGN <> 2 " & SHs & SD & SBed & ";", "Date_K_Other", "Code_K_Other")

        Return E_Data.ExecuteNonquery(MeForm, PA)
    End Function

    ''' <summary>
    ''' Scales Price by Modat in days relative to 30: 15 gives half, 45 one and a half, up to 180
    ''' giving six times, and 365 maps to exactly 12 rather than 365/30. For example, Modat 45 and
    ''' Price 2000 give 3000. Any Modat not listed leaves the return value at its default of 0.
    ''' </summary>
    Public Function Modat_Price(ByVal Modat As Long, ByVal Price As Long) As Double
        Select Case Modat
            Case 15
                Modat_Price = Price * 0.5
            Case 30
                Modat_Price = Price * 1
            Case 45
                Modat_Price = Price * 1.5
            Case 60
                Modat_Price = Price * 2
            Case 90
                Modat_Price = Price * 3
            Case 180
                Modat_Price = Price * 6
            Case 365
                Modat_Price = Price * 12
        End Select
    End Function
End Module
