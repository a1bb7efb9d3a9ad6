Imports ESH.Public
Imports ESH.SMS

''' <summary>
''' The calls' report (R_Tamas): every call from the menu (S_Tamas), or the calls of the donors
''' (K_Khayer), the boxes' owners (K_Sandogh) or the families' members (M_Madad) that the caller's
''' conditions keep; a filter per check box, then the report, the referrals of the calls, a chart, SMS.
''' </summary>
Public Class Frm_G_Tamas

    Private TableName As String

    ''' <summary>
    ''' InitializeComponent runs first here. The Select turns the caller's conditions on another
    ''' table into an In subquery on R_Tamas. For K_Sandogh, calls are matched through the box's
    ''' Code_KH. For M_Madad, members are joined to their family so that the conditions may name
    ''' M_Madad columns, then matched on Code_MA. Other kinds pass the text unchanged as conditions
    ''' on R_Tamas. With a Nothing argument, each subquery keeps every row whose key is above zero.
    ''' </summary>
    Public Sub New(ByVal Noe_Form As Z_SH.Noe_SMA, Optional ByVal TableName As String = Nothing)
        InitializeComponent()
        Select Case Noe_Form
            Case Z_SH.Noe_SMA.K_Khayer
                Me.TableName = " AND R_Tamas.Code_KH In (Select K_Khayer.Code_KH From K_Khayer Where K_Khayer.Code_KH > 0 " & TableName & ")"
            Case Z_SH.Noe_SMA.K_Sandogh
                Me.TableName = " AND R_Tamas.Code_KH In (Select K_Sandogh.Code_KH From K_Sandogh Where K_Sandogh.Code_S > 0 " & TableName & ")"
            Case Z_SH.Noe_SMA.M_Madad
                Me.TableName = " AND R_Tamas.Code_MA In (Select M_Afrad.Code_MA From M_Afrad Inner Join M_Madad On M_Afrad.Code_M = M_Madad.Code_M Where M_Afrad.Code_MA > 0 " & TableName & ")"
            Case Else
                Me.TableName = TableName
        End Select
    End Sub

    ''' <summary>
    ''' Both ends of the date range are reset.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
        Shobe_Report_Load(CHB_Shobe, Z_Shobe)
    End Sub

    ''' <summary>
    ''' Every filter box of this form goes through this handler. Each Case enables the inputs tied
    ''' to one box.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Name.CheckedChanged, CHB_Tel.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Shobe.CheckedChanged
        Select Case sender.Name
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Name.Name : txt_Name.Enabled = sender.Checked
            Case CHB_Tel.Name : txt_Tel.Enabled = sender.Checked
            Case CHB_Matn.Name : txt_Matn.Enabled = sender.Checked
            Case CHB_Shobe.Name : Z_Shobe.Enabled = sender.Checked
        End Select
    End Sub

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, CmdReport_Erja.Click, Cmd_Chart.Click, cmdSMS.Click
        ' The constructor's condition comes first, and each filter below adds another AND clause.
        Dim SQL As String = TableName
        If CHB_Date.Checked Then SQL &= " AND R_Tamas.Date_R_Tamas Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Name.Checked Then SQL &= " AND R_Tamas.Name_R_Tamas Like N'%" & txt_Name.Text.Replace("'", "''") & "%'"
        ' The phone is matched as a substring, with no N prefix.
        If CHB_Tel.Checked Then SQL &= " AND R_Tamas.Tel_R_Tamas Like '%" & txt_Tel.Text.Replace("'", "''") & "%'"
        If CHB_Matn.Checked Then SQL &= " AND R_Tamas.Matn_R_Tamas Like N'%" & txt_Matn.Text.Replace("'", "''") & "%'"
        If CHB_Shobe.Checked Then SQL &= " AND R_Tamas.Code_Shobe = " & Z_Shobe.Val_ID

        ' BGN 10 and above are the records the lists leave out.
        Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' If creating the view fails, the Sub exits before any branch, so nothing is shown and
        ' nothing needs cleanup.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select R_Tamas.* from R_Tamas Where R_Tamas.Code_R_Tamas > 0 AND R_Tamas.BGN < 10 " & SQL) Then Exit Sub

        Select Case sender.Name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.S_Tamas, Me.Text, Nothing, Nothing), False, True)
            Case CmdReport_Erja.Name
                Dim TMP_Erja As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
                ' The referrals view keeps the R_Erja rows whose call is in TMP_Table, so every
                ' filter above carries over to it. The preview is titled with the button's text.
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Erja & " AS Select R_Erja.* from R_Erja Where R_Erja.Code_R_Tamas In (Select Code_R_Tamas From " & TMP_Table & ")") Then Exit Select
                MDL_Form_Load(Me, New Frm_Prv(TMP_Erja, Frm_Prv.Enum_Noe_Prv.S_Erja, CmdReport_Erja.Text, Nothing, Nothing), False, True)
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Erja)
            Case Cmd_Chart.Name
                Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart is dated by the call date. It groups by type, reason, result, user and
                ' branch.
                Dim SQL_Chart As String = " Create View " & TMP_Chart & " AS Select 0 as Price,Date_R_Tamas as Date_Chart"
                SQL_Chart &= ",dbo.Get_Child(Code_SL_Noe) as [نوع تماس],dbo.Get_Child(Code_SL_Elat) as [علت تماس],dbo.Get_Child(Code_SL_Natije) as [نتیجه تماس]"
                SQL_Chart &= ",dbo.Get_Name_User(Code_User) as [کاربر],dbo.Get_Name_Shobe(Code_Shobe) as [شعبه] From " & TMP_Table
                If Not E_Data.ExecuteNonquery(Me, SQL_Chart) Then Exit Select
                Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, False, "تماس")
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
            Case cmdSMS.Name
                ' The callers whose number is a mobile one.
                Dim TMP_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' This form has no title for the caller, so Onvan is an empty literal. The
                ' caller's phone serves as Mobile. A NULL phone fails the Like test and is left
                ' out.
                Dim SQL_SMS As String = "Select Code_R_Tamas as Code_SMS,'' as Onvan,Name_R_Tamas as Name_SMS,Tel_R_Tamas as Mobile,Code_R_Tamas as Code_SMS2," & CInt(Z_SH.Noe_SMA.S_Tamas) & " as Noe_Form From " & TMP_Table & " Where Tel_R_Tamas Like '09%'"
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_SMS & " AS " & SQL_SMS) Then Exit Select
                ' The recipient list comes from MDL_SMS_Set_List with the same S_Tamas kind that
                ' is written into Noe_Form.
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_SMS, My.Forms.MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.S_Tamas), Nothing, Nothing), True, True)
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_SMS)
        End Select
        ' This runs after every branch, including one left by Exit Select.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
    End Sub

End Class
