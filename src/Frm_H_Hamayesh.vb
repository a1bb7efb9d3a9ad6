''' <summary>
''' A form for creating or editing one H_Hamayesh row, keyed by Code_H_Hamayesh and passed in as
''' TableCode, where 0 means a new record. The constructor copies that record's H_Hamayesh_DTL rows
''' into a "#" temporary table and binds three list controls to it. Load then prepares the controls
''' and either fills them from the row or proposes a new code. Save validates the inputs, runs a
''' parameterised UPDATE or INSERT, and then runs each list's merge SQL with the same parameter
''' collection, only after the main statement succeeds.
''' </summary>
Public Class Frm_H_Hamayesh
    Inherits ESH.Tools.Form

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Dim TableCode As Long
    Public Sub New(Optional ByVal TableCode As Long = 0)

        ' This call is required by the Windows Form Designer.
        Me.TableCode = TableCode
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim TMP_Table As String = "#" & MdlsPoblic.E_Public.Get_TMP_Name(Me.Name, True)
        ' SELECT INTO creates the temp table with H_Hamayesh_DTL's columns, holding only this
        ' record's detail rows; Val turns the key into a numeric literal for the concatenated
        ' text.
        Dim QTMP_Table As String = "Select * INTO " & TMP_Table & " from H_Hamayesh_DTL Where Code_H_Hamayesh =" & Val(TableCode)
        ' If the copy fails the constructor returns before Set_New, so the three list controls are
        ' never bound to the temp table.
        If Not MdlsPoblic.E_Data.ExecuteNonquery(Me.ParentForm, QTMP_Table) Then
            Exit Sub
        End If
        ' All three lists share the same key column, detail table and temp table, differing only
        ' in the Noe_SMA kind and the final flag.
        Z_Lists_SH_K.Set_New(Z_SH.Noe_SMA.K_Khayer, "Code_H_Hamayesh", "H_Hamayesh_DTL", TMP_Table, True)
        Z_Lists_SH_M.Set_New(Z_SH.Noe_SMA.M_Afrad, "Code_H_Hamayesh", "H_Hamayesh_DTL", TMP_Table, True)
        Z_Lists_SH_C.Set_New(Z_SH.Noe_SMA.AN_Contact, "Code_H_Hamayesh", "H_Hamayesh_DTL", TMP_Table, False)
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Costume1.Z_Costume_Load(False)
        Z_Lists_SH_K.SMA()
        Z_Lists_SH_M.SMA()
        Z_Lists_SH_C.SMA()

        ' An existing key loads the stored row; otherwise txtCode gets Max_Data's result for
        ' Code_H_Hamayesh with argument 1.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = MdlsPoblic.E_Data.Max_Data(Me, "H_Hamayesh", "Code_H_Hamayesh", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Validation stops at the first failing control; a Z_Costume1 failure switches to TabPage2
        ' instead of saving.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Sl_Noe.Check_Validate() Then Exit Sub
        If Not txt_name.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Users_Rais.Check_Validate() Then Exit Sub
        If Not Z_SL_Davat.Check_Validate() Then Exit Sub
        If Not Z_Costume1.Check_Validate Then
            TabControl1.SelectedTab = TabPage2
        Else
            ' DialogResult is set only after a successful save, so callers can tell a save from a
            ' plain exit.
            If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Sub L_Data()
        Dim Dt_Data As New DataTable
        ' A failed query or an empty result leaves the form as Load prepared it, with no message
        ' from this method.
        If Not MdlsPoblic.E_Data.Open_Data(Me, Dt_Data, "Select * from H_Hamayesh Where Code_H_Hamayesh = " & Val(TableCode), True) Then Exit Sub
        With Dt_Data
            Try
                If .Rows.Count = 0 Then
                    Exit Sub
                End If
                ' The save button is shown only when Mdl_User_Level accepts the row's Level_U and
                ' Code_User.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                txtCode.Text = .Rows(0)("Code_H_Hamayesh")
                Z_Date1.Text = .Rows(0)("Date_H_Sabt")

                Z_Date2.Text = .Rows(0)("Date_H_Hamayesh")
                Z_Sl_Noe.ID = .Rows(0)("Code_SL_Hamayesh")
                txt_name.Text = .Rows(0)("Name_H_Hamayesh")
                Z_SL_Davat.ID_Full = .Rows(0)("List_Davat")
                txt_Matn.Text = .Rows(0)("Matn_H_Hamayesh")
                ' Only these two columns use ToString, so a DBNull here becomes empty text; any
                ' exception in this block goes to Error_Box.
                txt_Mozo.Text = .Rows(0)("Mozo_H_Hamayesh").ToString()
                txt_Makan.Text = .Rows(0)("Makan_H_Hamayesh").ToString()
                Z_Users_Rais.ID = .Rows(0)("Code_User_Rais")
                Z_Costume1.L_Data(Dt_Data)
                Z_User_Combo1.L_Data(Dt_Data)
            Catch ex As Exception
                MdlsPoblic.E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
            End Try
        End With
    End Sub

    Private Function Save_Data() As Boolean
        MdlsPoblic.E_Data.Get_Code_Tekrar(Me, txtCode.Text, "H_Hamayesh", "Code_H_Hamayesh", TableCode)
        Dim Q As String = Nothing
        ' A positive key selects UPDATE and zero selects INSERT; a negative key matches neither
        ' case, so Q stays Nothing.
        Select Case TableCode
            Case Is > 0
                ' SET writes @Code_H_Hamayesh while WHERE matches @STID, so the key itself can
                ' change: editing record 12 with 15 typed in moves it to 15.
                Q = "Update H_Hamayesh SET " & _
                        " Code_H_Hamayesh=@Code_H_Hamayesh, " & _
            " Date_H_Sabt=@Date_H_Sabt, " & _
            " Date_H_Hamayesh=@Date_H_Hamayesh, " & _
            " Code_SL_Hamayesh=@Code_SL_Hamayesh, " & _
            " Name_H_Hamayesh=@Name_H_Hamayesh, " & _
            " List_Davat=@List_Davat, " & _
            " Matn_H_Hamayesh=@Matn_H_Hamayesh, " & _
            " Code_User_Rais=@Code_User_Rais, " & _
            " Code_Shobe=@Code_Shobe, " & _
            " BGN=@BGN, " & _
            " Code_User=@Code_User, " & _
            " Date_Update=Getdate(), " & _
            " Save_Setting=@Save_Setting, " & _
            " Level_U=@Level_U," & _
            "Mozo_H_Hamayesh=@Mozo_H_Hamayesh, " & _
            "Makan_H_Hamayesh=@Makan_H_Hamayesh " & Z_Costume1.S_Update() & _
                " WHERE Code_H_Hamayesh = @STID "
            Case Is = 0
                ' S_Insert(True) appends column names and S_Insert(False) appends the matching
                ' values, keeping both lists the same length and order.
                Q = "INSERT INTO H_Hamayesh("
                Q &= "Code_H_Hamayesh, " & _
            "Date_H_Sabt, " & _
            "Date_H_Hamayesh, " & _
            "Code_SL_Hamayesh, " & _
            "Name_H_Hamayesh, " & _
            "List_Davat, " & _
            "Matn_H_Hamayesh, " & _
            "Code_User_Rais, " & _
            "Code_Shobe, " & _
            "BGN, " & _
            "Code_User, " & _
            "Date_Update, " & _
            "Save_Setting, " & _
            "Level_U, " & _
            "Mozo_H_Hamayesh, " & _
            "Makan_H_Hamayesh" & Z_Costume1.S_Insert(True)
                Q &= ") Values ("
                Q &= "@Code_H_Hamayesh ," & _
            "@Date_H_Sabt ," & _
            "@Date_H_Hamayesh ," & _
            "@Code_SL_Hamayesh ," & _
            "@Name_H_Hamayesh ," & _
            "@List_Davat ," & _
            "@Matn_H_Hamayesh ," & _
            "@Code_User_Rais ," & _
            "@Code_Shobe ," & _
            "@BGN ," & _
            "@Code_User ," & _
            "Getdate() ," & _
            "@Save_Setting ," & _
            "@Level_U, " & _
            "@Mozo_H_Hamayesh, " & _
            "@Makan_H_Hamayesh" & Z_Costume1.S_Insert(False)
                Q &= ")"
        End Select

        Dim Parametr As New ESH.Data.Databank.ESH_ParametrCollection()
        ' @STID is added for inserts too; the same collection is reused by the merge statements.
        Parametr.Add("@STID", SqlDbType.Int, TableCode, False, 0)

        Parametr.Add("@Code_H_Hamayesh", SqlDbType.Int, txtCode.Z_Val(), False, 0)
        Parametr.Add("@Date_H_Sabt", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Parametr.Add("@Date_H_Hamayesh", SqlDbType.VarChar, Z_Date2.Text, False, 0)
        Parametr.Add("@Code_SL_Hamayesh", SqlDbType.Int, Z_Sl_Noe.ID, False, 0)
        Parametr.Add("@Name_H_Hamayesh", SqlDbType.VarChar, txt_name.Text, False, 0)
        Parametr.Add("@List_Davat", SqlDbType.VarChar, Z_SL_Davat.ID_Full, False, 0)
        Parametr.Add("@Matn_H_Hamayesh", SqlDbType.VarChar, txt_Matn.Text, False, 0)
        Parametr.Add("@Code_User_Rais", SqlDbType.Int, Z_Users_Rais.Val_ID(), False, 0)
        Parametr.Add("@Mozo_H_Hamayesh", SqlDbType.VarChar, txt_Mozo.Text, False, 0)
        Parametr.Add("@Makan_H_Hamayesh", SqlDbType.VarChar, txt_Makan.Text, False, 0)

        ' BGN is always written as 1.
        Parametr.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' @Code_Shobe, @Save_Setting and @Level_U are not added in this method; the query relies
        ' on these two calls to supply them and @Code_User.
        Z_Costume1.Save_Data(Parametr)
        Z_User_Combo1.Save_Data(Parametr, "@Code_User")

        ' The merges run in order K, M, C; the first failure returns False, and statements already
        ' run are not undone here.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, Q, CommandType.Text, Parametr.Params, True, 0) Then
            If Not MdlsPoblic.E_Data.ExecuteNonquery(Me, Z_Lists_SH_K.Merg_SQL(), CommandType.Text, Parametr.Params, True, 0) Then Return False
            If Not MdlsPoblic.E_Data.ExecuteNonquery(Me, Z_Lists_SH_M.Merg_SQL(), CommandType.Text, Parametr.Params, True, 0) Then Return False
            If Not MdlsPoblic.E_Data.ExecuteNonquery(Me, Z_Lists_SH_C.Merg_SQL(), CommandType.Text, Parametr.Params, True, 0) Then Return False
            Return True
        Else
            Return False
        End If
    End Function

End Class
