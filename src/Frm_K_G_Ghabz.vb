' Edits one existing K_Ghabz record, chosen by the key passed to the constructor. On load, the
' matching row is read and its values fill the controls. On save, the controls and the date are
' checked, an update is run, an SMS notice is sent, and DialogResult is set to Yes.
Imports ESH.Tools
Public Class Frm_K_G_Ghabz
    ''' <summary>
    ''' Key of the record being edited, shared by load, date check, update and SMS call.
    ''' </summary>
    Private Code_Ghabz As Long

    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' The key is stored before InitializeComponent, so Load can use it.
    ''' </summary>
    Sub New(ByVal Code_Ghabz As Long)
        Me.Code_Ghabz = Code_Ghabz
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim DT_Item As New DataTable
        ' If Open_Data fails, the form stays empty; Val makes the key numeric in the SQL text.
        If E_Data.Open_Data(Me, DT_Item, "Select * from K_Ghabz Where Code_K_Ghabz = " & Val(Me.Code_Ghabz), True) = False Then Exit Sub
        Try
            With DT_Item
                ' With no matching row, the controls keep their default values.
                If .Rows.Count = 0 Then Exit Sub
                Me.Z_Khayer.ID = .Rows(0)("Code_KH")
                Me.Z_Date1.Text = .Rows(0)("Date_K_Ghabz")
                Me.Z_Price1.z_Price = .Rows(0)("Price")
                Me.Z_Tahsildar.ID = .Rows(0)("Code_KT")
                Me.txtMatn.Text = .Rows(0)("Babat")
                ' Only Code_HS and Code_Sanad go through Null_Load; the other columns are read
                ' directly.
                Me.Z_Hesab.ID = E_Public.Null_Load(.Rows(0)("Code_HS"))
                Me.txt_Sanad.Text = E_Public.Null_Load(.Rows(0)("Code_Sanad"))

            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub
    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks stop at the first failure, and DialogResult then stays unset.
        If Z_Tahsildar.Check_Validate = False Then Exit Sub
        If Z_Price1.Check_Validate(Nothing, True) = False Then Exit Sub
        If Z_Hesab.Check_Validate = False Then Exit Sub
        If Chech_Date_Riali(Me, Me.Code_Ghabz, Z_Date1.Value) = False Then Exit Sub
        If Me.Save_Data Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
    Private Function Save_Data() As Boolean
        Dim SQL_Str As String
        SQL_Str = Nothing

        ' Date_Update comes from the server clock through Getdate().
        SQL_Str &= " Update K_Ghabz Set Code_KT=@Code_KT,Price=@Price,Date_K_Ghabz=@Date_K_Ghabz,Babat=@Babat,Date_Update=Getdate(),Save_Setting=@Save_Setting,Code_Sanad=@Code_Sanad,Code_HS=@Code_HS " & _
                 " Where Code_K_Ghabz = " & Me.Code_Ghabz

        Dim Parameter As New ESH.Data.Databank.ESH_ParametrCollection

        Parameter.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        Parameter.Add("@Date_K_Ghabz", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Parameter.Add("@Babat", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Parameter.Add("@Code_Sanad", SqlDbType.VarChar, txt_Sanad.Z_Val, False, 0)
        Parameter.Add("@Price", SqlDbType.BigInt, Z_Price1.z_Price, False, 0)
        Parameter.Add("@Save_Setting", SqlDbType.VarChar, Save_Setting, False, 0)
        Parameter.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID, False, 0)

        Dim eff As Long = Nothing

        ' The SMS notice is sent only after the update succeeds, and its result does not change
        ' the return value.
        If E_Data.ExecuteNonquery(Me, SQL_Str, CommandType.Text, Parameter.Params, True, eff) Then
            Mdls_SMS.MDL_SMS_Send_Save(Me, Nothing, Z_SH.Noe_SMA.K_Ghabz, Me.Code_Ghabz, Nothing, True, False)
            Return True
        Else
            Return False
        End If
    End Function

End Class
