' A filter form for reports: each ticked checkbox adds a Between or In condition to a SQL fragment
' that starts from the text passed in as TableName. On any of the four buttons, the fragment
' filters both halves of a Union ALL over V_K_Komak and V_K_Bedehi, and the result is saved as a
' view with a generated temporary name. The clicked button then passes that view to a summary
' form, a preview, a chart view or an SMS list. Last, the view name is passed to Del_Filde. The
' chart branch reads its column headings from the checkbox captions of MeForm.
Imports ESH.Public
Imports ESH.Tools
Imports ESH.SMS
Public Class Frm_G_Komak
    ''' <summary>
    ''' Used as the start of the filter fragment, so any text here must read as SQL that can follow
    ''' a Where condition; Nothing concatenates as empty.
    ''' </summary>
    Private TableName As String
    ''' <summary>
    ''' Held as Object and converted to Frm_G_Khayer on each button click.
    ''' </summary>
    Private MeForm As Object
    ''' <summary>
    ''' Fields are set before InitializeComponent, so they already hold their values when the
    ''' designer code runs.
    ''' </summary>
    Public Sub New(ByVal MeForm As System.Windows.Forms.Form, Optional ByVal TableName As String = Nothing)
        Me.MeForm = MeForm
        Me.TableName = TableName
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Both date pickers are reset on every load, so the date range never starts from earlier
    ''' values.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
    End Sub
    ''' <summary>
    ''' Each range checkbox turns its pair of inputs and labels on or off together; sender is
    ''' late-bound, so this works for any of the six handled checkboxes.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Tahsildar.CheckedChanged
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
                lbl_D_Az3.Enabled = sender.Checked
                lbl_D_Ta3.Enabled = sender.Checked
            Case CHB_Hesab.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblHesab_AZ.Enabled = sender.Checked
                lblHesab_Ta.Enabled = sender.Checked
            Case CHB_Tahsildar.Name
                Z_Tahsildar1.Enabled = sender.Checked
                Z_Tahsildar2.Enabled = sender.Checked
                lblaz_T.Enabled = sender.Checked
                lblTa_T.Enabled = sender.Checked
            Case CHB_Noe.Name
                CHL_Noe.Enabled = sender.Checked
        End Select
    End Sub
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport_SUM.Click, CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        Dim SQL As String = TableName
        Dim S_NK As String = Nothing
        If CHB_Contact.Checked Then
            ' txtCode values are inserted as they are, with no Val, unlike the price and account
            ' bounds.
            SQL += " AND Code_Komak Between " & Me.txtCode1.Z_Val & " AND " & Me.txtCode2.Z_Val
        End If
        If CHB_Mojavez.Checked Then
            ' Val turns a non-numeric prefix into its number, for example "12abc" gives 12, and
            ' turns text with no digits into 0.
            SQL += " AND Price Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        End If
        If CHB_Date.Checked Then
            ' Dates are compared as quoted text, and each single quote is doubled so it stays
            ' inside the literal.
            SQL += " AND Date_Komak Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        End If
        If CHB_Hesab.Checked Then
            SQL += " AND Code_HS Between " & Val(Z_Hesab1.ID) & " AND " & Val(Z_Hesab2.ID)
        End If
        If CHB_Tahsildar.Checked Then
            SQL += " AND Code_KT Between " & Val(Z_Tahsildar1.ID) & " AND " & Val(Z_Tahsildar2.ID)
        End If
        If CHB_Noe.Checked = True Then
            ' Each checked list index adds ",n" with that entry's code. For example, indices 0 and
            ' 2 give S_NK = ",15,19".
            For Each i As Integer In CHL_Noe.CheckedIndices
                Select Case i
                    Case 0 'کمک نقدی
                        S_NK &= "," & 15
                    Case 1 'تخلیه صندوق
                        S_NK &= "," & 16
                    Case 2 'تعهدات
                        S_NK &= "," & 19
                    Case 3 'حامیان ایتام
                        S_NK &= "," & 22
                    Case 4 'ذبح قربانی
                        S_NK &= "," & 24
                    Case 5 'سفارش تاج گل
                        S_NK &= "," & 21
                    Case 6 'سفارش خدمات
                        S_NK &= "," & 17
                    Case 7 'قبوض مشارکت
                        S_NK &= "," & 25
                    Case 8 'کمک غیر نقدی
                        S_NK &= "," & 18
                    Case 9 'تعهدات غیر نقدی
                        S_NK &= "," & 26
                    Case 10 'تعهدات مستمر
                        S_NK &= "," & 23
                    Case 11 'کمک متفرقه
                        S_NK &= "," & 20
                End Select
            Next
            ' The leading 0 keeps the In list valid when nothing is checked. That example gives
            ' "Noe_Komak in (0,15,19)", and an empty selection matches only 0.
            SQL += " AND Noe_Komak in (0" & S_NK & ")"
        End If
        Dim V_Rpt_Name As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The same SQL fragment is appended to both Union halves, so every filtered column must
        ' exist in both V_K_Komak and V_K_Bedehi.
        Dim Query As String = " Create View " & V_Rpt_Name & " AS" & _
                              " Select Noe_Komak ,Komak ,Code_Komak ,Date_Komak ,Price ,0 as Price_Bedehi,Matn ,V.Code_KH ,V.Code_Shobe ,Code_HS ,ACC_BGN ,V.Code_User ,V.Date_Update,1 as Bedehi from V_K_Komak V inner Join K_Khayer On V.Code_KH=K_Khayer.Code_KH" & _
                              " Where Code_Komak > 0 " & SQL
        ' This half moves the amount into Price_Bedehi, sets Price to 0 and sets Bedehi to -1, so
        ' consumers can tell these rows from the first half's rows (Bedehi 1).
        Query += " Union ALL Select Noe_Komak ,Komak ,Code_Komak ,Date_Komak ,0 as Price,Price as Price_Bedehi ,Matn ,V.Code_KH ,V.Code_Shobe ,Code_HS ,ACC_BGN ,V.Code_User ,V.Date_Update,-1 as Bedehi from V_K_Bedehi V inner Join K_Khayer On V.Code_KH=K_Khayer.Code_KH" & _
                         " Where Code_Komak > 0 " & SQL


        ' If the view cannot be created, nothing is opened and Del_Filde is not called.
        If Not E_Data.ExecuteNonquery(Me, Query) Then Exit Sub

        Dim FT As Frm_G_Khayer = MeForm
        ' The button is picked by comparing control names, because all four buttons share this
        ' handler.
        Select Case sender.name
            Case cmdReport_SUM.Name
                Call subMain.MDL_Form_Load(Me, New Frm_G_K_SUM(V_Rpt_Name), True, True)
            Case CmdReport.Name
                Call subMain.MDL_Form_Load(Me, New Frm_Prv(V_Rpt_Name, Frm_Prv.Enum_Noe_Prv.K_KomakKol, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim V_Rpt_Name2 As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' Price is cast to bigint for the chart. Most column aliases reuse a Frm_G_Khayer
                ' checkbox caption with its colons removed.
                Dim Query2 As String = " Create View " & V_Rpt_Name2 & " AS Select Cast(Price as bigint) as Price,Date_Komak as Date_Chart "
                Query2 &= ",Name_HS as [سرفصل]"
                Query2 &= ",Noe_Komak as [نوع کمک]"
                Query2 &= ",dbo.Get_Child(Code_SL_Masir) as [" & FT.CHB_Masir.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_Child(Code_SL_Jop) as [" & FT.CHB_Jop.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_Child(Code_SL_Moaref) as [" & FT.CHB_Moaref.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_Child(Code_SL_Onvan) as [" & FT.CHB_Onvan.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_Child(Code_SL_Tahsilat) as [" & FT.CHB_Tahsilat.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_K_Groh(Code_K_Groh) as [" & FT.CHB_Groh.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_ADD(ADD_Code,'',0,0) as [" & FT.CHB_ADD.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_Name_HS(Code_HS_K) as [" & FT.CHB_Hesab.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_Name_Shobe(K_Khayer.Code_Shobe)  as [" & FT.CHB_Shobe.Text.Replace(":", "") & "]"
                Query2 &= ",dbo.Get_Child(Code_SL_BGN) as [علت بایگانی]"
                Query2 &= ",Left(Date_KH,4) as [" & FT.CHB_D1.Text.Replace(":", "") & "]"
                Query2 &= ",Left(Date_KH_Start,4) as [" & FT.CHB_D2.Text.Replace(":", "") & "]"
                Query2 &= ",Left(Date_Kh_Tavalod,4) as [" & FT.CHB_D3.Text.Replace(":", "") & "]"
                ' The second view reads from the first one, so it must be created after the first
                ' and passed to Del_Filde before the first.
                Query2 &= " From " & V_Rpt_Name & " AS T inner Join S_Hesab H On T.Code_HS = H.Code_HS" & _
                " Inner Join K_Khayer ON T.Code_KH = K_Khayer.Code_KH"

                ' Exit Select skips the chart, but the first view still reaches the final
                ' Del_Filde.
                If Not E_Data.ExecuteNonquery(Me, Query2) Then Exit Select

                Mdls_Report.MDL_Chart_Load(Me, V_Rpt_Name2, True, "ریال")

                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & V_Rpt_Name2) Then Exit Select

            Case cmdSMS.Name
                Dim V_Rpt_Name2 As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Only customers whose Mobile is longer than three characters are listed. Code_KH
                ' and Code_Komak are renamed to the Code_SMS columns.
                Dim Query2 As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan , " & _
                                       " K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_Komak as Code_SMS2," & 40 & " as Noe_Form" & _
                                       " From " & V_Rpt_Name & " V_K_Komak Inner Join K_Khayer K On K.Code_KH = V_K_Komak.Code_KH" & _
                                       " Where len(K.Mobile) > 3 "

                If Not E_Data.ExecuteNonquery(Me, " Create View " & V_Rpt_Name2 & " AS " & Query2) Then Exit Select

                ' The recipient list is built first and passed to frm_SMS_All together with the
                ' new view name.
                Dim List As Magic_SMS() = Mdls_SMS.MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Kol) 'ارسال پیام به خیرین
                Call subMain.MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(V_Rpt_Name2, My.Forms.MdiMainForm.Z_SMS1, List, Nothing, Nothing), True, True)

                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & V_Rpt_Name2) Then Exit Select
        End Select

        ' Reached after every branch, including the ones that left through Exit Select.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & V_Rpt_Name) Then Exit Sub

    End Sub
End Class
