''' <summary>
''' Builds SQL SELECT statements over several transaction tables, can run each one into a DataSet,
''' and passes that DataSet to Mdl_Reprot_Load with a report name, a caption and filter fragments.
''' Each builder appends the caller's filter right after a fixed "Where &lt;key&gt; &gt; 0", so a
''' filter is either empty or starts with AND. Builders with an IS_Report flag only return their SQL
''' when the flag is False. Another builder can then fill a second named table from that SQL through
''' a SqlDataAdapter on E_Data.Con. Every inner call in this module passes False, so
''' MDL_Report_K_Ghabz and MDL_Report_K_Aytam call each other only one level deep.
''' </summary>
Module Mdls_Report_Khayer
    ''' <summary>
    ''' Loads the rows of Name_K_Takhlie that match Filter_Takhlie and opens a report on them.
    ''' xDate_Horof is copied onto every row as a constant column. KH_Filter and SN_Filter, when
    ''' given, must be complete " Where ..." fragments; when they are empty they are built from the
    ''' same filter. IS_Resid forces the K_Takhlie layout even for another table.
    ''' </summary>
    Public Sub MDL_Report_Takhlie(Meform As Form, ByVal Filter_Takhlie As String, Optional ByVal xDate_Horof As String = "", Optional ByVal KH_Filter As String = "", Optional ByVal SN_Filter As String = "", Optional ByVal Name_K_Takhlie As String = "K_Takhlie", Optional ByVal IS_Resid As Boolean = False)

        Dim DT_T As New DataSet
        Dim SQLTKHL As String
        ' Apostrophes in xDate_Horof are doubled so the text stays a single SQL literal; for
        ' example, O'Neil becomes 'O''Neil'. Whatever xCls_Custome.Z_Custume_Report returns lands
        ' between the last fixed column and FROM.
        SQLTKHL = "SELECT Code_Takhlie as [کد تخلیه] ,Date_Sabt as [تاریخ ثبت] ,T.Code_S as [کد صندوق] ,Price_Takhlie as [مبلغ تخلیه]," & _
"dbo.Get_AH_Harf(Price_Takhlie ,'ريال') as [مبلغ به حروف] ,Date_Takhlie as [تاریخ تخلیه], '" & Replace(xDate_Horof, "'", "''") & "' as [تاریخ به حروف] ," & _
"T.SN_Ghabz as [شماره قبض] ,dbo.Get_Child(Code_SL_Takhlie) as [عملیات] ,T.Code_KT as [کد تحصیلدار] ,dbo.Get_Name_KT(T.Code_KT) as [تحصیلدار] ," & _
"Matn_Takhlie as [توضیحات] ,T.Code_SS as [سریال صندوق] ,T.Code_Shobe as [کد شعبه] ,T.BGN as [وضعیت] ,T.Code_User as [کد کاربر] ," & _
"T.Date_Update as [زمان آخرین تغییرات] ,T.Save_Setting , 1 as [کد خیر] ,T.ACC_BGN as [وضعیت حسابداری] ,T.K_Daste as [دسته قبض]  " & xCls_Custome.Z_Custume_Report(Meform, "K_Takhlie") & ""
        SQLTKHL &= " FROM " & Name_K_Takhlie & " T"
        ' This condition gives every filter a WHERE to attach to. With Filter_Takhlie " AND
        ' T.Code_S = 5" the statement ends "Where Code_Takhlie > 0 AND T.Code_S = 5".
        SQLTKHL &= " Where Code_Takhlie > 0 "
        SQLTKHL &= Filter_Takhlie
        ' The default fragments repeat the main query as a subquery that uses the same alias T. A
        ' filter written against T therefore works here unchanged and restricts the same rows as
        ' the report body.
        If SN_Filter = "" Then SN_Filter = " Where Code_S in(Select Code_S from " & Name_K_Takhlie & " T Where Code_Takhlie > 0 " & Filter_Takhlie & ")"
        If KH_Filter = "" Then KH_Filter = " Where Code_Kh in(Select Code_KH From K_Sandogh Where Code_S in (Select Code_S from " & Name_K_Takhlie & " T Where Code_Takhlie > 0 " & Filter_Takhlie & "))"
        If E_Data.Open_Data(Meform, DT_T, SQLTKHL, , "تخلیه ها") = False Then Exit Sub
        ' Both the default table name and IS_Resid select the K_Takhlie layout; any other table
        ' with IS_Resid False selects K_Takhlie_R. KH_Filter goes where other calls in this module
        ' pass their Where fragment, and SN_Filter goes where they pass "-1".
        If Name_K_Takhlie = "K_Takhlie" Or IS_Resid = True Then
            Mdl_Reprot_Load(Meform, DT_T, "K_Takhlie", "رسید نخلیه صندوق", , True, KH_Filter, SN_Filter, "0", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        Else
            Mdl_Reprot_Load(Meform, DT_T, "K_Takhlie_R", "گزارش نخلیه صندوقها", , True, KH_Filter, SN_Filter, "0", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If


    End Sub
    ''' <summary>
    ''' Loads header rows of Table_Havale and three supporting tables into one DataSet, then opens
    ''' K_Havale_R. Filter_Havale is applied to both the header and the detail table. The header
    ''' query aliases its table K_Havale while the detail query has no alias, so the filter should
    ''' use unqualified columns that exist in both, such as Code_KA.
    ''' </summary>
    Public Sub MDL_Report_K_Havale(Meform As Form, ByVal Filter_Havale As String, Optional ByVal Table_Havale As String = "K_Havale", Optional ByVal Table_Havale_DTL As String = "K_Havale_DTL")

        Dim da_TMP_kala As New SqlClient.SqlDataAdapter
        Dim DS_Havale_Report As New DataSet

        ' DISTINCT collapses identical header rows. The printed-receipt serial comes from a
        ' correlated subquery on KD_Ghabz, which gives NULL when Code_KD_Ghabz matches no row.
        Dim SQL_KH_Havale As String = "SELECT distinct Code_KA as [کد حواله] ,Date_KA as [تاریخ] ,SN_KA as [سریال] ,dbo.Get_Name_HS(Code_HS) as [سرفصل] ,Code_KH as [کد خیر] ,Sharh_KA as [توضیحات] ,Price_Kol as [مبلغ کل] ,Code_User as [کد کاربر] ,Date_Update as [آخرین تغییرات] ,Save_Setting   " & _
        vbNewLine & "        ,Code_KD_Ghabz as [کد قبض چاپی],(Select SN_KD_Ghabz From KD_Ghabz G Where G.Code_KD_Ghabz=K_Havale.Code_KD_Ghabz) as [سریال قبض چاپی], Code_KT as [کد تحصیلدار]" & _
        vbNewLine & "        " & xCls_Custome.Z_Custume_Report(Meform, "K_Havale") & _
        vbNewLine & "        FROM " & Table_Havale & " K_Havale" & _
        " Where Code_KA > 0 " & Filter_Havale

        If E_Data.Open_Data(Meform, DS_Havale_Report, SQL_KH_Havale, , "حواله ها") = False Then Exit Sub
        ' One adapter is reused for three fills. Each fill replaces SelectCommand and writes a
        ' separately named table. SqlDataAdapter.Fill opens E_Data.Con itself if it is closed and
        ' closes it again afterwards.
        da_TMP_kala.SelectCommand = _
            New SqlClient.SqlCommand("SELECT ID_KA as [کد] ,Code_KA as [کد حواله] ,Code_AN as [کد انبار] ,Code_K as [کد کالا] ,Sharh_K as [شرح کالا] ,Code_VH as [واحد شمارش] ,Num_F as [تعداد] ,Zarib as [ظریب] ,Price as [مبلغ] ,Code_Dore as [کد دوره] " & _
                                       " FROM " & Table_Havale_DTL & " Where Code_KA > 0 " & Filter_Havale, _
                          E_Data.Con)
        da_TMP_kala.Fill(DS_Havale_Report, "اقلام حواله")

        ' Goods are joined to every detail row of Table_Havale_DTL without the voucher filter,
        ' matching on both Code_K and Code_Dore. This table therefore covers goods from all
        ' voucher lines, not only the filtered ones.
        da_TMP_kala.SelectCommand = New SqlClient.SqlCommand("Select FK.Code_K as [كد كالا],K.Name_K as [نام كالا],Name_VH as [واحد شمارش] ,SN_K as [سريال كالا],Name_KE as [نام انگليسي],Matn as [توضيحات],FK.Code_VH as [كد واحد كالا],Code_AT as [كد طبقه حساب],Code_A_KNoe as [كد نوع كالا],Code_A_T_Groh as [كد گروه كالا] ,Price_Pish as [مبلغ پیش فرض],FK.Code_Dore as [کد دوره] From dbo.V_T_Kala K Inner Join " & Table_Havale_DTL & " FK On K.Code_K = FK.Code_K AND FK.COde_Dore=K.Code_Dore ", E_Data.Con)
        da_TMP_kala.Fill(DS_Havale_Report, "كالا")

        ' The warehouse list is loaded whole, with no filter.
        da_TMP_kala.SelectCommand = New SqlClient.SqlCommand("Select Code_AN as [کد انبار] ,Name_AN as [عنوان انبار],Matn as [توضیحات] from dbo.V_T_Anbar ", E_Data.Con)
        da_TMP_kala.Fill(DS_Havale_Report, "انبار")
        Dim Filter_Report As String
        ' Limits Code_Kh to values found in the filtered headers. This subquery aliases the table
        ' T instead of K_Havale, so a filter qualified with K_Havale would not resolve here.
        Filter_Report = " Where Code_Kh in(Select Code_KH from " & Table_Havale & " T Where Code_KA > 0 " & Filter_Havale & ")"
        Mdl_Reprot_Load(Meform, DS_Havale_Report, "K_Havale_R", "گزارش کمکهای غیر نقدی خیرین", , True, Filter_Report, "-1", "0", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")


    End Sub
    ''' <summary>
    ''' Builds the cash-receipt query over Table_K_Naghd and returns it. With IS_Report True it also
    ''' runs the query and opens the report named K_Naghd_R, returning Nothing if loading fails.
    ''' Code_KH is not a value but the tail of a SQL predicate that follows "AND Code_KH", such as "
    ''' = 12" or " in (1,2)". MDL_Report_K_Tahod, MDL_Report_K_Taj and MDL_Report_K_Zebh call this
    ''' with IS_Report False to get the text for their second table.
    ''' </summary>
    Public Function MDL_Report_K_Naghd(Meform As Form, IS_Report As Boolean, Filter_K_Naghd As String _
                                       , Optional ByVal Table_K_Naghd As String = "K_Naghd" _
                                       , Optional ByVal xDate As String = "" _
                                       , Optional ByVal Code_KH As String = Nothing _
                                       , Optional ByVal K_Naghd_R As String = "K_Naghd") As String

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_Report As New DataSet


        ' In VB a String compared with = Nothing is also True when it is empty, so a missing or an
        ' empty Code_KH falls back to this IN subquery. IN never matches NULL, so rows whose
        ' Code_KH is NULL are still left out.
        If Code_KH = Nothing Then Code_KH = " in (Select Code_KH From " & Table_K_Naghd & ") "

        Dim SQLREPORT As String
        ' Price_K_Naghd is cast to bigint before it is passed to Get_AH_Harf. The CASE maps
        ' Noe_Pardakht values 0 to 5 to payment labels; any other value, including NULL, leaves
        ' that column NULL.
        SQLREPORT = "SELECT Code_K_Naghd as [کد رسید],Code_Ghabz as [قبض] ,Date_K_Naghd as [تاریخ رسید] ,'" & Replace(xDate, "'", "''") & "' as [تاريخ به حروف] ,Code_KH as [کد خیر] ,Price_K_Naghd as [مبلغ] ,dbo.Get_AH_Harf(cast(Price_K_Naghd as bigint),'ريال') as [مبلغ به حروف] ,Code_SN as [کد صندوق] ,dbo.Get_Name_SN(Code_SN) as [صندوق] " & _
            ",Code_Bank as [کد حساب بانکی] ,dbo.Get_Name_Bank(Code_Bank) as [حساب بانکی] ,Noe_Pardakht as [نوع] ,Code_Fish as [کد چک] ,Date_Fish as [تاریخ چک] ,Bank as [بانک] ,Code_HS as [کد سرفصل],dbo.Get_Name_HS(Code_HS) as [سرفصل کمک]" & _
            ",Code_Fish as [شماره فیش بانکی] ,Matn_K_Naghd as [توضیحات] ,Code_Shobe as [کد شعبه] ,BGN as [وضعیت],dbo.Get_Child(Code_SL_Monasebat) as [مناسبت],dbo.Get_Noe_Komak(Noe_Naghd) as [ارتباط] ,Code_User as [کد کاربر] ,Date_Update as [زمان آخرین تغییرات] ,Save_Setting  " & _
            ",ACC_BGN as [وضعیت حسابداری],Code_K_Taj as [کد سفارش تاج گل],Code_K_Zebh as [کد سفارش ذبح],Code_KHD as [کد خدمات],Code_K_Tahod as [کد تعهد],Code_K_Ghabz as [کد قبض مشارکت]" & _
            vbNewLine & "            ,Code_KD_Ghabz as [کد قبض چاپی],(Select SN_KD_Ghabz From KD_Ghabz G Where G.Code_KD_Ghabz=K_Naghd.Code_KD_Ghabz) as [سریال قبض چاپی] " & _
            vbNewLine & "            ,case Noe_Pardakht When 0 then 'نقد' When 1 then  'نقد و واریز به بانک' When 2 then  'واریز به بانک' When 3 then  'چک' When 4 then  'حواله الکترونیکی' when 5 then 'پرداخت مستقیم به مددجو' end as [شیوه پرداخت خیر]" & _
            vbNewLine & "            ,Code_MA AS [کد مددجو]" & _
              vbNewLine & "            ,Code_Fish as [شماره چک],Date_Fish as [سررسید چک],Code_Hesab as [شماره حساب],Price_Check as [مبلغ چک],dbo.Get_Child(Code_SL_Bank) as [بانک صادر کننده چک],Bank as [شعبه]"

        ' Bank_Shenase receives the record kind and the key column name. Its result goes after the
        ' fixed columns and before the custom report columns.
        SQLREPORT &= Bank_Shenase(Z_SH.Noe_SMA.K_Naghd, "Code_K_Naghd")

        SQLREPORT &= xCls_Custome.Z_Custume_Report(Meform, "K_Naghd") & ", Code_KD_Ghabz as [شماره قبوض چاپی]"

        SQLREPORT &= " FROM " & Table_K_Naghd
        SQLREPORT &= " K_Naghd Where Code_K_Naghd > 0 " & Filter_K_Naghd
        ' Comes after the caller's filter. With Filter_K_Naghd " AND Code_K_Tahod in (...)" and
        ' Code_KH " = 12", the statement ends "... AND Code_K_Tahod in (...) AND Code_KH = 12".
        SQLREPORT &= " AND Code_KH " & Code_KH
        If IS_Report = True Then
            If E_Data.Open_Data(Meform, DS_Report, SQLREPORT, , "دریافت کمک نقدی") = False Then Return Nothing
            ' The report filter reuses the same predicate tail, giving for example " Where Code_KH
            ' = 12".
            Mdl_Reprot_Load(Meform, DS_Report, K_Naghd_R, "رسید دریافت وجه", , True, " Where Code_KH " & Code_KH, "-1", "", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        ' The SQL is returned even when IS_Report is False and nothing was executed.
        Return SQLREPORT
    End Function
    ''' <summary>
    ''' Builds the query over Table_K_Tahod and returns it. With IS_Report True it also runs the
    ''' query, adds the matching cash receipts as a second table and opens the K_Tahod report. The
    ''' paid column sums the K_Naghd rows linked by Code_K_Tahod and is NULL when none exist,
    ''' because SUM over no rows yields NULL.
    ''' </summary>
    Public Function MDL_Report_K_Tahod(MeForm As Form _
                                       , ByVal IS_Report As Boolean _
                                       , Filter_K_Tahod As String _
                                       , Optional ByVal xDate As String = Nothing _
                                       , Optional ByVal Code_KH As String = Nothing _
                                       , Optional ByVal Table_K_Tahod As String = "K_Tahod") As String
        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_Tahod As New DataSet
        Dim SQL_Havale_K_Tahod As String

        SQL_Havale_K_Tahod = "SELECT Code_K_Tahod as [کد تعهد] ,Date_K_Tahod as [تاریخ تعهد] ,Code_KH as [کد خیر] ,Price_K_Tahod as [مبلغ تعهد] ,dbo.Get_Name_HS(Code_HS) as [سرفصل] ,dbo.Get_Name_KT(Code_KT) as [تحصیلدار] ,Date_Tahvil as [موعد تعهد] ,dbo.Get_Child(Code_SL_Tahod) as [نوع تعهد]" & _
        ",Babat_K_Tahod as [بابت] ,Matn_K_Tahod as [توضیحات] ,dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] ,Code_User as [کد کاربر] ,Date_Update as [آخرین تغییرات] ,Save_Setting" & _
        ",(Select Sum(Price_K_Naghd) From K_Naghd Where K_Naghd.Code_K_Tahod =K_Tahod.Code_K_Tahod ) as [پرداختی],Code_Sanad as [شماره سند]  " _
          & Bank_Shenase(Z_SH.Noe_SMA.K_Tahod, " Code_K_Tahod") _
        & xCls_Custome.Z_Custume_Report(MeForm, "K_Tahod") & _
        " FROM " & Table_K_Tahod & " K_Tahod" & _
        " Where Code_K_Tahod > 0 " & Filter_K_Tahod
        If IS_Report = True Then


            If E_Data.Open_Data(MeForm, DS_Tahod, SQL_Havale_K_Tahod, , "تعهدات خیرین") = False Then Return Nothing

            ' The default is set after the main query text is complete. It therefore affects the
            ' cash-receipt query and the report filter, but not the returned SQL.
            If Code_KH = Nothing Then Code_KH = " in (Select Code_KH From " & Table_K_Tahod & ") "

            Dim SQL_Report_K_Naghd As String
            ' Limits cash receipts in two ways: the pledge filter is nested in an IN subquery on
            ' Code_K_Tahod, and Code_KH is applied. Passing False makes MDL_Report_K_Naghd return
            ' text only, without running a query or opening a report.
            SQL_Report_K_Naghd = MDL_Report_K_Naghd(MeForm, False, " AND Code_K_Tahod in(Select Code_K_Tahod From  " & Table_K_Tahod & " Where Code_K_Tahod > 0" & Filter_K_Tahod & ")", "K_Naghd", xDate, Code_KH, "K_Naghd")
            ' The returned text is run on E_Data.Con and filled as another named table in the
            ' DataSet that Open_Data already loaded.
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_Report_K_Naghd, E_Data.Con)
            da_Two_Filter.Fill(DS_Tahod, "دریافت نقدی")

            Mdl_Reprot_Load(MeForm, DS_Tahod, "K_Tahod", "تعهدات خیرین", , True, " Where Code_KH " & Code_KH, "-1", "-1", _
                     "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If


        Return SQL_Havale_K_Tahod
    End Function
    ''' <summary>
    ''' Builds the query over Table_K_Aytam and returns it. With IS_Report True it also runs the
    ''' query, loads receipts from K_Ghabz as a second table and opens the K_Aytam report.
    ''' </summary>
    Public Function MDL_Report_K_Aytam(MeForm As Form _
                                       , ByVal IS_Report As Boolean _
                                       , Filter_K_Aytam As String _
                                       , Optional ByVal Code_KH As String = Nothing _
                                       , Optional ByVal Table_K_Aytam As String = "K_Aytam") As String

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_K_Aytam As New DataSet

        Dim SQL_K_Aytam As String
        SQL_K_Aytam = "Select Code_K_Aytam As [کد] , Date_K_Aytam_Az As [تاریخ شروع] , Date_K_Aytam_Ta As [تاریخ اتمام] , Code_SL_Shive As [شیوه پرداخت] , Code_KH As [کد خیر] , Code_HS_D As [سرفصل درآمد] , dbo.Get_Name_HS(Code_HS_D) As [نام سرفصل درآمد], Code_MA As [کد یتیم] , dbo.Get_Name_MA(Code_MA) As [نام یتیم], Code_HS_H As [سرفصل هزینه] , dbo.Get_Name_HS(Code_HS_H) As [نام سرفصل هزینه] , Modat_Aytam As [زمان پرداخت] , Price_K_Aytam As [مبلغ ماهیانه] , Code_KT As [کد تحصیلدار] , Matn_K_Aytam As [توضیحات] , ACC_BGN As [وضعیت حسابداری] , Code_Shobe As [کد شعبه] , BGN As [وضعیت] , Code_User As [کد کاربر] , Date_Update As [تاریخ آخرین تغییرات]  " _
                       & Bank_Shenase(Z_SH.Noe_SMA.K_Aytam, " Code_K_Aytam") _
                       & xCls_Custome.Z_Custume_Report(MeForm, "K_Aytam") & _
                       " FROM " & Table_K_Aytam & " K_Aytam" & _
                       " Where Code_K_Aytam > 0" & Filter_K_Aytam
        If IS_Report = True Then
            If Code_KH = Nothing Then Code_KH = " in (Select Code_KH From " & Table_K_Aytam & ") "

            If E_Data.Open_Data(MeForm, DS_K_Aytam, SQL_K_Aytam, , "حامیان ایتام") = False Then Return Nothing
            Dim SQL_Report_K_Naghd As String
            ' Filter_K_Aytam is passed unchanged as the K_Ghabz filter, so it must be valid
            ' against both tables. " AND Code_K_Aytam = 3" works because the K_Ghabz query also
            ' selects Code_K_Aytam. Passing False keeps MDL_Report_K_Ghabz from calling back into
            ' this method.
            SQL_Report_K_Naghd = MDL_Report_K_Ghabz(MeForm, Filter_K_Aytam, False, "K_Ghabz")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_Report_K_Naghd, E_Data.Con)
            da_Two_Filter.Fill(DS_K_Aytam, "قبوض ماهیانه")


            Mdl_Reprot_Load(MeForm, DS_K_Aytam, "K_Aytam", "حامیان ایتام", , True, " Where Code_KH " & Code_KH, "-1", 0, _
                     0, 0, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If

        Return SQL_K_Aytam
    End Function
    ''' <summary>
    ''' Follows the same flow as MDL_Report_K_Aytam for Table_K_Tahod_M, but IS_Report is the last
    ''' parameter and defaults to True. No return type is declared, so the result is typed Object:
    ''' either the SQL string or Nothing.
    ''' </summary>
    Public Function MDL_Report_K_Tahod_M(MeForm As Form _
                                         , ByVal Filter_K_Tahod_M As String _
                                         , Optional ByVal Code_KH As String = Nothing _
                                         , Optional ByVal Table_K_Tahod_M As String = "K_Tahod_M" _
                                         , Optional ByVal IS_Report As Boolean = True)

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_K_Tahod_M As New DataSet

        Dim SQL_K_Tahod_M As String
        SQL_K_Tahod_M = "Select Code_K_Tahod_M As [کد] , Date_K_Tahod_M_Az As [تاریخ شروع] , Date_K_Tahod_M_Ta As [تاریخ اتمام] , Code_SL_Shive As [شیوه پرداخت] , Code_KH As [کد خیر] , Code_HS As [سرفصل درآمد]" & _
                        ", Modat_Tahod As [زمان پرداخت] , Price_K_Tahod_M As [مبلغ ماهیانه]" & _
                        ", dbo.Get_Child(Code_SL_Tahod) As [نوع تعهد] , Code_KT As [کد تحصیلدار] , Matn_K_Tahod_M As [توضیحات] , ACC_BGN As [وضعیت حسابداری] , Code_Shobe As [کد شعبه] , BGN As [وضعیت] , Code_User As [کد کاربر] , Date_Update As [تاریخ آخرین تغییرات]   " _
                       & Bank_Shenase(Z_SH.Noe_SMA.K_Tahod_M, "Code_K_Tahod_M") _
                       & xCls_Custome.Z_Custume_Report(MeForm, "K_Tahod_M") & _
                        "FROM " & Table_K_Tahod_M & " K_Tahod_M" & _
                        " Where Code_K_Tahod_M > 0" & Filter_K_Tahod_M
        If IS_Report = True Then
            If Code_KH = Nothing Then Code_KH = " in (Select Code_KH From " & Table_K_Tahod_M & ") "

            If E_Data.Open_Data(MeForm, DS_K_Tahod_M, SQL_K_Tahod_M, , "تعهدات مستمر") = False Then Return Nothing
            Dim SQL_Report_K_Naghd As String
            ' As in MDL_Report_K_Aytam, the filter is reused unchanged against K_Ghabz. It must
            ' only use columns that K_Ghabz also has, such as Code_K_Tahod_M.
            SQL_Report_K_Naghd = MDL_Report_K_Ghabz(MeForm, Filter_K_Tahod_M, False, "K_Ghabz")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_Report_K_Naghd, E_Data.Con)
            da_Two_Filter.Fill(DS_K_Tahod_M, "قبوض ماهیانه")


            Mdl_Reprot_Load(MeForm, DS_K_Tahod_M, "K_Tahod_M", "تعهدات مستمر", , True, " Where Code_KH " & Code_KH, "-1", 0, _
                "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return SQL_K_Tahod_M
    End Function
    ''' <summary>
    ''' Builds the query over Table_K_Tahod_H and returns it. With IS_Report True it also runs the
    ''' query and opens the K_Tahod_H report, with no second table.
    ''' </summary>
    Public Function MDL_Report_K_Tahod_H(MeForm As Form _
                                         , ByVal Filter_K_Tahod_H As String _
                                         , Optional ByVal Code_KH As String = Nothing _
                                         , Optional ByVal Table_K_Tahod_H As String = "K_Tahod_H" _
                                         , Optional ByVal IS_Report As Boolean = True)

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_K_Tahod_H As New DataSet

        Dim SQL_K_Tahod_H As String
        SQL_K_Tahod_H = "SELECT Code_K_Tahod_H as [کد تعهد] ,Date_K_Tahod_H as [تاریخ] ,Code_KH as [کد خیر] ,dbo.Get_Name_HS(Code_HS) as [سرفصل] ,Code_KT as [کد تحصیلدار] ,dbo.Get_Name_KT(Code_KT) as [تحصیلدار] ,Date_Tahvil as [تاریخ تحویل] ,dbo.Get_Child(Code_SL_Tahod) as [نوع تعهد] ,Matn_K_Tahod_H as [توضیحات] ,Code_K as [کد کالا] ,Sharh_K as [شرح کالا] ,Num_F as [مقدار] ,Price_K_Tahod_H as [مبلغ هر واحد] ,Code_Shobe as [کد شعبه] ,BGN as [بایگانی] ,Code_User as [کد کاریر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting ,ACC_BGN ,dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] ,Code_Dore as [دوره مالی] " _
                       & Bank_Shenase(Z_SH.Noe_SMA.K_Tahod_H, "Code_K_Tahod_H") _
                                & xCls_Custome.Z_Custume_Report(MeForm, "K_Tahod_H") & _
        "FROM " & Table_K_Tahod_H & " K_Tahod_H" & _
        " Where Code_K_Tahod_H > 0" & Filter_K_Tahod_H
        ' Unlike the sibling builders, this default is applied before the IS_Report check, though
        ' only the report filter reads it.
        If Code_KH = Nothing Then Code_KH = " in (Select Code_KH From " & Table_K_Tahod_H & ") "

        If IS_Report = True Then
            If E_Data.Open_Data(MeForm, DS_K_Tahod_H, SQL_K_Tahod_H, , "تعهدات غیر نقدی") = False Then Return Nothing


            Mdl_Reprot_Load(MeForm, DS_K_Tahod_H, "K_Tahod_H", "تعهدات غیر نقدی", , True, " Where Code_KH " & Code_KH, "-1", 0, _
               "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If

        Return SQL_K_Tahod_H
    End Function
    ''' <summary>
    ''' Builds the order query over Table_K_Taj with a LEFT JOIN to K_Taj_Marhom, so orders without
    ''' a matching Code_K_Taj_Marhom are kept with a NULL name. With IS_Report True it also loads
    ''' the linked cash receipts and opens the K_Taj report.
    ''' </summary>
    Public Function MDL_Report_K_Taj(MeForm As Form _
                       , ByVal IS_Report As Boolean _
                       , Filter_K_Taj As String _
                       , Optional ByVal Code_KH As String = Nothing _
                       , Optional ByVal Table_K_Taj As String = "K_Taj") As String

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_K_Taj As New DataSet

        Dim SQL_K_Taj As String
        SQL_K_Taj = "Select Code_K_Taj As [کد سفارش] , Date_K_Taj As [تاریخ سفارش] , Code_KH As [کد خیر] , Price_K_Taj As [مبلغ] , dbo.Get_Name_HS(Code_HS) As [سرفصل] , dbo.Get_Child(Code_SL_Marasem) As [نوع مراسم] , dbo.Get_Child(Code_SL_Taj) As [نوع سفارش] , Date_Marasem As [تاریخ مراسم] , Date_Tahvil As [تاریخ برگشت] , Name_K_Taj_Marhom As [مرحوم/مرحومه] , Code_KT As [تحصیلدار] , dbo.Get_ADD(ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed) As [آدرس مراسم] , Name_Taj As [اهدا کننده]" & _
                    ", Name_Sefaresh As [سفارش دهنده] , Tel1 As [تلفن] , Tel2 As [تلفن 2] , Mobile As [همراه] , Matn_K_Taj As [توضیحات] , Code_SL_Shive As [شیوه پرداخت] , Code_User As [کد کاربر] , Date_Update As [تاریخ آخرین تغییرات] , Save_Setting " _
                     & Bank_Shenase(Z_SH.Noe_SMA.K_Taj, "Code_K_Taj") _
                    & xCls_Custome.Z_Custume_Report(MeForm, "K_Taj") & _
                " FROM " & Table_K_Taj & " K_Taj Left Join K_Taj_Marhom On  K_Taj.Code_K_Taj_Marhom = K_Taj_Marhom.Code_K_Taj_Marhom Where Code_K_Taj > 0" & Filter_K_Taj

        If IS_Report = True Then


            If E_Data.Open_Data(MeForm, DS_K_Taj, SQL_K_Taj, , "سفارش تاج گل") = False Then Return Nothing

            If Code_KH = Nothing Then Code_KH = " in (Select Code_KH From " & Table_K_Taj & ") "

            Dim SQL_Report_K_Naghd As String
            ' Cash receipts are limited to orders that pass the same filter, through Code_K_Taj,
            ' and to Code_KH.
            SQL_Report_K_Naghd = MDL_Report_K_Naghd(MeForm, False, " AND Code_K_Taj in(Select Code_K_Taj From  " & Table_K_Taj & " Where Code_K_Taj > 0" & Filter_K_Taj & ")", "K_Naghd", , Code_KH, "K_Naghd")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_Report_K_Naghd, E_Data.Con)
            da_Two_Filter.Fill(DS_K_Taj, "دریافت نقدی")

            ' The report filter applies Code_KH and Filter_K_Taj together in one subquery. With
            ' Code_KH " = 7" and filter " AND Price_K_Taj > 0" it reads "Where Code_KH In (Select
            ' Code_KH From K_Taj Where Code_KH = 7 AND Price_K_Taj > 0)". This subquery and the
            ' one on the cash-receipt line have no join, so the filter cannot use K_Taj_Marhom
            ' columns.
            Mdl_Reprot_Load(MeForm, DS_K_Taj, "K_Taj", "سفارش تاج گل", , True, " Where Code_KH In (Select Code_KH From  " & Table_K_Taj & " Where Code_KH " & Code_KH & " " & Filter_K_Taj & ")", "-1", 0, _
                     "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If


        Return SQL_K_Taj
    End Function
    ''' <summary>
    ''' Builds the query over Table_K_Zebh and returns it. With IS_Report True it loads cash
    ''' receipts linked by Code_K_Zebh and opens the K_Zebh report, following the same steps as
    ''' MDL_Report_K_Tahod.
    ''' </summary>
    Public Function MDL_Report_K_Zebh(MeForm As Form _
                       , ByVal IS_Report As Boolean _
                       , Filter_K_Zebh As String _
                       , Optional ByVal Code_KH As String = Nothing _
                       , Optional ByVal Table_K_Zebh As String = "K_Zebh") As String

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_K_Zebh As New DataSet

        Dim SQL_K_Zebh As String
        SQL_K_Zebh = "Select Code_K_Zebh  As [رسید], Date_K_Zebh  As [تاریخ ثبت], Code_HS  As [کد حساب], Code_KH  As [کد خیر], dbo.Get_Child(Code_SL_Noe)  As [نوع ذبح], Num_Zebh  As [تعداد], Vazn  As [وزن], Price_K_Zebh  As [مبلغ هر کیلو], Niat  As [نیت], Sefaresh  As [سفارش دهنده], IS_Jigar  As [جگر], IS_Kale  As [کله و پاچه], IS_Ran  As [ران], IS_Shaghe  As [شقه], Gosht  As [گوشت به وزن], dbo.Get_Child(Code_SL_Mohal)  As [محل ذبح], Code_SL_Shive  As [شیوه پرداخت], ADD_K_Zebh  As [آدرس], Matn_K_Zebh  As [توضیحات], Pelak_Zebh As [پلاک ذبح], Zebh_Pelak  As [ذبح-شماره پلاک], Zebh_Date  As [ذبح-تاریخ], dbo.Get_Child(Code_SL_Ghasab)  As [ذبح-قصاب], Zebh_Vazn  As [ذبح-وزن], Zebh_Matn  As [ذبح-توضیحات], Tahvil_Name  As [تحویل-گیرنده], Tahvil_Date  As [تحویل-تاریخ], T_IS_Jigar  As [تحویل-جگر], T_IS_Kale  As [تحویل-کله و پاچه], T_IS_Ran  As [تحویل-ران], T_IS_Shaghe  As [تحویل-شقه], Tahvil_Vazn  As [تحویل-وزن گوشت], Tahvil_Matn  As [تحویل-توضیحات], BGV, BGN, Code_Shobe, Code_User  As [کد کاربر], Date_Update  As [تاریخ آخرین تغییرات], Save_Setting, Level_U, ACC_BGN  " _
                     & Bank_Shenase(Z_SH.Noe_SMA.K_Zebh, "Code_K_Zebh") _
                    & xCls_Custome.Z_Custume_Report(MeForm, "K_Zebh") & _
                    " FROM " & Table_K_Zebh & " K_Zebh" & _
                    " Where Code_K_Zebh > 0 " & Filter_K_Zebh

        If IS_Report = True Then


            If E_Data.Open_Data(MeForm, DS_K_Zebh, SQL_K_Zebh, , "سفارش ذبح قربانی") = False Then Return Nothing

            If Code_KH = Nothing Then Code_KH = " In (Select Code_KH From " & Table_K_Zebh & ") "

            Dim SQL_Report_K_Naghd As String
            SQL_Report_K_Naghd = MDL_Report_K_Naghd(MeForm, False, " AND Code_K_Zebh in(Select Code_K_Zebh From  " & Table_K_Zebh & " Where Code_K_Zebh > 0" & Filter_K_Zebh & ")", "K_Naghd", , Code_KH, "K_Naghd")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_Report_K_Naghd, E_Data.Con)
            da_Two_Filter.Fill(DS_K_Zebh, "دریافت نقدی")

            Mdl_Reprot_Load(MeForm, DS_K_Zebh, "K_Zebh", "سفارش ذبح قربانی", , True, " Where Code_KH " & Code_KH, "-1", 0, _
                     "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")

        End If


        Return SQL_K_Zebh
    End Function
    ''' <summary>
    ''' Builds the invoice header query over Table_Havale and always aliases it S_Khadamat. The
    ''' correlated KD_Ghabz subquery and Filter_Havale can therefore refer to S_Khadamat whatever
    ''' the real table name is. With IS_Report True it also loads invoice lines and the service list
    ''' and opens K_Khadamat_R.
    ''' </summary>
    Public Function MDL_Report_K_Khadamat(Meform As Form, ByVal IS_Report As Boolean, ByVal Filter_Havale As String, Optional ByVal Table_Havale As String = "S_Khadamat", Optional ByVal Table_Havale_DTL As String = "S_Khadamat_DTL") As String

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_Report As New DataSet

        Dim SQL_KH_Havale As String = "Select Distinct Code_KHD As [شماره فاکتور] ,Date_KHD As [تاریخ فاکتور] ,SN_KHD As [سریال] ,dbo.Get_Name_HS(Code_HS) As [سرفصل] ,Code_KH As [کد خیر] ,dbo.Get_Child(Code_SL_Proje) As [پروژه] ,Sharh_KHD As [توضیحات] ,Name_KHD As [خیر] ,Tavasot As [توسط] ,Tel As [نلفن] ,Takhfif_KHD As [تخفیف] ,Price_Kol As [قابل پرداخت] ,BGM As [وضعیت] ,Code_User As [کد کاربر] ,Date_Update As [تاریخ آخرین تغییرات] ,Save_Setting " _
        & " ,Code_Shobe As [شعبه] ,ACC_BGN As [وضعیت حسابداری] " & _
        vbNewLine & "        ,Code_KD_Ghabz as [کد قبض چاپی],(Select SN_KD_Ghabz From KD_Ghabz G Where G.Code_KD_Ghabz=S_Khadamat.Code_KD_Ghabz) as [سریال قبض چاپی]" _
        & Bank_Shenase(Z_SH.Noe_SMA.K_Khadamat, "Code_KHD") _
          & xCls_Custome.Z_Custume_Report(Meform, "S_Khadamat") & _
        "FROM " & Table_Havale & " As S_Khadamat Where Code_KHD > 0 " & Filter_Havale

        If IS_Report = True Then

            If E_Data.Open_Data(Meform, DS_Report, SQL_KH_Havale, , "فاکتور خدمات") = False Then Return Nothing

            ' Lines are read from Table_Havale_DTL without any WHERE, so every line of every
            ' invoice is loaded, not only those of the filtered headers.
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand("Select ID_KH As [کد],Code_KHD As [شماره فاکتور],Code_KHDS As [کد خدمات],Sharh As [شرح خدمات],Price As [مبلغ],Takhfif As [تخفیف],Num_KH As [مقدار],SN_KHS As [فیلد 1],SN2_KHS As [فیلد 2] FROM " & Table_Havale_DTL, E_Data.Con)
            da_Two_Filter.Fill(DS_Report, "اقلام فاکتور")
            ' The service list always comes from S_Khadamat_List, whatever table names were
            ' passed.
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand("Select Code_KHDS As [کد خدمات] ,Name_KHDS As [نام خدمات] ,dbo.Get_Child(Code_SL_Vahed) As [واحد شمارش] ,Price_KHDS As [مبلغ پیش فرض] ,Code_User As [کد کاربر] ,Date_Update As [تاریخ آخرین تغییرات] ,Save_Setting From S_Khadamat_List ", E_Data.Con)
            da_Two_Filter.Fill(DS_Report, "خدمات")

            ' Nests the header condition. For example, filter " AND Code_KH = 4" gives "Where
            ' Code_KH in(Select Code_KH FROM S_Khadamat As S_Khadamat Where Code_KHD > 0 AND
            ' Code_KH = 4)".
            Mdl_Reprot_Load(Meform, DS_Report, "K_Khadamat_R", "گزارش خدمات خیرین", , True, " Where Code_KH in(Select Code_KH FROM " & Table_Havale & " As S_Khadamat Where Code_KHD > 0 " & Filter_Havale & ")", "-1", "-1", _
                "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")

        End If
        Return SQL_KH_Havale
    End Function
    ''' <summary>
    ''' Shows figures already aggregated in the table named by TMP_Table_Maly. The name is spliced
    ''' into both the query and the report filter, so the table must exist with Code_KH and the
    ''' seven summary columns.
    ''' </summary>
    Public Sub MDL_Report_K_Maly(MeForm As Form, TMP_Table_Maly As String)
        Dim DS_Report As New DataSet
        If E_Data.Open_Data(MeForm, DS_Report, "Select Code_KH As [کد خیر], Sum_Price As [جمع کمکها], Max_Price As [بیشترین کمک], Min_Price As [کمترین کمک], AVG_Price As [میانگین کمک], Count_Price As [تعداد کمک], Min_Date As [اولین کمک], Max_Date As [آخرین کمک] from " & TMP_Table_Maly, , "گزارش مالی") = False Then Exit Sub

        Mdl_Reprot_Load(MeForm, DS_Report, "K_Maly", "گزارش مالی کمکهای خیرین", , True, " Where Code_KH In(Select Code_KH From " & TMP_Table_Maly & " )  ", "-1", 0, _
            "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
    End Sub
    ''' <summary>
    ''' Builds the receipt query over Name_Table and returns it. With IS_Report True it runs the
    ''' query, then asks six related builders for their SQL with IS_Report False. It fills one extra
    ''' table per kind into DS_Ghabz and opens a report whose layout depends on Name_Table.
    ''' </summary>
    Public Function MDL_Report_K_Ghabz(Meform As Form, ByVal Filter_K_Ghabz As String, ByVal IS_Report As Boolean, Optional ByVal Name_Table As String = "K_Ghabz") As String

        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_Ghabz As New DataSet

        Dim SQL_K_Ghabz As String
        ' BGN is selected twice: once raw and once passed through dbo.Get_Ghabz_Noe.
        SQL_K_Ghabz = "Select Code_K_Ghabz As [رسید],Code_KH As [کد خیر],Code_KT As [کد تحصیلدار],Date_K_Ghabz As [تاریخ],Babat As [بابت],BGN,dbo.Get_Ghabz_Noe(BGN) As [وضعیت],Price As [مبلغ]"


        SQL_K_Ghabz &= ",dbo.Get_AH_Harf(cast(Price As bigint),'ريال') as [مبلغ به حروف],Date_K_Ghabz_V as [تاریخ وصول],Code_HS as [ارتباط با حسابداری],dbo.Get_Name_HS(Code_HS) as [سرفصل],Code_Sanad as [شماره سند]"

        SQL_K_Ghabz &= ",Code_K_Aytam as [کد حامیان ایتام],Code_K_Tahod_M as [کد تعهدات مستمر],Code_K_Tahod as [کد تعهد],Code_K_Taj as [کد سفارش تاج گل],Code_K_Zebh as [کد ثبت قربانی],Code_KHD as [کد خدمات]"
        SQL_K_Ghabz &= ",Date_Mojadad as [تاریخ عملیات مجدد],Matn_Mojadad as [علت مراجعه مجدد],Date_Update as [تاریخ آخرین تغییرات],Code_User as [کاربر] "


        SQL_K_Ghabz &= Bank_Shenase(Z_SH.Noe_SMA.K_Ghabz, "Code_K_Ghabz")
        SQL_K_Ghabz &= xCls_Custome.Z_Custume_Report(Meform, "K_Ghabz")
        ' Each later subquery repeats "From Name_Table K_Ghabz Where Code_K_Ghabz > 0" followed by
        ' the filter, so Filter_K_Ghabz can use the alias K_Ghabz in every one of them.
        SQL_K_Ghabz &= "From " & Name_Table & " K_Ghabz Where Code_K_Ghabz > 0 " & Filter_K_Ghabz
        If IS_Report = True Then
            If E_Data.Open_Data(Meform, DS_Ghabz, SQL_K_Ghabz, , "قبوض مشارکت") = False Then Return Nothing

            ' Each related kind is limited to the ids that the filtered receipts reference. A
            ' receipt tied to another kind adds a NULL to the IN list, and NULL never matches, so
            ' such receipts select no rows here.
            SQL_K_Ghabz = MDL_Report_K_Aytam(Meform, False, " AND Code_K_Aytam in (Select Code_K_Aytam From " & Name_Table & " K_Ghabz Where Code_K_Ghabz > 0 " & Filter_K_Ghabz & ") ", , "K_Aytam")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_K_Ghabz, E_Data.Con)
            da_Two_Filter.Fill(DS_Ghabz, "حامیان ایتام")

            ' An empty filter is passed here, so every row of K_Tahod_M is loaded, not only rows
            ' the receipts reference.
            SQL_K_Ghabz = MDL_Report_K_Tahod_M(Meform, "", , "K_Tahod_M", False)
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_K_Ghabz, E_Data.Con)
            da_Two_Filter.Fill(DS_Ghabz, "تعهدات مستمر")

            SQL_K_Ghabz = MDL_Report_K_Tahod(Meform, False, " AND Code_K_Tahod in (Select Code_K_Tahod From " & Name_Table & " K_Ghabz Where Code_K_Ghabz > 0 " & Filter_K_Ghabz & ") ", , , "K_Tahod")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_K_Ghabz, E_Data.Con)
            da_Two_Filter.Fill(DS_Ghabz, "تعهدات خیرین")

            SQL_K_Ghabz = MDL_Report_K_Zebh(Meform, False, " AND Code_K_Zebh in (Select Code_K_Zebh From " & Name_Table & " K_Ghabz Where Code_K_Ghabz > 0 " & Filter_K_Ghabz & ") ", , "K_Zebh")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_K_Ghabz, E_Data.Con)
            da_Two_Filter.Fill(DS_Ghabz, "سفارش ذبح")


            SQL_K_Ghabz = MDL_Report_K_Taj(Meform, False, " AND Code_K_Taj in (Select Code_K_Taj From " & Name_Table & " K_Ghabz Where Code_K_Ghabz > 0 " & Filter_K_Ghabz & ") ", , "K_Taj")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_K_Ghabz, E_Data.Con)
            da_Two_Filter.Fill(DS_Ghabz, "سفارش تاج گل")


            SQL_K_Ghabz = MDL_Report_K_Khadamat(Meform, False, " AND Code_KHD in (Select Code_KHD From " & Name_Table & " K_Ghabz Where Code_K_Ghabz > 0 " & Filter_K_Ghabz & ") ", "S_Khadamat", "S_Khadamat_DTL")
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand(SQL_K_Ghabz, E_Data.Con)
            da_Two_Filter.Fill(DS_Ghabz, "سفارش خدمات")

            Dim Filters As String
            ' A " Where ..." fragment that limits Code_KH to the filtered receipts; the same
            ' fragment is passed to either layout.
            Filters = " Where Code_KH In(Select Code_KH From " & Name_Table & " K_Ghabz Where Code_K_GHabz > 0 " & Filter_K_Ghabz & ")"
            ' A table name other than the default selects the K_Ghabz_R layout; the default
            ' K_Ghabz selects the K_Ghabz layout.
            If Name_Table <> "K_Ghabz" Then
                Mdl_Reprot_Load(Meform, DS_Ghabz, "K_Ghabz_R", "گزارش قبوض مشارکت", , True, Filters, "-1", 0, "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
            Else
                Mdl_Reprot_Load(Meform, DS_Ghabz, "K_Ghabz", "چاپ قبوض ماهیانه", , True, Filters, "-1", 0, "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
            End If

        End If

        ' With IS_Report False this is the receipt query. With True the variable was reused for
        ' each related query, so it holds the last one, built by MDL_Report_K_Khadamat.
        Return SQL_K_Ghabz
    End Function
    ''' <summary>
    ''' Builds the query over KD_Daste and returns it. With IS_Report True it also loads KD_Ghabz
    ''' rows and opens KD_Daste_R. Filter_SQL is appended to both queries, so it must use columns
    ''' found in both tables, such as Code_KD_Daste.
    ''' </summary>
    Public Function MDL_Report_KD_Daste(Meform As Form, IS_Report As Boolean, Filter_SQL As String) As String
        Dim da_Two_Filter As New SqlClient.SqlDataAdapter
        Dim DS_Report As New DataSet

        ' The multi-line literal keeps its line breaks and indentation inside the SQL text, and
        ' SQL Server treats them as whitespace.
        Dim SQL_KH_Havale As String = "SELECT Code_KD_Daste as [کد دسته]
            ,Name_KD_Daste as [نام دسته قبض]
            ,dbo.Get_Child(Code_SL_NoeG) as [نوع دسته قبض]
            ,First_Code as [از شماره]
            ,End_Code as [تا شماره]
            ,Code_SN as [کد صندوق]
            ,Date_KD_Daste as [تاریخ ثبت]
            ,Matn_KD_Daste as [توضیحات]
            ,BGN as [وضعیت]
            ,Code_User as [کد کاربر]
            ,Date_Update as [تاریخ آخرین تغییرات]
            ,Save_Setting
            ,Code_Shobe as [کد شعبه]
            " & xCls_Custome.Z_Custume_Report(Meform, "KD_Daste")

        SQL_KH_Havale &= "FROM KD_Daste Where Code_KD_Daste  > 0 " & Filter_SQL

        If IS_Report = True Then
            If E_Data.Open_Data(Meform, DS_Report, SQL_KH_Havale, , "دسته قبض") = False Then Return Nothing

            ' The usage column joins up to three labels, one for each table whose Code_KD_Ghabz
            ' matches, each followed by the matching key. ISNULL turns a missing match into ''.
            ' For a receipt used only by K_Naghd row 42, the column is the cash label followed by
            ' 42. The K_Naghd subquery takes TOP 1, while the K_Havale and S_Khadamat subqueries
            ' need at most one matching row each, or SQL Server fails the query.
            da_Two_Filter.SelectCommand = New SqlClient.SqlCommand("SELECT Code_KD_Ghabz as [کد قبض]
                ,Code_KD_Daste as [کد دسته]
                ,SN_KD_Ghabz as [سریال قبض]
                ,Date_KD_Tahvil as [تاریخ تحویل]
                ,Code_KT as [کد تحصیلدار]
                ,Matn_KD_Tahvil as [توضیحات تحویل]
                ,Date_KD_Tasvie as [تاریخ تسویه]
                ,Matn_KD_Tasvie as [توضیحات تسویه]
                ,Price_KD_Ghabz as [مبلغ]
                ,Isnull((Select top 1 'کمک نقدی ' + ltrim(Code_K_Naghd) From K_Naghd Where K_Naghd.Code_KD_Ghabz = KD_Ghabz.Code_KD_Ghabz),'')+Isnull((Select 'حواله غیر نقدی ' + Ltrim(Code_KA) From K_Havale Where K_Havale.Code_KD_Ghabz = KD_Ghabz.Code_KD_Ghabz),'')+Isnull((Select 'فاکتور خدمات ' + Ltrim(Code_KHD) From S_Khadamat Where S_Khadamat.Code_KD_Ghabz = KD_Ghabz.Code_KD_Ghabz),'') as [استفاده]
                ,ACC_BGN as [وضعیت مالی]
                ,BGN as [وضعیت قبض]
                ,Code_User as [کد کاربر]
                ,Code_Shobe as [کد شعبه]
                ,Date_Update as [تاریخ آخرین تغییرات]
                ,Save_Setting " & vbNewLine & "                FROM KD_Ghabz Where Code_KD_Daste > 0 " & Filter_SQL, E_Data.Con)
            da_Two_Filter.Fill(DS_Report, "قبوض")
            ' No Code_KH fragment is built here. The positions other builders use for filters
            ' receive "-1", "-1" and "".
            Mdl_Reprot_Load(Meform, DS_Report, "KD_Daste_R", "گزارش قبوض چاپی", , True, "-1", "-1", "", _
                "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return SQL_KH_Havale
    End Function
End Module
