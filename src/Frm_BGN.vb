Imports ESH.Tools
Imports ESH.Public
''' <summary>
''' Archives one record of a list (BGN = 2), the twin of Frm_Active: the date of the archiving, its
''' reason and a note go in Date_BGN, Code_SL_BGN and Matn_BGN where the table has them (the donors,
''' charity boxes and needy families do; other lists keep the BGN alone).
''' </summary>
Public Class Frm_BGN
    Dim MainTableName As String
    Dim MainCodeName As String
    Dim Code_BGN As Long
    ''' <summary>The archive columns this table has, among Date_BGN, Code_SL_BGN and Matn_BGN.</summary>
    Dim Cols As New List(Of String)

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Sub New(ByVal MainTableName As String, ByVal MainCodeName As String, ByVal Code_BGN As Long, ByVal Name_BGN As String)
        Me.MainTableName = MainTableName
        Me.MainCodeName = MainCodeName
        Me.Code_BGN = Code_BGN
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        txtName.Text = Code_BGN & " - " & Name_BGN
        Z_Date1.Reset()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A qualified code column (S_Pardakht_Check.Code_Check) names its table's column all the same.
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Table", SqlDbType.VarChar, MainTableName)
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select sc.name From sys.tables st inner join sys.columns sc on st.object_id = sc.object_id Where st.name = @Table AND sc.name IN ('Date_BGN','Code_SL_BGN','Matn_BGN')", Params.Params, True) Then
            For Each Row As DataRow In DT.Rows
                Cols.Add(CStr(Row(0)))
            Next
        End If
        Z_Date1.Enabled = Cols.Contains("Date_BGN")
        Z_SL_BGN.Enabled = Cols.Contains("Code_SL_BGN")
        txtMatn.Enabled = Cols.Contains("Matn_BGN")
        ' A record already archived keeps its archive; only Frm_Active brings it back.
        If Val(E_Data.Find_Data(Me, "Select BGN From " & MainTableName & " Where " & MainCodeName & " = " & Code_BGN)) = 2 Then
            CmdSave.Visible = False
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not Z_SL_BGN.Check_Validate() Then Exit Sub
        Dim SQL As String = "Update " & MainTableName & " Set BGN = 2"
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Code", SqlDbType.BigInt, Code_BGN)
        If Cols.Contains("Date_BGN") Then
            SQL &= " ,Date_BGN = @Date_BGN"
            Params.Add("@Date_BGN", SqlDbType.VarChar, Z_Date1.Text)
        End If
        If Cols.Contains("Code_SL_BGN") Then
            SQL &= " ,Code_SL_BGN = @Code_SL_BGN"
            Params.Add("@Code_SL_BGN", SqlDbType.Int, Z_SL_BGN.ID_Null, True)
        End If
        If Cols.Contains("Matn_BGN") Then
            SQL &= " ,Matn_BGN = @Matn_BGN"
            Params.Add("@Matn_BGN", SqlDbType.VarChar, txtMatn.Text)
        End If
        SQL &= " Where " & MainCodeName & " = @Code"
        ' The list reloads only when the dialog closes with OK, as it does for Frm_Active.
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Params.Params, True, 0) Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, Code_BGN, Me.Text & " " & MainTableName)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
