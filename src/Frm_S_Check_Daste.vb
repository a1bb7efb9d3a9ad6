Imports ESH.Data
''' <summary>
''' A cheque book of a bank account (S_Check_Daste) with its leaves (S_Check), one a serial number
''' from First_SN to End_SN. A leaf already written on a payment or a cash aid stays as it is; the
''' unused leaves are made again from the range at each save.
''' </summary>
Public Class Frm_S_Check_Daste

    Private TableCode As Long
    ''' <summary>The most leaves a book may have.</summary>
    Private Const Max_Leaf As Long = 1000

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new book is offered the next code from Max_Data.
            txtCode.Text = E_Data.Max_Data(Me, "S_Check_Daste", "Code_S_Daste", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txtName.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Bank.Check_Validate() Then Exit Sub
        If Not txtFirst.Check_Validate(Nothing) Then Exit Sub
        If Not txtEnd.Check_Validate(Nothing) Then Exit Sub
        ' For example 100201 to 100250 gives a book of 50 leaves.
        If txtEnd.Z_Val < txtFirst.Z_Val OrElse txtEnd.Z_Val - txtFirst.Z_Val >= Max_Leaf Then
            ' The range is inclusive, so a book has End - First + 1 leaves: 100000 to 100999 gives
            ' 1000 leaves and passes, while 100000 to 101000 gives 1001 and is refused.
            E_Error.MDL_MsgBox("شماره پایان دسته چک باید بعد از شماره شروع و حداکثر " & Max_Leaf & " برگه باشد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            txtEnd.Focus()
            Exit Sub
        End If
        ' Save_Data returns True only after the commit succeeds, so the log and DialogResult
        ' follow a stored book only.
        If Save_Data() Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, txtCode.Text, Me.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable
        If Not E_Data.Open_Data(Me, dt, "Select * from S_Check_Daste Where Code_S_Daste = " & Val(TableCode), True) Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                ' The save button shows only if Mdl_User_Level allows it for the record's level
                ' and owner.
                CmdSave.Visible = Mdl_User_Level(E_Public.Null_Load(.Rows(0)("Level_U")), Val(E_Public.Null_Load(.Rows(0)("Code_User"))))
                txtCode.Text = CStr(.Rows(0)("Code_S_Daste"))
                txtName.Text = .Rows(0)("Name_S_Daste").ToString
                Z_Bank.ID = E_Public.Null_Load(.Rows(0)("Code_Bank"))
                Z_Date1.Text = .Rows(0)("Date_S_Daste").ToString
                txtFirst.Text = .Rows(0)("First_SN").ToString
                txtEnd.Text = .Rows(0)("End_SN").ToString
                txtMatn.Text = .Rows(0)("Matn_S_Daste").ToString
                Z_User_Combo1.L_Data(dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, , "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "S_Check_Daste", "Code_S_Daste", TableCode)
        Dim SQL As String = vbNullString
        Select Case TableCode
            Case Is > 0
                ' The second UPDATE moves the existing leaves to the new code when the code is
                ' changed, so the DELETE and the serial query that follow find them under
                ' @Code_S_Daste.
                SQL = "UPDATE S_Check_Daste SET Code_S_Daste=@Code_S_Daste ,Name_S_Daste=@Name_S_Daste ,Code_Bank=@Code_Bank ,Date_S_Daste=@Date_S_Daste ,First_SN=@First_SN ,End_SN=@End_SN ,Matn_S_Daste=@Matn_S_Daste ,BGN=@BGN" & _
                      " ,Code_User=@Code_User ,Date_Update=Getdate() ,Save_Setting=@Save_Setting ,Code_Shobe=@Code_Shobe ,Level_U=@Level_U WHERE Code_S_Daste = @STID ;" & _
                      " UPDATE S_Check SET Code_S_Daste=@Code_S_Daste WHERE Code_S_Daste = @STID "
            Case 0
                SQL = "INSERT INTO S_Check_Daste(Code_S_Daste ,Name_S_Daste ,Code_Bank ,Date_S_Daste ,First_SN ,End_SN ,Matn_S_Daste ,BGN ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U) Values (" & _
                      "@Code_S_Daste ,@Name_S_Daste ,@Code_Bank ,@Date_S_Daste ,@First_SN ,@End_SN ,@Matn_S_Daste ,@BGN ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U)"
        End Select
        ' The leaves not used yet go, and every serial of the range without a leaf gets one.
        SQL &= " ; DELETE FROM S_Check WHERE Code_S_Daste = @Code_S_Daste AND ISNULL(Code_S_Pardakht, 0) = 0 AND ISNULL(Code_M_Naghd, 0) = 0"

        Dim [ParamArray] As New Databank.ESH_ParametrCollection
        [ParamArray].Add("@STID", SqlDbType.Int, TableCode)
        [ParamArray].Add("@Code_S_Daste", SqlDbType.Int, txtCode.Z_Val)
        [ParamArray].Add("@Name_S_Daste", SqlDbType.VarChar, txtName.Text)
        [ParamArray].Add("@Code_Bank", SqlDbType.Int, Z_Bank.Val_ID)
        [ParamArray].Add("@Date_S_Daste", SqlDbType.VarChar, Z_Date1.Text)
        [ParamArray].Add("@First_SN", SqlDbType.BigInt, txtFirst.Z_Val)
        [ParamArray].Add("@End_SN", SqlDbType.BigInt, txtEnd.Z_Val)
        [ParamArray].Add("@Matn_S_Daste", SqlDbType.VarChar, txtMatn.Text)
        [ParamArray].Add("@BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data([ParamArray], "@Code_User")

        ' The header statement, the DELETE and every leaf INSERT share this one transaction; any
        ' failure jumps to Err_Trans and rolls everything back.
        If E_Data.Begin_Transaction("S_Check_Daste" & ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, [ParamArray].Params, True, 0) = False Then GoTo Err_Trans

        ' After the DELETE, the leaves still in the book are those written on a payment or a cash
        ' aid. Their serials are collected as strings because SN_S_Check is compared as text.
        Dim Used As New List(Of String)
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select SN_S_Check From S_Check Where Code_S_Daste = @Code_S_Daste", [ParamArray].Params, True) = False Then GoTo Err_Trans
        For Each Row As DataRow In DT.Rows
            Used.Add(Row(0).ToString)
        Next
        ' The next free Code_S_Check is read once and then counted up locally for each leaf
        ' inserted.
        Dim Code_S_Check As Long = E_Data.Max_Data(Me, "S_Check", "Code_S_Check", 1)
        ' Walks the inclusive range. For example, 100201 to 100205 with 100203 in use inserts
        ' 100201, 100202, 100204 and 100205 with four consecutive codes. Used leaves that fall
        ' outside a narrowed range are left in place.
        For SN As Long = txtFirst.Z_Val To txtEnd.Z_Val
            If Used.Contains(CStr(SN)) Then Continue For
            [ParamArray].Add("@Code_S_Check", SqlDbType.BigInt, Code_S_Check)
            [ParamArray].Add("@SN_S_Check", SqlDbType.VarChar, CStr(SN))
            If E_Data.ExecuteNonquery(Me, "INSERT INTO S_Check(Code_S_Check ,Code_S_Daste ,SN_S_Check ,BGN ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U) Values (" & _
                                      "@Code_S_Check ,@Code_S_Daste ,@SN_S_Check ,@BGN ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U)", CommandType.Text, [ParamArray].Params, True, 0) = False Then GoTo Err_Trans
            ' The code advances only after a leaf is inserted, so skipped serials use up no code.
            Code_S_Check += 1
        Next
        ' The method's result is the commit's result.
        Return E_Data.Commit_Transaction("S_Check_Daste" & ID_SYS_TMP)

Err_Trans:
        E_Data.RollBack_Transaction(Me, "S_Check_Daste" & ID_SYS_TMP)
        Return False
    End Function
End Class
