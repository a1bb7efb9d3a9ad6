' Lets the user create or edit one K_Other record. The constructor's code decides the mode: zero
' starts a new record, whose code comes from Max_Data on load, and a positive code is read by
' L_Data. Saving runs the control checks first, then Save_Data builds an UPDATE or INSERT from
' TableCode and fills parameters from the controls. After a good save it writes a user log and an
' SMS record, and the dialog result becomes Yes. Two checkboxes decide whether the price and
' Tahsildar values are saved.
Imports ESH.Data
Imports ESH.Tools
Imports ESH.Public
Imports ESH.SMS
Public Class Frm_K_Other

    Private TableCode As Long
    ''' <summary>
    ''' Set only when L_Data finds a row. If the key matched nothing, Save_Data clears TableCode and
    ''' the save becomes an insert.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes without setting DialogResult, so the caller does not see Yes.
        Me.Dispose()
    End Sub

    Sub New(Optional ByVal TableCode As Long = 0)

        MyBase.New()
        Me.TableCode = TableCode
        'Required for Windows Form Designer support
        Me.InitializeComponent()

    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Z_User_Combo1.z_Load()

        Z_Date1.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new record gets its proposed code from E_Data.Max_Data over Code_K_Other in
            ' K_Other.
            txtCode.Text = E_Data.Max_Data(Me, "K_Other", "Code_K_Other", 1)
        End If

    End Sub
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        ' Checks run in order and the first failure stops the save. Price and Tahsildar are
        ' checked only when their checkbox is ticked.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Khayer.Check_Validate() Then Exit Sub
        If Checkbox1.Checked Then
            If Not Z_Price.Check_Validate(Nothing, True) Then Exit Sub
        End If
        If Checkbox2.Checked Then
            If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        End If
        If Not Z_Sl_Other.Check_Validate() Then Exit Sub
        If Not Z_Hesab.Check_Validate() Then Exit Sub
        ' Switches to TabPage3 so the failing custom field is visible before leaving.
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage3 : Exit Sub
        ' This date check also receives TableCode, and a False result stops the save.
        If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub
        If Save_Data() Then
            ' Set only after Save_Data returns True.
            Me.DialogResult = DialogResult.Yes
        End If
    End Sub
    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        ' Sender is read late-bound by name, so only changes from Z_Price refresh the label.
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.z_Horof()
        End If
    End Sub
    Public Sub L_Data()
        Dim Tbl As New DataTable
        If Not E_Data.Open_Data(Me, Tbl, "Select * from K_Other Where Code_K_Other = " & Val(TableCode), True) Then Exit Sub
        Try
            With Tbl
                ' With no row the method returns and EditMode stays False.
                If .Rows.Count = 0 Then Exit Sub

                ' The Save button stays visible only when Mdl_User_Level allows this row's level
                ' and owner.
                CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)


                EditMode = True

                txtCode.Text = .Rows(0)("Code_K_Other")

                Z_Date1.Text = .Rows(0)("Date_K_Other")
                Z_Price.z_Price = .Rows(0)("Price_K_Other")
                ' A zero price leaves the box unchecked, matching Save_Data, which writes 0 when
                ' unchecked. Ticking it also enables Z_Price through CheckedChanged.
                If Z_Price.z_Price > 0 Then
                    Checkbox1.Checked = True
                End If
                ' Code_KT can be null because an unchecked save stores Nothing, hence Null_Load
                ' here.
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                If Z_Tahsildar.ID > 0 Then
                    Checkbox2.Checked = True
                End If
                Z_Sl_Other.ID = .Rows(0)("Code_SL_Other")
                Z_Khayer.ID = .Rows(0)("Code_KH")
                Z_Hesab.ID = .Rows(0)("Code_HS")
                txtMatn.Text = .Rows(0)("Matn_K_Other").ToString

                Z_User_Combo1.L_Data(Tbl)
                Z_Costume1.L_Data(Tbl)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try

    End Sub
    Private Function Save_Data() As Boolean
        ' A key that L_Data never matched is cleared, so a new row is inserted rather than
        ' updating nothing.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Other", "Code_K_Other", TableCode)

        Dim SqL As String = Nothing
        Select Case TableCode
            Case Is > 0
                ' The code column itself can change. The row is found by @STID, which holds the
                ' key it was loaded with.
                SqL = "UPDATE K_Other SET Code_K_Other = @Code_K_Other " &
                      ",Date_K_Other = @Date_K_Other " &
                      ",Code_KH = @Code_KH " &
                      ",Price_K_Other = @Price_K_Other " &
                      ",Code_KT = @Code_KT " &
                      ",Code_SL_Other=@Code_SL_Other " &
                      ",Code_HS = @Code_HS " &
                      ",Matn_K_Other = @Matn_K_Other " &
                      ",Code_Shobe = @Code_Shobe " &
                      ",BGN = @BGN " &
                      ",Code_User = @Code_User " &
                      ",Date_Update = Getdate() " &
                      ",Save_Setting = @Save_Setting,Level_U=@Level_U  " & Z_Costume1.S_Update & " WHERE Code_K_Other = @STID "

            ' S_Insert(True) adds column names and S_Insert(False) adds their values, so both
            ' lists must stay in the same order.
            Case = 0
                SqL = "INSERT INTO K_Other("
                SqL &= "Code_K_Other ,Date_K_Other ,Code_KH ,Price_K_Other ,Code_KT ,Code_SL_Other, Code_HS ,Matn_K_Other ,Code_Shobe,Level_U ,BGN ,Code_User ,Date_Update ,Save_Setting " & Z_Costume1.S_Insert(True)
                SqL &= ") Values ("
                SqL &= "@Code_K_Other ,@Date_K_Other ,@Code_KH ,@Price_K_Other ,@Code_KT ,@Code_SL_Other ,@Code_HS ,@Matn_K_Other ,@Code_Shobe,@Level_U ,@BGN ,@Code_User ,GetDate() ,@Save_Setting " & Z_Costume1.S_Insert(False)
                SqL &= ")"


        End Select

        Dim Params As New Databank.ESH_ParametrCollection

        ' Always added, even though the INSERT text never uses @STID.
        Params.Add("@STID", SqlDbType.BigInt, TableCode, False, 0)

        Params.Add("@Code_K_Other", SqlDbType.BigInt, txtCode.Z_Val, False, 0)
        Params.Add("@Date_K_Other", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Params.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID, False, 0)
        If Checkbox1.Checked Then
            Params.Add("@Price_K_Other", SqlDbType.BigInt, Z_Price.z_Price, False, 0)
        Else
            Params.Add("@Price_K_Other", SqlDbType.BigInt, 0, False, 0)
        End If
        If Checkbox2.Checked Then
            Params.Add("@Code_KT", SqlDbType.SmallInt, Z_Tahsildar.ID, False, 0)
        Else
            ' When unchecked, Nothing is passed with the fourth argument True, where the checked
            ' branch passes False.
            Params.Add("@Code_KT", SqlDbType.SmallInt, Nothing, True, 0)
        End If
        Params.Add("@Code_SL_Other", SqlDbType.BigInt, Z_Sl_Other.ID, False, 0)
        Params.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID, False, 0)
        Params.Add("@Matn_K_Other", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        ' @Code_Shobe, @Level_U and @Save_Setting are not added in this method, so the SQL relies
        ' on these two calls for them.
        Z_User_Combo1.Save_Data(Params, "@Code_User")

        Z_Costume1.Save_Data(Params)

        If E_Data.ExecuteNonquery(Me, SqL, CommandType.Text, Params.Params, True, 0) Then
            ' For a new record TableCode is still 0 here when the log and SMS calls get it.
            Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Other, txtCode.Z_Val, Nothing, True, False)

            Return True
        Else
            Return False
        End If

    End Function

    Private Sub Z_S_Hesab_Z_Change(ByVal sender As System.Object) Handles Z_Khayer.Z_Change
        ' Reloads the summary control whenever the selected Khayer changes.
        Z_SUM_Khayer1.L_Data(Val(Z_Khayer.ID), Z_SH.Noe_SMA.K_Other)
    End Sub

    Private Sub Z_Price_Vahed_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price.Z_KeyLost
        ' Leaving the price field by key moves focus straight to Z_Hesab.
        Z_Hesab.Focus()
    End Sub

    Private Sub Z_Khayer_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Khayer.Z_KeyLost
        Z_Hesab.Focus()
    End Sub

    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged
        ' The price control is enabled only while its checkbox is ticked.
        Z_Price.Enabled = Checkbox1.Checked
    End Sub

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        Z_Tahsildar.Enabled = Checkbox2.Checked
    End Sub
End Class
