' Sets up the shared list form for one data table at a time: each Sub names the table and its key
' column, registers the grid's columns through xFind, builds a Select statement and passes it to
' the MSH grid. Each Sub keeps the same order. It sets MainTableName and MainCodeName, registers
' columns with New_List, lets most lists add List_Shobe_ADD, and always appends the Custome_SMA
' columns last. Only then does it join Count_STR, Select_SQL and Filter_SQL into the query and
' call Order_SQL. MainName, Text and Width are set after the query is built and before
' MSH.Initialize receives it. Several lists show toolbar buttons and add contact columns only when
' E_User.IS_Mobile_View_K is true.
Imports ESH.Tools
Imports Janus.Windows.GridEX
Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form

#Region "مناسبتها"

    ''' <summary>
    ''' Lists entries of ST_Taghvim. It has no IS_Editable call and changes no button visibility, so
    ''' the toolbar stays as the form already has it.
    ''' </summary>
    Sub SMA_ST_Monasebat()

        MainTableName = "ST_Taghvim"
        MainCodeName = "ID_STG"

        xFind.New_List("ID_STG", "کد", Find_Object.Noe_Object.Num, -1, True)
        ' right(…,5) keeps only the last five characters of Date_STG, so a ten-character value
        ' shows just its final five in this column.
        xFind.New_List("right(Date_STG,5)", "تاریخ", Find_Object.Noe_Object.Dat, -1, True)
        xFind.New_List("Name_Noe_STG", "نوع مناسبت", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Name_Noe_Tatil", "نوع تعطیلی", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Matn", "توضیحات", Find_Object.Noe_Object.Txt, -1, True)

        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        ' Select_SQL is read once, here, as a string. Any column registered after this line would
        ' not appear in QR, so every New_List call must come first.
        Dim QR As String = "Select " & Count_STR() & xFind.Select_SQL()
        ' The fixed "ID_STG > 0" condition keeps rows with a zero or negative key out. It also
        ' means the Where clause is never empty, whatever Filter_SQL returns.
        QR &= " From ST_Taghvim Where ID_STG > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = "SMA_ST_Monasebat"
        Text = "تعريف مناسبتها"
        Width = 600

        ' The grid gets the finished query only after the caption and width are set.
        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists User_Setting rows. Its button layout depends on Noe_form, and its contact columns
    ''' depend on the user's permission.
    ''' </summary>
    Sub SMA_S_User()

        ' In User_List mode, all four editing buttons are hidden. Any other mode only forces
        ' CmdBGN on and leaves CmdEdit, CmdNew and cmdDelete as they were.
        If Noe_form = Z_SH.Noe_SMA.User_List Then
            CmdBGN.Visible = False
            CmdEdit.Visible = False
            CmdNew.Visible = False
            cmdDelete.Visible = False
        Else
            CmdBGN.Visible = True
        End If

        MainTableName = "User_Setting"
        MainCodeName = "Code_User"

        xFind.New_List("Code_User", "كد كاربر", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_User", "نام كاربر", Find_Object.Noe_Object.Txt, -1, True)

        ' Mobile and email columns, and the VOIP, SMS and email buttons, are added only for users
        ' allowed to see contact details.
        If E_User.IS_Mobile_View_K Then
            cmdVOIP.Visible = True
            cmdSMS.Visible = True
            cmdEmail.Visible = True
            xFind.New_List("Mobile_User", "همراه", Find_Object.Noe_Object.Txt, -1, True)
            xFind.New_List("Email_User", "آدرس ايميل", Find_Object.Noe_Object.Txt, -1, True)
        End If
        ' The branch and custom columns come after the optional mobile and email columns, so their
        ' grid positions shift by two when the permission is on.
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select " & Count_STR() & xFind.Select_SQL()
        QR &= "  From User_Setting Where Code_User > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        ' The name and caption are copied from the Mt_ST_U_Tarif menu item, so the form's title
        ' and that item's text stay the same.
        MainName = MdiMainForm.Mt_ST_U_Tarif.Name
        Text = MdiMainForm.Mt_ST_U_Tarif.Text
        Width = 1100

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()
        ' TMI_Copy is made visible in this list and no other Sub in this file.
        TMI_Copy.Visible = True

    End Sub

    ''' <summary>
    ''' Lists S_Shobe. Unlike most lists here it does not call List_Shobe_ADD, so only the four
    ''' fixed columns and the custom ones are shown.
    ''' </summary>
    Sub SMA_S_Shobe()

        IS_Editable()
        CmdBGN.Visible = True
        ' The same "Simple" tag is also given to CmdBGN by the Sandogh, Bank, Hesab and Tahsildar
        ' lists.
        CmdBGN.Tag = "Simple"

        MainTableName = "S_Shobe"
        MainCodeName = "Code_Shobe"

        xFind.New_List("Code_Shobe", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_Shobe", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Code_SL_City", "شهر", Find_Object.Noe_Object.Sel_Add, -1, True)
        xFind.New_List("Name_Rais", "مسئول شعبه", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select " & Count_STR() & xFind.Select_SQL()
        QR &= "  From S_Shobe Where Code_Shobe > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_S_Shobe.Name
        Text = MdiMainForm.Mt_S_Shobe.Text
        Width = 800

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' A read-only view over S_Shobe_List with the same columns as SMA_S_Shobe. The edit, new and
    ''' delete buttons are hidden, and CmdBGN is left untouched.
    ''' </summary>
    Sub SMA_S_Shobe_List()

        IS_Editable()

        CmdEdit.Visible = False
        CmdNew.Visible = False
        cmdDelete.Visible = False

        MainTableName = "S_Shobe_List"
        MainCodeName = "Code_Shobe"

        xFind.New_List("Code_Shobe", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_Shobe", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Code_SL_City", "شهر", Find_Object.Noe_Object.Sel_Add, -1, True)
        xFind.New_List("Name_Rais", "مسئول شعبه", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select " & Count_STR() & xFind.Select_SQL()
        QR &= "  From S_Shobe_List Where Code_Shobe > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        ' This reuses the Mt_S_Shobe name and caption, so this list and SMA_S_Shobe end up with
        ' identical MainName and Text.
        MainName = MdiMainForm.Mt_S_Shobe.Name
        Text = MdiMainForm.Mt_S_Shobe.Text
        Width = 800

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists S_Personel after IS_Editable. First name and family name stay in separate columns
    ''' rather than being joined as in the donor lists.
    ''' </summary>
    Sub SMA_S_Personel()

        IS_Editable()

        MainTableName = "S_Personel"
        MainCodeName = "Code_Personel"

        xFind.New_List("Code_Personel", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_Personel", "نام", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Fame_Personel", "نام خانوادگی", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Semat", "سمت", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Matn_Personel", "توضیحات", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select " & Count_STR() & xFind.Select_SQL()
        QR &= "  From S_Personel Where Code_Personel > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_S_Personel.Name
        Text = MdiMainForm.Mt_S_Personel.Text
        Width = 900

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists A_T_Dore. MainName is a literal equal to the table name, not taken from a menu item.
    ''' </summary>
    Sub SMA_S_Dore()

        IS_Editable()

        MainTableName = "A_T_Dore"
        MainCodeName = "Code_Dore"

        xFind.New_List("Code_Dore", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_Dore", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= "  From A_T_Dore Where Code_Dore > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = "A_T_Dore"
        Text = "تعریف دوره مالی"
        Width = 700

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists S_Maly_Check. Like SMA_S_Dore, its MainName and caption are literals set here.
    ''' </summary>
    Sub SMA_S_Maly_Check()

        IS_Editable()

        MainTableName = "S_Maly_Check"
        MainCodeName = "Code_Check"

        xFind.New_List("Code_Check", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_Check", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Type_Check", "نوع", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= "  From S_Maly_Check Where Code_Check > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = "S_Maly_Check"
        Text = "تعریف فرمول خطایابی مالی"
        Width = 700

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub
    ''' <summary>
    ''' Lists S_Check_Daste with two per-row counts taken from S_Check. It does not call
    ''' IS_Editable.
    ''' </summary>
    Sub SMA_S_Check_Daste()

        MainTableName = "S_Check_Daste"
        MainCodeName = "Code_S_Daste"

        xFind.New_List("Code_S_Daste", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_S_Daste", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Name_Bank", "حساب بانکی", Find_Object.Noe_Object.Txt, -1, True)
        ' A correlated subquery counts every S_Check row whose Code_S_Daste matches the current
        ' checkbook, giving the total number of sheets.
        xFind.New_List("(Select Count(*) From S_Check Where S_Check.Code_S_Daste = S_Check_Daste.Code_S_Daste)", "تعداد برگه", Find_Object.Noe_Object.Num, -1, True)
        ' This counts only sheets with Code_S_Pardakht > 0 or Code_M_Naghd > 0. A book with 25
        ' sheets, 7 of them carrying either code, shows 25 and 7.
        xFind.New_List("(Select Count(*) From S_Check Where S_Check.Code_S_Daste = S_Check_Daste.Code_S_Daste AND (Code_S_Pardakht > 0 OR Code_M_Naghd > 0))", "برگه مصرف شده", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Date_S_Daste", "تاریخ تحویل", Find_Object.Noe_Object.Dat, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        ' The inner join with S_Bank (alias B) supplies Name_Bank. A checkbook whose Code_Bank has
        ' no row in S_Bank drops out of the list.
        QR &= "  From " & MainTableName & " Inner Join S_Bank B On " & MainTableName & ".Code_Bank = B.Code_Bank Where " & MainCodeName & " > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MainTableName
        Text = "تعریف دسته چکها"
        Width = 800

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub
    ''' <summary>
    ''' Lists S_Sandogh. IS_Editable is called before CmdBGN's visibility is read from
    ''' ST_IS_Editable, so that order must be kept.
    ''' </summary>
    Sub SMA_S_Sandogh()

        IS_Editable()
        CmdBGN.Visible = ST_IS_Editable
        CmdBGN.Tag = "Simple"

        MainTableName = "S_Sandogh"
        MainCodeName = "Code_SN"

        xFind.New_List("Code_SN", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_SN", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Name_Sandogh", "صندوقدار", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Matn_SN", "توضیحات", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= "  From S_Sandogh Where Code_SN > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_S_Sandogh.Name
        Text = MdiMainForm.Mt_S_Sandogh.Text
        Width = 950

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists S_Bank with the same IS_Editable, ST_IS_Editable and "Simple" tag sequence as
    ''' SMA_S_Sandogh.
    ''' </summary>
    Sub SMA_S_Bank()

        IS_Editable()
        CmdBGN.Visible = ST_IS_Editable
        CmdBGN.Tag = "Simple"

        MainTableName = "S_Bank"
        MainCodeName = "Code_Bank"

        xFind.New_List("Code_Bank", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_Bank", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Shobe_Bank", "شعبه", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Matn_Bank", "توضیحات", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= " From S_Bank Where Code_Bank > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_S_Bank.Name
        Text = MdiMainForm.Mt_S_Bank.Text
        Width = 950

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists SMS_Setting_Send without calling IS_Editable or changing any button.
    ''' </summary>
    Sub SMA_S_SMS_Setting()

        MainTableName = "SMS_Setting_Send"
        MainCodeName = "ID_SSS"

        xFind.New_List("ID_SSS", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_SS", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        ' Noe_Form inside this SQL text is a column of SMS_Setting_Send passed to
        ' dbo.Get_Noe_Komak, not the form's Noe_form field.
        xFind.New_List("dbo.Get_Noe_Komak(Noe_Form)", "فرم", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Matn_SMS", "متن", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= " From SMS_Setting_Send Where ID_SSS > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_SMS_Setting_Send.Name
        Text = MdiMainForm.Mt_SMS_Setting_Send.Text
        Width = 750

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists S_Hesab. CmdBGN's visibility follows ST_IS_Editable, set by the IS_Editable call just
    ''' before it.
    ''' </summary>
    Sub SMA_S_Hesab()

        IS_Editable()
        CmdBGN.Visible = ST_IS_Editable
        CmdBGN.Tag = "Simple"

        MainTableName = "S_Hesab"
        MainCodeName = "Code_HS"

        xFind.New_List("Code_HS", "کد", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_HS", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Code_ACC", "کد حساب", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Matn_HS", "توضیحات", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= " From S_Hesab Where Code_HS > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_S_Hesab.Name
        Text = MdiMainForm.Mt_S_Hesab.Text
        Width = 950

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists S_Tahsildar and repurposes cmdKartex with a new caption and position. Contact controls
    ''' appear only with the mobile-view permission.
    ''' </summary>
    Sub SMA_S_Tahsildar()

        CmdBGN.Tag = "Simple"
        CmdBGN.Visible = True
        cmdPrint.Visible = True

        cmdKartex.Visible = True
        cmdKartex.Text = "قبوض"
        cmdKartex.Width = 80
        ' cmdKartex is placed 5 pixels to the right of cmdSMS and anchored left and top, so it
        ' keeps that spot when the form is resized.
        cmdKartex.Left = cmdSMS.Right + 5
        cmdKartex.Anchor = AnchorStyles.Left Or AnchorStyles.Top

        MainTableName = "S_Tahsildar"
        MainCodeName = "Code_KT"

        xFind.New_List("Code_KT", "کد", Find_Object.Noe_Object.Num, -1, True)
        ' First and family name are joined with one space into a single searchable text column.
        xFind.New_List("Name_KT + ' ' + Fame_KT", "عنوان", Find_Object.Noe_Object.Txt, -1, True)
        If MdlUser.E_User.IS_Mobile_View_K Then
            cmdSMS.Visible = True
            cmdVOIP.Visible = True
            Cmd_Tamas.Visible = True
            ' Cmd_Tamas is placed 5 pixels past CmdExit's right edge; this runs only when the
            ' contact permission is on.
            Cmd_Tamas.Left = CmdExit.Left + CmdExit.Width + 5
            xFind.New_List("Mobile", "همراه", Find_Object.Noe_Object.Txt, -1, True)
        End If
        xFind.New_List("Matn_KT", "توضیحات", Find_Object.Noe_Object.Txt, -1, True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= " From S_Tahsildar Where Code_KT > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_S_Tahsildar.Name
        Text = MdiMainForm.Mt_S_Tahsildar.Text
        Width = 1100

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists S_Khadamat_List. Initialize gets "3" as its third argument, and Format_Auto is not
    ''' called afterward.
    ''' </summary>
    Sub SMA_S_Khadamat()

        MainTableName = "S_Khadamat_List"
        MainCodeName = "Code_KHDS"

        xFind.New_List("Code_KHDS", "كد خدمات", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_KHDS", "نام خدمات", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Code_SL_Vahed", "واحد شمارش", Find_Object.Noe_Object.Sel_Add, -1, True)
        xFind.New_List("Price_KHDS", "قيمت پيش فرض", Find_Object.Noe_Object.Pri, -1, True)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "SELECT  " & Count_STR() & xFind.Select_SQL()
        QR &= " FROM S_Khadamat_List Where Code_KHDS > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_khadamat.Name
        Text = MdiMainForm.Mt_khadamat.Text
        Width = 600

        MSH.Initialize(QR, False, "3", "", "", -1, Nothing, "")

    End Sub

    ''' <summary>
    ''' Lists invoices from S_Khadamat with their donor. Paging and columns go through the same
    ''' xFind and MSH path, but Initialize gets True and "6".
    ''' </summary>
    Sub SMA_K_Khadamat()

        MainTableName = "S_Khadamat"
        MainCodeName = "Code_KHD"

        xFind.New_List("Code_KHD", "كد فاكتور", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Date_KHD", "تاريخ فاكتور", Find_Object.Noe_Object.Dat, -1, True)
        ' The key is qualified with S_Khadamat because Code_KH exists in both joined tables.
        xFind.New_List("S_Khadamat.Code_KH", "کد خیر", Find_Object.Noe_Object.Kol_Num, -1, True)
        xFind.New_List("Name_KHD", "نام مشتري", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Tavasot", "توسط", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Sharh_KHD", "شرح فاكتور", Find_Object.Noe_Object.Txt, -1, True)
        ' Status text is chosen from BGN: 1 and 2 get labels, and any other value falls through
        ' the CASE and shows as NULL.
        xFind.New_List("case S_Khadamat.BGN when 1 then 'صادره' when 2 then 'تسویه شده' end", "وضعیت", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Convert(bigint,Price_Kol)", "قابل پرداخت", Find_Object.Noe_Object.Pri, -1, True)

        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "SELECT  " & Count_STR() & xFind.Select_SQL()
        ' The inner join hides invoices whose Code_KH has no K_Khayer row. The rows are restricted
        ' by ACC_BGN = 1 instead of a positive-key test.
        QR &= " FROM S_Khadamat inner Join K_Khayer On S_Khadamat.Code_KH = K_Khayer.Code_KH Where ACC_BGN = 1 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_K_Khadamat.Name
        Text = MdiMainForm.Mt_K_Khadamat.Text
        cmdPrint.Visible = True
        Width = 1100

        MSH.Initialize(QR, True, "6", "", "", -1, Nothing, "")

    End Sub

    ''' <summary>
    ''' Lists receipts from K_Havale. cmdSMS is shown without checking IS_Mobile_View_K.
    ''' </summary>
    Sub SMA_K_Havale()

        MainTableName = "K_Havale"
        MainCodeName = "Code_KA"
        cmdSMS.Visible = True

        xFind.New_List("Code_KA", "كد رسید", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Date_KA", "تاريخ", Find_Object.Noe_Object.Dat, -1, True)
        xFind.New_List("K_Havale.Code_KH", "کد خیر", Find_Object.Noe_Object.Kol_Num, -1, True)
        ' The name comes from the first positive code in this order: donor, T_Contact, branch
        ' account, then personnel. For example, Code_KH = 0 and Code_TC = 12 gives "12- " followed
        ' by Name_TC. A row with none of them shows NULL.
        xFind.New_List("case When K_Havale.Code_KH > 0 then Name_KH + ' ' + Fame_KH" & vbCrLf &
            "When Code_TC > 0 then (Select ltrim(K_Havale.Code_TC) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = K_Havale.Code_TC)" & vbTab & vbTab & vbCrLf &
            "When Code_Shobe_ACC > 0 then (Select ltrim(Code_Shobe_ACC) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = K_Havale.Code_Shobe_ACC)" & vbTab & vbTab & vbCrLf &
            "When Code_Personel_ACC > 0 then (Select Ltrim(Code_Personel_ACC) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = K_Havale.Code_Personel_ACC)" & vbTab & vbTab & vbCrLf &
            "end", "نام", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Sharh_KA", "شرح رسید", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Convert(bigint,Price_Kol)", "مبلغ کمک", Find_Object.Noe_Object.Pri, -1, True)
        xFind.New_List("IS_FAktor", "فاکتور", Find_Object.Noe_Object.Che_Box, -1, True)

        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "SELECT  " & Count_STR() & xFind.Select_SQL()
        ' A left join is used, so receipts tied to a contact, branch or employee instead of a
        ' donor still appear.
        QR &= "  FROM K_Havale Left Join K_Khayer On K_Havale.Code_KH = K_Khayer.Code_KH Where ACC_BGN = 1 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = MdiMainForm.Mt_K_Havale.Name
        Text = MdiMainForm.Mt_K_Havale_Edit.Text
        cmdPrint.Visible = True
        Width = 1150

        MSH.Initialize(QR, True, "5", "", "", -1, Nothing, "")

    End Sub

    ''' <summary>
    ''' Lists donors from K_Khayer. Phone, mobile, Radif and address columns are added only with the
    ''' mobile-view permission.
    ''' </summary>
    Sub SMA_K_Khayer()

        cmdKartex.Visible = True

        MainTableName = "K_Khayer"
        MainCodeName = "Code_KH"

        xFind.New_List("Code_KH", "کد خیر", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر", Find_Object.Noe_Object.Txt, -1, True)
        ' The group code is turned into display text by the database function dbo.Get_K_Groh for
        ' each row.
        xFind.New_List("dbo.Get_K_Groh(Code_K_Groh)", "گروه", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Code_SL_Masir", "مسیر", Find_Object.Noe_Object.Sel_Add, -1, True)

        If MdlUser.E_User.IS_Mobile_View_K Then
            cmdVOIP.Visible = True
            Cmd_Tamas.Visible = True
            cmdSMS.Visible = True
            xFind.New_List("tel1", "تلفن", Find_Object.Noe_Object.Txt, -1, True)
            xFind.New_List("mobile", "همراه", Find_Object.Noe_Object.Txt, -1, True)
            xFind.New_List("Radif", "ردیف", Find_Object.Noe_Object.Num, -1, True)
            xFind.New_List("dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed)", "آدرس", Find_Object.Noe_Object.Txt, -1, True)
        End If
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select  " & Count_STR() & xFind.Select_SQL()
        QR &= " from K_Khayer Where Code_KH > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)


        cmdPrint.Visible = True
        CmdBGN.Visible = True

        MainName = MdiMainForm.Mt_K_Khayer_Edit.Name
        Text = MdiMainForm.Mt_K_Khayer_Edit.Text
        Width = 1100

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        ' Columns(2) and Columns(3) are chosen by position. Changing the order or number of
        ' columns ahead of them changes which grid columns get edit type 3.
        MSH.Columns(2).FilterEditType = CType(3, FilterEditType)
        MSH.Columns(3).FilterEditType = CType(3, FilterEditType)
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Lists K_Sandogh boxes. Contact columns come between the type and route columns and the
    ''' duration and notes columns, depending on permission.
    ''' </summary>
    Sub SMA_K_Sandogh()
        MainTableName = "K_Sandogh"
        MainCodeName = "Code_S"

        xFind.New_List("Code_S", "کد صندوق", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Code_KH", "کد خیر", Find_Object.Noe_Object.Kol_Num, -1, True)
        xFind.New_List("Code_SS", "سریال", Find_Object.Noe_Object.Num, -1, True)
        xFind.New_List("Name_S + ' ' + Fame_S", "نام خیر", Find_Object.Noe_Object.Txt, -1, True)
        xFind.New_List("Code_SL_Noe", "نوع", Find_Object.Noe_Object.Sel_Add, -1, True)
        xFind.New_List("Code_SL_Masir", "مسیر", Find_Object.Noe_Object.Sel_Add, -1, True)

        If MdlUser.E_User.IS_Mobile_View_K Then
            cmdVOIP.Visible = True
            Cmd_Tamas.Visible = True
            xFind.New_List("tel", "تلفن", Find_Object.Noe_Object.Txt, -1, True)
            xFind.New_List("mobile", "همراه", Find_Object.Noe_Object.Txt, -1, True)
            xFind.New_List("dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed)", "آدرس", Find_Object.Noe_Object.Txt, -1, True)
        End If

        xFind.New_List("dbo.Get_Modat(Modat)", "مدت", Find_Object.Noe_Object.Txt, -1, True)
        ' Matn_S is the only column in this file registered with False as its last argument.
        xFind.New_List("Matn_S", "توضیحات", Find_Object.Noe_Object.Txt, -1, False)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim QR As String = "Select " & Count_STR() & xFind.Select_SQL()
        QR &= "  from K_Sandogh Where Code_S > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        CmdBGN.Visible = True
        ' cmdSMS is turned on for every user here. Only cmdVOIP and Cmd_Tamas depend on
        ' IS_Mobile_View_K.
        cmdSMS.Visible = True

        MainName = "SMA_K_Sandogh"
        Text = "حذف و اصلاح صندوق صدقات"
        Width = 1100

        MSH.Initialize(QR, False, "", "", "", -1, Nothing, "")
        ' These are also picked by position. Inserting or reordering New_List calls before them
        ' moves edit type 3 onto other columns.
        MSH.Columns(4).FilterEditType = CType(3, FilterEditType)
        MSH.Columns(5).FilterEditType = CType(3, FilterEditType)
        MSH.Format_Auto()

    End Sub

#End Region

End Class
