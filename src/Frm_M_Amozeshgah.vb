' Creates or edits one M_Amozeshgah record. The constructor's TableCode picks the mode: on load, a
' positive code reads that row into the text boxes and the two Z_ controls, and zero fills txtCode
' with a value from E_Data.Max_Data. Saving first validates the fields. Save_Data then builds an
' UPDATE or INSERT, with extra column text from Z_Costume1, and both Z_ controls add their own
' parameters. A successful save sets DialogResult to Yes.
Imports ESH
Imports ESH.Data
Imports ESH.Tools
Imports ESH.Public
Imports ESH.Error
Public Class Frm_M_Amozeshgah
    Private TableCode As Long
    ''' <summary>
    ''' Set only when L_Data finds the row, so Save_Data can tell a real edit from a code that
    ''' matched nothing.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Dispose()
    End Sub
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Amozeshgah", "Code_Amozeshgah", 1)
        End If
    End Sub
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtName.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Costume1.Check_Validate = False Then
            TabControl1.SelectedTab = TabPage2
            Exit Sub
        End If
        If Save_Data() = True Then
            DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
    Public Sub L_Data()
        Dim dt As New DataTable
        ' Val turns TableCode into a number before it is joined into the query text; if the open
        ' fails, the form just stays as it is.
        If E_Data.Open_Data(Me, dt, "Select * from M_Amozeshgah Where Code_Amozeshgah = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub

                ' The Save button is shown or hidden by Mdl_User_Level, based on the row's Level_U
                ' and Code_User.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)!Level_U, .Rows(0)!Code_User, False)
                EditMode = True
                txtCode.Text = .Rows(0)!Code_Amozeshgah
                txtName.Text = .Rows(0)!Name_Amozeshgah
                txtTel.Text = .Rows(0)!Tel_Amozeshgah
                txtNahie.Text = .Rows(0)!Nahie_Amozeshgah
                txtMatn.Text = .Rows(0)!ADD_Amozeshgah

                Z_Costume1.L_Data(dt)
                Z_User_Combo1.L_Data(dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub
    Private Function Save_Data() As Boolean
        ' Example: the form is opened with TableCode 5 but no row 5 exists, so EditMode stayed
        ' False; TableCode becomes 0 and the record is inserted instead of updated.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Amozeshgah", "Code_Amozeshgah", TableCode)
        Dim Sql_S As String = Nothing
        Select Case True
            Case TableCode > 0
                ' The row is matched on @STID, the code it was loaded with, so a changed txtCode
                ' rewrites that row's Code_Amozeshgah.
                Sql_S = "Update M_Amozeshgah SET Code_Amozeshgah=@Code_Amozeshgah, Name_Amozeshgah=@Name_Amozeshgah, Nahie_Amozeshgah=@Nahie_Amozeshgah, Tel_Amozeshgah=@Tel_Amozeshgah, ADD_Amozeshgah=@ADD_Amozeshgah, BGN=@BGN, Code_Shobe=@Code_Shobe, Code_User=@Code_User, Date_Update=Getdate(), Save_Setting=@Save_Setting, Level_U=@Level_U " & Z_Costume1.S_Update &
                " WHERE Code_Amozeshgah = @STID "
            Case TableCode = 0
                Sql_S = "INSERT INTO M_Amozeshgah("
                Sql_S = Sql_S & "Code_Amozeshgah, Name_Amozeshgah, Nahie_Amozeshgah, Tel_Amozeshgah, ADD_Amozeshgah, BGN, Code_Shobe, Code_User, Date_Update, Save_Setting, Level_U " & Z_Costume1.S_Insert(True)
                Sql_S = Sql_S & ") Values ("
                Sql_S = Sql_S & "@Code_Amozeshgah ,@Name_Amozeshgah ,@Nahie_Amozeshgah ,@Tel_Amozeshgah ,@ADD_Amozeshgah ,@BGN ,@Code_Shobe ,@Code_User ,Getdate() ,@Save_Setting ,@Level_U " & Z_Costume1.S_Insert(False)
                Sql_S = Sql_S & ")"

        End Select
        Dim Param As New Databank.ESH_ParametrCollection
        ' @STID is added in both modes even though only the UPDATE text refers to it.
        Param.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Param.Add("@Code_Amozeshgah", SqlDbType.Int, txtCode.Z_Val, False, 0)
        Param.Add("@Name_Amozeshgah", SqlDbType.VarChar, txtName.Text, False, 0)
        Param.Add("@Tel_Amozeshgah", SqlDbType.VarChar, txtTel.Text, False, 0)
        Param.Add("@Nahie_Amozeshgah", SqlDbType.SmallInt, txtNahie.Text, False, 0)
        Param.Add("@ADD_Amozeshgah", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Param.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' These calls must add parameters for the columns named by S_Update or S_Insert and for
        ' @Code_User, or the command lacks values for them.
        Z_Costume1.Save_Data(Param)
        Z_User_Combo1.Save_Data(Param, "@Code_User")
        ' The result of ExecuteNonquery is returned, and CmdSave_Click sets DialogResult only when
        ' it is True.
        If E_Data.ExecuteNonquery(Me, Sql_S, CommandType.Text, Param.Params, True, 0) = True Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
