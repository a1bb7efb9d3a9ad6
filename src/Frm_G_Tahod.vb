Imports ESH.Tools
Imports ESH.Public

Public Class Frm_G_Tahod
    Private TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_Costume1.Z_Costume_Load(True)
    End Sub
#Region " Form "
    ''' <summary>
    ''' Resets the four date pickers used by the date filters and selects the first payment-status
    ''' option, so the payment filter starts on its "no payments" case.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Reset() : Z_Date2.Reset() : Z_Date3.Reset() : Z_Date4.Reset()
        COM_Noe.SelectedIndex = 0
    End Sub
#End Region
#Region " Event "
    ''' <summary>
    ''' Shared handler for every filter checkbox. It matches the sender by name and enables or
    ''' disables that filter's input controls and their labels to match the box's checked state.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Contact.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Fish.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Shive.CheckedChanged, CHB_Date2.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Pardakht.CheckedChanged, CHB_Sanad.CheckedChanged, CHB_Date3.CheckedChanged
        Select Case sender.name
            Case CHB_Contact.Name
                txtCode1.Enabled = sender.checked
                txtCode2.Enabled = sender.checked
                lblAz1.Enabled = sender.checked
                lblTa1.Enabled = sender.checked
            Case CHB_Mojavez.Name
                Z_Price_1.Enabled = sender.checked
                Z_Price_2.Enabled = sender.checked
                lblAz_KH.Enabled = sender.checked
                lblTa_KH.Enabled = sender.checked
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.checked
                Z_Date2.Enabled = sender.checked
                lblAz3.Enabled = sender.checked
                lblTa3.Enabled = sender.checked
            Case CHB_Tahsildar.Name
                Z_Tahsildar.Enabled = sender.checked
            Case CHB_Noe.Name
                Z_List_Noe.Enabled = sender.checked
            Case CHB_Shive.Name
                Z_List_Shive.Enabled = sender.checked
            Case CHB_Date2.Name
                Z_Date3.Enabled = sender.checked
                Z_Date4.Enabled = sender.checked
                lblaz_D2.Enabled = sender.checked
                lblTa_D2.Enabled = sender.checked
            Case CHB_Fish.Name
                Z_Hesab1.Enabled = sender.checked
                Z_Hesab2.Enabled = sender.checked
                lblaz_Fish.Enabled = sender.checked
                lblTa_Fish.Enabled = sender.checked
            Case CHB_Pardakht.Name
                COM_Noe.Enabled = sender.checked
            Case CHB_Sanad.Name
                txt_sanad1.Enabled = sender.checked
                txt_Sanad2.Enabled = sender.checked
                lblAz_Sanad.Enabled = sender.checked
                lblTa_Sanad.Enabled = sender.checked
            Case CHB_Date3.Name
                Z_Date5.Enabled = sender.checked
                Z_Date6.Enabled = sender.checked
                lblAZ_D3.Enabled = sender.checked
                lblTa_D3.Enabled = sender.checked
        End Select
    End Sub
    ''' <summary>
    ''' Shared by the report, chart and SMS buttons. It builds one filtered temporary view, hands it
    ''' to the viewer for the clicked button, then runs Del_Filde on it.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSMS.Click, Cmd_Chart.Click, CmdReport.Click
        ' The constructor's TableName is used as the first part of the WHERE tail, not as a table.
        ' A Nothing value concatenates as an empty string, so only the checked filters follow.
        Dim SQL_Str As String = TableName
        ' Each checked filter adds one AND condition. Between includes both ends. For example,
        ' codes 10 and 20 give "AND K_Tahod.Code_K_Tahod Between 10 AND 20".
        If CHB_Contact.Checked() Then SQL_Str &= " AND K_Tahod.Code_K_Tahod Between " & txtCode1.Z_Val() & " AND " & txtCode2.Z_Val
        If CHB_Mojavez.Checked() Then SQL_Str &= " AND K_Tahod.Price_K_Tahod Between " & Val(Z_Price_1.z_Price()) & " AND " & Val(Z_Price_2.z_Price())
        If CHB_Date.Checked Then SQL_Str &= " AND K_Tahod.Date_K_Tahod Between '" & Z_Date1.Text & "' AND '" & Z_Date2.Text & "' "
        If CHB_Date2.Checked Then SQL_Str &= " AND K_Tahod.Date_Tahvil Between '" & Z_Date3.Text & "' AND '" & Z_Date4.Text & "' "
        ' Keeps commitments that have at least one K_Naghd row dated inside the chosen range.
        If CHB_Date3.Checked Then SQL_Str &= " AND Code_K_Tahod In (Select Code_K_Tahod From K_Naghd Where K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod AND Date_K_Naghd Between '" & Z_Date5.Text & "' AND '" & Z_Date6.Text & "') "
        If CHB_Fish.Checked Then SQL_Str &= " AND K_Tahod.Code_HS Between " & Z_Hesab1.Val_ID() & " AND " & Z_Hesab2.Val_ID()
        If CHB_Tahsildar.Checked Then SQL_Str &= " AND K_Tahod.Code_KT = " & Z_Tahsildar.Val_ID()
        ' The text from ID("") follows In directly, so it must be a parenthesised list for the SQL
        ' to parse.
        If CHB_Noe.Checked Then SQL_Str &= " AND K_Tahod.Code_SL_Tahod In " & Z_List_Noe.ID("")
        If CHB_Shive.Checked Then SQL_Str &= " AND K_Tahod.Code_SL_Shive In " & Z_List_Shive.ID("")
        If CHB_Sanad.Checked Then SQL_Str &= " AND K_Tahod.Code_Sanad Between " & txt_sanad1.Z_Val() & " AND " & txt_Sanad2.Z_Val
        ' The combo's index chooses among four payment conditions. Any other index adds nothing.
        If CHB_Pardakht.Checked Then
            Select Case COM_Noe.SelectedIndex
                Case 0 'بدون پرداختی
                    SQL_Str &= " AND Code_K_Tahod Not In (Select Code_K_Tahod From K_Naghd Where K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod) "
                Case 1 'دارای پرداختی
                    SQL_Str &= " AND Code_K_Tahod In (Select Code_K_Tahod From K_Naghd Where K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod) "
                Case 2 'تسویه
                    ' Sum without Isnull returns NULL when there are no K_Naghd rows, so the
                    ' comparison fails and unpaid commitments are left out. Example: a price of
                    ' 1000 with payments of 400 and 600 gives 0, so the row matches.
                    SQL_Str &= " AND (K_Tahod.Price_K_Tahod-(Select Sum(Price_K_Naghd) From K_Naghd Where K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod)) <= 0 "
                Case 3 'تسویه نشده
                    ' Isnull turns a missing sum into 0, so a commitment with no payments counts
                    ' as unsettled. Example: a price of 1000 with no payments gives 1000 > 0.
                    SQL_Str &= " AND (K_Tahod.Price_K_Tahod-(Select Isnull(Sum(Price_K_Naghd),0) From K_Naghd Where K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod)) > 0 "
            End Select
        End If
        ' The custom-filter control's SQL is added last. That control was loaded in the
        ' constructor.
        SQL_Str &= Z_Costume1.SQL_Report
        Dim tmpTable As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The view joins each commitment to its K_Khayer row and applies the accumulated tail
        ' after "Code_K_Tahod > 0". If creation fails, the method stops before anything opens or
        ' is removed.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & tmpTable & " AS " & _
                                          "Select K_Tahod.* from K_Tahod inner Join K_Khayer On K_Tahod.Code_KH=K_Khayer.Code_KH Where Code_K_Tahod > 0 " & SQL_Str) Then Exit Sub
        Select Case sender.name
            Case CmdReport.Name
                Call subMain.MDL_Form_Load(Me, New Frm_Prv(tmpTable, Frm_Prv.Enum_Noe_Prv.K_Tahod, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                ' The chart view reads from the filtered view, not from K_Tahod. It casts the
                ' price to bigint and adds resolved names for grouping.
                Dim tmpTable_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                Dim SQL_Cr As String = " Create View " & tmpTable_Chart & " AS " & _
                                       "Select cast(Price_K_Tahod as bigint) as Price,Date_K_Tahod as Date_Chart "
                SQL_Cr &= ",dbo.Get_Child(Code_SL_Tahod) as [نوع تعهد] "
                SQL_Cr &= ",dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] "
                SQL_Cr &= ",dbo.Get_Name_KT(Code_KT) as [تحصیلدار] "
                SQL_Cr &= " From " & tmpTable & " AS T "
                ' Exit Select on failure still reaches the final Del_Filde call for the base view.
                ' The chart view is handled first because it is built on that view.
                If Not E_Data.ExecuteNonquery(Me, SQL_Cr) Then Exit Select
                Call Mdls_Report.MDL_Chart_Load(Me, tmpTable_Chart, True, "ریال")
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & tmpTable_Chart) Then Exit Select
            Case cmdSMS.Name
                Dim tmpTable_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Only customers whose Mobile is longer than three characters are kept. The
                ' commitment code is carried as Code_SMS2 next to the customer code.
                Dim SQL_SMS As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan , " & _
                                        " K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Tahod as Code_SMS2," & 19 & _
                                        " as Noe_Form From " & tmpTable & " K_Tahod" & _
                                        " Inner Join K_Khayer K On K.Code_KH = K_Tahod.Code_KH" & _
                                        " Where len(K.Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & tmpTable_SMS & " AS " & SQL_SMS) Then Exit Select
                ' Builds the message list for the commitment kind and passes it, with the view, to
                ' the bulk SMS form.
                Dim M_SMS As ESH.Public.Magic_SMS() = MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Tahod)
                Call subMain.MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(tmpTable_SMS, MdiMainForm.Z_SMS1, M_SMS, Nothing, Nothing), True, True)
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & tmpTable_SMS) Then Exit Select
        End Select
        ' Runs last for every button, after any dependent chart or SMS view has already been
        ' passed to Del_Filde.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & tmpTable) Then Exit Sub
    End Sub
#End Region
End Class
