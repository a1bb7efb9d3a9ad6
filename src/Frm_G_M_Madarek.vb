''' <summary>
''' Builds a filtered query over M_Madarek and, depending on the button clicked, shows it as a
''' report preview, a chart or an SMS recipient list. Each filter checkbox enables its own input
''' controls. On click, each checked box appends an " AND ..." clause to the text given to the
''' constructor, and the custom filter control's SQL is added last. The combined text becomes the
''' WHERE tail of a temporary view joined through M_Afrad and M_Madad. The chart and SMS branches
''' build a second view on top of that one, and the first view's name is passed to Del_Filde in the
''' Finally block.
''' </summary>
Public Class Frm_G_M_Madarek

    ''' <summary>
    ''' Prefix for the filter text; it follows "Where Code_SMD &gt; 0 " directly, so it must be
    ''' empty or begin with a connective such as " AND".
    ''' </summary>
    Dim TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because the filter control must already exist.
        Z_Costume1.Z_Costume_Load(True)

    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged, CHB_Mohaghegh.CheckedChanged, CHB_Natije.CheckedChanged, CHB_Matn.CheckedChanged
        ' Late-bound dispatch on the sender's name, so each checkbox enables or disables only the
        ' inputs of its own filter.
        Select Case sender.name
            Case CHB_Contact.Name
                Z_Tahghigh_1.Enabled = sender.Checked
                Z_Tahghigh_2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked

            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked

            Case CHB_Mohaghegh.Name
                Z_List_Mohaghegh.Enabled = sender.Checked

            Case CHB_Natije.Name
                Z_List_Natije.Enabled = sender.Checked

            Case CHB_Matn.Name
                txt_Matn.Enabled = sender.Checked

        End Select
    End Sub

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click
        Dim Tmp_SQL As String
        Dim TMP_New_Table As String

        ' Example: with only the contact box checked and IDs 5 and 9, this becomes TableName & "
        ' AND M_Madarek.Code_SMD Between 5 AND 9".
        Tmp_SQL = TableName
        If CHB_Contact.Checked = True Then
            Tmp_SQL = Tmp_SQL & " AND M_Madarek.Code_SMD Between " & Z_Tahghigh_1.Val_ID & " AND " & Z_Tahghigh_2.Val_ID
        End If

        If CHB_Date.Checked = True Then
            ' Single quotes are doubled so the date text stays inside its SQL string literal.
            Tmp_SQL = Tmp_SQL & " AND M_Madarek.Date_SMD Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        End If

        If CHB_Mohaghegh.Checked = True Then
            ' ID("") supplies the list text placed directly after "In".
            Tmp_SQL = Tmp_SQL & " AND M_Madarek.Code_SL_Noe In " + Z_List_Mohaghegh.ID("")
        End If

        If CHB_Natije.Checked = True Then
            Tmp_SQL = Tmp_SQL & " AND M_Madarek.Code_SL_Mohal In " + Z_List_Natije.ID("")
        End If

        If CHB_Matn.Checked = True Then
            ' The % on both sides matches the text anywhere in Matn_SMD.
            Tmp_SQL = Tmp_SQL & " AND M_Madarek.Matn_SMD Like '%" + Replace(txt_Matn.Text, "'", "''") + "%'"
        End If

        Tmp_SQL = Tmp_SQL + Z_Costume1.SQL_Report

        TMP_New_Table = E_Public.Get_TMP_Name("CR_Rpt_", False)

        ' A failed create exits before the Try, so the Finally cleanup is not run for this view.
        If E_Data.ExecuteNonquery(Me, " Create View " & TMP_New_Table & " AS Select M_Madarek.* from M_Madarek " & _
            " inner Join M_Afrad On M_Madarek.Code_MA=M_Afrad.Code_MA" & _
            " inner Join M_Madad On M_Madad.Code_M=M_Afrad.Code_M" & _
            " Where Code_SMD > 0 " & Tmp_SQL) = False Then Exit Sub


        Try
        ' Exit Sub inside any branch still passes through Finally, so the first view is always
        ' handed to Del_Filde once it exists.
        Select Case sender.name
            Case CmdReport.Name
                subMain.MDL_Form_Load(Me, New Renbeno.Frm_Prv(TMP_New_Table, Renbeno.Frm_Prv.Enum_Noe_Prv.M_Madarek, Me.Text, Nothing, Nothing), False, True)

            Case Cmd_Chart.Name
                Dim TMP_NameTable As String
                Dim Tmp_Sql_Chart As String
                TMP_NameTable = E_Public.Get_TMP_Name("C_Rpt_", False)

                ' The chart view reads from the first view rather than the base tables, so it
                ' inherits every filter.
                Tmp_Sql_Chart = " Create View " & TMP_NameTable & " AS Select Price_M_Madarek as Price,Date_M_Madarek as Date_Chart "
                Tmp_Sql_Chart = Tmp_Sql_Chart & ",dbo.Get_Child(Code_SL_Natije) as [موضوع درخواست] "
                Tmp_Sql_Chart = Tmp_Sql_Chart & ",dbo.Get_Child(Code_Sl_Noe) as [نوع درخواست] "
                Tmp_Sql_Chart = Tmp_Sql_Chart & " From " & TMP_New_Table & " AS T "

                If E_Data.ExecuteNonquery(Me, Tmp_Sql_Chart) = False Then Exit Sub
                MDL_Chart_Load(Me, TMP_NameTable, True, "ریال")
                ' The chart view is handed to Del_Filde only after MDL_Chart_Load returns.
                If E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_NameTable) = False Then Exit Sub

            Case cmdSMS.Name
                Dim TMP_NameTable_SMS As String
                Dim sql_SMS As String
                TMP_NameTable_SMS = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Only rows whose mobile text is longer than three characters become recipients,
                ' and the fixed number 116 is stored in each row as Noe_Form.
                sql_SMS = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan , " & _
                    " K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_SMD as Code_SMS2," & 116 & " as Noe_Form" & _
                    " From " & TMP_New_Table & " M_Madarek Inner Join K_Khayer K On K.Code_KH = M_Madarek.Code_KH" & _
                    " Where len(K.Mobile) > 3 "
                If E_Data.ExecuteNonquery(Me, " Create View " & TMP_NameTable_SMS & " AS " & sql_SMS) = False Then Exit Sub

                Dim SMS_List As ESH.Public.Magic_SMS() = MDL_SMS_Set_List(Z_SH.Noe_SMA.M_Madarek)
                subMain.MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_NameTable_SMS, My.Forms.MdiMainForm.Z_SMS1, SMS_List, Nothing, Nothing), True, True)
                ' The SMS view is handed to Del_Filde once the SMS form load call returns.
                If E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_NameTable_SMS) = False Then Exit Sub

        End Select

        Finally
            E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_New_Table)
        End Try

    End Sub

End Class
