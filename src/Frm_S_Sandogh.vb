' A dialog form that edits one S_Sandogh row. When constructed with a positive code it loads that
' row into its controls; otherwise it proposes the next Code_SN for a new row. On save it writes
' the fields back with a parameterized UPDATE or INSERT. Frm_Load chooses between loading and
' proposing a code. L_Data sets EditMode only when the row exists, and Save_Data relies on that
' flag to pick the statement. A successful save sets DialogResult to Yes.
Imports System.Data.SqlClient
Imports ESH.Error
Imports ESH.Public
Imports ESH.Data.Databank

Public Class Frm_S_Sandogh
    Public Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Code of the row being edited; zero means a new record, and Save_Data may reset it to zero.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Set only by L_Data once a matching row is found.
    ''' </summary>
    Dim EditMode As Boolean = False

    Public Sub New(Optional TableCode As Long = 0)
        Me.TableCode = TableCode
        '
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        If TableCode > 0 Then
            L_Data()
        Else
            Me.txtCode.Text = E_Data.Max_Data(Me, "S_Sandogh", "Code_SN", 1)
        End If

    End Sub

    Public Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate() Then Return
        If Not txtName.Check_Validate() Then Return
        ' The user picker is validated only when ticked, matching Save_Data, which sends null for
        ' Code_User_S otherwise.
        If Checkbox2.Checked Then
            If Not Z_S_User.Check_Validate() Then Return
        End If

        If Save_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim Table As New DataTable
        ' If the query fails, EditMode stays False, so a later save inserts instead of updating.
        If Not E_Data.Open_Data(Me, Table, "Select * from S_Sandogh Where Code_SN = " & Val(TableCode), True) Then Return
        Try
            With Table
                ' No matching row leaves EditMode False and txtCode empty, because Frm_Load skips
                ' Max_Data when TableCode is positive.
                If Table.Rows.Count = 0 Then Return
                EditMode = True
                Me.txtCode.Text = .Rows(0).Item("Code_SN")
                Me.txtName.Text = .Rows(0).Item("Name_SN").ToString
                Me.txtFame.Text = .Rows(0).Item("Name_Sandogh").ToString
                Me.txtMatn.Text = .Rows(0).Item("Matn_SN").ToString
                Z_Hesab.ID = E_Public.Null_Load(.Rows(0).Item("Code_HS"))
                Z_Hesab_D.ID = E_Public.Null_Load(.Rows(0).Item("Code_HS2"))
                Z_S_User.ID = E_Public.Null_Load(.Rows(0).Item("Code_User_S"))
                ' Ticking the box raises CheckedChanged, which enables Z_S_User.
                If Z_S_User.ID > 0 Then Me.Checkbox2.Checked = True
                Z_User_Combo1.L_Data(Table)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim Sql As String = Nothing
        ' For example, with a form built with 5 but no row 5 found, TableCode becomes 0 and the
        ' INSERT branch runs.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        Select Case TableCode
            Case Is > 0
                ' The WHERE clause uses @STID, the loaded code, so Code_SN itself can be changed
                ' by this update.
                Sql = "UPDATE S_Sandogh SET Code_SN=@Code_SN ,Name_SN =@Name_SN ,Name_Sandogh=@Name_Sandogh ,Code_HS =@Code_HS ,Code_HS2 =@Code_HS2 ,Matn_SN=@Matn_SN,Code_User_S=@Code_User_S,BGN = @BGN ,Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting
,Code_Shobe=@Code_Shobe,Level_U=@Level_U WHERE Code_SN = @STID "

            Case 0
                Sql = "INSERT INTO S_Sandogh("
                Sql &= "Code_SN ,Name_SN ,Name_Sandogh ,Code_HS,Code_HS2 ,Matn_SN ,Code_User_S,BGN ,Code_User ,Date_Update ,Save_Setting,Code_Shobe,Level_U  "
                Sql &= ") Values ("
                Sql &= "@Code_SN ,@Name_SN ,@Name_Sandogh ,@Code_HS,@Code_HS2 ,@Matn_SN, @Code_User_S ,@BGN ,@Code_User ,GetDate() ,@Save_Setting,@Code_Shobe,@Level_U "
                Sql &= ")"

        End Select
        Dim Params As New ESH_ParametrCollection
        Params.Add("@STID", SqlDbType.SmallInt, TableCode)
        Params.Add("@Code_SN", SqlDbType.SmallInt, Me.txtCode.Z_Val)
        Params.Add("@Name_SN", SqlDbType.VarChar, Me.txtName.Text)
        Params.Add("@Name_Sandogh", SqlDbType.VarChar, Me.txtFame.Text)
        Params.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID_Null, True)
        Params.Add("@Code_HS2", SqlDbType.SmallInt, Z_Hesab_D.ID_Null, True)
        Params.Add("@Matn_SN", SqlDbType.VarChar, Me.txtMatn.Text)
        ' An unticked box stores null, whatever user is still selected.
        Params.Add("@Code_User_S", SqlDbType.Int, IIf(Checkbox2.Checked, Z_S_User.ID, Nothing), True)
        Params.Add("@BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data(Params, "@Code_User")
        If E_Data.ExecuteNonquery(Me, Sql, CommandType.Text, Params.Params, True) Then
            Return True
        End If
        Return False
    End Function

    Private Sub Checkbox2_CheckedChanged(sender As Object, e As EventArgs) Handles Checkbox2.CheckedChanged
        Z_S_User.Enabled = Checkbox2.Checked
    End Sub
End Class
