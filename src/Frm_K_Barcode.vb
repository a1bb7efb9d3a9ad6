Imports ESH.Data
Imports ESH.Tools
Imports ESH.Error
Public Class Frm_K_Barcode

    ''' <summary>The participation receipt found by its number (0 when none).</summary>
    Private Code_K_Ghabz As Long
    ''' <summary>
    ''' BGN of the receipt found, 0 when there is none or when it is null; CmdSave_Click collects
    ''' only 1 or 2.
    ''' </summary>
    Private BGN_Ghabz As Integer

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Reset()
        lblResult.Text = ""
        lblBGN.Text = ""
    End Sub

    ''' <summary>A barcode reader types the number and Enter, which finds the receipt.</summary>
    Private Sub txtBarcode_Z_Keylost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.Z_Keylost
        L_Data()
    End Sub

    Private Sub CmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFind.Click
        L_Data()
    End Sub

    Public Sub L_Data()
        ' Everything is cleared first, so a failed or empty search leaves no earlier receipt that
        ' CmdSave_Click could collect.
        Code_K_Ghabz = 0
        BGN_Ghabz = 0
        Z_Khayer.Clear()
        Z_Price.z_Price = 0
        txtBabat.Text = ""
        lblBGN.Text = ""
        ' A barcode of 0, as after a collection, stops here with the form cleared.
        If txtBarcode.Z_Val = 0 Then Exit Sub

        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@Code_K_Ghabz", SqlDbType.BigInt, txtBarcode.Z_Val, False, 0)
        Dim Tbl As New DataTable
        ' The barcode number is the receipt's Code_K_Ghabz. Name_BGN is the state's name from
        ' dbo.Get_Ghabz_Noe and is used in the label and in the refusal message.
        If Not E_Data.Open_Data(Me, Tbl, "Select Code_K_Ghabz,Code_KH,Price,Babat,BGN,dbo.Get_Ghabz_Noe(BGN) as Name_BGN From K_Ghabz Where Code_K_Ghabz = @Code_K_Ghabz", P.Params, True) Then Exit Sub
        Try
            With Tbl
                ' Code_K_Ghabz stays 0 here, so a save stops.
                If .Rows.Count = 0 Then
                    lblBGN.Text = "قبض یافت نشد"
                    Exit Sub
                End If
                Code_K_Ghabz = .Rows(0)("Code_K_Ghabz")
                BGN_Ghabz = Val(E_Public.Null_Load(.Rows(0)("BGN")))
                Z_Khayer.ID = E_Public.Null_Load(.Rows(0)("Code_KH"))
                Z_Price.z_Price = Val(E_Public.Null_Load(.Rows(0)("Price")))
                txtBabat.Text = .Rows(0)("Babat").ToString
                lblBGN.Text = .Rows(0)("Name_BGN").ToString
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Records the payment of the receipt found: an issued or revisited receipt (BGN 1 or 2) becomes
    ''' collected (BGN 9) with its collection date and user. The form stays open for the next barcode.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtBarcode.Check_Validate(Nothing) Then Exit Sub
        ' A barcode typed after the last search is looked up again, so the save acts on the number
        ' shown. For example, if 1001 was found and then 1002 was typed without Enter, 1002 is
        ' loaded.
        If Code_K_Ghabz <> txtBarcode.Z_Val Then L_Data()
        If Code_K_Ghabz = 0 Then Exit Sub
        ' Any other state, for example 9 once collected, is refused with its name.
        If BGN_Ghabz <> 1 And BGN_Ghabz <> 2 Then
            E_Error.MDL_MsgBox("این قبض " & lblBGN.Text & " است و وصول نمی شود", ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        If Not Mdls_Amval.Chech_Date_Riali(Me, 0, Z_Date1.Value) Then Exit Sub

        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@STID", SqlDbType.BigInt, Code_K_Ghabz, False, 0)
        P.Add("@Date_K_Ghabz_V", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        ' The collecting user is the signed-in user.
        P.Add("@Code_User_V", SqlDbType.BigInt, E_User.z_User.Code_User, False, 0)
        ' The WHERE repeats BGN in (1,2), so a receipt collected since the search is not collected
        ' again.
        If E_Data.ExecuteNonquery(Me, "Update K_Ghabz Set BGN = 9,Date_K_Ghabz_V=@Date_K_Ghabz_V,Code_User_V=@Code_User_V Where Code_K_Ghabz = @STID AND BGN in(1,2)", CommandType.Text, P.Params, True, 0) Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Edit, Code_K_Ghabz, Me.Text)
            lblResult.Text = "قبض شماره " & Code_K_Ghabz & " وصول شد"
            ' Clearing the barcode makes L_Data clear the fields and stop, and the focus returns
            ' for the next scan; lblResult keeps the message.
            txtBarcode.Clear()
            L_Data()
            txtBarcode.Focus()
        End If
    End Sub

End Class
