' Builds a filter form over K_Sandogh rows. The constructor prepares the controls and counts the
' K_Khayer rows that match the filter held by a shared Frm_G_Khayer dialog. Check boxes enable
' their matching criteria controls, and one click handler turns every checked criterion into an
' SQL WHERE fragment. That fragment, plus a subquery limiting Code_KH to the K_Khayer filter,
' either becomes SQL_Filter for a caller in selection mode or drives a report, chart, follow-up
' form or SMS list. The report, chart and SMS paths create views named by E_Public.Get_TMP_Name
' and run Del_Filde on them after the opened form or chart returns.
Imports ESH.Public
Imports ESH.SMS
Public Class Frm_G_Sandogh
  ''' <summary>
  ''' A caller reads this after the form closes with OK in selection mode. Until then it holds the
  ''' default BGN = 1 condition plus Filter_Shobe for K_Sandogh, and CmdReport_Click replaces it
  ''' with the full built condition.
  ''' </summary>
  Public SQL_Filter As String = " AND K_Sandogh.BGN = 1 " & Filter_Shobe("K_Sandogh")
  ''' <summary>
  ''' Created once per form, so the K_Khayer filter chosen in this dialog persists between clicks of
  ''' Cmd_Filter.
  ''' </summary>
  Dim xfrm As New Frm_G_Khayer(True, Z_SH.Noe_SMA.K_Khayer_KM)
  ''' <summary>
  ''' Extra K_Khayer conditions, appended after Code_KH &gt; 0 both for the count in txtFilter and
  ''' for the Code_KH subquery in CmdReport_Click, so it must be empty or start with AND.
  ''' </summary>
  Dim SQL_Filter_KH As String = ""

  Public Sub New(Optional ByVal IS_Filter As Boolean = False, Optional ByVal Noe_Khayer As Z_SH.Noe_SMA = Z_SH.Noe_SMA.K_Sandogh)
    ' This call is required by the designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
    Z_Costume1.Z_Costume_Load(True)
    CMB_BGN.SelectedIndex = 0
    Z_Date_Az_D1.Reset()
    Z_Date_Ta_D1.Reset()

    ' Runs before the selection-mode changes, so txtFilter shows the count for the dialog's
    ' starting filter.
    Filter_Data()

    If IS_Filter = True Then
      ' CmdReport_Click compares CmdReport.Text with this same string to detect selection mode, so
      ' both must change together.
      CmdReport.Text = "انتخاب"
      Z_Sandogh.Noe_Form = Noe_Khayer
      CmdReport_Komak.Visible = False
      cmdReport_Not.Visible = False
      cmdReport_Tamas.Visible = False
      cmdSMS.Visible = False
      cmdEmail.Visible = False
      Cmd_Chart.Visible = False
    End If

    ' The first column is a bit set to 0 for every row and named '...'; Z_Select_Tree_ADD.ID()
    ' later supplies the list used with ADD_Code In.
    Z_Select_Tree_ADD.Set_New("آدرسها", "Select Distinct cast(0 as bit) as '...', Code_ST_ADD as [کد],Name_ST_ADD as [عنوان],Code_ST_GH as GH" & _
                    " from ST_ADD Where Code_ST_ADD > 0 ")
  End Sub
  Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    Shobe_Report_Load(CHB_Shobe, Z_Shobe)
  End Sub
  ''' <summary>
  ''' Matches the sender's Name against each check box; sender is Object, so Name and Checked
  ''' resolve by late binding. Each listed case keeps its criteria control enabled exactly while its
  ''' box is checked.
  ''' </summary>
  Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Shobe.CheckedChanged, CHB_Jop.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Moaref.CheckedChanged, CHB_Mohal.CheckedChanged, CHB_Masir.CheckedChanged, CHB_Khayerin.CheckedChanged, CHB_Jazb.CheckedChanged, CHB_ADD.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Shive.CheckedChanged, CHB_Onvan.CheckedChanged
    Select Case sender.name
      Case CHB_Khayerin.Name
        Z_Sandogh.Enabled = sender.Checked
      Case CHB_ADD.Name
        Z_Select_Tree_ADD.Enabled = sender.Checked
      Case CHB_Noe.Name
        Z_List_Noe.Enabled = sender.Checked
      Case CHB_Jazb.Name
        Z_List_Jazb.Enabled = sender.Checked
      Case CHB_Mohal.Name
        Z_List_Mohal.Enabled = sender.Checked
      Case CHB_Masir.Name
        Z_List_Masir.Enabled = sender.Checked
      Case CHB_Onvan.Name
        Z_List_Onvan.Enabled = sender.Checked
      Case CHB_Shive.Name
        Z_List_Shive.Enabled = sender.Checked
      Case CHB_Tahsildar.Name
        Z_Tahsildar.Enabled = sender.Checked
      Case CHB_Shobe.Name
        Z_Shobe.Enabled = sender.Checked
    End Select
  End Sub
  ''' <summary>
  ''' Same pattern for range and value criteria, where one box enables both ends of a range together
  ''' with their labels.
  ''' </summary>
  Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_BGN.CheckedChanged, CHB_C_Shive.CheckedChanged, CHB_C_BGN.CheckedChanged, CHB_D1.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_D2.CheckedChanged, CHB_Code_CC.CheckedChanged, CHB_Code_SS.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Radif.CheckedChanged
    Select Case sender.name
      Case CHB_D1.Name
        Z_Date_Az_D1.Enabled = sender.Checked
        Z_Date_Ta_D1.Enabled = sender.Checked
        lblaz_D1.Enabled = sender.Checked
        lblta_D1.Enabled = sender.Checked
      Case CHB_D2.Name
        Z_Date_Az_D2.Enabled = sender.Checked
        Z_Date_Ta_D2.Enabled = sender.Checked
        lblaz_D2.Enabled = sender.Checked
        lblta_D2.Enabled = sender.Checked
      Case CHB_Hesab.Name
        Z_Hesab_K1.Enabled = sender.Checked
        Z_Hesab_K2.Enabled = sender.Checked
        lblaz_Hesab.Enabled = sender.Checked
        lblTa_Hesab.Enabled = sender.Checked
      Case CHB_C_BGN.Name
        CMB_BGN.Enabled = sender.Checked
      Case CHB_C_Shive.Name
        CMB_Modat_K.Enabled = sender.Checked
      Case CHB_Code_SS.Name
        txtSS1.Enabled = sender.Checked
        txtSS2.Enabled = sender.Checked
        lblaz_SS.Enabled = sender.Checked
        lblTa_SS.Enabled = sender.Checked
      Case CHB_Code_CC.Name
        txtCC1.Enabled = sender.Checked
        txtCC2.Enabled = sender.Checked
        lblaz_CC.Enabled = sender.Checked
        lblTa_CC.Enabled = sender.Checked
      Case CHB_BGN.Name
        Z_List_BGN.Enabled = sender.Checked
      Case CHB_Matn.Name
        txt_Matn.Enabled = sender.Checked
      Case CHB_Radif.Name
        txtRadif1.Enabled = sender.Checked
        txtRadif2.Enabled = sender.Checked
        Lblaz_Radif.Enabled = sender.Checked
        lblTa_Radif.Enabled = sender.Checked
    End Select
  End Sub
  Private Sub Cmd_Filter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Filter.Click
    ' Only an OK result refreshes SQL_Filter_KH and the count; cancelling keeps the previous
    ' K_Khayer filter.
    If xfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
      Filter_Data()
    End If
  End Sub
  Private Sub Filter_Data()
    SQL_Filter_KH = xfrm.SQL_Filter
    ' Shows the number of K_Khayer rows with Code_KH > 0 that pass the current K_Khayer filter.
    txtFilter.Text = E_Data.Find_Data(Me, "Select Count(*) from K_Khayer Where K_Khayer.Code_KH > 0 " & SQL_Filter_KH)
  End Sub
  Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, CmdReport_Komak.Click, cmdReport_Not.Click, cmdSMS.Click, cmdReport_Tamas.Click
    Try
      ' Starts from the branch filter; each checked criterion then appends a clause beginning with
      ' AND, so the clauses join correctly in any combination.
      Dim SQL As String = Filter_Shobe("K_Sandogh")
      If CHB_Shobe.Checked = True Then SQL += " AND K_Sandogh.Code_Shobe = " & Z_Shobe.Val_ID()
      If CHB_Khayerin.Checked = True Then SQL += " AND K_Sandogh.Code_S = " & Z_Sandogh.Val_ID()
      If CHB_Onvan.Checked = True Then SQL += " AND K_Sandogh.Code_SL_Onvan In " & Z_List_Onvan.ID()
      If CHB_Masir.Checked = True Then SQL += " AND K_Sandogh.Code_SL_Masir In " & Z_List_Masir.ID()
      If CHB_Mohal.Checked = True Then SQL += " AND K_Sandogh.Code_SL_Mohal In " & Z_List_Mohal.ID()
      If CHB_Jazb.Checked = True Then SQL += " AND K_Sandogh.Code_SL_Jazb In " & Z_List_Jazb.ID()
      If CHB_Noe.Checked = True Then SQL += " AND K_Sandogh.Code_SL_Noe In " & Z_List_Noe.ID()
      If CHB_Shive.Checked = True Then SQL += " AND K_Sandogh.Code_SL_Shive In " & Z_List_Shive.ID()
      If CHB_Tahsildar.Checked = True Then SQL += " AND K_Sandogh.Code_KT = " & Z_Tahsildar.Val_ID()

      If CHB_ADD.Checked = True Then SQL += " AND K_Sandogh.ADD_Code in " & Z_Select_Tree_ADD.ID()

      ' Date bounds are compared as quoted text with single quotes doubled, and Between includes
      ' both ends.
      If CHB_D1.Checked = True Then SQL += " AND K_Sandogh.Date_S Between '" & Z_Date_Az_D1.Text.Replace("'", "''") & "' AND '" & Z_Date_Ta_D1.Text.Replace("'", "''") & "' "
      If CHB_D2.Checked = True Then SQL += " AND K_Sandogh.Date_BGN Between '" & Z_Date_Az_D2.Text.Replace("'", "''") & "' AND '" & Z_Date_Ta_D2.Text.Replace("'", "''") & "' "
      If CHB_BGN.Checked = True Then SQL += " AND K_Sandogh.Code_SL_BGN In " & Z_List_BGN.ID()

      If CHB_Hesab.Checked = True Then SQL += " AND K_Sandogh.Code_HS Between " & Z_Hesab_K1.Val_ID() & " AND " & Z_Hesab_K2.Val_ID()
      ' Index 0 gives BGN =1 and any other index gives BGN >1; for example, selecting the second
      ' entry yields " AND K_Sandogh.BGN >1".
      If CHB_C_BGN.Checked = True Then SQL += " AND K_Sandogh.BGN " & IIf(CMB_BGN.SelectedIndex = 0, "=1", ">1")
      If CHB_C_Shive.Checked = True Then SQL += " AND K_Sandogh.Modat = " & CMB_Modat_K.Modat

      ' Numeric bounds from Z_Val are inserted unquoted.
      If CHB_Code_SS.Checked = True Then SQL += " AND K_Sandogh.Code_SS Between " & txtSS1.Z_Val & " AND " & txtSS2.Z_Val
      If CHB_Code_CC.Checked = True Then SQL += " AND K_Sandogh.Code_S Between " & txtCC1.Z_Val & " AND " & txtCC2.Z_Val

      If CHB_Radif.Checked = True Then SQL += " AND K_Sandogh.Radif Between " & txtRadif1.Z_Val & " AND " & txtRadif2.Z_Val
      If CHB_Matn.Checked = True Then SQL += " AND K_Sandogh.Matn_S Like '%" & txt_Matn.Text.Replace("'", "''") & "%'"
      SQL += Z_Costume1.SQL_Report()

      ' Keeps only rows whose Code_KH is among the K_Khayer rows chosen through xfrm; with an
      ' empty SQL_Filter_KH, that means every K_Khayer row with Code_KH > 0.
      Dim SQL_Base As String = SQL & " AND K_Sandogh.Code_KH In (Select Code_KH From K_Khayer Where K_Khayer.Code_KH > 0 " & SQL_Filter_KH & ")"
      If CmdReport.Text = "انتخاب" Then
        SQL_Filter = SQL_Base
        ' In selection mode the caller receives SQL_Base through SQL_Filter, and no report runs.
        DialogResult = Windows.Forms.DialogResult.OK
        Exit Sub
      End If
      If sender.name = CmdReport.Name OrElse sender.name = Cmd_Chart.Name Then
        Dim TMP_Table As String = E_Public.Get_TMP_Name
        ' The view holds K_Sandogh rows with Code_S > 0 that match SQL_Base, with Filter_Shobe
        ' appended once more; a failed statement ends the handler.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS SELECT K_Sandogh.* FROM K_Sandogh Where K_Sandogh.Code_S> 0 " & SQL_Base & Filter_Shobe("K_Sandogh")) Then Exit Sub

        If sender.name = CmdReport.Name Then
          MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.K_Sandogh, Me.Text))
        Else
          ' A second view over the first turns codes into names for charting. Its column headings
          ' reuse the check box captions with colons removed, and Price is the constant 0 on each
          ' row.
          Dim TMP_Chart_View As String = E_Public.Get_TMP_Name
          Dim SQL_Chart_View As String
          SQL_Chart_View = " Create View " & TMP_Chart_View & " AS Select 0 as Price,Date_S as Date_Chart"
          SQL_Chart_View += ",dbo.Get_Child(Code_SL_Masir) as [" & CHB_Masir.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Child(Code_SL_Noe) as [" & CHB_Noe.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Child(Code_SL_Mohal) as [" & CHB_Mohal.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Child(Code_SL_Onvan) as [" & CHB_Onvan.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Child(Code_SL_Jazb) as [" & CHB_Jazb.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_ADD(ADD_Code,'',0,0) as [" & CHB_ADD.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Name_HS(Code_HS) as [" & CHB_Hesab.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Name_Shobe(Code_Shobe)  as [" & CHB_Shobe.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Child(Code_SL_BGN) as [علت بایگانی]"
          SQL_Chart_View += ",dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] "
          ' Takes the first four characters of Date_S, so rows are grouped by that prefix.
          SQL_Chart_View += ",Left(Date_S,4) as [" & CHB_D1.Text.Replace(":", "") & "]"
          SQL_Chart_View += ",dbo.Get_Modat(Modat) as [مدت تخلیه]"
          SQL_Chart_View += " From " & TMP_Table & " AS T "
          If Not E_Data.ExecuteNonquery(Me, SQL_Chart_View) Then Exit Sub
          MDL_Chart_Load(Me, TMP_Chart_View, , "صندوق")
          ' The chart view selects from TMP_Table, so it is passed to Del_Filde before TMP_Table
          ' is.
          If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart_View) Then Exit Sub
        End If

        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table) Then Exit Sub

      ElseIf sender.name = CmdReport_Komak.Name Then
        ' Each of these forms receives SQL_Base with a leading space.
        MDL_Form_Load(Me, New Frm_G_Takhlie(" " & SQL_Base), True)

      ElseIf sender.name = cmdReport_Not.Name Then
        MDL_Form_Load(Me, New Frm_G_Takhlie_Not(" " & SQL_Base), True)

      ElseIf sender.name = cmdReport_Tamas.Name Then
        MDL_Form_Load(Me, New Frm_G_Tamas(Z_SH.Noe_SMA.K_Sandogh, " " & SQL_Base), True)

      ElseIf sender.name = cmdSMS.Name Then
        Dim TMP_Table As String = E_Public.Get_TMP_Name
        ' The view ends in a WHERE clause, so SQL_Base, which begins with AND, can be appended
        ' directly. Code_S fills both Code_SMS and Code_SMS2, and Noe_Form is fixed at 12.
        Dim SQL_View As String = "Select Code_S as Code_SMS,dbo.Get_Child(Code_SL_Onvan) as Onvan " & _
        ",  Name_S + ' ' + Fame_S as Name_SMS, Mobile" & _
        ",Code_S as Code_SMS2,12 as Noe_Form From K_Sandogh Where len(Mobile) > 3 "
        ' Only rows whose Mobile is longer than 3 characters are listed.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS " & SQL_View & SQL_Base) Then Exit Sub
        ' The list from MDL_SMS_Set_List is passed to frm_SMS_All together with the view name and
        ' the main form's Z_SMS1.
        Dim SMS As Magic_SMS() = MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Sandogh)
        Dim frm As New ESH.SMS.frm_SMS_All(TMP_Table, My.Forms.MdiMainForm.Z_SMS1, SMS)
        MDL_Form_Load(Me, frm, True)
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table) Then Exit Sub
      End If
    Catch ex As Exception
      ' Any exception raised while building SQL or opening forms goes to E_Error.Error_Box instead
      ' of propagating.
      E_Error.Error_Box(ex, Me, True)
    End Try
  End Sub
End Class
