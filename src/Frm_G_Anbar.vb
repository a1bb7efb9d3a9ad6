Imports ESH.Public

''' <summary>
''' The warehouse's report: the goods' documents (V_S_Faktor: opening stock, goods received and issued)
''' that the checked boxes keep, their stock per item and warehouse (with what was left before the first
''' date, and from there each item's card), and a chart.
''' </summary>
Public Class Frm_G_Anbar

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date2.Reset()
        CMB_Noe.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A single handler serves all four boxes, and it branches on the sender's name. Each box
    ''' enables only the fields of its own condition. The date box enables both dates and both of
    ''' their labels, so a range can only be entered as a whole.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Anbar.CheckedChanged, CHB_Kala.CheckedChanged, CHB_Noe.CheckedChanged
        Select Case sender.Name
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Anbar.Name : Z_Anbar.Enabled = sender.Checked
            Case CHB_Kala.Name : Z_Kala.Enabled = sender.Checked
            Case CHB_Noe.Name : CMB_Noe.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' All three buttons build the same filter and the same temporary view, then branch on the
    ''' sender's name. Whichever branch runs, TMP_Table is dropped at the end.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, CmdReport_Mojodi.Click, Cmd_Chart.Click
        Dim SQL As String = ""
        If CHB_Anbar.Checked Then SQL &= " AND V_S_Faktor.Code_AN = " & Z_Anbar.Val_ID
        If CHB_Kala.Checked Then SQL &= " AND V_S_Faktor.Code_K = " & Z_Kala.Val_ID
        ' The first item of CMB_Noe keeps documents with Noe_FF = 1. Any other item keeps those
        ' with Noe_FF = -1. The chart below labels the same two values.
        If CHB_Noe.Checked Then SQL &= " AND V_S_Faktor.Noe_FF = " & IIf(CMB_Noe.SelectedIndex = 0, 1, -1)
        ' The item's card begins with what was left before the first date (Frm_Prv reads it here).
        MDLS_Maly.Anbar_First_Date = IIf(CHB_Date.Checked, Z_Date1.Text, "")
        ' The date range is kept apart from SQL so that the brought-forward view can reuse every
        ' other condition with its own "before the first date" condition instead.
        Dim SQL_Date As String = ""
        If CHB_Date.Checked Then SQL_Date = " AND V_S_Faktor.Date_Komak Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "

        ' Code_Faktor > 0 leaves out rows whose code is zero or negative. Each condition in SQL
        ' and SQL_Date begins with " AND", so it can follow that condition directly.
        Dim TMP_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' If the view can't be created, the handler leaves before any branch runs, so there is no
        ' view left to drop.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Table & " AS Select V_S_Faktor.* from V_S_Faktor Where V_S_Faktor.Code_Faktor > 0 " & SQL & SQL_Date) Then Exit Sub

        Select Case sender.Name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.S_Report_Anbar_Kala, Me.Text, Nothing, Nothing), False, True)
            Case CmdReport_Mojodi.Name
                ' With a first date, the documents before it give each item's stock brought forward.
                Dim TMP_Before As String = Nothing
                ' Dates are compared as text. With 1402/01/01 as the first date, a document of
                ' 1401/12/29 goes into TMP_Before, and one of 1402/01/01 stays only in TMP_Table.
                If CHB_Date.Checked Then
                    TMP_Before = E_Public.Get_TMP_Name("CR_Rpt_", False)
                    ' A failure here skips the stock report. TMP_Table is still dropped at the
                    ' end.
                    If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Before & " AS Select V_S_Faktor.* from V_S_Faktor Where V_S_Faktor.Code_Faktor > 0 " & SQL & " AND V_S_Faktor.Date_Komak < '" & Z_Date1.Text.Replace("'", "''") & "' ") Then Exit Select
                End If
                MDL_Form_Load(Me, New Frm_Prv(TMP_Table, Frm_Prv.Enum_Noe_Prv.S_Report_Anbar_Mojodi, CmdReport_Mojodi.Text, TMP_Before, Nothing), False, True)
                ' TMP_Before stays Nothing when no date is checked, so it is dropped only when it
                ' was actually created.
                If TMP_Before <> Nothing Then E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Before)
            Case Cmd_Chart.Name
                Dim TMP_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The amount is quantity times unit price, cast to bigint. For example, 3 units at
                ' 250000 give 750000. Date_Komak becomes the chart's date, and the bracketed
                ' columns are the groups.
                Dim SQL_Chart As String = " Create View " & TMP_Chart & " AS Select cast(S.Num_F * S.Price as bigint) as Price,S.Date_Komak as Date_Chart"
                SQL_Chart &= ",K.Name_K as [کالا],K.Name_A_T_Groh as [گروه کالا],(Select Name_AN From A_T_Anbar Where A_T_Anbar.Code_AN = S.Code_AN) as [انبار]"
                ' Built on TMP_Table, so the chart holds the same filters. The inner join drops
                ' documents whose item has no row in V_T_Kala.
                SQL_Chart &= ",Case S.Noe_FF When 1 then N'وارده' else N'صادره' end as [نوع سند] From " & TMP_Table & " S Inner Join V_T_Kala K On S.Code_K = K.Code_K"
                If Not E_Data.ExecuteNonquery(Me, SQL_Chart) Then Exit Select
                ' True and the currency unit mark this as an amount chart, as in the other rial
                ' charts. The count charts pass False.
                Mdls_Report.MDL_Chart_Load(Me, TMP_Chart, True, "ریال")
                E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Chart)
        End Select
        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Table)
    End Sub

End Class
