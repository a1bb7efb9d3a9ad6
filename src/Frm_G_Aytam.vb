' Builds a filtered report over K_Aytam rows from the user's choices on this form. Each checkbox
' enables its group of inputs and decides whether its condition is added. Filter fragments from
' two reusable dialog forms are held in fields and refreshed by L_Data. One click handler turns
' the checked conditions into a temporary view joined to K_Khayer, M_Afrad and M_Madad. It then
' passes the view name to a preview, a receipt form, a chart or an SMS form, and finally runs
' Del_Filde on the view.
Imports ESH.Public

Public Class Frm_G_Aytam
    ''' <summary>
    ''' Placed right after "Where Code_K_Aytam &gt; 0", so it must be Nothing, which concatenates as
    ''' an empty string, or begin with a connector such as " AND ".
    ''' </summary>
    Private TableName As String
    Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Loading both filter counts here fills the SQL_Filter fields from the dialogs' initial state
    ''' before any report is built.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CMB_Modat_K.SelectedIndex = 0
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()
        L_Data(True)
        L_Data(False)
        Shobe_Report_Load(CHB_Shobe, Z_Shobe)
    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     CHB_Contact.CheckedChanged, CHB_Shobe.CheckedChanged, CHB_Date2.CheckedChanged, CHB_Shive.CheckedChanged, CHB_Hesab2.CheckedChanged, _
    CHB_Mojavez.CheckedChanged, CHB_Date.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_Tahsildar.CheckedChanged

        ' One handler serves every checkbox and dispatches on the sender's name. The same Checked
        ' values later decide which clauses CmdReport_Click adds. Initial Enabled states are not
        ' set here, only on change.
        Dim name = sender.name
        If name = CHB_Contact.Name Then
            txtCode1.Enabled = CType(sender, CheckBox).Checked
            txtCode2.Enabled = CType(sender, CheckBox).Checked
            lblAz1.Enabled = CType(sender, CheckBox).Checked
            lblTa1.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Hesab.Name Then

            Z_Hesab1.Enabled = CType(sender, CheckBox).Checked
            Z_Hesab2.Enabled = CType(sender, CheckBox).Checked
            lblHesab_AZ.Enabled = CType(sender, CheckBox).Checked
            lblHesab_Ta.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Hesab2.Name Then

            Z_Hesab3.Enabled = CType(sender, CheckBox).Checked
            Z_Hesab4.Enabled = CType(sender, CheckBox).Checked
            lblHesab2_AZ.Enabled = CType(sender, CheckBox).Checked
            lblHesab2_Ta.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Mojavez.Name Then

            Z_Price_1.Enabled = CType(sender, CheckBox).Checked
            Z_Price_2.Enabled = CType(sender, CheckBox).Checked
            lblAz_KH.Enabled = CType(sender, CheckBox).Checked
            lblTa_KH.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Date.Name Then

            Z_Date1.Enabled = CType(sender, CheckBox).Checked
            Z_Date2.Enabled = CType(sender, CheckBox).Checked
            lblAz3.Enabled = CType(sender, CheckBox).Checked
            lblTa3.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Date2.Name Then

            Z_Date3.Enabled = CType(sender, CheckBox).Checked
            Z_Date4.Enabled = CType(sender, CheckBox).Checked
            lblaz_D2.Enabled = CType(sender, CheckBox).Checked
            lblTa_D2.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Tahsildar.Name Then
            Z_Tahsildar.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Shive.Name Then
            Z_List_Shive.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Noe.Name Then
            CMB_Modat_K.Enabled = CType(sender, CheckBox).Checked
        ElseIf name = CHB_Shobe.Name Then
            Z_Shobe.Enabled = CType(sender, CheckBox).Checked
        End If
    End Sub
    ''' <summary>
    ''' Each checked option appends an " AND ..." clause to Sql. For example, with CHB_Contact
    ''' checked and codes 10 and 20, it adds " AND K_Aytam.Code_K_Aytam Between 10 AND 20". Val
    ''' turns non-numeric text into 0, so an empty box gives "Between 0 AND 0".
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, _
     cmdSMS.Click, Cmd_Chart.Click, CmdReport_Pardkht.Click

        Dim Sql As String
        ' Filter_Shobe("K_Aytam") is included here and again at the end of the view's WHERE
        ' clause.
        Sql = TableName & Filter_Shobe("K_Aytam")
        If CHB_Shobe.Checked Then Sql += " AND K_Aytam.Code_Shobe = " & Z_Shobe.Val_ID

        If CHB_Contact.Checked Then
            Sql += " AND K_Aytam.Code_K_Aytam Between " & Val(txtCode1.Z_Val) & " AND " & Val(txtCode2.Z_Val)
        End If


        If CHB_Hesab.Checked Then
            Sql = Sql & " AND K_Aytam.Code_HS_D Between " & Val(Z_Hesab1.ID) & " AND " & Val(Z_Hesab2.ID)
        End If
        If CHB_Hesab2.Checked Then
            Sql = Sql & " AND K_Aytam.Code_HS_H Between " & Val(Z_Hesab3.ID) & " AND " & Val(Z_Hesab4.ID)
        End If

        If CHB_Mojavez.Checked Then
            Sql += " AND K_Aytam.Price_K_Aytam Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        End If
        If CHB_Date.Checked Then
            ' Single quotes are doubled so the date text stays inside its SQL literal. Between is
            ' inclusive at both ends.
            Sql += " AND K_Aytam.Date_K_Aytam_Az Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        End If
        If CHB_Date2.Checked Then
            Sql += " AND K_Aytam.Date_K_Aytam_Ta Between '" & Replace(Z_Date3.Text, "'", "''") & "' AND '" & Replace(Z_Date4.Text, "'", "''") & "' "
        End If
        If CHB_Tahsildar.Checked Then
            Sql += " AND K_Aytam.Code_KT = " & Z_Tahsildar.Val_ID
        End If
        If CHB_Shive.Checked Then
            ' Whatever Z_List_Shive.ID("") returns follows "In" directly, so it has to be a
            ' parenthesised list.
            Sql += " AND K_Aytam.Code_SL_Shive In " & Z_List_Shive.ID("")
        End If
        If CHB_Noe.Checked Then
            Sql += " AND K_Aytam.Modat_Aytam = " & CMB_Modat_K.Modat

        End If
        ' The dialog filters go last. They hold whatever L_Data last copied, or empty strings.
        Sql = Sql & SQL_Filter_K & SQL_Filter_M & SQL_Filter_MA

        ' Each report gets its own view name. If creating the view fails, the method exits before
        ' any branch, so nothing is dropped.
        Dim TMP_Name = E_Public.Get_TMP_Name("CR_Rpt_", False)
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Name & " AS Select K_Aytam.* from K_Aytam " & _
     " inner Join K_Khayer On K_Aytam.Code_KH=K_Khayer.Code_KH " & _
        "  inner Join M_Afrad On K_Aytam.Code_MA=M_Afrad.Code_MA" & _
        " inner Join M_Madad On M_Afrad.Code_M=M_Madad.Code_M" & _
     " Where Code_K_Aytam > 0 " & Sql & _
     Filter_Shobe("K_Aytam")) Then Exit Sub

        ' Every branch reads the temporary view, and it is dropped only after this Select ends.
        Select Case sender.name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(TMP_Name, Frm_Prv.Enum_Noe_Prv.K_Aytam, Me.Text, Nothing, Nothing), False, True)
            Case CmdReport_Pardkht.Name
                MDL_Form_Load(Me, New Frm_G_K_Ghabz(" And Code_K_Aytam in(Select Code_K_Aytam From " & TMP_Name & ")"), True, True)
            Case Cmd_Chart.Name
                Dim CR_Name = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart view is built on the temporary view, so it is dropped inside this
                ' branch before TMP_Name is. If its creation fails, Exit Select skips the chart
                ' and its drop, but TMP_Name is still dropped.
                Dim SQL_C As String = " Create View " & CR_Name & " AS Select Cast(Price_K_Aytam as bigint) as Price,Date_K_Aytam_Az as Date_Chart "
                SQL_C += ",dbo.Get_Name_HS(Code_HS_D) as [سرفصل درآمد]"
                SQL_C += ",dbo.Get_Name_HS(Code_HS_H) as [سرفصل هزینه]"
                SQL_C += ",dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت]"
                SQL_C &= " From " & TMP_Name & " "

                If Not E_Data.ExecuteNonquery(Me, SQL_C) Then Exit Select
                MDL_Chart_Load(Me, CR_Name, True, "ریال")
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & CR_Name) Then Exit Select
            Case cmdSMS.Name
                Dim CR_Name = E_Public.Get_TMP_Name("C_Rpt_", False)

                Dim SQL_C As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan , "
                ' Only customers whose Mobile is longer than three characters are kept. The
                ' literal 22 is emitted as a constant Noe_Form column.
                SQL_C += " K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Aytam as Code_SMS2," & 22 & " as Noe_Form"
                SQL_C &= " From " & TMP_Name & " K_Aytam Inner Join K_Khayer K On K.Code_KH = K_Aytam.Code_KH Where len(K.Mobile) > 3 "

                If Not E_Data.ExecuteNonquery(Me, " Create View " & CR_Name & " AS " & SQL_C) Then Exit Select
                Dim Filds = Mdls_SMS.MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Aytam)
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(CR_Name, MdiMainForm.Z_SMS1, Filds, Nothing, Nothing), True, True)
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & CR_Name) Then Exit Select
        End Select
        ' Runs after every branch, including one left early by Exit Select; the result is ignored.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Name) Then
        End If
    End Sub
    ''' <summary>
    ''' Both dialogs are created once with this form, so their filter settings persist between
    ''' openings.
    ''' </summary>
    Dim xFrm_K As New Frm_G_Khayer(True, Z_SH.Noe_SMA.K_Khayer_KM)
    Dim xFrm_M As New Frm_G_Madad(True)
    ''' <summary>
    ''' Only OK refreshes the fragments. Cancel keeps the previous ones.
    ''' </summary>
    Private Sub Cmd_Filter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Filter.Click
        If xFrm_K.ShowDialog() = DialogResult.OK Then
            L_Data(True)
        End If
    End Sub
    ''' <summary>
    ''' Empty until L_Data copies the dialogs' filters.
    ''' </summary>
    Dim SQL_Filter_K As String = ""
    Dim SQL_Filter_M As String = ""
    Dim SQL_Filter_MA As String = ""
    ''' <summary>
    ''' True copies xFrm_K's filter and shows how many K_Khayer rows match. False copies both of
    ''' xFrm_M's filters and counts matching M_Afrad rows joined to M_Madad.
    ''' </summary>
    Private Sub L_Data(ByVal IS_Khayer As Boolean)
        If IS_Khayer Then
            SQL_Filter_K = xFrm_K.SQL_Filter
            txtFilter.Text = E_Data.Find_Data(Me, "Select Count(*) from K_Khayer Where Code_KH > 0 " & SQL_Filter_K)
        Else
            SQL_Filter_M = xFrm_M.SQL_Filter
            SQL_Filter_MA = xFrm_M.SQL_Filter2
            txtFilter2.Text = E_Data.Find_Data(Me, "Select Count(M_Afrad.Code_MA) from M_Madad inner Join M_Afrad On M_Madad.Code_M = M_Afrad.Code_M  Where M_madad.Code_M > 0 " & SQL_Filter_M & SQL_Filter_MA)
        End If
    End Sub


    ''' <summary>
    ''' As with Cmd_Filter, a result other than OK leaves SQL_Filter_M and SQL_Filter_MA unchanged.
    ''' </summary>
    Private Sub Cmd_Filter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Filter2.Click
        If xFrm_M.ShowDialog() = DialogResult.OK Then
            L_Data(False)
        End If
    End Sub
End Class
