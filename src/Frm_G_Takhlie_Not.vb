Imports ESH.Public
Imports ESH.SMS

''' <summary>
''' The boxes not emptied: the boxes that the caller's conditions keep (Frm_G_Sandogh's, on K_Sandogh)
''' with their last emptying (Date_Max) and its due date (Date_Next, one period of Modat days after the
''' last emptying, or after the delivery when none), as Frm_K_S_Sodor reckons them. By default those
''' due by today.
''' </summary>
Public Class Frm_G_Takhlie_Not

    ''' <summary>
    ''' Holds the caller's conditions on K_Sandogh, each one starting with AND. When it is Nothing,
    ''' VB's &amp; treats it as an empty string, so no condition is added.
    ''' </summary>
    Private TableName As String

    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        InitializeComponent()
        ' This line follows InitializeComponent so that the check box exists. If the designer left
        ' the box unchecked, this raises CheckedChanged, and that enables Z_Date1.
        CHB_Date.Checked = True
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Reset()
        Z_Date3.Reset()
    End Sub

    ''' <summary>
    ''' Every filter box of this form goes through this handler, keyed by sender.Name. CHB_Date_Max
    ''' drives both range pickers and their labels.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Date_Max.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Masir.CheckedChanged
        Select Case sender.Name
            Case CHB_Date.Name : Z_Date1.Enabled = sender.Checked
            Case CHB_Date_Max.Name
                Z_Date2.Enabled = sender.Checked
                Z_Date3.Enabled = sender.Checked
                lblAz2.Enabled = sender.Checked
                lblTa2.Enabled = sender.Checked
            Case CHB_Tahsildar.Name : Z_Tahsildar.Enabled = sender.Checked
            Case CHB_Masir.Name : Z_List_Masir.Enabled = sender.Checked
        End Select
    End Sub

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        ' The caller's conditions go inside the inner query. They filter K_Sandogh rows before the
        ' computed dates exist.
        Dim SQL As String = TableName
        If CHB_Tahsildar.Checked Then SQL &= " AND K_Sandogh.Code_KT = " & Z_Tahsildar.Val_ID
        If CHB_Masir.Checked Then SQL &= " AND K_Sandogh.Code_SL_Masir In " & Z_List_Masir.ID
        ' The dates are the box's own: conditions on the columns computed below.
        Dim SQL_Date As String = ""
        ' This keeps the boxes whose next due date is on or before the chosen date. The comparison
        ' is on the date text.
        If CHB_Date.Checked Then SQL_Date &= " AND S.Date_Next <= '" & Z_Date1.Text.Replace("'", "''") & "' "
        ' A box with no emptying has a NULL Date_Max and fails Between. This filter therefore also
        ' drops boxes that were never emptied.
        If CHB_Date_Max.Checked Then SQL_Date &= " AND S.Date_Max Between '" & Z_Date2.Text.Replace("'", "''") & "' AND '" & Z_Date3.Text.Replace("'", "''") & "' "

        ' This correlated subquery finds a box's latest Date_Takhlie among its K_Takhlie rows with
        ' BGN = 1. It gives NULL when there is no such row. It is pasted in twice as text, so the
        ' server works it out in both places.
        Dim Date_Max As String = "(Select Max(T.Date_Takhlie) From K_Takhlie T Where T.Code_S = K_Sandogh.Code_S AND T.BGN = 1)"
        Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The inner select is wrapped as S so that SQL_Date can filter on the computed aliases,
        ' which the inner WHERE cannot name. Date_Next is Shamsi_Add of the last emptying, or of
        ' Date_S when there is none, and Modat, or 30 when Modat is NULL. For example, a box never
        ' emptied with NULL Modat is due at Date_S plus 30.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select * From (Select K_Sandogh.*," & Date_Max & " as Date_Max" &
                                      ",dbo.Shamsi_Add(isnull(" & Date_Max & ",K_Sandogh.Date_S),isnull(K_Sandogh.Modat,30)) as Date_Next" &
                                      " From K_Sandogh Where K_Sandogh.Code_S > 0 " & SQL & ") S Where S.Code_S > 0 " & SQL_Date) Then Exit Sub

        Select Case sender.Name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.K_Takhlie_Not, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart is dated by Date_Next, not by delivery or emptying.
                Dim SQL_Chart As String = " Create View " & TMP_Chart & " AS Select 0 as Price,Date_Next as Date_Chart"
                SQL_Chart &= ",dbo.Get_Child(Code_SL_Masir) as [مسیر],dbo.Get_Child(Code_SL_Noe) as [نوع صندوق],dbo.Get_Child(Code_SL_Mohal) as [محل صندوق]"
                SQL_Chart &= ",dbo.Get_Name_KT(Code_KT) as [تحصیلدار],dbo.Get_Modat(Modat) as [مدت تخلیه] From " & TMP_Table
                If Not E_Data.ExecuteNonquery(Me, SQL_Chart) Then Exit Select
                Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, False, "صندوق")
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
            Case cmdSMS.Name
                Dim TMP_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Onvan comes from the box's own Code_SL_Onvan through Get_Child, and the name
                ' comes from Name_S and Fame_S. The len(Mobile) > 3 test drops empty, short and
                ' NULL numbers.
                Dim SQL_SMS As String = "Select Code_S as Code_SMS,dbo.Get_Child(Code_SL_Onvan) as Onvan,Name_S + ' ' + Fame_S as Name_SMS,Mobile,Code_S as Code_SMS2," & CInt(Z_SH.Noe_SMA.K_Sandogh) & " as Noe_Form From " & TMP_Table & " Where len(Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_SMS & " AS " & SQL_SMS) Then Exit Select
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_SMS, My.Forms.MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Sandogh), Nothing, Nothing), True, True)
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_SMS)
        End Select
        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
    End Sub

End Class
