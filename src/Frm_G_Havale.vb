' Builds an SQL filter from the checked criteria and turns it into a temporary view. The view
' joins K_Havale with K_Havale_DTL, K_Khayer and V_T_Kala rows, and is passed to a print preview,
' one of two charts or an SMS list. Each check box only enables its own inputs, and
' CmdReport_Click reads the inputs of checked boxes only. The chart and SMS branches build a
' second view over the first one and drop it with Del_Filde. The first view is dropped at the very
' end.
Imports ESH.Public
Imports ESH.Data
Imports Janus.Windows.GridEX

Public Class Frm_G_Havale
    Dim TableName As String
    ''' <summary>
    ''' TableName does not name a table here. It becomes the start of the filter text that follows
    ''' "Where K_Havale.Code_KA &gt; 0", so it must be Nothing, empty, or begin with an AND clause.
    ''' Nothing concatenates as an empty string.
    ''' </summary>
    Public Sub New(Optional ByVal TableName As String = Nothing)
        ' This call is required by the Windows Form Designer.
        Me.TableName = TableName
        InitializeComponent()
        ' Must come after InitializeComponent, because Z_Costume1 and Z_S_Kala are created there.
        Z_Costume1.Z_Costume_Load(True)
        Z_S_Kala.Code_Dore = -1
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' COM_Noe's SelectedIndex is later written into the query as the BGM value, so the order
        ' of its items matters.
        COM_Noe.SelectedIndex = 0
        COM_Report.SelectedIndex = 0
        Z_Date1.Reset()
        Z_Date2.Reset()
        ' The tree's first column is a bit flag for ticking, and only groups whose code is above 0
        ' are offered. Its ID is later placed after "in", so it has to yield a parenthesised list.
        Z_Select_Tree_Groh.Set_New("گروههای کالا", "Select Distinct cast(0 as bit) as '...', Code_A_T_Groh as [کد],Name_A_T_Groh as [عنوان],Code_A_GH as GH from V_T_Groh  Where Code_A_T_Groh > 0 ")
    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Contact. _
    CheckedChanged, CHB_Noe.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Date.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_Anbar.CheckedChanged, CHB_Madad.CheckedChanged, CHB_Fish.CheckedChanged, CHB_Serial.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Groh.CheckedChanged, CHB_KDG.CheckedChanged, CHB_Tahsildar.CheckedChanged
        ' Late binding on sender relies on Option Strict being off. The handler dispatches on the
        ' control's Name.
        Dim name As Object = sender.name
        Select Case name
            ' Each case sets the Enabled state of a criterion's inputs and labels equal to its
            ' box's Checked value.
            Case CHB_Contact.Name : txtCode1.Enabled = sender.Checked : txtCode2.Enabled = sender.Checked : lblAz1.Enabled = sender.Checked : lblTa1.Enabled = sender.Checked
            Case CHB_Mojavez.Name : Z_Price_1.Enabled = sender.Checked : Z_Price_2.Enabled = sender.Checked : lblAz_KH.Enabled = sender.Checked : lblTa_KH.Enabled = sender.Checked
            Case CHB_Date.Name : Z_Date1.Enabled = sender.Checked : Z_Date2.Enabled = sender.Checked : lblAz3.Enabled = sender.Checked : lblTa3.Enabled = sender.Checked
            Case CHB_Hesab.Name : Z_Hesab1.Enabled = sender.Checked : Z_Hesab2.Enabled = sender.Checked : lblHesab_AZ.Enabled = sender.Checked : lblHesab_Ta.Enabled = sender.Checked
            Case CHB_Tahsildar.Name : Z_Tahsildar.Enabled = sender.Checked
            Case CHB_KDG.Name : txt_KDG.Enabled = sender.Checked : txt_KDG2.Enabled = sender.Checked : lblAZ_KDG.Enabled = sender.Checked : lblTA_KDG.Enabled = sender.Checked
            Case CHB_Anbar.Name : Z_S_Anbar.Enabled = sender.Checked
            Case CHB_Madad.Name : Z_S_Kala.Enabled = sender.Checked
            Case CHB_Fish.Name : txtFish1.Enabled = sender.Checked : txtFish2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked
            Case CHB_Noe.Name : COM_Noe.Enabled = sender.Checked
            Case CHB_Groh.Name : Z_Select_Tree_Groh.Enabled = sender.Checked
            Case CHB_Matn.Name : txt_Matn_BGN.Enabled = sender.Checked
            Case CHB_Serial.Name
                txt_Serial_1.Enabled = sender.Checked
                txt_Serial_2.Enabled = sender.Checked
                lblAz_Serial.Enabled = sender.Checked
                lblTa_Serial.Enabled = sender.Checked
        End Select
    End Sub
    ''' <summary>
    ''' All four buttons share one filter and one base view. Only the branch taken after the view is
    ''' created differs.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click, Cmd_Chart_Kala.Click
        Dim Q As String = TableName
        ' Between is inclusive on both ends: 5 and 9 give "Between 5 AND 9", which matches codes 5
        ' through 9. If the first value is larger than the second, no rows match.
        If CHB_Contact.Checked Then Q &= " AND K_Havale.Code_KA Between " & txtCode1.Z_Val & " AND " & txtCode2.Z_Val
        ' Dates are compared as quoted text, with any single quote doubled so the literal stays
        ' closed.
        If CHB_Date.Checked Then Q &= " AND K_Havale.Date_KA Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        ' Val turns a non-numeric ID into 0.
        If CHB_Hesab.Checked Then Q &= " AND K_Havale.Code_HS Between " & Val(Z_Hesab1.ID) & " AND " & Val(Z_Hesab2.ID)
        If CHB_Tahsildar.Checked Then Q &= " AND K_Havale.Code_KT = " & Z_Tahsildar.Val_ID
        If CHB_KDG.Checked Then Q &= " AND K_Havale.Code_KD_Ghabz IN (Select Code_KD_Ghabz From KD_Ghabz Where SN_KD_Ghabz Between " & txt_KDG.Z_Val & " AND " & txt_KDG2.Z_Val & ")"
        ' Criteria on K_Havale_DTL filter single detail lines. A header therefore appears once for
        ' each detail line that matches.
        If CHB_Anbar.Checked Then Q &= " AND K_Havale_DTL.Code_AN = " & Z_S_Anbar.Val_ID
        If CHB_Madad.Checked Then Q &= " AND K_Havale_DTL.Code_K = " & Z_S_Kala.ID
        If CHB_Mojavez.Checked Then Q &= " AND K_Havale_DTL.Price Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        If CHB_Fish.Checked Then Q &= " AND K_Havale_DTL.Num_F Between " & Val(txtFish1.Z_Val) & " AND " & Val(txtFish2.Z_Val)
        If CHB_Noe.Checked Then Q &= " AND BGM = " & COM_Noe.SelectedIndex
        ' The % on both sides makes this a substring match on Sharh_KA.
        If CHB_Matn.Checked Then Q &= " AND Sharh_KA Like '%" & Replace(txt_Matn_BGN.Text, "'", "''") & "%'"
        If CHB_Serial.Checked Then Q &= " AND K_Havale.SN_KA Between " & txt_Serial_1.Z_Val & " AND " & txt_Serial_2.Z_Val
        If CHB_Groh.Checked Then Q &= " AND V_T_Kala.Code_A_T_Groh in " & Z_Select_Tree_Groh.ID
        ' Z_Costume1 adds its own SQL after all the check-box criteria.
        Q &= Z_Costume1.SQL_Report
        Dim TableName_2 As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The view has one row per detail line. If it cannot be created, the method stops before
        ' any report, chart or drop is attempted.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TableName_2 & " AS Select K_Havale.*,K_Havale_DTL.Code_Dore,ID_KA,Code_AN,K_Havale_DTL.Code_K,Name_K,Name_A_KNoe,Name_A_T_Groh,Sharh_K,K_Havale_DTL.Code_VH,Num_F,Zarib,Price from K_Havale inner Join K_Havale_DTL On K_Havale_DTL.Code_KA = K_Havale.Code_KA inner Join K_Khayer On K_Havale.Code_KH=K_Khayer.Code_KH Inner Join V_T_Kala On K_Havale_DTL.Code_K=V_T_Kala.Code_K Where K_Havale.Code_KA > 0 " & Q) Then Exit Sub
        Select Case sender.name
            Case CmdReport.Name
                Select Case COM_Report.SelectedIndex
                    ' Report index 0 previews the view as K_Havale, and index 1 previews it as
                    ' K_Havale_Kala.
                    Case 0 : Call MDL_Form_Load(Me, New Frm_Prv(TableName_2, Frm_Prv.Enum_Noe_Prv.K_Havale, Me.Text, Nothing, Nothing), False, True)
                    Case 1 : Call MDL_Form_Load(Me, New Frm_Prv(TableName_2, Frm_Prv.Enum_Noe_Prv.K_Havale_Kala, Me.Text, Nothing, Nothing), False, True)
                End Select
            Case Cmd_Chart.Name
                Dim TMP_Name As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' Price_Kol is cast to bigint for the chart's value column, and Date_KA becomes
                ' the date axis.
                Dim CMD As String = " Create View " & TMP_Name & " AS Select cast(Price_Kol as bigint) as Price,Date_KA as Date_Chart "
                CMD &= ",dbo.Get_Name_HS(Code_HS) as [سرفصل] "
                CMD &= ",Name_A_T_Groh as [گروه] "
                CMD &= " From " & TableName_2 & " AS T "
                ' Exit Select on failure still falls through to the drop of TableName_2 at the
                ' end.
                If Not E_Data.ExecuteNonquery(Me, CMD) Then Exit Select
                MDL_Chart_Load(Me, TMP_Name, True, "ریال")
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Name) Then Exit Select
            Case Cmd_Chart_Kala.Name
                Dim TMP_Name As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' Each line's value is Num_F times Zarib times Price. For example, 3 × 2 × 1000
                ' gives 6000.
                Dim CMD As String = " Create View " & TMP_Name & " AS Select cast((Num_F*Zarib*Price) as bigint) as Price,Date_KA as Date_Chart "
                CMD &= ",Name_A_T_Groh as [گروه کالا] "
                CMD &= ",Name_A_KNoe as [نوع کالا] "
                CMD &= ",Name_K as [نام کالا] "
                CMD &= " From " & TableName_2 & " AS T "
                If Not E_Data.ExecuteNonquery(Me, CMD) Then Exit Select
                MDL_Chart_Load(Me, TMP_Name, True, "ریال")
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Name) Then Exit Select
            Case cmdSMS.Name
                Dim TMP_Name As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Distinct keeps one row per customer and Code_KA pair. Rows are kept only where
                ' Mobile is longer than three characters, and a fixed 18 is supplied as Noe_Form.
                Dim CmdSrr As String = "Select Distinct K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan , " & _
                " K.Name_KH + ' ' + K.Fame_KH as Name_SMS," & _
                " K.Mobile,Code_KA as Code_SMS2," & 18 & " as Noe_Form" & _
                " From " & TableName_2 & " K_Havale Inner Join K_Khayer K" & _
                                    " On K.Code_KH = K_Havale.Code_KH" & _
                                    " Where len(K.Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_Name & " AS " & CmdSrr) Then Exit Select
                Dim Temp = Mdls_SMS.MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Havale)
                Call MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_Name, MdiMainForm.Z_SMS1, Temp, Nothing, Nothing), True, True)
                ' The SMS view is dropped as soon as MDL_Form_Load returns.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_Name) Then Exit Select
        End Select
        ' The base view is dropped last, because the chart and SMS views select from it and are
        ' dropped first.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TableName_2) Then Exit Sub
    End Sub
End Class
