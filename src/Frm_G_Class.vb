Imports ESH.Public
Imports ESH.SMS

''' <summary>
''' The training classes' report (M_Class), with their students (M_Class_Item) and attendance
''' (M_Class_Attendance); TableName holds the caller's conditions on M_Class (Frm_G_Madad's: the classes
''' of its members), Noe_Form the kind of the students' SMS.
''' </summary>
Public Class Frm_G_Class

    ''' <summary>
    ''' Noe_Form is the SMS kind. It is written into every SMS row as Noe_Form and also chooses the
    ''' list handed to MDL_SMS_Set_List.
    ''' </summary>
    Private Noe_Form As Z_SH.Noe_SMA
    ''' <summary>
    ''' TableName holds condition text, not a table name. It must begin with " AND". When it is
    ''' Nothing, the concatenation yields an empty string, so all classes are reported.
    ''' </summary>
    Private TableName As String

    Public Sub New(ByVal Noe_Form As Z_SH.Noe_SMA, Optional ByVal TableName As String = Nothing)
        Me.Noe_Form = Noe_Form
        Me.TableName = TableName
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date2.Reset()
        Shobe_Report_Load(CHB_Shobe, Z_Shobe)
    End Sub

    ''' <summary>
    ''' Each box enables only its own fields, chosen by the sender's name. The date box also enables
    ''' both of its labels.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Name.CheckedChanged, CHB_Shobe.CheckedChanged
        Select Case sender.Name
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Noe.Name : Z_List_Noe.Enabled = sender.Checked
            Case CHB_Name.Name : txt_Name.Enabled = sender.Checked
            Case CHB_Shobe.Name : Z_Shobe.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' Five buttons share this handler. They all filter M_Class into one temporary view and then
    ''' branch on the sender's name.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, CmdReport_Items.Click, CmdReport_Attend.Click, Cmd_Chart.Click, cmdSMS.Click
        ' The caller's conditions come first, then the branch filter. Every piece must start with
        ' " AND", because all of it follows "Code_Class > 0".
        Dim SQL As String = TableName & Filter_Shobe("M_Class")
        If CHB_Date.Checked Then SQL &= " AND M_Class.Date_Class Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        ' Z_List_Noe.ID is placed directly after In, so it has to be a parenthesised list of
        ' codes.
        If CHB_Noe.Checked Then SQL &= " AND M_Class.Code_SL_ClassType In " & Z_List_Noe.ID
        ' The name filter matches the text anywhere in Name_Class. Quotes are doubled so the
        ' literal isn't cut short.
        If CHB_Name.Checked Then SQL &= " AND M_Class.Name_Class Like N'%" & txt_Name.Text.Replace("'", "''") & "%'"
        If CHB_Shobe.Checked Then SQL &= " AND M_Class.Code_Shobe = " & Z_Shobe.Val_ID

        Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select M_Class.* from M_Class Where M_Class.Code_Class > 0 " & SQL) Then Exit Sub

        Select Case sender.Name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.M_Class, Me.Text, Nothing, Nothing), False, True)
            Case CmdReport_Items.Name, CmdReport_Attend.Name
                ' The students or the sessions of the chosen classes.
                Dim Table As String = IIf(sender.Name = CmdReport_Items.Name, "M_Class_Item", "M_Class_Attendance")
                Dim TMP_DTL As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
                ' Only detail rows whose Code_Class is in the filtered view are kept, so every
                ' class condition applies to them as well.
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_DTL & " AS Select " & Table & ".* from " & Table & " Where " & Table & ".Code_Class In (Select Code_Class From " & TMP_Table & ")") Then Exit Select
                MDL_Form_Load(Me, New Frm_Prv(TMP_DTL, IIf(sender.Name = CmdReport_Items.Name, Frm_Prv.Enum_Noe_Prv.M_Class_Items, Frm_Prv.Enum_Noe_Prv.M_Class_Attend), sender.Text, Nothing, Nothing), False, True)
                ' The detail view is dropped right after its preview. The class view is dropped at
                ' the end of the handler.
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_DTL)
            Case Cmd_Chart.Name
                Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' Price is always 0 because classes carry no amount. MDL_Chart_Load therefore gets
                ' False and a count unit, not a currency.
                Dim SQL_Chart As String = " Create View " & TMP_Chart & " AS Select 0 as Price,Date_Class as Date_Chart"
                SQL_Chart &= ",dbo.Get_Child(Code_SL_ClassType) as [نوع کلاس],Jalase_Class as [تعداد جلسات],dbo.Get_Name_Shobe(Code_Shobe) as [شعبه] From " & TMP_Table
                If Not E_Data.ExecuteNonquery(Me, SQL_Chart) Then Exit Select
                Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, False, "کلاس")
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
            Case cmdSMS.Name
                ' The students of the chosen classes.
                Dim TMP_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' IS_Man = 1 picks the first title, and any other value picks the second. There is
                ' one row per M_Class_Item, so a student in two chosen classes appears twice, with
                ' Code_SMS2 telling the classes apart. Mobiles of three characters or fewer are
                ' left out.
                Dim SQL_SMS As String = "Select A.Code_MA as Code_SMS,Case A.IS_Man When 1 then N'جناب آقای' else N'سرکار خانم' end as Onvan,A.Name_M + ' ' + A.Fame_M as Name_SMS,A.Mobile_MA as Mobile,I.Code_Class as Code_SMS2," & CInt(Noe_Form) & " as Noe_Form" &
                                        " From M_Class_Item I Inner Join M_Afrad A On I.Code_MA = A.Code_MA Where I.Code_Class In (Select Code_Class From " & TMP_Table & ") AND len(A.Mobile_MA) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_SMS & " AS " & SQL_SMS) Then Exit Select
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_SMS, My.Forms.MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Noe_Form), Nothing, Nothing), True, True)
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_SMS)
        End Select
        ' The class view is dropped last, after every branch, including the ones that exit their
        ' Select early.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
    End Sub

End Class
