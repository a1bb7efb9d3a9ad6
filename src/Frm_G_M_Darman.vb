''' <summary>
''' Filters M_Darman records and hands the result to a report preview, a chart or an SMS sender,
''' depending on which button was clicked. Each checkbox turns its own criterion on and off, and
''' only checked criteria go into the filter. The filter is joined with doctor, person and Madad
''' tables and saved as a temporary view. The chart and SMS paths build a second view on top of it,
''' and each view is dropped with Del_Filde once it has been used.
''' </summary>
Public Class Frm_G_M_Darman
    Private TableName As String
    ''' <summary>
    ''' TableName becomes the start of the filter text and is placed right after "Where
    ''' Code_M_Darman &gt; 0 ", so it must be empty or begin with its own " AND ..." condition.
    ''' </summary>
    Sub New(Optional ByVal TableName As String = Nothing)
        ' This call is required by the Windows Form Designer.
        ' Add any initialization after the InitializeComponent() call.
        Me.TableName = TableName
        InitializeComponent()
        ' This runs after InitializeComponent because Z_Costume1 only exists once the designer
        ' code has created it.
        Z_Costume1.Z_Costume_Load(True)
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Doctor.CheckedChanged, CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged, CHB_Sarfasl.CheckedChanged, CHB_Ghabz.CheckedChanged, CHB_Price1.CheckedChanged, CHB_Price2.CheckedChanged, CHB_Tashkhis.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Hosbital.CheckedChanged, CHB_Takhasos.CheckedChanged
        ' One handler serves every criterion checkbox and matches the sender by its Name. Each
        ' branch enables or disables that criterion's inputs and labels so they follow the
        ' checkbox state.
        Select Case sender.name
            Case CHB_Contact.Name
                Z_Darman_1.Enabled = sender.Checked
                Z_Darman_2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked
            Case CHB_Sarfasl.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked
            Case CHB_Ghabz.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
                lblAz_Ghabz.Enabled = sender.Checked
                lblTa_Ghabz.Enabled = sender.Checked
            Case CHB_Price1.Name
                Z_Price_1.Enabled = sender.Checked
                Z_Price_2.Enabled = sender.Checked
                lblAz_P1.Enabled = sender.Checked
                lblTa_P1.Enabled = sender.Checked
            Case CHB_Price2.Name
                Z_Price_3.Enabled = sender.Checked
                Z_Price_4.Enabled = sender.Checked
                lblAz_P2.Enabled = sender.Checked
                lblTa_P2.Enabled = sender.Checked
            Case CHB_Doctor.Name
                Z_Doctor.Enabled = sender.Checked
            Case CHB_Tashkhis.Name
                txt_Tashkhis.Enabled = sender.Checked
            Case CHB_Matn.Name
                txt_Matn.Enabled = sender.Checked
            Case CHB_Hosbital.Name
                Z_List_Hosbital.Enabled = sender.Checked
            Case CHB_Takhasos.Name
                Z_List_Takhasos.Enabled = sender.Checked
        End Select
    End Sub
    ''' <summary>
    ''' Shared by the report, SMS and chart buttons: all three build the same filtered view, then
    ''' branch on the sender.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click
        Dim SQL As String = TableName
        ' Each checked criterion adds an AND clause. For example, contacts 10 to 20 add " AND
        ' M_Darman.Code_M_Darman Between 10 AND 20". Numeric values are inserted unquoted, while
        ' the dates on the next line are wrapped in quotes.
        If CHB_Contact.Checked Then SQL += " AND M_Darman.Code_M_Darman Between " & Z_Darman_1.Val_ID & " AND " & Z_Darman_2.Val_ID
        If CHB_Date.Checked Then SQL += " AND M_Darman.Date_M_Darman Between '" + Z_Date1.Text + "' AND '" & Z_Date2.Text & "' "
        If CHB_Sarfasl.Checked Then SQL += " AND M_Darman.Code_HS Between " & Z_Hesab1.Val_ID & " AND " & Z_Hesab2.Val_ID
        If CHB_Ghabz.Checked Then SQL += " AND M_Darman.Code_Ghabz Between " & txtCode1.Z_Val & " AND " & txtCode2.Z_Val
        If CHB_Price1.Checked Then SQL += " AND M_Darman.Price_M_Darman Between " & Z_Price_1.z_Price & " AND " & Z_Price_2.z_Price
        If CHB_Price2.Checked Then SQL += " AND M_Darman.Price_M_Darman2 Between " & Z_Price_3.z_Price & " AND " & Z_Price_4.z_Price
        If CHB_Doctor.Checked Then SQL += " AND M_Darman.Code_Dr = " & Z_Doctor.Val_ID
        ' Single quotes are doubled so the text stays inside the LIKE literal, and the % on both
        ' sides makes it a substring match.
        If CHB_Tashkhis.Checked Then SQL += " AND M_Darman.Tashkhis Like '%" & txt_Tashkhis.Text.Replace("'", "''") & "%'"
        If CHB_Matn.Checked Then SQL += " AND M_Darman.Matn_M_Darman Like '%" & txt_Matn.Text.Replace("'", "''") & "%'"
        ' These two criteria filter on M_Doctor columns, so they depend on the M_Doctor join in
        ' the view below.
        If CHB_Hosbital.Checked Then SQL += " AND M_Doctor.Code_SL_Hosbital In " & Z_List_Hosbital.ID("")
        If CHB_Takhasos.Checked Then SQL += " AND M_Doctor.Code_SL_Takhasos In " & Z_List_Takhasos.ID("")

        SQL += Z_Costume1.SQL_Report

        ' A temporary name is used so each run gets its own view.
        Dim RPT_Name As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        Dim Qr_Str As String
        ' The view returns only M_Darman columns, so the joined tables only narrow the rows.
        ' "Code_M_Darman > 0" is there so that every appended fragment can start with AND.
        Qr_Str = " Create View " & RPT_Name & " AS Select M_Darman.* from M_Darman " & _
        " inner Join M_Doctor On M_Darman.Code_Dr=M_Doctor.Code_Dr " & _
        "inner Join M_Afrad On M_Darman.Code_MA=M_Afrad.Code_MA inner Join M_Madad On M_Madad.Code_M=M_Afrad.Code_M" & _
        " Where Code_M_Darman > 0 " + SQL
        ' If the view can't be created, the method stops before anything reads or drops it.
        If Not E_Data.ExecuteNonquery(Me, Qr_Str) Then Exit Sub
        Select Case sender.name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(RPT_Name, Frm_Prv.Enum_Noe_Prv.M_Darman, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                'ایجاد گزارش تصویری و اکسل
                Dim Rpt_Name1 As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart view reads from the first view and renames the price and date columns
                ' to Price and Date_Chart.
                Qr_Str = " Create View " & Rpt_Name1 & " AS Select Price_M_Darman as Price,Date_M_Darman as Date_Chart "

                Qr_Str += ",dbo.Get_Name_Dr(Code_Dr) as [پزشک] "

                Qr_Str += " From " & RPT_Name & " AS T "

                ' Exit Select is used rather than Exit Sub, so the main view is still dropped at
                ' the end.
                If Not E_Data.ExecuteNonquery(Me, Qr_Str) Then Exit Select
                MDL_Chart_Load(Me, Rpt_Name1, True, "ریال")
                ' The chart view is dropped only after MDL_Chart_Load returns.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Rpt_Name1) Then Exit Select
            Case cmdSMS.Name
                Dim Rpt_Name1 As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' This selects only donors whose Mobile is longer than three characters, joined
                ' through Code_KH in the filtered view, with the constant 115 as Noe_Form.
                Dim Qr_Str_Rpt As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan ,  K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_M_Darman as Code_SMS2," & 115 & " as Noe_Form" & _
                    " From " & RPT_Name & " M_Darman " & _
                    "Inner Join K_Khayer K On K.Code_KH = M_Darman.Code_KH" & _
                    " Where len(K.Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & Rpt_Name1 & " AS " + Qr_Str_Rpt) Then Exit Select
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(Rpt_Name1, MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.M_Darman), Nothing, Nothing), True, True)
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Rpt_Name1) Then Exit Select
        End Select
        ' This drops the main view on every path that got past its creation, and the result is
        ' ignored.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & RPT_Name) Then
        End If
    End Sub
End Class
