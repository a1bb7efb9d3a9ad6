' Each public routine sets up this shared list form to browse one database table. It sets
' MainTableName and MainCodeName, then registers each grid column on xFind as a SQL expression
' with a caption and a value kind. Branch columns are added through List_Shobe_ADD and
' table-specific extra columns through Custome_SMA. Only after that is xFind.Select_SQL read to
' build the query: "Select", Count_STR(), the column list, the FROM clause, a base WHERE and
' whatever Filter_SQL appends. Order_SQL runs next, and MSH.Initialize receives the finished
' string last; where the BGN selector matters, its index picks an extra filter and which buttons
' show.
Imports ESH.Public
Imports ESH.Tools
Imports ESH.Data
Imports ESH.SMS
Imports ESH.Email
Imports System.Data.SqlClient
Imports ESH.VOIP
Imports ESH.GIS
Imports ESH.Dashboard

Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Receipt-book list covering every book with a positive code, one row per book, with printing
    ''' enabled.
    ''' </summary>
    Public Sub SMA_KD_Daste()
        cmdPrint.Visible = True

        MainTableName = "KD_Daste"
        MainCodeName = "Code_KD_Daste"
        xFind.New_List("Code_KD_Daste", "کد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Name_KD_Daste", "عنوان", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_SL_NoeG", "نوع قبض", Find_Object.Noe_Object.SelectList)
        xFind.New_List("First_Code", "از شماره", Find_Object.Noe_Object.Numeric)
        xFind.New_List("End_Code", "تا شماره", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Matn_KD_Daste", "توضیحات", Find_Object.Noe_Object.Text)
        ' A correlated subquery counts the KD_Ghabz rows that share this row's Code_KD_Daste.
        ' Because it sits in the select list and not in the WHERE, a book with no receipts still
        ' appears, with a count of 0.
        xFind.New_List("(Select Count(*) FROM KD_Ghabz WHERE KD_Ghabz.Code_KD_Daste = KD_Daste.Code_KD_Daste)", "تعداد قبض", Find_Object.Noe_Object.Numeric)
        List_Shobe_ADD()

        ' Custom columns are registered after the fixed and branch columns, so they come last in
        ' Select_SQL and in the grid.
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String
        ' Select_SQL must be read only after every New_List call above, since the string captured
        ' here will not include columns registered afterwards.
        Selects = "Select  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & " From KD_Daste Where Code_KD_Daste > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)

        ' MainName and the window title come from this list's menu item on MdiMainForm, so the
        ' form is identified the same way as the menu entry.
        MainName = MdiMainForm.Mt_KD_Daste_List.Name
        Me.Text() = MdiMainForm.Mt_KD_Daste_List.Text
        Me.Width = 1100
        MSH.Initialize(Selects)
        MSH.Format_Auto()
    End Sub

    ''' <summary>
    ''' Receipt list whose rows and buttons depend on the BGN selector. Adding new rows is hidden
    ''' and the edit button is relabelled as a settle action.
    ''' </summary>
    Public Sub SMA_KD_Ghabz()

        MainTableName = "KD_Ghabz"
        MainCodeName = "Code_KD_Ghabz"
        xFind.New_List("Code_KD_Ghabz", "کد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("SN_KD_Ghabz", "سریال", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Price_KD_Ghabz", "مبلغ", Find_Object.Noe_Object.Money)
        xFind.New_List("Date_KD_Tahvil", "تاریخ تحویل", Find_Object.Noe_Object.christianDate)
        xFind.New_List("dbo.Get_Name_KT(Code_KT)", "تحصیلدار", Find_Object.Noe_Object.Text)
        xFind.New_List("Date_KD_Tasvie", "تاریخ تسویه", Find_Object.Noe_Object.christianDate)
        ' The usage column joins three correlated lookups against K_Naghd, K_Havale and
        ' S_Khadamat, each wrapped in Isnull(...,''). In SQL Server a string plus NULL gives NULL,
        ' so without the wrappers one missing match would blank the whole cell. A receipt
        ' referenced only by K_Naghd row 40 shows the cash-aid text followed by 40.
        xFind.New_List("Isnull((Select top 1 'کمک نقدی ' + ltrim(Code_K_Naghd) From K_Naghd Where K_Naghd.Code_KD_Ghabz = KD_Ghabz.Code_KD_Ghabz),'')+Isnull((Select 'حواله غیر نقدی ' + Ltrim(Code_KA) From K_Havale Where K_Havale.Code_KD_Ghabz = KD_Ghabz.Code_KD_Ghabz),'')+Isnull((Select 'فاکتور خدمات ' + Ltrim(Code_KHD) From S_Khadamat Where S_Khadamat.Code_KD_Ghabz = KD_Ghabz.Code_KD_Ghabz),'')", "استفاده", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim Filter_Value_SQL As String = Nothing
        CmdNew.Visible = False
        CmdEdit.Text = "تسویه"


        ' Indexes 0 to 2 map to BGN values 1 to 3, while index 3 adds a blank and shows every row
        ' with BGN above -1. Delete is offered in the first two states, and settle and transfer
        ' only in the second. For example, index 1 gives " Where BGN > -1  AND BGN =2" plus
        ' Filter_SQL's own additions. Any other index leaves the filter Nothing and keeps the
        ' buttons as they were.
        Select Case MSH.BGN.SelectedIndex
            Case 0
                Filter_Value_SQL = " AND BGN =1"
                cmdDelete.Visible = True
                CmdEdit.Visible = False
                cmdKartex.Visible = False
            Case 1
                Filter_Value_SQL = " AND BGN =2"
                cmdDelete.Visible = True
                CmdEdit.Visible = True
                cmdKartex.Visible = True
                cmdKartex.Text = "انتقال تحصیلدار"
            Case 2
                Filter_Value_SQL = " AND BGN =3"
                cmdDelete.Visible = False
                CmdEdit.Visible = False
                cmdKartex.Visible = False
            Case 3
                Filter_Value_SQL = " "
                cmdDelete.Visible = False
                CmdEdit.Visible = False
                cmdKartex.Visible = False
        End Select


        Dim Selects As String
        Selects = "Select  " & Count_STR() & xFind.Select_SQL
        ' The base condition BGN > -1 is always present, so the state filter from the selector is
        ' appended to it with AND.
        Selects = Selects & " From KD_Ghabz Where BGN > -1 " & Filter_SQL(Filter_Value_SQL)
        Order_SQL(Nothing)
        MainName = MdiMainForm.Mt_KD_Ghabz.Name
        Me.Text() = MdiMainForm.Mt_KD_Ghabz.Text

        Me.Width = 1100
        MSH.Initialize(Selects, True, "2")
    End Sub

    ''' <summary>
    ''' Case-file list; it is the only routine here whose column set depends on the BGN selector.
    ''' </summary>
    Public Sub SMA_M_Madad()

        cmdVOIP.Visible = True
        Cmd_Tamas.Visible = True
        cmdKartex.Visible = True


        MainTableName = "M_Madad"
        MainCodeName = "Code_M"
        ' VB reads this as (BGN_State = MSH.BGN.SelectedIndex) = False, so the branch runs only
        ' when the selector index differs from BGN_State. In that case the registered columns are
        ' cleared and IS_Not_First is reset before the columns are added again.
        If BGN_State = MSH.BGN.SelectedIndex = False Then
            xFind.Clear()
            xFind.IS_Not_First = False
        End If
        xFind.New_List("Code_M", "کد پرونده", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Classe_M", "کلاسه", Find_Object.Noe_Object.Text)
        xFind.New_List("dbo.Get_Name_M(Code_M)", "نام سرپرست", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_SL_Sahm", "سهم", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Elat", "علت تحت پوشش", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Vaziat", "وضعیت", Find_Object.Noe_Object.SelectList)
        xFind.New_List("dbo.Get_List_Full(List_Khadamat)", "خدمات", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_SL_Masir", "مسیر", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Date_Etebar", "تاریخ اعتبار", Find_Object.Noe_Object.christianDate)
        xFind.New_List("dbo.Get_Afrad(Code_M)", "خانوار", Find_Object.Noe_Object.Numeric)
        ' At index 2, three archive columns (Code_SL_BGN, Date_BGN, Matn_BGN) are added, but only
        ' under the same changed-index test that cleared xFind above.
        If MSH.BGN.SelectedIndex = 2 Then
            If BGN_State = MSH.BGN.SelectedIndex = False Then
                xFind.IS_Not_First = False
                xFind.New_List("Code_SL_BGN", "علت بایگانی", Find_Object.Noe_Object.SelectList)
                xFind.New_List("Date_BGN", "تاریخ بایگانی", Find_Object.Noe_Object.christianDate)
                xFind.New_List("Matn_BGN", "توضیحات بایگانی", Find_Object.Noe_Object.Text)
            End If
        End If
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        ' The base WHERE drops codes of zero or below, and Filter_SQL(Nothing) adds no state
        ' filter of its own.
        Selects = "Select  " & Count_STR() & xFind.Select_SQL & "  from M_Madad Where Code_M > 0 " & Filter_SQL(Nothing)

        ' Setting the flag back to True once the query text is built means the False from a
        ' selector change lasts for this single build only.
        xFind.IS_Not_First = True
        Order_SQL(Nothing)
        cmdPrint.Visible = True
        CmdBGN.Visible = True
        MainName = MdiMainForm.Mt_M_Madad_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Madad_Edit.Text
        Me.Width = 1100
        MSH.Initialize(Selects, True, "9")
    End Sub

    ''' <summary>
    ''' Member list across case files, where editing, deleting and adding are hidden and only the
    ''' card button is offered.
    ''' </summary>
    Public Sub SMA_M_Afrad()
        cmdKartex.Visible = True

        CmdEdit.Visible = False
        cmdDelete.Visible = False
        CmdNew.Visible = False

        Dim Filter_Value_SQL As String = Nothing

        ' Index 0 keeps all rows, 1 keeps rows with IS_Sarparast = 1, and 2 keeps those with 0.
        ' Any other index leaves the filter Nothing.
        Select Case MSH.BGN.SelectedIndex
            Case 0
                Filter_Value_SQL = " "
            Case 1
                Filter_Value_SQL = " AND IS_Sarparast =1"
            Case 2
                Filter_Value_SQL = " AND IS_Sarparast =0"
        End Select

        MainTableName = "M_Afrad"
        MainCodeName = "Code_MA"
        xFind.New_List("Code_MA", "کد", Find_Object.Noe_Object.Numeric)
        ' Code_M, and Code_SL_Sahm below, are qualified with M_Afrad because the joined M_Madad
        ' table has columns of the same names.
        xFind.New_List("M_Afrad.Code_M", "کد پرونده", Find_Object.Noe_Object.Link)
        xFind.New_List("Name_M + ' ' + Fame_M", "نام و نام خانوادگی", Find_Object.Noe_Object.Text)
        xFind.New_List("Date_T", "تاریخ تولد", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_SL_Nesbat", "نسبت", Find_Object.Noe_Object.SelectList)
        xFind.New_List("M_Afrad.Code_SL_Sahm", "سهم", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Salamati", "سلامتی", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Tahsilat", "تحصیلات", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Vaziat_MA", "وضعیت", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Matn_MA", "توضیحات", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        Selects = "Select  " & Count_STR() & xFind.Select_SQL
        ' The inner join drops members without a matching file. M_Madad.BGN = 1 is fixed here, so
        ' the selector filters on IS_Sarparast rather than on file state.
        Selects = Selects & " from M_Afrad inner Join M_Madad On M_Madad.Code_M = M_Afrad.Code_M Where  M_Madad.BGN = 1 AND M_Madad.Code_M > 0 " & Filter_SQL(Filter_Value_SQL)

        ' Rows are grouped by file. Within a file, IS_Sarparast Desc puts rows with 1 before those
        ' with 0, and the rest follow by Code_SL_Nesbat and then Code_MA. For example, file 7
        ' lists its IS_Sarparast row first and then the others by relation code.
        Order_SQL("M_Afrad.Code_M, IS_Sarparast Desc, Code_SL_Nesbat, Code_MA")

        cmdPrint.Visible = True

        MainName = MdiMainForm.Mt_M_Madad_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Madad_Edit.Text

        Me.Width = 1000
        MSH.Initialize(Selects)
        MSH.Format_Auto()
    End Sub

    ''' <summary>
    ''' Intake list of every M_Paziresh row with a positive code; the researcher and share columns
    ''' are select lists, and name, surname and mobile are text.
    ''' </summary>
    Public Sub SMA_M_Paziresh()
        MainTableName = "M_Paziresh"
        MainCodeName = "Code_Paziresh"
        xFind.New_List("Code_Paziresh", "کد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Date_Paziresh", "تاریخ", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_SL_Mohageg", "محقق", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Sahm", "سهم", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Name_Paziresh", "نام", Find_Object.Noe_Object.Text)
        xFind.New_List("Fame_Paziresh", "نام خانوادگی", Find_Object.Noe_Object.Text)
        xFind.New_List("Mobile", "همراه", Find_Object.Noe_Object.Text)
        xFind.New_List("Matn_Paziresh", "توضیحات", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        Selects = "SELECT  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  FROM M_Paziresh Where Code_Paziresh > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        MainName = MdiMainForm.Mt_M_Paziresh_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Paziresh_Edit.Text

        Me.Width = 900
        MSH.Initialize(Selects)
        MSH.Format_Auto()
        cmdPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Cash list limited to ACC_BGN = 1. Filter_SQL receives "-1" here, where most routines pass
    ''' Nothing.
    ''' </summary>
    Public Sub SMA_M_Naghd()
        MainTableName = "M_Naghd"
        MainCodeName = "Code_M_Naghd"
        xFind.New_List("Code_M_Naghd", "رسید", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Date_M_Naghd", "تاریخ", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Link)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.Text)
        xFind.New_List("dbo.Get_Name_SN(Code_SN)", "صندوق", Find_Object.Noe_Object.Text)
        xFind.New_List("Price_M_Naghd", "مبلغ", Find_Object.Noe_Object.Money)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_Fish", "قبض", Find_Object.Noe_Object.Numeric)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        Selects = "Select  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  from M_Naghd Where ACC_BGN = 1 " & Filter_SQL("-1")
        Order_SQL(Nothing)
        cmdPrint.Visible = True
        cmdSMS.Visible = True
        MainName = MdiMainForm.Mt_M_Naghd_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Naghd_Edit.Text

        Me.Width = 1100
        MSH.Initialize(Selects, True, "5")
        ' Within this file, the copy menu item is made visible only here and in the M_Havale list.
        TMI_Copy.Visible = True
    End Sub

    ''' <summary>
    ''' Voucher list limited to ACC_BGN = 1, with SMS and printing available.
    ''' </summary>
    Public Sub SMA_M_Havale()
        MainTableName = "M_Havale"
        MainCodeName = "Code_MAH"
        xFind.New_List("Code_MAH", "كد رسید", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Date_MAH", "تاريخ", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Link)
        ' The CASE shows the first positive code in the order Code_MA, Code_TC, Code_Shobe_ACC,
        ' Code_Personel_ACC. The last three are shown as code, dash and name from their own table;
        ' with Code_MA 0 and Code_TC 12 the cell reads "12- " and the contact's name. With no
        ' positive code the CASE has no ELSE and yields NULL. The line breaks and tabs are only
        ' whitespace inside the SQL.
        xFind.New_List("case When Code_MA > 0 then dbo.Get_Name_MA(Code_MA)" & vbCrLf &
                       "When Code_TC > 0 then (Select ltrim(Code_TC) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = M_Havale.Code_TC)" & vbTab & vbTab & vbCrLf &
                       "When Code_Shobe_ACC > 0 then (Select ltrim(Code_Shobe_ACC) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = M_Havale.Code_Shobe_ACC)" & vbTab & vbTab & vbCrLf &
                       "When Code_Personel_ACC > 0 then (Select Ltrim(Code_Personel_ACC) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = M_Havale.Code_Personel_ACC)" & vbTab & vbTab & vbCrLf &
                       "end", "نام", Find_Object.Noe_Object.Text)
        xFind.New_List("Sharh_MAH", "شرح رسید", Find_Object.Noe_Object.Text)
        xFind.New_List("Price_Kol", "مبلغ کل", Find_Object.Noe_Object.Money)
        List_Shobe_ADD()


        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        Selects = "SELECT  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  FROM M_Havale Where ACC_BGN = 1 " & Filter_SQL(Nothing)

        Order_SQL(Nothing)
        MainName = MdiMainForm.Mt_M_Havale.Name
        Me.Text() = MdiMainForm.Mt_M_Havale_Edit.Text
        cmdPrint.Visible = True
        cmdSMS.Visible = True
        Me.Width = 1000
        MSH.Initialize(Selects, True, "5")
        TMI_Copy.Visible = True
    End Sub

    ''' <summary>
    ''' Basket list covering every basket with a positive code.
    ''' </summary>
    Public Sub SMA_M_Sabad()
        MainTableName = "M_Sabad"
        MainCodeName = "Code_Sabad"
        xFind.New_List("Code_Sabad", "كد سبد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Sharh_Sabad", "عنوان سبد", Find_Object.Noe_Object.Text)
        ' The value column sums Price * Zarib * Num_F over the basket's detail rows and casts the
        ' result to bigint. Two rows of 1000*2*3 and 500*1*4 give 6000 + 2000 = 8000. A basket
        ' with no detail rows gets NULL, because Sum over no rows is NULL.
        xFind.New_List("(Select cast(Sum(Price * Zarib*Num_F) as Bigint) From M_Sabad_DTL Where M_Sabad.Code_Sabad = M_Sabad_DTL.Code_Sabad)", "ارزش ریالی", Find_Object.Noe_Object.Money)
        List_Shobe_ADD()


        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        Selects = "SELECT  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  FROM M_Sabad Where Code_Sabad > 0 " & Filter_SQL(Nothing)

        Order_SQL(Nothing)
        MainName = MdiMainForm.Mt_M_Sabad.Name
        Me.Text() = MdiMainForm.Mt_M_Sabad_Edit.Text
        Me.Width = 800
        MSH.Initialize(Selects)
        MSH.Format_Auto()
    End Sub

    ''' <summary>
    ''' Doctor list that uses the same changed-selector reset of xFind as the case-file list,
    ''' although its columns do not vary with the index.
    ''' </summary>
    Public Sub SMA_M_Doctor()
        cmdVOIP.Visible = True
        Cmd_Tamas.Visible = True

        If BGN_State = MSH.BGN.SelectedIndex = False Then
            xFind.Clear()
            xFind.IS_Not_First = False
        End If

        MainTableName = "M_Doctor"
        MainCodeName = "Code_Dr"
        xFind.New_List("Code_Dr", "کد", Find_Object.Noe_Object.Numeric)
        ' The displayed name is the value that dbo.Get_Child returns for Code_SL_Onvan, then a
        ' space, then Name_Dr.
        xFind.New_List("dbo.Get_Child(Code_SL_Onvan) + ' ' + Name_Dr", "نام", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_KH", "کد خیر", Find_Object.Noe_Object.Link)
        xFind.New_List("Code_SL_Takhasos", "متخصص", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Paziresh", "تعداد پذیرش", Find_Object.Noe_Object.Numeric)
        ' This counts the M_Darman rows that point at each doctor, shown next to the stored
        ' Paziresh value.
        xFind.New_List("(Select Count(*) From M_Darman Where M_Darman.Code_Dr = M_Doctor.Code_Dr)", "پذیرش شده", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Tel1", "تلفن مطب", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        Selects = "Select  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & " From M_Doctor Where Code_Dr > 0 " & Filter_SQL(Nothing)

        ' Restored to True after the query is built, as in the case-file list.
        xFind.IS_Not_First = True
        Order_SQL(Nothing)
        CmdBGN.Visible = True

        MainName = MdiMainForm.Mt_M_Doctor_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Doctor_Edit.Text

        Me.Width = 1050
        MSH.Initialize(Selects)
        MSH.Format_Auto()
    End Sub

    ''' <summary>
    ''' Treatment list limited to ACC_BGN = 1. It carries two money columns, Price_M_Darman and
    ''' Price_M_Darman2.
    ''' </summary>
    Public Sub SMA_M_Darman()
        MainTableName = "M_Darman"
        MainCodeName = "Code_M_Darman"
        xFind.New_List("Code_M_Darman", "رسید", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Date_M_Darman", "تاریخ", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Link)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.Text)
        xFind.New_List("dbo.Get_Name_Dr(Code_Dr)", "پزشک", Find_Object.Noe_Object.Text)
        xFind.New_List("Price_M_Darman", "مبلغ", Find_Object.Noe_Object.Money)
        xFind.New_List("Price_M_Darman2", "مبلغ موسسه", Find_Object.Noe_Object.Money)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim Selects As String

        Selects = "Select  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & " from M_Darman Where ACC_BGN = 1 " & Filter_SQL(Nothing)

        Order_SQL(Nothing)
        cmdPrint.Visible = True

        MainName = MdiMainForm.Mt_M_Darman_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Darman_Edit.Text

        Me.Width = 1050
        MSH.Initialize(Selects, True, "5", "6")
    End Sub

    ''' <summary>
    ''' Document list covering every M_Madarek row with a positive code; the document kind and
    ''' storage place are select-list columns.
    ''' </summary>
    Public Sub SMA_M_Madarek()
        MainTableName = "M_Madarek"
        MainCodeName = "Code_SMD"
        xFind.New_List("Code_SMD", "کد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Date_SMD", "تاریخ", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Link)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_SL_Noe", "نوع مدرک", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Mohal", "محل نگهداری", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Matn_SMD", "توضیحات", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim Selects As String

        Selects = "SELECT  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  FROM M_Madarek Where Code_SMD > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        MainName = MdiMainForm.Mt_M_Madarek_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Madarek_Edit.Text

        Me.Width = 800
        MSH.Initialize(Selects)
        MSH.Format_Auto()

    End Sub

    ''' <summary>
    ''' Research list covering every M_Tahghigh row with a positive code, with the researcher and
    ''' result as select-list columns.
    ''' </summary>
    Public Sub SMA_M_Tahghigh()

        MainTableName = "M_Tahghigh"
        MainCodeName = "Code_Tahghigh"
        xFind.New_List("Code_Tahghigh", "کد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Date_Tahghigh", "تاریخ", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Link)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_SL_Mohageg", "محقق", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Natije", "نتیجه تحقیق", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Matn_Tahghigh", "توضیحات", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim Selects As String

        Selects = "SELECT  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  FROM M_Tahghigh Where Code_Tahghigh > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        MainName = MdiMainForm.Mt_M_Tahghigh_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Tahghigh_Edit.Text

        Me.Width = 900
        MSH.Initialize(Selects)
        MSH.Format_Auto()
        cmdPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Education list. MSH.Initialize gets False as its second argument here, while the other calls
    ''' in this file that pass extra arguments pass True.
    ''' </summary>
    Public Sub SMA_M_Tahsili()

        MainTableName = "M_Tahsili"
        MainCodeName = "Code_Tahsili"
        xFind.New_List("Code_Tahsili", "کد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Date_Tahsili", "تاریخ", Find_Object.Noe_Object.christianDate)
        xFind.New_List("Code_MA", "کد مددجو", Find_Object.Noe_Object.Link)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", Find_Object.Noe_Object.Text)
        xFind.New_List("Code_SL_Paye_Tahsil", "پایه تحصیلی", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Code_SL_Reshte", "رشته تحصیلی", Find_Object.Noe_Object.SelectList)
        xFind.New_List("Moadel", "معدل", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Matn_Tahsili", "توضیحات", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()

        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim Selects As String

        Selects = "SELECT  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  FROM M_Tahsili Where Code_Tahsili > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        cmdPrint.Visible = True

        MainName = MdiMainForm.Mt_M_Tahsili_Edit.Name
        Me.Text() = MdiMainForm.Mt_M_Tahsili_Edit.Text

        Me.Width = 1000
        MSH.Initialize(Selects, False, "6")
    End Sub

    ''' <summary>
    ''' School list. MainName and the title are literal strings rather than values read from a menu
    ''' item on MdiMainForm, unlike the other routines.
    ''' </summary>
    Public Sub SMA_M_Amozeshgah()

        MainTableName = "M_Amozeshgah"
        MainCodeName = "Code_Amozeshgah"
        xFind.New_List("Code_Amozeshgah", "کد", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Name_Amozeshgah", "تاریخ", Find_Object.Noe_Object.Text)
        xFind.New_List("Nahie_Amozeshgah", "ناحیه", Find_Object.Noe_Object.Numeric)
        xFind.New_List("Tel_Amozeshgah", "تلفن", Find_Object.Noe_Object.Text)
        xFind.New_List("ADD_Amozeshgah", "آدرس", Find_Object.Noe_Object.Text)
        List_Shobe_ADD()


        xFind.New_List_Custome(Custome_SMA(MainTableName))


        Dim Selects As String
        Selects = "SELECT  " & Count_STR() & xFind.Select_SQL
        Selects = Selects & "  FROM M_Amozeshgah Where Code_Amozeshgah > 0 " & Filter_SQL(Nothing)
        Order_SQL(Nothing)
        cmdPrint.Visible = True
        MainName = "M_Amozeshgah"
        Me.Text() = "لیست آموزشگاهها"
        Me.Width = 800
        MSH.Initialize(Selects)
        MSH.Format_Auto()
    End Sub
End Class
