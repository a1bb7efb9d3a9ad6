''' <summary>
''' Settles an existing KD_Ghabz row identified by the key given to the constructor. On load the
''' user combo and both dates are reset, then a positive key fills the controls from that row and
''' shows Save only if the row's Level_U and Code_User pass Mdl_User_Level. Save runs the code and
''' date checks first, then updates the same row and returns Yes to the caller only when the update
''' succeeds.
''' </summary>
Public Class Frm_KD_Tasvie
  ''' <summary>
  ''' Row key, set only in the constructor and shared by loading, the date check and the update's
  ''' WHERE clause.
  ''' </summary>
  Dim Code_KD_Ghabz As Long

#Region "Exit"

  Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
    ' Closes without setting DialogResult, so the caller never gets Yes from this path.
    Me.Dispose()
  End Sub

#End Region

#Region "Load"
  Sub New(ByVal Code_KD_Ghabz As Long)
    Me.Code_KD_Ghabz = Code_KD_Ghabz
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub
  Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Z_User_Combo1.z_Load()
    Z_Date1.Reset()
    Z_Date2.Reset()
    ' Loads after the controls are reset, so the loaded values are not overwritten; a code of
    ' zero or less leaves the form empty.
    If Code_KD_Ghabz > 0 Then L_Data()
  End Sub
#End Region

#Region "Save"
  Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
    If Not txt_Code.Check_Validate(Nothing) Then Exit Sub
    If Not Mdls_Amval.Chech_Date_Riali(Me, Code_KD_Ghabz, Z_Date2.Value) Then Exit Sub
    If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
  End Sub
#End Region

#Region "Select"
  Private Sub L_Data()
    Dim Dt As New DataTable
    ' On a failed read the method returns and the controls keep their reset values.
    If Not E_Data.Open_Data(Me, Dt, "Select * from KD_Ghabz Where Code_KD_Ghabz = " & Val(Code_KD_Ghabz), True) Then Exit Sub
    Try
      With Dt
        ' No matching row leaves Save visible and the fields empty.
        If .Rows.Count = 0 Then Exit Sub
        CmdSave.Visible = MdlUser.Mdl_User_Level(CInt(.Rows(0)("Level_U")), CLng(.Rows(0)("Code_User")), False)
        txt_Code.Text = .Rows(0)("SN_KD_Ghabz")
        Z_Date1.Text = .Rows(0)("Date_KD_Tahvil")
        txtMatn.Text = .Rows(0)("Matn_KD_Tahvil")
        Z_Tahsildar.ID = .Rows(0)("Code_KT")
        Z_User_Combo1.L_Data(Dt)
      End With
    Catch ex As Exception
      E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
    End Try
  End Sub
#End Region

#Region "Save"
  Private Function Save_Data() As Boolean
    Dim S As String = ""
    ' Date_Update takes the server clock rather than a client value.
    S = "UPDATE KD_Ghabz SET Date_KD_Tasvie=@Date_KD_Tasvie,Matn_KD_Tasvie=@Matn_KD_Tasvie,Price_KD_Ghabz=@Price_KD_Ghabz,BGN=@BGN,Code_User=@Code_User,Date_Update=Getdate(),Save_Setting=@Save_Setting "
    S &= "WHERE Code_KD_Ghabz = @STID "

    Dim P As New ESH.Data.Databank.ESH_ParametrCollection
    P.Add("@STID", SqlDbType.Int, Code_KD_Ghabz, False, 0)
    P.Add("@Date_KD_Tasvie", SqlDbType.VarChar, Z_Date2.Text, False, 0)
    P.Add("@Matn_KD_Tasvie", SqlDbType.VarChar, txtMatn.Text, False, 0)
    P.Add("@Price_KD_Ghabz", SqlDbType.Int, Z_Price.z_Price, False, 0)
    ' BGN is written as 3 on every save, whatever it held before.
    P.Add("@BGN", SqlDbType.TinyInt, 3, False, 0)
    Z_User_Combo1.Save_Data(P, "@Code_User")

    ' The result is exactly the outcome of ExecuteNonquery.
    If E_Data.ExecuteNonquery(Me, S, CommandType.Text, P.Params, True, 0) Then
      Return True
    Else
      Return False
    End If
  End Function
#End Region

End Class
