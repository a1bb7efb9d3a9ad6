Imports ESH.Public
Imports ESH.SMS

''' <summary>
''' The sums of a donors' aid report (Frm_G_Komak's view: its rows with Bedehi = 1 are the aid): per
''' donor the total, largest, smallest and mean aid, their number and first and last dates, kept by
''' the checked conditions on them.
''' </summary>
Public Class Frm_G_K_SUM

    ''' <summary>
    ''' TableName is the name of the view made by Frm_G_Komak. It is read for Code_KH, Price,
    ''' Date_Komak and Bedehi.
    ''' </summary>
    Private TableName As String

    Public Sub New(ByVal TableName As String)
        Me.TableName = TableName
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date2.Reset()
        Z_Date4.Reset()
    End Sub

    ''' <summary>
    ''' Case Else covers CHB_Date_Max, the only handled box left, which enables the last-date range
    ''' and its labels.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Sum.CheckedChanged, CHB_Count.CheckedChanged, CHB_Date_Min.CheckedChanged, CHB_Date_Max.CheckedChanged
        Dim Fields() As Control
        Select Case sender.Name
            Case CHB_Sum.Name : Fields = {Z_Price_1, Z_Price_2, lblAz1, lblTa1}
            Case CHB_Count.Name : Fields = {txtCount1, txtCount2, lblAz2, lblTa2}
            Case CHB_Date_Min.Name : Fields = {Z_Date1, Z_Date2, lblAz3, lblTa3}
            Case Else : Fields = {Z_Date3, Z_Date4, lblAz4, lblTa4}
        End Select
        For Each X As Control In Fields
            X.Enabled = sender.Checked
        Next
    End Sub

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        ' These conditions test the per-donor aggregates. They are appended after "Having Code_KH
        ' > 0", so each one begins with " AND".
        Dim Having As String = ""
        ' Val turns the price text into a number, and text it can't read gives 0. A range of 1000
        ' to 5000 keeps donors whose total lies between them, both ends included.
        If CHB_Sum.Checked Then Having &= " AND Sum(Price) Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        If CHB_Count.Checked Then Having &= " AND Count(*) Between " & Val(txtCount1.Z_Val) & " AND " & Val(txtCount2.Z_Val)
        ' The first-date range keeps donors whose earliest aid falls in it. The last-date range
        ' below keeps donors by their latest aid. Dates are compared as text.
        If CHB_Date_Min.Checked Then Having &= " AND Min(Date_Komak) Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Date_Max.Checked Then Having &= " AND Max(Date_Komak) Between '" & Z_Date3.Text.Replace("'", "''") & "' AND '" & Z_Date4.Text.Replace("'", "''") & "' "

        Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' Only rows with Bedehi = 1 count. For example, a donor with aid of 100 and 300 plus a
        ' Bedehi = 0 row of 50 gets a sum of 400, a max of 300, a min of 100, an average of 200
        ' and a count of 2.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select Code_KH,Sum(Price) as Sum_Price,Max(Price) as Max_Price,Min(Price) as Min_Price" &
                                      ",Avg(Price) as AVG_Price,Count(*) as Count_Price,Min(Date_Komak) as Min_Date,Max(Date_Komak) as Max_Date" &
                                      " From " & TableName & " Where Bedehi = 1 Group By Code_KH Having Code_KH > 0 " & Having) Then Exit Sub

        Select Case sender.Name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.K_Maly, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' Each donor becomes one chart row. The amount is the donor's total, the date is
                ' the last aid, and the aid count becomes a group.
                Dim SQL_Chart As String = " Create View " & TMP_Chart & " AS Select cast(Sum_Price as bigint) as Price,Max_Date as Date_Chart,Count_Price as [تعداد کمک]"
                SQL_Chart &= ",dbo.Get_Child(K.Code_SL_Masir) as [مسیر],dbo.Get_K_Groh(K.Code_K_Groh) as [گروه],dbo.Get_Name_Shobe(K.Code_Shobe) as [شعبه]"
                ' The join to K_Khayer supplies the route, group and branch columns. A code
                ' missing from K_Khayer drops that donor from the chart.
                SQL_Chart &= " From " & TMP_Table & " N Inner Join K_Khayer K On N.Code_KH = K.Code_KH"
                If Not E_Data.ExecuteNonquery(Me, SQL_Chart) Then Exit Select
                Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, True, "ریال")
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
            Case cmdSMS.Name
                Dim TMP_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Both the Noe_Form column and the list use K_Kol, so these messages go out as the
                ' general donor kind rather than the caller's own kind.
                Dim SQL_SMS As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan,K.Name_KH + ' ' + K.Fame_KH as Name_SMS,K.Mobile,K.Code_KH as Code_SMS2," & CInt(Z_SH.Noe_SMA.K_Kol) & " as Noe_Form" &
                                        " From " & TMP_Table & " N Inner Join K_Khayer K On N.Code_KH = K.Code_KH Where len(K.Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_SMS & " AS " & SQL_SMS) Then Exit Select
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_SMS, My.Forms.MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Kol), Nothing, Nothing), True, True)
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_SMS)
        End Select
        ' The sums view is dropped after every branch, including those that exit their Select
        ' early.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
    End Sub

End Class
