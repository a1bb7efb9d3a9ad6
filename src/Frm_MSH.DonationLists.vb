' Configures this form as a searchable list for one table at a time, with one SMA_ method per
' table. Each method registers display columns on xFind, then adds the branch columns and the
' custom columns for that table. It builds a SELECT over the table joined to its related table and
' stores the shared MainTableName, MainCodeName and MainName. It then sets the title, width and
' visible buttons, and hands the SQL to MSH.Initialize. Columns must be registered before
' xFind.Select_SQL is read, and any per-column grid setup has to follow MSH.Initialize.
Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form

    '-- تعريف متغيرهاي مشترك بين كل نمودارهاي اين فرم --'
#Region " Button Setting "
    Public Sub SMA_K_Takhlie()
' The Kartex button is hidden only in this list; the other SMA_ methods leave its visibility as
' they find it.
cmdKartex.visible = false

        ' MainTableName and MainCodeName are shared form fields that the rest of the form reads
        ' for the selected row; MainTableName is also passed to Custome_SMA below.
        MainTableName = "K_Takhlie"
        MainCodeName = "Code_Takhlie"


        ' The order of New_List calls sets the column order of the select list, and the positions
        ' given later to MSH.Initialize count along this order. Inserting or removing an entry
        ' here shifts them.
        xFind.New_List("Code_Takhlie", "کد تخلیه", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_Takhlie", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        ' The donor code is read from K_Sandogh here rather than from the main table, because this
        ' list joins K_Takhlie to K_Sandogh instead of K_Khayer.
        xFind.New_List("K_Sandogh.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("K_Takhlie.Code_S", "کد صندوق", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_S + ' ' + Fame_S", "نام خیر")
        xFind.New_List("dbo.Get_Modat(Modat)", "مدت")
        xFind.New_List("Code_SL_Masir", "مسیر", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("dbo.Get_Name_KT(K_Takhlie.Code_KT)", "تحصیلدار")

        xFind.New_List("Price_Takhlie", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("SN_Ghabz", "قبض", ESH.Tools.Find_Object.Noe_Object.Num)
xFind.New_List("Code_SL_Takhlie", "عملیات", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("K_Takhlie.Code_SS", "سریال صندوق", ESH.Tools.Find_Object.Noe_Object.Code)
        ' Branch and custom columns are added after the table's own columns, so they always come
        ' last and do not move the numbered positions used by MSH.Initialize.
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '=============================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL()
        ' Rows must have BGN above zero, ACC_BGN equal to 1 and a positive Code_Takhlie.
        ' Filter_SQL output is appended straight after these conditions.
        sSQL = sSQL & "  from K_Takhlie inner Join K_Sandogh On K_Takhlie.Code_S = K_Sandogh.Code_S Where K_Takhlie.BGN > 0 AND ACC_BGN = 1 AND K_Takhlie.Code_Takhlie > 0 " & Filter_SQL("-1")
        '=============================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.MT_S_Takhlie_Edit.Name
        Me.Text = MdiMainForm.MT_S_Takhlie_Edit.Text
        Me.Width = 1100
        ' The third argument is left empty and the fourth is "8". Counting from zero, position 8
        ' falls on Price_Takhlie, the ninth entry registered above.
        MSH.Initialize(sSQL, True, , "8")
    End Sub
    Public Sub SMA_K_Naghd()

        MainTableName = "K_Naghd"
        MainCodeName = "Code_K_Naghd"

        xFind.New_List("Code_K_Naghd", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_K_Naghd", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("K_Naghd.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("dbo.Get_Name_SN(Code_SN)", "صندوق")
        xFind.New_List("Price_K_Naghd", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک")
        xFind.New_List("Matn_K_Naghd", "بابت")
        xFind.New_List("Code_Ghabz", "قبض", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Code_Fish", "فیش")
        xFind.New_List("dbo.Get_Noe_Komak(Noe_Naghd)", "ارتباط")
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL()
        ' This list filters only on ACC_BGN and passes Nothing to Filter_SQL, unlike most lists
        ' here, which pass "-1".
        sSQL = sSQL & "  from K_Naghd inner Join K_Khayer On K_Naghd.Code_KH = K_Khayer.Code_KH Where K_Naghd.ACC_BGN = 1 " & Filter_SQL(Nothing)
        '================================================================================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.MT_K_Naghd_Edit.Name
        Me.Text = MdiMainForm.MT_K_Naghd_Edit.Text
        Me.Width = 1100
        ' Counting from zero, position 5 is Price_K_Naghd.
        MSH.Initialize(sSQL, True, "5")
        TMI_Copy.Visible = True
    End Sub
    Public Sub SMA_K_Tahod()

        MainTableName = "K_Tahod"
        MainCodeName = "Code_K_Tahod"

        xFind.New_List("Code_K_Tahod", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_K_Tahod", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("K_Tahod.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("dbo.Get_Name_KT(Code_KT)", "تحصیلدار")
        xFind.New_List("Price_K_Tahod", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک")
        xFind.New_List("Code_SL_Tahod", "نوع تعهد", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("Matn_K_Tahod", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Str, , False)
        ' The paid amount adds the linked K_Naghd amounts and the linked K_Ghabz amounts. Each is
        ' cast to Bigint before summing so large totals do not overflow an int sum, and isnull
        ' turns a sum with no linked rows into 0. Example: cash rows of 300,000 and 200,000 plus a
        ' bill of 100,000 give 600,000 paid.
        xFind.New_List("(Select isnull(Sum(cast(Price_K_Naghd as Bigint)),0) From K_Naghd Where K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod) + (Select isnull(Sum(cast(Price as Bigint)),0) From K_Ghabz Where K_Ghabz.Code_K_Tahod = K_Tahod.Code_K_Tahod) ", "پرداختی", ESH.Tools.Find_Object.Noe_Object.Curr)
        ' Remaining is the price minus the same two sums. With a price of 1,000,000 and the
        ' payments above, it is 400,000; with no payments, it equals the price.
        xFind.New_List("Price_K_Tahod-(Select isnull(Sum(cast(Price_K_Naghd as Bigint)),0) From K_Naghd Where K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod)-(Select isnull(Sum(cast(Price as Bigint)),0) From K_Ghabz Where K_Ghabz.Code_K_Tahod = K_Tahod.Code_K_Tahod) ", "باقیمانده", ESH.Tools.Find_Object.Noe_Object.Curr)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL()
        sSQL = sSQL & "  from K_Tahod inner Join K_Khayer On K_Tahod.Code_KH = K_Khayer.Code_KH Where ACC_BGN = 1 " & Filter_SQL("-1")
        '================================================================================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.MT_K_Tahod_Edit.Name
        Me.Text = MdiMainForm.MT_K_Tahod_Edit.Text
        Me.Width = 1100
        ' Positions 5 and 8 only line up with Price_K_Tahod and the paid column if the
        ' Matn_K_Tahod entry, registered with False, does not take a place in the count.
        MSH.Initialize(sSQL, True, "5,8", "9")
        ' The Naghd menu item is shown only for lists whose rows are referenced by K_Naghd in
        ' their paid or remaining columns, namely this one, SMA_K_Taj and SMA_K_Zebh.
        TMI_Naghd.Visible = True
        TMI_Copy.Visible = True
    End Sub
    Public Sub SMA_K_Tahod_H()

        MainTableName = "K_Tahod_H"
        MainCodeName = "Code_K_Tahod_H"

        xFind.New_List("Code_K_Tahod_H", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_K_Tahod_H", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("K_Tahod_H.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک")
        xFind.New_List("Code_SL_Tahod", "نوع تعهد", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("Name_K", "کالا")
        xFind.New_List("Num_F", "تعداد", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Name_VH", "واحد")
        xFind.New_List("Price_K_Tahod_H", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Curr)
        ' The total is price times count, with the price cast to bigint first. Example: a price of
        ' 50,000,000 times 100 is 5,000,000,000, beyond the int limit of 2,147,483,647.
        xFind.New_List("cast(Price_K_Tahod_H as bigint) * Num_F", "مبلغ کل", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("Matn_K_Tahod_H", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Str, , False)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '===============================================================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL()
        ' The text from MDL_A_Kala follows the word "Inner", so it must continue an inner join
        ' clause. The item, count and unit columns above come from that join.
        sSQL = sSQL & " from K_Tahod_H inner Join K_Khayer On K_Tahod_H.Code_KH = K_Khayer.Code_KH Inner " & MDL_A_Kala("K_Tahod_H") & " Where ACC_BGN = 1 " & Filter_SQL("-1")
        '===============================================================================================================================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.MT_K_Tahod_Edit_H.Name
        Me.Text = MdiMainForm.MT_K_Tahod_Edit_H.Text
        Me.Width = 1100
        MSH.Initialize(sSQL, True, "7,9", "10")
        TMI_Copy.Visible = True
    End Sub
    Public Sub SMA_K_Tahod_M()

        MainTableName = "K_Tahod_M"
        MainCodeName = "Code_K_Tahod_M"

        xFind.New_List("Code_K_Tahod_M", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_K_Tahod_M_AZ", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("K_Tahod_M.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("Code_SL_Tahod", "نوع تعهد", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("Price_K_Tahod_M", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک")
        xFind.New_List("dbo.Get_Modat(Modat_Tahod)", "مدت")
        xFind.New_List("Mah_Count", "تعداد", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Code_SL_Shive", "شیوه پرداخت", ESH.Tools.Find_Object.Noe_Object.SL)
        ' The whole commitment is the price times Mah_Count, computed in BIGINT for the same
        ' overflow reason as the other product columns.
        xFind.New_List("CAST(Price_K_Tahod_M as BIGINT) * Mah_Count", "کل تعهد", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Matn_K_Tahod_M", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Str, , False)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '===============================================================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL()
        sSQL = sSQL & " from K_Tahod_M inner Join K_Khayer On K_Tahod_M.Code_KH = K_Khayer.Code_KH Where ACC_BGN = 1  " & Filter_SQL("-1")
        '===============================================================================================================================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.MT_K_Tahod_M_Edit.Name
        Me.Text = MdiMainForm.MT_K_Tahod_M_Edit.Text
        Me.Width = 1000
        ' Counting from zero, positions 5, 8 and 10 are Price_K_Tahod_M, Mah_Count and the total
        ' commitment.
        MSH.Initialize(sSQL, True, "5,8,10")
    End Sub
    Public Sub SMA_K_Other()

        MainTableName = "K_Other"
        MainCodeName = "Code_K_Other"

        xFind.New_List("Code_K_Other", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_K_Other", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("K_Other.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("Price_K_Other", "ارزش ریالی", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک")
        xFind.New_List("Code_SL_Other", "نوع کمک", ESH.Tools.Find_Object.Noe_Object.SL)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '===============================================================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL()
        sSQL = sSQL & "  from K_Other inner Join K_Khayer On K_Other.Code_KH = K_Khayer.Code_KH Where ACC_BGN = 1 " & Filter_SQL("-1")
        '===============================================================================================================================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.Mt_K_Other_Edit.Name
        Me.Text = MdiMainForm.Mt_K_Other_Edit.Text
        Me.Width = 1000
        ' Counting from zero, position 4 is Price_K_Other, the only amount column in this list.
        MSH.Initialize(sSQL, True, "4")
    End Sub
    Public Sub SMA_K_Taj()

        MainTableName = "K_Taj"
        MainCodeName = "Code_K_Taj"

        xFind.New_List("Code_K_Taj", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_K_Taj", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("Name_Taj", "نام اهداکننده", , , False)
        xFind.New_List("Name_Sefaresh", "نام سفارش دهنده", , , False)
        xFind.New_List("K_Taj.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        ' The mobile number column is registered only for users with IS_Mobile_View_K, so the
        ' column set can differ from user to user.
        If MdlUser.E_User.IS_Mobile_View_K Then xFind.New_List("K_Taj.Mobile", "شماره همراه", , , False)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "درآمد", ESH.Tools.Find_Object.Noe_Object.Str)
        xFind.New_List("Code_SL_Taj", "نوع سفارش", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("Code_SL_Marasem", "نوع مراسم", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("Name_K_Taj_Marhom", "نام مرحوم/مرحومه")
        xFind.New_List("Date_Marasem", "تاریخ مراسم", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("Price_K_Taj", "ارزش ریالی", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("(Select Sum(Price_K_Naghd) From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj)", "پرداختی", ESH.Tools.Find_Object.Noe_Object.Curr)
        ' Remaining subtracts the linked K_Naghd total, with isnull giving 0 when no payments
        ' exist. Example: a price of 500,000 with payments of 200,000 leaves 300,000.
        xFind.New_List("Price_K_Taj-(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj)", "باقیمانده", ESH.Tools.Find_Object.Noe_Object.Curr)

        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        ' sTaj holds an extra condition chosen from the BGN selector and is appended after the
        ' Where clause and Filter_SQL. It therefore has to start with AND. The left join to
        ' K_Taj_Marhom keeps rows that have no linked record there.
        Dim sTaj As String = Nothing
        ' The selector is read before MSH.Initialize runs. An index outside 0 to 3 leaves sTaj as
        ' Nothing, which VB concatenates as an empty string, so no condition is added.
        Select Case MSH.BGN.SelectedIndex
            Case 0 ' همه
                sTaj = " "
            Case 1 ' پرداخت نشده
                ' Keeps only rows whose price still exceeds the linked payments. Example: a price
                ' of 500,000 with 200,000 paid leaves 300,000 and the row stays.
                sTaj = " AND Price_K_Taj-(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj) > 0 "
            Case 2 ' تسويه
                ' Keeps only rows whose linked payments exactly equal the price, so an overpaid
                ' row appears under neither this choice nor the previous one.
                sTaj = " AND Price_K_Taj-(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj) = 0 "
            ' Index 3 adds no condition and behaves like index 0.
            Case 3
                sTaj = " "
        End Select

        '================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL() & " from K_Taj inner Join K_Khayer On K_Taj.Code_KH = K_Khayer.Code_KH Left Join K_Taj_Marhom KT On K_Taj.Code_K_Taj_Marhom = KT.Code_K_Taj_Marhom  Where ACC_BGN = 1  " & Filter_SQL("-1")
        '================================================================================================================================
        sSQL &= " " & sTaj
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.Mt_K_Taj_Edit.Name
        Me.Text = MdiMainForm.Mt_K_Taj_Edit.Text
        Me.Width = 1100
        MSH.Initialize(sSQL, True, "9,11", "10")
        TMI_Copy.Visible = True
        TMI_Naghd.Visible = True
    End Sub
    Public Sub SMA_K_Aytam()

        MainTableName = "K_Aytam"
        MainCodeName = "Code_K_Aytam"

        xFind.New_List("Code_K_Aytam", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Date_K_Aytam_AZ", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("K_Aytam.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو")
        xFind.New_List("Price_K_Aytam", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("dbo.Get_Modat(Modat_Aytam)", "مدت")
        xFind.New_List("Code_SL_Shive", "شیوه پرداخت", ESH.Tools.Find_Object.Noe_Object.SL)
        xFind.New_List("dbo.Get_Name_HS(Code_HS_D)", "سرفصل درآمد")
        xFind.New_List("Matn_K_Aytam", "توضیحات")
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '===============================================================================================================================================================================
        Dim sSQL = " Select  " & Count_STR() & xFind.Select_SQL()
        ' This list filters on a positive Code_K_Aytam instead of ACC_BGN, and it passes Nothing
        ' to Filter_SQL.
        sSQL = sSQL & " from K_Aytam inner Join K_Khayer On K_Aytam.Code_KH = K_Khayer.Code_KH Where Code_K_Aytam > 0  " & Filter_SQL(Nothing)
        '===============================================================================================================================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        ' CmdBGN is made visible only in this list; SMA_K_Ghabz and SMA_S_Anbar hide it.
        CmdBGN.Visible = True
        MainName = MdiMainForm.Mt_K_Aytam_Edit.Name
        Me.Text = MdiMainForm.Mt_K_Aytam_Edit.Text
        Me.Width = 1000
        MSH.Initialize(sSQL, True, "6")
    End Sub
    Public Sub SMA_K_Zebh()

        MainTableName = "K_Zebh"
        MainCodeName = "Code_K_Zebh"

        xFind.New_List("Code_K_Zebh", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("K_Zebh.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("Date_K_Zebh", "تاریخ سفارش", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل")
        xFind.New_List("Code_SL_Noe", "نوع", ESH.Tools.Find_Object.Noe_Object.SL)
        ' Yields a bit that is 1 once Zebh_Date is filled and 0 while it is null. The next entry
        ' does the same for Tahvil_Date.
        xFind.New_List("cast(case when Zebh_Date is Null then '0' else '1' end as bit)", "ذبح", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("cast(case when Tahvil_Date is Null then '0' else '1' end as bit)", "تحويلي", ESH.Tools.Find_Object.Noe_Object.Curr)
        ' The weight falls back to Vazn when Zebh_Vazn is null or 0. Example: Vazn 40 with
        ' Zebh_Vazn null gives 40, and Zebh_Vazn 38 gives 38.
        xFind.New_List("case isnull(Zebh_Vazn,0) when 0 then Vazn else Zebh_Vazn end", "وزن ذبح", ESH.Tools.Find_Object.Noe_Object.Curr)
        ' The amount is that chosen weight times the price cast to Bigint. Example: 38 times
        ' 2,000,000 gives 76,000,000.
        xFind.New_List("case isnull(Zebh_Vazn,0) when 0 then Vazn else Zebh_Vazn end * cast(Price_K_Zebh as Bigint) ", "مبلغ تعهد", ESH.Tools.Find_Object.Noe_Object.Curr)
        xFind.New_List("isnull((Select SUM(Price_K_Naghd) from K_Naghd NG Where NG.Code_K_Zebh = K_Zebh.Code_K_Zebh),0) - case isnull(Zebh_Vazn,0) when 0 then Vazn else Zebh_Vazn end * cast(Price_K_Zebh as Bigint) ", "باقیمانده", ESH.Tools.Find_Object.Noe_Object.Curr)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '====================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL() & " From K_Zebh inner Join K_Khayer On K_Zebh.Code_KH = K_Khayer.Code_KH Where ACC_BGN = 1 " & Filter_SQL("-1")
        '====================================================================================================================================
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.Mt_K_Zebh_Edit.Name
        Me.Text = MdiMainForm.Mt_K_Zebh_Edit.Text
        Me.Width = 1100
        MSH.Initialize(sSQL, True, "8,9", "10")
        ' Columns 6 and 7, counting from zero, are the two bit expressions registered above, so
        ' they are shown as checkboxes. This must follow MSH.Initialize because the grid columns
        ' exist only after it runs.
        MSH.Columns(6).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        MSH.Columns(7).ColumnType = Janus.Windows.GridEX.ColumnType.CheckBox
        TMI_Naghd.Visible = True
    End Sub
    Public Sub SMA_K_Ghabz()

        MainTableName = "K_Ghabz"
        MainCodeName = "Code_K_Ghabz"

        xFind.New_List("Code_K_Ghabz", "رسید", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("K_Ghabz.Code_KH", "کد خیر", ESH.Tools.Find_Object.Noe_Object.Code)
        xFind.New_List("Name_KH + ' ' + Fame_KH", "نام خیر")
        xFind.New_List("dbo.Get_Name_KT(Code_KT)", "تحصیلدار")
        xFind.New_List("Date_K_Ghabz", "تاریخ", ESH.Tools.Find_Object.Noe_Object.DT)
        xFind.New_List("Babat", "بابت")
        xFind.New_List("dbo.Get_Ghabz_Noe(K_Ghabz.BGN)", "وضعیت")
        xFind.New_List("dbo.Get_Noe_Komak(Noe_Ghabz)", "نوع قبض")
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل")
        xFind.New_List("Price", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Curr)

        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '====================================================================================================================================
        Dim sSQL = "Select  " & Count_STR() & xFind.Select_SQL()
        ' Only bills with BGN of 1 or 2 are listed.
        sSQL = sSQL & " from K_Ghabz inner Join K_Khayer On K_Ghabz.Code_KH = K_Khayer.Code_KH Where K_Ghabz.BGN in(1,2) " & Filter_SQL("-1")
        '====================================================================================================================================
        Order_SQL(Nothing)
        ' MainName and the title are set to fixed text here, not taken from a menu item as in the
        ' other lists.
        MainName = "K_Ghabz"
        Me.Text = "قبوض ماهیانه"
        Me.Width = 1100
        cmdSMS.Visible = True
        ' Edit, New, Delete and CmdBGN are all hidden, so this list only offers browsing and SMS.
        CmdEdit.Visible = False
        CmdNew.Visible = False
        cmdDelete.Visible = False
        CmdBGN.Visible = False
        MSH.Initialize(sSQL, True, "9")

    End Sub
    Public Sub SMA_S_Anbar()
        ' IS_Editable is called before any column is registered; no other list in this file calls
        ' it.
        IS_Editable()
        ' This list reads from the V_T_Anbar view and joins no other table.
        MainTableName = "V_T_Anbar"
        MainCodeName = "Code_AN"

        xFind.New_List("Code_AN", "کد انبار", ESH.Tools.Find_Object.Noe_Object.Num)
        xFind.New_List("Name_AN", "نام انبار")
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))
        '================================================================================================================================
        Dim sSQL = "SELECT  " & Count_STR() & xFind.Select_SQL() & " FROM dbo.V_T_Anbar WHere Code_AN > 0 " & Filter_SQL("-1")
        '================================================================================================================================
        Order_SQL("Code_AN")

        MainName = "A_Anbar"
        Me.Text = "انبارها"
        Me.Width = 800
        ' When Dore has any characters, editing, adding and deleting are hidden for the warehouse
        ' list.
        If Dore.Length > 0 Then
            CmdEdit.Visible = False
            CmdNew.Visible = False
            cmdDelete.Visible = False
        End If
        CmdBGN.Visible = False
        ' Initialize gets False as its second argument and no column positions. Format_Auto runs
        ' after it because it works on the grid columns Initialize creates.
        MSH.Initialize(sSQL, False)
        MSH.Format_Auto()
    End Sub
#End Region
End Class
