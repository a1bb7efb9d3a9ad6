Imports ESH.Data
''' <summary>
''' The operations of a conference (H_Hamayesh): for each guest of its list (H_Hamayesh_DTL) whether
''' he came (Hozor_Noe 1), his score of the conference (Survey) and his criticisms and suggestions.
''' </summary>
Public Class Frm_H_Operation

    ''' <summary>
    ''' The Code_H_Hamayesh whose guest list is edited. It filters the header lookup and the detail
    ''' query, and it keys the user log written after a save.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Bound to DGV_DTL, so grid edits land in its rows. CmdSave_Click reads those rows back and
    ''' issues one UPDATE per row.
    ''' </summary>
    Private DT_DTL As New DataTable

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Date_H As Object = Nothing
        ' The label joins the conference name, two spaces and Date_H as it stands after the call;
        ' the query selects the date as its second column.
        lblName.Text = Convert.ToString(E_Data.Find_Dual_Data(Me, "Select Name_H_Hamayesh, Date_H_Hamayesh From H_Hamayesh Where Code_H_Hamayesh = " & Val(TableCode), Date_H)) & "  " & Convert.ToString(Date_H)
        L_Data()
    End Sub

    Public Sub L_Data()
        Dim Params As New Databank.ESH_ParametrCollection
        Params.Add("@Code", SqlDbType.Int, TableCode)
        ' COALESCE shows the first name found from Code_KH, then Code_MA, then Code_TC. Hozor
        ' becomes a bit that is true only for Hozor_Noe 1, so the grid shows a checkbox, and a
        ' null Survey shows as 0. If the load fails, the grid is left unbound.
        If Not E_Data.Open_Data(Me, DT_DTL, "Select ID_HH, COALESCE(dbo.Get_Name_KH(Code_KH), dbo.Get_Name_MA(Code_MA), dbo.Get_Name_Contact(Code_TC)) as Name_DTL," &
                                " CAST(CASE WHEN Hozor_Noe = 1 THEN 1 ELSE 0 END AS bit) as Hozor, ISNULL(Survey, 0) as Survey, Matn_Hamayesh_DTL" &
                                " From H_Hamayesh_DTL Where Code_H_Hamayesh = @Code Order By ID_HH", Params.Params, True) Then Exit Sub
        DGV_DTL.DataSource = DT_DTL
        DGV_DTL.Columns("ID_HH").Visible = False
        ' Name_DTL is computed by the query and never written back, so it is kept from editing.
        DGV_DTL.Columns("Name_DTL").ReadOnly = True
        DGV_DTL.Columns("Name_DTL").HeaderText = "مدعو"
        DGV_DTL.Columns("Hozor").HeaderText = "حضور"
        DGV_DTL.Columns("Survey").HeaderText = "نظرسنجی (0 تا 5)"
        DGV_DTL.Columns("Matn_Hamayesh_DTL").HeaderText = "انتقادات و پیشنهادات"
        DGV_DTL.Columns("Matn_Hamayesh_DTL").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Commits the cell still being edited into DT_DTL; without this, the last typed value
        ' would be missing from the loop below.
        DGV_DTL.EndEdit()
        If E_Data.Begin_Transaction("H_Operation" & ID_SYS_TMP) = False Then Exit Sub
        For Each Row As DataRow In DT_DTL.Rows
            Dim Params As New Databank.ESH_ParametrCollection
            Params.Add("@ID_HH", SqlDbType.Int, Row("ID_HH"))
            ' A ticked box saves 1 and an unticked or empty one saves 0, so any Hozor_Noe other
            ' than 1, which loaded unticked, is saved back as 0.
            Params.Add("@Hozor_Noe", SqlDbType.TinyInt, If(Not IsDBNull(Row("Hozor")) AndAlso CBool(Row("Hozor")), 1, 0))
            ' A score is kept between 0 and 5.
            Params.Add("@Survey", SqlDbType.TinyInt, Math.Min(Math.Max(Val(E_Public.Null_Load(Row("Survey"))), 0), 5))
            ' DBNull.ToString gives an empty string, so an empty note is saved as '' rather than
            ' NULL.
            Params.Add("@Matn", SqlDbType.VarChar, Row("Matn_Hamayesh_DTL").ToString)
            ' The first failed row rolls back every earlier update of this save and leaves the
            ' form open.
            If E_Data.ExecuteNonquery(Me, "UPDATE H_Hamayesh_DTL SET Hozor_Noe=@Hozor_Noe ,Survey=@Survey ,Matn_Hamayesh_DTL=@Matn WHERE ID_HH = @ID_HH", CommandType.Text, Params.Params, True, 0) = False Then
                E_Data.RollBack_Transaction(Me, "H_Operation" & ID_SYS_TMP)
                Exit Sub
            End If
        Next
        If E_Data.Commit_Transaction("H_Operation" & ID_SYS_TMP) = False Then Exit Sub
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, TableCode, Me.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
End Class
