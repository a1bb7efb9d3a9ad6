' Each method turns the shared list form into a browser for one table or view. They do it by
' showing the buttons that list needs and setting MainTableName and MainCodeName. Next they
' register the grid columns through xFind.New_List, build a SELECT string, and hand it to
' MSH.Initialize. Every query has the same shape: Count_STR() and xFind.Select_SQL() supply the
' select list, then comes a FROM with a fixed WHERE, then Filter_SQL() is appended, so columns
' must be registered before Select_SQL is called. Column indexes used after Initialize match the
' New_List registration order counted from zero, so adding or reordering entries shifts them.
Imports ESH.Tools.General
Imports ESH.Tools.Find_Object
Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form
    ''' <summary>
    ''' Lists incoming letters, limited to rows with BGN below 10 that the current user received,
    ''' created, or is named on in AN_Copy.
    ''' </summary>
    Sub SMA_AN_Recive()
        cmdEmail.Visible = True
        cmdSMS.Visible = True
        CmdBGN.Visible = True
        ' MainTableName and MainCodeName are set before the column list is built, and Custome_SMA
        ' below receives MainTableName.
        MainTableName = "AN_Recive"
        MainCodeName = "Code_ANR"
        xFind.New_List("Code_ANR", "شماره نامه", Noe_Object.Num)
        xFind.New_List("Code_Dabir", "شماره دبیرخانه", Noe_Object.str)
        xFind.New_List("Date_ANR", "تاریخ", Noe_Object.Date_, , True)
        ' The first argument of New_List may be a whole SQL expression, such as a scalar function
        ' call, instead of a plain column, as long as it is valid inside this table's SELECT.
        xFind.New_List("dbo.Get_Name_Contact(Code_TC)", "فرستنده", Noe_Object.str)
        xFind.New_List("dbo.Get_Name_User(Code_User_D)", "دریافت کننده", Noe_Object.str)
        xFind.New_List("Code_SL_Mozo", "موضوع نامه", Noe_Object.Link)
        xFind.New_List("KeyMatn", "کلمات کلیدی", Noe_Object.str)
        xFind.New_List("Code_KH", "کد خیر", Noe_Object.Code)
        xFind.New_List("Code_MA", "کد مددجو", Noe_Object.Code)
        xFind.New_List("dbo.Get_Name_KH(Code_KH)", "نام خیر", Noe_Object.str, , False)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Noe_Object.str, , False)
        List_Shobe_ADD()
        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        ' The select list comes from the entries registered above, and Filter_SQL() is appended
        ' after the fixed WHERE condition, so whatever it returns must begin with a connective
        ' that can follow that condition.
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        Str &= "  From AN_Recive Where AN_Recive.BGN < 10 " & Filter_SQL()
        ' The user code is concatenated into the SQL as a literal. The correlated UNION yields the
        ' outer row's Code_User_D and Code_User plus every Code_User in AN_Copy for the same
        ' Code_ANR, so user 5 sees a letter if 5 appears in any of those.
        Str &= " AND " & E_User.z_User.Code_User & " In (Select Code_User_D Union Select Code_User Union Select Code_User From AN_Copy Where AN_Copy.Code_ANR=AN_Recive.Code_ANR)"
        Order_SQL()

        MainName = "SMA_AN_Recive"
        Me.Text = "حذف و اصلاح نامه های وارده"
        Me.Width = 1100
        ' Initialize receives the finished query, so every change to Str must happen before this
        ' call.
        MSH.Initialize(Str)
        MSH.Format_Auto()
    End Sub
    Sub SMA_AN_Contact()
        cmdEmail.Visible = True
        cmdSMS.Visible = True
        cmdVOIP.Visible = True
        CmdBGN.Visible = True
        ' Places the BGN button 5 pixels to the right of the email button's right edge.
        CmdBGN.Left = cmdEmail.Right + 5
        CmdBGN.Tag = "T_Contact"
        MainTableName = "T_Contact"
        MainCodeName = "Code_TC"
        xFind.New_List("Code_TC", "کد", Noe_Object.Num)
        xFind.New_List("Name_TC", "نام", Noe_Object.str)
        xFind.New_List("Rais", "ریاست", Noe_Object.str)
        xFind.New_List("Tel_TC", "تلفن", Noe_Object.str)
        xFind.New_List("Tel_TC2", "همراه", Noe_Object.str)
        xFind.New_List("Code_SL_NoeHB", "نوع", Noe_Object.Link)
        xFind.New_List("Code_Shobe_ACC", "کد شعبه", Noe_Object.Num)
        xFind.New_List("Code_Personel_ACC", "کد پرسنلی", Noe_Object.Num)

        List_Shobe_ADD()
        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        ' Code_TC > 0 is the only fixed condition, so any Filter_SQL text is appended straight
        ' after it.
        Str &= "  From T_Contact Where Code_TC > 0 " & Filter_SQL()
        Order_SQL()
        ' Title and MainName are copied from the main window's menu item, not from literals.
        MainName = MdiMainForm.Mt_S_Contact.Name
        Me.Text = MdiMainForm.Mt_S_Contact.Text
        Me.Width = 1000
        MSH.Initialize(Str)
        MSH.Format_Auto()
    End Sub
    Sub SMA_S_Tamas()
        cmdVOIP.Visible = True
        MainTableName = "R_Tamas"
        MainCodeName = "Code_R_Tamas"
        xFind.New_List("Code_R_Tamas", "كد", Noe_Object.Num)
        xFind.New_List("Code_SL_Noe", "نوع تماس", Noe_Object.Link)
        xFind.New_List("Tel_R_Tamas", "تلفن", Noe_Object.str)
        xFind.New_List("Name_R_Tamas", "مخاطب", Noe_Object.str)
        xFind.New_List("Code_SL_Elat", "علت تماس", Noe_Object.Link)
        xFind.New_List("Code_SL_Natije", "نتیجه", Noe_Object.Link)
        xFind.New_List("Date_R_Tamas", "تاريخ تماس", Noe_Object.Date_, , True)
        xFind.New_List("Time_R_Tamas", "ساعت", Noe_Object.str)
        xFind.New_List("Matn_R_Tamas", "توضيحات", Noe_Object.str)
        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        Str &= " From R_Tamas Where BGN < 10 " & Filter_SQL()

        Order_SQL()

        MainName = "SMA_S_Tamas"
        Me.Text = "لیست تماسها"
        Me.Width = 1100
        MSH.Initialize(Str)
        MSH.Format_Auto()
        ' Index 7 is Time_R_Tamas when counted from zero through the registered entries, so the
        ' time column shows as hours and minutes.
        MSH.Grid.RootTable.Columns(7).FormatString = "HH:mm"

    End Sub
    Sub SMA_S_Note()
        MainCodeName = "Code_R_Note"
        MainTableName = "R_Note"
        xFind.New_List("Code_R_Note", "کد", Noe_Object.Num)
        xFind.New_List("Date_R_Note", "تاریخ", Noe_Object.Date_, , True)
        xFind.New_List("Time_R_Note", "ساعت", Noe_Object.str)
        xFind.New_List("Onvan_R_Note", "عنوان", Noe_Object.str)
        xFind.New_List("Matn_R_Note", "توضیحات", Noe_Object.str)
        xFind.New_List("dbo.Get_Name_User(Code_User)", "کاربر", Noe_Object.str)
        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        ' A note is listed when the current user is either its Code_User or its Code_User_Note.
        Str &= " from R_Note Where " & E_User.z_User.Code_User & " in (Code_User,Code_User_Note) " & Filter_SQL()
        Order_SQL()
        Me.Text = "لیست یادداشتها"
        MainName = "SMA_S_Note"
        Me.Width = 1100
        MSH.Initialize(Str)
        MSH.Format_Auto()
        ' Index 2 is Time_R_Note, which comes after the code and date entries.
        MSH.Grid.RootTable.Columns(2).FormatString = "HH:mm"
    End Sub
    Sub SMA_H_Hamayesh()
        cmdKartex.Visible = True
        cmdKartex.Text = "عملیات اجرایی"
        cmdKartex.Width = 130
        ' The button is 130 wide and starts 145 left of Delete, which leaves a 15 pixel gap. For
        ' example, with Delete at 900 it spans 755 to 885.
        cmdKartex.Left = cmdDelete.Left - 145

        MainTableName = "H_Hamayesh"
        MainCodeName = "Code_H_Hamayesh"
        xFind.New_List("Code_H_Hamayesh", "كد", Noe_Object.Num)
        xFind.New_List("Code_SL_Hamayesh", "نوع همایش", Noe_Object.Link)
        xFind.New_List("Name_H_Hamayesh", "عنوان همایش", Noe_Object.str)
        xFind.New_List("Date_H_Hamayesh", "تاريخ همایش", Noe_Object.Date_, , True)
        xFind.New_List("Mozo_H_Hamayesh", "موضوع همایش", Noe_Object.str)
        xFind.New_List("Matn_H_Hamayesh", "توضيحات", Noe_Object.str)
        ' A correlated count of H_Hamayesh_DTL rows for each event, evaluated per row of the list.
        xFind.New_List("(Select Count(*) From H_Hamayesh_DTL Where H_Hamayesh_DTL.Code_H_Hamayesh = H_Hamayesh.Code_H_Hamayesh)", "مدعوین", Noe_Object.str)
        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        Str &= " From H_Hamayesh Where BGN < 10 " & Filter_SQL()

        Order_SQL()

        MainName = "SMA_H_Hamayesh"
        Me.Text = "لیست همایشها"
        Me.Width = 1100
        MSH.Initialize(Str)
        MSH.Format_Auto()
        cmdPrint.Visible = True
        CmdBGN.Visible = True
        cmdSMS.Visible = True
    End Sub
    Sub SMA_S_Pardakht()
        MainTableName = "S_Pardakht"
        MainCodeName = "Code_S_Pardakht"
        xFind.New_List("Code_S_Pardakht", "رسید", Noe_Object.Num, , True)
        xFind.New_List("Date_S_Pardakht", "تاریخ", Noe_Object.Date_, , True)
        ' Only codes 0, 1 and 2 have labels; any other Noe_S_Pardakht value shows NULL because the
        ' CASE has no ELSE.
        xFind.New_List("case Noe_S_Pardakht when 0 then 'نقد' when 1 then 'چک' when 2 then 'چک انتظامی' end", "نوع", Noe_Object.str)
        ' Source kind codes run 0 to 7. Code 2 exists only on this side, so from 3 onward each
        ' label here sits one number higher than the same label in Type_Bes.
        xFind.New_List("case Type_Bed When 0 then 'سرفصل' When 1 then 'مخاطبین' When 2 then 'چکهای دریافتی' When 3 then 'صندوق' When 4 then 'حساب بانکی' when 5 then 'تحصیلدار' when 6 then 'شعبه' when 7 then 'پرسنل' end", "از", Noe_Object.str)
        ' The first nonzero key in the listed order decides which table names the first party. For
        ' example, Code_HS = 0 and Code_TC = 15 yields "15- " followed by Name_TC. When no key is
        ' above zero, the CASE gives NULL.
        xFind.New_List("case
                        When Code_HS > 0 then (Select Name_HS From S_Hesab Where S_Hesab.Code_HS = S_Pardakht.Code_HS)		
                        When Code_TC > 0 then (Select ltrim(Code_TC) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = S_Pardakht.Code_TC)		
                        When Code_SN > 0 then (Select Name_SN From S_Sandogh Where S_Sandogh.Code_SN = S_Pardakht.Code_SN)
                        When Code_Bank > 0 then (Select Name_Bank From S_Bank Where S_Bank.Code_Bank = S_Pardakht.Code_Bank)		
                        When Code_KT > 0 then (Select Name_KT + ' ' + Fame_KT  From S_Tahsildar Where S_Tahsildar.Code_KT = S_Pardakht.Code_KT)		
                        When Code_Shobe_Bed > 0 then (Select ltrim(Code_Shobe_Bed) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = S_Pardakht.Code_Shobe_Bed)		
                        When Code_Personel_Bed > 0 then (Select Ltrim(Code_Personel_Bed) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = S_Pardakht.Code_Personel_Bed)		
                        END", "طرف اول", Noe_Object.str)
        ' Destination kind codes run 0 to 6 with no received-checks entry, so for example Type_Bed
        ' 3 and Type_Bes 2 carry the same label.
        xFind.New_List("case Type_Bes When 0 then 'سرفصل' When 1 then 'مخاطبین' When 2 then 'صندوق' When 3 then 'حساب بانکی' when 4 then 'تحصیلدار' when 5 then 'شعبه' when 6 then 'پرسنل' end", "به", Noe_Object.str)
        ' Mirrors the first-party column, using the _Bes keys in the same precedence order.
        xFind.New_List("case
                        When Code_HS_Bes > 0 then (Select Name_HS From S_Hesab Where S_Hesab.Code_HS = S_Pardakht.Code_HS_Bes)		
                        When Code_TC_Bes > 0 then (Select ltrim(Code_TC_Bes) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = S_Pardakht.Code_TC_Bes)		
                        When Code_SN_Bes > 0 then (Select Name_SN From S_Sandogh Where S_Sandogh.Code_SN = S_Pardakht.Code_SN_Bes)
                        When Code_Bank_Bes > 0 then (Select Name_Bank From S_Bank Where S_Bank.Code_Bank = S_Pardakht.Code_Bank_Bes)		
                        When Code_KT_Bes > 0 then (Select Name_KT + ' ' + Fame_KT  From S_Tahsildar Where S_Tahsildar.Code_KT = S_Pardakht.Code_KT_Bes)		
                        When Code_Shobe_Bes > 0 then (Select ltrim(Code_Shobe_Bes) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = S_Pardakht.Code_Shobe_Bes)		
                        When Code_Personel_Bes > 0 then (Select Ltrim(Code_Personel_Bes) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = S_Pardakht.Code_Personel_Bes)		
                        end", "طرف دوم", Noe_Object.str)
        xFind.New_List("Price_S_Pardakht", "مبلغ", Noe_Object.Sum_Number)
        xFind.New_List("Code_Ghabz", "قبض", Noe_Object.Num)
        xFind.New_List("Code_Fish", "فیش", Noe_Object.str)
        xFind.New_List("Matn_S_Pardakht", "توضیحات", Noe_Object.str)
        xFind.New_List("Error_Type", "نوع خطا", Noe_Object.Num)
        xFind.New_List("Error_String", "خطایابی", Noe_Object.str)
        List_Shobe_ADD()
        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        ' Only payments with ACC_BGN equal to 1 are listed.
        Str &= "  from S_Pardakht Where S_Pardakht.ACC_BGN = 1 " & Filter_SQL()

        Order_SQL()

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.TS_S_Pardakht.Name
        Me.Text = MdiMainForm.TS_S_Pardakht.Text
        Me.Width = 1100
        ' The third argument "7" matches the zero-based position of Price_S_Pardakht, the
        ' Sum_Number entry.
        MSH.Initialize(Str, True, "7")
        ' Index 11 is Error_Type. It is hidden from view, but the row colours below still test its
        ' value.
        MSH.Columns(11).Visible = False
        ' Rows are coloured by Error_Type: 0 gives yellow, 1 gives orange and 2 gives red; rows
        ' with other values keep the default style.
        MSH.Row_Style(11, Janus.Windows.GridEX.ConditionOperator.Equal, 0, 0, 12, Color.Yellow)
        MSH.Row_Style(11, Janus.Windows.GridEX.ConditionOperator.Equal, 1, 0, 12, Color.Orange)
        MSH.Row_Style(11, Janus.Windows.GridEX.ConditionOperator.Equal, 2, 0, 12, Color.Red)
        ' Cells 2, 3 and 5 are the three labelled CASE columns (type, from, to), whose small fixed
        ' value sets suit a combo filter.
        MSH.Grid.FilterRow.Cells(2).Column.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
        MSH.Grid.FilterRow.Cells(3).Column.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
        MSH.Grid.FilterRow.Cells(5).Column.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo


        TMI_Copy.Visible = True


    End Sub
    Sub SMA_S_Pardakht_Check()
        MainTableName = "S_Pardakht_Check"
        ' The code column is table-qualified because this list's query joins S_Pardakht_Check to
        ' S_Pardakht.
        MainCodeName = "S_Pardakht_Check.Code_Check"
        xFind.New_List("Code_Check", "رسید", Noe_Object.Num)
        xFind.New_List("S_Pardakht_Check.Code_S_Pardakht", "سند پرداخت", Noe_Object.Num)
        xFind.New_List("S_Pardakht_Check.Date_Check", "تاریخ", Noe_Object.Date_, , True)
        ' The amount comes from the joined payment, so checks sharing one Code_S_Pardakht each
        ' show that payment's full price.
        xFind.New_List("Price_S_Pardakht", "مبلغ", Noe_Object.Sum_Number)
        xFind.New_List("Matn_Check", "توضیحات", Noe_Object.str)
        xFind.New_List("dbo.Get_Name_Shobe(S_Pardakht.Code_Shobe)", "شعبه", Noe_Object.str)
        List_Shobe_ADD()
        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        ' The inner join drops any check whose Code_S_Pardakht has no matching S_Pardakht row.
        Str &= "  from S_Pardakht_Check Inner Join S_Pardakht On S_Pardakht_Check.Code_S_Pardakht = S_Pardakht.Code_S_Pardakht Where (S_Pardakht_Check.ACC_BGN = 1 OR (S_Pardakht_Check.ACC_BGN = 1 AND S_Pardakht_Check.ACC_BGN <> 1)) " & Filter_SQL()

        Order_SQL()
        cmdPrint.Visible = False
        cmdSMS.Visible = False
        CmdNew.Visible = False
        MainName = MdiMainForm.TS_S_Pardakht.Name
        Me.Text = MdiMainForm.TS_S_Pardakht.Text
        Me.Width = 900
        ' "3" is the zero-based position of Price_S_Pardakht among the entries above.
        MSH.Initialize(Str, True, "3")

    End Sub
    Sub SMA_S_Check()
        ' Also reached through SMA_S_Check_VS, which changes only the Kartex button before calling
        ' here.
        MSH.BGN.Visible = False
        IS_Editable()
        MainTableName = "S_Check"
        MainCodeName = "Code_S_Check"
        xFind.New_List("Code_S_Check", "کد", Noe_Object.Num)

        xFind.New_List("SN_S_Check", "عنوان", Noe_Object.str)

        xFind.New_List("Name_Bank", "حساب بانکی", Noe_Object.str)

        ' Payment linkage wins over M_Naghd linkage; a check linked to neither gets the third
        ' label.
        xFind.New_List("Case When S_Check.Code_S_Pardakht > 0 then 'صادره مالی' When S_Check.Code_M_Naghd > 0 then 'صادره مددکاری'  Else 'خام' end", "وضعیت چک", Noe_Object.str)
        ' Both sides come from left joins and are coalesced to 0. A check linked only to M_Naghd
        ' for 500 shows 500, and one linked to both shows their sum.
        xFind.New_List("Isnull(M_Naghd.Price_M_Naghd,0) + Isnull(S_Pardakht.Price_S_Pardakht,0)", "مبلغ", Noe_Object.Sum_Number)
        ' Both date fields are coalesced to empty strings and concatenated, so a check linked to
        ' one source shows that source's date.
        xFind.New_List("Isnull(M_Naghd.Date_Fish,'') + Isnull(S_Pardakht.Date_Fish,'')", "سررسید", Noe_Object.str)
        xFind.New_List("Isnull(M_Naghd.Matn_M_Naghd,'') + Isnull(S_Pardakht.Matn_S_Pardakht,'')", "توضیحات", Noe_Object.str)
        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        ' Checks need a matching check book and bank through the inner joins. The payment and
        ' M_Naghd joins are left joins, so unissued checks still appear.
        Str &= "  From " & MainTableName & " 
            Inner Join S_Check_Daste ON S_Check.Code_S_Daste =S_Check_Daste.Code_S_Daste 
            Inner Join S_Bank B On S_Check_Daste.Code_Bank = B.Code_Bank 
			Left Join S_Pardakht On S_Check.Code_S_Pardakht = S_Pardakht.Code_S_Pardakht
			Left Join M_Naghd On S_Check.Code_M_Naghd = M_Naghd.Code_M_Naghd
            Where " & MainCodeName & " > 0 " & Filter_SQL("-1")

        Order_SQL()

        MainName = MainTableName
        Me.Text = "لیست چکها"
        Me.Width = 800
        ' "4" is the zero-based position of the amount entry.
        MSH.Initialize(Str, True, "4")
    End Sub
    Sub SMA_S_Check_VV()
        ' The Kartex button takes the VOIP button's left position. Editing, creating and deleting
        ' are hidden below, which leaves the list read-only apart from that button.
        cmdKartex.Visible = True
        cmdKartex.Text = "عملیات چک"
        cmdKartex.Width = 120
        cmdKartex.Left = cmdVOIP.Left
        MSH.BGN.Visible = False
        CmdEdit.Visible = False
        CmdNew.Visible = False
        cmdDelete.Visible = False


        MainTableName = "V_Check_VV"
        MainCodeName = "Code_Check_V"
        xFind.New_List("Code_Check_V", "کد", Noe_Object.Num)
        xFind.New_List("Date_Check_V", "تاریخ", Noe_Object.Date_)
        xFind.New_List("Case Type_V When 1 Then 'سند مالی' When 2 Then 'از خیرین' End", "نوع", Noe_Object.str)
        xFind.New_List("Price_Check", "مبلغ", Noe_Object.Sum_Number)
        xFind.New_List("Code_Fish", "شماره چک", Noe_Object.str)
        xFind.New_List("Code_Hesab", "شماره حساب", Noe_Object.str)
        xFind.New_List("Date_Fish", "سررسید", Noe_Object.Date_)
        xFind.New_List("dbo.Get_Child(Code_SL_Bank) +' '+ Bank", "بانک", Noe_Object.str)

        ' The status comes from S_Pardakht_Check's Noe_Check first. If that is NULL, it falls back
        ' to a fixed label when some S_Pardakht points back through Code_S_Pardakht_CH. Each
        ' subquery must return at most one row, because SQL Server rejects a scalar subquery with
        ' several rows.
        xFind.New_List("isnull((Select Case Noe_Check When 1 then 'پاس شده' when 2 then 'برگشتی' when 3 then 'ابطالی' when 4 then 'مفقودی' end From S_Pardakht_Check C Where C.Code_S_Pardakht = V_Check_VV.Code_S_Pardakht),(Select 'انتقالی' From S_Pardakht S Where S.Code_S_Pardakht_CH = V_Check_VV.Code_S_Pardakht))", "وضعیت", Noe_Object.str)

        xFind.New_List("Matn_Check_V", "توضیحات", Noe_Object.str)
        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        ' MainTableName and MainCodeName are spliced into the FROM and WHERE text, so they must
        ' hold valid SQL identifiers.
        Str &= "  From " & MainTableName & " Where " & MainCodeName & " > 0 " & Filter_SQL("-1")

        Order_SQL()

        MainName = MainTableName
        Me.Text = "لیست چکهای وارده"
        Me.Width = 1200
        ' "3" is the zero-based position of Price_Check.
        MSH.Initialize(Str, True, "3")
    End Sub
    Sub SMA_S_Check_VS()
        cmdKartex.Visible = True
        cmdKartex.Text = "عملیات چک"
        cmdKartex.Width = 120
        cmdKartex.Left = cmdVOIP.Left
        ' Everything except the Kartex button comes from SMA_S_Check, including the query, title
        ' and width.
        SMA_S_Check()
    End Sub
    ''' <summary>
    ''' Reads S_Sync_Maly, whose columns are used directly as pre-resolved fields. The branch
    ''' columns are registered explicitly here instead of through List_Shobe_ADD.
    ''' </summary>
    Sub SMA_S_Sync_Maly()
        MainTableName = "S_Sync_Maly"
        MainCodeName = "Code_S_Pardakht"
        xFind.New_List("Code_S_Pardakht", "رسید", Noe_Object.Num)
        xFind.New_List("Date_S_Pardakht", "تاریخ", Noe_Object.Date_)
        xFind.New_List("Noe_S_Pardakht", "نوع", Noe_Object.str)
        xFind.New_List("Type_Bed", "از", Noe_Object.str)
        xFind.New_List("NAME_BED", "طرف اول", Noe_Object.str)
        xFind.New_List("Type_Bes", "به", Noe_Object.str)
        xFind.New_List("NAME_BES", "طرف دوم", Noe_Object.str)
        xFind.New_List("Price_S_Pardakht", "مبلغ", Noe_Object.Sum_Number)
        xFind.New_List("Code_Ghabz", "قبض", Noe_Object.Num)
        xFind.New_List("Matn_S_Pardakht", "توضیحات", Noe_Object.str)
        xFind.New_List("Code_Shobe", "کد شعبه", Noe_Object.Num)
        xFind.New_List("Name_Shobe", "نام شعبه", Noe_Object.str)
        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "Select  " & Count_STR() & xFind.Select_SQL()
        Str &= "  from " & MainTableName & " Where " & MainCodeName & " > 0 " & Filter_SQL("-1")

        ' This is the only list here that passes an ordering column to Order_SQL.
        Order_SQL("Date_S_Pardakht")
        CmdNew.Visible = False
        CmdEdit.Visible = False
        cmdDelete.Visible = False
        MainName = MdiMainForm.TS_S_Shobe_Sync_P.Name
        Me.Text = MdiMainForm.TS_S_Shobe_Sync_P.Text
        Me.Width = 1100

        ' "7" is the zero-based position of Price_S_Pardakht.
        MSH.Initialize(Str, True, "7")
    End Sub
    Sub SMA_S_Sync_KH()
    End Sub
    Sub SMA_S_Sync_MH()
    End Sub
    Sub SMA_SMS_Panel()

        MainTableName = "SMS_I_Panel"
        MainCodeName = "Code_IPn"
        xFind.New_List("Code_IPn", "كد", Noe_Object.Num)
        xFind.New_List("Name_IPn", "عنوان پنل", Noe_Object.str)

        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "SELECT  " & Count_STR() & xFind.Select_SQL()
        ' Panels are listed only when BGN is above zero, unlike the BGN < 10 condition used by
        ' several other lists.
        Str &= " FROM SMS_I_Panel Where BGN > 0  " & Filter_SQL()

        Order_SQL()

        MainName = "SMA_SMS_Panel"
        Me.Text = "تعريف پنل اينترنتي"
        Me.Width = 600
        MSH.Initialize(Str)
        MSH.Format_Auto()
    End Sub
    ''' <summary>
    ''' Lists FTP server definitions with BGN above zero in a narrower 800 pixel window.
    ''' </summary>
    Sub SMA_FTP_Server()

        MainTableName = "FTP_Server"
        MainCodeName = "Code_FTP"

        xFind.New_List("Code_FTP", "كد", Noe_Object.Num)
        xFind.New_List("Name_FTP", "عنوان", Noe_Object.str)
        xFind.New_List("Address_FTP", "سرور", Noe_Object.str)

        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "SELECT " & Count_STR() & xFind.Select_SQL()
        Str &= " FROM FTP_Server Where BGN > 0  " & Filter_SQL()

        Order_SQL()

        MainName = "SMA_Server_FTP"
        Me.Text = "تعريف سرور FTP"
        Me.Width = 800
        MSH.Initialize(Str)
        MSH.Format_Auto()
    End Sub
    ''' <summary>
    ''' Lists Android users with a positive code, showing their collector and cash-box codes as
    ''' plain numbers.
    ''' </summary>
    Sub SMA_Android_Users()
        MainTableName = "Android_Users"
        MainCodeName = "Code_U_Android"
        xFind.New_List("Code_U_Android", "کد", Noe_Object.Num)
        xFind.New_List("Name_U_Android", "نام کاربر", Noe_Object.str)
        xFind.New_List("Code_KT", "تحصیلدار", Noe_Object.Num)
        xFind.New_List("Code_SN", "صندوق", Noe_Object.Num)

        List_Shobe_ADD()

        xFind.New_List_Custome(Mdls_Amval.Custome_SMA(MainTableName))
        Dim Str As String = "SELECT  " & Count_STR() & xFind.Select_SQL()
        Str &= "  FROM Android_Users Where Code_U_Android > 0 " & Filter_SQL()

        Order_SQL()


        MainName = MdiMainForm.MT_Android_Users.Name
        Me.Text = MdiMainForm.MT_Android_Users.Text
        Me.Width = 800
        MSH.Initialize(Str)
        MSH.Format_Auto()
    End Sub
End Class
