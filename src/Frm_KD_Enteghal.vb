Imports ESH.Data
Imports ESH.Tools
Public Class Frm_KD_Enteghal
    Dim Code_KD_Ghabz As Long

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Moves one printed receipt to another collector or another book.
    ''' </summary>
    Sub New(ByVal Code_KD_Ghabz As Long)
        Me.Code_KD_Ghabz = Code_KD_Ghabz
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        ' A code of 0 or less leaves every field at its default.
        If Code_KD_Ghabz > 0 Then L_Data()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        If Not Z_Daste.Check_Validate() Then Exit Sub
        If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        If Not Mdls_Amval.Chech_Date_Riali(Me, Code_KD_Ghabz, Z_Date1.Value) Then Exit Sub
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub L_Data()
        Dim Dt As New DataTable
        If Not E_Data.Open_Data(Me, Dt, "Select * from KD_Ghabz Where Code_KD_Ghabz = " & Val(Code_KD_Ghabz), True) Then Exit Sub
        Try
            With Dt
                If .Rows.Count = 0 Then Exit Sub
                ' The save button shows only when Mdl_User_Level allows the receipt's stored
                ' Level_U and Code_User.
                CmdSave.Visible = MdlUser.Mdl_User_Level(CInt(.Rows(0)("Level_U")), CLng(.Rows(0)("Code_User")), False)
                txt_Code.Text = E_Public.Null_Load(.Rows(0)("SN_KD_Ghabz"))
                ' The current collector goes into both Z_Tahsildar_Old and Z_Tahsildar. Only
                ' Z_Tahsildar is saved, so the old one keeps showing where the receipt came from.
                Z_Tahsildar_Old.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                Z_Daste.ID = E_Public.Null_Load(.Rows(0)("Code_KD_Daste"))
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                txtMatn.Text = .Rows(0)("Matn_KD_Tahvil").ToString
                Z_User_Combo1.L_Data(Dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' SN_KD_Ghabz and BGN are not touched, so the receipt keeps its serial and state. Only its
        ' book, collector, handing date and note change.
        Dim S As String = "UPDATE KD_Ghabz SET Code_KD_Daste=@Code_KD_Daste,Code_KT=@Code_KT,Date_KD_Tahvil=@Date_KD_Tahvil,Matn_KD_Tahvil=@Matn_KD_Tahvil" &
            ",Code_User=@Code_User,Date_Update=Getdate(),Save_Setting=@Save_Setting WHERE Code_KD_Ghabz = @STID "

        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@STID", SqlDbType.BigInt, Code_KD_Ghabz, False, 0)
        P.Add("@Code_KD_Daste", SqlDbType.Int, Z_Daste.Val_ID(), False, 0)
        P.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.Val_ID(), False, 0)
        P.Add("@Date_KD_Tahvil", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        P.Add("@Matn_KD_Tahvil", SqlDbType.VarChar, txtMatn.Text, False, 0)
        ' Adds @Code_User; the @Save_Setting in the statement is not added by this method.
        Z_User_Combo1.Save_Data(P, "@Code_User")

        ' A single statement with no transaction; the log is written only when it succeeds.
        If E_Data.ExecuteNonquery(Me, S, CommandType.Text, P.Params, True, 0) Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Edit, Code_KD_Ghabz, Me.Text)
            Return True
        End If
        Return False
    End Function

End Class
