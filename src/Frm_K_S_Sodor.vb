Imports ESH.Data

Public Class Frm_K_S_Sodor

    Dim xfrm As New Frm_G_Sandogh(True, Z_SH.Noe_SMA.K_Sandogh)
    Dim SQL_Filter As String = ""
    Dim SQL_Extra As String = ""
    Dim Date_1 As String

    ''' <summary>
    ''' Date_1, when given, is the due date up to which boxes are listed; SQL_Extra is a further
    ''' condition on K_Sandogh (for example " AND Code_KT = 3").
    ''' </summary>
    Sub New(Optional ByVal Date_1 As String = Nothing, Optional ByVal SQL_Extra As String = Nothing)
        Me.Date_1 = Date_1
        Me.SQL_Extra = SQL_Extra
        InitializeComponent()
        CMB_Sort.SelectedIndex = 0
        L_Data()
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Z_Date1.Reset()
        If Date_1 <> Nothing Then Z_Date1.Text = Date_1
    End Sub

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub CHB_Date_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Date.CheckedChanged
        Z_Date1.Enabled = CHB_Date.Checked
    End Sub

    ''' <summary>
    ''' Lists the boxes due for emptying in a temporary table and opens the issue list on it. A box
    ''' that already has a receipt waiting for collection (BGN = 0) is left out.
    ''' </summary>
    Public Sub CmdReport_Click(sender As System.Object, e As System.EventArgs) Handles CmdReport.Click
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")

        Dim Order_By As String
        Select Case CMB_Sort.SelectedIndex
            Case 1
                Order_By = "Code_SL_Masir"
            Case 2
                Order_By = "dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed)"
            Case 3
                Order_By = "Radif"
            Case Else
                Order_By = "Code_S"
        End Select

        Dim Table As String = "#" & E_Public.Get_TMP_Name(Me.Name, True)
        Dim SQL_Date_Max As String = "(Select Max(T.Date_Takhlie) From K_Takhlie T Where T.Code_S = K_Sandogh.Code_S AND T.BGN = 1)"
        Dim Date_TA As String = IIf(CHB_Date.Checked, Z_Date1.Text, MeDate)

        ' The next emptying falls one period (Modat days, a month when empty) after the last one,
        ' or after the box's delivery date when it was never emptied.
        Dim SQL_Temp As String =
                "Select ROW_NUMBER() over (order by " & Order_By & ") as N_Radif," &
                "Code_S,Code_SS,Code_KT,Name_S,Fame_S,Tel,Mobile,Code_SL_Masir,Modat," &
                "dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as ADD_S," &
                SQL_Date_Max & " as Date_Max," &
                "dbo.Shamsi_Add(isnull(" & SQL_Date_Max & ",Date_S),isnull(Modat,30)) as Date_Next "
        SQL_Temp &= " INTO " & Table & " From K_Sandogh Where Code_S > 0 " & SQL_Filter & SQL_Extra
        SQL_Temp &= " AND Code_S Not in(Select Code_S From K_Takhlie Where BGN = 0 AND Code_S Is Not Null) "
        SQL_Temp &= " Order By " & Order_By

        If Not E_Data.ExecuteNonquery(Me, SQL_Temp) Then
            E_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If
        If CHB_Date.Checked Then
            Dim P As New Databank.ESH_ParametrCollection
            P.Add("@Date_TA", SqlDbType.VarChar, Date_TA, False, 0)
            If Not E_Data.ExecuteNonquery(Me, "Delete From " & Table & " Where Date_Next > @Date_TA", CommandType.Text, P.Params, True, 0) Then
                E_Public.Mdl_Wait_Remove(Me)
                Exit Sub
            End If
        End If

        ' The "#" table belongs to this connection; it is dropped by name, as Del_Filde finds only
        ' the database's own tables and views.
        Dim Fram As New Frm_S_Pr(Me.Text, Frm_S_Pr.Enum_Noe_Sodor.Sodor_Takhlie, Table, "", Date_TA)
        If Fram.ShowDialog = Windows.Forms.DialogResult.Yes Then
            E_Public.Mdl_Wait_Remove(Me)
            E_Data.ExecuteNonquery(Me, " Drop Table " & Table)
            Me.Dispose()
        Else
            E_Data.ExecuteNonquery(Me, " Drop Table " & Table)
            E_Public.Mdl_Wait_Remove(Me)
        End If
        Fram.Dispose()
    End Sub

    Private Sub Cmd_Filter_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Filter.Click
        If xfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            L_Data()
        End If
    End Sub

    Private Sub L_Data()
        SQL_Filter = xfrm.SQL_Filter
        txtFilter.Text = E_Data.Find_Data(Me, "Select Count(*) from K_Sandogh Where Code_S > 0 " & SQL_Filter & SQL_Extra)
    End Sub
End Class
