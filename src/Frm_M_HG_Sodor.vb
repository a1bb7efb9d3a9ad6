' Collects a year, month and summing options, counts the M_Madad rows matching a filter and builds
' a report from them. The filter comes from a Frm_G_Madad dialog, or is fixed to one Code_M by the
' second constructor. It is kept in SQL_Filter, which both the count and the report read. The
' report creates a temporary view of the matching Code_M values and runs dbo.PR_HG_Avamel on it.
' It then shows Frm_S_Pr and calls Del_Filde on the temporary names unless that dialog returns
' Yes.
Imports ESH.Tools
 
Public Class Frm_M_HG_Sodor
    Dim xfrm As New Frm_G_Madad(True)

    Dim SQL_Filter As String = ""

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        L_Data()
    End Sub

    ''' <summary>
    ''' Locks the form to a single Code_M and disables the filter controls. L_Data is not called, so
    ''' txtFilter shows a fixed "1" instead of a queried count.
    ''' </summary>
    Public Sub New(ByVal Code_M As Long, ByVal Code_K_Aytam As Long, ByVal Noe_Form As Z_SH.Noe_SMA)
        ' This call is required by the designer.
        InitializeComponent()
        GroupBox4.Enabled = False
        GroupBox2.Enabled = False
        Select Case Noe_Form
            Case Z_SH.Noe_SMA.K_Aytam
                CHB_SUM_Aytam.Checked = True
                CHB_SUM_Hoghogh.Checked = False
            Case Z_SH.Noe_SMA.K_Tahod_M
                CHB_SUM_Hoghogh.Checked = False
        End Select
        Cmd_Filter.Enabled = False
        txtFilter.Text = "1"
        ' SQL_Filter is appended after "Where Code_M > 0", so it must start with " AND".
        SQL_Filter = " AND Code_M = " & Code_M

    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Takes characters 1 to 4 of MeDate as the year and characters 6 to 7 as the month, minus
        ' one for the zero-based combo index.
        txtSal.Text = Mid(MeDate, 1, 4)
        CMB_Mah.SelectedIndex = CInt(Val(Mid(MeDate, 6, 2)) - 1)
        CMB_Sort.SelectedIndex = 0
    End Sub

    Private Sub Cmd_Filter_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Filter.Click
        If xfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            L_Data()
        End If
    End Sub
    
    Private Sub L_Data()
        ' Replaces SQL_Filter with the dialog's text. With the default constructor this runs
        ' before Frm_Load.
        SQL_Filter = xfrm.SQL_Filter
        txtFilter.Text = E_Data.Find_Data(Me, "Select Count(*) from M_Madad Where Code_M > 0 " & SQL_Filter)
    End Sub
     
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click
        Try
            E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
            Dim Str_Sort As String = Nothing
            Select Case CMB_Sort.SelectedIndex
                Case 0
                    Str_Sort = "Code_M"
                Case 1
                    Str_Sort = "Code_SL_Masir"
                Case 2
                    Str_Sort = "dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed)"
                Case 3
                    Str_Sort = "Radif"
                Case Else
                    Str_Sort = "Code_KH"
            End Select
            Dim Name_View As String = E_Public.Get_TMP_Name(Me.Name, False)
            ' Pads the month to two digits: index 2 gives "3", which has length 1, so it becomes
            ' "03".
            Dim Sal_Mah As String = txtSal.Text & "/" & IIf(Len(LTrim(CMB_Mah.SelectedIndex + 1)) = 1, "0" & CMB_Mah.SelectedIndex + 1, CMB_Mah.SelectedIndex + 1)
            Dim DBL As New DataTable
            ' The view gets the suffix "_M". Each failure exit below calls Del_Filde on it.
            If Not E_Data.ExecuteNonquery(Me, " CREATE VIEW " & Name_View & "_M AS " _
                                          & "Select Code_M from M_Madad Where Code_M > 0 " & SQL_Filter) Then Exit Sub
            If Not E_Data.Open_Data(Me, DBL, "Select Code_M from " & Name_View & "_M", True) Then
                E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_View & "_M")
                Exit Sub
            End If
            ' If the view is empty, the report ends with no output.
            If DBL.Rows.Count = 0 Then
                E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_View & "_M")
                Exit Sub
            End If
            If Not E_Data.ExecuteNonquery(Me, "dbo.PR_HG_Avamel '" & Replace(Sal_Mah, "'", "''") & "','" & Name_View & "'," _
                            & CHB_SUM_Hoghogh.Check_Val & "," _
                            & CHB_SUM_Kasr.Check_Val & "," _
                            & CHB_SUM_Aytam.Check_Val & "," _
                            & CHB_SUM_Avamel.Check_Val) Then
                E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_View & "_M")
                Exit Sub
            End If
            Dim FFRM As New Frm_S_Pr(Me.Text, Name_View, CHB_Zero.Checked)
            ' A Yes result disposes this form and returns before the three Del_Filde calls below.
            If FFRM.ShowDialog = Windows.Forms.DialogResult.Yes Then
                E_Public.Mdl_Wait_Remove(Me)
                FFRM.Dispose()
                Dispose()
                Exit Sub
            End If
            FFRM.Dispose()
            E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_View)
            E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_View & "_P")
            E_Data.ExecuteNonquery(Me, " Del_Filde " & Name_View & "_M")
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "Report_" & Me.Text)
        Finally
            E_Public.Mdl_Wait_Remove(Me)
        End Try
    End Sub


    ''' <summary>
    ''' Joins the first column of every row with commas, so rows 5 and 9 give "5,9" and an empty
    ''' table gives an empty string.
    ''' </summary>
    Private Function DBL_TO_String(ByVal DBL As DataTable) As String
        Dim XList As New List(Of String)
        For i As Integer = 0 To DBL.Rows.Count - 1
            XList.Add(DBL.Rows.Item(i).Item(0))
        Next
        Return String.Join(",", XList.ToArray)
    End Function

End Class
