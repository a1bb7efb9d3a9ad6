' Builds a report filter for the K_Zebh table from whichever criteria checkboxes are ticked, then
' acts on it according to the clicked button. CheckBox_CheckedChanged enables each criterion's
' inputs only while its box is ticked. CmdReport_Click reads those inputs into a chain of AND
' conditions and creates a temporary view over K_Zebh joined to K_Khayer. It then opens a preview,
' a chart built on a second view, or an SMS form built on a second view, and finally runs
' Del_Filde with each view name.
Imports ESH
Public Class Frm_G_K_Zebh
    Dim TableName As String
    ''' <summary>
    ''' TableName becomes the start of the filter string, which is later placed right after "Where
    ''' Code_K_Zebh &gt; 0 ", so it must be Nothing or begin with its own " AND ...". Nothing
    ''' concatenates as an empty string.
    ''' </summary>
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        InitializeComponent()
        ' Runs after InitializeComponent because Z_Costume1 exists only once the designer has
        ' created the controls.
        Z_Costume1.Z_Costume_Load(True)
    End Sub
    ''' <summary>
    ''' Each of the six date pickers is reset on load, so every date range starts in the same state
    ''' whether or not its checkbox is ticked.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()
        Z_Date5.Reset()
        Z_Date6.Reset()
    End Sub
    ''' <summary>
    ''' One shared handler for all listed checkboxes, matched by control Name through late binding.
    ''' Ticking a box enables its input or its pair of from/to inputs and their labels, and
    ''' unticking disables them. CHB_Jigar, CHB_Kale, CHB_Ran and CHB_Shaghe are not listed because
    ''' they have no inputs of their own.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged, CHB_Date2.CheckedChanged, CHB_Date3.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Fish.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Niat.CheckedChanged, CHB_Shive.CheckedChanged, CHB_ADD.CheckedChanged, CHB_D_Vazn.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Mohal.CheckedChanged, CHB_NUM.CheckedChanged, CHB_Pelak.CheckedChanged, CHB_Sefaresh.CheckedChanged, CHB_T_Matn.CheckedChanged, CHB_T_Tahvil.CheckedChanged, CHB_Z_Matn.CheckedChanged, CHB_Z_Num.CheckedChanged, CHB_Z_Pelak.CheckedChanged, CHB_GHasab.CheckedChanged
        Select Case sender.name
            Case CHB_Contact.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Mojavez.Name
                Z_Price_1.Enabled = sender.Checked
                Z_Price_2.Enabled = sender.Checked
                lblAz_KH.Enabled = sender.Checked
                lblTa_KH.Enabled = sender.Checked
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked
            Case CHB_Fish.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked
            Case CHB_NUM.Name
                txtNum1.Enabled = sender.Checked
                txtNum2.Enabled = sender.Checked
                lblaz_NUM.Enabled = sender.Checked
                lblTa_Num.Enabled = sender.Checked
            Case CHB_Noe.Name
                Z_List_Noe.Enabled = sender.Checked
            Case CHB_Mohal.Name
                Z_List_Mohal.Enabled = sender.Checked
            Case CHB_Shive.Name
                Z_List_Shive.Enabled = sender.Checked
            Case CHB_Niat.Name
                txt_Niat.Enabled = sender.Checked
            Case CHB_Sefaresh.Name
                txt_Ehda.Enabled = sender.Checked
            Case CHB_Matn.Name
                txt_Matn.Enabled = sender.Checked
            Case CHB_ADD.Name
                txt_ADD.Enabled = sender.Checked
            Case CHB_Pelak.Name
                txt_Pelak.Enabled = sender.Checked
            Case CHB_D_Vazn.Name
                txt_D_Vazn1.Enabled = sender.Checked
                txt_D_Vazn2.Enabled = sender.Checked
                lblaz_D_Vazn.Enabled = sender.Checked
                lblTa_D_Vazn.Enabled = sender.Checked
            Case CHB_Date2.Name
                Z_Date3.Enabled = sender.Checked
                Z_Date4.Enabled = sender.Checked
                lblaz_D2.Enabled = sender.Checked
                lblTa_D2.Enabled = sender.Checked
            Case CHB_GHasab.Name
                Z_List_Ghasab.Enabled = sender.Checked
            Case CHB_Z_Num.Name
                txt_Z_Num1.Enabled = sender.Checked
                txt_Z_Num2.Enabled = sender.Checked
                lblaz_Z_Num.Enabled = sender.Checked
                lblTa_Z_NUM.Enabled = sender.Checked
            Case CHB_Z_Matn.Name
                txt_Z_Matn.Enabled = sender.Checked
            Case CHB_Z_Pelak.Name
                txt_Z_Pelak.Enabled = sender.Checked
            Case CHB_Date3.Name
                Z_Date5.Enabled = sender.Checked
                Z_Date6.Enabled = sender.Checked
                lblaz_D3.Enabled = sender.Checked
                lblTa_D3.Enabled = sender.Checked
            Case CHB_T_Matn.Name
                txt_T_Matn.Enabled = sender.Checked
            Case CHB_T_Tahvil.Name
                txt_T_Tahvil.Enabled = sender.Checked
        End Select
    End Sub
    ''' <summary>
    ''' Serves three buttons. The shared filter is built first, then sender.name chooses preview,
    ''' chart or SMS. Each ticked criterion appends " AND ...", which works because the view's WHERE
    ''' already starts with "Code_K_Zebh &gt; 0". For example, with only CHB_Contact ticked and the
    ''' code boxes yielding 10 and 20, the view ends in "Where Code_K_Zebh &gt; 0  AND
    ''' K_Zebh.Code_K_Zebh Between 10 AND 20".
    ''' </summary>
    Public Sub CmdReport_Click(sender As Object, e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click
        Dim SQL As String
        SQL = TableName
        'رسید
        If CHB_Contact.Checked Then
            SQL += " AND K_Zebh.Code_K_Zebh Between " & txtCode1.Z_Val & " AND " & txtCode2.Z_Val
        End If
        'قيمت كيلو گرم گوسفند
        If CHB_Mojavez.Checked Then
            ' Val reads only the leading number of the price text. "1500" gives 1500, "12abc"
            ' gives 12, and text with no leading digits gives 0.
            SQL = SQL & " AND K_Zebh.Price_K_Zebh Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        End If
        '                       Date_K_Zebh
        'تاريخ ثبت
        If CHB_Date.Checked Then
            ' The date Text is embedded inside quotes, so the format the picker produces is what
            ' the column is compared against.
            SQL = SQL + " AND K_Zebh.Date_K_Zebh Between '" & Z_Date1.Text & "' AND '" & Z_Date2.Text & "' "
        End If
        'سرفصل حساب
        If CHB_Fish.Checked Then
            SQL = SQL + " AND K_Zebh.Code_HS Between " & Z_Hesab1.Val_ID & " AND " & Z_Hesab2.Val_ID
        End If
        '                        Num_Zebh
        'تعداد
        If CHB_NUM.Checked Then
            SQL = SQL & " AND K_Zebh.Num_Zebh Between " & txtNum1.Z_Val & " AND " & txtNum2.Z_Val
        End If
        '                        Code_SL_Noe
        'نوع مراسم
        If CHB_Noe.Checked Then
            ' The result of ID("") follows In directly, so it must already be a parenthesised
            ' list.
            SQL = SQL & " AND K_Zebh.Code_SL_Noe In " & Z_List_Noe.ID("")
        End If
        '                       Code_SL_Mohal      
        'محل ذبح
        If CHB_Mohal.Checked Then
            SQL = SQL & " AND K_Zebh.Code_SL_Mohal In " & Z_List_Mohal.ID("")
        End If
        '                       Code_SL_Shive        
        'شيوه پرداخت
        If CHB_Shive.Checked Then
            SQL = SQL & " AND K_Zebh.Code_SL_Shive In " & Z_List_Shive.ID("")
        End If
        '                        Niat             
        'نيت
        If CHB_Niat.Checked Then
            ' Single quotes are doubled so typed text stays inside the literal. For example, a'b
            ' becomes '%a''b%' and matches any Niat containing a'b.
            SQL = SQL & " AND K_Zebh.Niat Like '%" & txt_Niat.Text.Replace("'", "''") & "%'"
        End If
        '                        Sefaresh
        'سفارش دهنده
        If CHB_Sefaresh.Checked Then
            SQL += " AND K_Zebh.Sefaresh Like '%" & txt_Ehda.Text.Replace("'", "''") & "%'"
        End If
        '                       Matn_K_Zebh
        'توضيحات
        If CHB_Matn.Checked Then
            SQL += " AND K_Zebh.Matn_K_Zebh Like '%" & txt_Matn.Text.Replace("'", "''") & "%'"
        End If
        '                       ADD_K_Zebh
        'آدرس مراسم
        If CHB_ADD.Checked Then
            SQL += " AND K_Zebh.ADD_K_Zebh Like '%" & txt_ADD.Text.Replace("'", "''") & "%'"
        End If
        '                       Pelak_Zebh
        'شماره هاي پلاك ذبيحه
        If CHB_Pelak.Checked Then
            SQL += " AND K_Zebh.Pelak_Zebh Like '%" & txt_Pelak.Text.Replace("'", "''") & "%'"
        End If
        '                       Gosht
        'گوشت به وزن
        If CHB_D_Vazn.Checked Then
            SQL = SQL & " AND K_Zebh.Gosht Between " & txt_D_Vazn1.Z_Val & " AND " & txt_D_Vazn2.Z_Val
        End If
        '                       IS_Jigar
        '                       IS_Kale
        '                       IS_Ran
        '                       IS_Shaghe
        'جگر/كله پاچه/ران/شقه
        If CHB_Jigar.Checked Then SQL = SQL & " AND IS_Jigar >0 "
        If CHB_Kale.Checked Then SQL = SQL & " AND IS_Kale >0 "
        If CHB_Ran.Checked Then SQL = SQL & " AND IS_Ran >0 "
        If CHB_Shaghe.Checked Then SQL = SQL & " AND IS_Shaghe >0 "
        ''''''''''''''''''''ذبح"''''''''''''''''''''''''''''''''''''''''''''
        '                       Zebh_Date
        'تاريخ ذبح
        If CHB_Date2.Checked Then
            ' This range filters on the slaughter date Zebh_Date, separately from the registration
            ' date range above.
            SQL = SQL + " AND K_Zebh.Zebh_Date Between '" & Z_Date3.Text & "' AND '" & Z_Date4.Text & "' "
        End If
        '                        Code_SL_Ghasab
        'قصاب
        If CHB_GHasab.Checked Then
            SQL = SQL & " AND K_Zebh.Code_SL_Ghasab In " & Z_List_Ghasab.ID("")
        End If
        '                    Zebh_Vazn
        'گوشت به وزن
        If CHB_Z_Num.Checked Then
            SQL = SQL & " AND K_Zebh.Zebh_Vazn Between " & txt_Z_Num1.Z_Val & " AND " & txt_Z_Num2.Z_Val
        End If
        '                       Zebh_Matn
        'توضيحات
        If CHB_Z_Matn.Checked Then
            SQL += " AND K_Zebh.Zebh_Matn Like '%" & txt_Z_Matn.Text.Replace("'", "''") & "%'"
        End If

        '                       Zebh_Pelak
        'شماره هاي پلاك
        If CHB_Z_Pelak.Checked Then
            SQL += " AND K_Zebh.Zebh_Pelak Like '%" & txt_Z_Pelak.Text.Replace("'", "''") & "%'"
        End If
        ''''''''''''''''''تحويل''''''''''''''''''''''''''''''''''
        '                       Tahvil_Date
        'تاريخ تحويل
        If CHB_Date3.Checked Then
            SQL += " AND K_Zebh.Tahvil_Date Between '" & Z_Date5.Text & "' AND '" & Z_Date6.Text & "' "
        End If
        '                        Tahvil_Matn
        'توضيحات
        If CHB_T_Matn.Checked Then
            SQL += " AND K_Zebh.Tahvil_Matn Like '%" & txt_T_Matn.Text.Replace("'", "''") & "%'"
        End If
        '                        Tahvil_Name
        'تحویل گیرنده
        If CHB_T_Tahvil.Checked Then
            SQL += " AND K_Zebh.Tahvil_Name Like '%" & txt_T_Tahvil.Text.Replace("'", "''") & "%'"
        End If
        ''''''''''''''''''سفارشي'''''''''''''''''''''''''''''''''''
        SQL = SQL & Z_Costume1.SQL_Report
        ' A temporary view name is used so the preview, chart and SMS forms can all read the
        ' filtered rows by name.
        Dim TMP_NAME As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The inner join keeps only K_Zebh rows whose Code_KH has a matching K_Khayer row.
        ' K_Khayer columns can therefore be used in the filters, but only K_Zebh columns are
        ' exposed.
        Dim SQL_D As String = " Create View " & TMP_NAME & " AS Select K_Zebh.* from K_Zebh inner Join K_Khayer On K_Zebh.Code_KH=K_Khayer.Code_KH Where Code_K_Zebh > 0 " & SQL
        ' If the view cannot be created, the sub stops before any form opens and before Del_Filde
        ' runs.
        If Not E_Data.ExecuteNonquery(Me, SQL_D) Then Exit Sub
        'گزارش ساده
        Select Case sender.name
            Case CmdReport.Name
                ' The preview receives the view name, a report kind and the form's caption.
                MDL_Form_Load(Me, New Frm_Prv(TMP_NAME, Frm_Prv.Enum_Noe_Prv.K_Zebh, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim TMP_NAME_C As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart view reads from the filter view, not the table. It exposes price as
                ' bigint, the registration date as Date_Chart, and three Get_Child columns.
                Dim SQL_Chart As String = " Create View " & TMP_NAME_C & " AS Select cast(Price_K_Zebh as bigint) as Price,Date_K_Zebh as Date_Chart "
                SQL_Chart += ",dbo.Get_Child(Code_SL_Noe) as [نوع سفارش] "
                SQL_Chart += ",dbo.Get_Child(Code_SL_Mohal) as [محل ذبح] "
                SQL_Chart += ",dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] "
                SQL_Chart += " From " & TMP_NAME & " AS T "
                ' On failure Exit Select skips both the chart and its Del_Filde, but control still
                ' reaches the Del_Filde for TMP_NAME at the end.
                If Not E_Data.ExecuteNonquery(Me, SQL_Chart) Then Exit Select
                MDL_Chart_Load(Me, TMP_NAME_C, True, "ریال")
                ' Runs as soon as MDL_Chart_Load returns, so the chart's view name is passed to
                ' Del_Filde right after the chart is loaded.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_NAME_C) Then Exit Select
            Case cmdSMS.Name
                Dim TMP_NAME_C As String = E_Public.Get_TMP_Name("C_SMS_", False)
                Dim SQL_C As String
                ' Joins the filter view back to K_Khayer for title, full name and mobile. Rows
                ' whose mobile is three characters or shorter are dropped. Code_K_Zebh is carried
                ' as a second key next to the donor code.
                SQL_C = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan , " & _
                              " K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Zebh as Code_SMS2," & 24 & " as Noe_Form From " & TMP_NAME & " K_Zebh Inner Join K_Khayer K On K.Code_KH = K_Zebh.Code_KH Where len(K.Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_NAME_C & " AS " & SQL_C) Then Exit Select
                ' The message list is built for the K_Zebh kind and handed to the SMS form along
                ' with the recipients view.
                Dim LST_DATA() As ESH.Public.Magic_SMS = MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Zebh)
                MDL_Form_Load(Me, New SMS.frm_SMS_All(TMP_NAME_C, My.Forms.MdiMainForm.Z_SMS1, LST_DATA, Nothing, Nothing), True, True)
                ' Runs after MDL_Form_Load returns, passing the SMS view name to Del_Filde.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_NAME_C) Then Exit Select
        End Select
        ' Reached after every branch, including the chart and SMS branches that left through Exit
        ' Select, so Del_Filde runs on TMP_NAME whichever button was pressed.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_NAME) Then
        End If
    End Sub
End Class
