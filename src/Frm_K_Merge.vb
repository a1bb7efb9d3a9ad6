Public Class Frm_K_Merge
    Private TableCode As Long
    ''' <summary>
    ''' The tables whose Code_KH names a donor: their rows move from the donor removed to the donor
    ''' kept. (KH_Hazine and KH_Vizit are left out: their Code_KH is a services invoice.)
    ''' </summary>
    Private Shared ReadOnly Tables_KH() As String = {"K_Sandogh", "K_Naghd", "K_Tahod", "K_Tahod_M", "K_Tahod_H", "K_Aytam", "K_Taj", "K_Zebh", "K_Other", "K_Havale", "K_Ghabz", "S_Khadamat",
                                                     "M_Madad", "M_Naghd", "M_Other", "M_Doctor", "M_Darman", "M_Madarek", "M_Tahghigh", "M_Kasr",
                                                     "AN_Send", "AN_Recive", "AN_Jalase_DTL", "H_Hamayesh_DTL", "R_Tamas"}

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode above zero puts that donor in the box of the donor to be removed.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        MyBase.New()
        Me.TableCode = TableCode
        Me.InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If TableCode > 0 Then Z_Khayer_Old.ID = TableCode
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not Z_Khayer_Old.Check_Validate() Then Exit Sub
        If Not Z_Khayer.Check_Validate() Then Exit Sub
        If Z_Khayer_Old.Value = Z_Khayer.Value Then
            E_Error.MDL_MsgBox("خیر حذف شونده و خیر باقی مانده باید متفاوت باشند", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        Dim Code_Old As Long = Z_Khayer_Old.Value
        If Not Mdl_User_Level(Me, "K_Khayer", "Code_KH", Code_Old) Then Exit Sub
        If E_Error.MDL_MsgBox("تمامی اطلاعات خیر «" & Z_Khayer_Old.Text & "» به خیر «" & Z_Khayer.Text & "» منتقل و خیر «" & Z_Khayer_Old.Text & "» حذف خواهد شد؛ ادامه می دهید؟",
                              ESH.Error.ESH_Error.Noe_Msgbox.Wrrning_Yes_No, Me.Text) <> MsgBoxResult.Yes Then Exit Sub

        If Save_Data() Then
            E_Error.MDL_MsgBox("ادغام اطلاعات خیرین با موفقیت انجام شد", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    ''' <summary>
    ''' Moves every row of the removed donor to the kept one and deletes the removed donor, in one
    ''' transaction: a failure anywhere leaves both donors as they were.
    ''' </summary>
    Private Function Save_Data() As Boolean
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Code_KH_Old", SqlDbType.BigInt, Z_Khayer_Old.Value, False, 0)
        Params.Add("@Code_KH_New", SqlDbType.BigInt, Z_Khayer.Value, False, 0)
        If Not E_Data.Begin_Transaction("KM" & ID_SYS_TMP) Then Return False
        For Each Table As String In Tables_KH
            If Not E_Data.ExecuteNonquery(Me, "UPDATE " & Table & " SET Code_KH = @Code_KH_New WHERE Code_KH = @Code_KH_Old", CommandType.Text, Params.Params, True, 0) Then GoTo RollBack
        Next
        If Not E_Data.ExecuteNonquery(Me, "DELETE FROM K_Khayer WHERE Code_KH = @Code_KH_Old", CommandType.Text, Params.Params, True, 0) Then GoTo RollBack
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.Delet_Data, Z_Khayer_Old.Value, Me.Text & ":" & Z_Khayer.Value)
        Return E_Data.Commit_Transaction("KM" & ID_SYS_TMP)
RollBack:
        E_Data.RollBack_Transaction(Me, "KM" & ID_SYS_TMP)
        Return False
    End Function
End Class
