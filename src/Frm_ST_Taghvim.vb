Imports ESH.Data
''' <summary>
''' An occasion of the calendar (ST_Taghvim): the calendar shows Name_Noe_STG on the day and month of
''' Date_STG every year, while BGN is 1.
''' </summary>
Public Class Frm_ST_Taghvim

    Private TableCode As Long

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' TableCode 0 opens a new occasion, on Date_STG when one is given (a day of the calendar);
    ''' a positive code opens that occasion.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long, ByVal Date_STG As Object)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        ' A Nothing or DBNull date leaves the date that Reset set; any other value is shown as its
        ' string.
        If Date_STG IsNot Nothing AndAlso Not IsDBNull(Date_STG) Then Z_Date1.Text = CStr(Date_STG)
    End Sub

    ''' <summary>
    ''' A new occasion gets its proposed code from Max_Data before the user sees the form.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "ST_Taghvim", "ID_STG", 1)
        End If
    End Sub

    ''' <summary>
    ''' The code is checked before the name. Only a successful save logs the action and sets
    ''' DialogResult to Yes.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txtName.Check_Validate(Nothing) Then Exit Sub
        If Save_Data() Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, txtCode.Text, Me.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable
        If Not E_Data.Open_Data(Me, dt, "Select * from ST_Taghvim Where ID_STG = " & Val(TableCode), True) Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                ' The save button is shown only when Mdl_User_Level allows it for the row's level
                ' and its owning user.
                CmdSave.Visible = Mdl_User_Level(E_Public.Null_Load(.Rows(0)("Level_U")), Val(E_Public.Null_Load(.Rows(0)("Code_User"))))
                txtCode.Text = CStr(.Rows(0)("ID_STG"))
                Z_Date1.Text = .Rows(0)("Date_STG").ToString
                txtName.Text = .Rows(0)("Name_Noe_STG").ToString
                CMB_Tatil.Text = .Rows(0)("Name_Noe_Tatil").ToString
                txtMatn.Text = .Rows(0)("Matn").ToString
                ' A BGN of 1 checks the box, and any other stored value leaves it unchecked.
                CHB_BGN.Checked = (Val(E_Public.Null_Load(.Rows(0)("BGN"))) = 1)
                Z_User_Combo1.L_Data(dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, , "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' This runs before the parameters are read, so txtCode.Z_Val below is taken after it.
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "ST_Taghvim", "ID_STG", TableCode)
        Dim SQL As String = vbNullString
        ' A TableCode above zero updates the row, and zero inserts a new one.
        Select Case TableCode
            Case Is > 0
                ' The update can change ID_STG itself, because the row is found by its old code in
                ' @STID.
                SQL = "UPDATE ST_Taghvim SET ID_STG=@ID_STG ,Date_STG=@Date_STG ,Name_Noe_STG=@Name_Noe_STG ,Name_Noe_Tatil=@Name_Noe_Tatil ,Matn=@Matn ,BGN=@BGN" & _
                      " ,Code_User=@Code_User ,Date_Update=Getdate() ,Save_Setting=@Save_Setting ,Code_Shobe=@Code_Shobe ,Level_U=@Level_U WHERE ID_STG = @STID "
            Case 0
                SQL = "INSERT INTO ST_Taghvim(ID_STG ,Date_STG ,Name_Noe_STG ,Name_Noe_Tatil ,Matn ,BGN ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U) Values (" & _
                      "@ID_STG ,@Date_STG ,@Name_Noe_STG ,@Name_Noe_Tatil ,@Matn ,@BGN ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U)"
        End Select

        Dim [ParamArray] As New Databank.ESH_ParametrCollection
        [ParamArray].Add("@STID", SqlDbType.Int, TableCode)
        [ParamArray].Add("@ID_STG", SqlDbType.Int, txtCode.Z_Val)
        [ParamArray].Add("@Date_STG", SqlDbType.VarChar, Z_Date1.Text)
        [ParamArray].Add("@Name_Noe_STG", SqlDbType.VarChar, txtName.Text)
        [ParamArray].Add("@Name_Noe_Tatil", SqlDbType.VarChar, CMB_Tatil.Text)
        [ParamArray].Add("@Matn", SqlDbType.VarChar, txtMatn.Text)
        ' The unchecked state is saved as 2, and L_Data reads only 1 as checked.
        [ParamArray].Add("@BGN", SqlDbType.TinyInt, If(CHB_BGN.Checked, 1, 2))
        Z_User_Combo1.Save_Data([ParamArray], "@Code_User")

        Return E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, [ParamArray].Params, True, 0)
    End Function
End Class
