''' <summary>
''' Edits one AN_Jalase header row together with three lists of detail rows from AN_Jalase_DTL. The
''' constructor copies the existing detail rows for the given code into a session temp table and
''' binds the three list controls to it. Load then prepares the controls and either reads the header
''' row or proposes the next code. Saving validates the controls in a fixed order, writes the header
''' with an UPDATE or an INSERT depending on TableCode, and then runs each list's merge SQL with the
''' same parameter collection. DialogResult becomes Yes only when the header statement and all three
''' merges succeed.
''' </summary>
Public Class Frm_AN_Jalase
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Private TableCode As Int64
    Public Sub New(Optional ByVal TableCode As Int64 = 0)

        Me.TableCode = TableCode
        InitializeComponent()

        ' The "#" prefix makes a SQL Server local temp table that is visible only to the creating
        ' connection. With TableCode 0 no rows match, so SELECT INTO creates an empty table with
        ' the detail table's columns.
        Dim STMP As String = "#" & MdlsPoblic.E_Public.Get_TMP_Name(Me.Name, True)
        Dim SQL As String
        SQL = "Select * INTO " & STMP & " from AN_Jalase_DTL Where Code_AN_Jalase =" & Val(TableCode)
        ' If the copy fails, the lists are never given their source and the constructor stops
        ' here.
        If Not MdlsPoblic.E_Data.ExecuteNonquery(Me.ParentForm, SQL) Then Exit Sub

        ' All three lists share the temp table, the key column and the detail table, and differ
        ' only in list kind and the final flag.
        Z_Lists_SH_K.Set_New(Z_SH.Noe_SMA.K_Khayer, "Code_AN_Jalase", "AN_Jalase_DTL", STMP, True)
        Z_Lists_SH_M.Set_New(Z_SH.Noe_SMA.M_Afrad, "Code_AN_Jalase", "AN_Jalase_DTL", STMP, True)
        Z_Lists_SH_C.Set_New(Z_SH.Noe_SMA.AN_Contact, "Code_AN_Jalase", "AN_Jalase_DTL", STMP, False)
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date2.Reset()
        Me.Z_Costume1.Z_Costume_Load(False)

        ' These SMA calls depend on the Set_New calls made in the constructor, so they cannot move
        ' ahead of it.
        Z_Lists_SH_K.SMA()
        Z_Lists_SH_M.SMA()
        Z_Lists_SH_C.SMA()

        ' For example, with TableCode 0, txtCode gets the value Max_Data returns for the
        ' Code_AN_Jalase column instead of a loaded value.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = MdlsPoblic.E_Data.Max_Data(Me, "AN_Jalase", "Code_AN_Jalase", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks stop at the first failing control. Only a failure in Z_Costume1 switches to
        ' TabPage2, where that control lives.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Sl_Noe.Check_Validate() Then Exit Sub
        If Not txt_name.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Users_Rais.Check_Validate Then Exit Sub
        If Not Z_SL_Davat.Check_Validate Then Exit Sub
        If Not Z_Costume1.Check_Validate Then
            TabControl1.SelectedTab = TabPage2
            Exit Sub
        End If
        ' Setting DialogResult on a form shown with ShowDialog closes it and reports Yes to the
        ' caller.
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Sub L_Data()
        Dim DT As New DataTable
        ' If the query fails or returns no row, the controls keep their Load defaults and CmdSave
        ' stays as it was.
        If Not (MdlsPoblic.E_Data.Open_Data(Me, DT, "Select * from AN_Jalase Where Code_AN_Jalase = " & Val(TableCode), True)) Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                CmdSave.Visible = Mdl_User_Level(Val(.Rows(0)("Level_U")), Val(.Rows(0)("Code_User")), False)
                txtCode.Text = .Rows(0)("Code_AN_Jalase")
                Z_Date1.Text = .Rows(0)("Date_H_Sabt")
                Z_Date2.Text = .Rows(0)("Date_AN_Jalase")
                Z_Sl_Noe.ID = Val(.Rows(0)("Code_SL_Hamayesh"))
                txt_name.Text = .Rows(0)("Name_AN_Jalase")
                Z_SL_Davat.ID_Full = .Rows(0)("List_Davat")
                txt_Matn.Text = .Rows(0)("Matn_AN_Jalase")
                ' ToString turns a DBNull in these two columns into an empty string.
                txt_Mozo.Text = .Rows(0)("Mozo_AN_Jalase").ToString()
                txt_Makan.Text = .Rows(0)("Makan_AN_Jalase").ToString()
                Z_Users_Rais.ID = Val(.Rows(0)("Code_User_Rais"))
                Z_Costume1.L_Data(DT)
                Z_User_Combo1.L_Data(DT)
            End With
        Catch ex As Exception
            MdlsPoblic.E_Error.Error_Box(ex, Me, True, "L_Data_" & MyBase.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL_Str As String
        Dim dbcommand As ESH.Data.Databank.ESH_ParametrCollection
        'Get_Code_Tekrar
        MdlsPoblic.E_Data.Get_Code_Tekrar(Me, txtCode.Text, "AN_Jalase", "Code_AN_Jalase", TableCode)
        SQL_Str = Nothing

        ' A negative TableCode matches neither case, so SQL_Str stays Nothing.
        Select Case TableCode
            Case Is > 0
                SQL_Str = "Update AN_Jalase SET " & _
                          " Code_AN_Jalase=@Code_AN_Jalase, Date_H_Sabt=@Date_H_Sabt, Date_AN_Jalase=@Date_AN_Jalase, Code_SL_Hamayesh=@Code_SL_Hamayesh, Name_AN_Jalase=@Name_AN_Jalase, List_Davat=@List_Davat, Matn_AN_Jalase=@Matn_AN_Jalase, Code_User_Rais=@Code_User_Rais, Code_Shobe=@Code_Shobe, BGN=@BGN, Code_User=@Code_User, Date_Update=Getdate(), Save_Setting=@Save_Setting, Level_U=@Level_U,Mozo_AN_Jalase=@Mozo_AN_Jalase, Makan_AN_Jalase=@Makan_AN_Jalase   " & Z_Costume1.S_Update & _
                          " WHERE Code_AN_Jalase = @STID "
            Case 0
                SQL_Str = "INSERT INTO AN_Jalase("
                SQL_Str &= "Code_AN_Jalase, Date_H_Sabt, Date_AN_Jalase, Code_SL_Hamayesh, Name_AN_Jalase, List_Davat, Matn_AN_Jalase, Code_User_Rais, Code_Shobe, BGN, Code_User, Date_Update, Save_Setting, Level_U, Mozo_AN_Jalase, Makan_AN_Jalase" & Z_Costume1.S_Insert(True)
                SQL_Str &= ") Values ("
                SQL_Str &= "@Code_AN_Jalase ,@Date_H_Sabt ,@Date_AN_Jalase ,@Code_SL_Hamayesh ,@Name_AN_Jalase ,@List_Davat ,@Matn_AN_Jalase ,@Code_User_Rais ,@Code_Shobe ,@BGN ,@Code_User ,Getdate() ,@Save_Setting ,@Level_U, @Mozo_AN_Jalase, @Makan_AN_Jalase" & Z_Costume1.S_Insert(False)
                SQL_Str &= ")"
        End Select

        dbcommand = New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is added in both cases, although only the UPDATE's WHERE clause refers to it.
        dbcommand.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        dbcommand.Add("@Code_AN_Jalase", SqlDbType.Int, txtCode.Z_Val(), False, 0) 'Int 
        dbcommand.Add("@Date_H_Sabt", SqlDbType.VarChar, Z_Date1.Text, False, 0) 'VarChar 
        dbcommand.Add("@Date_AN_Jalase", SqlDbType.VarChar, Z_Date2.Text, False, 0) 'VarChar 
        dbcommand.Add("@Code_SL_Hamayesh", SqlDbType.Int, Z_Sl_Noe.ID, False, 0) 'Int 
        dbcommand.Add("@Name_AN_Jalase", SqlDbType.VarChar, txt_name.Text, False, 0) 'VarChar 
        dbcommand.Add("@List_Davat", SqlDbType.VarChar, Z_SL_Davat.ID_Full, False, 0) 'VarChar 
        dbcommand.Add("@Matn_AN_Jalase", SqlDbType.VarChar, txt_Matn.Text, False, 0) 'VarChar 
        dbcommand.Add("@Code_User_Rais", SqlDbType.Int, Z_Users_Rais.Val_ID, False, 0) 'Int 
        dbcommand.Add("@Mozo_AN_Jalase", SqlDbType.VarChar, txt_Mozo.Text, False, 0) 'VarChar 
        dbcommand.Add("@Makan_AN_Jalase", SqlDbType.VarChar, txt_Makan.Text, False, 0) 'VarChar 
        ' BGN is always written as 1.
        dbcommand.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        'S_Insert & Update
        Z_Costume1.Save_Data(dbcommand)
        Z_User_Combo1.Save_Data(dbcommand, "@Code_User")
        Dim Out_ID As Long = 0
        ' Each merge reuses dbcommand.Params, so the list SQL can refer to header parameters such
        ' as @Code_AN_Jalase. Out_ID is reset before every call. A failing merge returns False and
        ' skips the merges after it.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, SQL_Str, CommandType.Text, dbcommand.Params, True, Out_ID) Then
            Out_ID = 0
            If Not MdlsPoblic.E_Data.ExecuteNonquery(Me, Z_Lists_SH_K.Merg_SQL, CommandType.Text, dbcommand.Params, True, Out_ID) Then Return False
            Out_ID = 0
            If Not MdlsPoblic.E_Data.ExecuteNonquery(Me, Z_Lists_SH_M.Merg_SQL, CommandType.Text, dbcommand.Params, True, Out_ID) Then Return False
            Out_ID = 0
            If Not MdlsPoblic.E_Data.ExecuteNonquery(Me, Z_Lists_SH_C.Merg_SQL, CommandType.Text, dbcommand.Params, True, Out_ID) Then Return False
            Return True
        Else
            Return False
        End If
    End Function
End Class
