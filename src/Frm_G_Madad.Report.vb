Imports ESH.Public
Imports ESH.SMS

''' <summary>
''' The families' report and, with IS_Filter, the family filter of the pension slips, the orphan sponsors
''' and the aid lists: SQL_Filter holds the conditions on M_Madad, SQL_Filter2 those on M_Afrad, each
''' " AND ..." after a Where that can see its table. The report buttons hand both to their forms.
''' The boxes whose data has no column in M_Madad or M_Afrad (تحت پوشش، بانک، مبالغ، دوره بازدید، دهک،
''' نحوه و نام و همراه معرف، وضعیت تحصیلی، تاهل، ملیت، دین، بیمه، هزینه تحصیلی، تحت پوشش باشد) only
''' enable their fields.
''' </summary>
Partial Public Class Frm_G_Madad

    ''' <summary>
    ''' Dispatches on the sender's name through late binding. Every handled box has its own case
    ''' except CHB_MO_Mobile, which is the only one that reaches Case Else. Range filters toggle
    ''' both bounds and their two labels, while list, lookup and text filters toggle a single field.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Aele.CheckedChanged, CHB_BGN_D.CheckedChanged, CHB_BGN_L.CheckedChanged, CHB_Classe.CheckedChanged, CHB_D1.CheckedChanged, CHB_D2.CheckedChanged, CHB_Dahak.CheckedChanged, CHB_Dore.CheckedChanged, CHB_MO_Khayer.CheckedChanged, CHB_MO_Mobile.CheckedChanged, CHB_MO_Name.CheckedChanged, CHB_MO_Noe.CheckedChanged, CHB_Mah.CheckedChanged, CHB_Price_AZ_1.CheckedChanged, CHB_Price_AZ_2.CheckedChanged, CHB_Price_AZ_3.CheckedChanged, CHB_Price_AZ_4.CheckedChanged, CHB_Price_AZ_5.CheckedChanged, CHB_Price_AZ_6.CheckedChanged, CHB_Sal.CheckedChanged
        Dim Fields() As Control
        Select Case sender.Name
            Case CHB_D1.Name : Fields = {Z_Date_Az_D1, Z_Date_Ta_D1, lblaz_D1, lblta_D1}
            Case CHB_D2.Name : Fields = {Z_Date_Az_D2, Z_Date_Ta_D2, lblaz_D2, lblta_D2}
            Case CHB_Dore.Name : Fields = {txtDore1, txtDore2, lblaz_Radif, lblTa_Radif}
            Case CHB_Aele.Name : Fields = {txtAele1, txtAele2, lblaz_KM, lblTa_KM}
            Case CHB_Price_AZ_1.Name : Fields = {Z_PriceAZ_1, Z_PriceTa_1, lblaz_D3, lblta_D3}
            Case CHB_Price_AZ_2.Name : Fields = {Z_PriceAZ_2, Z_PriceTa_2, lblaz_D4, lblta_D4}
            Case CHB_Price_AZ_3.Name : Fields = {Z_PriceAZ_3, Z_PriceTa_3, lblaz_Price, lblTa_Price}
            Case CHB_Price_AZ_4.Name : Fields = {Z_PriceAZ_4, Z_PriceTa_4, lblaz_Hesab, lblTa_Hesab}
            Case CHB_Price_AZ_5.Name : Fields = {Z_PriceAZ_5, Z_PriceTa_5, lblAZ_5, Lblta_5}
            Case CHB_Price_AZ_6.Name : Fields = {Z_PriceAZ_6, Z_PriceTa_6, lblAz_6, LblTa_6}
            Case CHB_BGN_D.Name : Fields = {Z_Date_AZ_BGN, Z_Date_TA_BGN, lblaz_BGN, lblTa_BGN}
            Case CHB_Classe.Name : Fields = {txt_CLasse1, txt_CLasse2, lblaz_Classe, lblta_Classe}
            Case CHB_Dahak.Name : Fields = {txt_Dahak1, txt_Dahak2, lblaz_dahak, lblta_dahak}
            Case CHB_Mah.Name : Fields = {Z_Mah_1, Z_Mah_2, lblaz_mah, lblTa_Mah}
            Case CHB_Sal.Name : Fields = {Z_Sal_1, Z_Sal_2, lblaz_Sal, lblta_Sal}
            Case CHB_BGN_L.Name : Fields = {Z_List_BGN}
            Case CHB_MO_Khayer.Name : Fields = {Z_MO_Khayer}
            Case CHB_MO_Noe.Name : Fields = {Z_List_MO_Noe}
            Case CHB_MO_Name.Name : Fields = {txt_MO_Name}
            Case Else : Fields = {TXT_MO_Mobile}
        End Select
        ' Enabled follows Checked both ways, so unchecking a box greys its fields out again.
        ' Filter_M and Filter_A test only the Checked state, never Enabled.
        For Each X As Control In Fields
            X.Enabled = sender.Checked
        Next
    End Sub

    ''' <summary>The conditions of the checked boxes on the family (M_Madad).</summary>
    Private Function Filter_M() As String
        ' Starts from the branch restriction that Filter_Shobe gives for M_Madad. Every condition
        ' after it is appended as " AND ...", so the result only fits after a Where that already
        ' has a first condition.
        Dim SQL As String = Filter_Shobe("M_Madad")
        If CHB_Madad.Checked Then SQL &= " AND M_Madad.Code_M = " & Z_Madad.Val_ID
        If CHB_Elat.Checked Then SQL &= " AND M_Madad.Code_SL_Elat In " & Z_List_Elat.ID
        If CHB_Masir.Checked Then SQL &= " AND M_Madad.Code_SL_Masir In " & Z_List_Masir.ID
        If CHB_Vaziat.Checked Then SQL &= " AND M_Madad.Code_SL_Vaziat In " & Z_List_Vaziat.ID
        If CHB_Maskan.Checked Then SQL &= " AND M_Madad.Code_SL_Maskan In " & Z_List_Maskan.ID
        If CHB_Sahm_M.Checked Then SQL &= " AND M_Madad.Code_SL_Sahm In " & Z_List_Sahm_M.ID
        If CHB_BGN_L.Checked Then SQL &= " AND M_Madad.Code_SL_BGN In " & Z_List_BGN.ID
        If CHB_ADD.Checked Then SQL &= " AND M_Madad.ADD_Code In " & Z_Select_Tree_ADD.ID
        If CHB_Shobe.Checked Then SQL &= " AND M_Madad.Code_Shobe = " & Z_Shobe.Val_ID
        If CHB_MO_Khayer.Checked Then SQL &= " AND M_Madad.Code_KH = " & Z_MO_Khayer.Val_ID
        ' The combo's first item keeps families whose BGN is exactly 1, and any other selection
        ' keeps those whose BGN is above 1.
        If CHB_C_BGN.Checked Then SQL &= " AND M_Madad.BGN " & IIf(CMB_BGN.SelectedIndex = 0, "= 1", "> 1")
        ' List_Khadamat holds the ticked services as "(12,15)": a family has one of the chosen ones.
        If CHB_Khadamat.Checked Then
            Dim Kh As String = ""
            ' Stripping the brackets and splitting on commas turns "(12,15)" into the codes 12 and
            ' 15. Val makes each one a plain number, and an empty list yields the single code 0.
            For Each Code As String In Z_List_Khadamat.ID.Trim("("c, ")"c).Split(","c)
                ' The stored list has its brackets replaced by commas, so "(3,12)" becomes
                ' ",3,12,". The pattern '%,12,%' then matches whole codes only and cannot match
                ' 112.
                Kh &= " OR Replace(Replace(M_Madad.List_Khadamat,'(',','),')',',') Like '%," & Val(Code) & ",%'"
            Next
            ' Kh starts with " OR ", which is four characters, so Substring(4) drops the first OR
            ' and the remaining alternatives go inside one bracketed AND.
            SQL &= " AND (" & Kh.Substring(4) & ")"
        End If
        ' The researcher and the result of the family's investigations (M_Tahghigh of its members).
        If CHB_Mohaghegh.Checked Then SQL &= " AND M_Madad.Code_M In (Select TA.Code_M From M_Tahghigh TG Inner Join M_Afrad TA On TG.Code_MA = TA.Code_MA Where TG.Code_SL_Mohageg In " & Z_List_Mohaghegh.ID & ")"
        If CHB_Natije.Checked Then SQL &= " AND M_Madad.Code_M In (Select TA.Code_M From M_Tahghigh TG Inner Join M_Afrad TA On TG.Code_MA = TA.Code_MA Where TG.Code_SL_Natije In " & Z_List_Natije.ID & ")"
        ' The date bounds are quoted text with quotes doubled, so Between compares strings. Both
        ' bounds need the same fixed-width format as the stored dates.
        If CHB_D1.Checked Then SQL &= " AND M_Madad.Date_Sabt_M Between N'" & Z_Date_Az_D1.Text.Replace("'", "''") & "' AND N'" & Z_Date_Ta_D1.Text.Replace("'", "''") & "' "
        If CHB_D2.Checked Then SQL &= " AND M_Madad.Date_Etebar Between N'" & Z_Date_Az_D2.Text.Replace("'", "''") & "' AND N'" & Z_Date_Ta_D2.Text.Replace("'", "''") & "' "
        If CHB_BGN_D.Checked Then SQL &= " AND M_Madad.Date_BGN Between N'" & Z_Date_AZ_BGN.Text.Replace("'", "''") & "' AND N'" & Z_Date_TA_BGN.Text.Replace("'", "''") & "' "
        If CHB_Classe.Checked Then SQL &= " AND M_Madad.Classe_M Between N'" & txt_CLasse1.Text.Replace("'", "''") & "' AND N'" & txt_CLasse2.Text.Replace("'", "''") & "' "
        ' dbo.Get_Afrad is given the family code and its result is compared with the two bounds.
        ' Val turns a blank or non-numeric bound into 0.
        If CHB_Aele.Checked Then SQL &= " AND dbo.Get_Afrad(M_Madad.Code_M) Between " & Val(txtAele1.Z_Val) & " AND " & Val(txtAele2.Z_Val)
        ' The custom conditions of Z_Costume1 always go last, after every box's condition.
        Return SQL & Z_Costume1.SQL_Report()
    End Function

    ''' <summary>The conditions of the checked boxes on the members (M_Afrad); "" when none is checked.</summary>
    Private Function Filter_A() As String
        ' Unlike Filter_M there is no branch restriction here. The branch is applied through the
        ' M_Madad join, where callers add Filter_M's result.
        Dim SQL As String = ""
        If CHB_Jop.Checked Then SQL &= " AND M_Afrad.Code_SL_Jop In " & Z_List_Jop.ID
        If CHB_Tahsilat.Checked Then SQL &= " AND M_Afrad.Code_SL_Tahsilat In " & Z_List_Tahsilat.ID
        If CHB_Sahm.Checked Then SQL &= " AND M_Afrad.Code_SL_Sahm In " & Z_List_Sahm.ID
        If CHB_Nesbat.Checked Then SQL &= " AND M_Afrad.Code_SL_Nesbat In " & Z_List_Nesbat.ID
        If CHB_Salamat.Checked Then SQL &= " AND M_Afrad.Code_SL_Salamati In " & Z_List_Salamat.ID
        If CHB_Vaziat_A.Checked Then SQL &= " AND M_Afrad.Code_SL_Vaziat_MA In " & Z_List_Vaziat_A.ID
        ' The lists' first items are "woman" and "not the head", stored as 0.
        If CHB_Jensiat.Checked Then SQL &= " AND M_Afrad.IS_Man = " & IIf(ZC_Jensiat.SelectedIndex = 1, 1, 0)
        If CHB_Sarparast.Checked Then SQL &= " AND M_Afrad.IS_Sarparast = " & IIf(ZC_Sarparast.SelectedIndex = 1, 1, 0)
        If CHB_Name.Checked Then SQL &= " AND M_Afrad.Name_M + ' ' + M_Afrad.Fame_M Like N'%" & txt_Name.Text.Replace("'", "''") & "%'"
        If CHB_Meli.Checked Then SQL &= " AND M_Afrad.Code_Meli Like '%" & txt_Meli.Text.Replace("'", "''") & "%'"
        ' The month and day of birth, whatever the year; the year and month of birth.
        If CHB_Mah.Checked Then SQL &= " AND Right(M_Afrad.Date_T,5) Between '" & Strings.Right(Z_Mah_1.Text, 5) & "' AND '" & Strings.Right(Z_Mah_2.Text, 5) & "' "
        ' The first seven characters of the birth date are compared as text with the two fields
        ' taken whole, so the fields must hold values in that same leading format.
        If CHB_Sal.Checked Then SQL &= " AND Left(M_Afrad.Date_T,7) Between N'" & Z_Sal_1.Text.Replace("'", "''") & "' AND N'" & Z_Sal_2.Text.Replace("'", "''") & "' "
        ' SQL_Report is called twice, once to test for blank text and once to append it, so custom
        ' conditions are added only when they are not empty.
        If Z_Costume2.SQL_Report().Trim <> "" Then SQL &= Z_Costume2.SQL_Report()
        Return SQL
    End Function

    ''' <summary>
    ''' In the filter dialog the first button returns the filters. Otherwise each button opens its report
    ''' form with the conditions, or reports on the views of the chosen families and members.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, CmdReport_A.Click, Cmd_Chart_M.Click, Cmd_Chart_A.Click, cmdSMS.Click, CmdReport_Komak.Click, CmdReport_Havale.Click, CmdReport_Tahgigh.Click, CmdReport_Darman.Click, CmdReport_Kasr.Click, CmdReport_Madarek.Click, CmdReport_Class.Click, cmdReport_Tamas.Click, CmdReport_Naghd.Click, CmdReport_Darkhast.Click, CmdReport_Tahsil.Click, CmdReport_Vam.Click, CmdReport_Vam_Kasr.Click, CmdReport_Other.Click, CmdReport_Ghabz.Click
        Try
            Dim SQL As String = Filter_M()
            Dim SQL_A As String = Filter_A()
            ' SQL_MA is for queries that join M_Afrad to M_Madad. It combines the family
            ' conditions, keeps only members whose BGN is 1, and then adds the member conditions.
            Dim SQL_MA As String = SQL & " AND M_Afrad.BGN = 1 " & SQL_A
            ' When CmdReport carries the select caption, the form acts as a filter dialog. It
            ' stores both filters, closes with OK and creates no view.
            If CmdReport.Text = "انتخاب" Then
                SQL_Filter = SQL
                ' SQL_Filter2 repeats the BGN condition so that callers using only the member part
                ' still get members whose BGN is 1.
                SQL_Filter2 = " AND M_Afrad.BGN = 1 " & SQL_A
                DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
            End If
            ' The members' aid tables: their rows whose member (Code_MA) passes the filters.
            Dim Aid As String = Nothing, Kind As Frm_Prv.Enum_Noe_Prv
            Select Case sender.Name
                ' These reports receive the combined conditions directly and return before any
                ' temporary view is made, so there is nothing to drop.
                Case CmdReport_Komak.Name : MDL_Form_Load(Me, New Frm_G_M_Komak(SQL_MA), True) : Exit Sub
                Case CmdReport_Havale.Name : MDL_Form_Load(Me, New Frm_G_M_Havale(SQL_MA), True) : Exit Sub
                Case CmdReport_Tahgigh.Name : MDL_Form_Load(Me, New Frm_G_M_Tahghigh(SQL_MA), True) : Exit Sub
                Case CmdReport_Darman.Name : MDL_Form_Load(Me, New Frm_G_M_Darman(SQL_MA), True) : Exit Sub
                Case CmdReport_Kasr.Name : MDL_Form_Load(Me, New Frm_G_M_HG_Kasr(SQL_MA), True) : Exit Sub
                Case CmdReport_Madarek.Name : MDL_Form_Load(Me, New Frm_G_M_Madarek(SQL_MA), True) : Exit Sub
                Case cmdReport_Tamas.Name : MDL_Form_Load(Me, New Frm_G_Tamas(Z_SH.Noe_SMA.M_Madad, SQL_MA), True) : Exit Sub
                Case CmdReport_Class.Name
                    ' Keeps the classes that have at least one item whose member and family pass
                    ' SQL_MA.
                    MDL_Form_Load(Me, New Frm_G_Class(Z_SH.Noe_SMA.M_Class, " AND M_Class.Code_Class In (Select M_Class_Item.Code_Class From M_Class_Item Inner Join M_Afrad On M_Class_Item.Code_MA = M_Afrad.Code_MA Inner Join M_Madad On M_Afrad.Code_M = M_Madad.Code_M Where M_Class_Item.ID_Class > 0 " & SQL_MA & ")"), True)
                    Exit Sub
                Case CmdReport_Naghd.Name : Aid = "M_Naghd" : Kind = Frm_Prv.Enum_Noe_Prv.M_Naghd
                Case CmdReport_Darkhast.Name : Aid = "M_Darkhast" : Kind = Frm_Prv.Enum_Noe_Prv.M_Darkhast
                Case CmdReport_Tahsil.Name : Aid = "M_Tahsili" : Kind = Frm_Prv.Enum_Noe_Prv.M_Tahsili
                Case CmdReport_Vam.Name : Aid = "M_Vam" : Kind = Frm_Prv.Enum_Noe_Prv.M_Vam
                Case CmdReport_Vam_Kasr.Name : Aid = "M_Vam_Kasr" : Kind = Frm_Prv.Enum_Noe_Prv.M_Vam_Kasr
                Case CmdReport_Other.Name : Aid = "M_Other" : Kind = Frm_Prv.Enum_Noe_Prv.M_Other
            End Select
            ' In VB, comparing a String with Nothing treats Nothing as "", so this branch runs for
            ' the six aid buttons and for the pension-slip button.
            If Aid <> Nothing OrElse sender.Name = CmdReport_Ghabz.Name Then
                Dim TMP_Aid As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
                Dim SQL_Aid As String
                If Aid <> Nothing Then
                    ' For M_Vam this becomes Select M_Vam.* From M_Vam, joined through M_Afrad to
                    ' M_Madad, Where M_Vam.Code_MA > 0, followed by SQL_MA.
                    SQL_Aid = "Select " & Aid & ".* From " & Aid & " Inner Join M_Afrad On " & Aid & ".Code_MA = M_Afrad.Code_MA Inner Join M_Madad On M_Afrad.Code_M = M_Madad.Code_M Where " & Aid & ".Code_MA > 0 " & SQL_MA
                Else
                    ' The families' pension slips with their lines, as MDL_Report_M_HG reads them.
                    Kind = Frm_Prv.Enum_Noe_Prv.M_HG
                    ' Only the family conditions apply, because the slips join M_Madad directly
                    ' and the query has no M_Afrad for member conditions to refer to.
                    SQL_Aid = "Select M_HG.*,ID_M_HG,Title_HG,Code_HS_M,Price,Code_M_Kasr,Code_K_Aytam,Code_M_Avamel,Code_Zakhire From M_HG Inner Join M_HG_DTL On M_HG_DTL.Code_M_HG = M_HG.Code_M_HG Inner Join M_Madad On M_HG.Code_M = M_Madad.Code_M Where M_HG.Code_M_HG > 0 " & SQL
                End If
                ' If the view cannot be created, the method leaves at once, because there is
                ' nothing yet to drop.
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Aid & " AS " & SQL_Aid) Then Exit Sub
                MDL_Form_Load(Me, New Frm_Prv(TMP_Aid, Kind, sender.Text, Nothing, Nothing), False, True)
                ' The view is dropped as soon as MDL_Form_Load returns.
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Aid)
                Exit Sub
            End If

            Dim TMP_M As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
            Dim TMP_A As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
            ' The family view carries only family conditions. Member conditions reach the family
            ' report through TMP_A.
            If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_M & " AS Select M_Madad.* From M_Madad Where M_Madad.Code_M > 0 " & SQL) Then Exit Sub
            ' If the member view fails, the family view that was already created is dropped before
            ' leaving.
            If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_A & " AS Select M_Afrad.* From M_Afrad Inner Join M_Madad On M_Afrad.Code_M = M_Madad.Code_M Where M_Afrad.Code_MA > 0 " & SQL_MA) Then E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_M) : Exit Sub
            Select Case sender.Name
                Case CmdReport.Name
                    ' The members' conditions keep the families that have such a member.
                    MDL_Form_Load(Me, New Frm_Prv(TMP_M, Frm_Prv.Enum_Noe_Prv.M_Madad, Me.Text, IIf(SQL_A = "", Nothing, TMP_A), Nothing), False, True)
                Case CmdReport_A.Name
                    ' The member report gets both views, the families as its main source and the
                    ' filtered members as its second one.
                    MDL_Form_Load(Me, New Frm_Prv(TMP_M, Frm_Prv.Enum_Noe_Prv.M_Afrad, CmdReport_A.Text, TMP_A, Nothing), False, True)
                Case Cmd_Chart_M.Name, Cmd_Chart_A.Name
                    ' The chart reads a third view built over TMP_M or TMP_A, with Price fixed at
                    ' 0 and the date used as the chart's time axis.
                    Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                    Dim SQL_Chart As String
                    If sender.Name = Cmd_Chart_M.Name Then
                        SQL_Chart = "Select 0 as Price,Date_Sabt_M as Date_Chart,dbo.Get_Child(Code_SL_Sahm) as [سهم],dbo.Get_Child(Code_SL_Elat) as [علت تحت پوشش]" &
                            ",dbo.Get_Child(Code_SL_Vaziat) as [وضعیت پرونده],dbo.Get_Child(Code_SL_Maskan) as [وضعیت مسکن],dbo.Get_Child(Code_SL_Masir) as [مسیر]" &
                            ",dbo.Get_Afrad(Code_M) as [تعداد خانوار],dbo.Get_ADD(ADD_Code,'',0,0) as [آدرس],dbo.Get_Name_Shobe(Code_Shobe) as [شعبه] From " & TMP_M
                    Else
                        ' IS_Man 1 is shown as man and anything else as woman, and Left(Date_T,4)
                        ' gives the birth year.
                        SQL_Chart = "Select 0 as Price,Date_T as Date_Chart,Case IS_Man When 1 then N'مرد' else N'زن' end as [جنسیت],dbo.Get_Child(Code_SL_Nesbat) as [نسبت]" &
                            ",dbo.Get_Child(Code_SL_Sahm) as [سهم],dbo.Get_Child(Code_SL_Salamati) as [سلامتی],dbo.Get_Child(Code_SL_Tahsilat) as [تحصیلات]" &
                            ",dbo.Get_Child(Code_SL_Jop) as [شغل],dbo.Get_Child(Code_SL_Vaziat_MA) as [وضعیت],Left(Date_T,4) as [سال تولد] From " & TMP_A
                    End If
                    ' Exit Select on failure still reaches the drops of TMP_A and TMP_M after the
                    ' Select.
                    If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Chart & " AS " & SQL_Chart) Then Exit Select
                    Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, False, IIf(sender.Name = Cmd_Chart_M.Name, "پرونده", "نفر"))
                    E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
                Case cmdSMS.Name
                    Dim TMP_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                    ' Keeps only members whose Mobile_MA is longer than three characters. Each row
                    ' carries the member code and the family code, plus the integer of
                    ' Noe_SMA.M_Afrad as the form kind.
                    Dim SQL_SMS As String = "Select Code_MA as Code_SMS,Case IS_Man When 1 then N'جناب آقای' else N'سرکار خانم' end as Onvan,Name_M + ' ' + Fame_M as Name_SMS,Mobile_MA as Mobile,Code_M as Code_SMS2," & CInt(Z_SH.Noe_SMA.M_Afrad) & " as Noe_Form From " & TMP_A & " Where len(Mobile_MA) > 3 "
                    If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_SMS & " AS " & SQL_SMS) Then Exit Select
                    MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_SMS, My.Forms.MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Z_SH.Noe_SMA.M_Afrad), Nothing, Nothing), True, True)
                    E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_SMS)
            End Select
            ' These drops run for every button that gets past the Select, including the ones whose
            ' own view failed.
            E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_A)
            E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_M)
        Catch ex As Exception
            ' Any exception from building filters, creating views or loading forms is shown by
            ' E_Error.Error_Box with this form as owner.
            E_Error.Error_Box(ex, Me, True)
        End Try
    End Sub

End Class
