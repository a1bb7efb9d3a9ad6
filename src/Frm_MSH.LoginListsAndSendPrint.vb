' Sets this list form up for Android logins, rejected Android logins and custom list views, and
' acts on the grid's current row to send SMS, send email or print. Each setup method sets
' MainTableName and MainCodeName, registers columns in xFind, and builds a SELECT from Count_STR,
' xFind.Select_SQL and Filter_SQL. It then hands that SELECT to MSH.Initialize and Format_Auto.
' The three click handlers use Noe_form to choose the action and take the record key from column 0
' of MSH.CurrentDataRow. Printing and SMS also read other columns by position or by the caption
' همراه, so they depend on the column layout of the list being shown.
Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form


    Public Sub SMA_Android_User_Login()
        ' MainTableName and MainCodeName are set first because the SMS handler builds its letter
        ' queries from these two fields.
        MainTableName = "Android_Logins"
        MainCodeName = "ID_Login"

        ' The login log is view-only: the new, edit and delete buttons are hidden.
        CmdNew.Visible = False
        CmdEdit.Visible = False
        cmdDelete.Visible = False

        ' Columns are registered here, before xFind.Select_SQL is read below, because that
        ' property builds the select list from them.
        xFind.New_List("ID_Login", "کد", ESH.Tools.Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Code_U_Android", "کاربر", ESH.Tools.Find_Object.Noe_Object.Num, -1, True)
        ' The user name is a correlated subquery on Android_Users keyed by the row's
        ' Code_U_Android. A login with no matching user still appears, with a null name.
        xFind.New_List("(Select Name_U_Android From Android_Users Where Android_Users.Code_U_Android = Android_Logins.Code_U_Android)", "نام کاربر", ESH.Tools.Find_Object.Noe_Object.Str, -1, True)
        xFind.New_List("IP_Login", "آیپی", ESH.Tools.Find_Object.Noe_Object.Str, -1, True)
        xFind.New_List("DateUpdate", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Date_time, -1, True)

        List_Shobe_ADD()
        ' Custom columns saved for this table name are added after the fixed columns and after
        ' List_Shobe_ADD.
        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim SELECT_SQL As String = "SELECT  " & Count_STR() & xFind.Select_SQL
        ' ID_Login > 0 gives a WHERE clause that is always present, so whatever Filter_SQL returns
        ' follows a complete condition.
        SELECT_SQL &= "  FROM Android_Logins Where ID_Login > 0 " & Filter_SQL("-1")
        Order_SQL(Nothing)

        MainName = MdiMainForm.MT_Android_Login.Name
        Me.Text = MdiMainForm.MT_Android_Login.Text
        Me.Width = 900
        ' The grid receives the assembled query here, and Format_Auto runs only after that.
        MSH.Initialize(SELECT_SQL, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()
    End Sub
    Public Sub SMA_Android_User_Invalid()
        ' Follows the same sequence as SMA_Android_User_Login, applied to rejected Android logins,
        ' including the code and password that were entered.
        MainTableName = "Android_Invalid"
        MainCodeName = "ID_Invalid"

        CmdNew.Visible = False
        CmdEdit.Visible = False
        cmdDelete.Visible = False

        xFind.New_List("ID_Invalid", "کد", ESH.Tools.Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Code_Invalid", "کد وارده", ESH.Tools.Find_Object.Noe_Object.Str, -1, True)
        xFind.New_List("Pass_Invalid", "رمز وارده", ESH.Tools.Find_Object.Noe_Object.Str, -1, True)
        xFind.New_List("IP_Invalid", "آیپی", ESH.Tools.Find_Object.Noe_Object.Str, -1, True)
        xFind.New_List("DateUpdate", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Date_time, -1, True)

        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim SELECT_SQL As String = "SELECT  " & Count_STR() & xFind.Select_SQL
        SELECT_SQL &= "  FROM Android_Invalid Where ID_Invalid > 0 " & Filter_SQL("-1")
        Order_SQL(Nothing)

        MainName = MdiMainForm.MT_Android_Invalid.Name
        Me.Text = MdiMainForm.MT_Android_Invalid.Text
        Me.Width = 900
        MSH.Initialize(SELECT_SQL, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()
    End Sub

    Public Sub SMA_S_Costume_View()
        MainTableName = "S_Costume_View"
        MainCodeName = "Code_CV"

        ' Unlike the Android lists, the new, edit and delete buttons stay visible, and no custom
        ' columns are added.
        xFind.New_List("Code_CV", "كد", ESH.Tools.Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_CV", "عنوان", ESH.Tools.Find_Object.Noe_Object.Str, -1, True)
        xFind.New_List("User_List", "کاربران مجاز", ESH.Tools.Find_Object.Noe_Object.Str, -1, True)


        List_Shobe_ADD()
        Dim SELECT_SQL As String = "SELECT " & Count_STR() & xFind.Select_SQL
        ' BGN > -1 is the base condition here, and Filter_SQL receives Nothing instead of "-1".
        SELECT_SQL &= String.Format(" FROM {0} Where BGN > -1 ", MainTableName) & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        MainName = "SMA_S_Costume_View"
        Me.Text = "لیستهای سفارشی"
        Me.Width = 800
        MSH.Initialize(SELECT_SQL, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()
    End Sub

    Public Sub cmdSMS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSMS.Click
        ' Val turns the column 0 key into a number. An empty or non-numeric cell yields 0, which
        ' is then passed as the record code.
        Dim Code As Long = Val(MSH.CurrentDataRow(0))
        Select Case Noe_form
            Case Z_SH.Noe_SMA.User_Setting, Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.K_Sandogh
                ' These types pass the mobile number read from the column captioned همراه, so the
                ' list shown must have that column.
                MDL_SMS_Send_Save(Me, 0, Noe_form, Code, MSH.CurrentDataRow("همراه"), False, True)

            Case Z_SH.Noe_SMA.K_Naghd, Z_SH.Noe_SMA.K_Takhlie, Z_SH.Noe_SMA.K_Havale, Z_SH.Noe_SMA.K_Tahod, Z_SH.Noe_SMA.K_Other, Z_SH.Noe_SMA.K_Taj, Z_SH.Noe_SMA.K_Aytam, Z_SH.Noe_SMA.K_Tahod_H, Z_SH.Noe_SMA.K_Zebh, Z_SH.Noe_SMA.K_Ghabz, Z_SH.Noe_SMA.K_Tahod_M
                ' These record types pass Nothing for the mobile, so MDL_SMS_Send_Save works from
                ' the record code alone.
                MDL_SMS_Send_Save(Me, 0, Noe_form, Code, Nothing, False, True)

            Case Z_SH.Noe_SMA.M_Naghd, Z_SH.Noe_SMA.M_Havale
                MDL_SMS_Send_Save(Me, 0, Noe_form, Code, Nothing, False, True)

            Case Z_SH.Noe_SMA.H_Hamayesh
                SMS_Hamayesh(Me, Code)

            Case Z_SH.Noe_SMA.AN_Send, Z_SH.Noe_SMA.AN_Recive
                Dim Mobile As String = Nothing
                ' The join resolves the letter to its contact: the contact code comes back as the
                ' result, and Mobile receives the second selected column from T_Contact. The SQL
                ' is built from MainTableName and MainCodeName, so both must match the letter
                ' table being listed.
                Dim Code_TC As Long = E_Data.Find_Dual_Data(Me, "Select AN.Code_TC,Mobile From " & MainTableName & " As AN Inner Join T_Contact AS CC On AN.Code_TC = CC.Code_TC Where " & MainCodeName & "=" & Val(MSH.CurrentDataRow(0)), Mobile)
                ' The contact code, not the letter key, goes to the sender here, and the last
                ' argument is False, unlike the record-based cases above.
                MDL_SMS_Send_Save(Me, 0, Noe_form, Code_TC, Mobile, False, False)

            Case Z_SH.Noe_SMA.AN_Contact
                Dim Code_TC As Long = Val(MSH.CurrentDataRow(0))
                ' The number goes as written, with its leading zero; an empty one leaves the
                ' contact's stored mobile.
                Dim Mobile As Object = MSH.CurrentDataRow("همراه")
                MDL_SMS_Send_Save(Me, 0, Noe_form, Code_TC, Mobile, False, False)

            Case Z_SH.Noe_SMA.S_Tahsildar
                MDL_SMS_Send_Save(Me, 0, Noe_form, Code, MSH.CurrentDataRow("همراه"), False, True)
        End Select
    End Sub

    Private Sub cmdEmail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdEmail.Click
        Select Case Noe_form
            Case Z_SH.Noe_SMA.K_Khayer
                ' The Email_KH value of the K_Khayer row goes in the second argument of
                ' Mdl_Find_Email, with 0 in the third.
                MdiMainForm.Z_Email1.Send_One(Me, Mdl_Find_Email(Me, E_Data.Find_Data(Me, "Select Email_KH From K_Khayer Where Code_KH = " & Val(MSH.CurrentDataRow(0))), 0), Nothing, Nothing, Nothing)

            Case Z_SH.Noe_SMA.User_Setting
                ' For users, the key goes in the third argument instead, with 0 in the second.
                MdiMainForm.Z_Email1.Send_One(Me, Mdl_Find_Email(Me, 0, Val(MSH.CurrentDataRow(0))), Nothing, Nothing, Nothing)

            Case Z_SH.Noe_SMA.AN_Send
                Dim KeyMatn As String = Nothing
                Dim Code_TC As Long
                ' Code_TC is the main recipient. KeyMatn receives the second selected column and
                ' is later passed as the mail's third argument.
                Code_TC = E_Data.Find_Dual_Data(Me, "Select Code_TC,KeyMatn From AN_Send Where Code_ANS=" & Val(MSH.CurrentDataRow(0)), KeyMatn)
                Dim TMP As New DataTable

                ' Copy recipients come from AN_Copy, skipping rows whose Code_TC is 0 or less. If
                ' this query fails, nothing is sent.
                If E_Data.Open_Data(Me, TMP, "Select Code_TC From AN_Copy Where Code_TC > 0 AND Code_ANS =" & Val(MSH.CurrentDataRow(0)), True) = False Then Exit Sub
                Dim Strto As String = Mdl_Find_Email(Me, Code_TC, 0)
                For I As Integer = 0 To TMP.Rows.Count - 1
                    ' Each copy address is appended after a semicolon and a line break. With a
                    ' main recipient and two copies, the list reads main;⏎copy1;⏎copy2.
                    Strto &= ";" & vbCrLf & Mdl_Find_Email(Me, Val(TMP.Rows(I).Item(0)), 0)
                Next
                ' Attachments stored for this letter under AN_Send are loaded and sent with the
                ' mail.
                Dim TMP_Atach() As ESH.Tools.Z_Atach.File_Atach = Atach_Load_SQL(Me, Val(MSH.CurrentDataRow(0)), "AN_Send")
                MdiMainForm.Z_Email1.Send_One(Me, Strto, KeyMatn, Nothing, TMP_Atach)

            Case Z_SH.Noe_SMA.AN_Recive
                Dim KeyMatn As String = Nothing
                Dim Titr As String = Nothing
                ' Three columns are read: Code_TC is returned, and KeyMatn and Titr receive
                ' KeyMatn and Matn_ANR. Titr then fills the slot after KeyMatn in Send_One.
                Dim Code_TC As Long = E_Data.Find_Dual_Data(Me, "Select Code_TC,KeyMatn,Matn_ANR From AN_Recive Where Code_ANR=" & Val(MSH.CurrentDataRow(0)), KeyMatn, Titr)
                Dim TMP_Atach() As ESH.Tools.Z_Atach.File_Atach = Atach_Load_SQL(Me, Val(MSH.CurrentDataRow(0)), "AN_Recive")

                MdiMainForm.Z_Email1.Send_One(Me, Mdl_Find_Email(Me, Code_TC, 0), KeyMatn, Titr, TMP_Atach)

            Case Z_SH.Noe_SMA.AN_Contact
                MdiMainForm.Z_Email1.Send_One(Me, Mdl_Find_Email(Me, Val(MSH.CurrentDataRow(0)), 0), Nothing, Nothing, Nothing)
        End Select
    End Sub

    Public Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        ' An empty grid has no current row, so printing stops before column 0 is read.
        If MSH.Rows.Length = 0 Then Exit Sub
        Dim Code As Long = Val(MSH.CurrentDataRow(0))
        Dim STR_Report As New DataSet
        Dim TableName As String = ""
        Dim TitleName As String = ""

        Dim oDAPter As New SqlClient.SqlDataAdapter

        Select Case Noe_form
            Case Z_SH.Noe_SMA.S_Tahsildar
                ' Mdl_Reprot_Load takes five filter slots after True. Each list puts a Where
                ' clause on the current code in its own slots and leaves the others as "-1".
                ' S_Tahsildar uses the third slot, K_Khayer the first, K_Sandogh the second,
                ' M_Madad the fourth and fifth, and M_Afrad only the fifth.
                Mdl_Reprot_Load(Me, STR_Report, "S_Tahsildar", "تحصیلدار", "", True, "-1", "-1", " Where Code_KT =" & Code, "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")

            ' These three list types share the same K_Khayer card report, keyed by Code_KH.
            Case Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.K_Khayer_KM, Z_SH.Noe_SMA.K_Khayer_A
                Mdl_Reprot_Load(Me, STR_Report, "K_Khayer", "کارتکس خیر", "", True, " Where Code_KH =" & Code, "-1", "-1", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")

            Case Z_SH.Noe_SMA.K_Sandogh
                Mdl_Reprot_Load(Me, STR_Report, "K_Sandogh", "کارتکس صندوق", "", True, "-1", " Where Code_S =" & Code, "-1", "-1", "-1", "K_Sandogh", "M_Madad", "M_Afrad", "K_Sandogh")

            Case Z_SH.Noe_SMA.K_Takhlie
                ' Column 1 holds the record's date, which Mdl_Date_sale turns into Date_End.
                ' Columns 2 and 3 supply the Code_KH and Code_S filters.
                Dim Date_End As String = E_Date.Mdl_Date_sale(Nothing, MSH.CurrentDataRow(1))
                MDL_Report_Takhlie(Me, " AND Code_Takhlie = " & Code, Date_End, " Where Code_KH =" & Val(MSH.CurrentDataRow(2)), " Where Code_S =" & Val(MSH.CurrentDataRow(3)), "K_Takhlie", False)


            Case Z_SH.Noe_SMA.K_Naghd
                Dim Date_End As String = E_Date.Mdl_Date_sale(Nothing, MSH.CurrentDataRow(1))
                ' Column 2 becomes a comparison fragment; for example, a value of 15 is passed as
                ' " = 15".
                MDL_Report_K_Naghd(Me, True, " AND Code_K_Naghd = " & Code, "K_Naghd", Date_End, " = " & Val(MSH.CurrentDataRow(2)), "K_Naghd")

            Case Z_SH.Noe_SMA.K_Tahod
                Dim Date_End As String = E_Date.Mdl_Date_sale(Nothing, MSH.CurrentDataRow(1))
                MDL_Report_K_Tahod(Me, True, " AND Code_K_Tahod = " & Code, Date_End, " = " & Val(MSH.CurrentDataRow(2)), "K_Tahod")

            Case Z_SH.Noe_SMA.K_Tahod_M
                ' These types pass Nothing where the dated cases pass Date_End, and they read no
                ' column of the row other than the key.
                MDL_Report_K_Tahod_M(Me, " AND Code_K_Tahod_M = " & Code, Nothing, "K_Tahod_M", True)

            Case Z_SH.Noe_SMA.K_Tahod_H
                MDL_Report_K_Tahod_H(Me, " AND Code_K_Tahod_H = " & Code, Nothing, "K_Tahod_H", True)

            Case Z_SH.Noe_SMA.K_Aytam
                MDL_Report_K_Aytam(Me, True, " AND Code_K_Aytam = " & Code, Nothing, "K_Aytam")

            Case Z_SH.Noe_SMA.K_Taj
                MDL_Report_K_Taj(Me, True, " AND Code_K_Taj = " & Code, Nothing, "K_Taj")


            Case Z_SH.Noe_SMA.K_Zebh
                MDL_Report_K_Zebh(Me, True, " AND Code_K_Zebh = " & Code, Nothing, "K_Zebh")


            Case Z_SH.Noe_SMA.K_Khadamat
                MDL_Report_K_Khadamat(Me, True, " AND Code_KHD = " & Code, "S_Khadamat", "S_Khadamat_DTL")

            Case Z_SH.Noe_SMA.KD_Daste
                MDL_Report_KD_Daste(Me, True, " AND Code_KD_Daste = " & Code)

            Case Z_SH.Noe_SMA.AN_Send
                TableName = "AN_Send"
                TitleName = "نامه های صادره"
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                ' The letter number is sent as an Int parameter instead of being concatenated into
                ' the SQL as in the other cases.
                P.Add("@Code_ANS", SqlDbType.Int, Code, False, 0)
                ' Columns get Persian aliases so that the report shows them as its captions. If
                ' the query fails, the report is not opened.
                If E_Data.Open_Data(Me, STR_Report, "SELECT Code_ANS as [شماره نامه] ,Code_Dabir as [شماره دبیرخانه] ,Date_ANS as [تاریخ] ,dbo.Get_Name_Contact(Code_TC) as [دریافت کننده] ,dbo.Get_Name_User(Code_User_D) as [درخواست کننده] ,dbo.Get_Name_User(Code_User_E) as [امضاء کننده] ,dbo.Get_Child(Code_SL_Mozo) as [موضوع نامه] ,dbo.Get_Child(Code_SL_Noe_Send) as [نحوه ارسال] ,Atf as [عطف به نامه] ,Peyro as [پیرو نامه] ,KeyMatn as [کلمات کلیدی] ,Code_KH as [کد خیر] ,Code_MA as [کد مددجو] ,Code_User as [کاربر] FROM AN_Send Where Code_ANS = @Code_ANS", P.Params, Nothing, TitleName) = False Then Exit Sub
                Mdl_Reprot_Load(Me, STR_Report, TableName, TitleName)
            Case Z_SH.Noe_SMA.M_Madad
                Mdl_Reprot_Load(Me, STR_Report, "M_Madad", "کارتکس پرونده", "", True, "-1", "-1", "-1", " Where Code_M =" & Code, " Where Code_M =" & Code, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
            Case Z_SH.Noe_SMA.M_Afrad
                Mdl_Reprot_Load(Me, STR_Report, "M_Madad", "کارتکس مددجو", "", True, "-1", "-1", "-1", "-1", " Where Code_MA =" & Code, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
            Case Z_SH.Noe_SMA.M_Paziresh
                MDL_Report_M_Paziresh(Me, " AND Code_Paziresh = " & Code, "M_Paziresh")

            Case Z_SH.Noe_SMA.M_Naghd
                Dim Date_End As String = E_Date.Mdl_Date_sale(Nothing, MSH.CurrentDataRow(1))
                MDL_Report_M_Naghd(Me, True, " AND Code_M_Naghd = " & Code, "M_Naghd", Date_End, " = " & Val(MSH.CurrentDataRow(2)), "M_Naghd")

            Case Z_SH.Noe_SMA.M_Tahghigh
                MDL_Report_M_Tahghigh(Me, True, " AND Code_Tahghigh = " & Code, "M_Tahghigh", " = " & Val(MSH.CurrentDataRow(2)), "M_Tahghigh")

            Case Z_SH.Noe_SMA.K_Havale
                MDL_Report_K_Havale(Me, " AND Code_KA = " & Code, "K_Havale", "K_Havale_DTL")

            Case Z_SH.Noe_SMA.M_Havale
                MDL_Report_M_Havale(Me, " AND Code_MAH = " & Code, "M_Havale", "M_Havale_DTL")

            Case Z_SH.Noe_SMA.M_Darman
                MDL_Report_M_Darman(Me, True, " AND Code_M_Darman= " & Code, "M_Darman", " = " & Val(MSH.CurrentDataRow(2)), "M_Darman")

            Case Z_SH.Noe_SMA.M_Darkhast
                MDL_Report_M_Darkhast(Me, True, " AND Code_M_Darkhast= " & Code, "M_Darkhast", " = " & Val(MSH.CurrentDataRow(2)), "M_Darkhast")

            Case Z_SH.Noe_SMA.M_Mosavabe
                ' Here, and for S_Tamas and H_Hamayesh below, a fixed " >0 " takes the place of
                ' the column 2 value.
                MDL_Report_M_Mosavabe(Me, True, " AND Code_M_Mosavabe= " & Code, "M_Mosavabe", " >0 ", "M_Mosavabe")

            Case Z_SH.Noe_SMA.M_Tahsili
                MDL_Report_M_Tahsili(Me, True, " AND Code_Tahsili= " & Code, "M_Tahsili", " = " & Val(MSH.CurrentDataRow(2)), "M_Tahsili")
            Case Z_SH.Noe_SMA.M_HG_Kasr
                ' This type reports from M_Kasr, keyed by Code_M_Kasr, rather than from a table
                ' named after the type.
                MDL_Report_M_HG_Kasr(Me, True, " AND Code_M_Kasr = " & Code, "M_Kasr", " = " & Val(MSH.CurrentDataRow(2)), "M_HG_Kasr")

            Case Z_SH.Noe_SMA.M_Other
                MDL_Report_M_Other(Me, True, " AND Code_M_Other = " & Code, "M_Other", " = " & Val(MSH.CurrentDataRow(2)), "M_Other")

            Case Z_SH.Noe_SMA.M_Vam
                MDL_Report_M_Vam(Me, True, " AND Code_M_Vam = " & Code, "M_Vam", " = " & Val(MSH.CurrentDataRow(2)), "M_Vam")

            Case Z_SH.Noe_SMA.M_Vam_Kasr
                MDL_Report_M_Vam_Kasr(Me, True, " AND Code_M_Vam_Kasr = " & Code, "M_Vam_Kasr", " = " & Val(MSH.CurrentDataRow(2)), "M_Vam_Kasr")


            Case Z_SH.Noe_SMA.S_Tamas
                MDL_Report_S_Tamas(Me, True, " AND Code_R_Tamas = " & Code, "R_Tamas", " >0 ", "R_Tamas")

            Case Z_SH.Noe_SMA.H_Hamayesh
                MDL_Report_H_Hamayesh(Me, True, " AND Code_H_Hamayesh = " & Code, "H_Hamayesh", " >0 ", "H_Hamayesh")
        End Select
    End Sub

End Class
