Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_S_OPR
    ''' <summary>
    ''' Comma-separated Code_Takhlie values from the caller. They reach the SQL only after Code_List
    ''' has filtered them.
    ''' </summary>
    Private List_Checked As String
    ''' <summary>
    ''' Only shown in txtCount. The count is never taken again from the list itself.
    ''' </summary>
    Private List_Checked_Count As Long

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Changes the state of the checked emptying receipts that are still waiting for collection: the
    ''' operation (Code_SL_Takhlie), the date of the next visit (Date_Sabt) and a note.
    ''' </summary>
    Public Sub New(ByVal List_Checked As String, ByVal List_Checked_Count As Long)
        Me.List_Checked = List_Checked
        Me.List_Checked_Count = List_Checked_Count
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        ' Shows the count the caller passed in. Codes that Code_List drops are still counted here.
        txtCount.Text = List_Checked_Count
    End Sub

    ''' <summary>The checked codes as a list of numbers only.</summary>
    Private Shared Function Code_List(ByVal List As String) As String
        Dim xList As New List(Of String)
        ' Each piece goes through Val, so text, blanks and zeros are dropped and numeric prefixes
        ' are kept. For example, "12,abc,0,7x" becomes "12,7".
        For Each S As String In Split(List & "", ",")
            If Val(S) <> 0 Then xList.Add(CLng(Val(S)).ToString)
        Next
        ' An empty result still gives a valid IN list: "in(0)".
        If xList.Count = 0 Then Return "0"
        Return String.Join(",", xList)
    End Function

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Z_SL_Takhlie.Check_Validate() = False Then Exit Sub
        If Mdls_Amval.Chech_Date_Riali(Me, 0, Z_Date1.Value) = False Then Exit Sub
        ' DialogResult is set only when the update succeeds. On failure the form stays open.
        If Save_Data() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Function Save_Data() As Boolean
        ' BGN = 0 limits the update to receipts still waiting for collection. A checked code whose
        ' receipt has already been closed is left unchanged.
        Dim S As String = "UPDATE K_Takhlie SET Code_SL_Takhlie=@Code_SL_Takhlie,Date_Sabt=@Date_Sabt,Matn_Takhlie=@Matn_Takhlie" &
            ",Code_User=@Code_User,Date_Update=Getdate(),Save_Setting=@Save_Setting " &
            "WHERE BGN = 0 AND Code_Takhlie in(" & Code_List(List_Checked) & ")"

        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@Code_SL_Takhlie", SqlDbType.Int, Z_SL_Takhlie.ID_Null, True, 0)
        P.Add("@Date_Sabt", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        P.Add("@Matn_Takhlie", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Z_User_Combo1.Save_Data(P, "@Code_User")

        If E_Data.ExecuteNonquery(Me, S, CommandType.Text, P.Params, True, 0) Then
            ' Logs the same filtered list that the UPDATE used, so the log and the changed rows
            ' match.
            E_Public.User_Log_Group(ESH.Public.User.ZS_User_Log.Edit, Code_List(List_Checked), Me.Text)
            Return True
        End If
        Return False
    End Function
End Class
