''' <summary>
''' Edits one M_Darkhast row: a positive TableCode makes Frm_Load read that row through L_Data,
''' otherwise the code box is filled from E_Data.Max_Data. CmdSave_Click runs the field checks in
''' order and then Save_Data, which writes either an UPDATE or an INSERT. The SQL and its parameters
''' are built together with Z_Costume1 and Z_User_Combo1. EditMode is set only when L_Data finds the
''' row, and Save_Data uses it to decide whether a positive TableCode still means an update.
''' </summary>
Public Class Frm_R_Jalase
    ''' <summary>
    ''' Key of the row being edited; zero means a new row, and Save_Data can reset it to zero.
    ''' </summary>
    Dim TableCode As Long
    Dim EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' With the default of 0, Frm_Load suggests a new code instead of loading a row.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        Me.InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Darkhast", "Code_M_Darkhast", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Afrad.Check_Validate Then Exit Sub
        If Not Z_Sl_Noe.Check_Validate Then Exit Sub
        ' A failed custom-field check switches to TabPage2 so the invalid fields are visible; both
        ' statements belong to the single-line If.
        If Not Z_Costume1.Check_Validate Then TabControl1.SelectedTab = TabPage2 : Exit Sub
        If Not Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub
        ' DialogResult becomes Yes only when Save_Data reports success; otherwise it is left
        ' unchanged.
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub L_Data()
        Dim Tbl As New DataTable
        ' If Open_Data fails, nothing is loaded and EditMode stays False.
        If Not E_Data.Open_Data(Me, Tbl, "Select * from M_Darkhast Where Code_M_Darkhast = " & Val(TableCode), True) Then Exit Sub
        Try
            With Tbl
                ' With no matching row, EditMode stays False, so a later save inserts rather than
                ' updates.
                If .Rows.Count = 0 Then Exit Sub
                ' Mdl_User_Level decides from the row's Level_U and Code_User whether the save
                ' button is shown.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_M_Darkhast")
                Z_Afrad.ID = .Rows(0).Item("Code_MA")
                Z_Date1.Text = .Rows(0).Item("Date_M_Darkhast")
                Z_Sl_Noe.ID = .Rows(0).Item("Code_Sl_Noe")
                ' ToString turns a DBNull text into an empty string.
                Textbox1.Text = .Rows(0).Item("Matn_M_Darkhast").ToString
                ' The custom-field and user controls receive the whole table and read their own
                ' columns from it.
                Z_Costume1.L_Data(Tbl)
                Z_User_Combo1.L_Data(Tbl)
            End With

        Catch ex As Exception
            ' Any exception while copying the fields is reported with the context "L_Data_" plus
            ' the form caption.
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' For example, a form opened with TableCode 15 whose row was not found keeps EditMode
        ' False. TableCode drops to 0, and an INSERT is built.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Darkhast", "Code_M_Darkhast", TableCode)
        Dim Qry As String = Nothing
        Select Case TableCode
            Case Is > 0
                ' Z_Costume1.S_Update adds its own SET fragment just before WHERE. Date_Update is
                ' taken from the server's GetDate.
                Qry = "UPDATE M_Darkhast " & _
                    "SET Code_M_Darkhast = @Code_M_Darkhast ," & _
                    "Date_M_Darkhast = @Date_M_Darkhast ," & _
                    "Code_MA = @Code_MA ," & _
                    "Price_M_Darkhast = @Price_M_Darkhast ," & _
                    "Code_Sl_Noe = @Code_Sl_Noe ," & _
                    "Code_SL_Natije = @Code_SL_Natije ," & _
                    "Z_List_Darkhast = @Z_List_Darkhast ," & _
                    "Matn_M_Darkhast = @Matn_M_Darkhast ," & _
                    "BGN = @BGN ," & _
                    "Code_Shobe = @Code_Shobe ," & _
                    "Code_User = @Code_User ," & _
                    "Date_Update = Getdate() ," & _
                    "Save_Setting = @Save_Setting ," & _
                    "Level_U = @Level_U  " & Z_Costume1.S_Update() & " WHERE Code_M_Darkhast = @STID "

            Case Is = 0
                Qry = "INSERT INTO M_Darkhast("
                ' S_Insert(True) appends the extra column names, and S_Insert(False) appends the
                ' matching values, so both lists stay in the same order.
                Qry &= "Code_M_Darkhast ," & _
                    "Date_M_Darkhast ," & _
                    "Code_MA ," & _
                    "Price_M_Darkhast ," & _
                    "Code_Sl_Noe ," & _
                    "Code_SL_Natije ," & _
                    "Z_List_Darkhast ," & _
                    "Matn_M_Darkhast ," & _
                    "BGN ," & _
                    "Code_Shobe ," & _
                    "Code_User ," & _
                    "Date_Update ," & _
                    "Save_Setting ," & _
                    "Level_U " & Z_Costume1.S_Insert(True)
                Qry &= ") Values ("
                Qry &= "@Code_M_Darkhast ," & _
                    "@Date_M_Darkhast ," & _
                    "@Code_MA ," & _
                    "@Price_M_Darkhast ," & _
                    "@Code_Sl_Noe ," & _
                    "@Code_SL_Natije ," & _
                    "@Z_List_Darkhast ," & _
                    "@Matn_M_Darkhast ," & _
                    "@BGN ," & _
                    "@Code_Shobe ," & _
                    "@Code_User ," & _
                    "GetDate() ," & _
                    "@Save_Setting ," & _
                    "@Level_U " & Z_Costume1.S_Insert(False)

                Qry &= ")"
        End Select

        Dim Prm As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is added even for an insert, whose query does not reference it.
        Prm.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Prm.Add("@Code_M_Darkhast", SqlDbType.Int, txtCode.Z_Val(), False, 0)
        Prm.Add("@Date_M_Darkhast", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Prm.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID, False, 0)
        Prm.Add("@Code_Sl_Noe", SqlDbType.Int, Z_Sl_Noe.ID, False, 0)
        ' The form has no price, result or request list: the request is saved without them (price 0, as Frm_M_Darkhast saves one unpriced).
        Prm.Add("@Price_M_Darkhast", SqlDbType.Int, 0, False, 0)
        Prm.Add("@Code_SL_Natije", SqlDbType.Int, Nothing, True, 0)
        Prm.Add("@Z_List_Darkhast", SqlDbType.VarChar, Nothing, True, 0)
        Prm.Add("@Matn_M_Darkhast", SqlDbType.VarChar, Textbox1.Text, False, 0)
        ' BGN is always written as 1 from this form.
        Prm.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)

        ' These calls add the controls' own parameters, including @Code_User, so they must come
        ' before the query runs.
        Z_Costume1.Save_Data(Prm)
        Z_User_Combo1.Save_Data(Prm, "@Code_User")

        If E_Data.ExecuteNonquery(Me, Qry, CommandType.Text, Prm.Params, True, 0) Then Return True
        Return False
    End Function
End Class
