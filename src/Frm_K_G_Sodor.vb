' Builds and runs a per-donor amounts-due report: filter controls are turned into one SQL batch
' that fills a global temporary table with one row per K_Khayer record, and a second statement
' totals each row. The report form Frm_S_Pr is then shown on that table, and afterwards the table
' is passed to Del_Filde. SQL_Filter is shared state: L_Data sets it from the xfrm filter dialog
' and the list combo, the second constructor sets it to a single Code_KH, and CmdReport_Click
' appends it to the WHERE clause.
Imports ESH.Data

Public Class Frm_K_G_Sodor

    ''' <summary>
    ''' Kept for the life of the form, so the filter chosen in one Cmd_Filter_Click is still what
    ''' L_Data reads on the next call.
    ''' </summary>
    Dim xfrm As New Frm_G_Khayer(True, Z_SH.Noe_SMA.K_Khayer_KM)
    Dim SQL_Filter As String = ""

    ''' <summary>
    ''' Date_1 is read as "yyyy/mm/dd". For example, "1393/05/12" gives year 1393, month index 4,
    ''' and a Radif range of 12 to 12. Comparing a String to Nothing is also true for "", so an
    ''' empty date falls back to MeDate.
    ''' </summary>
    Sub New(Optional ByVal Date_1 As String = Nothing)
        InitializeComponent()
        L_Data()
        CMB_List.SelectedIndex = 1
        CMB_Sort.SelectedIndex = 0
        If Date_1 = Nothing Then
            txtSal.Text = Mid(MeDate, 1, 4)
            CMB_Mah.SelectedIndex = Val(Mid(MeDate, 6, 2)) - 1
        Else
            txtSal.Text = Mid(Date_1, 1, 4)
            CMB_Mah.SelectedIndex = Val(Mid(Date_1, 6, 2)) - 1
            CHB_Radif.Checked = True
            txtRadif1.Text = Mid(Date_1, 9, 2)
            txtRadif2.Text = txtRadif1.Text
        End If

    End Sub

    ''' <summary>
    ''' This constructor is for one record: it locks the filter controls and limits the report to
    ''' one Code_KH, with only the chosen sum types left checked.
    ''' </summary>
    Sub New(ByVal Code_KH As Long, ByVal Code_K_Aytam As Long, ByVal Noe_Form As Z_SH.Noe_SMA)
        InitializeComponent()
        GroupBox4.Enabled = False
        GroupBox2.Enabled = False
        CMB_List.Enabled = False
        Select Case Noe_Form
            Case Z_SH.Noe_SMA.K_Aytam
                CHB_SUM_Aytam.Checked = True
                CHB_SUM_Ghabz.Checked = False
            Case Z_SH.Noe_SMA.K_Tahod_M
                CHB_SUM_Tahod_M.Checked = True
                CHB_SUM_Ghabz.Checked = False
        End Select
        ' If this change raises SelectedIndexChanged, L_Data rewrites SQL_Filter, so the Code_KH
        ' assignment below must stay after it.
        CMB_List.SelectedIndex = 0
        Cmd_Filter.Enabled = False
        txtFilter.Text = 1
        SQL_Filter = " AND Code_KH = " & Code_KH
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    ''' <summary>
    ''' One handler serves three check boxes. It enables the inputs that belong to whichever box
    ''' raised the event.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CHB_Radif.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Shive.CheckedChanged
        Select Case sender.name
            Case CHB_Radif.Name
                txtRadif1.Enabled = sender.Checked
                txtRadif2.Enabled = sender.Checked
                lblaz_Radif.Enabled = sender.Checked
                lblTa_Radif.Enabled = sender.Checked
            Case CHB_Shive.Name
                Z_List_Shive.Enabled = sender.Checked
            Case CHB_Tahsildar.Name
                Z_Tahsildar.Enabled = sender.Checked
        End Select
    End Sub
  

    Public Sub CmdReport_Click(sender As System.Object, e As System.EventArgs) Handles CmdReport.Click

        Dim SQL_Date As String = ""
        If CHB_Radif.Checked Then
            ' Keeps only rows whose Date_KM ends in a two-digit day between the two Radif bounds,
            ' both inclusive.
            SQL_Date &= " AND cast(Right(K_Khayer.Date_KM,2) as tinyint) Between " & txtRadif1.Z_Val & " AND " & txtRadif2.Z_Val
        End If
      
        Dim SQL_Shive As String = Nothing
        Dim SQL_KT As String = Nothing
        If CHB_Shive.Checked Then
            SQL_Shive = " And Code_SL_Shive in (" & Z_List_Shive.ID("") & ") "
        End If
        If CHB_Tahsildar.Checked Then
            ' @Code_KT is bound below from Z_Tahsildar.Value. The same fragment is added to every
            ' sub-select that sums Aytam, Tahod_M, Zebh, Tahod, Taj or Khadamat.
            SQL_KT = " And Code_KT =@Code_KT "
        End If

        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")

        Dim Order_By As String = Nothing
        ' Order_By feeds both ROW_NUMBER and the final ORDER BY, so N_Radif follows the displayed
        ' order.
        Select Case CMB_Sort.SelectedIndex
            Case 0
                Order_By = "Code_KH"
            Case 1
                Order_By = "Code_SL_Masir"
            Case 2
                Order_By = "dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed)"
            Case 3
                Order_By = "Radif"
            Case Else
                Order_By = "Code_KH"
        End Select

        Dim Table As String = "##" & E_Public.Get_TMP_Name(Me.Name, True)
        Dim Date_KH_AZ As String = "1390"
        ' Pads the month to two digits, e.g. index 2 gives "1393/03". This keeps the later string
        ' comparisons in order.
        Dim Date_KH_TA As String = txtSal.Text & "/" & IIf(Len(LTrim(CMB_Mah.SelectedIndex + 1)) = 1, "0" & CMB_Mah.SelectedIndex + 1, CMB_Mah.SelectedIndex + 1)
        Dim SQL_Temp As String =
                "Select ROW_NUMBER() over (order by " & Order_By & ") as N_Radif," &
                "cast(1 as bit) SL," &
                "Code_KH ," &
                "Name_KH,Fame_KH ," &
                "Code_SL_Masir," &
                "dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) ADD_KH," &
                "Code_HS_K as Code_HS "

        ' Each sum column is either a typed-less Null or a subquery, depending on its check box.
        ' Price_KM counts only when IS_K = 1 and the next due month ("yyyy/mm", the first 7
        ' characters) is not after @Date_Mah.
        SQL_Temp &= IIf(CHB_SUM_Ghabz.Checked = False, ",Null ", " ,case When K_Khayer.IS_K = 1 and Left(dbo.DateNext_KM(Code_KH),7) <= @Date_Mah then  isnull(dbo.Get_Price_K(Price_K,Modat_K),0) else 0 end ") & " AS Price_KM "
        SQL_Temp &= IIf(CHB_SUM_Aytam.Checked = False, ",Null ", " ,(Select isnull(Sum(dbo.Get_Price_K(Price_K_Aytam,Modat_Aytam)),0) From K_Aytam Where Code_KH = K_Khayer.Code_KH And Left(dbo.DateNext_Aytam(Code_K_Aytam),7) <= @Date_Mah  " & SQL_Shive & SQL_KT & "  ) ") & " AS Price_Aytam "
        SQL_Temp &= IIf(CHB_SUM_Tahod_M.Checked = False, ",Null ", " ,(Select isnull(Sum(dbo.Get_Price_K(Price_K_Tahod_M,Modat_Tahod)),0) From K_Tahod_M Where K_Tahod_M.BGN = 1 AND Code_KH = K_Khayer.Code_KH And Date_K_Tahod_M_Ta > @Date_KH_TA And Left(dbo.DateNext_Tahod_M(Code_K_Tahod_M),7) <= @Date_Mah  " & SQL_Shive & SQL_KT & " ) ") & " AS Price_Tahod_M"
        ' The sum covers items dated in the range that no K_Ghabz row references. From that, it
        ' subtracts the K_Naghd cash paid against items in the same range. Weight falls back to
        ' Vazn when Zebh_Vazn is null or 0.
        SQL_Temp &= IIf(CHB_SUM_Zebh.Checked = False, ",Null ", " ,(Select isnull(Sum(cast((Price_K_Zebh * case isnull(Zebh_Vazn,0) when 0 then Vazn else Zebh_Vazn end) as Bigint)),0) From K_Zebh  Where Code_KH = K_Khayer.Code_KH and Date_K_Zebh between @Date_KH_AZ and @Date_KH_TA " & SQL_Shive & SQL_KT & "  AND Code_K_Zebh Not in(Select Code_K_Zebh From K_Ghabz  Where Code_K_Zebh Is Not Null)  ) -(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd  Where Code_K_Zebh in (Select Code_K_Zebh From K_Zebh Where Code_KH = K_Khayer.Code_KH and Date_K_Zebh between @Date_KH_AZ and @Date_KH_TA " & SQL_Shive & SQL_KT & " )) ") & " AS Price_Zebh"
        SQL_Temp &= IIf(CHB_SUM_Tahod.Checked = False, ",Null ", " ,(Select isnull(Sum(cast(Price_K_Tahod as bigint)),0) From K_Tahod  Where Code_KH = K_Khayer.Code_KH and Date_K_Tahod between @Date_KH_AZ and @Date_KH_TA " & SQL_Shive & SQL_KT & "  AND Code_K_Tahod Not in(Select Code_K_Tahod From K_Ghabz  Where Code_K_Tahod Is Not Null) ) -(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd  Where Code_K_Tahod in (Select Code_K_Tahod From K_Tahod  Where Code_KH = K_Khayer.Code_KH and Date_K_Tahod between @Date_KH_AZ and @Date_KH_TA " & SQL_Shive & SQL_KT & " )) ") & " AS Price_Tahod"
        SQL_Temp &= IIf(CHB_SUM_Taj.Checked = False, ",Null ", " ,(Select isnull(Sum(cast(Price_K_Taj as bigint)),0) From K_Taj Where Code_KH = K_Khayer.Code_KH and Date_K_Taj between @Date_KH_AZ and  @Date_KH_TA " & SQL_Shive & SQL_KT & "  AND Code_K_Taj Not in(Select Code_K_Taj From K_Ghabz  Where Code_K_Taj Is Not Null) ) -(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd  Where Code_K_Taj in(Select Code_K_Taj From K_Taj  Where Code_KH = K_Khayer.Code_KH and Date_K_Taj between @Date_KH_AZ and @Date_KH_TA " & SQL_Shive & SQL_KT & " )) ") & " AS Price_Taj"
        SQL_Temp &= IIf(CHB_SUM_Khadamat.Checked = False, ",Null ", " ,(Select isnull(Sum(Price_Kol),0) From S_Khadamat  Where Code_KH = K_Khayer.Code_KH and Date_KHD between @Date_KH_AZ and @Date_KH_TA " & SQL_Shive & SQL_KT & "  AND Code_KHD Not in(Select Code_KHD From K_Ghabz  Where Code_KHD Is Not Null) ) -(Select isnull(Sum(Price_K_Naghd),0) From K_Naghd  Where Code_KHD in(Select Code_KHD  From S_Khadamat  Where Code_KH = K_Khayer.Code_KH and Date_KHD between @Date_KH_AZ and @Date_KH_TA " & SQL_Shive & SQL_KT & " )) ") & " AS Price_Khadamat"
        ' A bigint placeholder, so the Update below has a column of the right type to fill.
        SQL_Temp &= " , cast(0 As bigint) As Price_Kol "

        ' SELECT INTO creates the working table. The "##" prefix makes it a SQL Server global
        ' temporary table, which outlives this parameterized batch (a "#" table would not).
        SQL_Temp &= " INTO " & Table & " from K_Khayer Where Code_KH >0 " & SQL_Filter & SQL_Date
        ' Index 0 lists every record. Any other index keeps only IS_K = 1.
        SQL_Temp &= IIf(CMB_List.SelectedIndex = 0, "", " And IS_K = 1 ")
        SQL_Temp &= " Order By " & Order_By

        Dim _Parametr As New Databank.ESH_ParametrCollection
        _Parametr.Add("@Shive", SqlDbType.VarChar, Z_List_Shive.ID(""), False, 0)
        _Parametr.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.Value, False, 0)
        _Parametr.Add("@Date_Mah", SqlDbType.VarChar, Date_KH_TA, False, 0)
        _Parametr.Add("@Date_KH_AZ", SqlDbType.VarChar, Date_KH_AZ, False, 0)
        ' The range bound gets day 31 appended, e.g. "1393/03/31". Dates are compared as strings,
        ' so the zero padding from the month above is required.
        _Parametr.Add("@Date_KH_TA", SqlDbType.VarChar, Date_KH_TA & "/31", False, 0)

        ' If the batch fails, no table is left to clean up, so only the wait message is removed.
        If Not E_Data.ExecuteNonquery(Me, SQL_Temp, CommandType.Text, _Parametr.Params, True, 0) Then
            E_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If
        ' The isnull calls make unchecked (Null) columns count as 0 in the total.
        If Not E_Data.ExecuteNonquery(Me, "Update " & Table & " Set Price_Kol =isnull(Price_KM,0)+isnull(Price_Zebh,0)+isnull(Price_Tahod,0)+isnull(Price_Taj,0)+isnull(Price_Aytam,0)+isnull(Price_Tahod_M,0)+isnull(Price_Khadamat,0) ") Then
            ' On every path after the table was created, Del_Filde is run with its name.
            E_Data.ExecuteNonquery(Me, " Del_Filde " & Table)
            E_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If
        Dim Where As String = Nothing
        ' Builds a literal WHERE fragment for Frm_S_Pr, with the tahsildar value written in place
        ' of the @Code_KT parameter.
        If SQL_Shive <> "" Then Where += SQL_Shive.Replace("@Shive", Z_List_Shive.ID(""))
        If SQL_KT <> "" Then Where += SQL_KT.Replace("@Code_KT", Z_Tahsildar.ID_Null)
        ' Frm_S_Pr receives the month bound without the "/31" day suffix.
        Dim Fram As New Frm_S_Pr(Me.Text, Frm_S_Pr.Enum_Noe_Sodor.Sodor_Ghabz, Table, Date_KH_AZ, Date_KH_TA, Where)
        If Fram.ShowDialog = Windows.Forms.DialogResult.Yes Then
            E_Public.Mdl_Wait_Remove(Me)
            Me.Dispose()
            E_Data.ExecuteNonquery(Me, " Del_Filde " & Table)
        Else
            E_Data.ExecuteNonquery(Me, " Del_Filde " & Table)
            E_Public.Mdl_Wait_Remove(Me)
        End If
        Fram.Dispose()
    End Sub

    Private Sub Cmd_Filter_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Filter.Click
        ' Only OK re-applies the filter. Cancel leaves SQL_Filter and the count unchanged.
        If xfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            L_Data()
        End If
    End Sub

    Private Sub L_Data()
        ' Combines the dialog's filter with the IS_K restriction for list index 1. txtFilter then
        ' shows how many records match.
        SQL_Filter = xfrm.SQL_Filter & IIf(CMB_List.SelectedIndex = 1, " AND IS_K = 1", "")
        txtFilter.Text = E_Data.Find_Data(Me, "Select Count(*) from K_Khayer Where Code_KH > 0 " & SQL_Filter)
    End Sub

    Private Sub CMB_List_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CMB_List.SelectedIndexChanged
        L_Data()
    End Sub
End Class
