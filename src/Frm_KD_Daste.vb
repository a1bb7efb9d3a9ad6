Imports ESH.Data
Imports ESH.Tools
Imports ESH.Error
Public Class Frm_KD_Daste

    Private TableCode As Long
    ''' <summary>
    ''' Set to True only when L_Data finds the book's row.
    ''' </summary>
    Private EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A TableCode of 0 opens a new book of printed receipts; a value above zero loads that
    ''' Code_KD_Daste.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        If Me.TableCode > 0 Then
            L_Data()
        Else
            ' For a new book both fields come from Max_Data: the code from KD_Daste, and the first
            ' serial from the receipts of every book.
            txtCode.Text = E_Data.Max_Data(Me, "KD_Daste", "Code_KD_Daste", 1)
            txtFirst.Text = E_Data.Max_Data(Me, "KD_Ghabz", "SN_KD_Ghabz", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtName.Check_Validate(Nothing) = False Then Exit Sub
        If txtFirst.Check_Validate(Nothing) = False Then Exit Sub
        If txtEnd.Check_Validate(Nothing) = False Then Exit Sub
        If Z_SL_NoeG.Check_Validate() = False Then Exit Sub
        ' Equal numbers pass and give a book of one receipt: First 100 with End 100 is kept, while
        ' End 99 is refused.
        If txtEnd.Z_Val < txtFirst.Z_Val Then
            E_Error.MDL_MsgBox("شماره پایان دسته باید از شماره شروع بزرگتر باشد", ESH_Error.Noe_Msgbox.Warning, Me.Text)
            txtEnd.Focus()
            Exit Sub
        End If
        ' A receipt's serial names it everywhere (K_Naghd, K_Havale and S_Khadamat find it by
        ' SN_KD_Ghabz), so two books may not share serials.
        Dim P As New Databank.ESH_ParametrCollection
        ' Counts receipts of other books whose serials fall in the new range. @STID is the stored
        ' code, so this book's own receipts are left out even when its code is being changed; for
        ' a new book @STID is 0. Example: if this book is 100 to 149 and another book holds 140 to
        ' 160, the count is 10 and the save is refused.
        P.Add("@STID", SqlDbType.Int, Me.TableCode, False, 0)
        P.Add("@First_Code", SqlDbType.BigInt, txtFirst.Z_Val, False, 0)
        P.Add("@End_Code", SqlDbType.BigInt, txtEnd.Z_Val, False, 0)
        Dim Tbl As New DataTable
        If Not E_Data.Open_Data(Me, Tbl, "Select Count(*) From KD_Ghabz Where Code_KD_Daste <> @STID AND SN_KD_Ghabz Between @First_Code AND @End_Code", P.Params, True) Then Exit Sub
        If Val(Tbl.Rows(0)(0)) > 0 Then
            E_Error.MDL_MsgBox("شماره قبوض این دسته با دسته دیگری تداخل دارد", ESH_Error.Noe_Msgbox.Warning, Me.Text)
            txtFirst.Focus()
            Exit Sub
        End If
        If Mdls_Amval.Chech_Date_Riali(Me, Me.TableCode, Z_Date1.Value) = False Then Exit Sub

        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select * from KD_Daste Where Code_KD_Daste = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                ' The save button shows only when Mdl_User_Level allows the stored Level_U and
                ' Code_User.
                CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True

                txtCode.Text = .Rows(0).Item("Code_KD_Daste")
                txtName.Text = .Rows(0).Item("Name_KD_Daste").ToString
                Z_SL_NoeG.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_NoeG"))
                txtFirst.Text = E_Public.Null_Load(.Rows(0).Item("First_Code"))
                txtEnd.Text = E_Public.Null_Load(.Rows(0).Item("End_Code"))
                Z_Sandogh.ID = E_Public.Null_Load(.Rows(0).Item("Code_SN"))
                Z_Date1.Text = .Rows(0).Item("Date_KD_Daste").ToString
                txtMatn.Text = .Rows(0).Item("Matn_KD_Daste").ToString

                Z_User_Combo1.L_Data(DT)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim sSQL As String = Nothing

        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "KD_Daste", "Code_KD_Daste", Me.TableCode)

        Select Case Me.TableCode
            Case Is > 0
                ' Besides the book row, the second UPDATE moves the book's receipts from the old
                ' code @STID to the new one, so a changed code keeps them together. BGN is written
                ' as 1 on every save.
                sSQL = "UPDATE KD_Daste SET Code_KD_Daste=@Code_KD_Daste ,Name_KD_Daste=@Name_KD_Daste ,Code_SL_NoeG=@Code_SL_NoeG " &
                       ",First_Code=@First_Code ,End_Code=@End_Code ,Code_SN=@Code_SN ,Date_KD_Daste=@Date_KD_Daste ,Matn_KD_Daste=@Matn_KD_Daste " &
                       ",BGN=@BGN ,Code_User=@Code_User ,Date_Update=Getdate() ,Save_Setting=@Save_Setting ,Code_Shobe=@Code_Shobe ,Level_U=@Level_U " &
                       "WHERE Code_KD_Daste = @STID;" &
                       "UPDATE KD_Ghabz SET Code_KD_Daste=@Code_KD_Daste WHERE Code_KD_Daste = @STID"
            Case Else
                sSQL = "INSERT INTO KD_Daste(Code_KD_Daste ,Name_KD_Daste ,Code_SL_NoeG ,First_Code ,End_Code ,Code_SN ,Date_KD_Daste ,Matn_KD_Daste " &
                       ",BGN ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U) Values (@Code_KD_Daste ,@Name_KD_Daste ,@Code_SL_NoeG " &
                       ",@First_Code ,@End_Code ,@Code_SN ,@Date_KD_Daste ,@Matn_KD_Daste ,@BGN ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U)"
        End Select

        Dim cmd As New Databank.ESH_ParametrCollection
        cmd.Add("@STID", SqlDbType.Int, Me.TableCode, False, 0)
        cmd.Add("@Code_KD_Daste", SqlDbType.Int, txtCode.Z_Val, False, 0)
        cmd.Add("@Name_KD_Daste", SqlDbType.VarChar, txtName.Text, False, 0)
        cmd.Add("@Code_SL_NoeG", SqlDbType.Int, Z_SL_NoeG.ID_Null, True, 0)
        cmd.Add("@First_Code", SqlDbType.BigInt, txtFirst.Z_Val, False, 0)
        cmd.Add("@End_Code", SqlDbType.BigInt, txtEnd.Z_Val, False, 0)
        cmd.Add("@Code_SN", SqlDbType.Int, Z_Sandogh.ID_Null(), True, 0)
        cmd.Add("@Date_KD_Daste", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        cmd.Add("@Matn_KD_Daste", SqlDbType.VarChar, txtMatn.Text, False, 0)
        cmd.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        ' Adds @Code_User. Both statements also use @Save_Setting, @Code_Shobe and @Level_U, which
        ' this method never adds itself.
        Z_User_Combo1.Save_Data(cmd, "@Code_User")

        ' The book row and its receipts are written under one transaction named KD, so a failure
        ' in either step rolls both back below.
        E_Data.Begin_Transaction("KD")
        If E_Data.ExecuteNonquery(Me, sSQL, CommandType.Text, cmd.Params, True, 0) Then
            If Save_Ghabz(cmd) Then
                If E_Data.Commit_Transaction("KD") Then
                    ' The user log is written only after the commit succeeds.
                    Mdls_Amval.User_Log_Save(txtCode.Z_Val, Me.Text, Me.TableCode)
                    Return True
                End If
                Return False
            End If
        End If
        E_Data.RollBack_Transaction(Me, "KD")
        Return False
    End Function

    ''' <summary>
    ''' The book's receipts in KD_Ghabz: every serial of the range gets a raw receipt (BGN = 1), and
    ''' raw receipts left outside a narrowed range are removed. Handed or settled receipts stay.
    ''' </summary>
    Private Function Save_Ghabz(ByVal cmd As Databank.ESH_ParametrCollection) As Boolean
        ' Runs after the book row is saved, so @Code_KD_Daste is already the book's current code.
        ' Example: narrowing 100–149 to 100–139 deletes raw receipts 140 to 149, while a handed
        ' receipt 145 (BGN 2) stays.
        If Not E_Data.ExecuteNonquery(Me, "Delete From KD_Ghabz Where Code_KD_Daste = @Code_KD_Daste AND BGN = 1 AND (SN_KD_Ghabz < @First_Code OR SN_KD_Ghabz > @End_Code)", CommandType.Text, cmd.Params, True, 0) Then Return False

        ' Inserts a serial only when the book has no receipt with that serial in any state. Saving
        ' an unchanged book therefore adds nothing, and handed receipts are never duplicated.
        Dim S As String = "INSERT INTO KD_Ghabz(Code_KD_Ghabz ,Code_KD_Daste ,SN_KD_Ghabz ,Price_KD_Ghabz ,BGN ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U ,ACC_BGN) " &
                          "Select @Code_KD_Ghabz ,@Code_KD_Daste ,@SN_KD_Ghabz ,0 ,1 ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U ,1 " &
                          "Where Not Exists(Select Code_KD_Ghabz From KD_Ghabz Where Code_KD_Daste = @Code_KD_Daste AND SN_KD_Ghabz = @SN_KD_Ghabz)"
        ' Max_Data is read once; after that the code advances only by the rows actually inserted.
        Dim Code_KD_Ghabz As Long = E_Data.Max_Data(Me, "KD_Ghabz", "Code_KD_Ghabz", 1)
        Dim Affected As Long
        ' The same cmd from Save_Data supplies @Code_User, @Save_Setting, @Code_Shobe and @Level_U
        ' to this insert.
        For SN As Long = txtFirst.Z_Val To txtEnd.Z_Val
            cmd.Add("@Code_KD_Ghabz", SqlDbType.BigInt, Code_KD_Ghabz, False, 0)
            cmd.Add("@SN_KD_Ghabz", SqlDbType.BigInt, SN, False, 0)
            ' Affected is reset, then receives the row count: 1 when the serial was inserted and 0
            ' when it was skipped. Example: serials 100 to 102 with 101 already present take codes
            ' N and N+1.
            Affected = 0
            If Not E_Data.ExecuteNonquery(Me, S, CommandType.Text, cmd.Params, True, Affected) Then Return False
            Code_KD_Ghabz += Affected
        Next
        ' The loop is never empty, because CmdSave_Click refuses an End below First before calling
        ' Save_Data.
        Return True
    End Function

End Class
