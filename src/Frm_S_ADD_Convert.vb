''' <summary>
''' Moves the addresses of one area of the address tree (ST_ADD) to another: every record whose
''' ADD_Code is the first area gets the second, in the tables that keep an address.
''' </summary>
Public Class Frm_S_ADD_Convert

    ''' <summary>The tables whose ADD_Code is a Code_ST_ADD.</summary>
    Private Shared ReadOnly Tables_ADD() As String = {"K_Khayer", "K_Sandogh", "K_Taj", "M_Madad", "M_Doctor", "S_Tahsildar", "S_Shobe"}
    ''' <summary>
    ''' Holds the Code_ST_ADD of each listed area in load order; item i of both CMB_Az and CMB_Ta
    ''' stands for Codes(i), which is how Code_Of turns a selection back into a code.
    ''' </summary>
    Private ReadOnly Codes As New List(Of Long)

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The areas as Z_ADD names them: the parent area before its child.
        Dim DT As New DataTable
        ' The LEFT JOIN keeps an area that has no parent, and ISNULL then drops the " - " prefix,
        ' so it shows its own name alone. Only codes above 0 are listed, which leaves 0 free to
        ' mean "none". If the query fails, both lists stay empty.
        If Not E_Data.Open_Data(Me, DT, "SELECT A.Code_ST_ADD, ISNULL(G.Name_ST_ADD + ' - ', '') + A.Name_ST_ADD FROM ST_ADD A LEFT JOIN ST_ADD G ON G.Code_ST_ADD = A.Code_ST_GH AND G.Code_ST_ADD > 0 WHERE A.Code_ST_ADD > 0 ORDER BY 2", True) Then Exit Sub
        ' Both lists get the same text at the same index as Codes, which keeps the three in step.
        For Each Row As DataRow In DT.Rows
            Codes.Add(CLng(Row(0)))
            CMB_Az.Items.Add(Convert.ToString(E_Public.Null_Load(Row(1))))
            CMB_Ta.Items.Add(Convert.ToString(E_Public.Null_Load(Row(1))))
        Next
    End Sub

    ''' <summary>The Code_ST_ADD chosen in a list, 0 for none.</summary>
    Private Function Code_Of(ByVal CMB As ESH.Tools.ComboBox) As Long
        ' A list with no selection (index -1) gives 0, and no listed area has that code.
        If CMB.SelectedIndex < 0 Then Return 0
        Return Codes(CMB.SelectedIndex)
    End Function

    ''' <summary>How many records the first area holds.</summary>
    Private Sub CMB_Az_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_Az.SelectedIndexChanged
        ' Builds one expression that adds a COUNT subquery for each table, e.g. "(Select Count(*)
        ' From K_Khayer Where ADD_Code = @Az) + (Select Count(*) From K_Sandogh ...)", so the
        ' query returns one row and one column.
        Dim SQL As String = ""
        For Each T As String In Tables_ADD
            SQL &= If(SQL = "", "", " + ") & "(Select Count(*) From " & T & " Where ADD_Code = @Az)"
        Next
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Az", SqlDbType.Int, Code_Of(CMB_Az))
        Dim DT As New DataTable
        ' The label changes only when the query succeeds; otherwise it keeps its previous count.
        If E_Data.Open_Data(Me, DT, "Select " & SQL, Params.Params, True) Then lblCount.Text = "تعداد آدرسها: " & DT.Rows(0)(0).ToString
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not CMB_Az.Check_Validate(Nothing) Then Exit Sub
        If Not CMB_Ta.Check_Validate(Nothing) Then Exit Sub
        ' When the same area is picked twice, each UPDATE would set ADD_Code to the value it
        ' already has, so the move is refused.
        If Code_Of(CMB_Az) = Code_Of(CMB_Ta) Then
            E_Error.MDL_MsgBox("منطقه مبدا و مقصد یکی است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        If E_Error.MDL_MsgBox("آدرسهای «" & CMB_Az.Text & "» به «" & CMB_Ta.Text & "» منتقل شود؟", ESH.Error.ESH_Error.Noe_Msgbox.Yes_No, Me.Text) <> MsgBoxResult.Yes Then Exit Sub

        Dim SQL As String = ""
        For Each T As String In Tables_ADD
            ' One UPDATE per table in a single batch, all sent as one command inside the
            ' transaction below.
            SQL &= "UPDATE " & T & " SET ADD_Code = @Ta WHERE ADD_Code = @Az; "
        Next
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Az", SqlDbType.Int, Code_Of(CMB_Az))
        Params.Add("@Ta", SqlDbType.Int, Code_Of(CMB_Ta))
        ' The transaction name carries ID_SYS_TMP, and the same name must be passed to the
        ' rollback and the commit.
        If E_Data.Begin_Transaction("ADD_Convert" & ID_SYS_TMP) = False Then Exit Sub
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Params.Params, True, 0) = False Then
            E_Data.RollBack_Transaction(Me, "ADD_Convert" & ID_SYS_TMP)
            Exit Sub
        End If
        ' If the commit fails, nothing is logged and the form stays open.
        If E_Data.Commit_Transaction("ADD_Convert" & ID_SYS_TMP) = False Then Exit Sub
        ' The log entry is keyed by the source area's code.
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, Code_Of(CMB_Az), Me.Text & " " & CMB_Az.Text & " - " & CMB_Ta.Text)
        E_Error.MDL_MsgBox("آدرسها با موفقیت منتقل شد", ESH.Error.ESH_Error.Noe_Msgbox.Information, Me.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
End Class
