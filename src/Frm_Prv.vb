' Shows one of many report grids over a table or view whose name the caller passes in; the
' Enum_Noe_Prv value given to the constructor picks which one. On Load, SMA routes to one SMA_
' method. That method builds a SELECT against the report source, either as a literal string or
' through xFind column lists plus Filter_SQL, and hands it to MSH.Initialize with lists of column
' indexes. Selecting a row, by button, double-click or Enter, opens a detail form or a nested
' Frm_Prv for that row's code, and a Yes result reruns SMA to refresh the grid. Printing either
' calls a report-module helper or fills FildeName and sub-report filters for Mdl_Reprot_Load. Some
' report kinds create temporary views or tables, keep their names in fields, and drop them again
' in the Closing handler.
Partial Public Class Frm_Prv

    Inherits ESH.Tools.Form


    ''' <summary>
    ''' Report kinds this form can show. The value passed to the constructor is kept in Noe_Report
    ''' and drives SMA, cmdSelect_Click and cmdPrint_Click. Values fall in three numeric bands with
    ''' gaps: 1–28, 51–89 and 150–183. In this class they are only compared, never computed on.
    ''' </summary>
    Public Enum Enum_Noe_Prv
        K_Users = 1
        K_Khayerin = 2
        K_KomakKol = 10
        K_Naghd = 11
        K_Havale = 12
        K_Havale_Kala = 13
        K_Sandogh = 15
        K_Takhlie = 16
        K_Aytam = 17
        K_Tahod = 18
        K_Ghabz = 19
        K_Khadamat = 20
        K_Khadamat_DTL = 21
        K_Tahod_M = 22
        K_Tahod_H = 23
        K_Taj = 24
        K_Zebh = 25
        K_Maly = 26
        K_Bedehi = 27
        K_Takhlie_Not = 28

        M_Madad = 51
        M_Afrad = 52
        M_KomakKol = 60
        M_HG = 70
        M_Naghd = 71
        M_Havale = 72
        M_Havale_Kala = 73
        M_Tahghigh = 76
        M_Darkhast = 77
        M_Darman = 78
        M_Tahsili = 79
        M_Mosavabe = 80
        M_HG_Kasr = 81
        M_Madarek = 82
        M_Vam = 83
        M_Vam_Kasr = 84
        M_Other = 85
        M_Paziresh = 86
        M_Class = 87
        M_Class_Items = 88
        M_Class_Attend = 89
        S_SMS = 150
        S_Tamas = 160
        S_Erja = 161
        S_Pardakht = 170
        S_Pardakht_D = 171
        S_Pardakht_Bed = 172
        S_Maly_Faktor = 173
        S_Report_Anbar_Kala = 174
        S_Report_Anbar_Mojodi = 175
        S_Report_Anbar_Kartex = 176
        S_Maly_All = 177
        S_Maly_Taraz = 178
        S_Maly_Mande = 179
        S_Maly_Naghd = 180
        S_Khazane_ERROR = 181
        S_Sarfasl_ERROR = 182
        S_Eftetahie = 183
    End Enum


    ''' <summary>
    ''' Column list for the search-driven reports. Each such SMA_ method appends column expressions,
    ''' captions and value types through New_List and then reads Select_SQL for the SELECT list.
    ''' Filter_SQL asks the same object to turn the grid's find text into a SQL condition.
    ''' </summary>
    Private xFind As New ESH.Tools.Find_Object

    ''' <summary>
    ''' Key of the report now shown. Several methods pass it to Custome_SMA to fetch extra columns
    ''' instead of passing the table alias.
    ''' </summary>
    Private MainName As String
    ''' <summary>
    ''' Alias given to the report source in the FROM clause. Filter_SQL and List_Shobe_ADD qualify
    ''' columns with it, so each method sets it before calling either of them.
    ''' </summary>
    Private MainTableName As String

    ''' <summary>
    ''' Name of the report table or view supplied by the caller. Most queries read from it, and the
    ''' nested forms opened from cmdSelect_Click receive the same name.
    ''' </summary>
    Private Name_tmp_G_Report As String
    ''' <summary>
    ''' Optional second source given by the caller: member rows for the household reports, and
    ''' carried-balance rows for the stock-balance report. SMA_S_Anbar_Kartex overwrites it with the
    ''' name of a view it creates itself, and Closing then drops that view.
    ''' </summary>
    Private Name_tmp_G_Report_afrad As String
    ''' <summary>
    ''' Report kind chosen in the constructor; every dispatch, print and select reads it.
    ''' </summary>
    Private Noe_Report As Enum_Noe_Prv
    ''' <summary>
    ''' Extra SQL condition from the caller. The S_ reports append it after the standard filters.
    ''' When it is Nothing it adds no text, because VB string concatenation treats Nothing as empty.
    ''' </summary>
    Private SQL_Strig_Optional As String
    ''' <summary>
    ''' Name of a view or table this form creates: the combined Kartex view or the account-ledger
    ''' temp table. Closing drops it when set, and SMA_S_Maly_Mande drops the previous one before
    ''' making another.
    ''' </summary>
    Private Tmp_K_G_Report As String

#Region " ADD List "

    ''' <summary>
    ''' Adds a branch code column and a branch name column to xFind. Both are qualified with
    ''' MainTableName, so this must run after MainTableName is set and only where FROM aliases the
    ''' source with that name. The name comes from a correlated lookup in S_Shobe, so a code with no
    ''' match there shows Null.
    ''' </summary>
    Private Sub List_Shobe_ADD(Optional ByVal dbName As String = "")
        xFind.New_List(MainTableName & ".Code_Shobe", "کد شعبه", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("(Select Name_Shobe From S_Shobe Where S_Shobe.Code_Shobe = " & MainTableName & ".Code_Shobe)", "شعبه", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
    End Sub

    ''' <summary>
    ''' Builds the tail of the WHERE clause in a fixed order: the given base condition, the grid's
    ''' search text as SQL, then the branch filter and the user-unit filter for MainTableName when
    ''' their flags are set. Parts not produced stay Nothing and add no text, so with both flags
    ''' False and no search text the result is just SQL_Filter. The parts are joined with no
    ''' separator, so each must carry its own leading AND, since callers place the result right
    ''' after a "Where X &gt; 0" condition.
    ''' </summary>
    Private Function Filter_SQL(ByVal SQL_Filter As String, ByVal IS_Sub_Data As Boolean, ByVal IS_Shobe_Filter As Boolean) As String
        Dim SQL_Filter_Shobe As String = Nothing
        Dim SQL_Filter_Vahed As String = Nothing
        Dim SQL_Find As String = xFind.Find_SQL(MSH.Find_text)
        If IS_Shobe_Filter Then SQL_Filter_Shobe = Filter_Shobe(MainTableName)
        If IS_Sub_Data Then SQL_Filter_Vahed = Filter_User_Vahed(MainTableName)
        Return SQL_Filter & SQL_Find & SQL_Filter_Shobe & SQL_Filter_Vahed
    End Function

#End Region

#Region " GP "

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drops objects this form created, by running Del_Filde on their names. Tmp_K_G_Report is
    ''' dropped whenever it is set. The second source is dropped only for the Kartex kind, because
    ''' in every other kind that name belongs to a table the caller handed in.
    ''' </summary>
    Private Sub Frm_Prv_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Tmp_K_G_Report <> Nothing Then E_Data.ExecuteNonquery(Me, " Del_Filde " & Tmp_K_G_Report)
        If Noe_Report = Enum_Noe_Prv.S_Report_Anbar_Kartex AndAlso Name_tmp_G_Report_afrad <> Nothing Then E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_tmp_G_Report_afrad)
    End Sub

    ''' <summary>
    ''' Stores the report settings and caption; no query runs here. The grid gets the shared
    ''' connection now, so that SMA can run as soon as Load fires.
    ''' </summary>
    Public Sub New(ByVal Name_tmp_G_Report As String, ByVal Noe_Report As Enum_Noe_Prv, ByVal zCaption As String, Optional ByVal Name_tmp_G_Report_Afrad As String = Nothing, Optional ByVal SQL_Strig_Optional As String = Nothing)
        Me.InitializeComponent()

        Me.Noe_Report = Noe_Report
        Me.Name_tmp_G_Report = Name_tmp_G_Report
        Me.Text = zCaption
        Me.Name_tmp_G_Report_afrad = Name_tmp_G_Report_Afrad
        Me.SQL_Strig_Optional = SQL_Strig_Optional

        MSH.xCon = E_Data.Con
    End Sub

    ''' <summary>
    ''' First build of the grid. It clears the error label and runs the dispatcher with no extra
    ''' condition.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_Error.Text = ""
        SMA("")
    End Sub

    ''' <summary>
    ''' Double-clicking a row does the same as the select button.
    ''' </summary>
    Private Sub MSH_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSH.DoubleClick
        cmdSelect_Click(cmdSelect, Nothing)
    End Sub

    ''' <summary>
    ''' Enter selects the current row. Ctrl+Enter calls the handler even when the button is hidden,
    ''' but cmdSelect_Click exits on its own in that case. So for report kinds that hide the button,
    ''' both paths do nothing.
    ''' </summary>
    Private Sub DGW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MSH.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If e.Control Then
                cmdSelect_Click(cmdSelect, Nothing)
            Else
                If cmdSelect.Visible Then
                    cmdSelect_Click(cmdSelect, Nothing)
                Else
                End If
            End If
        End If
    End Sub

#End Region

#Region " Shakhes Mored Allake "

#Region " MAIN "

    ''' <summary>
    ''' Routes to the SMA_ method for Noe_Report and passes Sql_str through. The string-built
    ''' methods put it right after a "Where X &gt; 0" condition, so it must be empty or begin with
    ''' AND. The select button is made visible first and each method may hide it again, so its state
    ''' follows the last report built. A report kind with no case leaves the grid as it was.
    ''' </summary>
    Public Sub SMA(ByVal Sql_str As String)
        cmdSelect.Visible = True
        ' Any runtime error inside the called method jumps to ErroeHandle instead of reaching Load
        ' or the select handler. The handler reports the error under the form caption.
        On Error GoTo ErroeHandle
        Select Case Noe_Report
            Case Enum_Noe_Prv.K_Users
                SMA_Users(Sql_str)
            Case Enum_Noe_Prv.K_Khayerin
                SMA_Khayerin(Sql_str)
            Case Enum_Noe_Prv.K_Sandogh
                SMA_Sandogh(Sql_str)
            Case Enum_Noe_Prv.K_Takhlie
                SMA_K_Takhlie(Sql_str)
            Case Enum_Noe_Prv.K_Takhlie_Not
                SMA_K_Takhlie_Not(Sql_str)
            Case Enum_Noe_Prv.K_KomakKol
                SMA_KomakKol(Sql_str)
            Case Enum_Noe_Prv.K_Bedehi
                SMA_Bedehi(Sql_str)
            Case Enum_Noe_Prv.K_Naghd
                SMA_K_Naghd(Sql_str)
            Case Enum_Noe_Prv.K_Havale
                SMA_K_Havale(Sql_str)
            Case Enum_Noe_Prv.K_Havale_Kala
                SMA_K_Havale_Kala(Sql_str)
            Case Enum_Noe_Prv.K_Aytam
                SMA_K_Aytam(Sql_str)
            Case Enum_Noe_Prv.K_Tahod
                SMA_K_Tahod(Sql_str)
            Case Enum_Noe_Prv.K_Tahod_M
                SMA_K_Tahod_M(Sql_str)
            Case Enum_Noe_Prv.K_Ghabz
                SMA_K_Ghabz(Sql_str)
            Case Enum_Noe_Prv.K_Khadamat
                SMA_K_Khadamat(Sql_str)
            Case Enum_Noe_Prv.K_Khadamat_DTL
                SMA_K_Khadamat_DTL(Sql_str)
            Case Enum_Noe_Prv.K_Taj
                SMA_K_Taj(Sql_str)
            Case Enum_Noe_Prv.K_Zebh
                SMA_K_Zebh(Sql_str)
            Case Enum_Noe_Prv.K_Maly
                SMA_K_Maly(Sql_str)
                'Madad
            Case Enum_Noe_Prv.M_Madad
                SMA_Madad(Sql_str)
            Case Enum_Noe_Prv.M_Afrad
                SMA_Afrad(Sql_str)
            Case Enum_Noe_Prv.M_KomakKol
                SMA_M_KomakKol(Sql_str)
            Case Enum_Noe_Prv.M_HG
                SMA_M_HG(Sql_str)
            Case Enum_Noe_Prv.M_Naghd
                SMA_M_Naghd(Sql_str)
            Case Enum_Noe_Prv.M_Havale
                SMA_M_Havale(Sql_str)
            Case Enum_Noe_Prv.M_Havale_Kala
                SMA_M_Havale_Kala(Sql_str)
            Case Enum_Noe_Prv.M_Tahghigh
                SMA_M_Tahghigh(Sql_str)
            Case Enum_Noe_Prv.M_Darkhast
                SMA_M_Darkhast(Sql_str)
            Case Enum_Noe_Prv.M_Mosavabe
                SMA_M_Mosavabe(Sql_str)
            Case Enum_Noe_Prv.M_Darman
                SMA_M_Darman(Sql_str)
            Case Enum_Noe_Prv.M_Tahsili
                SMA_M_Tahsili(Sql_str)
            Case Enum_Noe_Prv.M_Other
                SMA_M_Other(Sql_str)
            Case Enum_Noe_Prv.M_HG_Kasr
                SMA_M_HG_Kasr(Sql_str)
            Case Enum_Noe_Prv.M_Madarek
                SMA_M_Madarek(Sql_str)
            Case Enum_Noe_Prv.M_Vam
                SMA_M_Vam(Sql_str)
            Case Enum_Noe_Prv.M_Vam_Kasr
                SMA_M_Vam_Kasr(Sql_str)
            Case Enum_Noe_Prv.M_Paziresh
                SMA_M_Paziresh(Sql_str)
            Case Enum_Noe_Prv.M_Class
                SMA_M_Class(Sql_str)
            Case Enum_Noe_Prv.M_Class_Items
                SMA_M_Class_Items(Sql_str)
            Case Enum_Noe_Prv.M_Class_Attend
                SMA_M_Class_Attend(Sql_str)
            Case Enum_Noe_Prv.S_SMS
                SMA_SMS_Send(Sql_str)
            Case Enum_Noe_Prv.S_Tamas
                SMA_S_Tamas(Sql_str)
            Case Enum_Noe_Prv.S_Erja
                SMA_S_Erja(Sql_str)
            Case Enum_Noe_Prv.S_Pardakht
                SMA_S_Pardakht(Sql_str)
            Case Enum_Noe_Prv.S_Pardakht_Bed
                SMA_S_Pardakht_Bed(Sql_str)
            Case Enum_Noe_Prv.S_Pardakht_D
                SMA_S_Pardakht_Sanad(Sql_str)
            Case Enum_Noe_Prv.S_Maly_Naghd
                SMA_S_Maly_Naghd(Sql_str)
            Case Enum_Noe_Prv.S_Maly_Faktor
                SMA_S_Maly_Faktor(Sql_str)
            Case Enum_Noe_Prv.S_Report_Anbar_Kala
                SMA_S_Anbar_Kala(Sql_str)
            Case Enum_Noe_Prv.S_Report_Anbar_Kartex
                SMA_S_Anbar_Kartex(Sql_str)
            Case Enum_Noe_Prv.S_Report_Anbar_Mojodi
                SMA_S_Anbar_Mojodi(Sql_str)
            Case Enum_Noe_Prv.S_Maly_All
                SMA_S_Maly_All(Sql_str)
            Case Enum_Noe_Prv.S_Maly_Taraz
                SMA_S_Maly_Taraz(Sql_str)
            Case Enum_Noe_Prv.S_Maly_Mande
                SMA_S_Maly_Mande(Sql_str)
            Case Enum_Noe_Prv.S_Khazane_ERROR
                SMA_S_Khazane_ERROR(Sql_str)
            Case Enum_Noe_Prv.S_Sarfasl_ERROR
                SMA_S_Sarfasl_ERROR(Sql_str)
            Case Enum_Noe_Prv.S_Eftetahie
                SMA_S_Eftetahie(Sql_str)
        End Select
        ' Reached only when the chosen method returned without error; the search box is hidden
        ' only then.
        MSH.Find_Visible = False
        Exit Sub
ErroeHandle:
        E_Error.Error_Box(Err, Me, "SMA_" & Me.Text, True, "")
    End Sub

    ''' <summary>
    ''' Opens the item behind the current row. It exits when the button is hidden, the grid is
    ''' empty, or no row is current. Most cases read the record code from the first column. Edit
    ''' forms are shown modally, and when they return Yes, SMA reruns with no extra condition so the
    ''' grid reflects the change. Report kinds without a case do nothing.
    ''' </summary>
    Public Sub cmdSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim Code As Double

        Dim SQL_Str As String = ""
        If cmdSelect.Visible = False Then Exit Sub
        If MSH.RowCount = 0 Then Exit Sub
        If MSH.CurrentDataRow Is Nothing Then Exit Sub
        ' First cell converted through Null_Load. Only the M_Madad case uses this value; the other
        ' cases read the cell again with Val.
        Code = E_Public.Null_Load(MSH.CurrentDataRow(0))
        Select Case Noe_Report
            Case Enum_Noe_Prv.M_Madad
                Show_Karteks_M(Me, Code)
            Case Enum_Noe_Prv.M_Afrad
                ' In the member grid the household code is the second column (index 1), so the
                ' kartex opens for the household, not the member.
                Show_Karteks_M(Me, Val(MSH.CurrentDataRow(1)))
            Case Enum_Noe_Prv.K_Khayerin
                Show_Kartex_K(Val(MSH.CurrentDataRow(0)))
            Case Enum_Noe_Prv.K_Naghd
                If MDL_Form_Load(Me, New Frm_K_Naghd(CLng(Val(MSH.CurrentDataRow(0))), False), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
            Case Enum_Noe_Prv.K_Havale
                If MDL_Form_Load(Me, New Frm_K_Havale(Val(MSH.CurrentDataRow(0))), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
            Case Enum_Noe_Prv.K_Takhlie
                If MDL_Form_Load(Me, New Frm_K_Takhlie(Val(MSH.CurrentDataRow(0)), Frm_K_Takhlie.Enum_Noe_Takhlie.Takhlie), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
            Case Enum_Noe_Prv.K_Takhlie_Not
                Show_Kartex_S(Val(MSH.CurrentDataRow(0)))
            Case Enum_Noe_Prv.S_Report_Anbar_Mojodi
                ' Sets the shared item and warehouse codes before the nested form is built.
                ' SMA_S_Anbar_Kartex in that form reads them to build its opening-balance view and
                ' running sums. Column 2 is the warehouse column of the stock-balance grid.
                Anbar_Code_K = Val(MSH.CurrentDataRow(0))
                Anbar_Code_AN = Val(MSH.CurrentDataRow(2))
                ' Opens a nested Frm_Prv of the Kartex kind on the same source, passing a
                ' condition that limits it to this item and warehouse. The dialog result is not
                ' checked, so this grid is not rebuilt afterward.
                MDL_Form_Load(Me, New Frm_Prv(Name_tmp_G_Report, Enum_Noe_Prv.S_Report_Anbar_Kartex, "گزارش کارتکس " & MSH.CurrentDataRow(1), Nothing, String.Format(" AND V_S_Faktor.Code_K = {0} AND  V_S_Faktor.Code_AN = {1} ", Anbar_Code_K, Anbar_Code_AN)), False, True)
            Case Enum_Noe_Prv.S_Maly_Taraz
                ' Account code read by column name from the hidden Code_H column. A row without a
                ' positive code opens nothing. The nested ledger form filters by this shared value
                ' and receives the same extra condition this form got.
                Maly_Code_H = Val(MSH.CurrentDataRow("Code_H"))
                If Maly_Code_H > 0 Then MDL_Form_Load(Me, New Frm_Prv(Name_tmp_G_Report, Enum_Noe_Prv.S_Maly_Mande, "گزارش گردش حساب" & MSH.CurrentDataRow(1), Nothing, SQL_Strig_Optional), False, True)
            Case Enum_Noe_Prv.S_Maly_Mande, Enum_Noe_Prv.S_Maly_All
                Dim Code_S_Pardakht As Double
                Dim Noe_S_Pardakht As Long
                ' Looks up the payment type and document code for the clicked row by its Radif in
                ' the report source. The type picks the editor: 0–3 and 10–13 open the payment
                ' form, 20 and 21 the two transfer forms, and 4–9 the check form. Any other type,
                ' or a row with no positive document code, opens nothing.
                Noe_S_Pardakht = E_Data.Find_Dual_Data(Me, String.Format("Select Noe_S_Pardakht,Code_S From {0} Where Radif ={1} ", Name_tmp_G_Report, Val(MSH.CurrentDataRow("Radif"))), Code_S_Pardakht, Nothing, Nothing, Nothing, Nothing, Nothing)
                If Code_S_Pardakht > 0 Then
                    Select Case Noe_S_Pardakht
                        Case 0, 1, 2, 3, 10, 11, 12, 13
                            If MDL_Form_Load(Me, New Frm_S_Pardakht(Code_S_Pardakht, False), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
                        Case 20
                            If MDL_Form_Load(Me, New Frm_K_Havale(Code_S_Pardakht), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
                        Case 21
                            If MDL_Form_Load(Me, New Frm_M_Havale(Code_S_Pardakht, False), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
                        Case 4, 5, 6, 7, 8, 9
                            If MDL_Form_Load(Me, New Frm_S_Check(Code_S_Pardakht, 0), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
                    End Select
                End If
            Case Enum_Noe_Prv.S_Report_Anbar_Kartex
                ' Column 4 is the incoming-quantity column of the Kartex grid. A zero there,
                ' meaning an outgoing row, opens Frm_M_Havale; any other value opens Frm_K_Havale.
                ' Both receive the document code from column 0.
                If Val(MSH.CurrentDataRow(4)) = 0 Then
                    If MDL_Form_Load(Me, New Frm_M_Havale(Val(MSH.CurrentDataRow(0)), False), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
                Else
                    If MDL_Form_Load(Me, New Frm_K_Havale(Val(MSH.CurrentDataRow(0))), True, True) = Windows.Forms.DialogResult.Yes Then SMA("")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Prints the current report. Kinds with a dedicated report helper call it here and leave
    ''' FildeName as Nothing, so the final Mdl_Reprot_Load call is skipped. The other kinds fill ds
    ''' when they need their own data, set FildeName, and adjust the sub-report filters and source
    ''' names passed at the end.
    ''' </summary>
    Public Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim da As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim FildeName As String = Nothing
        ' Default filter values passed to Mdl_Reprot_Load, one per sub-report. Each case overrides
        ' only those its layout uses, either with "0" or with a WHERE clause built on the report
        ' source.
        Dim FildeSub As String = "-1"
        Dim FildeSubM1 As String = "-1"
        Dim FildeSubM As String = "-1"
        Dim FildeSubS As String = "-1"
        Dim FildeSubS1 As String = "-1"
        ' Default source names for the donor, household, member and box sub-reports. A case
        ' replaces one with Name_tmp_G_Report when the printed rows should come from the report
        ' source.
        Dim Name_tmp_G_Report_kh As String = "K_Khayer"
        Dim Name_tmp_G_Report_m As String = "M_Madad"
        Dim Name_tmp_G_Report_ma As String = "M_Afrad"
        Dim Name_tmp_G_Report_s As String = "K_Sandogh"

        Select Case Noe_Report
            Case Enum_Noe_Prv.K_Users
                ' Fills ds directly with captioned columns. If Open_Data fails, the handler exits
                ' before anything is printed.
                If E_Data.Open_Data(Me, ds, "SELECT ID_SU AS [كد عمليات], Code_User AS [كد كاربر], DTF AS تاريخ, Name_Com AS [نام كامپيوتر], Noe_SU AS نوع,dbo.Get_User_OP(Noe_SU) as [نوع عمليات], Time_SU AS [تاريخ و ساعت], Code_SU AS [كد حذفي], Matn_SU AS توضيحات FROM " & Name_tmp_G_Report, Nothing, "عمليات كاربران") = False Then Exit Sub
                FildeName = "C_User_OP"
            Case Enum_Noe_Prv.S_SMS
                If E_Data.Open_Data(Me, ds, "SELECT ID_Send as [كد],Code_SMS as [كد مخاطب],Mobile as [همراه],Onvan as [عنوان],(Select NameSms From dbo.FindSmsNumber(S.Code_SMS,S.Mobile,S.Noe_CRM)) as [نام گیرنده],Date_Send as [تاريخ],Matn_Send as [متن],Code_User as [كاربر],BGN as [وضعيت],Refrence as [رفرنس] FROM " & Name_tmp_G_Report & " as S ", Nothing, "پیامکهای ارسالی") = False Then Exit Sub
                FildeName = "CRM_SMS_Send"
                'Khayerin
            Case Enum_Noe_Prv.K_Khayerin
                ' No query here. The donor layout reads the report source through the replaced
                ' donor table name, with its sub-report filter set to "0".
                Name_tmp_G_Report_kh = Name_tmp_G_Report
                FildeSub = "0"
                FildeName = "K_Khayer"
            Case Enum_Noe_Prv.K_KomakKol
                If E_Data.Open_Data(Me, ds, "Select Code_Komak as [رسید],Date_Komak as [تاریخ],Code_KH as [کد خیر],Komak as [نوع],Noe_Komak as [نوع کمک],Price as [مبلغ],Price_Bedehi as [تعهدات],Code_HS as [کد سرفصل],dbo.Get_Name_HS(Code_HS) as [سرفصل کمک],Matn as [شرح],Left(Date_Komak,7) as [ماه] from " & Name_tmp_G_Report & " Where Code_Komak > 0 ", Nothing, "کل کمکها") = False Then Exit Sub
                FildeName = "KomakKol"
                ' Limits the donor sub-report to donors that appear in the report source.
                FildeSub = " Where Code_KH in (Select Code_KH From " & Name_tmp_G_Report & ")"

            Case Enum_Noe_Prv.K_Naghd
                Mdls_Report_Khayer.MDL_Report_K_Naghd(Me, True, "", Name_tmp_G_Report, "", Nothing, "K_Naghd_R")
            Case Enum_Noe_Prv.K_Havale, Enum_Noe_Prv.K_Havale_Kala
                Mdls_Report_Khayer.MDL_Report_K_Havale(Me, "", Name_tmp_G_Report, Name_tmp_G_Report)
            ' Box and not-emptied reports share one layout. It reads the box source through the
            ' replaced name, and its donor sub-report is limited to donors present in that source.
            Case Enum_Noe_Prv.K_Sandogh, Enum_Noe_Prv.K_Takhlie_Not
                Name_tmp_G_Report_s = Name_tmp_G_Report
                FildeSub = " Where Code_KH in (Select Code_KH From " & Name_tmp_G_Report & ")"
                FildeSubM1 = "0"
                FildeSubM = "0"
                FildeName = "K_Sandogh"
            Case Enum_Noe_Prv.K_Takhlie
                Mdls_Report_Khayer.MDL_Report_Takhlie(Me, "", "", "", "", Name_tmp_G_Report, False)
            Case Enum_Noe_Prv.K_Aytam
                Mdls_Report_Khayer.MDL_Report_K_Aytam(Me, True, "", Nothing, Name_tmp_G_Report)
            Case Enum_Noe_Prv.K_Tahod
                Mdls_Report_Khayer.MDL_Report_K_Tahod(Me, True, " AND Code_K_Tahod > 0 ", "", Nothing, Name_tmp_G_Report)
            Case Enum_Noe_Prv.K_Tahod_M
                Mdls_Report_Khayer.MDL_Report_K_Tahod_M(Me, " AND Code_K_Tahod_M > 0 ", Nothing, Name_tmp_G_Report, True)
            Case Enum_Noe_Prv.K_Ghabz
                Mdls_Report_Khayer.MDL_Report_K_Ghabz(Me, "", True, Name_tmp_G_Report)
            Case Enum_Noe_Prv.K_Khadamat, Enum_Noe_Prv.K_Khadamat_DTL
                Mdls_Report_Khayer.MDL_Report_K_Khadamat(Me, True, "", Name_tmp_G_Report, "S_Khadamat_DTL")
            Case Enum_Noe_Prv.K_Taj
                Mdls_Report_Khayer.MDL_Report_K_Taj(Me, True, " AND Code_K_Taj > 0 ", Nothing, Name_tmp_G_Report)
            Case Enum_Noe_Prv.K_Zebh
                Mdls_Report_Khayer.MDL_Report_K_Zebh(Me, True, " AND Code_K_Zebh > 0 ", Nothing, Name_tmp_G_Report)
            Case Enum_Noe_Prv.K_Maly
                Mdls_Report_Khayer.MDL_Report_K_Maly(Me, Name_tmp_G_Report)
                '-----------------MADAD
            Case Enum_Noe_Prv.M_Madad
                Name_tmp_G_Report_m = Name_tmp_G_Report
                FildeSubS1 = "0"
                ' Single-line If: everything after the colon belongs to the Else branch.
                ' FildeSubS1 gets its member filter only when a member table was passed; otherwise
                ' it stays "0". With a member table, FildeSubS keeps rows whose member and
                ' household both appear in the two sources.
                If Name_tmp_G_Report_afrad = Nothing Then FildeSubS = " Where Code_M in( Select Code_M From " & Name_tmp_G_Report & ")" Else FildeSubS = " Where Code_MA in( Select Code_MA From " & Name_tmp_G_Report_afrad & ") AND Code_M in( Select Code_M From " & Name_tmp_G_Report & ")" : FildeSubS1 = " Where Code_M in( Select Code_M From " & Name_tmp_G_Report_afrad & ")"
                FildeName = "M_Madad"
            Case Enum_Noe_Prv.M_Afrad
                ' Both sources are replaced, and each household sub-report is limited to
                ' households present in its source.
                Name_tmp_G_Report_m = Name_tmp_G_Report
                Name_tmp_G_Report_ma = Name_tmp_G_Report_afrad
                FildeSubS = " Where Code_M in( Select Code_M From " & Name_tmp_G_Report & ") "
                FildeSubS1 = " Where Code_M in( Select Code_M From " & Name_tmp_G_Report_afrad & ")"
                FildeName = "M_Afrad"
            Case Enum_Noe_Prv.M_KomakKol
                If E_Data.Open_Data(Me, ds, "Select Code_Komak as [رسید],Date_Komak as [تاریخ],Code_MA as [کد مددجو],Komak as [نوع],Noe_Komak as [نوع کمک],Price as [مبلغ],Code_HS as [کد سرفصل],dbo.Get_Name_HS(Code_HS) as [سرفصل کمک],Matn as [شرح],Left(Date_Komak,7) as [ماه] from " & Name_tmp_G_Report & " Where Code_Komak > 0 ", Nothing, "کل کمکها") = False Then Exit Sub

                ' The household sub-report is reached through M_Afrad from the members who
                ' received help in the source, and the member sub-report is limited to those
                ' members.
                FildeSubS1 = " Where Code_M in(Select Code_M From M_Afrad Where Code_MA in (Select Code_MA From " & Name_tmp_G_Report & " ))"
                FildeSubS = " Where Code_MA in( Select Code_MA From " & Name_tmp_G_Report & ")"
                FildeName = "M_KomakKol"
            Case Enum_Noe_Prv.M_HG
                Mdls_Report_Madad.MDL_Report_M_HG(Me, True, Name_tmp_G_Report, Name_tmp_G_Report, "")
            Case Enum_Noe_Prv.M_Naghd
                Mdls_Report_Madad.MDL_Report_M_Naghd(Me, True, "", Name_tmp_G_Report, "", " >0 ", "M_Naghd_R")
            Case Enum_Noe_Prv.M_Havale, Enum_Noe_Prv.M_Havale_Kala
                Mdls_Report_Madad.MDL_Report_M_Havale(Me, "", Name_tmp_G_Report, Name_tmp_G_Report)
            Case Enum_Noe_Prv.M_Tahghigh
                Mdls_Report_Madad.MDL_Report_M_Tahghigh(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Tahghigh")
            Case Enum_Noe_Prv.M_Madarek
                Mdls_Report_Madad.MDL_Report_M_Madarek(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Madarek")
            Case Enum_Noe_Prv.M_Darkhast
                Mdls_Report_Madad.MDL_Report_M_Darkhast(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Darkhast")
            Case Enum_Noe_Prv.M_Mosavabe
                Mdls_Report_Madad.MDL_Report_M_Mosavabe(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Mosavabe")
            Case Enum_Noe_Prv.M_Darman
                Mdls_Report_Madad.MDL_Report_M_Darman(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Darman")
            Case Enum_Noe_Prv.M_Tahsili
                Mdls_Report_Madad.MDL_Report_M_Tahsili(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Tahsili")
            Case Enum_Noe_Prv.M_HG_Kasr
                Mdls_Report_Madad.MDL_Report_M_HG_Kasr(Me, True, "", Name_tmp_G_Report, " >0 ", "M_HG_Kasr")
            Case Enum_Noe_Prv.M_Other
                Mdls_Report_Madad.MDL_Report_M_Other(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Other")
            Case Enum_Noe_Prv.M_Vam
                Mdls_Report_Madad.MDL_Report_M_Vam(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Vam")
            Case Enum_Noe_Prv.M_Vam_Kasr
                Mdls_Report_Madad.MDL_Report_M_Vam_Kasr(Me, True, "", Name_tmp_G_Report, " >0 ", "M_Vam_Kasr")
            Case Enum_Noe_Prv.S_Tamas
                Mdls_Report.MDL_Report_S_Tamas(Me, True, "", Name_tmp_G_Report, " >0 ", "R_Tamas")
            Case Enum_Noe_Prv.M_Paziresh
                Mdls_Report_Madad.MDL_Report_M_Paziresh(Me, "", Name_tmp_G_Report)
            Case Enum_Noe_Prv.M_Class
                Mdls_Report_Madad.MDL_Report_M_Class(Me, "", Name_tmp_G_Report)
            Case Enum_Noe_Prv.M_Class_Items
                Mdls_Report_Madad.MDL_Report_M_ClassItems(Me, "", Name_tmp_G_Report)
            ' Report kinds with no print layout end here without printing.
            Case Else
                Exit Sub
        End Select

        ' Runs only for kinds that set FildeName; the helper-based kinds have already printed
        ' inside their case.
        If FildeName <> Nothing Then Mdl_Reprot_Load(Me, ds, FildeName, Me.Text, "", True, FildeSub, FildeSubM1, FildeSubM, FildeSubS, FildeSubS1, Name_tmp_G_Report_kh, Name_tmp_G_Report_m, Name_tmp_G_Report_ma, Name_tmp_G_Report_s)
    End Sub

#End Region

#Region " Khayerin "
    ''' <summary>
    ''' Donor list with each donor's donation total, a correlated sum over V_K_Komak that is Null
    ''' when a donor has none. The select button is hidden while the grid is built and shown again
    ''' at the end with the kartex caption. This is the only method that makes the call and contact
    ''' buttons visible.
    ''' </summary>
    Public Sub SMA_Khayerin(ByVal Sql_str As String)
        MainName = "SMA_Khayerin"
        cmdSelect.Visible = False
        cmdVOIP.Visible = True
        cmdTamas.Visible = True
        Me.Width = 1000
        Dim scmd As String

        scmd = "Select Code_KH as [کد خیر] ,Name_KH + ' ' + Fame_KH as [نام خیر],dbo.Get_K_Groh(Code_K_Groh) as [گروه],dbo.Get_Child(Code_SL_Masir) as [مسیر],tel1 as [تلفن]  ,mobile as [همراه] ,dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as [آدرس]"
        scmd += " ,(Select Sum(Price) From V_K_Komak Where V_K_Komak.Code_KH =K_Khayer.Code_KH ) as [جمع کمکها]"
        ' Custom columns are spliced between the fixed columns and FROM. For the SELECT to stay
        ' valid, the returned text must be empty or start with a comma.
        scmd += Custome_SMA(MainName)
        ' The source is aliased K_Khayer so that the correlated sum above can refer to
        ' K_Khayer.Code_KH whatever the source is called.
        scmd += " from " & Name_tmp_G_Report & " K_Khayer "
        scmd += " Where Code_KH> 0 " & Sql_str
        ' The index list "7" points at the donation total, the eighth column counted from zero.
        MSH.Initialize(scmd, True, "7", "", "", -1, Nothing, "")
        cmdSelect.Visible = True
        cmdSelect.Text = "کارتکس"
    End Sub

    Public Sub SMA_Sandogh(ByVal Sql_str As String)
        MainName = "SMA_Sandogh"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        scmd = "Select Code_S as [کد صندوق] ,Code_KH as [کد خیر],Code_SS as [سریال] ,Name_S + ' ' + Fame_S as [نام خیر],dbo.Get_Child(Code_SL_Noe) as [نوع],dbo.Get_Child(Code_SL_Masir) as [مسیر],tel as [تلفن]  ,mobile as [همراه] ,dbo.Get_Modat(Modat) as [مدت],dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as [آدرس] from " & Name_tmp_G_Report & " "
        ' Sql_str follows the Code_S condition directly, so any text it carries must open with
        ' AND.
        scmd += " Where Code_S> 0 " & Sql_str
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
        cmdSelect.Visible = True
        cmdSelect.Text = "کارتکس"
    End Sub

    Public Sub SMA_K_Takhlie(ByVal Sql_str As String)
        MainName = "SMA_K_Takhlie"
        cmdSelect.Visible = True
        Me.Width = 1000
        Dim scmd As String

        ' Emptying records joined to K_Sandogh for the owner's name, duration and route. An
        ' emptying whose box is missing from K_Sandogh drops out of the inner join. Column 8 is
        ' the emptied amount named in the index list.
        scmd = "Select Code_Takhlie as [کد تخلیه],Date_Takhlie as [تاریخ],S.Code_KH as [کد خیر],N.Code_S as [کد صندوق],Name_S + ' ' + Fame_S as [نام خیر],dbo.Get_Modat(Modat) as [مدت],dbo.Get_Child(Code_SL_Masir) as [مسیر], dbo.Get_Name_KT(N.Code_KT) as  [تحصیلدار],Price_Takhlie as [مبلغ],SN_Ghabz as [قبض],dbo.Get_Child(Code_SL_Takhlie)  as [عملیات] from " & Name_tmp_G_Report & " N inner Join K_Sandogh S On N.Code_S = S.Code_S Where N.Code_Takhlie > 0  " & Sql_str
        MSH.Initialize(scmd, True, "8", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_K_Takhlie_Not(ByVal Sql_str As String)
        MainName = "SMA_K_Takhlie_Not"
        Me.Width = 1100
        Dim scmd As String

        ' Boxes with their last and next emptying dates. Custom columns for the K_Takhlie_Not key
        ' follow the nine fixed columns.
        scmd = "Select Code_S as [کد صندوق]"
        scmd += ",Name_S + ' ' + Fame_S as [نام خیر] "
        scmd += ",Date_Max as [آخرین تخلیه] "
        scmd += ",Date_Next as [موعد تخلیه] "
        scmd += ",Tel  as [تلفن]"
        scmd += ",Mobile  as [همراه]"
        scmd += ",dbo.Get_Child(Code_SL_Masir) as [مسیر] "
        scmd += ",dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as [آدرس] "
        scmd += ",dbo.Get_Modat(Modat) as [مدت] "
        scmd += Custome_SMA("K_Takhlie_Not")
        scmd += " from " & Name_tmp_G_Report
        scmd += " Where Code_S > 0 " & Sql_str

        MSH.Initialize(scmd, False, "", "", "", 1, Nothing, "")
        ' Nine widths for the nine fixed columns; any custom columns keep their default width.
        MSH.Resize_Grid("50,100,80,80,70,80,80,150,50", "")
        cmdSelect.Visible = True
        cmdSelect.Text = "کارتکس"
    End Sub

    Public Sub SMA_Madad(ByVal Sql_str As String)
        MainName = "SMA_Madad"
        Me.Width = 1000
        Dim scmd As String

        ' Household list with names, categories and family summary resolved through lookup
        ' functions.
        scmd = "Select Code_M as [کد پرونده],dbo.Get_Name_M(Code_M) as [نام سرپرست],dbo.Get_Child(Code_SL_Sahm) as [سهم],dbo.Get_Child(Code_SL_Elat) as [علت تحت پوشش],dbo.Get_Child(Code_SL_Vaziat) as [وضعیت],dbo.Get_List_Full(List_Khadamat) as [خدمات],dbo.Get_Child(Code_SL_Masir) as [مسیر],Date_Etebar as [تاریخ اعتبار],dbo.Get_Afrad(Code_M) as [خانوار] from " & Name_tmp_G_Report
        scmd += " Where Code_M> 0 " & Sql_str
        ' When a member table was passed, only households with at least one row in it are kept.
        If Name_tmp_G_Report_afrad <> Nothing Then scmd += " AND Code_M in(Select Code_M From " & Name_tmp_G_Report_afrad & ")"
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
        cmdSelect.Visible = True
        cmdSelect.Text = "کارتکس"
    End Sub

    Public Sub SMA_Afrad(ByVal Sql_str As String)
        MainName = "SMA_Afrad"
        Me.Width = 1000
        Dim scmd As String

        ' Member rows joined to their household in the report source, so members whose household
        ' is absent do not appear. Age counts years only: the first four characters of today's
        ' Shamsi date minus those of Date_T. A current year of 1403 and a Date_T of 1390/08/20
        ' give 13 whether or not the birthday has passed.
        scmd = "Select Code_MA as [کد]
            , A.Code_M as [کد پرونده]
            ,Name_M + ' ' + Fame_M as [نام و نام خانوادگی]
            ,Date_T as [تاریخ تولد]
            ,dbo.Get_Child(Code_SL_Nesbat) as [نسبت]
            ,dbo.Get_Child(A.Code_SL_Sahm) as [سهم]
            ,dbo.Get_Child(Code_SL_Salamati) as [سلامتی]
            ,dbo.Get_Child(Code_SL_Tahsilat) as [تحصیلات]
            ,dbo.Get_Child(Code_SL_Vaziat_MA) as [وضعیت]
            ,CAST(LEFT(dbo.MiladiTOShamsi(GETDATE()),4) AS INT) - CAST(LEFT(Date_T,4) AS INT) AS [سن] 
            ,Matn_MA as [توضیحات] 
        from " & Name_tmp_G_Report & " M Inner Join " & Name_tmp_G_Report_afrad & " A On M.Code_M = A.Code_M"
        scmd += " Where A.Code_M> 0 " & Sql_str
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
        cmdSelect.Visible = True
        cmdSelect.Text = "کارتکس"
    End Sub

    Public Sub SMA_KomakKol(ByVal Sql_str As String)
        MainName = "SMA_KomakKol"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        ' Donations joined to K_Khayer for the donor name. Columns 5 and 6, the amount and the
        ' pledges, are the ones listed for Initialize.
        scmd = "Select Code_Komak as [رسید],Date_Komak as [تاریخ],N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],Komak as [نوع کمک],Price as [مبلغ],Price_Bedehi as [تعهدات],dbo.Get_Name_HS(Code_HS) as [سرفصل کمک],Matn as [شرح] from " & Name_tmp_G_Report & " N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Where N.Code_Komak > 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "6", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_Bedehi(ByVal Sql_str As String)
        MainName = "SMA_Bedehi"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        ' Same join as SMA_KomakKol, but it shows only the pledge amount, which is column 5.
        scmd = "Select Code_Komak as [رسید],Date_Komak as [تاریخ],N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],Komak as [نوع تعهدات],Price_Bedehi as [تعهدات],dbo.Get_Name_HS(Code_HS) as [سرفصل کمک],Matn as [شرح] from " & Name_tmp_G_Report & " N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Where N.Code_Komak > 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_K_Maly(ByVal Sql_str As String)
        MainName = "SMA_Maly"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        ' The source already holds per-donor aggregates. The index list covers the sum, maximum,
        ' minimum and average columns (2 to 5).
        scmd = "Select N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],Sum_Price as [جمع کمکها],Max_Price as [بیشترین کمک],Min_Price as [کمترین کمک],AVG_Price as [میانگین کمک],Count_Price as [تعداد کمک],Min_Date as [اولین کمک],Max_Date as [آخرین کمک] from " & Name_tmp_G_Report & " N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Where N.COde_KH > 0 " & Sql_str
        MSH.Initialize(scmd, True, "2,3,4,5", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_K_Naghd(ByVal Sql_str As String)
        MainName = "SMA_K_Naghd"
        cmdSelect.Visible = True
        Me.Width = 1000
        Dim scmd As String

        ' Cash receipts with donor and fund. The two left joins keep receipts that are linked to
        ' neither a Taj order nor a pledge. The description column joins the Taj name to the
        ' pledge text. Column 5, the amount, is listed.
        scmd = "Select Code_K_Naghd as [رسید],Date_K_Naghd as [تاریخ],N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],dbo.Get_Name_SN(Code_SN) as [صندوق]
        ,Price_K_Naghd as [مبلغ],dbo.Get_Name_HS(N.Code_HS) as [سرفصل کمک],Code_Ghabz as [قبض],Code_Fish as [فیش],dbo.Get_Noe_Komak(Noe_Naghd) as [ارتباط],T.Name_Taj + TH.Matn_K_Tahod  as [توضیحات ارتباط]  
        from " & Name_tmp_G_Report & " N 
        inner Join K_Khayer KH On N.Code_KH = KH.Code_KH 
        Left join K_Taj T on T.Code_K_Taj = N.Code_K_Taj 
		Left join K_Tahod TH on TH.Code_K_Tahod = N.Code_K_Tahod
        Where N.Code_K_Naghd > 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_K_Havale(ByVal Sql_str As String)
        MainName = "SMA_K_Havale"
        cmdSelect.Visible = True
        Me.Width = 1000
        Dim scmd As String

        ' DISTINCT over receipt-level columns gives one row per receipt even if the source repeats
        ' those columns for each item. The total is converted to bigint before display.
        scmd = "Select distinct Code_KA As [كد رسید], Date_KA As [تاريخ], Code_KH As [کد خیر], dbo.Get_Name_KH(Code_KH) As [نام خیر], Sharh_KA As [شرح رسید], Convert(bigint, Price_Kol) As [مبلغ کمک] FROM " & Name_tmp_G_Report & " Where Code_KA > 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_K_Havale_Kala(ByVal Sql_str As String)
        MainName = "SMA_K_Havale_Kala"
        Me.Width = 1000
        Dim scmd As String

        ' Price is cast to bigint before it is multiplied by Num_F, so the line total is computed
        ' in bigint. For example, 3,000,000 × 1,000 = 3,000,000,000, which is above the int limit
        ' of 2,147,483,647.
        scmd = "Select Distinct Code_KA As [كد رسید], Date_KA As [تاريخ], Code_KH As [کد خیر], dbo.Get_Name_KH(Code_KH) As [نام خیر], FK.Code_K As [کد کالا], Name_K As [نام کالا], Num_F As [تعداد], Price As [مبلغ], Convert(bigint, Price) * Num_F  As [جمع] FROM " & Name_tmp_G_Report & " As FK Where Code_KA > 0 " & Sql_str
        MSH.Initialize(scmd, True, "7, 8", "", "", -1, Nothing, "")
        ' Column 6, the quantity, gets its aggregate set the same way as the quantity column in
        ' SMA_K_Khadamat_DTL and SMA_M_Havale_Kala.
        MSH.Format_Number(6, "Titr", CType(2, Janus.Windows.GridEX.AggregateFunction), Nothing)
    End Sub
#End Region

#Region " Madad "

    Public Sub SMA_M_KomakKol(ByVal Sql_str As String)
        MainName = "SMA_M_KomakKol"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        ' Member donations with names resolved per row by Get_Name_MA; column 5 is the amount.
        scmd = "Select Code_Komak As [رسید], Date_Komak As [تاریخ], Code_MA As [کد مددجو], dbo.Get_Name_MA(Code_MA) As [نام مددجو], Komak As [نوع کمک], Price As [مبلغ], dbo.Get_Name_HS(Code_HS) As [سرفصل کمک], Matn As [شرح] from " & Name_tmp_G_Report & " N Where Code_Komak > 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_K_Aytam(ByVal Sql_str As String)
        MainName = "SMA_K_Aytam"
        cmdSelect.Visible = False
        Me.Width = 1100
        Dim scmd As String
        ' ltrim turns the numeric duration into text so it can be joined to the month suffix; 12
        ' becomes "12" followed by that suffix. Column 6, the sponsorship amount, is listed.
        scmd = "Select Code_K_Aytam As [رسید], Date_K_Aytam_AZ As [تاریخ], N.Code_KH As [کد خیر], Name_KH + ' ' + Fame_KH as [نام خیر],Code_MA as [کد مددجو],dbo.Get_Name_MA(Code_MA) as [نام مددجو],Price_K_Aytam as [مبلغ],ltrim(Modat_Aytam) + ' ماهه' as [مدت],dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت],dbo.Get_Name_HS(Code_HS_D) as [سرفصل درآمد]  from " & Name_tmp_G_Report & " N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Where Code_K_Aytam > 0 " & Sql_str
        MSH.Initialize(scmd, True, "6", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_K_Tahod(ByVal Sql_str As String)
        MainName = "SMA_K_Tahod"
        cmdSelect.Visible = False
        Me.Width = 1100
        Dim scmd As String
        ' With no K_Naghd rows for a pledge, the paid subquery is NULL and the remaining amount is the full pledge.
        ' For a pledge of 5000000 with 2000000 paid, the remaining amount is 3000000.
        scmd = "Select Code_K_Tahod as [رسید],Date_K_Tahod as [تاریخ],N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],dbo.Get_Name_KT(Code_KT) as [تحصیلدار],Price_K_Tahod as [مبلغ],(Select Sum(Price_K_Naghd) From K_Naghd Where K_Naghd.Code_K_Tahod =N.Code_K_Tahod ) as [پرداختی],Price_K_Tahod - (Select isnull(Sum(Price_K_Naghd),0) From K_Naghd Where K_Naghd.Code_K_Tahod =N.Code_K_Tahod ) as [مانده],dbo.Get_Name_HS(Code_HS) as [سرفصل کمک],dbo.Get_Child(Code_SL_Tahod) as [نوع تعهد] from " & Name_tmp_G_Report & " N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Where N.Code_K_Tahod > 0 " & Sql_str
        ' Column 5 is the pledge; columns 6 and 7 are paid and remaining.
        MSH.Initialize(scmd, True, "5", "6,7", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_K_Tahod_M(ByVal Sql_str As String)
        MainName = "SMA_K_Tahod_M"
        cmdSelect.Visible = False
        Me.Width = 1100
        Dim scmd As String
        ' Each Price is cast to BIGINT before Sum, so the total does not overflow int. Only
        ' receipts with BGN = 9 count as paid. With none of those, paid is NULL and remaining is
        ' the issued total.
        scmd = "Select Code_K_Tahod_M as [رسید],Date_K_Tahod_M_Az as [تاریخ],N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],dbo.Get_Name_KT(Code_KT) as [تحصیلدار]
        ,Price_K_Tahod_M as [مبلغ]
        ,(Select COUNT(*) From K_Ghabz Where K_Ghabz.Code_K_Tahod_M =N.Code_K_Tahod_M) as [تعداد قبض]
        ,(Select Sum(Cast(Price as BIGINT)) From K_Ghabz Where K_Ghabz.Code_K_Tahod_M =N.Code_K_Tahod_M) as [صادره]
        ,(Select Sum(Cast(Price as BIGINT)) From K_Ghabz Where K_Ghabz.Code_K_Tahod_M =N.Code_K_Tahod_M AND K_Ghabz.BGN = 9) as [پرداختی]
        ,(Select Sum(Cast(Price as BIGINT)) From K_Ghabz Where K_Ghabz.Code_K_Tahod_M =N.Code_K_Tahod_M) - (Select isnull(Sum(Cast(Price as BIGINT)),0) From K_Ghabz Where K_Ghabz.Code_K_Tahod_M =N.Code_K_Tahod_M AND K_Ghabz.BGN = 9) as [مانده]
        ,dbo.Get_Name_HS(Code_HS) as [سرفصل کمک],dbo.Get_Child(Code_SL_Tahod) as [نوع تعهد] from " & Name_tmp_G_Report & " N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Where N.Code_K_Tahod_M > 0 " & Sql_str
        ' Columns 5 to 7 are the amount, receipt count and issued total; 8 and 9 are paid and
        ' remaining.
        MSH.Initialize(scmd, True, "5,6,7", "8,9", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_K_Ghabz(ByVal Sql_str As String)
        MainName = "SMA_K_Ghabz"
        cmdSelect.Visible = False
        Me.Width = 1100
        Dim scmd As String
        ' Receipt list with status and type resolved by lookup functions. Column 9, the amount, is
        ' listed.
        scmd = "select Code_K_Ghabz as [رسید],Code_KH as [کد خیر],dbo.Get_Name_KH(Code_KH) as [خیر],dbo.Get_Name_KT(Code_KT) as [تحصیلدار],Date_K_Ghabz as [تاریخ],dbo.Get_Name_HS(Code_HS) as [سرفصل],Babat as [بابت],dbo.Get_Ghabz_Noe(BGN) as [وضعیت],dbo.Get_Noe_Komak(Noe_Ghabz) as [نوع قبض] ,Price as [مبلغ],Date_K_Ghabz_V as [تاریخ وصول] from " & Name_tmp_G_Report & " Where Code_K_Ghabz > 0 " & Sql_str
        MSH.Initialize(scmd, True, "9", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_K_Taj(ByVal Sql_str As String)
        MainName = "SMA_K_Taj"
        cmdSelect.Visible = False
        Me.Width = 1100
        Dim scmd As String
        ' Orders with their value, paid and remaining amounts. The left join to K_Taj_Marhom keeps
        ' orders that have no deceased record; their name column is then Null.
        scmd = "Select Code_K_Taj as [رسید],Date_K_Taj as [تاریخ],N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],dbo.Get_Name_HS(Code_HS) as [درآمد],dbo.Get_Child(Code_SL_Taj) as [نوع سفارش],Name_K_Taj_Marhom as [نام مرحوم/مرحومه] "
        scmd += ",Name_Taj as [اهداء کننده],Name_Sefaresh as [سفارش دهنده]"
        scmd += ",Price_K_Taj as [ارزش ریالی]"
        scmd += ",(Select Sum(Price_K_Naghd) From K_Naghd Where K_Naghd.Code_K_Taj = N.Code_K_Taj) as [پرداختی] "
        ' isnull appears here but not in the paid column. So when nothing is paid, remaining is
        ' the full value while paid shows Null. A value of 10,000,000 with payments of 4,000,000
        ' leaves 6,000,000.
        scmd += ",Price_K_Taj-(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd Where K_Naghd.Code_K_Taj = N.Code_K_Taj) as [باقیمانده] "
        scmd += " from " & Name_tmp_G_Report & "  N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Left Join K_Taj_Marhom KT On N.Code_K_Taj_Marhom = KT.Code_K_Taj_Marhom  Where N.Code_K_Taj > 0 " & Sql_str
        MSH.Initialize(scmd, True, "9,11", "10", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_K_Zebh(ByVal Sql_str As String)
        MainName = "SMA_K_Zebh"
        cmdSelect.Visible = False
        Me.Width = 1100
        Dim scmd As String
        scmd = "Select  Code_K_Zebh as [رسید],N.Code_KH as [کد خیر],Name_KH + ' ' + Fame_KH as [نام خیر],Date_K_Zebh as [تاریخ سفارش],dbo.Get_Name_HS(Code_HS) as [سرفصل],dbo.Get_Child(Code_SL_Noe) as [نوع] "
        ' A Null date gives 0 and any date gives 1; both are cast to bit for the two flag columns.
        scmd += " ,cast(case when Zebh_Date is Null then '0' else '1' end as bit) as [ذبح],cast(case when Tahvil_Date is Null then '0' else '1' end as bit) as [تحويلي]"
        ' The slaughter weight is used when it is recorded and non-zero; otherwise the ordered
        ' weight is used.
        scmd += ",case isnull(Zebh_Vazn,0) when 0 then Vazn else Zebh_Vazn end as [وزن ذبح]"
        ' The pledge is the unit price times that weight, computed in money and cast to bigint. A
        ' price of 500,000 per unit at weight 20 with no slaughter weight gives 10,000,000.
        scmd += ",case isnull(Zebh_Vazn,0) when 0 then cast((Price_K_Zebh*cast(Vazn as Money)) as Bigint) else cast((Price_K_Zebh*cast(Zebh_Vazn as Money)) as Bigint) end as [مبلغ تعهد]"
        ' Remaining is paid minus pledge, so an unpaid balance shows as negative. 4,000,000 paid
        ' against that 10,000,000 shows -6,000,000.
        scmd += ",isnull((Select SUM(Price_K_Naghd) from K_Naghd NG Where NG.Code_K_Zebh = N.Code_K_Zebh),0) - case isnull(Zebh_Vazn,0) when 0 then cast((Price_K_Zebh*cast(Vazn as Money)) as Bigint) else cast((Price_K_Zebh*cast(Zebh_Vazn as Money)) as Bigint) end  as [باقيمانده]  "
        scmd += "  From  " & Name_tmp_G_Report & "  N inner Join K_Khayer KH On N.Code_KH = KH.Code_KH Where Code_K_Zebh > 0 " & Sql_str
        MSH.Initialize(scmd, True, "8,9", "10", "", -1, Nothing, "")
        ' Columns 6 and 7 are the two bit flags; both get a different column type.
        MSH.Columns(6).ColumnType = CType(3, Janus.Windows.GridEX.ColumnType)
        MSH.Columns(7).ColumnType = CType(3, Janus.Windows.GridEX.ColumnType)
        ' Eleven widths for the eleven columns.
        MSH.Resize_Grid("70,50,150,100,100,100,30,30,60,100,100", "")
    End Sub
    Public Sub SMA_M_HG(ByVal Sql_str As String)
        MainName = "SMA_M_HG"
        cmdSelect.Visible = False
        Me.Width = 1100
        Dim scmd As String
        ' Price is split by sign. Positive values go to the amount column; zero or negative values
        ' go to deductions. So -200,000 shows 0 and -200,000. Status passes BGN shifted by 100 to
        ' Get_Ghabz_Noe, a different code range from the one SMA_K_Ghabz passes.
        scmd = "Select Code_M_HG as [رسید],Date_M_HG as [تاریخ],Code_M as [کد پرونده],dbo.Get_Name_M(Code_M) as [نام سرپرست],dbo.Get_Name_HS(Code_HS_M) as [سرفصل],Title_HG as [بابت],case When Price > 0 then Price Else 0 end as [مبلغ],case When Price > 0 then 0 Else Price end as [کسورات],dbo.Get_Ghabz_Noe(100 + BGN) as [وضعیت] from " & Name_tmp_G_Report & " N Where N.Code_M_HG > 0 " & Sql_str
        MSH.Initialize(scmd, True, "6", "7", "", -1, Nothing, "")
        ' The receipt column is hidden and then used as the grouping column, so each receipt
        ' becomes an expanded group header.
        MSH.Grid.RootTable.Columns(0).Visible = False
        MSH.Grid.RootTable.Groups.Add(MSH.Columns(0))
        MSH.Grid.ExpandGroups()
    End Sub
    Public Sub SMA_K_Khadamat(ByVal Sql_str As String)
        MainName = "SMA_K_Khadamat"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        ' One row per service receipt through DISTINCT, with the total converted to bigint; column
        ' 5 is listed.
        scmd = "SELECT distinct Code_KHD as [كد رسید], Date_KHD as [تاريخ],Code_KH as [کد خیر],dbo.Get_Name_KH(Code_KH) as [نام خیر],Sharh_KHD as [شرح],Convert(bigint,Price_Kol) as [مبلغ کمک] FROM " & Name_tmp_G_Report & " Where Code_KHD > 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_K_Khadamat_DTL(ByVal Sql_str As String)
        MainName = "SMA_K_Khadamat_DTL"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        ' The inner join to S_Khadamat_List supplies the service name; lines whose service code is
        ' not in that list drop out. Line total is quantity times price.
        scmd = "SELECT Code_KHD as [كد رسید], Date_KHD as [تاريخ],Code_KH as [کد خیر],dbo.Get_Name_KH(Code_KH) as [نام خیر],FK.Code_KHDS as [کد خدمات],Name_KHDS as [نام خدمات],Num_KH as [تعداد],Price as [مبلغ],Num_KH * Price as [جمع] FROM " & Name_tmp_G_Report & " AS FK Inner Join S_Khadamat_List FL On FK.Code_KHDS = FL.Code_KHDS Where Code_KHD > 0 " & Sql_str
        MSH.Initialize(scmd, True, "7,8", "", "", -1, Nothing, "")
        MSH.Grid.RootTable.Columns(6).AggregateFunction = CType(2, Janus.Windows.GridEX.AggregateFunction)
    End Sub

#End Region

#Region " CRM "

    Public Sub SMA_Users(ByVal Sql_str As String)
        MainName = "SMA_Users"
        cmdSelect.Visible = False
        Me.Width = 1000
        Dim scmd As String

        ' Operation log joined to User_Setting for user names; rows for user codes missing there
        ' drop out of the inner join.
        scmd = "Select ID_SU as [كد], O.Code_User as [كد كاربر],Name_User as [نام كاربر],DTF as [تاريخ],Name_Com as [كامپيوتر],Time_Su as [ساعت],Code_SU as [كد حذفي],Matn_SU as [فرم],dbo.Get_User_OP(Noe_SU) as [عمليات] From " & Name_tmp_G_Report & " As O Inner Join User_Setting U On O.Code_User = U.Code_User Where O.Code_User > 0"
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
        ' The filter cells for the user-name and form columns get a different filter editor type.
        MSH.Grid.FilterRow.Cells(2).Column.FilterEditType = CType(3, Janus.Windows.GridEX.FilterEditType)
        MSH.Grid.FilterRow.Cells(7).Column.FilterEditType = CType(3, Janus.Windows.GridEX.FilterEditType)
    End Sub

    Public Sub SMA_SMS_Send(ByVal Sql_str As String)
        MainName = "SMA_SMS_Send"
        cmdSelect.Visible = False
        Dim scmd As String

        ' The recipient name comes per row from the FindSmsNumber table function, keyed on contact
        ' code, mobile number and CRM type.
        scmd = "SELECT ID_Send as [كد],Code_SMS as [كد مخاطب],Mobile as [همراه],Onvan as [عنوان],(Select NameSms From dbo.FindSmsNumber(S.Code_SMS,S.Mobile,S.Noe_CRM)) as [نام],Date_Send as [تاريخ],Matn_Send as [متن],Code_User as [كاربر],BGN as [وضعيت],Refrence as [رفرنس] FROM " & Name_tmp_G_Report & " as S "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
        MSH.Resize_Grid("70,80,100,120,100,300,50,100", "")
    End Sub

#End Region

#Region " Sanad "

    Public Sub SMA_M_Naghd(ByVal Sql_str As String)
        MainName = "SMA_M_Naghd"
        cmdSelect.Visible = True
        Me.Width = 1000
        Dim scmd As String

        ' Member cash receipts joined to M_Afrad for the member's name; column 5, the amount, is
        ' listed.
        scmd = "Select Code_M_Naghd as [رسید],Date_M_Naghd as [تاریخ],N.Code_MA as [کد مددجو],Name_M + ' ' + Fame_M as [نام مددجو],dbo.Get_Name_SN(Code_SN) as [صندوق],Price_M_Naghd as [مبلغ],dbo.Get_Name_HS(Code_HS) as [سرفصل کمک],Code_Ghabz as [قبض],Code_Fish as [فیش] from " & Name_tmp_G_Report & " N inner Join M_Afrad M On N.Code_MA = M.Code_MA Where N.Code_M_Naghd> 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_M_Havale(ByVal Sql_str As String)
        MainName = "SMA_M_Havale"
        cmdSelect.Visible = True
        Me.Width = 1000
        Dim scmd As String

        ' One row per transfer through DISTINCT; the total is converted to bigint.
        scmd = "SELECT distinct Code_MAH as [كد حواله], Date_MAH as [تاريخ],Code_MA as [کد مددجو],Name_MA as [نام مددجو],Sharh_MAH as [شرح حواله],Convert(bigint,Price_Kol) as [مبلغ کمک] FROM " & Name_tmp_G_Report & " Where Code_MAH > 0 " & Sql_str
        MSH.Initialize(scmd, True, "5", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_M_Havale_Kala(ByVal Sql_str As String)
        MainName = "SMA_M_Havale_Kala"
        Me.Width = 1000
        Dim scmd As String

        ' MDL_A_Kala builds the join clause on alias FK. Because the word Inner is written just
        ' before it, its text has to start with the join keyword.
        scmd = "SELECT distinct Code_MAH as [كد حواله], Date_MAH as [تاريخ],Code_MA as [کد مددجو],dbo.Get_Name_MA(Code_MA) as [نام مددجو],FK.Code_K as [کد کالا],K.Name_K as [نام کالا],Num_F as [تعداد],Price as [مبلغ],Num_F * Price as [جمع] FROM " & Name_tmp_G_Report & " AS FK Inner " & MDL_A_Kala("FK") & " Where Code_MAH > 0 " & Sql_str
        MSH.Initialize(scmd, True, "7,8", "", "", -1, Nothing, "")
        MSH.Grid.RootTable.Columns(6).AggregateFunction = CType(2, Janus.Windows.GridEX.AggregateFunction)
    End Sub
#End Region

#Region " M-Accounting "
    ''' <summary>
    ''' Search-driven pattern used by the methods that follow. Set MainTableName, append columns to
    ''' xFind, add custom columns, then select xFind.Select_SQL from the source aliased as
    ''' MainTableName. Filter_SQL adds the search text, branch and user-unit conditions. Filtering
    ''' here comes from those conditions, not from Sql_str.
    ''' </summary>
    Public Sub SMA_M_Tahghigh(ByVal Sql_str As String)
        MainName = "SMA_M_Tahghigh"
        Me.Width = 1000
        ' Must be set before Custome_SMA and Filter_SQL read it.
        MainTableName = "M_Tahghigh"
        xFind.New_List("Code_Tahghigh", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_Tahghigh", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_SL_Mohageg", "محقق", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Code_SL_Natije", "نتیجه تحقیق", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Matn_Tahghigh", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "SELECT  " & xFind.Select_SQL
        ' Aliasing the source as M_Tahghigh lets filters written against that table name apply to
        ' whatever source was passed.
        scmd &= "  FROM " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_Tahghigh > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY Code_Tahghigh  "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Tahsili(ByVal Sql_str As String)
        MainName = "SMA_M_Tahsili"
        Me.Width = 1000
        MainTableName = "M_Tahsili"
        ' Same pattern with no custom columns; only the fixed columns below are selected.
        xFind.New_List("Code_Tahsili", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_Tahsili", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_SL_Paye_Tahsil", "پایه تحصیلی", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Code_SL_Reshte", "رشته تحصیلی", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Moadel", "معدل", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Matn_Tahsili", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)


        Dim scmd As String = "SELECT  " & xFind.Select_SQL
        scmd &= "  FROM " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_Tahsili > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_Tahsili "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_M_Darman(ByVal Sql_str As String)
        MainName = "SMA_M_Darman"
        Me.Width = 1000
        ' Set first, because List_Shobe_ADD further down qualifies its columns with this name.
        MainTableName = "M_Darman"
        xFind.New_List("Code_M_Darman", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_M_Darman", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("dbo.Get_Name_Dr(Code_Dr)", "پزشک", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_M_Darman", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Price_M_Darman2", "مبلغ موسسه", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        ' The branch columns reference M_Darman.Code_Shobe. That resolves because FROM aliases the
        ' source as M_Darman. They come after the custom columns, so the two price columns stay at
        ' indexes 5 and 6 for Initialize.
        List_Shobe_ADD("")

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_M_Darman > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY Code_M_Darman  "
        MSH.Initialize(scmd, True, "5,6", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Darkhast(ByVal Sql_str As String)
        MainName = "SMA_M_Darkhast"
        Me.Width = 1000
        MainTableName = "M_Darkhast"
        xFind.New_List("Code_M_Darkhast", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_M_Darkhast", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_M_Darkhast", "ارزش ریالی", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Code_Sl_Noe", "نوع کمک", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Code_SL_Natije", "نتیجه", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("dbo.Get_List_Full( Z_List_Darkhast)", "درخواستها", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_M_Darkhast > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_M_Darkhast "
        ' Column 4, the value, is the one listed.
        MSH.Initialize(scmd, True, "4", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Mosavabe(ByVal Sql_str As String)
        MainName = "SMA_M_Mosavabe"
        Me.Width = 1000
        MainTableName = "M_Mosavabe"
        xFind.New_List("Code_M_Mosavabe", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_M_Mosavabe", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_M_Darkhast", "شماره درخواست", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' Qualified with the alias to name the source's column explicitly.
        xFind.New_List("M_Mosavabe.Code_SL_Natije", "نتیجه", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("dbo.Get_List_Full( Z_List_Mosavabe)", "مصوبات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_M_Mosavabe", "ارزش ریالی", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        ' Paid total from M_Naghd rows tied to this approval, correlated on the alias; it is Null
        ' when nothing has been paid.
        xFind.New_List("(Select Sum(Price_M_Naghd) From M_Naghd Where M_Naghd.Code_M_Mosavabe = M_Mosavabe.Code_M_Mosavabe)", "پرداختی", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_M_Mosavabe > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY Code_M_Mosavabe  "
        ' Columns 7 and 8 are the value and the paid total.
        MSH.Initialize(scmd, True, "7,8", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_HG_Kasr(ByVal Sql_str As String)
        MainName = "SMA_M_HG_Kasr"
        Me.Width = 1000
        ' The alias here is M_Kasr, which differs from the method's key.
        MainTableName = "M_Kasr"
        xFind.New_List("Code_M_Kasr", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_M_Kasr", "تاریخ ثبت", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_M_Kasr", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_SL_Kasr", "نوع", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Date_M_Kasr_AZ", "از تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Date_M_Kasr_TA", "تا تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        ' Noe_Kasr 0 shows the add label; any other value shows the deduct label.
        xFind.New_List("case Noe_Kasr when 0 then 'اضافه شود' else 'کسر شود' end", "نوع", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' BGN 1 shows the active label; any other value shows the blocked label.
        xFind.New_List("case BGN when 1 then 'فعال' else 'بلوکه' end", "وضعیت", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_M_Kasr > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_M_Kasr "
        MSH.Initialize(scmd, True, "4", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Other(ByVal Sql_str As String)
        MainName = "SMA_M_Other"
        Me.Width = 1000
        MainTableName = "M_Other"
        xFind.New_List("Code_M_Other", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_M_Other", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_M_Other", "ارزش ریالی", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' Other-help rows; column 4, the value, is listed for Initialize.
        xFind.New_List("Code_SL_Other", "نوع کمک", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_M_Other > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_M_Other "
        MSH.Initialize(scmd, True, "4", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Paziresh(ByVal Sql_str As String)
        MainName = "M_Paziresh"
        Me.Width = 1000
        ' Key and alias are both M_Paziresh, so custom columns and filters use the same name.
        MainTableName = "M_Paziresh"
        xFind.New_List("Code_Paziresh", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_Paziresh", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_SL_Mohageg", "محقق", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Code_SL_Sahm", "سهم", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Name_Paziresh", "نام", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Fame_Paziresh", "نام خانوادگی", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Mobile", "همراه", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Matn_Paziresh", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_Paziresh > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_Paziresh "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Class(ByVal Sql_str As String)
        MainName = "M_Class"
        Me.Width = 1000
        MainTableName = "M_Class"
        xFind.New_List("Code_Class", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Name_Class", "نام کلاس", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Date_CLASS", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_SL_ClassType", "نوع کلاس", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Jalase_Class", "تعداد جلسات", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        ' Sessions held are counted from the M_Class_Attendance rows of this class, correlated on
        ' the alias.
        xFind.New_List("(Select Count(*) From M_Class_Attendance CI Where CI.Code_Class = M_Class.Code_Class)", "برگزار شده", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Matn_Class", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_Class > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_Class "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Class_Items(ByVal Sql_str As String)
        MainName = "M_Class_Item"
        Me.Width = 1000
        MainTableName = "M_Class_Item"
        xFind.New_List("ID_Class", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        ' Code_Class exists on both sides of the join, so it is qualified with M_Class.
        xFind.New_List("M_Class.Code_Class", "کد کلاس", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("Name_Class", "نام کلاس", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Date_CLASS", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Name_MA", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        Dim scmd As String = "Select  " & xFind.Select_SQL
        ' Items joined to M_Class for class name and date; an item whose class is missing drops
        ' out.
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Inner Join M_Class On M_Class_Item.Code_Class = M_Class.Code_Class Where ID_Class > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  ID_Class "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_M_Class_Attend(ByVal Sql_str As String)
        MainName = "M_Class_Attendance"
        Me.Width = 1000
        MainTableName = "M_Class_Attendance"
        xFind.New_List("Code_Class_Attendance", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("M_Class.Code_Class", "کد کلاس", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("Name_Class", "نام کلاس", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Date_Class_Attendance", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        ' Attendee count from the item rows of each attendance record.
        xFind.New_List("(Select Count(*) From M_Class_Attendance_Item CI Where CI.Code_Class_Attendance = M_Class_Attendance.Code_Class_Attendance)", "تعداد دانش پذیر", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Matn_Class_Attendance", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))
        Dim scmd As String = "Select  " & xFind.Select_SQL
        ' Attendance records joined to M_Class for the class name; records with no matching class
        ' drop out.
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Inner Join M_Class On M_Class_Attendance.Code_Class = M_Class.Code_Class Where Code_Class_Attendance > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_Class_Attendance "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_M_Madarek(ByVal Sql_str As String)
        MainName = "SMA_M_Madarek"
        Me.Width = 1000
        MainTableName = "M_Madarek"
        xFind.New_List("Code_SMD", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_SMD", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_SL_Noe", "نوع مدرک", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Code_SL_Mohal", "محل نگهداری", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Matn_SMD", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' Custom columns are keyed by the alias, like the other household methods.
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "SELECT  " & xFind.Select_SQL
        scmd &= "  FROM " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_SMD > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY Code_SMD  "
        MSH.Initialize(scmd, False, "", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Vam(ByVal Sql_str As String)
        MainName = "SMA_M_Vam"
        Me.Width = 1000
        MainTableName = "M_Vam"
        xFind.New_List("Code_M_Vam", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_M_Vam", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_M_Vam", "مبلغ وام", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Num_Gest", "تعداد قسط", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        ' The installment amount divides Price_M_Baz by the installment count, or by 1 when the
        ' count is 0. 12,000,000 over 12 gives 1,000,000; with a count of 0 it shows the full
        ' 12,000,000.
        xFind.New_List("Price_M_Baz / case Num_Gest When 0 then 1 else Num_Gest end", "مبلغ هر قسط", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        ' Paid sums this loan's installments whose BGN is not 1; it is Null when there are none.
        xFind.New_List("(Select Sum(Price_G_Vam) From M_Vam_G Where BGN <> 1 AND M_Vam_G.Code_M_Vam =M_Vam.Code_M_Vam)", "پرداختی", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل وام", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_SL_Shive", "مورد مصرف", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_M_Vam > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_M_Vam "
        ' Columns 4 and 6 are the loan and installment amounts; column 7 is the paid total.
        MSH.Initialize(scmd, True, "4,6", "7", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_M_Vam_Kasr(ByVal Sql_str As String)
        MainName = "SMA_M_Vam_Kasr"
        Me.Width = 1000
        MainTableName = "M_Vam_Kasr"
        xFind.New_List("Code_M_Vam_Kasr", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_M_Vam_Kasr", "تاریخ ثبت", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_MA", "کد مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("dbo.Get_Name_MA(Code_MA)", "نام مددجو", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_M_Vam_Kasr", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("dbo.Get_Name_HS(Code_HS)", "سرفصل کمک", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' Noe_Kasr 0 shows the add label; any other value shows the deduct label.
        xFind.New_List("case Noe_Kasr when 0 then 'اضافه شود' else 'کسر شود' end", "نوع", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_M_Vam_Kasr > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_M_Vam_Kasr "
        MSH.Initialize(scmd, True, "4", "", "", -1, Nothing, "")
    End Sub
#End Region

#Region " S-Accounting "
    Public Sub SMA_S_Tamas(ByVal Sql_str As String)
        MainName = "SMA_S_Tamas"
        Me.Width = 1000
        MainTableName = "R_Tamas"
        xFind.New_List("Code_R_Tamas", "كد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Code_SL_Noe", "نوع تماس", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Tel_R_Tamas", "تلفن", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_R_Tamas", "مخاطب", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_SL_Elat", "علت تماس", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Date_R_Tamas", "تاريخ تماس", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Time_R_Tamas", "ساعت", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Matn_R_Tamas", "توضيحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_R_Tamas > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_R_Tamas "
        ' No column-index lists are given for this report.
        MSH.Initialize(scmd, True, "", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_S_Erja(ByVal Sql_str As String)
        MainName = "SMA_S_Erja"
        Me.Width = 1000
        MainTableName = "R_Erja"
        xFind.New_List("Code_R_Erja", "كد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_R_Erja", "تاريخ تماس", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Code_SL_Mozo", "موضوع", ESH.Tools.Find_Object.Noe_Object.Ob_Sub_Child, -1, True)
        xFind.New_List("Code_User", "کاربر", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("Code_User_Erja", "کاربر گیرنده", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        ' The read flag is shown as a checkbox column.
        xFind.New_List("is_Read", "خوانده", ESH.Tools.Find_Object.Noe_Object.Ob_CheckBox, -1, True)
        xFind.New_List("Matn_R_Erja", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_R_Erja > 0 " & Filter_SQL("", True, True)
        scmd &= " ORDER BY  Code_R_Erja "
        MSH.Initialize(scmd, True, "", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_S_Pardakht(ByVal Sql_str As String)
        MainName = "SMA_S_Pardakht"
        Me.Width = 1000
        MainTableName = "S_Pardakht"
        xFind.New_List("Code_S_Pardakht", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_S_Pardakht", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        ' Types 0, 1 and 2 get labels; any other type shows Null.
        xFind.New_List("case Noe_S_Pardakht when 0 then 'نقد' when 1 then 'چک' when 2 then 'چک انتظامی' end", "نوع", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Bed_Type", "از", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Bed", "طرف اول", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Bes_Type", "به", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Bes", "طرف دوم", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_S_Pardakht", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Code_Ghabz", "قبض", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Code_Fish", "فیش", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Matn_S_Pardakht", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Error_Type", "نوع خطا", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Error_String", "خطایابی", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("dbo.Get_Name_Shobe(Code_Shobe)", "شعبه", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainTableName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        ' Branch filter only, with the user-unit filter off; the caller's extra condition follows
        ' it.
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_S_Pardakht > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " ORDER BY  Code_S_Pardakht "
        MSH.Initialize(scmd, True, "7", "", "", -1, Nothing, "")
        ' Column 11, Error_Type, is hidden but still drives the row colours below: 0 yellow, 1
        ' orange, 2 red.
        MSH.Columns(11).Visible = False
        MSH.Row_Style(11, Janus.Windows.GridEX.ConditionOperator.Equal, 0, 0, 12, Color.Yellow, Nothing)
        MSH.Row_Style(11, Janus.Windows.GridEX.ConditionOperator.Equal, 1, 0, 12, Color.Orange, Nothing)
        MSH.Row_Style(11, Janus.Windows.GridEX.ConditionOperator.Equal, 2, 0, 12, Color.Red, Nothing)
    End Sub
    Public Sub SMA_S_Pardakht_Bed(ByVal Sql_str As String)
        MainName = "SMA_S_Pardakht_Bed"
        Me.Width = 1000
        MainTableName = "S_Pardakht"
        xFind.New_List("Code_S", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_S", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("N_Type", "نوع", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Bed_Type", "از", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Bed", "طرف اول", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Bes_Type", "به", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Bes", "طرف دوم", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price_bed", "بدهکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Price_bes", "بستانکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        ' Running balance. When Version_SQL is above 12 it is a window sum in Radif order;
        ' otherwise it is a correlated subquery over rows with Radif up to the current one. With
        ' Price_S 1,000,000 and BedBes 1, then 400,000 and BedBes -1, the balances read 1,000,000
        ' and then 600,000. The window form counts only rows that pass the WHERE filter; the
        ' subquery form counts every source row up to that Radif.
        If Version_SQL > 12 Then
            xFind.New_List("SUM(Price_S*BedBes) OVER (ORDER BY  Radif  ROWS BETWEEN UNBOUNDED PRECEDING  AND  0  PRECEDING) ", "مانده", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        Else
            xFind.New_List("(SELECT SUM(Price_S*BedBes) FROM " & Name_tmp_G_Report & " c2 WHERE c2.Radif <= " & MainTableName & ".Radif)", "مانده", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        End If
        xFind.New_List("Code_Ghabz", "قبض", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Code_Fish", "فیش", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Matn_S", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("dbo.Get_Name_Shobe(Code_Shobe)", "شعبه", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' Custom columns are keyed by MainName here, not by the table alias.
        xFind.New_List_Custome(Custome_SMA(MainName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_S > 0 " & Filter_SQL("", False, True)
        scmd &= " ORDER BY  Radif "
        ' Columns 7 and 8 are debit and credit, and column 9 is the running balance, which is
        ' formatted on the next line.
        MSH.Initialize(scmd, True, "7", "8", "", -1, Nothing, "9")
        MSH.Format_Number(9, "Titr", CType(0, Janus.Windows.GridEX.AggregateFunction), Nothing)
    End Sub

    Public Sub SMA_S_Maly_Naghd(ByVal Sql_str As String)
        MainName = "SMA_S_Maly_Naghd"
        Me.Width = 1000
        ' Alias used only by Filter_SQL; the query reads V_K_ACC directly, not the report source.
        MainTableName = "V_K_ACC"
        ' Each voucher produces two rows. The first half gives ACC_1 with Price as debit; the
        ' UNION ALL half gives ACC_2 with Price as credit. A 500,000 voucher shows 500,000 debit
        ' on ACC_1 and 500,000 credit on ACC_2, so the debit and credit totals match.
        Dim scmd As String = "Select Code_Komak as [سند],Date_Komak as [تاریخ],ACC_1  as [حساب],Komak as [نوع], Matn  as [شرح],dbo.Get_Name_Shobe(Code_Shobe) as [شعبه],Price  as [بدهکار], 0  as [بستانکار]"
        scmd &= " ,dbo.H_Name_Hesab(ACC_1," & Code_Dore_Asl & ") as [عنوان حساب] "
        ' The filters and the caller's condition are applied to both halves, so a voucher's pair
        ' of rows stays together.
        scmd &= " From  V_K_ACC Where Code_Komak > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " Union All"
        ' Column names of a UNION come from the first SELECT, so these aliases do not appear in
        ' the result.
        scmd &= " Select Code_Komak,Date_Komak,ACC_2 as Code_H,Komak, Matn ,dbo.Get_Name_Shobe(Code_Shobe),0 as Bed, Price as Bes"
        scmd &= " ,dbo.H_Name_Hesab(ACC_2," & Code_Dore_Asl & ") as [عنوان حساب] "
        scmd &= " From  V_K_ACC Where Code_Komak > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        ' Ordering by the credit column within a voucher puts its debit row, whose credit is 0,
        ' before its credit row.
        scmd &= " ORDER BY  Date_Komak,Code_Komak,[بستانکار] "
        MSH.Initialize(scmd, True, "6", "7", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_S_Pardakht_Sanad(ByVal Sql_str As String)
        MainName = "SMA_S_Pardakht_Sanad"
        Me.Width = 1000
        MainTableName = "V_S_Maly"
        ' Same two-row layout as SMA_S_Maly_Naghd over V_S_Maly: ACC_Code_Be takes the debit and
        ' ACC_Code_Az the credit.
        Dim scmd As String = "Select Code_Komak as [سند],Date_Komak as [تاریخ],ACC_Code_Be  as [حساب],Komak as [نوع], Matn  as [شرح],dbo.Get_Name_Shobe(Code_Shobe) as [شعبه],Price  as [بدهکار], 0  as [بستانکار]"
        scmd &= " ,dbo.H_Name_Hesab(ACC_Code_Be," & Code_Dore_Asl & ") as [عنوان حساب] "
        scmd &= " From  V_S_Maly Where Code_Komak > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " Union All"
        scmd &= " Select Code_Komak,Date_Komak,ACC_Code_Az as Code_H,Komak, Matn ,dbo.Get_Name_Shobe(Code_Shobe),0 as Bed, Price as Bes"
        scmd &= " ,dbo.H_Name_Hesab(ACC_Code_Az," & Code_Dore_Asl & ") as [عنوان حساب] "
        scmd &= " From  V_S_Maly Where Code_Komak > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " ORDER BY  Date_Komak,Code_Komak,[بستانکار] "
        MSH.Initialize(scmd, True, "6", "7", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_S_Maly_Faktor(ByVal Sql_str As String)
        MainName = "SMA_S_Maly_Faktor"
        Me.Width = 1000
        MainTableName = "V_S_Faktor"

        ' Reads V_S_Faktor directly. Noe_FF 1 puts the quantity in the incoming column and -1 puts
        ' it in the outgoing one. Values are that quantity times Price, cast to bigint. Five units
        ' at 200,000 with Noe_FF -1 show 0 in, 5 out, and 1,000,000 as the outgoing value.
        Dim scmd As String = "Select Code_Faktor AS [کد سند]
            ,Date_Komak AS [تاریخ]
            ,Code_ACC AS [کد حساب]
            ,Code_AN AS [کد انبار]
            ,S.Code_K AS [کد کالا]
            ,Name_K AS [نام کالا]
            ,case Noe_FF When  1 then Num_F Else 0 end AS [وارده]
            ,case Noe_FF When -1 then Num_F Else 0 end AS [صادره]
            ,Price AS [مبلغ]
            ,cast(case Noe_FF When  1 then Num_F Else 0 end * Price AS Bigint) AS [مبلغ وارده]
            ,cast(case Noe_FF When -1 then Num_F Else 0 end * Price AS Bigint) AS [مبلغ صادره]
            ,dbo.H_Name_Hesab(Code_ACC," & Code_Dore_Asl & ") as [عنوان حساب]
            From V_S_Faktor S
            Inner Join V_T_Kala K On S.Code_K = K.Code_K 
            Where Code_Faktor > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional & "
            Order By Date_Komak,Code_Faktor
        "
        ' Columns 6, 8 and 9 are incoming quantity, price and incoming value; columns 7 and 10 are
        ' outgoing quantity and value.
        MSH.Initialize(scmd, True, "6,8,9", "7,10", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_S_Anbar_Kala(ByVal Sql_str As String)
        MainName = "SMA_S_Anbar_Kala"
        Me.Width = 1000
        MainTableName = "V_S_Faktor"

        ' Same layout as SMA_S_Maly_Faktor, but it reads the report source instead of the view.
        Dim scmd As String = "Select Code_Faktor AS [کد سند]
            ,Date_Komak AS [تاریخ]
            ,Code_ACC AS [کد حساب]
            ,Code_AN AS [کد انبار]
            ,S.Code_K AS [کد کالا]
            ,Name_K AS [نام کالا]
            ,case Noe_FF When  1 then Num_F Else 0 end AS [وارده]
            ,case Noe_FF When -1 then Num_F Else 0 end AS [صادره]
            ,Price AS [مبلغ]
            ,cast(case Noe_FF When  1 then Num_F Else 0 end * Price AS Bigint) AS [مبلغ وارده]
            ,cast(case Noe_FF When -1 then Num_F Else 0 end * Price AS Bigint) AS [مبلغ صادره]
            ,dbo.H_Name_Hesab(Code_ACC," & Code_Dore_Asl & ") as [عنوان حساب]
            From  " & Name_tmp_G_Report & " S
            Inner Join V_T_Kala K On S.Code_K = K.Code_K 
            Where Code_Faktor > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional & "
            Order By Date_Komak,Code_Faktor
        "
        MSH.Initialize(scmd, True, "6,8,9", "7,10", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_S_Anbar_Mojodi(ByVal Sql_str As String)
        MainName = "SMA_S_Anbar_Mojodi"
        Me.Width = 1000
        MainTableName = "V_S_Faktor"
        Dim scmd As String

        ' Without a second source, the balance is the signed sum of Num_F by Noe_FF for each item
        ' and warehouse; 10 in and 4 out give 6.
        If Name_tmp_G_Report_afrad = Nothing Then
            scmd = String.Format("Select S.Code_K as [کد کالا]
            ,Name_K as [نام کالا]
            ,Code_AN as [انبار]
            ,Sum(case Noe_FF when 1 then Num_F else 0 end) as [وارده/تعدادی]
            ,Sum(case Noe_FF when -1 then Num_F else 0 end) as [صادره/تعدادی]
            ,Sum(Num_F * Noe_FF) as [مانده/تعدادی]
            ,Sum(case Noe_FF when 1 then Num_F*Price else 0 end) as [وارده/ریالی]
            ,Sum(case Noe_FF when -1 then Num_F*Price else 0 end) as [صادره/ریالی]
            ,Sum(Num_F * Price * Noe_FF) as [مانده/ریالی]
            From  {0} S
            Inner Join V_T_Kala K On S.Code_K = K.Code_K 
            Where Code_Faktor > 0 {1}{2}
            Group By S.Code_K,Code_AN,Name_K
        ", Name_tmp_G_Report, Filter_SQL("", False, True), SQL_Strig_Optional)
            ' Columns 3 and 6 are incoming, 4 and 7 outgoing, and 5 and 8 the balances; negative
            ' balances are shown in red.
            MSH.Initialize(scmd, True, "3,6", "4,7", "", -1, Nothing, "5,8")
            MSH.Row_Style(5, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 5, Color.Red, Nothing)
            MSH.Row_Style(8, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 8, Color.Red, Nothing)
        Else
            ' The carried balance is taken from Name_tmp_G_Report_afrad and matched on Code_K
            ' and Code_AN, so each warehouse row gets its own carried figure. isnull
            ' makes it 0 for items with no earlier rows. For example, carried 3 plus in 10 and out
            ' 4 gives 9.
            scmd = String.Format("Select S.Code_K as [کد کالا]
            ,Name_K as [نام کالا]
            ,Code_AN as [انبار]
            ,(Select Isnull(Sum(Noe_FF*Num_F),0)  From {0} SD Where SD.Code_K =S.Code_K AND SD.Code_AN = S.Code_AN) as [مانده از قبل/تعدادی]
            ,Sum(case Noe_FF when 1 then Num_F else 0 end) as [وارده/تعدادی]
            ,Sum(case Noe_FF when -1 then Num_F else 0 end) as [صادره/تعدادی]
            ,Sum(Num_F * Noe_FF)+(Select Isnull(Sum(Noe_FF*Num_F),0)  From {1} SD Where SD.Code_K =S.Code_K AND SD.Code_AN = S.Code_AN) as [مانده/تعدادی]
            ,(Select Isnull(Sum(Noe_FF*Num_F*Price),0)  From {2} SD Where SD.Code_K =S.Code_K AND SD.Code_AN = S.Code_AN) as [مانده از قبل/ریالی]
            ,Sum(case Noe_FF when 1 then Num_F*Price else 0 end) as [وارده/ریالی]
            ,Sum(case Noe_FF when -1 then Num_F*Price else 0 end) as [صادره/ریالی]
            ,Sum(Num_F * Price * Noe_FF) + (Select Isnull(Sum(Noe_FF*Num_F*Price),0)  From {3} SD Where SD.Code_K =S.Code_K AND SD.Code_AN = S.Code_AN) as [مانده/ریالی]
            From  {4} S
            Inner Join V_T_Kala K On S.Code_K = K.Code_K 
            Where Code_Faktor > 0 {5}{6}
            Group By S.Code_K,Code_AN,Name_K
        ", Name_tmp_G_Report_afrad, Name_tmp_G_Report_afrad, Name_tmp_G_Report_afrad, Name_tmp_G_Report_afrad, Name_tmp_G_Report, Filter_SQL("", False, True), SQL_Strig_Optional)
            ' Columns 3 and 7 are the carried figures and columns 6 and 10 the balances; all four
            ' turn red when negative.
            MSH.Initialize(scmd, True, "4,8", "5,9", "", -1, Nothing, "3,6,7,10")
            MSH.Row_Style(3, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 3, Color.Red, Nothing)
            MSH.Row_Style(6, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 6, Color.Red, Nothing)
            MSH.Row_Style(7, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 7, Color.Red, Nothing)
            MSH.Row_Style(10, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 10, Color.Red, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Item ledger for one item and warehouse with running balances. It builds two views: one
    ''' holding an opening row for movements before Anbar_First_Date, and one that combines that
    ''' view with the report source. The grid then reads the combined view. Both view names derive
    ''' from Name_tmp_G_Report.
    ''' </summary>
    Public Sub SMA_S_Anbar_Kartex(ByVal Sql_str As String)
        MainName = "SMA_S_Anbar_Kartex"
        Me.Width = 1000
        MainTableName = "V_S_Faktor"
        ' Both view names are built from Name_tmp_G_Report. This overwrites
        ' Name_tmp_G_Report_afrad, so from here on it names the opening view, not a table given to
        ' the constructor. Closing hands both views to Del_Filde.
        Name_tmp_G_Report_afrad = Name_tmp_G_Report & "_k"
        Tmp_K_G_Report = Name_tmp_G_Report & "_M"
        Dim scmd As String

        ' Drops any view left under this name, so Create View can run again when SMA reruns after
        ' an edit.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_tmp_G_Report_afrad)
        ' The opening row has Radif 0 and Code_Faktor 0, so it sorts first and can be recognised
        ' later. Its Price holds the total opening value, not a unit price. HAVING sends a
        ' non-negative opening quantity to the first half with Noe_FF 1 and a negative one to the
        ' second half with Noe_FF -1, so each Code_VH group yields one row. With no earlier
        ' movements there is no opening row.
        scmd = String.Format("Create View {0} AS 
                Select 0 as Radif
                ,0 as Code_Faktor
                ,V_S_Faktor.Code_VH
                ,'مانده از قبل'  as Date_Komak
                ,V_S_Faktor.Code_K
                ,Code_AN
                ,Sum(Noe_FF * Num_F) as Num_F
                ,(SELECT SUM((Num_F * Noe_FF)* Price) FROM V_S_Faktor c2 WHERE c2.Date_Komak < '{1}' AND C2.Code_K = {2} AND C2.Code_AN = {3} )  as Price
                ,1 as Noe_FF
                ,11 as Noe_F
                ,'' AS Code_ACC
                ,0 as Price_Off
                ,'' as Sharh_F
                From V_S_Faktor 
                Inner Join V_T_Kala On V_S_Faktor.Code_K=V_T_Kala.Code_K 
                Where V_S_Faktor.Code_Faktor > 0  AND Date_Komak < '{4}'  AND V_S_Faktor.Code_K = {5} AND V_S_Faktor.Code_AN = {6}
                Group By V_S_Faktor.Code_VH,V_S_Faktor.Code_K,Code_AN
                Having Sum(Noe_FF * Num_F) >= 0
                Union 
                Select 0 as Radif
                ,0 as Code_Faktor
                ,V_S_Faktor.Code_VH
                ,'مانده از قبل'  as Date_Komak
                ,V_S_Faktor.Code_K
                ,Code_AN
                ,Sum(Noe_FF * Num_F) as Num_F
                ,(SELECT SUM((Num_F * Noe_FF)* Price) FROM V_S_Faktor c2 WHERE c2.Date_Komak < '{7}' AND C2.Code_K = {8} AND C2.Code_AN = {9})  as Price
                ,-1 as Noe_FF
                ,21 as Noe_F
                ,'' AS Code_ACC
                ,0 as Price_Off
                ,'' as Sharh_F
                From V_S_Faktor 
                Inner Join V_T_Kala On V_S_Faktor.Code_K=V_T_Kala.Code_K 
                Where V_S_Faktor.Code_Faktor > 0  AND Date_Komak < '{10}'  AND V_S_Faktor.Code_K = {11} AND V_S_Faktor.Code_AN = {12}
                Group By V_S_Faktor.Code_VH,V_S_Faktor.Code_K,Code_AN
                Having Sum(Noe_FF * Num_F) < 0
            ", Name_tmp_G_Report_afrad, Anbar_First_Date, Anbar_Code_K, Anbar_Code_AN, Anbar_First_Date, Anbar_Code_K, Anbar_Code_AN, Anbar_First_Date, Anbar_Code_K, Anbar_Code_AN, Anbar_First_Date, Anbar_Code_K, Anbar_Code_AN)
        ' If creating the opening view fails, nothing more is built and the grid keeps its
        ' previous content.
        If E_Data.ExecuteNonquery(Me, scmd) = False Then Exit Sub

        ' Same drop-then-create order for the combined view.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & Tmp_K_G_Report)
        ' The UNION ALL with the source only works if the source has the same columns, in the same
        ' order, as the opening select.
        If E_Data.ExecuteNonquery(Me, String.Format(" Create View {0} AS Select * From {1} Union All Select * From {2}", Tmp_K_G_Report, Name_tmp_G_Report_afrad, Name_tmp_G_Report)) = False Then Exit Sub

        ' Where Code_Faktor > -1 keeps the opening row (code 0), which other reports exclude with
        ' > 0. Values use 1 instead of Num_F when Code_Faktor is 0, because the opening Price is
        ' already a total. An opening quantity of 3 with value 600,000 shows 3 in and an incoming
        ' value of 600,000, not 1,800,000. When Version_SQL is 12 or lower, the running sums are
        ' subqueries on the combined view limited to this item and warehouse.
        scmd = "Select Code_Faktor AS [کد سند]
            ,Date_Komak AS [تاریخ]
            ,Code_ACC AS [کد حساب]
            ,Price AS [مبلغ]
            ,case Noe_FF When  1 then Num_F Else 0 end AS [وارده]
            ,case Noe_FF When -1 then Num_F Else 0 end AS [صادره]
            " & IIf(Version_SQL > 12, ",SUM(Num_F * Noe_FF) OVER (ORDER BY  Radif  ROWS BETWEEN UNBOUNDED PRECEDING  AND  0  PRECEDING) as [مانده]", String.Format(",(SELECT SUM(Num_F * Noe_FF) FROM {0} c2 WHERE c2.Radif <= {1}.Radif AND C2.Code_K = {2} AND C2.Code_AN = {3}) as [مانده]", Tmp_K_G_Report, MainTableName, Anbar_Code_K, Anbar_Code_AN)) & "
            ,cast(case Noe_FF When  1 then (Case Code_Faktor When 0 then 1 else Num_F END) Else 0 end * Price AS Bigint) AS [مبلغ وارده]
            ,cast(case Noe_FF When -1 then (Case Code_Faktor When 0 then 1 else Num_F END) Else 0 end * Price AS Bigint) AS [مبلغ صادره]
                        " & IIf(Version_SQL > 12, ",SUM((Case Code_Faktor When 0 then 1 else Num_F * Noe_FF end) * Price) OVER (ORDER BY  Radif  ROWS BETWEEN UNBOUNDED PRECEDING  AND  0  PRECEDING) as [مبلغ مانده]", String.Format(",(SELECT SUM((Case Code_Faktor When 0 then 1 else Num_F * Noe_FF end) * Price) FROM {0} c2 WHERE c2.Radif <= {1}.Radif AND C2.Code_K = {2} AND C2.Code_AN = {3}) as [مبلغ مانده]", Tmp_K_G_Report, MainTableName, Anbar_Code_K, Anbar_Code_AN)) & "
            From  " & Tmp_K_G_Report & " AS " & MainTableName & "
            Inner Join V_T_Kala K On " & MainTableName & ".Code_K = K.Code_K 
            Where Code_Faktor > -1 " & Filter_SQL("", False, True) & SQL_Strig_Optional & "
            Order By Radif
        "
        ' Columns 4 and 7 are incoming, 5 and 8 outgoing, and 3, 6 and 9 the price and the two
        ' running balances; negative balances are red.
        MSH.Initialize(scmd, True, "4,7", "5,8", "", -1, Nothing, "3,6,9")
        MSH.Row_Style(6, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 6, Color.Red, Nothing)
        MSH.Row_Style(9, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 9, Color.Red, Nothing)
        MSH.Format_Number(6, "Titr", CType(0, Janus.Windows.GridEX.AggregateFunction), Nothing)
        MSH.Format_Number(9, "Titr", CType(0, Janus.Windows.GridEX.AggregateFunction), Nothing)
    End Sub
    Public Sub SMA_S_Maly_All(ByVal Sql_str As String)
        MainName = "SMA_S_Maly_All"
        Me.Width = 1000
        MainTableName = "V_S_Mande"
        xFind.New_List("Code_S", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_S", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Type_N", "نوع", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Type_Me", "طرف بدهکار", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Me", "طرف اول", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Type_Other", "طرف بستانکار", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Other", "طرف دوم", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Bed", "بدهکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Bes", "بستانکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Code_Ghabz", "قبض", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Code_Fish", "فیش", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Matn_S", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("dbo.Get_Name_Shobe(Code_Shobe)", "شعبه", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' Radif is selected under the caption Radif and hidden after load. cmdSelect_Click reads
        ' that column by name to look up the document type.
        xFind.New_List("Radif", "Radif", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_S > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " ORDER BY  Radif "
        ' Columns 7 and 8 are debit and credit.
        MSH.Initialize(scmd, True, "7", "8", "", -1, Nothing, "")
        MSH.Columns("Radif").Visible = False
    End Sub
    Public Sub SMA_S_Maly_Taraz(ByVal Sql_str As String)
        MainName = "SMA_S_Maly_Taraz"
        Me.Width = 1000
        MainTableName = "V_S_Mande"
        xFind.New_List("Code_H", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Me", "حساب", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Sum(Bed)", "گردش بدهکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Sum(Bes)", "گردش بستانکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        ' Nets the account's turnover onto one side. Debit 900,000 and credit 1,200,000 give 0 as
        ' the debit balance and 300,000 as the credit balance.
        xFind.New_List("Case When Sum(Bed) > Sum(Bes) then Sum(Bed) - Sum(Bes) else 0 end", "مانده بدهکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Case When Sum(Bes) > Sum(Bed) then Sum(Bes) - Sum(Bed) else 0 end", "مانده بستانکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("dbo.Get_Name_Shobe(Code_Shobe)", "شعبه", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        ' A second Code_H under the caption Code_H, hidden after load. cmdSelect_Click reads it by
        ' that name to open the account ledger.
        xFind.New_List("Code_H", "Code_H", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)

        xFind.New_List_Custome(Custome_SMA(MainName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_S > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        ' Grouped per account name, branch and code; ordered by the first three characters of the
        ' code.
        scmd &= " Group By Name_Me,Code_Shobe,Code_H"
        scmd &= " ORDER BY Left(Code_H,3) "
        MSH.Initialize(scmd, True, "2,4", "3,5", "", -1, Nothing, "")
        MSH.Columns("Code_H").Visible = False
    End Sub
    ''' <summary>
    ''' Ledger for the one account in Maly_Code_H, with an opening row and a running balance. It is
    ''' built into a fresh temp table and then shown from that table.
    ''' </summary>
    Public Sub SMA_S_Maly_Mande(ByVal Sql_str As String)
        MainName = "SMA_S_Maly_Mande"
        Me.Width = 1000
        MainTableName = "V_S_Mande"
        xFind.New_List("Code_S", "رسید", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_S", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Type_N", "نوع", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Type_Other", "به", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Name_Other", "طرف دوم", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Bed", "بدهکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Bes", "بستانکار", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        ' The window form sums the temp-table rows in Radif order, opening row included. The
        ' subquery form sums rows of the report source for the same account up to each Radif.
        If Version_SQL > 12 Then
            xFind.New_List("SUM(Bed - Bes) OVER (ORDER BY  Radif  ROWS BETWEEN UNBOUNDED PRECEDING  AND  0  PRECEDING) ", "مانده", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        Else
            xFind.New_List(String.Format("(SELECT SUM(Bed - Bes) FROM {0} c2 WHERE c2.Radif <= {1}.Radif AND c2.Code_H = {2})", Name_tmp_G_Report, MainTableName, Maly_Code_H), "مانده", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        End If
        xFind.New_List("Code_Ghabz", "قبض", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Code_Fish", "فیش", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Matn_S", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("dbo.Get_Name_Shobe(Code_Shobe)", "شعبه", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Radif", "Radif", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)

        xFind.New_List_Custome(Custome_SMA(MainName))


        ' Drops the temp table from an earlier run before asking Get_TMP_Name for a new name, so a
        ' refresh does not leave tables behind.
        If Tmp_K_G_Report <> Nothing Then E_Data.ExecuteNonquery(Me, " Del_Filde " & Tmp_K_G_Report)
        Tmp_K_G_Report = E_Public.Get_TMP_Name("CR_Rpt_T_", True)

        ' SELECT INTO over the UNION ALL creates the temp table from both parts. The first part
        ' nets the account's rows before Maly_First_Date into one opening row with Radif 0.
        ' Earlier debit 2,000,000 and credit 500,000 give Bed 1,500,000 and Bes 0, and the running
        ' balance starts from there. The filters and extra condition apply only to the second
        ' part.
        If E_Data.ExecuteNonquery(Me, String.Format(" Select 0 as Radif,Null as Code_S,'مانده از قبل' as Date_S,Null as Type_N,Null as Type_Other,Null as Name_Other
        ,Case When Sum(Bed) > Sum(Bes) then Sum(Bed) - Sum(Bes) else 0 end as Bed
        ,Case When Sum(Bes) > Sum(Bed) then Sum(Bes) - Sum(Bed) else 0 end as Bes
        ,Null as Code_Ghabz,Null as Code_Fish,Null as Matn_S,Null as Code_Shobe  
        Into {0} From {1} AS {2} Where Code_H = {3} 
        {4}
        Union All 
        Select Radif,Code_S,Date_S,Type_N,Type_Other,Name_Other,Bed,Bes,Code_Ghabz,Code_Fish,Matn_S,Code_Shobe From {5} AS {6} Where Code_H = {7} {8} {9} ",
        Tmp_K_G_Report, Name_tmp_G_Report, MainTableName, Maly_Code_H, IIf(Maly_First_Date = Nothing, "And Date_S < '0000' ", String.Format("And Date_S < '{0}'", Maly_First_Date)), Name_tmp_G_Report, MainTableName, Maly_Code_H, Filter_SQL("", False, True), SQL_Strig_Optional)) = False Then Exit Sub


        ' Reads the temp table under the alias V_S_Mande so the xFind column expressions resolve
        ' against it.
        Dim scmd As String = String.Format("Select {0} from {1} AS {2} ORDER BY  Radif ", xFind.Select_SQL, Tmp_K_G_Report, MainTableName)
        MSH.Initialize(scmd, True, "5,7", "6", "", -1, Nothing, "")
        MSH.Columns("Radif").Visible = False

        MSH.Format_Number(7, "Titr", CType(0, Janus.Windows.GridEX.AggregateFunction), Nothing)
        ' Balance column: negative values in maroon, positive values in blue.
        MSH.Row_Style(7, Janus.Windows.GridEX.ConditionOperator.LessThan, 0, 0, 7, Nothing, Color.Maroon)
        MSH.Row_Style(7, Janus.Windows.GridEX.ConditionOperator.GreaterThan, 0, 0, 7, Nothing, Color.Blue)

    End Sub

    Public Sub SMA_S_Khazane_ERROR(ByVal Sql_str As String)
        MainName = "SMA_S_Khazane_ERROR"
        Me.Width = 1000
        MainTableName = "V_S_Khazane_ERROR"
        xFind.New_List("Code_S_Pardakht", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Date_Komak", "تاریخ سند", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Date_Check", "تاریخ وصول", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Date_Fish", "تاریخ چک", ESH.Tools.Find_Object.Noe_Object.Ob_TarikhShamsi, -1, True)
        xFind.New_List("Price_S_Pardakht", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainName))
        Dim scmd As String = "Select  " & xFind.Select_SQL
        ' Error rows from the report source filtered by branch and the caller's condition; column
        ' 4, the amount, is listed.
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_S_Pardakht > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " ORDER BY Code_S_Pardakht "
        MSH.Initialize(scmd, True, "4", "", "", -1, Nothing, "")

    End Sub

    Public Sub SMA_S_Sarfasl_ERROR(ByVal Sql_str As String)
        MainName = "SMA_S_Sarfasl_ERROR"
        Me.Width = 1000
        MainTableName = "V_S_Sarfasl_ERROR"
        xFind.New_List("Code_Komak", "کد سند", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Noe_Komak", "توع", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Date_Komak", "تاریخ سند", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_H", "ک حساب", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("ACC_Code_Az", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_Bed", "طرف اول", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_Bes", "طرزف دوم", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Price", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List("Matn", "توضیحات", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainName))

        Dim scmd As String = "Select  " & xFind.Select_SQL
        ' Voucher error rows filtered the same way; column 7, the amount, is listed.
        scmd &= " from  " & Name_tmp_G_Report & " AS " & MainTableName & " Where Code_Komak > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " ORDER BY Code_Komak "
        MSH.Initialize(scmd, True, "7", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_S_Eftetahie(ByVal Sql_str As String)
        MainName = "SMA_S_Eftetahie"
        Me.Width = 1000
        MainTableName = "A_Eftetahie"
        xFind.New_List("Code_AE", "کد", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("Date_EF", "تاریخ", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Code_AN", "کد انبار", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("K.Code_K", "ک کالا", ESH.Tools.Find_Object.Noe_Object.Ob_Number, -1, True)
        xFind.New_List("Name_K", "کالا", ESH.Tools.Find_Object.Noe_Object.Ob_String, -1, True)
        xFind.New_List("Num_F", "تعداد", ESH.Tools.Find_Object.Noe_Object.Ob_ID, -1, True)
        xFind.New_List("Price", "مبلغ", ESH.Tools.Find_Object.Noe_Object.Ob_Number_Cash, -1, True)
        xFind.New_List_Custome(Custome_SMA(MainName))
        Dim scmd As String = "Select  " & xFind.Select_SQL()
        ' Reads A_Eftetahie directly rather than the report source, joined to A_T_Kala for item
        ' names. K.Code_K is qualified because both tables carry Code_K.
        scmd &= " From " & MainTableName & " inner join A_T_Kala K ON A_Eftetahie.Code_K = K.Code_K Where Code_AE > 0 " & Filter_SQL("", False, True) & SQL_Strig_Optional
        scmd &= " ORDER BY Date_EF,K.Code_K "
        MSH.Initialize(scmd, True, "5", "6", "", -1, Nothing, "")
    End Sub


#End Region

#Region " VOIP "
    ''' <summary>
    ''' Calls the donor in the current row. Only SMA_Khayerin shows this button, and in that grid
    ''' column 0 is the donor code. The handler exits when the button is hidden, the grid is empty,
    ''' or the code is not positive.
    ''' </summary>
    Public Sub cmdVOIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVOIP.Click
        Dim Code_KH As Long = MSH.CurrentValue(0)
        If sender.visible = False Then Exit Sub
        If MSH.RowCount < 1 Then Exit Sub
        If MSH.CurrentValue(0) > 0 Then Voip_Call(Z_SH.Noe_SMA.K_Khayer, Code_KH)
    End Sub
    ''' <summary>
    ''' Opens the contact record form for the current donor, under the same conditions as the call
    ''' button.
    ''' </summary>
    Public Sub cmdTamas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTamas.Click
        Dim Code_KH As Long = MSH.CurrentValue(0)
        If sender.visible = False Then Exit Sub
        If MSH.RowCount < 1 Then Exit Sub
        If MSH.CurrentValue(0) > 0 Then MDL_Form_Load(Me, New Frm_R_Tamas(0, Z_SH.Noe_SMA.K_Khayer, Code_KH), True, True)
    End Sub
#End Region

#End Region

End Class
