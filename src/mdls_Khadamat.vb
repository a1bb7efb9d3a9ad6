' Gathers everything needed to print one service invoice into a single DataSet, keyed by Code_KH.
' The header from S_Khadamat is loaded first through E_Data.Open_Data. Its contact and period
' columns then drive the contact query and the tax-settings query, and the contact row in turn
' supplies the company code. All other tables are filled through one reused SqlDataAdapter on
' E_Data.Con, so the order of the fills matters. The function returns False only when the header
' load fails.
Imports ESH.MdlsPoblic
Imports ESH.MdlEmail
Imports ESH.MDL_DashBoard
Imports System.Data.SqlClient

Module mdls_Khadamat
    Public A_Is_Editble As Boolean
    Public Function MDL_KH_Print_Faktor(ByVal Meform As Form, ByVal Code_KH As Long) As Boolean
        ' The adapter is reused: each Fill adds a new table, named by its second argument, to DS.
        Dim DS As New DataSet, S As String = "", dap As New SqlDataAdapter
        Dim Code_Mokharab As Long, Dore As Long, Code_Cpr As Long
        If E_Data.Open_Data(Meform, DS, "Select Code_KH as [شماره فاكتور], Date_KH as [تاريخ فاكتور],Date_KP as [تاریخ اعتبار],SN_KH as [سريال],Code_CRM as [كد مخاطب],Code_C_Proje as [كد پروژه],Sharh_KH as [شرح],Name_KH as [نام],Tavasot as [توسط],Tel as [تلفن],Takhfif_KH as [تخفيف],Price_Kol as [مبلغ قابل پرداخت], dbo.Get_AH_Harf(Round(Price_Kol,0),'ریال')  as [مبلغ به حروف],Code_User as [كد كاربر],IS_MAL as [مشمول ماليات],Price_Mal as [ماليات بر ارزش افزوده], Price_Avarez as [عوارض],Dore as [دوره],Date_Update From S_Khadamat Where Code_KH =" & Code_KH, Nothing, "فاكتور") = False Then Return False
        ' Only the first header row is read. If that row's contact column holds 12, the contact
        ' query ends with "Where Code_CRM =12".
        Code_Mokharab = DS.Tables(0).Rows(0).Item("كد مخاطب")
        Dore = DS.Tables(0).Rows(0).Item("دوره")
        S = "HS_KH_F"
        dap.SelectCommand = New SqlClient.SqlCommand("Select ID_KH as [شماره ثبت],Code_KH as [كد فاكتور],Code_KHDS as [كد خدمات], Sharh as [شرح خدمات],Num_KH as [تعداد],Price as [مبلغ],Takhfif as [تخفيف],SN_KHS as [فيلد 1],SN2_KHS as [فيلد 2] From S_Khadamat_DTL Where Code_KH = " & Code_KH, E_Data.Con)
        dap.Fill(DS, "اقلام فاكتور")
        dap.SelectCommand = New SqlClient.SqlCommand("Select Code_KHDS as [كد خدمات],Name_KHDS as [نام خدمات],Code_SL_Vahed as [كد واحد] From S_Khadamat_List ", E_Data.Con)
        dap.Fill(DS, "خدمات")
        ' The inner join keeps only cost rows whose Code_AHZ exists in KH_T_Hazine.
        dap.SelectCommand = New SqlClient.SqlCommand("Select KH_Hazine.Code_AHZ as [كد],Name_AHZ as [عنوان هزينه],Name_FHZ as [شرح هزينه],Ravesh as [روش],Darsad as [درصد],Noe as [نوع],Price_H as [مبلغ] From KH_Hazine Inner Join KH_T_Hazine ON KH_Hazine.Code_AHZ = KH_T_Hazine.Code_AHZ Where Code_KH = " & Code_KH, E_Data.Con)
        dap.Fill(DS, "هزينه ها")

        ' isnull(chap,0) treats a null chap as 0, so those rows are excluded along with rows where
        ' chap is 0.
        dap.SelectCommand = New SqlClient.SqlCommand("Select KH_Vizit.Code_AV as [كد],Name_AV as [نام واسطه],Ravesh as [روش],Darsad as [درصد],Noe as [نوع],Vaset as [به حساب واسط] From KH_Vizit Inner Join KH_T_Vizitor ON KH_Vizit.Code_AV = KH_T_Vizitor.Code_AV Where isnull(chap,0) <> 0 AND Code_KH = " & Code_KH, E_Data.Con)
        dap.Fill(DS, "واسطه ها")

        dap.SelectCommand = New SqlClient.SqlCommand("Select Code_SL_Vahed as [كد واحد],Name_KH_Vahed as [واحد شمارش]  from KH_Vahed", E_Data.Con)
        dap.Fill(DS, "واحد شمارش")

        ' Six inner joins mean the contact row appears only if all six lookup codes match existing
        ' rows.
        Dim SQL_CRM As String = "SELECT [Code_CRM] as [کد مخاطب],[Onvan] as [عنوان],[Name_CRM] as [نام مخاطب],[Fame_CRM] as [نام خانوادگی],[Date_T] as [تاریخ تولد],[Tel] as [تلفن],[Tel2] as [تلفن2],[Fax] as [فکس],[Mobile] as [همراه],[Add_CRM] as [آدرس],[Email] as [ایمیل],[Site] as [وبسایت],[Matn] as [توضیحات],[Code_Co] as [کد شرکت], C_Contact.BGN  as [وضعیت], C_Contact.Code_User  as [کاربر], C_Contact.Code_C_Madrak  as [کد مدرک تحصیلی], C_Contact.Code_C_Groh  as [کد گروه], C_Contact.Code_C_Noe  as [کد نوع], C_Contact.Code_C_City  as [کد شهر], C_Contact.Code_C_First  as [کد نحوه شروع تماس], C_Contact.Code_C_Tamas  as [کد شیوه ترجیحی تماس], Code_C_Soft  as [نرم افزار مرجع],[Name_C_Madrak] as [مدرک تحصیلی],[Name_C_Groh] as [گروه],[Name_C_Noe] as [نوع],[Name_C_City] as [شهر],[Name_C_First] as [نحوه شروع ارتباط],[Name_C_Tamas] as [شیوه ترجیحی تماس] FROM C_Contact Inner Join C_Groh On C_Contact.Code_C_Groh = C_Groh.Code_C_Groh Inner Join C_Noe On C_Contact.Code_C_Noe = C_Noe.Code_C_Noe Inner Join C_City On C_Contact.Code_C_City = C_City.Code_C_City Inner Join C_First On C_Contact.Code_C_First = C_First.Code_C_First Inner Join C_Tamas On C_Contact.Code_C_Tamas = C_Tamas.Code_C_Tamas Inner Join C_Madrak On C_Contact.Code_C_Madrak = C_Madrak.Code_C_Madrak Where Code_CRM =" & Code_Mokharab
        dap.SelectCommand = New SqlClient.SqlCommand(SQL_CRM, E_Data.Con)
        dap.Fill(DS, "مخاطب")

        ' This must follow the contact fill, because the company code is taken from the first
        ' contact row via E_Public.Null_Load.
        Code_Cpr = E_Public.Null_Load(DS.Tables("مخاطب").Rows(0).Item("کد شرکت"))

        Dim SQL_Co As String = "SELECT Co.Code_Co AS [كد شركت], Co.Name_Co AS [نام شركت], Co.Code_PCo AS [كد اقتصادي], Co.Tel AS تلفن, Co.Tel2 AS تلفن2, Co.Fax AS فکس, Co.Mobile AS همراه, Co.Add_CRM AS آدرس, Co.Email AS ایمیل, Co.Site AS وبسایت, Co.Matn AS توضیحات, Co.BGN AS وضعیت, Co.Code_User AS کاربر, Co.Code_C_City AS [کد شهر], C_City.Name_C_City AS شهر  FROM C_Company Co INNER JOIN C_City ON Co.Code_C_City = C_City.Code_C_City Where Co.Code_Co = " & Code_Cpr
        dap.SelectCommand = New SqlClient.SqlCommand(SQL_Co, E_Data.Con)
        dap.Fill(DS, "شركت")

        ' There is no Where clause, so every user joined to their role is loaded.
        Dim SQL_User As String = "SELECT U.Code_User AS [كد كاربر], U.Name_User AS [نام كاربر], U.Pic_User AS تصوير, U.Tel_User AS تلفن, U.Mobile_User AS همراه, U.Email_User AS ايميل, U.Date_User AS [تاريخ تولد], U.Code_C_Semat AS [كد سمت], C.Name_C_Semat AS [سمت كاربر] FROM User_Setting U INNER JOIN C_Semat C ON U.Code_C_Semat = C.Code_C_Semat"
        dap.SelectCommand = New SqlClient.SqlCommand(SQL_User, E_Data.Con)
        dap.Fill(DS, "كاربر")

        ' With Darsad_Mal 9 and Darsad_Avarez 3, the combined column holds 12, cast to Money.
        dap.SelectCommand = New SqlClient.SqlCommand("Select Darsad_Mal as [درصد مالیات],Darsad_Avarez as [درصد عوارض],Cast(Darsad_Mal + Darsad_Avarez as Money) as [مجموع مالیات و عوارض],Dore as [دوره] From KH_Setting Where Dore = " & Dore, E_Data.Con)
        dap.Fill(DS, "تنظیمات مالیات بر ارزش افزوده")

        Dim m_email As String = DS.Tables("مخاطب").Rows(0).Item("ایمیل").ToString()

        ' Fill errors are not caught here, so any failure after the header load raises an
        ' exception instead of returning False.
        Return True
    End Function
End Module
