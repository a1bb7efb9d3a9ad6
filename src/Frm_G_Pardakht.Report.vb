' Builds a filtered payment report from the form's checkboxes and sends it to one of four outputs,
' chosen by the button that was clicked. CmdReport_Click first turns each checked criterion into
' SQL text. It then creates a temporary view over S_Pardakht whose extra columns hold side-type
' labels and account names looked up in other tables. The button's name then selects one output: a
' plain preview, a debit/credit ledger built by unioning that view with check and warehouse rows,
' a detail report over V_S_Maly, or a chart. Most paths end by running Del_Filde on the temporary
' names, and Sql_Literal doubles quotes in text placed inside SQL literals.
Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports ESH.SMS
Imports ESH.GIS
Imports Telerik.WinControls.UI
Imports MdlsPoblic

Partial Public Class Frm_G_Pardakht
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' One handler serves four buttons, so the filter and view building below runs the same way
    ''' whatever is clicked, and only the Select Case on sender.name further down differs per
    ''' button.
    ''' </summary>
    Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, CmdReport_Bed.Click, cmdReport_D.Click, Cmd_Chart.Click
        ' Filter starts from the form's TableName value and each checked criterion appends an "
        ' AND ..." clause. The result is placed after "Where Code_S_Pardakht > 0" when the view is
        ' created.
        Dim Filter As String = Me.TableName
        ' These filters are kept apart from Filter because they are applied to other tables:
        ' K_Havale, M_Havale, the check rows and the plain preview.
        Dim Filter_KA As String = "", Filter_MAH As String = "", Filter_Check As String = ""
        Dim Filter_UP_S_Pardakht As String = ""

        If Me.CHB_Code.Checked Then
            Filter &= " AND S_Pardakht.Code_S_Pardakht Between " & Me.txtCode1.Z_Val & " AND " & Me.txtCode2.Z_Val
        End If

        If Me.CHB_Price.Checked Then
            ' Val reads only the leading numeric part of the text and gives 0 when there is none,
            ' so an empty price box makes that bound 0.
            Filter &= " AND S_Pardakht.Price_S_Pardakht Between " & Val(Me.Z_Price_1.z_Price) & " AND " & Val(Me.Z_Price_2.z_Price)
        End If
        If Me.CHB_Date.Checked Then
            ' The dates go into quoted literals, so Sql_Literal doubles any quote first. The same
            ' two values are then reused for every date filter below.
            Dim Date1 As String = Sql_Literal(Me.Z_Date1.Text)
            Dim Date2 As String = Sql_Literal(Me.Z_Date2.Text)
            Filter &= " AND S_Pardakht.Date_S_Pardakht Between '" & Date1 & "' AND '" & Date2 & "' "
            Filter_KA &= " AND K_Havale.Date_KA Between '" & Date1 & "' AND '" & Date2 & "' "
            Filter_MAH &= " AND M_Havale.Date_MAH Between '" & Date1 & "' AND '" & Date2 & "' "
            Filter_Check &= " AND Date_Check Between '" & Date1 & "' AND '" & Date2 & "' "
            ' Only the date range reaches the plain preview, through Filter_UP_S_Pardakht; the
            ' other criteria are not passed to it.
            Filter_UP_S_Pardakht &= String.Format(" AND Date_S_Pardakht Between '{0}' AND '{1}' ", Date1, Date2)
        End If

        If Me.CHB_Ghabz.Checked Then
            Filter &= " AND S_Pardakht.Code_Ghabz Between " & Me.txt_Ghabz1.Z_Val & " AND " & Me.txt_Ghabz2.Z_Val
        End If
        If Me.CHB_Date2.Checked Then
            Filter &= " AND S_Pardakht.Date_Fish Between '" & Sql_Literal(Me.Z_Date3.Text) & "' AND '" & Sql_Literal(Me.Z_Date4.Text) & "' "
        End If
        If Me.CHB_Fish.Checked Then
            ' The fish codes are compared as quoted text, so Between follows string order under
            ' the column's collation; with ordinary text ordering, '10' comes before '9'.
            Filter &= " AND S_Pardakht.Code_Fish Between '" & Sql_Literal(CStr(Me.txtFish1.Z_Val)) & "' AND '" & Sql_Literal(CStr(Me.txtFish2.Z_Val)) & "'"
        End If
        If Me.CHB_Price_Check.Checked Then
            Filter &= " AND S_Pardakht.Price_Check Between " & Val(Me.Z_Price_Check1.z_Price) & " AND " & Val(Me.Z_Price_Check2.z_Price)
        End If

        If CHB_Type_Bed.Checked Then
            ' The combo's SelectedIndex is used directly as the Type_Bed code. Its item order must
            ' therefore match the Bed_Type case in the view, where 0 through 7 each have a label.
            Filter &= " AND Type_Bed = " & CMB_Type_Bed.SelectedIndex
        End If
        'هزینه بد
        If Me.CHB_Sarfasl.Checked Then Filter &= " AND S_Pardakht.Code_HS = " & Val(Z_Sarfasl.ID)
        If Me.CHB_Contact.Checked Then Filter &= " AND S_Pardakht.Code_TC = " & Me.Z_Contact.Val_ID
        If Me.CHB_Pardakh_CH.Checked Then Filter &= " AND S_Pardakht.Code_S_Pardakht_CH = " & Me.Z_Pardakht_CH.Val_ID
        If Me.CHB_Sandogh.Checked Then Filter &= " AND S_Pardakht.Code_SN = " & Val(Me.Z_Sandogh1.ID)
        If Me.CHB_Bank.Checked Then Filter &= " AND S_Pardakht.Code_Bank = " & Val(Me.Z_Bank1.ID)
        If Me.CHB_Tahsildar.Checked Then Filter &= " AND S_Pardakht.Code_KT = " & Me.Z_Tahsildar.Val_ID
        If Me.CHB_Shobe_Bed.Checked Then Filter &= " AND S_Pardakht.Code_Shobe_Bed = " & Me.Z_Shobe_Bed.Val_ID
        If Me.CHB_Pesonel_Bed.Checked Then Filter &= " AND S_Pardakht.Code_Personel_Bed = " & Me.Z_Pesonel_Bed.Val_ID

        If Me.CHB_Type_bes.Checked Then
            ' Type_Bes labels in the view run from 0 to 6, so the combo order must match that
            ' mapping in the same way.
            Filter &= " AND Type_Bes = " & CMB_Type_Bes.SelectedIndex
        End If
        'هزینه بس
        If Me.CHB_Sarfasl_Bes.Checked Then Filter &= " AND S_Pardakht.Code_HS_Bes = " & Val(Z_Sarfasl_Bes.ID)
        If Me.CHB_Contact_Bes.Checked Then Filter &= " AND S_Pardakht.Code_TC_Bes = " & Me.Z_Contact_Bes.Val_ID
        If Me.CHB_Sandogh_Bes.Checked Then Filter &= " AND S_Pardakht.Code_SN_Bes = " & Val(Me.Z_Sandogh_Bes.ID)
        If Me.CHB_Bank_Bes.Checked Then Filter &= " AND S_Pardakht.Code_Bank_Bes = " & Val(Me.Z_Bank_Bes.ID)
        If Me.CHB_Tahsildar_Bes.Checked Then Filter &= " AND S_Pardakht.Code_KT_Bes = " & Me.Z_Tahsildar_Bes.Val_ID
        If Me.CHB_Shobe_Bes.Checked Then Filter &= " AND S_Pardakht.Code_Shobe_Bes = " & Me.Z_Shobe_Bes.Val_ID
        If Me.CHB_Pesonel_Bes.Checked Then Filter &= " AND S_Pardakht.Code_Personel_Bes = " & Me.Z_Pesonel_Bes.Val_ID

        If Me.CHB_Noe.Checked Then Filter &= " AND Noe_S_Pardakht = " & Me.COM_Noe.SelectedIndex
        If Me.CHB_Shobe.Checked Then Filter &= " AND Code_Shobe = " & Me.Z_Shobe.Val_ID
        If Me.CHB_Matn.Checked Then Filter &= " AND Matn_S_Pardakht Like '%" & Replace(Me.txt_Matn_BGN.Text, "'", "''") & "%'"
        If Me.CHB_Error.Checked Then
            ' A combo Value of 0 means any error type (Error_Type > -1). Any other value is
            ' shifted down by one, so Value 3 filters Error_Type = 2.
            If CMB_Error.Value = 0 Then
                Filter &= " AND Error_Type > -1"
            Else
                Filter &= " AND Error_Type = " & CMB_Error.Value - 1
            End If
        End If


        'Costume
        Filter &= Z_Costume1.SQL_Report


        Dim Str As String = ""
        Dim Str2 As String = ""
        Dim Str_Where As String = ""
        Dim Str_Select As String = ""
        ' Two separate temporary names are requested: the first for the filtered payment view, the
        ' second for the ledger view that only CmdReport_Bed creates.
        Dim V_S_Pardakht As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        Dim V_S_Pardakht_Bed As String = E_Public.Get_TMP_Name("CR_Rpt_", False)


        ' In balance mode the ID in Z_SH_Mande is matched on both the debit and credit columns of
        ' the chosen side type. Str_Select adds a BedBes column that is -1 when the account is on
        ' the debit column and 1 otherwise.
        If Me.CHB_Mande.Checked Then
            Select Case CMB_Mande.SelectedIndex
                'هزینه
                Case 0
                    Filter &= " AND (S_Pardakht.Code_HS = " & Val(Me.Z_SH_Mande.ID) & " OR S_Pardakht.Code_HS_Bes = " & Val(Me.Z_SH_Mande.ID) & ")"
                    ' Worked example: with ID 12, a row with Code_HS = 12 gets BedBes -1, and a
                    ' row with only Code_HS_Bes = 12 gets BedBes 1. The ledger later turns these
                    ' signs into the Price_bes and Price_bed amounts.
                    Str_Select = " ,Case When S_Pardakht.Code_HS = " & Val(Me.Z_SH_Mande.ID) & " then -1 Else 1 End AS [BedBes]"
                    ' The warehouse filters narrow K_Havale and M_Havale to the same account, and
                    ' these rows join the ledger only when CHB_Anbar is checked.
                    Filter_KA &= " AND IS_Faktor  = 4 AND Code_HS = " & Val(Me.Z_SH_Mande.ID)
                    Filter_MAH &= " AND Noe_Faktor = 2 AND Code_HS = " & Val(Me.Z_SH_Mande.ID)
                Case 1
                    Filter &= " AND (S_Pardakht.Code_TC = " & Val(Me.Z_SH_Mande.ID) & " OR S_Pardakht.Code_TC_Bes = " & Val(Me.Z_SH_Mande.ID) & ")"
                    Str_Select = " ,Case When S_Pardakht.Code_TC = " & Val(Me.Z_SH_Mande.ID) & " then -1 Else 1 End AS [BedBes]"
                    Filter_KA &= " AND Code_TC = " & Val(Me.Z_SH_Mande.ID)
                    Filter_MAH &= " AND Code_TC = " & Val(Me.Z_SH_Mande.ID)
                Case 2
                    Filter &= " AND (S_Pardakht.Code_SN = " & Val(Me.Z_SH_Mande.ID) & " OR S_Pardakht.Code_SN_Bes = " & Val(Me.Z_SH_Mande.ID) & ")"
                    Str_Select = " ,Case When S_Pardakht.Code_SN = " & Val(Me.Z_SH_Mande.ID) & " then -1 Else 1 End AS [BedBes]"
                    ' The warehouse filters are restricted to rows with Code_TC = -99 for this
                    ' side type.
                    Filter_KA &= " AND Code_TC = -99 "
                    Filter_MAH &= " AND Code_TC = -99 "
                    ' Str_Where limits the main ledger rows to Noe_S_Pardakht = 0. Both Str_Where
                    ' and Str are used only in the CHB_Checks branch of the ledger.
                    Str_Where = " Where Noe_S_Pardakht = 0 "
                    ' For this side type, checks with Noe_Check = 1 are added as debit rows
                    ' (BedBes 1, full amount in Price_bed) with fixed label text on the debit
                    ' side. They are read from the payment view and filtered by check date.
                    Str = " Union ALL
                        Select SP.Code_S_Pardakht as Code_S,Date_Check as Date_S,Price_S_Pardakht as Price_S,ltrim(Code_Ghabz) as Code_Ghabz,Code_Fish,Matn_Check as Matn_S,SP.Code_Shobe
		                    ,1 as BedBes
                            ,Price_S_Pardakht as Price_bed
		                    ,0 as Price_bes
                            ,'اسناد نزد صندوق' as Bed_Type,Bes_Type
                            ,'پاس چک' as N_Type
                            ,'اسناد نزد صندوق' as Name_Bed,Name_Bes
                        From " & V_S_Pardakht & " SP
                        Inner Join S_Pardakht_Check On SP.Code_S_Pardakht = S_Pardakht_Check.Code_S_Pardakht 
                        Where Noe_Check = 1 " & Filter_Check
                Case 3
                    'Bank
                    Filter &= " AND (S_Pardakht.Code_Bank = " & Val(Me.Z_SH_Mande.ID) & " OR S_Pardakht.Code_Bank_Bes = " & Val(Me.Z_SH_Mande.ID) & ")"
                    Str_Select = " ,Case When S_Pardakht.Code_Bank = " & Val(Me.Z_SH_Mande.ID) & " then -1 Else 1 End AS [BedBes]"
                    Filter_KA &= " AND Code_TC = -99 "
                    Filter_MAH &= " AND Code_TC = -99 "
                    Str_Where = " Where Noe_S_Pardakht = 0 "
                    ' The bank variant gives checks whose Type_Bed is 4 a credit sign (-1, amount
                    ' in Price_bes) and a different N_Type label. Other checks stay on the debit
                    ' side.
                    Str2 = " Union ALL
                        Select SP.Code_S_Pardakht as Code_S,Date_Check as Date_S,Price_S_Pardakht as Price_S,ltrim(Code_Ghabz) as Code_Ghabz,Code_Fish,Matn_Check as Matn_S,SP.Code_Shobe
		                        ,case Type_Bed When 4 then -1 else 1 end as BedBes
                                ,case Type_Bed When 4 then 0 else Price_S_Pardakht end as Price_bed
		                        ,case Type_Bed When 4 then Price_S_Pardakht else 0 end as Price_bes
                                ,Bed_Type,Bes_Type
                                ,case Type_Bed When 4 then 'پاس چک'  else 'وصول چک' end as N_Type
                                ,Name_Bed,Name_Bes
                        From " & V_S_Pardakht & " SP
                        Inner Join S_Pardakht_Check On SP.Code_S_Pardakht = S_Pardakht_Check.Code_S_Pardakht 
                        Where Noe_Check = 1 " & Filter_Check
                Case 4
                    'Tahsildar
                    Filter &= " AND (S_Pardakht.Code_KT = " & Val(Me.Z_SH_Mande.ID) & " OR S_Pardakht.Code_KT_Bes = " & Val(Me.Z_SH_Mande.ID) & ")"
                    Str_Select = " ,Case When S_Pardakht.Code_KT = " & Val(Me.Z_SH_Mande.ID) & " then -1 Else 1 End AS [BedBes]"
                    Filter_KA &= " AND Code_KT = " & Val(Me.Z_SH_Mande.ID)
                    ' For this side type only K_Havale is matched by Code_KT; M_Havale rows are
                    ' restricted to Code_TC = -99.
                    Filter_MAH &= " AND Code_TC = -99 "
                Case 5
                    'Shobe
                    Filter &= " AND (S_Pardakht.Code_Shobe_Bed = " & Val(Me.Z_SH_Mande.ID) & " OR S_Pardakht.Code_Shobe_Bes = " & Val(Me.Z_SH_Mande.ID) & ")"
                    Str_Select = " ,Case When S_Pardakht.Code_Shobe_Bed = " & Val(Me.Z_SH_Mande.ID) & " then -1 Else 1 End AS [BedBes]"
                    Filter_KA &= " AND Code_Shobe_ACC = " & Val(Me.Z_SH_Mande.ID)
                    Filter_MAH &= " AND Code_Shobe_ACC = " & Val(Me.Z_SH_Mande.ID)
                Case 6
                    'Personel
                    Filter &= " AND (S_Pardakht.Code_Personel_Bed = " & Val(Me.Z_SH_Mande.ID) & " OR S_Pardakht.Code_Personel_Bes = " & Val(Me.Z_SH_Mande.ID) & ")"
                    Str_Select = " ,Case When S_Pardakht.Code_Personel_Bed = " & Val(Me.Z_SH_Mande.ID) & " then -1 Else 1 End AS [BedBes]"
                    Filter_KA &= " AND Code_Personel_ACC = " & Val(Me.Z_SH_Mande.ID)
                    Filter_MAH &= " AND Code_Personel_ACC = " & Val(Me.Z_SH_Mande.ID)
            End Select
        End If

        ' Name_Bed and Name_Bes take the first positive code in the order HS, TC, SN, Bank, KT,
        ' Shobe, Personel. A type code outside the mapped range yields NULL. If creating the view
        ' fails, the handler exits before any cleanup, because nothing was created.
        If E_Data.ExecuteNonquery(Me, "Create View " & V_S_Pardakht & " AS Select S_Pardakht.* " & Str_Select & " 
                        ,case Type_Bed When 0 then 'سرفصل' When 1 then 'مخاطبین' When 2 then 'چکهای دریافتی' When 3 then 'صندوق' When 4 then 'حساب بانکی' when 5 then 'تحصیلدار'  when 6 then 'شعبه' when 7 then 'پرسنل' end as Bed_Type
                        ,case Type_Bes When 0 then 'سرفصل' When 1 then 'مخاطبین' When 2 then 'صندوق' When 3 then 'حساب بانکی' when 4 then 'تحصیلدار'  when 5 then 'شعبه' when 6 then 'پرسنل' end as Bes_Type
                        ,case
                        When Code_HS > 0 then (Select Name_HS From S_Hesab Where S_Hesab.Code_HS = S_Pardakht.Code_HS)		
                        When Code_TC > 0 then (Select ltrim(Code_TC) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = S_Pardakht.Code_TC)		
                        When Code_SN > 0 then (Select Name_SN From S_Sandogh Where S_Sandogh.Code_SN = S_Pardakht.Code_SN)
                        When Code_Bank > 0 then (Select Name_Bank From S_Bank Where S_Bank.Code_Bank = S_Pardakht.Code_Bank)		
                        When Code_KT > 0 then (Select Name_KT + ' ' + Fame_KT  From S_Tahsildar Where S_Tahsildar.Code_KT = S_Pardakht.Code_KT)		
                        When Code_Shobe_Bed > 0 then (Select ltrim(Code_Shobe_Bed) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = S_Pardakht.Code_Shobe_Bed)		
                        When Code_Personel_Bed > 0 then (Select Ltrim(Code_Personel_Bed) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = S_Pardakht.Code_Personel_Bed)		
                        end as Name_Bed
                        ,case
                        When Code_HS_Bes > 0 then (Select Name_HS From S_Hesab Where S_Hesab.Code_HS = S_Pardakht.Code_HS_Bes)		
                        When Code_TC_Bes > 0 then (Select ltrim(Code_TC_Bes) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = S_Pardakht.Code_TC_Bes)		
                        When Code_SN_Bes > 0 then (Select Name_SN From S_Sandogh Where S_Sandogh.Code_SN = S_Pardakht.Code_SN_Bes)
                        When Code_Bank_Bes > 0 then (Select Name_Bank From S_Bank Where S_Bank.Code_Bank = S_Pardakht.Code_Bank_Bes)		
                        When Code_KT_Bes > 0 then (Select Name_KT + ' ' + Fame_KT  From S_Tahsildar Where S_Tahsildar.Code_KT = S_Pardakht.Code_KT_Bes)		
                        When Code_Shobe_Bes > 0 then (Select ltrim(Code_Shobe_Bes) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = S_Pardakht.Code_Shobe_Bes)		
                        When Code_Personel_Bes > 0 then (Select Ltrim(Code_Personel_Bes) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = S_Pardakht.Code_Personel_Bes)		
                        end as Name_Bes
                        from S_Pardakht Where Code_S_Pardakht > 0 " & Filter & Mdls_Amval.Filter_Shobe("S_Pardakht")) = False Then Exit Sub

        ' The branch is chosen by comparing the clicked control's Name with each button's Name,
        ' using a late-bound read of sender.name.
        Select Case sender.name
            Case Me.CmdReport.Name
                ' The view and the date-only filter are passed to Frm_Prv. The view is dropped
                ' once this call returns and the cleanup below runs.
                MDL_Form_Load(Me, New Frm_Prv(V_S_Pardakht, Frm_Prv.Enum_Noe_Prv.S_Pardakht, Me.Text, Nothing, Filter_UP_S_Pardakht), False, True)
            Case Me.CmdReport_Bed.Name

                ' If validation fails, only the payment view exists at this point, so only that
                ' view is dropped before leaving. The common cleanup below is skipped.
                If Me.CHB_Mande.Check_Validate(Nothing) = False OrElse Z_SH_Mande.Check_Validate() = False Then
                    E_Data.ExecuteNonquery(Me, " Del_Filde " & V_S_Pardakht)
                    Exit Sub
                End If

                Dim SubSelect As String = ""
                Dim SubGroupBy As String = Nothing
                Dim strCreateV As String = ""

                ' The warehouse union adds K_Havale rows as credits (BedBes -1, Price_Bes) and
                ' M_Havale rows as debits (BedBes 1, Price_Bed). Its columns line up by position
                ' with the ledger select.
                If Me.CHB_Anbar.Checked Then
                    SubSelect = "
                        Union All
                        Select Code_KA as Code_S,Date_KA,Price_Kol,SN_KA,'',Sharh_KA,Code_Shobe,-1 as BedBes
                        ,0 as Price_Bed
                        ,Price_Kol as Price_Bes
                        ,case IS_Faktor When 0 then 'خیرین' When 1 then 'فروشنده' when 2 then 'شعبه' when 3 then 'پرسنل' when 4 then 'هزینه' end as Bed_Type
                        ,'انبار موسسه' as Bes_Type
                        ,'ورود به انبار' as N_Type
						,case 
                            When Code_TC > 0 then (Select ltrim(K_Havale.Code_TC) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = K_Havale.Code_TC)		
						    When Code_Shobe_ACC > 0 then (Select ltrim(Code_Shobe_ACC) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = K_Havale.Code_Shobe_ACC)		
						    When Code_Personel_ACC > 0 then (Select Ltrim(Code_Personel_ACC) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = K_Havale.Code_Personel_ACC)		
						end as Name_Bed
                        ,'انبار موسسه' as Name_Bes
                        From K_Havale Where Code_KA > 0 " & Filter_KA & Mdls_Amval.Filter_Shobe("K_Havale") & "
						Union All
                        Select Code_MAH as Code_S,Date_MAH,Price_Kol,SN_MAH,'',Sharh_MAH,Code_Shobe,1 as BedBes
                        ,Price_Kol as Price_Bed
                        ,0 as Price_Bes
                        ,'انبار موسسه' as Bed_Type
                        ,case Noe_Faktor When 0 then 'مددجویان' When 1 then 'مخاطبین' when 2 then 'هزینه مستقیم' when 3 then 'شعبه' when 4 then 'پرسنل' end as Bes_Type
                        ,'خروج از انبار' as N_Type
                        ,'انبار موسسه' as Name_Bed
						,case 
                            When Code_TC > 0 then (Select ltrim(Code_TC) + '- ' + Name_TC From T_Contact Where T_Contact.Code_TC = M_Havale.Code_TC)		
                            When Code_Shobe_ACC > 0 then (Select ltrim(Code_Shobe_ACC) + '- ' + Name_Shobe From S_Shobe_List Where S_Shobe_List.Code_Shobe = M_Havale.Code_Shobe_ACC)		
                            When Code_Personel_ACC > 0 then (Select Ltrim(Code_Personel_ACC) +'- ' + Name_Personel + ' ' + Fame_Personel From S_Personel Where S_Personel.Code_Personel = M_Havale.Code_Personel_ACC)		
                        end as Name_Bes
                        From M_Havale  Where Code_MAH > 0 " & Filter_MAH & Mdls_Amval.Filter_Shobe("M_Havale")
                End If

                ' For checks with Noe_Check greater than 1, SubUnion reverses the original entry:
                ' the sign is flipped and the debit and credit labels and names swap places. For
                ' example, a payment with BedBes -1 comes back with BedBes 1 and its amount in
                ' Price_bed.
                Dim SubUnion As String = " Union ALL Select SP.Code_S_Pardakht as Code_S,Date_Check as Date_S,Price_S_Pardakht as Price_S,Ltrim(Code_Ghabz) as Code_Ghabz,Code_Fish,Matn_Check as Matn_S,SP.Code_Shobe
		                    ,BedBes * -1 as BedBes
                            ,case BedBes When -1 then Price_S_Pardakht  else 0 end as Price_bed
		                    ,case BedBes When -1 then 0 else Price_S_Pardakht  end as Price_bes
                            ,Bes_Type,Bed_Type
                            ,case Noe_Check When 2 then 'برگشت چک' when 3 then 'ابطال چک' when 4 then 'مفقودی چک' end as N_Type
                            ,Name_Bes,Name_Bed
                        From " & V_S_Pardakht & " SP
                        Inner Join S_Pardakht_Check On SP.Code_S_Pardakht = S_Pardakht_Check.Code_S_Pardakht 
                        Where Noe_Check > 1 "

                If Me.CHB_Checks.Checked Then
                    ' In Visual Basic, comparing a string with Nothing treats Nothing as empty. So
                    ' if case 2 or 3 built a check union, the reversal rows are dropped and that
                    ' union is used in their place.
                    If Str <> Nothing Or Str2 <> Nothing Then SubUnion = Nothing

                    ' This branch labels every main row with one fixed N_Type, applies Str_Where,
                    ' and appends the check-specific unions built in balance mode.
                    strCreateV = " Create View " & V_S_Pardakht_Bed & " AS Select Code_S_Pardakht as Code_S,Date_S_Pardakht as Date_S,Price_S_Pardakht as Price_S,ltrim(Code_Ghabz) as Code_Ghabz,Code_Fish,Matn_S_Pardakht as Matn_S,Code_Shobe,BedBes as BedBes
                            ,case BedBes When -1 then 0 else Price_S_Pardakht end as Price_bed
                            ,case BedBes When 1 then 0 else Price_S_Pardakht end as Price_bes
                            ,Bed_Type,Bes_Type
                            ,'نقد' as N_Type
                            ,Name_Bed,Name_Bes
                        From " & V_S_Pardakht & " AS S_Pardakht  " & Str_Where & SubUnion & SubSelect & Str & Str2
                Else
                    ' Without CHB_Checks, N_Type is taken from Noe_S_Pardakht (0 to 2) and the
                    ' reversal rows are always appended after any warehouse rows.
                    strCreateV = " Create View " & V_S_Pardakht_Bed & " AS Select Code_S_Pardakht as Code_S,Date_S_Pardakht as Date_S,Price_S_Pardakht as Price_S,Ltrim(Code_Ghabz) as Code_Ghabz,Code_Fish,Matn_S_Pardakht as Matn_S,Code_Shobe,BedBes as BedBes
                            ,case BedBes When -1 then 0 else Price_S_Pardakht end as Price_bed
                            ,case BedBes When 1 then 0 else Price_S_Pardakht end as Price_bes
                            ,Bed_Type,Bes_Type
                            ,case Noe_S_Pardakht when 0 then 'نقد' when 1 then 'چک' when 2 then 'چک انتظامی' end as N_Type
                            ,Name_Bed,Name_Bes
                        From " & V_S_Pardakht & " AS S_Pardakht " & SubSelect & SubUnion
                End If


                ' Exit Select skips the preview but still reaches the cleanup below, which tries
                ' to drop all three names.
                If E_Data.ExecuteNonquery(Me, strCreateV) = False Then Exit Select

                ' ROW_NUMBER numbers the rows by date and then by ascending credit amount. The
                ' numbered copy is written to a # table that the preview reads.
                If E_Data.ExecuteNonquery(Me, "Select ROW_NUMBER() OVER(ORDER BY Date_S,Price_Bes Asc) as Radif,* into #" & V_S_Pardakht_Bed & "_Radif from " & V_S_Pardakht_Bed) = False Then Exit Select
                MDL_Form_Load(Me, New Frm_Prv("#" & V_S_Pardakht_Bed & "_Radif", Frm_Prv.Enum_Noe_Prv.S_Pardakht_Bed, Me.Text, Nothing, Nothing), False, True)

            Case cmdReport_D.Name
                ' The detail report reads V_S_Maly and keeps only rows whose Code_Komak appears
                ' among the filtered payment codes. That subquery needs the payment view to exist
                ' until the call returns.
                MDL_Form_Load(Me, New Frm_Prv("V_S_Maly", Frm_Prv.Enum_Noe_Prv.S_Pardakht_D, Me.Text, Nothing, " AND Code_Komak in(Select Code_S_Pardakht From " & V_S_Pardakht & ")"), False, True)
            Case Cmd_Chart.Name
                Dim V_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' Price is cast to bigint, and the name columns come from the dbo functions with
                ' bracketed captions. These columns are the inputs passed to MDL_Chart_Load.
                Dim strCreateV_Chart As String = " Create View " & V_Chart & " AS Select cast(Price_S_Pardakht as bigint) as Price,Date_S_Pardakht as Date_Chart "
                strCreateV_Chart &= ",dbo.Get_Name_HS(Code_HS) as [سرفصل] "
                strCreateV_Chart &= ",dbo.Get_Name_Shobe(Code_Shobe) as [شعبه] "
                strCreateV_Chart &= ",dbo.Get_Name_SN(Code_SN) as [صندوق] "
                strCreateV_Chart &= " From " & V_S_Pardakht & " AS T "
                If E_Data.ExecuteNonquery(Me, strCreateV_Chart) = False Then Exit Select
                Mdls_Report.MDL_Chart_Load(Me, V_Chart, True, "ریال")
                ' The chart view is dropped here, right after the chart call, because the common
                ' cleanup below does not know its name.
                If E_Data.ExecuteNonquery(Me, " Del_Filde " & V_Chart) = False Then Exit Select
        End Select

        ' These drops run for every button, even for views that only the ledger creates. A failed
        ' drop is not acted on, so the later ones still run.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & V_S_Pardakht)
        ' V_S_Pardakht_Bed and its _Radif name exist only after the ledger path. For the other
        ' buttons these calls run against names that were never created.
        E_Data.ExecuteNonquery(Me, " Del_Filde " & V_S_Pardakht_Bed)
        If E_Data.ExecuteNonquery(Me, " Del_Filde " & V_S_Pardakht_Bed & "_Radif") = False Then
        End If
    End Sub

    ''' <summary>
    ''' Returns empty text for Nothing and otherwise doubles each single quote, so O'Neil becomes
    ''' O''Neil inside a quoted SQL literal.
    ''' </summary>
    Private Shared Function Sql_Literal(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function

End Class
