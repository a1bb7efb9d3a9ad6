' A form for creating or editing one row of the M_Kasr table. The constructor takes the row key:
' on Load a positive key fills the controls through L_Data, and otherwise txtCode is filled from
' E_Data.Max_Data. CmdSave_Click validates the controls and then calls Save_Data. Save_Data
' chooses UPDATE or INSERT from TableCode and EditMode, binds parameters read from the controls,
' and executes the command. Picking a person in Z_Afrad refreshes Z_SUM_Madad1 and narrows the
' Z_Masavabe lookup to that person.
Imports ESH.Data

Public Class Frm_M_HG_Kasr
    Private TableCode As Long
    ''' <summary>
    ''' Becomes True only when L_Data actually finds the row, which lets Save_Data tell a real edit
    ''' from a key with no matching row.
    ''' </summary>
    Private EditMode As Boolean = False

    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Both combo defaults must be set after InitializeComponent, because the combos do not exist
    ''' before it.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        ' This call is required by the designer.
        Me.TableCode = TableCode
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_Masavabe.IS_Tekrar = False
        ' These indexes are the defaults for a new record; L_Data replaces them when editing,
        ' since Load runs after the constructor.
        CB_Kasr.SelectedIndex = 0
        CB_Bloke.SelectedIndex = 1
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()

        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Kasr", "Code_M_Kasr", 1)
        End If
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The first control that fails validation stops the save. Z_Masavabe is checked only when
        ' CHB_Mosavabe is ticked, in line with Save_Data, which sends null in the other case.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Afrad.Check_Validate Then Exit Sub
        If Not Z_Price.Check_Validate(Nothing, True) Then Exit Sub
        If CHB_Mosavabe.Checked Then
            If Not Z_Masavabe.Check_Validate() Then Exit Sub
        End If
        If Not Z_Sl_Kasr.Check_Validate Then Exit Sub
        If Not Z_Hesab.Check_Validate Then Exit Sub

        If Save_Data() Then DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Private Sub Price_Vahed_Z_Change(Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = z_Price.get_z_Horof()
        End If
    End Sub
    Sub L_Data()
        Dim Dt As New DataTable
        If Not E_Data.Open_Data(Me, Dt, "Select * from M_Kasr Where Code_M_Kasr = " & Val(TableCode), True) Then Exit Sub
        Try
            With Dt
                If .Rows.Count = 0 Then Exit Sub
                ' Mdl_User_Level, given the row's Level_U and Code_User, decides whether Save is
                ' shown; when it returns False the record can only be viewed.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_M_Kasr")
                Z_Date1.Text = .Rows(0).Item("Date_M_Kasr")
                Z_Price.z_Price = .Rows(0).Item("Price_M_Kasr")
                ' Noe_Kasr and BGN are stored as combo indexes, so the order of the items in
                ' CB_Kasr and CB_Bloke must match the stored numbers.
                CB_Kasr.SelectedIndex = .Rows(0).Item("Noe_Kasr")
                Z_Masavabe.ID = E_Public.Null_Load(.Rows(0).Item("Code_M_Mosavabe"))
                ' The box is ticked only for an ID above zero; a null column leaves it in its
                ' current state.
                If Val(Z_Masavabe.ID) > 0 Then
                    CHB_Mosavabe.Checked = True
                End If

                Z_Sl_Kasr.ID = .Rows(0).Item("Code_SL_Kasr")
                Z_Hesab.ID = .Rows(0).Item("Code_HS")

                txtMatn.Text = .Rows(0).Item("Matn_M_Kasr").ToString
                Z_Afrad.ID = .Rows(0).Item("Code_MA")

                CB_Bloke.SelectedIndex = .Rows(0).Item("BGN")
                txtNUM.Value = .Rows(0).Item("Num_Mah")
                Z_Date2.Text = .Rows(0).Item("Date_M_Kasr_AZ")
                Z_Date3.Text = .Rows(0).Item("Date_M_Kasr_TA")


                Z_User_Combo1.L_Data(Dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub
    Private Function Save_Data() As Boolean
        ' For example, TableCode 5 with no row 5 leaves EditMode False, so TableCode becomes 0 and
        ' the record is inserted instead.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Kasr", "Code_M_Kasr", TableCode)
        Dim SQLCommand As String = Nothing
        Select Case TableCode
            Case Is > 0
                SQLCommand = "UPDATE M_Kasr SET Code_M_Kasr = @Code_M_Kasr ,Date_M_Kasr = @Date_M_Kasr ," &
                "Code_MA = @Code_MA ,Price_M_Kasr = @Price_M_Kasr ,Noe_Kasr = @Noe_Kasr ,Code_HS = @Code_HS ," &
                "Code_SL_Kasr = @Code_SL_Kasr ,Code_M_Mosavabe = @Code_M_Mosavabe ,Matn_M_Kasr = @Matn_M_Kasr ,Date_M_Kasr_AZ=@Date_M_Kasr_AZ,Date_M_Kasr_TA=@Date_M_Kasr_TA,Num_Mah =@Num_Mah,BGN = @BGN ,Code_Shobe = @Code_Shobe ," &
                "Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting ,Level_U = @Level_U " &
                "WHERE Code_M_Kasr = @STID "
            Case Is = 0
                SQLCommand = "INSERT INTO M_Kasr("
                SQLCommand &= "Code_M_Kasr ,Date_M_Kasr ,Code_MA ,Price_M_Kasr ,Noe_Kasr ,Code_HS ,Code_SL_Kasr ,Code_M_Mosavabe ,Matn_M_Kasr,Date_M_Kasr_AZ,Date_M_Kasr_TA ,Num_Mah,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U "
                SQLCommand &= ") Values ("
                SQLCommand &= "@Code_M_Kasr ,@Date_M_Kasr ,@Code_MA ,@Price_M_Kasr ,@Noe_Kasr ,@Code_HS ,@Code_SL_Kasr ,@Code_M_Mosavabe ,@Matn_M_Kasr, @Date_M_Kasr_AZ, @Date_M_Kasr_TA ,@Num_Mah,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U "
                SQLCommand &= ")"
        End Select

        Dim PR As New Databank.ESH_ParametrCollection()
        ' @STID is always bound, although only the UPDATE text refers to it.
        PR.Add("@STID", SqlDbType.Int, TableCode)

        PR.Add("@Code_M_Kasr", SqlDbType.Int, txtCode.Z_Val())
        PR.Add("@Date_M_Kasr", SqlDbType.VarChar, Z_Date1.Text)
        PR.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID)
        PR.Add("@Price_M_Kasr", SqlDbType.Int, Z_Price.z_Price)
        PR.Add("@Noe_Kasr", SqlDbType.TinyInt, CB_Kasr.SelectedIndex)
        PR.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID)
        PR.Add("@Num_Mah", SqlDbType.TinyInt, txtNUM.Z_Val)

        PR.Add("@Code_SL_Kasr", SqlDbType.Int, Z_Sl_Kasr.ID)
        If CHB_Mosavabe.Checked Then
            PR.Add("@Code_M_Mosavabe", SqlDbType.Int, Z_Masavabe.ID)
        Else
            ' An unticked box stores null, which is why L_Data reads this column through
            ' Null_Load.
            PR.Add("@Code_M_Mosavabe", SqlDbType.Int, Nothing, True)
        End If
        PR.Add("@Date_M_Kasr_AZ", SqlDbType.VarChar, Z_Date2.Text)
        PR.Add("@Date_M_Kasr_TA", SqlDbType.VarChar, Z_Date3.Text)
        PR.Add("@Matn_M_Kasr", SqlDbType.VarChar, txtMatn.Text)
        PR.Add("@BGN", SqlDbType.TinyInt, CB_Bloke.SelectedIndex)

        ' @Code_Shobe, @Save_Setting and @Level_U appear in both commands but are not added above;
        ' this call is the last step before execution.
        Z_User_Combo1.Save_Data(PR, "@Code_User")


        ' Returning True makes CmdSave_Click set DialogResult to Yes.
        If E_Data.ExecuteNonquery(Me, SQLCommand, CommandType.Text, PR.Params) Then Return True
        Return False
    End Function

    Private Sub Z_Z_Afrad_Z_Change(Sender As Object) Handles Z_Afrad.Z_Change
        Z_SUM_Madad1.L_Data(Val(Z_Afrad.ID), Z_SH.Noe_SMA.M_HG_Kasr, False)
        ' The person's Val_ID is appended to the Z_Masavabe filter, so only approvals for that
        ' person are offered.
        Z_Masavabe.SQL = " AND Code_MA=" & Z_Afrad.Val_ID
    End Sub

    Private Sub Z_Afrad_Z_KeyLost(sender As Object, e As KeyPressEventArgs) Handles Z_Afrad.Z_KeyLost
        Z_Price.Focus()
    End Sub

    Private Sub Checkbox2_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Mosavabe.CheckedChanged
        ' Setting Checked in L_Data also raises this event, so a loaded approval ID leaves
        ' Z_Masavabe enabled.
        Z_Masavabe.Enabled = CHB_Mosavabe.Checked
    End Sub
End Class
