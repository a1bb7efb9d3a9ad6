' Builds a filtered temporary database view over M_Kasr rows from optional filters and hands it to
' a preview, chart or SMS screen. Each filter is a checkbox plus input controls, and the checkbox
' enables or disables those controls. On a button click, every checked filter adds an AND clause
' after the constructor's TableName text, followed by Z_Costume1's report condition. Which button
' was clicked decides whether the base view goes to a preview form or is wrapped in a second chart
' or SMS view. Each view created along the way is passed to Del_Filde once it has been used.
Imports ESH.Public
Imports ESH.SMS
Public Class Frm_G_M_HG_Kasr
    ''' <summary>
    ''' Holds SQL condition text, not a table name: it is prepended to the filter clauses after the
    ''' view's WHERE, so it must be empty, Nothing or begin with " AND".
    ''' </summary>
    Private TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)

        Me.TableName = TableName

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_Costume1.Z_Costume_Load(True)
    End Sub

    ''' <summary>
    ''' Only the first date range is reset on load; the other two date pairs keep their designer
    ''' values.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
    End Sub

    ''' <summary>
    ''' One handler serves all filter checkboxes and dispatches on the sender's name, so a new
    ''' checkbox must be added both to Handles and to the Select.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged,
        CHB_Price1.CheckedChanged, CHB_D2.CheckedChanged, CHB_D3.CheckedChanged, CHB_Matn.CheckedChanged, _
        CHB_Noe.CheckedChanged, CHB_Sarfasl.CheckedChanged, CHB_Mosavabe.CheckedChanged, CHB_CNoe.CheckedChanged, CHB_Vaziat.CheckedChanged

        ' Greying out controls is cosmetic: CmdReport_Click reads only each checkbox's Checked
        ' state, never the inputs' Enabled state.
        Select Case sender.name
            Case CHB_Contact.Name
                Z_Darman_1.Enabled = sender.Checked
                Z_Darman_2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked

            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked

            Case CHB_Sarfasl.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked

            Case CHB_Price1.Name
                Z_Price_1.Enabled = sender.Checked
                Z_Price_2.Enabled = sender.Checked
                lblAz_P1.Enabled = sender.Checked
                lblTa_P1.Enabled = sender.Checked

            Case CHB_D2.Name
                Z_Date3.Enabled = sender.Checked
                Z_Date4.Enabled = sender.Checked
                lblAz_Ghabz.Enabled = sender.Checked
                lblTa_Ghabz.Enabled = sender.Checked

            Case CHB_D3.Name
                Z_Date5.Enabled = sender.Checked
                Z_Date6.Enabled = sender.Checked
                lblAz_P2.Enabled = sender.Checked
                lblTa_P2.Enabled = sender.Checked

            Case CHB_Noe.Name
                Z_List_Kasr.Enabled = sender.Checked
            Case CHB_Mosavabe.Name
                Z_Masavabe.Enabled = sender.Checked
            Case CHB_Matn.Name
                txt_Matn.Enabled = sender.Checked
            Case CHB_Vaziat.Name
                COM_Bloke.Enabled = sender.Checked
            Case CHB_CNoe.Name
                COM_Kasr.Enabled = sender.Checked
        End Select
    End Sub


    ''' <summary>
    ''' Shared by three buttons: the filter view is built the same way, and only the output step
    ''' depends on which button raised the click.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Chart.Click, cmdSMS.Click, CmdReport.Click


        ' For example, with TableName Nothing and only CHB_Price1 checked with prices 1000 and
        ' 5000, SQL becomes " AND M_Kasr.Price_M_Kasr Between 1000 AND 5000" followed by
        ' Z_Costume1.SQL_Report.
        Dim SQL As String = TableName

        If CHB_Contact.Checked = True Then
            SQL &= " AND M_Kasr.Code_M_Kasr Between " & Z_Darman_1.Val_ID & " AND " & Z_Darman_2.Val_ID
        End If
        If CHB_Date.Checked = True Then
            ' Single quotes are doubled so the typed date stays inside its quoted SQL literal.
            SQL &= " AND M_Kasr.Date_M_Kasr Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        End If
        If CHB_D2.Checked = True Then
            SQL &= " AND M_Kasr.Date_M_Kasr_AZ Between '" & Replace(Z_Date3.Text, "'", "''") & "' AND '" & Replace(Z_Date4.Text, "'", "''") & "' "
        End If
        If CHB_D3.Checked = True Then
            SQL &= " AND M_Kasr.Date_M_Kasr_TA Between '" & Replace(Z_Date5.Text, "'", "''") & "' AND '" & Replace(Z_Date6.Text, "'", "''") & "' "
        End If
        If CHB_Sarfasl.Checked = True Then
            SQL &= " AND M_Kasr.Code_HS Between " & Z_Hesab1.Val_ID & " AND " & Z_Hesab2.Val_ID
        End If
        If CHB_Price1.Checked = True Then
            SQL &= " AND M_Kasr.Price_M_Kasr Between " & Z_Price_1.z_Price & " AND " & Z_Price_2.z_Price
        End If
        If CHB_Noe.Checked = True Then
            ' The value from Z_List_Kasr.ID is placed directly after In, so it has to already be a
            ' parenthesised list.
            SQL &= " AND M_Kasr.Code_SL_Kasr In " & Z_List_Kasr.ID("")
        End If
        If CHB_Mosavabe.Checked = True Then
            SQL &= " AND M_Kasr.Code_M_Mosavabe =" & Z_Masavabe.Val_ID
        End If
        If CHB_Matn.Checked = True Then
            SQL &= " AND M_Kasr.Matn_M_Kasr Like '%" & Replace(txt_Matn.Text, "'", "''") & "%'"
        End If
        If CHB_Vaziat.Checked = True Then
            ' The combo box's SelectedIndex is stored as the column value, so item order must
            ' match the codes in BGN.
            SQL &= " AND M_Kasr.BGN =" & COM_Bloke.SelectedIndex
        End If
        If CHB_CNoe.Checked = True Then
            SQL &= " AND M_Kasr.Noe_Kasr =" & COM_Kasr.SelectedIndex
        End If
        SQL &= Z_Costume1.SQL_Report

        Dim Tabel_Name As String = E_Public.Get_TMP_Name("CR_Rpt_", False)

        ' "Code_M_Kasr > 0" gives the WHERE a first condition, so every appended filter can start
        ' with AND. If creating the view fails, the method returns and there is nothing to drop.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & Tabel_Name & " AS Select M_Kasr.* from M_Kasr " & _
                                          " inner Join M_Afrad On M_Kasr.Code_MA=M_Afrad.Code_MA" & _
                                          " inner Join M_Madad On M_Madad.Code_M=M_Afrad.Code_M" & _
                                          " Where Code_M_Kasr > 0 " & SQL) Then
            Exit Sub
        End If
        Select Case sender.name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(Tabel_Name, Frm_Prv.Enum_Noe_Prv.M_HG_Kasr, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim Tabel_Name_C As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart view reads from the base view aliased T, so it needs the base view to
                ' still exist.
                Dim SqlC As String = " Create View " & Tabel_Name_C & " AS Select Price_M_Kasr as Price,Date_M_Kasr as Date_Chart "
                SqlC &= ",dbo.Get_Name_Dr(Code_Dr) as [پزشک] "

                SqlC &= " From " & Tabel_Name & " AS T "

                If Not E_Data.ExecuteNonquery(Me, SqlC) Then
                    Exit Select
                End If
                MDL_Chart_Load(Me, Tabel_Name_C, True, "ریال")
                ' Called after MDL_Chart_Load returns; a failure here only leaves the Select, and
                ' the base view is still passed to Del_Filde below.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Tabel_Name_C) Then
                    Exit Select
                End If
            Case cmdSMS.Name
                Dim Tabel_Name_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                Dim Sql_SMS As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan ,  K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_M_Kasr as Code_SMS2," & Z_SH.Noe_SMA.M_HG_Kasr & " as Noe_Form"
                Sql_SMS &= " From " & Tabel_Name & " M_Kasr "
                ' Rows whose mobile number is three characters or shorter are left out as SMS
                ' recipients.
                Sql_SMS &= "Inner Join K_Khayer K On K.Code_KH = M_Kasr.Code_KH Where len(K.Mobile) > 3 "

                If Not E_Data.ExecuteNonquery(Me, " Create View " & Tabel_Name_SMS & " AS " & Sql_SMS) Then
                    Exit Select
                End If
                Dim Z_List() As ESH.Public.Magic_SMS = MDL_SMS_Set_List(Z_SH.Noe_SMA.M_HG_Kasr)

                MDL_Form_Load(Me, New frm_SMS_All(Tabel_Name_SMS, My.Forms.MdiMainForm.Z_SMS1, Z_List, Nothing, Nothing), True, True)
                ' The SMS view is dropped right after the SMS form is loaded, so that form must
                ' have read its data by the time MDL_Form_Load returns.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Tabel_Name_SMS) Then
                    Exit Select
                End If
        End Select
        ' Reached by every branch once the base view exists, including after Exit Select. The
        ' result is ignored because nothing further depends on it.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Tabel_Name) Then

        End If

    End Sub

End Class
