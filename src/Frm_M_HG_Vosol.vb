Imports ESH.Tools
Imports MdlsPoblic

''' <summary>
''' Picks the pension slips (M_HG) to work on and opens them in Frm_S_Pr, where they are paid
''' (Frm_M_Naghd), blocked, deleted or printed.
''' </summary>
Public Class Frm_M_HG_Vosol
    ''' <summary>
    ''' Kept for the form's lifetime, so the family filter keeps its choices between openings.
    ''' </summary>
    Private xfrm As New Frm_G_Madad(True)

    Private SQL_Filter As String = ""

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        Me.Z_Date_Az_D1.Reset()
        Me.Z_Date_Ta_D1.Reset()
        Me.CMB_BGN.SelectedIndex = 0
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call L_Data()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_D1.CheckedChanged, CHB_Code.CheckedChanged
        Select Case sender.name
            Case Me.CHB_Code.Name
                Me.txtCode1.Enabled() = sender.Checked
                Me.txtCode2.Enabled() = sender.Checked
            Case Me.CHB_D1.Name
                Me.Z_Date_Az_D1.Enabled() = sender.Checked
                Me.Z_Date_Ta_D1.Enabled() = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' Makes a view of the slips chosen and opens it in Frm_S_Pr; the view is dropped when that
    ''' list closes.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdReport.Click
        Dim SQL_Where As String = ""
        If Me.CHB_Code.Checked Then
            If Me.txtCode1.Check_Validate(Nothing) = False Then Exit Sub
            If Me.txtCode2.Check_Validate(Nothing) = False Then Exit Sub
            SQL_Where &= " AND HG.Code_M_HG Between " & Val(Me.txtCode1.Z_Val) & " AND " & Val(Me.txtCode2.Z_Val)
        End If
        If Me.CHB_D1.Checked Then
            ' Quotes are doubled so a date text cannot end the SQL string literal.
            SQL_Where &= " AND HG.Date_M_HG Between '" & Replace(Me.Z_Date_Az_D1.Text, "'", "''") & "' AND '" & Replace(Me.Z_Date_Ta_D1.Text, "'", "''") & "'"
        End If
        ' 0 issued, 1 blocked, 2 paid, 3 every slip (BGN 1, 2 and 9 as Get_Ghabz_Noe(100 + BGN) names them).
        Select Case CMB_BGN.SelectedIndex
            Case 0 : SQL_Where &= " AND HG.BGN = 1"
            Case 1 : SQL_Where &= " AND HG.BGN = 2"
            Case 2 : SQL_Where &= " AND HG.BGN = 9"
        End Select
        ' The family filter names M_Madad's columns, so it is kept inside its own query.
        If SQL_Filter <> "" Then SQL_Where &= " AND HG.Code_M in(Select Code_M From M_Madad Where Code_M > 0 " & SQL_Filter & ")"

        Call E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        Dim TMP As String = E_Public.Get_TMP_Name(Me.Name, False)
        If Not E_Data.ExecuteNonquery(Me, "Create View " & TMP & " As Select HG.* From M_HG HG Where HG.Code_M_HG > 0 " & SQL_Where) Then
            Call E_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If
        Call E_Public.Mdl_Wait_Remove(Me)

        Dim frm As New Frm_S_Pr(Me.Text, Frm_S_Pr.Enum_Noe_Sodor.Madad_HG_Vosol, TMP, "", "", Nothing)
        frm.ShowDialog(Me)
        frm.Dispose()
        Call E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP)
    End Sub

    Private Sub Cmd_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Filter.Click
        If Me.xfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call L_Data()
        End If
    End Sub

    ''' <summary>
    ''' Takes the family filter and shows how many families it keeps.
    ''' </summary>
    Private Sub L_Data()
        SQL_Filter = xfrm.SQL_Filter
        txtFilter.Text = E_Data.Find_Data(Me, "Select Count(*) from M_Madad Where Code_M > 0 " & SQL_Filter)
    End Sub
End Class
