Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Mosavabe
    Dim TableCode As Long
    Dim Code_M_Darkhast As Long
    ''' <summary>
    ''' EditMode turns True only when L_Data finds the stored decision; Save_Data treats a positive
    ''' TableCode without it as a new decision.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' True while a stored decision is read, so that picking its request does not overwrite it.
    ''' </summary>
    Dim IS_Loading As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Code_M_Darkhast: the request decided on (0: chosen on the form). TableCode: the decision to
    ''' edit, 0 for a new one.
    ''' </summary>
    Public Sub New(Optional ByVal Code_M_Darkhast As Long = 0, Optional ByVal TableCode As Long = 0)
        Me.Code_M_Darkhast = Code_M_Darkhast
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Mosavabe", "Code_M_Mosavabe", 1)
            ' IS_Loading is False here, so a Z_Change raised by this assignment lets
            ' Z_Darkhast_Z_Change fill the form from the request.
            If Code_M_Darkhast > 0 Then Z_Darkhast.ID = Code_M_Darkhast
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Only the custom-field check switches tabs; the other checks stop on the current tab.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Darkhast.Check_Validate = False Then Exit Sub
        If Z_Afrad.Check_Validate = False Then Exit Sub
        If Z_SL_Natije.Check_Validate = False Then Exit Sub
        If Z_List_Mosavabe.Check_Validate = False Then Exit Sub
        If Z_Costume1.Check_Validate = False Then TabControl1.SelectedTab = TabPage2 : Exit Sub

        ' Chech_Date_Riali gets the decision code and date and can still stop the save after every
        ' field check has passed.
        If Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        If Save_Data() = True Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, txtCode.Z_Val, Me.Text)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        ' lblHorof follows every change of the amount, showing the text Z_Price.z_Horof gives for
        ' it.
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.z_Horof
        End If
    End Sub

    Public Sub L_Data()
        Dim Data As New DataTable
        If E_Data.Open_Data(Me, Data, "Select * from M_Mosavabe Where Code_M_Mosavabe = " & Val(TableCode), True) = False Then Exit Sub
        With Data
            Try
                ' Exit Sub inside the Try still runs Finally, which clears IS_Loading.
                If .Rows.Count = 0 Then Exit Sub
                ' IS_Loading is raised before Z_Darkhast.ID is set, so Z_Darkhast_Z_Change leaves
                ' the stored values alone; Finally clears it again even after an error.
                IS_Loading = True
                CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"))
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_M_Mosavabe")
                Z_Date1.Text = .Rows(0).Item("Date_M_Mosavabe")
                ' The request is set before the member, amount, Z_SL_Natije and items, so the
                ' stored values are the ones left on the form.
                Z_Darkhast.ID = E_Public.Null_Load(.Rows(0).Item("Code_M_Darkhast"))
                Z_Afrad.ID = .Rows(0).Item("Code_MA")
                Z_Price.z_Price = .Rows(0).Item("Price_M_Mosavabe")
                Z_SL_Natije.ID = .Rows(0).Item("Code_SL_Natije")
                Z_List_Mosavabe.L_data(.Rows(0).Item("Z_List_Mosavabe"))
                txtMatn.Text = .Rows(0).Item("Matn_M_Mosavabe").ToString
                Z_Costume1.L_Data(Data)
                Z_User_Combo1.L_Data(Data)
            Catch ex As Exception
                E_Error.Error_Box(ex, Me, True, ("L_Data_" & Me.Text))
            Finally
                IS_Loading = False
            End Try
        End With
    End Sub

    Private Function Save_Data() As Boolean
        Dim _Query As String = Nothing
        ' A positive TableCode whose row L_Data never found is reset to 0, so the decision is
        ' inserted: a form opened with 15 and no stored row saves a new decision.
        If Me.TableCode > 0 AndAlso EditMode = False Then Me.TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Mosavabe", "Code_M_Mosavabe", Me.TableCode)
        Select Case Me.TableCode
            Case Is > 0
                ' The UPDATE also rewrites Code_M_Mosavabe, so a changed code is saved, while
                ' @STID, the code the form was opened with, still finds the row.
                _Query = "UPDATE M_Mosavabe SET " &
                        "Code_M_Mosavabe = @Code_M_Mosavabe ," &
                        "Date_M_Mosavabe = @Date_M_Mosavabe ," &
                        "Code_M_Darkhast = @Code_M_Darkhast ," &
                        "Code_MA = @Code_MA ," &
                        "Price_M_Mosavabe = @Price_M_Mosavabe ," &
                        "Code_SL_Natije = @Code_SL_Natije ," &
                        "Z_List_Mosavabe = @Z_List_Mosavabe ," &
                        "Matn_M_Mosavabe = @Matn_M_Mosavabe ," &
                        "BGN = @BGN ," &
                        "Code_Shobe = @Code_Shobe ," &
                        "Code_User = @Code_User ," &
                        "Date_Update = Getdate() ," &
                        "Save_Setting = @Save_Setting ," &
                        "Level_U = @Level_U " &
                        Z_Costume1.S_Update() &
                        " WHERE Code_M_Mosavabe = @STID "
            Case 0
                _Query = "INSERT INTO M_Mosavabe(" &
                        "Code_M_Mosavabe ,Date_M_Mosavabe ,Code_M_Darkhast ,Code_MA ,Price_M_Mosavabe ,Code_SL_Natije ,Z_List_Mosavabe ,Matn_M_Mosavabe ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " &
                        Z_Costume1.S_Insert(True) & ") Values (" &
                        "@Code_M_Mosavabe ,@Date_M_Mosavabe ,@Code_M_Darkhast ,@Code_MA ,@Price_M_Mosavabe ,@Code_SL_Natije ,@Z_List_Mosavabe ,@Matn_M_Mosavabe ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " &
                        Z_Costume1.S_Insert(False) & ")"
        End Select

        Dim _Params As New ESH.Data.Databank.ESH_ParametrCollection
        _Params.Add("@STID", SqlDbType.Int, TableCode)
        _Params.Add("@Code_M_Mosavabe", SqlDbType.Int, txtCode.Z_Val)
        _Params.Add("@Date_M_Mosavabe", SqlDbType.VarChar, Z_Date1.Text)
        _Params.Add("@Code_M_Darkhast", SqlDbType.Int, Z_Darkhast.ID)
        _Params.Add("@Code_MA", SqlDbType.BigInt, Z_Afrad.ID)
        _Params.Add("@Price_M_Mosavabe", SqlDbType.Money, Z_Price.z_Price)
        _Params.Add("@Code_SL_Natije", SqlDbType.Int, Z_SL_Natije.ID)
        _Params.Add("@Z_List_Mosavabe", SqlDbType.VarChar, Z_List_Mosavabe.Save_Data)
        _Params.Add("@Matn_M_Mosavabe", SqlDbType.VarChar, txtMatn.Text)
        _Params.Add("@BGN", SqlDbType.TinyInt, 1)
        Z_Costume1.Save_Data(_Params)
        Z_User_Combo1.Save_Data(_Params, "@Code_User")

        ' A single statement with no transaction; its result tells CmdSave_Click whether to log
        ' and close.
        Return E_Data.ExecuteNonquery(Me, _Query, CommandType.Text, _Params.Params, True, 0)
    End Function

    ''' <summary>
    ''' A request picked: its family, amount, subject and items become the decision's starting
    ''' values.
    ''' </summary>
    Private Sub Z_Darkhast_Z_Change(ByVal sender As Object) Handles Z_Darkhast.Z_Change
        If IS_Loading Then Exit Sub
        ' Val_ID 0 means no request is picked, and the fields keep their values.
        If Z_Darkhast.Val_ID = 0 Then Exit Sub
        Dim Data As New DataTable
        If E_Data.Open_Data(Me, Data, "Select Code_MA,Price_M_Darkhast,Code_SL_Natije,Z_List_Darkhast From M_Darkhast Where Code_M_Darkhast = " & Z_Darkhast.Val_ID, True) = False Then Exit Sub
        ' A request code with no row changes nothing on the form.
        If Data.Rows.Count = 0 Then Exit Sub
        Z_Afrad.ID = Data.Rows(0).Item("Code_MA")
        Z_Price.z_Price = CDbl(E_Public.Null_Load(Data.Rows(0).Item("Price_M_Darkhast")))
        Z_SL_Natije.ID = E_Public.Null_Load(Data.Rows(0).Item("Code_SL_Natije"))
        Z_List_Mosavabe.L_data(Data.Rows(0).Item("Z_List_Darkhast"))
    End Sub

    Private Sub Z_Afrad_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change
        ' Val gives 0 for an empty member ID; Z_SUM_Madad1 gets the member with the decision kind
        ' M_Mosavabe.
        Z_SUM_Madad1.L_Data(CLng(Val(Z_Afrad.ID)), Z_SH.Noe_SMA.M_Mosavabe, False)
    End Sub
End Class
