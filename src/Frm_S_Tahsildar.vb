''' <summary>
''' Loads one S_Tahsildar row for editing, or fills in a starting code for a new row, then validates
''' the inputs and writes the row back with a parameterized UPDATE or INSERT. On load, TableCode
''' decides which path runs. L_Data sets EditMode only when the row is really found, and Save_Data
''' reads both values to choose between update and insert. The embedded controls (Z_User_Combo1,
''' Z_Costume1, Z_ADD1, Z_Hesab, Z_Hesab_KM) read their own columns from the loaded DataTable and
''' add their own parameters and SQL fragments when saving. A successful save sets DialogResult to
''' Yes.
''' </summary>
Public Class Frm_S_Tahsildar
    ''' <summary>
    ''' Code_KT of the row being edited; zero means a new row.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Becomes True only inside L_Data after a row is read; Save_Data needs it to tell a real edit
    ''' from a failed load.
    ''' </summary>
    Private EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes without setting DialogResult, so the caller sees no Yes.
        Me.Dispose()
    End Sub

    Public Sub New(Optional ByVal TableCode As Long = 0)
        ' Stored before InitializeComponent because the Load handler reads it to pick the load
        ' path.
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Costume1.Z_Costume_Load(False)

        If Me.TableCode > 0 Then
            L_Data()
        Else
            ' A new row gets its starting code from E_Data.Max_Data over the Code_KT column.
            txtCode.Text = E_Data.Max_Data(Me, "S_Tahsildar", "Code_KT", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks run in order, and the first one that fails stops the save with nothing written.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtFame.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Costume1.Check_Validate = False Then
            ' Shows the tab that holds the custom fields so the failing input is visible.
            Me.TabControl1.SelectedTab = Me.TabPage2
            Exit Sub
        End If

        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        ' If opening fails, the form stays empty and EditMode stays False.
        If E_Data.Open_Data(Me, DT, "Select * from S_Tahsildar Where Code_KT = " & Val(TableCode), True) = False Then Exit Sub
        Try

            With DT
                ' A missing row leaves EditMode False, so a later save inserts instead of
                ' updating.
                If .Rows.Count = 0 Then Exit Sub
                EditMode = True

                txtCode.Text = .Rows(0).Item("Code_KT")
                txtName.Text = (.Rows(0).Item("Name_KT")).ToString
                txtFame.Text = (.Rows(0).Item("Fame_KT")).ToString
                txtMatn.Text = (.Rows(0).Item("Matn_KT")).ToString
                txtMobile.Text = (.Rows(0).Item("Mobile")).ToString

                Z_Hesab.ID = E_Public.Null_Load(.Rows(0).Item("Code_HS"))
                Z_Hesab_KM.ID = E_Public.Null_Load(.Rows(0).Item("Code_HS_KM"))

                Z_ADD1.ID = E_Public.Null_Load(.Rows(0).Item("ADD_Code"))
                Z_ADD1.ADD_Desc = E_Public.Null_Load(.Rows(0).Item("ADD_Desc"))
                Z_ADD1.ADD_Pelak = E_Public.Null_Load(.Rows(0).Item("ADD_Pelak"))
                Z_ADD1.ADD_Vahed = E_Public.Null_Load(.Rows(0).Item("ADD_Vahed"))

                ' Location is passed straight to the address control without null conversion.
                Z_ADD1.L_Data(.Rows(0).Item("Location"))

                ' Both controls receive the whole table and pick their own columns from row data.
                Z_User_Combo1.L_Data(DT)
                Z_Costume1.L_Data(DT)

            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim sSQL As String = Nothing

        ' Example: opened with TableCode 5 but no row found, so EditMode is False, TableCode
        ' becomes 0 and the Select below builds an INSERT.
        If Me.TableCode > 0 AndAlso EditMode = False Then Me.TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "S_Tahsildar", "Code_KT", Me.TableCode)

        Select Case Me.TableCode
            Case Is > 0
                ' The WHERE clause matches the old code through @STID, so Code_KT itself can be
                ' changed; Z_Costume1.S_Update adds its own SET items.
                sSQL = "UPDATE S_Tahsildar SET Code_KT=@Code_KT ,Name_KT =@Name_KT ,Fame_KT=@Fame_KT ,Code_HS =@Code_HS ,Code_HS_KM =@Code_HS_KM ,Matn_KT=@Matn_KT,BGN = @BGN ,Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting
                    ,Code_Shobe=@Code_Shobe,Level_U=@Level_U,Mobile=@Mobile 
                    ,ADD_Code =@ADD_Code ,ADD_Desc=@ADD_Desc ,ADD_Pelak=@ADD_Pelak ,ADD_Vahed=@ADD_Vahed , Location=@Location 
                    " & Z_Costume1.S_Update() & " WHERE Code_KT = @STID "
            Case Is = 0
                sSQL = "INSERT INTO S_Tahsildar("
                ' S_Insert(True) adds column names and S_Insert(False) adds the matching values,
                ' so the two lists stay aligned.
                sSQL &= "Code_KT ,Name_KT ,Fame_KT ,Code_HS,Code_HS_KM ,Matn_KT ,BGN ,Code_User ,Date_Update ,Save_Setting,Code_Shobe,Level_U,Mobile ,ADD_Code ,ADD_Desc ,ADD_Pelak ,ADD_Vahed, Location " & Z_Costume1.S_Insert(True)
                sSQL &= ") Values ("
                sSQL &= "@Code_KT ,@Name_KT ,@Fame_KT ,@Code_HS,@Code_HS_KM ,@Matn_KT ,@BGN ,@Code_User ,GetDate() ,@Save_Setting,@Code_Shobe,@Level_U,@Mobile ,@ADD_Code ,@ADD_Desc ,@ADD_Pelak ,@ADD_Vahed ,@Location " & Z_Costume1.S_Insert(False)
                sSQL &= ")"
        End Select

        Dim cmd As New ESH.Data.Databank.ESH_ParametrCollection

        ' Added on every save, although only the UPDATE text uses it.
        cmd.Add("@STID", SqlDbType.SmallInt, Me.TableCode, False, 0)
        cmd.Add("@Code_KT", SqlDbType.SmallInt, txtCode.Z_Val, False, 0)
        cmd.Add("@Name_KT", SqlDbType.VarChar, txtName.Text, False, 0)
        cmd.Add("@Fame_KT", SqlDbType.VarChar, txtFame.Text, False, 0)
        cmd.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.Val_ID(), True, 0)
        cmd.Add("@Code_HS_KM", SqlDbType.SmallInt, Z_Hesab_KM.Val_ID(), True, 0)
        cmd.Add("@Matn_KT", SqlDbType.VarChar, txtMatn.Text, False, 0)
        cmd.Add("@Mobile", SqlDbType.VarChar, txtMobile.Text, False, 0)

        ' A saved address writes its values; without one, all four address columns become null.
        If Z_ADD1.ID > 0 Then
            cmd.Add("@ADD_Code", SqlDbType.Int, Z_ADD1.ID, False, 0)
            cmd.Add("@ADD_Desc", SqlDbType.VarChar, Z_ADD1.ADD_Desc, False, 0)
            cmd.Add("@ADD_Pelak", SqlDbType.Real, Z_ADD1.ADD_Pelak, False, 0)
            cmd.Add("@ADD_Vahed", SqlDbType.Real, Z_ADD1.ADD_Vahed, False, 0)
            Z_ADD1.Save_Location(cmd)
        Else
            cmd.Add("@ADD_Code", SqlDbType.Int, Nothing, True, 0)
            cmd.Add("@ADD_Desc", SqlDbType.VarChar, Nothing, True, 0)
            cmd.Add("@ADD_Pelak", SqlDbType.Real, Nothing, True, 0)
            cmd.Add("@ADD_Vahed", SqlDbType.Real, Nothing, True, 0)
            Z_ADD1.Save_Location(cmd)
        End If

        ' BGN is always written as 1.
        cmd.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        Z_User_Combo1.Save_Data(cmd, "@Code_User")
        Z_Costume1.Save_Data(cmd)

        ' Returns True only when ExecuteNonquery reports success.
        If E_Data.ExecuteNonquery(Me, sSQL, CommandType.Text, cmd.Params, True, 0) = True Then
            Return True
        End If
        Return False
    End Function

End Class
