Imports ESH.Data
''' <summary>
''' A check of the financial documents (S_Maly_Check): its title and the fault it looks for, stored in
''' Type_Check as the Error_Type that SP_Maly_Check and SP_Maly_Check_END give a faulty document
''' (1 a zero amount ... 5 a cheque without its number or due date).
''' </summary>
Public Class Frm_S_Maly_Check

    Private TableCode As Long

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_User_Combo1.z_Load()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new check is offered the next code from Max_Data.
            txtCode.Text = E_Data.Max_Data(Me, "S_Maly_Check", "Code_Check", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txtName.Check_Validate(Nothing) Then Exit Sub
        If Not CMB_Type.Check_Validate(Nothing) Then Exit Sub
        If Save_Data() Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, txtCode.Text, Me.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable
        If Not E_Data.Open_Data(Me, dt, "Select * from S_Maly_Check Where Code_Check = " & Val(TableCode), True) Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                ' The save button shows only if Mdl_User_Level allows it for the record's level
                ' and owner.
                CmdSave.Visible = Mdl_User_Level(E_Public.Null_Load(.Rows(0)("Level_U")), Val(E_Public.Null_Load(.Rows(0)("Code_User"))))
                txtCode.Text = CStr(.Rows(0)("Code_Check"))
                txtName.Text = .Rows(0)("Name_Check").ToString
                ' Type_Check is one-based, as the error types are.
                CMB_Type.Value = Val(E_Public.Null_Load(.Rows(0)("Type_Check"))) - 1
                ' Only a stored BGN of 1 ticks the box; 2, NULL or any other value leaves it
                ' clear.
                CHB_BGN.Checked = (Val(E_Public.Null_Load(.Rows(0)("BGN"))) = 1)
                Z_User_Combo1.L_Data(dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, , "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "S_Maly_Check", "Code_Check", TableCode)
        Dim SQL As String = vbNullString
        Select Case TableCode
            Case Is > 0
                ' The WHERE uses the loaded code (@STID), not the edited one, so a renumbered
                ' check updates its own row.
                SQL = "UPDATE S_Maly_Check SET Code_Check=@Code_Check ,Name_Check=@Name_Check ,Type_Check=@Type_Check ,BGN=@BGN" & _
                      " ,Code_User=@Code_User ,Date_Update=Getdate() ,Save_Setting=@Save_Setting ,Code_Shobe=@Code_Shobe ,Level_U=@Level_U WHERE Code_Check = @STID "
            Case 0
                SQL = "INSERT INTO S_Maly_Check(Code_Check ,Name_Check ,Type_Check ,BGN ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U) Values (" & _
                      "@Code_Check ,@Name_Check ,@Type_Check ,@BGN ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U)"
        End Select

        Dim [ParamArray] As New Databank.ESH_ParametrCollection
        [ParamArray].Add("@STID", SqlDbType.Int, TableCode)
        [ParamArray].Add("@Code_Check", SqlDbType.Int, txtCode.Z_Val)
        [ParamArray].Add("@Name_Check", SqlDbType.VarChar, txtName.Text)
        ' Stored one-based, so the third item in the list saves 3; L_Data subtracts 1 to select it
        ' again.
        [ParamArray].Add("@Type_Check", SqlDbType.TinyInt, CMB_Type.SelectedIndex + 1)
        ' Ticked saves 1 and unticked saves 2, which L_Data reads back as unticked.
        [ParamArray].Add("@BGN", SqlDbType.TinyInt, If(CHB_BGN.Checked, 1, 2))
        Z_User_Combo1.Save_Data([ParamArray], "@Code_User")

        ' A single statement with no transaction; the method returns ExecuteNonquery's success
        ' flag.
        Return E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, [ParamArray].Params, True, 0)
    End Function
End Class
