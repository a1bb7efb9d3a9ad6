''' <summary>
''' Renumbers a record of table M_Madad from the code picked in Z_Madad to the code typed in
''' txtCode. On load, txtCode is filled from E_Data.Max_Data over Code_M. Saving first validates
''' both inputs, then calls SP_ReCode_Madad inside a transaction named from ID_SYS_TMP. On success
''' it logs the change and commits; if the procedure call fails, it rolls back.
''' </summary>
Public Class Frm_M_Recode : Inherits ESH.Tools.Form
    Private TableCode As Long, EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New(Optional ByVal TableCode As Long = 0)
        MyBase.New()
        Me.TableCode = TableCode
        Me.InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtCode.Text = E_Data.Max_Data(Me, "M_Madad", "Code_M", 1)
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Madad.Check_Validate() Then Exit Sub

        If Save_Data() Then
            E_Error.MDL_MsgBox("تغییر شماره با موفقیت انجام شد", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)
            ' The inputs are cleared only after a successful save, so a failed attempt keeps what
            ' the user typed.
            txtCode.Clear()
            Z_Madad.Clear()
        End If
    End Sub
    Private Function Save_Data() As Boolean
        ' This check runs before any transaction is opened, so returning here needs no rollback.
        If Not E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Madad", "Code_M", 0L) Then Return False
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Code_M_Old", SqlDbType.Int, Z_Madad.ID, False, 0)
        Params.Add("@Code_M_New", SqlDbType.Int, txtCode.Z_Val, False, 0)
        If E_Data.Begin_Transaction("ME" & ID_SYS_TMP) Then
            If E_Data.ExecuteNonquery(Me, "SP_ReCode_Madad @Code_M_Old, @Code_M_New", CommandType.Text, Params.Params, True, 0) Then
                E_Public.User_Log(ESH.Public.User.ZS_User_Log.Delet_Data, txtCode.Z_Val, Me.Text & ":" & Z_Madad.ID)
                Return E_Data.Commit_Transaction("ME" & ID_SYS_TMP)
            End If
        Else
            ' The transaction never began, so this path skips the rollback below.
            Return False
        End If
        ' Reached only when the stored procedure call fails. A failed commit returns False above
        ' without reaching this line.
        E_Data.RollBack_Transaction(Me, "ME" & ID_SYS_TMP)
        Return False
    End Function
End Class
