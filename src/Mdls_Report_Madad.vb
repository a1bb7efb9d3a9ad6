Imports System.Data.SqlClient
Imports ESH.Data
''' <summary>
''' Builds SQL SELECT text for the client-assistance record tables. On request it also runs that
''' text into a DataSet and passes the DataSet to Mdl_Reprot_Load, along with filters for related
''' people. Most functions share one shape: a column list with Persian aliases, extra columns from
''' xCls_Custome.Z_Custume_Report, a positive-key condition plus a caller filter, then either return
''' the text (IS_Report False) or fill, build person filters and load the report. The payment,
''' voucher, deduction and loan reports reuse MDL_Report_M_Mosavabe as a query builder, and it in
''' turn reuses MDL_Report_M_Darkhast. Every filter argument is raw SQL appended after a condition,
''' so it must start with AND or be empty.
''' </summary>
Module Mdls_Report_Madad

    ''' <summary>
    ''' Gathers M_HG slips, their detail lines and the loan installments due in the same month, and
    ''' on newer servers a pivot of amounts by item title. HG_Filter is appended after Code_M_HG
    ''' &gt; 0 in every query, so any column it names must exist in both Name_Table and
    ''' Name_Table_DTL.
    ''' </summary>
    Public Function MDL_Report_M_HG(Meform As Form, IS_Report As Boolean, Optional Name_Table As String = "M_HG", Optional Name_Table_DTL As String = "M_HG_DTL", Optional HG_Filter As String = "") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        ' Distinct drops rows that are identical in every selected column. BGN is shifted by 100
        ' before Get_Ghabz_Noe, so a BGN of 2 is passed as 102. When IS_Report is False this text
        ' is returned untouched and nothing is run.
        Dim Strsql As String = "Select Distinct Code_M_HG As [فیش],Date_M_HG As [تاریخ],Code_M As [کد پرونده],dbo.Get_Name_M(Code_M) As [نام سرپرست],Matn_M_HG As [بابت],Price_M_HG [مبلغ],dbo.Get_Ghabz_Noe(100 + BGN) [وضعیت],Date_M_HG_P As [تاریخ پرداخت],Matn_Blocke As [علت بلوکه],Date_Update As [تاریخ آخرین تغییرات],Code_User As [کاربر] " &
                    "From " & Name_Table & " M Where Code_M_HG > 0 " & HG_Filter
        ' Only this branch touches the database, and inside it Strsql is reassigned several times.
        If IS_Report Then
            ' A failed open returns Nothing, so callers must accept Nothing as well as query text.
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "فیش مستمری") = False Then Return Nothing
            ' Three correlated subqueries attach the linked M_Kasr record's month count, its full
            ' amount and what has been paid so far. The total is Price_M_Kasr times Num_Mah, for
            ' example 500 × 6 = 3000. That subquery is not aggregated, so at most one M_Kasr row
            ' may share a Code_M_Kasr, or SQL Server raises an error. The paid sum reads M_HG_DTL
            ' by fixed name and is NULL for lines whose Code_M_Kasr is 0.
            Strsql = "Select ID_M_HG As [کد],Code_M_HG As [فیش],Title_HG As [نوع],Code_HS_M As [کد سرفصل],dbo.Get_Name_HS(Code_HS_M) As [سرفصل],Price As [مبلغ]
                ,Code_M_Kasr As [کد کسر و اضافات],Code_K_Aytam As [کد ایتام],Code_M_Avamel As [کد عوامل],Code_Zakhire As [کد ذخایر]
                ,(SELECT MAX(Num_Mah) FROM M_Kasr X WHERE X.Code_M_Kasr = M.Code_M_Kasr) AS [ماه]
                ,(SELECT Price_M_Kasr * Num_Mah FROM M_Kasr X WHERE X.Code_M_Kasr = M.Code_M_Kasr) AS [جمع کل]
                ,(SELECT SUM(Price) FROM M_HG_DTL X WHERE X.Code_M_Kasr = M.Code_M_Kasr AND X.Code_M_Kasr > 0 ) AS [پرداخت شده]
                From " & Name_Table_DTL & " M Where Code_M_HG > 0 " & HG_Filter
            ' Each query reuses E_Data.Con. SqlDataAdapter.Fill opens a closed connection itself
            ' and closes it again afterwards, and it leaves an already open one open.
            Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
            ' The name given to Fill becomes the DataTable name inside DS. Mdl_Reprot_Load later
            ' receives all of these tables together.
            Da.Fill(DS, "اقلام فیش")
            ' Installments come from M_Vam_G for loans referenced by the filtered slips. Only
            ' those whose due date shares its first seven characters with the slip date are kept,
            ' compared as text. Code_M_Vam > 0 leaves out slips with no loan.
            Strsql = "SELECT ID_G_Vam as [کد قسط],Code_G_Vam as [شماره قسط],Code_M_VAM as [کد وام],Price_G_Vam as [مبلغ قسط],Date_G_Vam as [تاریخ سررسید],Date_G_Pardakht as [تاریخ پرداخت],Matn_G_Vam as [توضیحات]
            ,Code_Shobe as [کد شعبه],BGN as [وضعیت],Code_User as [کد کاربر],Date_Update as [تاریخ آخرین تغییرات],Save_Setting ,ACC_BGN as [وضعیت حسابداری] 
            FROM M_Vam_G Where Code_M_VAM in(Select Code_M_Vam FROM " & Name_Table & " M Where Code_M_Vam > 0  AND Left(Date_G_Vam,7) = Left(Date_M_HG,7) " & HG_Filter & " )"
            Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
            ' Installment rows sit beside the slip and detail tables in the same DataSet.
            Da.Fill(DS, "اقساط")
            ' T_Name comes from E_Public.Get_TMP_Name and is used both to create the view and for
            ' the cleanup call in Finally.
            Dim T_Name As String = E_Public.Get_TMP_Name(Name_Table_DTL, False)
            ' The pivot table is only produced when Version_SQL exceeds 12. Otherwise DS holds
            ' three tables and the report is loaded without the pivot.
            If Version_SQL > 12 Then

                ' The view holds the filtered slip codes, so the dynamic pivot below can refer to
                ' the filter by view name alone. The pivot text lives inside a quoted literal, and
                ' inlining HG_Filter there would require doubling any quotes it contains. If
                ' creating the view fails, the function returns Nothing before any report is
                ' shown.
                If E_Data.ExecuteNonquery(Meform, " CREATE VIEW " & T_Name & " AS SELECT Code_M_HG FROM " & Name_Table_DTL & " M WHERE M.Code_M_HG > 0 " & HG_Filter) = False Then Return Nothing
                Try
                    ' @cols holds every distinct Title_HG in Name_Table_DTL, bracketed by
                    ' QUOTENAME and joined with commas. STUFF removes the leading comma, so titles
                    ' A and B give [A],[B]. Headings therefore cover all titles in the table, even
                    ' those absent from the filtered slips, whose cells come out NULL. PIVOT sums
                    ' Price for each title per Code_M_HG and Code_M pair, reading M_HG_DTL and
                    ' M_HG by fixed name.
                    Strsql = "DECLARE @cols AS NVARCHAR(MAX), @query  AS NVARCHAR(MAX)
                select @cols = STUFF((SELECT distinct ',' + QUOTENAME(Title_HG) from (Select Title_HG from " & Name_Table_DTL & ") d FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)') ,1,1,'')
                Set @query = 'SELECT * FROM (Select M_HG.Code_M_HG,Code_M,Title_HG,Price from M_HG_DTL M inner Join M_HG ON M_HG.Code_M_HG = M.Code_M_HG WHERE M.Code_M_HG IN(SELECT * FROM " & T_Name & " ) ) as s PIVOT (SUM(Price) FOR Title_HG IN ('+ @cols +'))AS p'
                exec (@query)"
                    Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
                    ' CommandTimeout is in seconds; 200 lets the dynamic pivot run well past the
                    ' default of 30.
                    Da.SelectCommand.CommandTimeout = 200
                    Da.Fill(DS, "لیست ستونی مستمری")
                Finally
                    ' Running this in Finally means the view name is handed to Del_Filde whether
                    ' Fill succeeds or throws. Its result is not checked.
                    E_Data.ExecuteNonquery(Meform, " Del_Filde " & T_Name)
                End Try
            End If
            ' This report passes CStr(0) in the two filter positions where the other reports pass
            ' built filters or "-1".
            Call Mdl_Reprot_Load(Meform, DS, "M_HG", "چاپ فیش مستمری", "", True, "-1", "-1", "-1", CStr(0), CStr(0), "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        ' With IS_Report True, this is the last query assigned, not the slip query built first.
        ' That is the pivot on newer servers and the installment query otherwise.
        Return Strsql
    End Function
    ''' <summary>
    ''' Runs the M_Paziresh admission list and loads it with "-1" in every filter position. As a Sub
    ''' it returns nothing, so it cannot serve as a query builder.
    ''' </summary>
    Public Sub MDL_Report_M_Paziresh(Meform As Form, Filter_Paziresh As String, Optional Table_Paziresh As String = "M_Paziresh")
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet
        ' Z_Custume_Report text is spliced between the last fixed column and FROM. Whatever it
        ' returns must therefore continue the column list, for example by starting with a comma,
        ' or be empty.
        Dim Strsql As String = "Select Code_Paziresh as [کد پذیرش], Date_Paziresh as [تاریخ پذیرش], Code_SL_Mohageg as [کد کحقق], Name_Paziresh as [نام], Fame_Paziresh as [نام خانوداگی], IS_MAN as [جنسیت], Shenasname as [شماره شناسنامه]
            ,Father as [نام پدر], Code_Meli as [کد ملی], Date_Tavalod as [تاریخ تولد], Mobile as [همراه], Hamsar as [نام همسر], Code_SL_Sahm as [کد سهم], Matn_Paziresh as [توضیحات]
            ,Code_User as [کد کاربر] ,Date_Update as [آخرین تغییرات] ,Save_Setting, BGN as [وضعیت], Code_Shobe as [شعبه]
            " & xCls_Custome.Z_Custume_Report(Meform, "M_Paziresh") & "
            FROM  " & Table_Paziresh & " Where Code_Paziresh > 0 " & Filter_Paziresh
        ' A failed open leaves the sub without showing a report.
        If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "پذیرش") = False Then Exit Sub
        Call Mdl_Reprot_Load(Meform, DS, "M_Paziresh", "گزارش پذیرش مددجو", "", True, "-1", "-1", "-1", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")

    End Sub

    ''' <summary>
    ''' Builds the M_Naghd payment query. With IS_Report True it also loads the linked M_Mosavabe
    ''' approvals and person filters before loading the report named by M_Naghd_R. Code_MA is a SQL
    ''' comparison fragment whose default " &gt;0 " acts as a marker, and xDate is shown verbatim as
    ''' a column.
    ''' </summary>
    Public Function MDL_Report_M_Naghd(Meform As Form, IS_Report As Boolean, Filter_M_Naghd As String, Optional Table_M_Naghd As String = "M_Naghd", Optional xDate As String = "", Optional Code_MA As String = " >0 ", Optional M_Naghd_R As String = "M_Naghd") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        ' xDate becomes a string literal column. Replace doubles single quotes, so input a'b is
        ' sent as 'a''b' and stays one literal. Price_M_Naghd is cast to bigint before
        ' Get_AH_Harf, which drops any fractional part. The trailing space after the last alias
        ' keeps FROM separate when no custom columns are added.
        Strsql = "Select Code_M_Naghd As [کد حواله],Code_Ghabz As [قبض],Date_M_Naghd As [تاریخ],'" & Replace(xDate, "'", "''") & "' as [تاريخ به حروف],Code_MA as [کد مددجو],Price_M_Naghd as [مبلغ],dbo.Get_AH_Harf(cast(Price_M_Naghd as bigint),'ريال') as [مبلغ به حروف],IS_Mostamari as [محاسبه در مستمری ماهیانه],dbo.Get_Name_HS(Code_HS) as [سرفصل هزینه],dbo.Get_Child(Code_SL_Monasebat) as [مناسبت],Babat_M_Naghd as [بابت],Matn_M_Naghd as [توضیحات],Noe_Naghd as [نوع],Noe_Pardakht as [نوع پرداخت],Code_KH as [کد خیر],Code_K_Aytam as [کد ایتام],Code_M_Mosavabe as [کد مصوبه],Code_SN as [کد صندوق],dbo.Get_Name_SN(Code_SN) as [صندوق],Code_Fish as [شماره فیش/چک],Date_Fish as [تاریخ فیش/چک],Code_Bank as [کد حساب بانکی] ,dbo.Get_Name_Bank(Code_Bank) as [حساب بانکی],Price_Check as [مبلغ چک],ACC_BGN ,Level_U ,BGN as [وضعیت],Code_Shobe as [کد شعبه],Code_User as [کد کاربر],Date_Update as [آخرین تغییرات],Save_Setting ,Code_M_HG as [کد حقوق] ,Code_M_VAM as [کد وام],Finger_Hash as [اثر انگشت] "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Naghd")
        Strsql = Strsql & "FROM " & Table_M_Naghd & " Where Code_M_Naghd > 0 " & Filter_M_Naghd

        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "پرداخت کمک نقدی") = False Then Return Nothing
            ' Filter_M selects the Code_M values of M_Afrad members whose Code_MA appears anywhere
            ' in the payment table. Filter_M_Naghd is not applied here, so the list covers every
            ' payment, not only the reported ones.
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Naghd & " ))"
            ' The test is against the exact default text, spaces included. " >0 " uses the payment
            ' table's own Code_MA list, while any other fragment, such as " = 15", produces "
            ' Where Code_MA = 15".
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Naghd & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If

            ' IS_Report False makes MDL_Report_M_Mosavabe return only its query text. The AND
            ' clause limits it to approvals referenced by the filtered payments, so Filter_M_Naghd
            ' must also be valid inside that subquery. Strsql is overwritten here, so in report
            ' mode the function returns this approval query.
            Strsql = MDL_Report_M_Mosavabe(Meform, False, " AND Code_M_Mosavabe in(Select Code_M_Mosavabe FROM " & Table_M_Naghd & " Where Code_M_Mosavabe > 0 " & Filter_M_Naghd & " )", "M_Mosavabe", " >0 ", "M_Mosavabe")
            Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
            Da.Fill(DS, "مصوبه")
            ' Argument order matters: "-1" fills the seventh to ninth arguments, and Filter_M and
            ' Filter_MA go tenth and eleventh.
            Call Mdl_Reprot_Load(Meform, DS, M_Naghd_R, "حواله پرداخت وجه", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        ' Returns the payment query when IS_Report is False and the approval query otherwise.
        Return Strsql
    End Function

    ''' <summary>
    ''' Research records, with several coded fields passed through dbo.Get_Child. Report mode adds
    ''' only the person filters and no secondary tables.
    ''' </summary>
    Public Function MDL_Report_M_Tahghigh(Meform As Form, IS_Report As Boolean, Filter_M_Tahghigh As String, Optional Table_M_Tahghigh As String = "M_Tahghigh", Optional Code_MA As String = " >0 ", Optional M_Tahghigh_R As String = "M_Tahghigh") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_Tahghigh as [کد تحقیق] ,Date_Tahghigh as [تاریخ تحقیق] ,Date_Etebar as [تاریخ اعتبار],Code_MA as [کد مددجو] ,dbo.Get_Child(Code_SL_Mohageg) as [محقق] ,dbo.Get_Child(Code_SL_Natije) as [نتیجه تحقیق],Matn_Tahghigh as [توضیحات تحقیق]"
        Strsql = Strsql & ",dbo.Get_Child(Code_SL_TG_Elat) as [علت تحقیق]
            ,dbo.Get_Child(Code_SL_TG_Noe) as [نوع تحقیق]
            ,dbo.Get_Child(Code_SL_TG_Mafogh) as [مافوق]
            ,dbo.Get_Child(Code_SL_TG_Erja) as [ارجامع به محقق]
            ,Date_Bazdid as [تاریخ بازدید]
            ,Vaziat_Bazdid as [وضعیت بازدید]
            ,Noe_Hemayat as [نوع حمایت]
            ,Bazdid_Sharh as [شرح بازدید]
            ,Bazdid_Taghir as [تغییر در وضعیت مددجو]
            ,Bazdid_Pishnahad as [پیشنهاد مددکار]
            ,Nazar_Mafogh as [نظر مافوق] 
            ,Mafogh_Adam as [علت عدم تایید]
            ,Mafogh_Sharh as [نظریه مافوق]"
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Tahghigh")
        ' Each appended piece starts with a space to keep tokens apart. Filter_M_Tahghigh follows
        ' Code_Tahghigh > 0 and must begin with AND.
        Strsql = Strsql & " FROM " & Table_M_Tahghigh & " Where Code_Tahghigh > 0 " & Filter_M_Tahghigh
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "تحقیقات") = False Then Return Nothing
            ' As in the payment report, the person filters cover every Code_MA in the table,
            ' independent of Filter_M_Tahghigh.
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Tahghigh & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Tahghigh & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            Call Mdl_Reprot_Load(Meform, DS, M_Tahghigh_R, "تحقیقات پرونده مددجویان", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        ' Nothing reassigns Strsql after the main query, so the research query is returned in both
        ' modes.
        Return Strsql
    End Function
    ''' <summary>
    ''' Document records follow the same flow as the research report and return the same query in
    ''' both modes.
    ''' </summary>
    Public Function MDL_Report_M_Madarek(Meform As Form, IS_Report As Boolean, Filter_M_Madarek As String, Optional Table_M_Madarek As String = "M_Madarek", Optional Code_MA As String = " >0 ", Optional M_Madarek_R As String = "M_Madarek") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_SMD as [کد],Date_SMD as [تاریخ],Code_MA as [کد مددجو],dbo.Get_Child(Code_SL_Noe) as [نوع مدرک],dbo.Get_Child(Code_SL_Mohal) as [محل فیزیکی],Matn_SMD as [توضیحات]"
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Madarek")
        Strsql = Strsql & " FROM " & Table_M_Madarek & " Where Code_SMD > 0 " & Filter_M_Madarek
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "مدارک") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Madarek & " ))"
            ' The same exact-text test on " >0 " decides between the table's own Code_MA list and
            ' the caller's comparison fragment.
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Madarek & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            Call Mdl_Reprot_Load(Meform, DS, M_Madarek_R, "مدارک و ااصاقات پرونده مددجویان", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function
    ''' <summary>
    ''' Loads M_Havale headers, their lines, the goods they reference, every warehouse and the
    ''' linked approvals into one DataSet, then the report M_Havale_R. Filter_Havale is appended to
    ''' the header, line and subquery filters alike. Any column it names must therefore exist in
    ''' both Table_Havale and Table_Havale_DTL.
    ''' </summary>
    Public Sub MDL_Report_M_Havale(Meform As Form, Filter_Havale As String, Optional Table_Havale As String = "M_Havale", Optional Table_Havale_DTL As String = "M_Havale_DTL")
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet
        '----------------------------------------
        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        ' Aliasing the table as M_Havale lets the correlated Name_HS lookup work whatever name
        ' Table_Havale carries. That lookup is scalar, so it needs at most one S_Hesab row per
        ' Code_HS.
        Strsql = "SELECT Distinct Code_MAH as [کد حواله] ,Date_MAH as [تاریخ] ,SN_MAH as [سریال] 
            ,(SELECT Name_HS From S_Hesab Where S_Hesab.Code_HS = M_Havale.Code_HS) as [سرفصل] 
            ,Code_MA as [کد مددجو] ,Sharh_MAH as [توضیحات] ,Price_Kol as [مبلغ کل] ,Code_M_Mosavabe as [کد مصوبه],Code_User as [کد کاربر] ,Date_Update as [آخرین تغییرات] ,Save_Setting,Date_Tahvil as [تاریخ تحویل] ,Date_TG as [تاریخ توزیع] FROM  " & Table_Havale & " M_Havale Where Code_MAH > 0 " & Filter_Havale
        If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "حواله ها") = False Then Exit Sub

        ' Line rows are restricted by Code_MAH > 0 plus the same filter text used for the headers.
        Da.SelectCommand = New SqlCommand("SELECT ID_MAH as [کد] ,Code_MAH as [کد حواله] ,Code_AN as [کد انبار] ,Code_K as [کد کالا] ,Sharh_K as [شرح کالا] ,Code_VH as [واحد شمارش] ,Num_F as [تعداد] ,Zarib as [ظریب] ,Price as [مبلغ],Code_Dore as [کد دوره]   FROM " & Table_Havale_DTL & " Where Code_MAH > 0 " & Filter_Havale, E_Data.Con)
        Da.Fill(DS, "اقلام حواله")

        ' Goods come from V_T_Kala joined to the whole line table on both Code_K and Code_Dore, so
        ' the same item under different Code_Dore values stays separate. Distinct collapses
        ' repeats from multiple lines. Filter_Havale is not applied, so goods on unreported lines
        ' appear too.
        Da.SelectCommand = New SqlCommand("Select Distinct FK.Code_K as [كد كالا],K.Name_K as [نام كالا],Name_VH as [واحد شمارش] ,SN_K as [سريال كالا],Name_KE as [نام انگليسي],Matn as [توضيحات],FK.Code_VH as [كد واحد كالا],Code_AT as [كد طبقه حساب],Code_A_KNoe as [كد نوع كالا],Code_A_T_Groh as [كد گروه كالا] ,Price_Pish as [مبلغ پیش فرض],FK.Code_Dore as [کد دوره] From dbo.V_T_Kala K Inner Join " & Table_Havale_DTL & " FK On K.Code_K = FK.Code_K AND FK.Code_Dore=K.Code_Dore ", E_Data.Con)
        Da.Fill(DS, "كالا")

        ' Every warehouse row is loaded, with no filter.
        Da.SelectCommand = New SqlCommand("Select Code_AN as [کد انبار] ,Name_AN as [عنوان انبار],Matn as [توضیحات] from dbo.V_T_Anbar ", E_Data.Con)
        Da.Fill(DS, "انبار")
        '--------------------------------------------------
        Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select DISTINCT Code_MA From " & Table_Havale & " WHERE CODE_MAH > 0 " & Filter_Havale & " ))"
        Filter_MA = " Where Code_MA in( Select DISTINCT Code_MA From " & Table_Havale & " WHERE CODE_MAH > 0 " & Filter_Havale & ")"
        ' The approval query text comes from MDL_Report_M_Mosavabe with IS_Report False and is run
        ' here into its own table.
        Strsql = MDL_Report_M_Mosavabe(Meform, False, " AND Code_M_Mosavabe in(Select Code_M_Mosavabe FROM " & Table_Havale & " Where Code_M_Mosavabe > 0 " & Filter_Havale & " )", "M_Mosavabe", " >0 ", "M_Mosavabe")
        Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
        Da.Fill(DS, "مصوبه")
        Call Mdl_Reprot_Load(Meform, DS, "M_Havale_R", "گزارش کمکهای غیر نقدی به مددجویان", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")

    End Sub

    ''' <summary>
    ''' Medical referral records. In report mode the full doctor table is also loaded, unfiltered,
    ''' beside the referrals.
    ''' </summary>
    Public Function MDL_Report_M_Darman(Meform As Form, IS_Report As Boolean, Filter_M_Darman As String, Optional Table_M_Darman As String = "M_Darman", Optional Code_MA As String = " >0 ", Optional M_Darman_R As String = "M_Darman") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_M_Darman as [کد معرفی نامه],Code_Ghabz as [قبض],Date_M_Darman as [تاریخ],Code_MA as [کد مددجو],Price_M_Darman as [تخفیف پزشک],Price_M_Darman2 as [پرداختی موسسه]"
        Strsql = Strsql & " ,Code_HS as [کد سرفصل] ,dbo.Get_Name_HS(Code_HS) as [سرفصل],Code_Dr as [کد پزشک],Tashkhis as [تشخیص اولیه],Matn_M_Darman as [توضیحات] "
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Darman")
        Strsql = Strsql & " FROM " & Table_M_Darman & " Where Code_M_Darman > 0 " & Filter_M_Darman
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "درمان") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Darman & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Darman & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            ' Every doctor row is loaded, including the Dr_S_ and Dr_Z_ columns under their own
            ' names. Referrals relate to it through Code_Dr.
            Da.SelectCommand = New SqlCommand("SELECT Code_Dr as [کد پزشک],Code_KH as [کد خیر],Name_Dr as [نام پزشک],dbo.Get_Child(Code_SL_Onvan) as [عنوان],dbo.Get_Child(Code_SL_Takhasos) as [تخصص],Date_Dr1 as [تاریخ شروع همکاری],Date_Dr2 as [تاریخ اتمام همکاری],Code_HS as [کد سرفصل],WorkTime as [ساعت کاری],Paziresh as [تعداد پذیرش در ماه],Tel1 as [تلفن],Tel2 as [تلفن محل کار],Mobile as [همراه],Email as [ایمیل],dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as [آدرس مطب],Matn_Dr as [توضیحات],Dr_S_0,Dr_S_1,Dr_S_2,Dr_S_3,Dr_S_4,Dr_S_5,Dr_S_6,Dr_Z_0,Dr_Z_1,Dr_Z_2,Dr_Z_3,Dr_Z_4,Dr_Z_5,Dr_Z_6  FROM .M_Doctor ", E_Data.Con)
            Da.Fill(DS, "پزشکان")

            Call Mdl_Reprot_Load(Meform, DS, M_Darman_R, "معرفی درمانی مددجویان", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        ' Returns the referral query in both modes.
        Return Strsql
    End Function

    ''' <summary>
    ''' Request records. MDL_Report_M_Mosavabe calls this with IS_Report False to get request rows
    ''' for its approvals. This function calls no other builder, so the chain of nested builders
    ''' ends here.
    ''' </summary>
    Public Function MDL_Report_M_Darkhast(Meform As Form, IS_Report As Boolean, Filter_M_Darkhast As String, Optional Table_M_Darkhast As String = "M_Darkhast", Optional Code_MA As String = " >0 ", Optional M_Darkhast_R As String = "M_Darkhast") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_M_Darkhast as [کد درخواست],Date_M_Darkhast as [تاریخ درخواست],Code_MA as [کد مددجو],Price_M_Darkhast as [ارزش ریالی],dbo.Get_Child(Code_Sl_Noe) as [نوع درخواست]"
        Strsql = Strsql & " ,dbo.Get_Child(Code_SL_Natije) as [موضوع درخواست],dbo.Get_List_Full(Z_List_Darkhast) as [درخواستها],Matn_M_Darkhast as [توضیحات] "
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Darkhast")
        Strsql = Strsql & " FROM " & Table_M_Darkhast & " Where Code_M_Darkhast > 0 " & Filter_M_Darkhast
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "درخواست مددجویان") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Darkhast & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Darkhast & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            Call Mdl_Reprot_Load(Meform, DS, M_Darkhast_R, "درخواست مددجویان", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        ' Returns the request query in both modes, which is what MDL_Report_M_Mosavabe runs into
        ' its request table.
        Return Strsql
    End Function

    ''' <summary>
    ''' Approval records. The payment, voucher, deduction and loan reports call this with IS_Report
    ''' False, passing their own AND clause as Filter_M_Mosavabe and the default " &gt;0 " for
    ''' Code_MA.
    ''' </summary>
    Public Function MDL_Report_M_Mosavabe(Meform As Form, IS_Report As Boolean, Filter_M_Mosavabe As String, Optional Table_M_Mosavabe As String = "M_Mosavabe", Optional Code_MA As String = " >0 ", Optional M_Mosavabe_R As String = "M_Mosavabe") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT  Code_M_Mosavabe as [کد مصوبه],Date_M_Mosavabe as [تاریخ مصوبه],Code_M_Darkhast as [کد درخواست],Price_M_Mosavabe as [مبلغ مصوبه]"
        Strsql = Strsql & " ,dbo.Get_Child(Code_SL_Natije) as [نتیجه مصوبه],dbo.Get_List_Full(Z_List_Mosavabe) as [مصوبات],Matn_M_Mosavabe as [توضیحات],Code_MA as [کد مددجو] "
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Mosavabe")
        ' Callers' clauses take the form " AND Code_M_Mosavabe in(...)", which is why the filter
        ' must start with AND.
        Strsql = Strsql & " FROM " & Table_M_Mosavabe & " Where Code_M_Mosavabe > 0 " & Filter_M_Mosavabe
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "مصوبه") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Mosavabe & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Mosavabe & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            ' Report mode fetches the linked requests by asking MDL_Report_M_Darkhast for its
            ' text, limited to the Code_M_Darkhast values of the filtered approvals. Strsql is
            ' replaced, so the request query is what this call returns.
            Strsql = MDL_Report_M_Darkhast(Meform, False, " AND Code_M_Darkhast in(Select Code_M_Darkhast FROM " & Table_M_Mosavabe & " Where Code_M_Mosavabe > 0 " & Filter_M_Mosavabe & " )", "M_Darkhast", " >0 ", "M_Darkhast")
            Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
            Da.Fill(DS, "درخواست مددجویان")
            Call Mdl_Reprot_Load(Meform, DS, M_Mosavabe_R, "مصوبه درخواست مددجویان", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        ' IS_Report False returns the approval query used by the other reports; report mode
        ' returns the request query.
        Return Strsql
    End Function

    ''' <summary>
    ''' Education history records: a single-table report with the usual person filters.
    ''' </summary>
    Public Function MDL_Report_M_Tahsili(Meform As Form, IS_Report As Boolean, Filter_M_Tahsili As String, Optional Table_M_Tahsili As String = "M_Tahsili", Optional Code_MA As String = " >0 ", Optional M_Tahsili_R As String = "M_Tahsili") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_Tahsili as [کد],Date_Tahsili as [تاریخ],Code_MA as [کد مددجو],dbo.Get_Child(Code_SL_Paye_Tahsil) as [پایه تحصیلی],dbo.Get_Child(Code_SL_Reshte) as [رشته تحصیلی]"
        ' The school name is a scalar subquery on M_Amozeshgah matched by Code_SL_Amozehgah. More
        ' than one match for a code would make the whole query fail.
        Strsql = Strsql & " ,(Select Name_Amozeshgah From M_Amozeshgah Where Code_Amozeshgah = Code_SL_Amozehgah) as [آموزشگاه],Sal_Amozesh as [سال تحصیلی],Doros_Zaif as [دروس ضعیف],Moadel as [معدل],Vahed_Pas as [تعداد واحد پاس شده],Vahed_Rad as [تعداد واحد افتاده] "
        Strsql = Strsql & " ,Matn_Tahsili as [توضیحات]"
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Tahsili")
        Strsql = Strsql & " FROM " & Table_M_Tahsili & " Where Code_Tahsili > 0 " & Filter_M_Tahsili
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "سوابق تحصیلی") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Tahsili & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Tahsili & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            Call Mdl_Reprot_Load(Meform, DS, M_Tahsili_R, "سوابق تحصیلی", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function

    ''' <summary>
    ''' Deduction and addition records from M_Kasr by default, loaded under the report name
    ''' M_HG_Kasr, together with the approvals they reference.
    ''' </summary>
    Public Function MDL_Report_M_HG_Kasr(Meform As Form, IS_Report As Boolean, Filter_M_HG_Kasr As String, Optional Table_M_HG_Kasr As String = "M_Kasr", Optional Code_MA As String = " >0 ", Optional M_HG_Kasr_R As String = "M_HG_Kasr") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_M_Kasr as [کد] ,Date_M_Kasr as [تاریخ ثبت] ,Code_MA as [کد مددجو] ,Price_M_Kasr as [مبلغ] ,Noe_Kasr as [نوع] ,Code_HS as [کد سرفصل] ,dbo.Get_Name_HS(Code_HS) as [سرفصل] "
        ' Num_Mah here is the same column that the slip report's detail query multiplies by
        ' Price_M_Kasr to form its total.
        Strsql = Strsql & " ,dbo.Get_Child(Code_SL_Kasr) as [نوع کسر و اضافه] ,Code_M_Mosavabe as [کد مصوبه] ,Matn_M_Kasr as [توضیحات] ,Date_M_Kasr_AZ as [از تاریخ] ,Date_M_Kasr_TA as [تا تاریخ] ,Code_M_HG as [کد مستمری],Num_Mah as [ماه] "
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Kasr")
        Strsql = Strsql & " FROM " & Table_M_HG_Kasr & " Where Code_M_Kasr > 0 " & Filter_M_HG_Kasr
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "کسر و اضافات") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_HG_Kasr & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_HG_Kasr & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            ' Approvals are fetched through MDL_Report_M_Mosavabe's query text, and that text
            ' becomes the return value in report mode.
            Strsql = MDL_Report_M_Mosavabe(Meform, False, " AND Code_M_Mosavabe in(Select Code_M_Mosavabe FROM " & Table_M_HG_Kasr & " Where Code_M_Mosavabe > 0 " & Filter_M_HG_Kasr & " )", "M_Mosavabe", " >0 ", "M_Mosavabe")
            Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
            Da.Fill(DS, "مصوبه")
            Call Mdl_Reprot_Load(Meform, DS, M_HG_Kasr_R, "کسر و اضافات مستمری", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function

    ''' <summary>
    ''' Other aid records, with lookup columns for Code_KH and Code_TC: a single table with the same
    ''' person filters.
    ''' </summary>
    Public Function MDL_Report_M_Other(Meform As Form, IS_Report As Boolean, Filter_M_Other As String, Optional Table_M_Other As String = "M_Other", Optional Code_MA As String = " >0 ", Optional M_Other_R As String = "M_Other") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_M_Other as [کد],Date_M_Other as [تاریخ],Code_MA as [کد مددجو],Price_M_Other as [مبلغ],Code_HS as [کد سرفصل],dbo.Get_Name_HS(Code_HS) as [سرفصل] "
        Strsql = Strsql & " ,Code_KH as [کد خیر],dbo.Get_Name_KH(Code_KH) as [نام خیر],dbo.Get_Child(Code_SL_Other) as [نوع کمک],Matn_M_Other as [توضیحات],Code_TC as [کد مخاطب],dbo.Get_Name_Contact(Code_TC) as [نام مخاطب] "
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Other")
        Strsql = Strsql & " FROM " & Table_M_Other & " Where Code_M_Other > 0 " & Filter_M_Other
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "سایر کمکها") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Other & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Other & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            Call Mdl_Reprot_Load(Meform, DS, M_Other_R, "سایر کمکها", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function
    ''' <summary>
    ''' Loans, with their linked approvals and all their installments.
    ''' </summary>
    Public Function MDL_Report_M_Vam(Meform As Form, IS_Report As Boolean, Filter_M_Vam As String, Optional Table_M_Vam As String = "M_Vam", Optional Code_MA As String = " >0 ", Optional M_Vam_R As String = "M_Vam") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_M_Vam as [کد وام] ,Date_M_Vam as [تاریخ وام] ,Code_MA as [کد مددجو] ,Code_HS as [کد سرفصل] ,dbo.Get_Name_HS(Code_HS) as [سرفصل] ,Code_M_Mosavabe as [مصوبه] "
        Strsql = Strsql & " ,Price_M_Vam as [مبلغ وام] ,Price_M_Baz as [مبلغ بازپرداخت] ,Num_Gest as [تعداد قسط] ,Date_M_Gest as [تاریخ اولین قسط] ,dbo.Get_Child(Code_SL_Shive) as [مورد مصرف وام] "
        Strsql = Strsql & " ,Matn_M_Vam as [توضیحات] ,Code_Shobe as [کد شعبه] ,BGN as [وضعیت] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting ,ACC_BGN as [وضعیت حسابداری] "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Vam")
        Strsql = Strsql & " FROM " & Table_M_Vam & " Where Code_M_Vam > 0 " & Filter_M_Vam
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "وام قرض الحسنه") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Vam & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Vam & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            ' Strsql is overwritten first by the approval query and then again by the installment
            ' query below.
            Strsql = MDL_Report_M_Mosavabe(Meform, False, " AND Code_M_Mosavabe in(Select Code_M_Mosavabe FROM " & Table_M_Vam & " Where Code_M_Mosavabe > 0 " & Filter_M_Vam & " )", "M_Mosavabe", " >0 ", "M_Mosavabe")
            Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
            Da.Fill(DS, "مصوبه")
            ' Unlike the slip report, no month condition applies here, so every M_Vam_G
            ' installment of each filtered loan is loaded. Report mode returns this installment
            ' query.
            Strsql = "SELECT ID_G_Vam as [کد قسط],Code_G_Vam as [شماره قسط],Code_M_VAM as [کد وام],Price_G_Vam as [مبلغ قسط],Date_G_Vam as [تاریخ سررسید],Date_G_Pardakht as [تاریخ پرداخت],Matn_G_Vam as [توضیحات]"
            Strsql = Strsql & ",Code_Shobe as [کد شعبه],BGN as [وضعیت],Code_User as [کد کاربر],Date_Update as [تاریخ آخرین تغییرات],Save_Setting ,ACC_BGN as [وضعیت حسابداری] "
            ' Filter_M_Vam is repeated inside the subquery so the installments match exactly the
            ' loans in the main table.
            Strsql = Strsql & "FROM M_Vam_G  Where Code_M_VAM in(Select Code_M_Vam FROM " & Table_M_Vam & " Where Code_M_Vam > 0 " & Filter_M_Vam & ")"
            Da.SelectCommand = New SqlCommand(Strsql, E_Data.Con)
            Da.Fill(DS, "اقساط")
            Call Mdl_Reprot_Load(Meform, DS, M_Vam_R, "وام قرض الحسنه", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function

    ''' <summary>
    ''' Loan deposit records: a single table with the usual person filters.
    ''' </summary>
    Public Function MDL_Report_M_Vam_Kasr(Meform As Form, IS_Report As Boolean, Filter_M_Vam_Kasr As String, Optional Table_M_Vam_Kasr As String = "M_Vam_Kasr", Optional Code_MA As String = " >0 ", Optional M_Vam_Kasr_R As String = "M_Vam_Kasr") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        '----------------------------------------
        Dim Filter_M As String = "-1"
        Dim Filter_MA As String = "-1"
        Strsql = "SELECT Code_M_Vam_Kasr as [کد],Date_M_Vam_Kasr as [تاریخ],Code_MA as [کد مددجو],Price_M_Vam_Kasr as [مبلغ],Code_HS as [کد سرفصل],dbo.Get_Name_HS(Code_HS) as [سرفصل] "
        ' The CASE maps a Noe_Kasr of 0 to one label and every other value to the other. NULL
        ' falls to the ELSE label too, since it fails the WHEN 0 test.
        Strsql = Strsql & " ,Matn_M_Vam_Kasr as [توضیحات],Code_SN as [کد صندوق],dbo.Get_Name_SN(Code_SN) as [نام صندوق] ,case Noe_Kasr when 0 then 'اضافه شود' else 'کسر شود' end as [نوع]"
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "M_Vam_Kasr")
        Strsql = Strsql & " FROM " & Table_M_Vam_Kasr & " Where Code_M_Vam_Kasr > 0 " & Filter_M_Vam_Kasr
        '--------------------------------------------------
        If IS_Report = True Then
            '-----------------------------------------------------
            If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "سپرده های وام") = False Then Return Nothing
            Filter_M = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Table_M_Vam_Kasr & " ))"
            If Code_MA = " >0 " Then
                Filter_MA = " Where Code_MA in( Select Code_MA From " & Table_M_Vam_Kasr & ")"
            Else
                Filter_MA = " Where Code_MA " & Code_MA
            End If
            Call Mdl_Reprot_Load(Meform, DS, M_Vam_Kasr_R, "سپرده های وام", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function

    ''' <summary>
    ''' Events with their invitees. Both queries run even when IS_Report is False; IS_Report only
    ''' decides whether the report is loaded, and the event query is returned either way.
    ''' </summary>
    Public Function MDL_Report_H_Hamayesh(Meform As Form, IS_Report As Boolean, Filter_Table As String, Optional Table_Name As String = "H_Hamayesh", Optional Code_MA As String = " >0 ", Optional Report_Name As String = "H_Hamayesh") As String
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet

        Dim Strsql As String
        Dim Filter_MA As String = "-1"
        Dim Filter_M As String = "-1"
        Strsql = "SELECT Code_H_Hamayesh as [کد همایش], Date_H_Sabt as [تاریخ ثبت], Date_H_Hamayesh as [تاریخ همایش], Name_H_Hamayesh as [عنوان همایش], List_Davat as [مدعوین] "
        Strsql = Strsql & " ,dbo.Get_Child(Code_SL_Hamayesh) as [نوع همایش], Matn_H_Hamayesh as [توضیحات], Code_User_Rais as [مسئول همایش], Mozo_H_Hamayesh as [موضوع همایش], Makan_H_Hamayesh  as [مکان همایش] "
        Strsql = Strsql & " ,BGN as [وضعیت] ,Code_Shobe as [کد شعبه] ,Code_User as [کد کاربر] ,Date_Update as [تاریخ آخرین تغییرات] ,Save_Setting  "
        Strsql = Strsql & xCls_Custome.Z_Custume_Report(Meform, "H_Hamayesh")
        Strsql = Strsql & " FROM " & Table_Name & " Where Code_H_Hamayesh > 0 " & Filter_Table
        ' A failed open returns Nothing in either mode.
        If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "همایش") = False Then Return Nothing

        ' Each invitee row is expected to carry one of Code_KH, Code_MA or Code_TC. The CASE
        ' chains test them in that order, so the first positive one decides the type, code, name
        ' and phone columns. For Code_KH 0 and Code_MA 12, the row takes the second label and code
        ' 12, and all three zero gives NULL. Left joins keep invitees with no matching person. The
        ' parent filter reads H_Hamayesh by fixed name, not Table_Name.
        Dim Strsql_DTL As String = "SELECT ID_HH AS [کد],Code_H_Hamayesh AS [کد همایش],HD.Code_KH AS [کد خیر],HD.Code_MA AS [کد مددجو],HD.Code_TC AS [کد مخاطب],Hozor_Noe AS [حضور],Survey AS [نظرسنجی],Matn_Hamayesh_DTL AS [انتقادات و پیشنهادات] 
            ,Case When HD.Code_KH > 0 Then 'خیر' When HD.Code_MA > 0 Then 'مددجو' When HD.Code_TC > 0 Then 'مخاطبین' END as [نوع مدعو]
            ,Case When HD.Code_KH > 0 Then HD.Code_KH When HD.Code_MA > 0 Then HD.Code_MA When HD.Code_TC > 0 Then HD.Code_TC END as [کد مدعو]
            ,Case When HD.Code_KH > 0 Then K.Name_KH + ' ' + K.Fame_KH When HD.Code_MA > 0 Then M.Name_M + ' ' + M.Fame_M When HD. Code_TC > 0 Then C.Name_TC + ' - ' + C.Rais END as [نام مدعو]
            ,Case When HD.Code_KH > 0 Then K.Tel1 When HD.Code_MA > 0 Then '' When HD.Code_TC > 0 Then C.Tel_TC END as تلفن
            ,Case When HD.Code_KH > 0 Then K.Mobile When HD.Code_MA > 0 Then M.Mobile_MA When HD.Code_TC > 0 Then C.Tel_TC2 END as همراه
            FROM H_Hamayesh_DTL HD 
             Left Join K_Khayer K On HD.Code_KH = K.Code_KH 
            Left Join T_Contact C On HD.Code_TC = C.Code_TC 
            Left Join M_Afrad M On HD.Code_MA = M.Code_MA  
        Where Code_H_Hamayesh in( Select Code_H_Hamayesh From H_Hamayesh Where Code_H_Hamayesh > 0 " & Filter_Table & ") "

        ' The invitee rows go into the same DS that holds the event rows.
        If E_Data.Open_Data(Meform, DS, Strsql_DTL, Nothing, "مدعوین") = False Then Return Nothing
        If IS_Report Then
            ' Both filters cover only invitees of the filtered events. Filter_M is built on
            ' Code_KH and goes in the seventh argument, where the other reports pass "-1", while
            ' Filter_MA stays eleventh.
            Filter_MA = " Where Code_MA in(Select Code_MA From H_Hamayesh_DTL Where Code_H_Hamayesh in( Select Code_H_Hamayesh From H_Hamayesh Where Code_H_Hamayesh > 0 " & Filter_Table & "))"
            Filter_M = " Where Code_KH in(Select Code_KH From H_Hamayesh_DTL Where Code_H_Hamayesh in( Select Code_H_Hamayesh From H_Hamayesh Where Code_H_Hamayesh > 0 " & Filter_Table & "))"
            Call Mdl_Reprot_Load(Meform, DS, Report_Name, "گزارش همایشها", "", True, Filter_M, "-1", "-1", "-1", Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function

    ''' <summary>
    ''' Class list with a count of held sessions. "-1" is passed in every filter position.
    ''' </summary>
    Public Sub MDL_Report_M_Class(Meform As Form, Filter_Class As String, Optional Table_Class As String = "M_Class")
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet
        '----------------------------------------
        Dim Strsql As String
        ' Code_Class appears twice under two aliases. The attendance count is correlated through
        ' the M_Class alias, so it counts M_Class_Attendance rows per class whatever table
        ' Table_Class names, and a class with none shows 0.
        Strsql = "Select Code_Class AS [کد کلاس]
            ,Code_Class AS [کد] 
            ,Name_Class AS [نام کلاس] 
            ,Date_CLASS AS [تاریخ] 
            ,Code_SL_ClassType AS [نوع کلاس] 
            ,Jalase_Class AS [تعداد جلسات] 
            ,(Select Count(*) From M_Class_Attendance CI Where CI.Code_Class = M_Class.Code_Class) AS [برگزار شده]
            ,Matn_Class AS [توضیحات] 
            ,Code_User as [کد کاربر] ,Date_Update as [آخرین تغییرات] ,Save_Setting, BGN as [وضعیت], Code_Shobe as [شعبه]
            " & xCls_Custome.Z_Custume_Report(Meform, "M_Class") & "
            FROM  " & Table_Class & " M_Class Where Code_Class > 0 " & Filter_Class
        If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "کلاس") = False Then Exit Sub

        '--------------------------------------------------

        Call Mdl_Reprot_Load(Meform, DS, "M_Class", "گزارش برگزاری کلاس", "", True, "-1", "-1", "-1", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
    End Sub

    Public Sub MDL_Report_M_ClassItems(Meform As Form, Filter_Class As String, Optional Table_Class As String = "M_Class_Item")
        Dim Da As New SqlDataAdapter
        Dim DS As New DataSet
        '----------------------------------------
        Dim Strsql As String
        ' The Inner Join drops registrations whose Code_Class has no M_Class row. Filter_Class
        ' follows ID_Class > 0 and may reference columns of either table. Columns both tables
        ' share, such as Code_Class, must be qualified.
        Strsql = "Select ID_Class AS [کد] 
            ,M_Class.Code_Class AS [کد کلاس] 
            ,Name_Class AS [نام کلاس] 
            ,Date_CLASS AS [تاریخ] 
            ,Code_SL_ClassType AS [نوع کلاس] 
            ,Jalase_Class AS [تعداد جلسات] 
            ,(Select Count(*) From M_Class_Attendance CI Where CI.Code_Class = M_Class.Code_Class) AS [برگزار شده]
            ,Matn_Class AS [توضیحات] 
            ,Code_MA AS [کد مددجو] 
            ,Name_MA AS [نام مددجو] 
            ,Code_User as [کد کاربر] ,Date_Update as [آخرین تغییرات] ,Save_Setting, BGN as [وضعیت], Code_Shobe as [شعبه]
            " & xCls_Custome.Z_Custume_Report(Meform, "M_Class_Item") & "
            FROM  " & Table_Class & " M_Class_Item Inner Join M_Class On M_Class_Item.Code_Class = M_Class.Code_Class Where ID_Class > 0 " & Filter_Class

        If E_Data.Open_Data(Meform, DS, Strsql, Nothing, "ثبت نامی کلاس") = False Then Exit Sub
        ' String.Format places Table_Class at {0}. These filters cover every registration in that
        ' table, not only the filtered ones.
        Dim Filter_M As String = String.Format(" Where Code_M in(SELECT Code_M FROM M_Afrad WHERE Code_MA IN(Select Code_MA From {0}))", Table_Class)
        Dim Filter_MA As String = String.Format(" Where Code_MA in(Select Code_MA From {0})", Table_Class)
        '--------------------------------------------------

        Call Mdl_Reprot_Load(Meform, DS, "M_Class_Item", "گزارش ثبت نامی کلاس", "", True, "-1", "-1", "-1", Filter_M, Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
    End Sub

End Module
