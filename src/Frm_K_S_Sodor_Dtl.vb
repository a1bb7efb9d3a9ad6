Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_S_Sodor_Dtl
    Private Name_TMP_Data As String
    Private List_Data As String
    Private Max_Takhlie As Long
    Private Date_TA As String

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Issues one emptying receipt (K_Takhlie, BGN = 0) for each box of List_Data (codes of the boxes
    ''' in Name_TMP_Data). After a save, Code_Takhlie receives the last code before the new receipts,
    ''' so the caller prints those above it.
    ''' </summary>
    Public Sub New(ByVal Name_TMP_Data As String, ByVal List_Data As String, ByRef Code_Takhlie As Long, ByVal Date_TA As String)
        Me.Name_TMP_Data = Name_TMP_Data
        Me.List_Data = Code_List(List_Data)
        Me.Date_TA = Date_TA
        InitializeComponent()

        txtCount.Text = E_Data.Find_Data(Me, "Select Count(*) From " & Name_TMP_Data & " Where Code_S in(" & Me.List_Data & ")")
        If Me.ShowDialog = Windows.Forms.DialogResult.Yes Then Code_Takhlie = Me.Max_Takhlie
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        If Date_TA <> Nothing Then Z_Date1.Text = Date_TA
        txt_SN.Text = E_Data.Max_Data(Me, "K_Takhlie", "SN_Ghabz", 1)
    End Sub

    ''' <summary>The checked codes as a list of numbers only.</summary>
    Private Shared Function Code_List(ByVal List As String) As String
        Dim xList As New List(Of String)
        For Each S As String In Split(List & "", ",")
            If Val(S) <> 0 Then xList.Add(CLng(Val(S)).ToString)
        Next
        If xList.Count = 0 Then Return "0"
        Return String.Join(",", xList)
    End Function

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If CHB_Tahsildar.Checked Then
            If Z_Tahsildar.Check_Validate = False Then Exit Sub
        End If
        If txt_SN.Check_Validate(Nothing) = False Then Exit Sub
        If Mdls_Amval.Chech_Date_Riali(Me, 0, Z_Date1.Value) = False Then Exit Sub

        If Save_Data() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub CHB_Tahsildar_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Tahsildar.CheckedChanged
        Z_Tahsildar.Enabled = CHB_Tahsildar.Checked
    End Sub

    Private Function Save_Data() As Boolean
        ' The receipts take the next codes and serials in the order of the list (N_Radif), and all of
        ' them share one K_Daste.
        Dim First_Code As Long = E_Data.Max_Data(Me, "K_Takhlie", "Code_Takhlie", 1)
        Dim K_Daste As Long = E_Data.Max_Data(Me, "K_Takhlie", "K_Daste", 1)

        Dim xSql As String = "INSERT INTO K_Takhlie" &
            "(Code_Takhlie,Code_S,Code_SS,Date_Sabt,Price_Takhlie,Code_KT,SN_Ghabz,K_Daste,Matn_Takhlie,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,Level_U,ACC_BGN) " &
            "Select @First_Code - 1 + ROW_NUMBER() over (order by N_Radif),Code_S,Code_SS,@Date_Sabt,0," &
            "isnull(@Code_KT,Code_KT),@First_SN - 1 + ROW_NUMBER() over (order by N_Radif),@K_Daste,@Matn_Takhlie,0," &
            "@Code_Shobe,@Code_User,GetDate(),@Save_Setting,@Level_U,1 From " & Name_TMP_Data & " Where Code_S in(" & List_Data & ")"

        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@First_Code", SqlDbType.BigInt, First_Code, False, 0)
        P.Add("@First_SN", SqlDbType.BigInt, txt_SN.Z_Val, False, 0)
        P.Add("@Date_Sabt", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        If CHB_Tahsildar.Checked Then
            P.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.Val_ID(), False, 0)
        Else
            ' Without a collector chosen here each receipt goes to its box's own collector.
            P.Add("@Code_KT", SqlDbType.BigInt, Nothing, True, 0)
        End If
        P.Add("@K_Daste", SqlDbType.BigInt, K_Daste, False, 0)
        P.Add("@Matn_Takhlie", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Z_User_Combo1.Save_Data(P, "@Code_User")

        If E_Data.ExecuteNonquery(Me, xSql, CommandType.Text, P.Params, True, 0) Then
            Max_Takhlie = First_Code - 1
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, K_Daste, Me.Text)
            Return True
        End If
        Return False
    End Function
End Class
