' Creates or edits one row of the M_Other table. The constructor's TableCode picks the mode: zero
' fills defaults and a suggested code, and a positive value loads that row through L_Data, which
' also sets EditMode. CmdSave_Click validates the controls and then calls Save_Data, which builds
' a parameterised UPDATE or INSERT and sets DialogResult to Yes on success. Three checkboxes
' control the price, Khayer and contact pickers, both whether they are enabled and what gets saved
' for them.
Imports ESH.Tools
Imports ESH.Public
Public Class Frm_M_Other

    ''' <summary>
    ''' Key of the row being edited, where 0 means a new row; Save_Data may reset it to 0.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Becomes True only after L_Data finds the row, and Save_Data relies on it to choose UPDATE
    ''' over INSERT.
    ''' </summary>
    Dim EditMode As Boolean = False
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub


    Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()

        Z_Date1.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new record gets its starting code from Max_Data over the Code_M_Other column.
            txtCode.Text = E_Data.Max_Data(Me, "M_Other", "Code_M_Other", 1)
        End If


    End Sub
    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check exits on its first failure, so later checks run only when earlier ones pass;
        ' the price and Khayer checks apply only while their checkbox is ticked.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub

        If Z_Afrad.Check_Validate = False Then Exit Sub
        If Checkbox1.Checked = True Then
            If Z_Price.Check_Validate(Nothing, True) = False Then Exit Sub
        End If
        If Checkbox2.Checked = True Then
            If Z_Khayer.Check_Validate = False Then Exit Sub
        End If
        If Z_Sl_Other.Check_Validate() = False Then Exit Sub
        If Z_Hesab.Check_Validate() = False Then Exit Sub
        ' On a costume validation failure the form switches to TabPage3 so the failing field is
        ' visible.
        If Z_Costume1.Check_Validate = False Then TabControl1.SelectedTab = TabPage3 : Exit Sub


        If Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        If Save_Data() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        ' Only Z_Price raises this event here, but the sender name is compared before lblHorof is
        ' refreshed from z_Horof.
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.z_Horof
        End If
    End Sub

    Sub L_Data()
        Dim dt As New DataTable
        ' If the query fails or returns no row, the method exits with EditMode still False, so a
        ' later save inserts instead of updating.
        If E_Data.Open_Data(Me, dt, "Select * from M_Other Where Code_M_Other = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then
                    Exit Sub
                End If
                ' The save button is hidden when Mdl_User_Level rejects this row's level and
                ' owner.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True
                txtCode.Text = .Rows(0)("Code_M_Other")
                Z_Date1.Text = .Rows(0)("Date_M_Other")
                Z_Price.z_Price = .Rows(0)("Price_M_Other")
                ' A checkbox is ticked only for a positive value, so a stored price of 0 loads
                ' with the price box unticked and disabled.
                If Z_Price.z_Price > 0 Then Checkbox1.Checked = True


                ' Code_KH and Code_TC go through Null_Load because Save_Data writes NULL to them
                ' when their boxes are unticked; the other ID columns are assigned directly.
                Z_Khayer.ID = E_Public.Null_Load(.Rows(0)("Code_KH"))
                If Z_Khayer.ID > 0 Then Checkbox2.Checked = True

                Z_Contact.ID = E_Public.Null_Load(.Rows(0)("Code_TC"))
                If Z_Contact.ID > 0 Then Checkbox3.Checked = True

                Z_Sl_Other.ID = .Rows(0)("Code_SL_Other")
                Z_Hesab.ID = .Rows(0)("Code_HS")
                txtMatn.Text = .Rows(0)("Matn_M_Other").ToString()
                Z_Afrad.ID = .Rows(0)("Code_MA")
                Z_User_Combo1.L_Data(dt)
                Z_Costume1.L_Data(dt)

            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL_STR As String
        ' A key passed in for a row that never loaded is treated as new: TableCode 5 with no
        ' matching row gives EditMode False, so TableCode becomes 0 and the INSERT branch runs.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Other", "Code_M_Other", TableCode)
        SQL_STR = Nothing
        Select Case TableCode
            Case Is > 0
                ' The WHERE clause uses @STID, which holds the original key, so Code_M_Other
                ' itself can be changed by this update; Z_Costume1.S_Update appends its own SET
                ' clauses.
                SQL_STR = "UPDATE M_Other SET " &
                          "Code_M_Other = @Code_M_Other " &
                          ",Date_M_Other = @Date_M_Other " &
                          ",Code_MA = @Code_MA " &
                          ",Price_M_Other = @Price_M_Other " &
                          ",Code_KH = @Code_KH " &
                          ",Code_SL_Other=@Code_SL_Other " &
                          ",Code_HS = @Code_HS " &
                          ",Matn_M_Other = @Matn_M_Other " &
                          ",Code_Shobe = @Code_Shobe " &
                          ",BGN = @BGN " &
                          ",Code_User = @Code_User " &
                          ",Date_Update = Getdate() " &
                          ",Save_Setting = @Save_Setting" &
                          ",Level_U=@Level_U" &
                          ",Code_TC=@Code_TC " &
                          Z_Costume1.S_Update() &
                          " WHERE Code_M_Other = @STID "
            Case Is = 0
                ' The column list and the Values list must stay in the same order; S_Insert(True)
                ' adds the costume columns and S_Insert(False) adds their matching values.
                SQL_STR = "INSERT INTO M_Other("
                SQL_STR = SQL_STR &
                    "Code_M_Other ,Date_M_Other ,Code_MA" &
                    " ,Price_M_Other ,Code_KH ,Code_SL_Other, Code_HS ,Matn_M_Other ,Code_Shobe" &
                    ",Level_U ,BGN ,Code_User ,Date_Update ,Save_Setting,Code_TC " & Z_Costume1.S_Insert(True)
                SQL_STR = SQL_STR & ") Values ("
                SQL_STR = SQL_STR &
                    "@Code_M_Other ,@Date_M_Other ,@Code_MA" &
                    " ,@Price_M_Other ,@Code_KH ,@Code_SL_Other ,@Code_HS ,@Matn_M_Other ,@Code_Shobe" &
                    ",@Level_U ,@BGN ,@Code_User ,GetDate() ,@Save_Setting,@Code_TC " & Z_Costume1.S_Insert(False)
                SQL_STR = SQL_STR & ")"
        End Select
        Dim db As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is added for inserts too, although only the UPDATE text refers to it.
        db.Add("@STID", SqlDbType.Int, TableCode, False, 0)

        db.Add("@Code_M_Other", SqlDbType.Int, txtCode.Z_Val(), False, 0)

        db.Add("@Date_M_Other", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        db.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID, False, 0)

        ' An unticked price is saved as 0, while the unticked Khayer and contact below are saved
        ' as NULL.
        If Checkbox1.Checked = True Then
            db.Add("@Price_M_Other", SqlDbType.Int, Z_Price.z_Price, False, 0)
        Else
            db.Add("@Price_M_Other", SqlDbType.Int, 0, False, 0)
        End If

        If Checkbox2.Checked = True Then
            db.Add("@Code_KH", SqlDbType.Int, Z_Khayer.ID, False, 0)
        Else
            db.Add("@Code_KH", SqlDbType.Int, Nothing, True, 0)

        End If
        If Checkbox3.Checked = True Then
            db.Add("@Code_TC", SqlDbType.Int, Z_Contact.ID, False, 0)
        Else
            db.Add("@Code_TC", SqlDbType.Int, Nothing, True, 0)

        End If
        db.Add("@Code_SL_Other", SqlDbType.Int, Z_Sl_Other.ID, False, 0)
        db.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID, False, 0)
        db.Add("@Matn_M_Other", SqlDbType.VarChar, txtMatn.Text, False, 0)
        db.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' The user combo and the costume control each add their own parameters to the same
        ' collection.
        Z_User_Combo1.Save_Data(db, "@Code_User")
        Z_Costume1.Save_Data(db)

        ' Returns True only when ExecuteNonquery reports success.
        If E_Data.ExecuteNonquery(Me, SQL_STR, CommandType.Text, db.Params, True, 0) = True Then

            Return True
        End If
        Return False
    End Function

    Private Sub Z_S_Hesab_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change

        ' Reloads the Z_SUM_Madad1 summary for the newly chosen Z_Afrad entry.
        Z_SUM_Madad1.L_Data(Val(Z_Afrad.ID), Z_SH.Noe_SMA.M_Other, False)
    End Sub

    Private Sub Z_Price_Vahed_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price.Z_KeyLost
        ' Leaving the price field moves focus straight to Z_Hesab.
        Z_Hesab.Focus()
    End Sub


    Private Sub Z_Afrad_Z_KeyLost(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Afrad.Z_KeyLost
        Z_Hesab.Focus()
    End Sub

    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged
        ' Disabling the picker goes with saving 0 for the price in Save_Data.
        Z_Price.Enabled = Checkbox1.Checked
    End Sub

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        Z_Khayer.Enabled = Checkbox2.Checked
    End Sub
    Private Sub Checkbox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox3.CheckedChanged
        Z_Contact.Enabled = Checkbox3.Checked

    End Sub

End Class
