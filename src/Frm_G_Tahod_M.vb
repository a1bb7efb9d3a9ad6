' Builds a filtered report from the criteria the user ticks, then shows a preview, a chart or a
' bulk-SMS form, depending on which button was clicked. Each checkbox handler enables only the
' inputs for its own filter. The click handler appends one AND clause per checked filter to the
' TableName text and creates a temporary view from the result. Every output path reads that view,
' and Del_Filde is run with each temporary view name at the end.
Imports ESH.Public.MdlsPoblic
Imports ESH.Tools

Public Class Frm_G_Tahod_M
    ''' <summary>
    ''' Starts the WHERE tail and is appended right after the fixed Code_K_Tahod_M &gt; 0 condition,
    ''' so any text it holds must read as a continuation such as an AND clause; Nothing concatenates
    ''' as empty.
    ''' </summary>
    Dim TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Resets all four date inputs used by the two date-range filters each time the form loads.
    ''' </summary>
    Private Sub Frm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()
    End Sub

    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles _
       CHB_Contact.CheckedChanged _
       , CHB_Date.CheckedChanged _
       , CHB_Date2.CheckedChanged _
       , CHB_Mojavez.CheckedChanged _
       , CHB_Noe.CheckedChanged _
       , CHB_Fish.CheckedChanged _
       , CHB_Shive.CheckedChanged _
       , CHB_Tahsildar.CheckedChanged _
       , CHB_C_Shive.CheckedChanged

        ' Dispatches on the control's name through late binding on sender; an unchecked filter's
        ' inputs stay disabled and are also skipped when the query is built.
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
            Case CHB_Tahsildar.Name
                Z_Tahsildar.Enabled = sender.Checked
            Case CHB_Noe.Name
                Z_List_Noe.Enabled = sender.Checked
            Case CHB_Shive.Name
                Z_List_Shive.Enabled = sender.Checked
            Case CHB_C_Shive.Name
                CMB_Modat_K.Enabled = sender.Checked
            Case CHB_Date2.Name
                Z_Date3.Enabled = sender.Checked
                Z_Date4.Enabled = sender.Checked
                lblaz_D2.Enabled = sender.Checked
                lblTa_D2.Enabled = sender.Checked
            Case CHB_Fish.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked

        End Select
    End Sub

    Public Sub CmdReport_Click(sender As Object, e As EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        Dim Query = TableName

        ' Each checked filter adds one clause; for example, codes 10 and 20 give " AND
        ' K_Tahod_M.Code_K_Tahod_M Between 10 AND 20", while unchecked filters add nothing.
        If CHB_Contact.Checked Then Query &= " AND K_Tahod_M.Code_K_Tahod_M Between " & txtCode1.Z_Val() & " AND " & txtCode2.Z_Val()
        If CHB_Mojavez.Checked Then Query &= " AND K_Tahod_M.Price_K_Tahod_M Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        ' Date text is quoted with any single quote doubled, so O'x is sent as 'O''x'.
        If CHB_Date.Checked Then Query &= " AND K_Tahod_M.Date_K_Tahod_M_Az Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        If CHB_Date2.Checked Then Query &= " AND K_Tahod_M.Date_K_Tahod_M_Ta Between '" & Replace(Z_Date3.Text, "'", "''") & "' AND '" & Replace(Z_Date4.Text, "'", "''") & "' "
        If CHB_Fish.Checked Then Query &= " AND K_Tahod_M.Code_HS Between " & Z_Hesab1.Val_ID() & " AND " & Z_Hesab2.Val_ID()
        If CHB_Tahsildar.Checked Then Query &= " AND K_Tahod_M.Code_KT = " & Z_Tahsildar.Val_ID()
        ' The ID result is placed directly after In, so SQL needs it to already be a parenthesised
        ' list.
        If CHB_Noe.Checked Then Query &= " AND K_Tahod_M.Code_SL_Tahod In " & Z_List_Noe.ID("")
        If CHB_Shive.Checked Then Query &= " AND K_Tahod_M.Code_SL_Shive In " & Z_List_Shive.ID("")
        If CHB_C_Shive.Checked Then Query &= " AND K_Tahod_M.Modat_Tahod = " & CMB_Modat_K.Modat()
        ' If creating this view fails, Exit Sub skips every output branch and the final Del_Filde
        ' call.
        Dim StrPRV_Table = E_Public.Get_TMP_Name("CR_Rpt_", False)
        If Not E_Data.ExecuteNonquery(Me, " Create View " & StrPRV_Table & " AS " &
            "Select K_Tahod_M.* from K_Tahod_M inner Join K_Khayer On K_Tahod_M.Code_KH=K_Khayer.Code_KH Where Code_K_Tahod_M > 0 " & Query) Then Exit Sub

        ' The sender picks the output, and all three branches read the same filtered view.
        Select Case sender.name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(StrPRV_Table, Frm_Prv.Enum_Noe_Prv.K_Tahod_M, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim StrC_Table = E_Public.Get_TMP_Name("C_Rpt_", False)

                ' This view selects from StrPRV_Table, so the preview view must already exist;
                ' Price is cast to bigint for the chart.
                Dim Q = " Create View " & StrC_Table & " AS Select cast(Price_K_Tahod_M as bigint) as Price,Date_K_Tahod_M_Az as Date_Chart "
                Q &= ",dbo.Get_Child(Code_SL_Tahod) as [نوع تعهد] "
                Q &= ",dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] "
                Q &= ",dbo.Get_Name_KT(Code_KT) as [تحصیلدار] "
                Q &= " From " & StrPRV_Table & " AS T "
                ' A failure here only leaves the Select, so the Del_Filde call on StrPRV_Table
                ' below still runs.
                If Not E_Data.ExecuteNonquery(Me, Q) Then Exit Select
                MDL_Chart_Load(Me, StrC_Table, True, "ریال")
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & StrC_Table) Then Exit Select
            Case cmdSMS.Name
                Dim StrS = E_Public.Get_TMP_Name("C_SMS_", False)
                Dim l = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan "
                l &= ",  K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Tahod_M as Code_SMS2,"
                ' Keeps only rows whose Mobile holds more than three characters, and joins
                ' K_Khayer again to get the name and mobile fields.
                l &= 26 & " as Noe_Form From " & StrPRV_Table & " K_Tahod_M Inner Join K_Khayer K On K.Code_KH = K_Tahod_M.Code_KH Where len(K.Mobile) > 3 "


                If Not E_Data.ExecuteNonquery(Me, " Create View " & StrS & " AS " & l) Then Exit Select

                Dim Magic_SMS_List = MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Tahod_M)
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(
                              StrS, MdiMainForm.Z_SMS1, Magic_SMS_List, Nothing, Nothing), True, True)

                ' The SMS view is passed to Del_Filde before the preview view, matching the order
                ' in which the two views were built.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & StrS) Then Exit Select
        End Select

        ' Runs after whichever branch was taken, including after a failed chart or SMS step.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & StrPRV_Table) Then
            Exit Sub
        End If
    End Sub

End Class
