''' <summary>
''' Edits one item record in table A_T_Kala. It is built with a group code and an optional item
''' code, then loads the stored row when the item code is positive or proposes a fresh code
''' otherwise. Saving checks the code, a duplicate name and each selector, then runs either an
''' UPDATE or an INSERT with one shared parameter set. On success the form returns DialogResult.Yes
''' to its caller. The item code fixed at construction decides both the load path and the
''' update-versus-insert choice.
''' </summary>
Public Class Frm_A_T_Kala
    Inherits ESH.Tools.Form
    Dim Code_Kala As Object
    Dim Code_Groh As Int64

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Both codes are stored before InitializeComponent, so they are already set when the Load
    ''' handler reads them.
    ''' </summary>
    Public Sub New(ByVal Code_Groh As Int64, Optional ByVal Code_Kala As Int64 = 0)
        MyBase.New()
        Me.Code_Groh = Code_Groh
        Me.Code_Kala = Code_Kala
        InitializeComponent()

    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The group is preset from the constructor so a new item starts in that group; when
        ' editing, L_Data later replaces it with the stored group.
        Z_S_Groh.ID = Code_Groh
        If Code_Kala > 0 Then
            L_Data()
        Else
            ' A new item gets a suggested code from E_Data.Max_Data over A_T_Kala.Code_K.
            Me.txtCode.Text = E_Data.Max_Data(Me, "A_T_Kala", "Code_K", 1)
        End If

    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Guards against running the save from a shortcut while the button is hidden or disabled.
        If Not CmdSave.Visible Or Not CmdSave.Enabled Then Exit Sub
        If Val(Me.txtCode.Text) < 1 Then
            E_Error.EmptyError(txtCode, Label1.Text, "")
            Exit Sub
        End If
        ' Apostrophes are doubled so the name can sit inside the quoted SQL literal. The record's
        ' own code is excluded, so re-saving an unchanged name is not flagged. A match only asks
        ' the user to confirm; it does not block the save.
        If E_Data.Find_Data(Me, "select Code_K From A_T_Kala Where Name_K ='" & Me.txtName.Text.Trim.Replace("'", "''") & "' And Code_K <>" & Val(Me.txtCode.Text & "")) <> Nothing Then
            If E_Error.MDL_MsgBox("نام اين كالا قبلا تعريف شده است، آيا مايل به ذخيره مجدد هستيد؟", ESH.Error.ESH_Error.Noe_Msgbox.YesNo, "", ESH.Error.ESH_Error.Noe_Button.Button1) <> MsgBoxResult.Yes Then Exit Sub
        End If
        If txtName.Check_Validate(Nothing) = False Then Exit Sub
        If Z_S_Vahed.Check_Validate() = False Then Exit Sub
        If Z_S_Groh.Check_Validate() = False Then Exit Sub
        If Z_S_Noe.Check_Validate() = False Then Exit Sub
        ' Setting DialogResult on a form shown modally closes it and reports success to the
        ' caller.
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Public Sub L_Data()
        Dim DT As New DataTable
        ' If the query fails or returns no row, the method exits and leaves the fields as they
        ' were.
        If Not E_Data.Open_Data(Me, DT, "Select * from A_T_Kala Where Code_K = " & Code_Kala, True) Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                ' Columns 0 to 7 are read by position, so this relies on the table's column order.
                txtCode.Text = .Rows(0).Item(0).ToString
                txtName.Text = .Rows(0).Item(1).ToString
                txtSN.Text = .Rows(0).Item(2).ToString
                txtName_E.Text = .Rows(0).Item(3).ToString
                txtMatn.Text = .Rows(0).Item(4).ToString
                txtMin.Text = Val(.Rows(0).Item(5))
                txtMax.Text = Val(.Rows(0).Item(6))
                txtHad.Text = Val(.Rows(0).Item(7))
                Z_S_Vahed.ID = .Rows(0).Item("Code_VH")
                Z_S_Groh.ID = .Rows(0)("Code_A_T_Groh")
                Z_S_Noe.ID = .Rows(0).Item("Code_A_KNoe")
                txtPrice.Text = Val(.Rows(0).Item("Price_Pish"))
                ' Once any K_Havale_DTL row references this item, the unit selector is locked so
                ' the item's unit cannot be changed afterwards.
                If Not E_Data.Find_Data(Me, "Select Code_K From K_Havale_DTL Where Code_K = " & Code_Kala) = Nothing Then
                    Z_S_Vahed.Enabled = False
                End If
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub
    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "A_T_Kala", "Code_K", Code_Kala)
        Dim SQL_Text As String = Nothing
        Select Case Code_Kala
            Case Is > 0
                ' WHERE matches on @STID, the code the form was opened with, so Code_K itself can
                ' be renamed in the same UPDATE.
                SQL_Text = "UPDATE A_T_Kala SET Code_K=@Code_K,Name_K=@Name_K,SN_K=@SN_K,Name_KE=@Name_KE,Matn=@Matn,Min_K=@Min_K,Max_K=@Max_K,Had_K=@Had_K,Code_VH=@Code_VH,Code_AT=@Code_AT,Code_A_KNoe=@Code_A_KNoe,Code_A_T_Groh=@Code_A_T_Groh,BGN=@BGN,Price_Pish=@Price_Pish,Code_User=@Code_User WHERE Code_K = @STID "
            ' With Code_Kala equal to 0, False converts to 0 and this INSERT branch is taken.
            Case False
                SQL_Text = "INSERT INTO A_T_Kala("
                SQL_Text &= "Code_K,Name_K,SN_K,Name_KE,Matn,Min_K,Max_K,Had_K,Code_VH,Code_AT,Code_A_KNoe,Code_A_T_Groh,BGN,Price_Pish,Code_User "
                SQL_Text &= ") Values ("
                SQL_Text &= "@Code_K,@Name_K,@SN_K,@Name_KE,@Matn,@Min_K,@Max_K,@Had_K,@Code_VH,@Code_AT,@Code_A_KNoe,@Code_A_T_Groh,@BGN,@Price_Pish,@Code_User"
                SQL_Text &= ")"
        End Select
        Dim DPC As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is used only by the UPDATE; the INSERT text does not reference it.
        DPC.Add("@STID", SqlDbType.Int, Code_Kala, False, 0)
        DPC.Add("@Code_K", SqlDbType.Int, txtCode.Z_Val, False, 0)
        DPC.Add("@Name_K", SqlDbType.VarChar, txtName.Text, False, 0)
        DPC.Add("@SN_K", SqlDbType.VarChar, txtSN.Text, False, 0)
        DPC.Add("@Name_KE", SqlDbType.VarChar, txtName_E.Text, False, 0)
        DPC.Add("@Matn", SqlDbType.VarChar, txtMatn.Text, False, 0)
        DPC.Add("@Min_K", SqlDbType.SmallMoney, txtMin.Z_Val_Ashar, False, 0)
        DPC.Add("@Max_K", SqlDbType.Money, txtMax.Z_Val, False, 0)
        DPC.Add("@Had_K", SqlDbType.Money, txtHad.Z_Val, False, 0)
        DPC.Add("@Price_Pish", SqlDbType.Int, txtPrice.Z_Val, False, 0)
        DPC.Add("@Code_VH", SqlDbType.Int, Z_S_Vahed.ID, False, 0)
        DPC.Add("@Code_A_T_Groh", SqlDbType.Int, Z_S_Groh.ID, False, 0)
        DPC.Add("@Code_A_KNoe", SqlDbType.Int, Z_S_Noe.ID, False, 0)
        ' Code_AT is always sent as Nothing.
        DPC.Add("@Code_AT", SqlDbType.Int, Nothing, True, 0)
        ' BGN is always written as 1.
        DPC.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        DPC.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)
        Return E_Data.ExecuteNonquery(Me, SQL_Text, CommandType.Text, DPC.Params, True, 0)
    End Function

End Class
