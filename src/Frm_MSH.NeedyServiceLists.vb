' Each routine configures this shared list form for one kind of record: it sets MainTableName and
' MainCodeName, registers the grid columns on xFind, and builds a SELECT from those columns plus
' the filter text. It then sets the window caption, width and MainName, and passes the SQL to
' MSH.Initialize. The order is fixed. Columns are registered first, then List_Shobe_ADD, then the
' custom columns from Custome_SMA(MainTableName), which needs MainTableName already set.
' xFind.Select_SQL is read only after all columns exist. The numeric strings given to Initialize
' and Row_Style match the zero-based order of the New_List calls, so each routine's column list
' and its indexes must be edited together.
Imports ESH.Tools

Partial Public Class Frm_MSH
 Inherits ESH.Tools.Form


#Region "----------------------------------------- Shekayat ------------------------------------------------"

    ''' <summary>
    ''' Lists M_Other records. The id filter "Code_M_Other &gt; 0" is always true for issued codes,
    ''' so Filter_SQL text can be appended with its own leading operator. In the Initialize call,
    ''' "4" is the fifth registered column, Price_M_Other.
    ''' </summary>
    Sub SMA_M_Other()
        MainTableName = "M_Other"
        MainCodeName = "Code_M_Other"

        xFind.New_List("Code_M_Other", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_M_Other", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_M_Other", "ارزش ریالی", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Code_SL_Other", "نوع کمک", Find_Object.Noe_Object.List, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        ' Select_SQL turns the registered columns into the select list, so every New_List call
        ' must come before this line.
        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Other Where Code_M_Other > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_M_Other_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_M_Other_Edit.Text
        Me.Width = 1000

        MSH.Initialize(SQL, True, "4")
    End Sub

    ''' <summary>
    ''' Lists M_Vam records together with derived instalment and paid columns. Initialize receives
    ''' "4,6" and "7", which are Price_M_Vam, the per-instalment amount and the paid sum.
    ''' </summary>
    Sub SMA_M_Vam()
        MainTableName = "M_Vam"
        MainCodeName = "Code_M_Vam"

        xFind.New_List("Code_M_Vam", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_M_Vam", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_M_Vam", "مبلغ وام", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("Num_Gest", "تعداد قسط", Find_Object.Noe_Object.Adad, , True)
        ' The CASE replaces a zero Num_Gest with 1 to avoid dividing by zero. For example,
        ' Price_M_Baz 1,200,000 with Num_Gest 12 gives 100,000, and with Num_Gest 0 gives
        ' 1,200,000.
        xFind.New_List("Price_M_Baz / case Num_Gest When 0 then 1 else Num_Gest end", "مبلغ هر قسط", Find_Object.Noe_Object.Price, , True)
        ' Sums the M_Vam_G rows for this record, leaving out rows whose BGN is 1. SQL Sum returns
        ' NULL, not 0, when there are no matching rows.
        xFind.New_List("(Select Sum(Price_G_Vam) From M_Vam_G Where BGN <> 1 AND M_Vam_G.Code_M_Vam =M_Vam.Code_M_Vam)", "پرداختی", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل وام", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Code_SL_Shive", "مورد مصرف", Find_Object.Noe_Object.List, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Vam Where Code_M_Vam > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_MV_Vam_List.Name
        Me.Text = My.Forms.MdiMainForm.Mt_MV_Vam_List.Text
        Me.Width = 1000

        MSH.Initialize(SQL, True, "4,6", "7")
    End Sub

    ''' <summary>
    ''' Lists M_Vam_Kasr adjustments. Noe_Kasr 0 is shown as an addition and any other value as a
    ''' deduction, and deduction rows are coloured red.
    ''' </summary>
    Sub SMA_M_Vam_Kasr()
        MainTableName = "M_Vam_Kasr"
        MainCodeName = "Code_M_Vam_Kasr"

        xFind.New_List("Code_M_Vam_Kasr", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_M_Vam_Kasr", "تاریخ ثبت", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_M_Vam_Kasr", "مبلغ", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", Find_Object.Noe_Object.String, , True)
        xFind.New_List("case Noe_Kasr when 0 then 'اضافه شود' else 'کسر شود' end", "نوع", Find_Object.Noe_Object.String, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Vam_Kasr Where Code_M_Vam_Kasr > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_MV_Kasr.Name
        Me.Text = My.Forms.MdiMainForm.Mt_MV_Kasr.Text
        Me.Width = 1100

        MSH.Initialize(SQL, True, "4")
        ' Column 6 is the Noe_Kasr CASE text registered seventh. Rows whose text equals the
        ' deduction label are painted red, so the label here must match the CASE output exactly.
        MSH.Row_Style(6, Janus.Windows.GridEX.ConditionOperator.Equal, "کسر شود", 0, 6, System.Drawing.Color.Red)

    End Sub

    ''' <summary>
    ''' Lists M_Darkhast records, with Z_List_Darkhast expanded through dbo.Get_List_Full. Index "4"
    ''' is Price_M_Darkhast.
    ''' </summary>
    Sub SMA_M_Darkhast()
        MainTableName = "M_Darkhast"
        MainCodeName = "Code_M_Darkhast"

        xFind.New_List("Code_M_Darkhast", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_M_Darkhast", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_M_Darkhast", "ارزش ریالی", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("Code_Sl_Noe", "نوع کمک", Find_Object.Noe_Object.List, , True)
        xFind.New_List("Code_SL_Natije", "نتیجه", Find_Object.Noe_Object.List, , True)
        xFind.New_List("dbo.Get_List_Full( Z_List_Darkhast)", "درخواستها", Find_Object.Noe_Object.String, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Darkhast Where Code_M_Darkhast > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_M_Darkhast_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_M_Darkhast_Edit.Text
        Me.Width = 1000

        MSH.Initialize(SQL, True, "4")
    End Sub

    ''' <summary>
    ''' Lists M_Mosavabe records with a paid column summed from M_Naghd. Initialize gets "7" for
    ''' Price_M_Mosavabe and "8" for the paid sum, matching their positions after the nine
    ''' registered columns.
    ''' </summary>
    Sub SMA_M_Mosavabe()
        MainTableName = "M_Mosavabe"
        MainCodeName = "Code_M_Mosavabe"

        xFind.New_List("Code_M_Mosavabe", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_M_Mosavabe", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_M_Darkhast", "شماره درخواست", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        ' The table prefix on Code_SL_Natije is kept as written in the column expression.
        xFind.New_List("M_Mosavabe.Code_SL_Natije", "نتیجه", Find_Object.Noe_Object.List, , True)
        xFind.New_List("dbo.Get_List_Full( Z_List_Mosavabe)", "مصوبات", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_M_Mosavabe", "ارزش ریالی", Find_Object.Noe_Object.Price, , True)
        ' The correlated subquery totals the M_Naghd payments linked by Code_M_Mosavabe. It yields
        ' NULL when nothing has been paid.
        xFind.New_List("(Select Sum(Price_M_Naghd) From M_Naghd Where M_Naghd.Code_M_Mosavabe = M_Mosavabe.Code_M_Mosavabe)", "پرداختی", Find_Object.Noe_Object.Price, , True)

        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Mosavabe Where Code_M_Mosavabe > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_M_Mosavabe_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_M_Mosavabe_Edit.Text
        Me.Width = 1000

        MSH.Initialize(SQL, True, "7", "8")
    End Sub

#End Region

#Region "------------------------------ Haqomale_Goroh ------------------------------------------------"

    ''' <summary>
    ''' Lists M_Avamel entries with a date range. BGN 1 is shown as active and any other value as
    ''' inactive. "2" is Price_M_Avamel.
    ''' </summary>
    Sub SMA_M_HG_Avamel()
        MainTableName = "M_Avamel"
        MainCodeName = "Code_M_Avamel"

        xFind.New_List("Code_M_Avamel", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Name_M_Avamel", "نام عوامل", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_M_Avamel", "مبلغ", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Date_M_Avamel_AZ", "از تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Date_M_Avamel_TA", "تا تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Matn_M_Avamel", "توضیحت", Find_Object.Noe_Object.String, , True)
        ' This text is what Row_Style compares against below. Changing either label breaks the
        ' yellow highlighting.
        xFind.New_List("case BGN when 1 then 'فعال' else 'غیرفعال' end", "وضعیت", Find_Object.Noe_Object.String, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Avamel Where Code_M_Avamel > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_HG_Avamel_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_HG_Avamel_Edit.Text
        Me.Width = 1000

        MSH.Initialize(SQL, True, "2")

        ' Column 7 is the BGN status CASE, the eighth column registered. Rows reading inactive are
        ' painted yellow.
        MSH.Row_Style(7, Janus.Windows.GridEX.ConditionOperator.Equal, "غیرفعال", 0, 7, System.Drawing.Color.Yellow)
    End Sub

    ''' <summary>
    ''' Lists M_Kasr entries. Both the Noe_Kasr direction and the BGN status are turned into text,
    ''' so two row styles can test them.
    ''' </summary>
    Sub SMA_M_HG_Kasr()
        MainTableName = "M_Kasr"
        MainCodeName = "Code_M_Kasr"

        xFind.New_List("Code_M_Kasr", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_M_Kasr", "تاریخ ثبت", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_M_Kasr", "مبلغ", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", Find_Object.Noe_Object.String, , True)

        xFind.New_List("Code_SL_Kasr", "نوع", Find_Object.Noe_Object.List, , True)
        xFind.New_List("Date_M_Kasr_AZ", "از تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Date_M_Kasr_TA", "تا تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        ' Index 9, counting from Code_M_Kasr at 0. Any column inserted above it shifts this
        ' position and the Row_Style index below must change with it.
        xFind.New_List("case Noe_Kasr when 0 then 'اضافه شود' else 'کسر شود' end", "نوع", Find_Object.Noe_Object.String, , True)
        xFind.New_List("case BGN when 1 then 'فعال' else 'بلوکه' end", "وضعیت", Find_Object.Noe_Object.String, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Kasr Where Code_M_Kasr > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_HG_Kasr_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_HG_Kasr_Edit.Text
        Me.Width = 1100

        MSH.Initialize(SQL, True, "4")

        ' Colours deduction rows red by the Noe_Kasr text in column 9. The next line colours rows
        ' whose BGN status text in column 10 is the blocked label yellow.
        MSH.Row_Style(9, Janus.Windows.GridEX.ConditionOperator.Equal, "کسر شود", 0, 9, System.Drawing.Color.Red)
        MSH.Row_Style(10, Janus.Windows.GridEX.ConditionOperator.Equal, "بلوکه", 0, 10, System.Drawing.Color.Yellow)

    End Sub

    ''' <summary>
    ''' Lists M_HG_Zakhire entries in a narrower 700-pixel window. The print button is not made
    ''' visible here. "3" is Price_Zakhire.
    ''' </summary>
    Sub SMA_M_HG_Zakhire()

        MainTableName = "M_HG_Zakhire"
        MainCodeName = "Code_Zakhire"

        xFind.New_List("Code_Zakhire", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Aele_Zakhire", "تعداد خانوار", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Name_Zakhire", "عنوان", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Price_Zakhire", "مبلغ", Find_Object.Noe_Object.Price, , True)
        xFind.New_List("Matn_Zakhire", "توضیحات", Find_Object.Noe_Object.String, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " From M_HG_Zakhire Where Code_Zakhire > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = My.Forms.MdiMainForm.Mt_HG_Zakhire_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_HG_Zakhire_Edit.Text
        Me.Width = 700

        ' The second argument is False here, unlike the other Shekayat and Haqomale_Goroh lists.
        MSH.Initialize(SQL, False, "3")
    End Sub


    ''' <summary>
    ''' Lists M_HG slips with their amount totalled from the M_HG_DTL detail rows. MainName and the
    ''' caption are fixed strings rather than taken from a main-form menu item. The edit, new,
    ''' delete, BGN and SMS buttons are hidden, so the grid only browses and filters.
    ''' </summary>
    Sub SMA_M_HG_Fish()

        MainTableName = "M_HG"
        MainCodeName = "Code_M_HG"


        xFind.New_List("Code_M_HG", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_M_HG", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_M", "کد پرونده", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_M(Code_M)", "نام سرپرست", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Matn_M_HG", "بابت", Find_Object.Noe_Object.String, , True)
        ' dbo.Get_Ghabz_Noe turns the BGN value into the displayed status text.
        xFind.New_List("dbo.Get_Ghabz_Noe(BGN)", "وضعیت", Find_Object.Noe_Object.String, , True)
        ' The total is the sum of the detail Price values per slip. A slip with no detail rows
        ' shows NULL. "6" in Initialize refers to this column.
        xFind.New_List("(Select Sum(Price) From M_HG_DTL Where M_HG.Code_M_HG = M_HG_DTL.Code_M_HG)", "مبلغ", Find_Object.Noe_Object.Price, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()

        SQL &= "From M_HG "


        ' Filter_SQL receives "-1" here, where every other routine passes Nothing.
        SQL &= " Where Code_M_HG > 0 " & Filter_SQL("-1")
        Order_SQL(Nothing)

        MainName = "M_HG"
        Me.Text = "فیش مستمری مددجویان"
        Me.Width = 1100
        cmdSMS.Visible = False

        CmdEdit.Visible = False
        CmdNew.Visible = False
        cmdDelete.Visible = False
        CmdBGN.Visible = False

        MSH.Initialize(SQL, True, "6")
    End Sub


#End Region

#Region "--------------- Taqyirate_Shobe ------------------"

    ''' <summary>
    ''' Lists M_Transfer requests. The status text is derived from BGN: 1 is shown as waiting and
    ''' anything else as transferred.
    ''' </summary>
    Sub SMA_M_Transfer()

        MainTableName = "M_Transfer"
        MainCodeName = "Code_Transfer"


        xFind.New_List("Code_Transfer", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_Transfer", "تاریخ ثبت", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_M", "کد پرونده", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_M(Code_M)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Code_SL_Transfer", "علت انتقال", Find_Object.Noe_Object.List, , True)
        xFind.New_List("Matn_Transfer", "توضیحات", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Code_Shobe_List", "شعبه مقصد", Find_Object.Noe_Object.Rishte, , True)
        ' MainTableName is concatenated into the correlated subquery, so it must already be
        ' "M_Transfer" when this line runs. The subquery looks up the destination branch name in
        ' S_Shobe_List by Code_Shobe_List.
        xFind.New_List("(Select Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = " & MainTableName & ".Code_Shobe_List)", "نام شعبه مقصد", Find_Object.Noe_Object.String, , True)
        xFind.New_List("case BGN when 1 then 'در انتضار' else 'منتقل شده' end", "وضعیت", Find_Object.Noe_Object.String, , True)
        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Transfer Where Code_Transfer > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        cmdPrint.Visible = True

        MainName = My.Forms.MdiMainForm.Mt_M_Transfer.Name
        Me.Text = My.Forms.MdiMainForm.Mt_M_Transfer.Text
        Me.Width = 1100

        ' No column-index strings are passed. Format_Auto is called right after Initialize to
        ' format the grid.
        MSH.Initialize(SQL, False)
        MSH.Format_Auto()
    End Sub

    ''' <summary>
    ''' Lists received transfers in M_Transfer_Get. The delete, edit and new buttons are hidden
    ''' before the columns are built, leaving a browse-only view that shows both the previous and
    ''' the current file codes.
    ''' </summary>
    Sub SMA_M_Transfer_Get()
        cmdDelete.Visible = False
        CmdEdit.Visible = False
        CmdNew.Visible = False
        MainTableName = "M_Transfer_Get"
        MainCodeName = "Code_Get"
        xFind.New_List("Code_Get", "رسید", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Date_Get", "تاریخ ثبت", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Date_Send", "تاریخ ارسال", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_M_First", "کد پرونده قبلی", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("Code_M", "کد پرونده", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("dbo.Get_Name_M(Code_M)", "نام مددجو", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Matn_Get", "توضیحات", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Code_SL_Transfer", "علت انتقال", Find_Object.Noe_Object.List, , True)
        xFind.New_List("Code_Shobe_First", "شعبه مبدا", Find_Object.Noe_Object.Rishte, , True)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= " from M_Transfer_Get Where Code_Get > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        MainName = My.Forms.MdiMainForm.Mt_M_Transfer_Get.Name
        Me.Text = My.Forms.MdiMainForm.Mt_M_Transfer_Get.Text
        Me.Width = 1100

        MSH.Initialize(SQL, False)
        MSH.Format_Auto()
    End Sub

#End Region

#Region "--------------- Davagare_Kelas ------------------"

    ''' <summary>
    ''' Lists M_Class records. The spare cmdKartex button is reused as an attendance button: it is
    ''' 130 pixels wide and placed 145 pixels left of cmdDelete, which leaves a 15-pixel gap between
    ''' them.
    ''' </summary>
    Sub SMA_M_Class()

        cmdKartex.Visible = True
        cmdKartex.Text = "حضور غیاب"
        cmdKartex.Width = 130
        cmdKartex.Left = cmdDelete.Left - 145

        MainTableName = "M_Class"
        MainCodeName = "Code_Class"


        xFind.New_List("Code_Class", "کد", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Name_Class", "نام کلاس", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Date_cLASS", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("Code_SL_ClassType", "نوع کلاس", Find_Object.Noe_Object.List, , True)
        xFind.New_List("Jalase_Class", "تعداد جلسات", Find_Object.Noe_Object.Adad, , True)
        ' The number of sessions held is the count of M_Class_Attendance rows for the class.
        ' Unlike Sum, Count gives 0 when there are none, so this column can be compared directly
        ' with Jalase_Class.
        xFind.New_List("(Select Count(*) From M_Class_Attendance CI Where CI.Code_Class = M_Class.Code_Class)", "برگزار شده", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Matn_Class", "توضیحات", Find_Object.Noe_Object.String, , True)


        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "SELECT  " & Count_STR() & xFind.Select_SQL()
        SQL &= "  FROM M_Class Where Code_Class > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        cmdPrint.Visible = True
        MainName = My.Forms.MdiMainForm.Mt_M_Class_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_M_Class_Edit.Text
        Me.Width = 1000

        MSH.Initialize(SQL, False)
        MSH.Format_Auto()
    End Sub

    ''' <summary>
    ''' Lists attendance sessions joined to their class. Each row shows the class name and the
    ''' number of M_Class_Attendance_Item rows recorded for that session.
    ''' </summary>
    Sub SMA_M_Class_Attendance()

        MainTableName = "M_Class_Attendance"
        MainCodeName = "Code_Class_Attendance"

        xFind.New_List("Code_Class_Attendance", "کد", Find_Object.Noe_Object.Adad, , True)
        ' Code_Class exists in both joined tables, so it is qualified with M_Class to avoid an
        ' ambiguous column error.
        xFind.New_List("M_Class.Code_Class", "کد کلاس", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("Name_Class", "نام کلاس", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Date_Class_Attendance", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("(Select Count(*) From M_Class_Attendance_Item CI Where CI.Code_Class_Attendance = M_Class_Attendance.Code_Class_Attendance)", "تعداد دانش پذیر", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Matn_Class_Attendance", "توضیحات", Find_Object.Noe_Object.String, , True)

        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "SELECT  " & Count_STR() & xFind.Select_SQL()
        ' The inner join drops any attendance row whose Code_Class has no matching M_Class row.
        ' The multi-line string literal keeps its line breaks inside the SQL, which the server
        ' treats as whitespace.
        SQL &= "  FROM M_Class_Attendance 
                        Inner Join M_Class On M_Class_Attendance.Code_Class = M_Class.Code_Class 
                        Where Code_Class_Attendance > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        cmdPrint.Visible = True
        ' MainName and the caption are taken from the same Mt_M_Class_Edit item as SMA_M_Class.
        MainName = My.Forms.MdiMainForm.Mt_M_Class_Edit.Name
        Me.Text = My.Forms.MdiMainForm.Mt_M_Class_Edit.Text
        Me.Width = 1000

        MSH.Initialize(SQL, False)
        MSH.Format_Auto()
    End Sub

#End Region

#Region "Projects"

    ''' <summary>
    ''' Lists outgoing letters in AN_Send that have BGN below 10. Only letters that involve the
    ''' logged-in user are shown. The email, SMS and BGN buttons are made visible for this list.
    ''' </summary>
    Sub SMA_AN_Send()
        cmdEmail.Visible = True
        cmdSMS.Visible = True
        CmdBGN.Visible = True

        MainTableName = "AN_Send"
        MainCodeName = "Code_ANS"

        xFind.New_List("Code_ANS", "شماره نامه", Find_Object.Noe_Object.Adad, , True)
        xFind.New_List("Code_Dabir", "شماره دبیرخانه", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Date_ANS", "تاریخ", Find_Object.Noe_Object.Tarikh, , True)
        xFind.New_List("dbo.Get_Name_User(Code_User_E)", "امضاء کننده", Find_Object.Noe_Object.String, , True)
        xFind.New_List("dbo.Get_Name_Contact(Code_TC)", "فرستنده", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Code_SL_Mozo", "موضوع نامه", Find_Object.Noe_Object.List, , True)
        xFind.New_List("KeyMatn", "کلمات کلیدی", Find_Object.Noe_Object.String, , True)
        xFind.New_List("Code_KH", "کد خیر", Find_Object.Noe_Object.Rishte, , True)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Rishte, , True)
        ' The last argument is False only for this column and the next one; every other column in
        ' this file passes True.
        xFind.New_List("dbo.Get_Name_KH(Code_KH)", "نام خیر", Find_Object.Noe_Object.String, , False)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.String, , False)

        List_Shobe_ADD()
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim SQL As String = "Select  " & Count_STR() & xFind.Select_SQL()
        SQL &= "  From AN_Send Where AN_Send.BGN < 10 " & Filter_SQL(Nothing)
        ' The current user's code is concatenated straight into the SQL. A letter is kept when
        ' that code equals its Code_User_E, Code_User_D or Code_User, or a Code_User in any
        ' AN_Copy row for the letter. For user 25 the text becomes "AND 25 In (...)". Because this
        ' clause comes after Filter_SQL, it applies on top of any filter.
        SQL &= " AND " & E_User.z_User.Code_User & " In (Select  Code_User_E Union Select Code_User_D Union Select Code_User  Union Select Code_User From AN_Copy Where AN_Copy.Code_ANS = AN_Send.Code_ANS)"

        Order_SQL(Nothing)

        ' MainName is a fixed string rather than a menu item's Name, as in SMA_M_HG_Fish.
        MainName = "SMA_AN_Send"
        Me.Text = "حذف و اصلاح نامه های صادره"
        Me.Width = 1100

        MSH.Initialize(SQL, False)
        MSH.Format_Auto()
    End Sub

#End Region

End Class
