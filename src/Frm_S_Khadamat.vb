Imports ESH.Data
''' <summary>
''' An invoice of the services given to a donor (S_Khadamat) with its lines (S_Khadamat_DTL). The lines
''' are edited in a temporary copy through Frm_S_Khadamat_Dtl, which calls SMA back after each line and
''' reads TableCode of its owner; the save writes the copy back. Price_KHD is the lines' sum and
''' Price_Kol what the donor owes after the invoice's discount.
''' </summary>
Public Class Frm_S_Khadamat

    Public TableCode As Long
    ''' <summary>The session's copy of the lines, with an ID_KH of its own for each line.</summary>
    Private TMP_Table As String

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>Title is the menu's text; Noe_Form the list of the invoices (K_Khadamat), the one kind there is.</summary>
    Public Sub New(ByVal Title As String, ByVal Noe_Form As Z_SH.Noe_SMA, ByVal TableCode As Long)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Text = Title
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        TMP_Table = "#" & E_Public.Get_TMP_Name(Me.Name, True)
        ' Made by a batch of its own: a temporary table made with parameters (sp_executesql) ends with them.
        If Not E_Data.ExecuteNonquery(Me, "CREATE TABLE " & TMP_Table & " (ID_KH int IDENTITY(1,1) PRIMARY KEY, Code_KHDS int, Sharh nvarchar(500), Num_KH float, Price money, Takhfif money, SN_KHS nvarchar(100), SN2_KHS nvarchar(100))") Then Exit Sub
        Dim Params As New Databank.ESH_ParametrCollection
        Params.Add("@Code", SqlDbType.BigInt, TableCode)
        E_Data.ExecuteNonquery(Me, "INSERT INTO " & TMP_Table & " (Code_KHDS, Sharh, Num_KH, Price, Takhfif, SN_KHS, SN2_KHS) SELECT Code_KHDS, Sharh, Num_KH, Price, Takhfif, SN_KHS, SN2_KHS FROM S_Khadamat_DTL WHERE Code_KHD = @Code ORDER BY ID_KH",
                               CommandType.Text, Params.Params, True, 0)
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "S_Khadamat", "Code_KHD", 1)
        End If
        SMA()
    End Sub

    ''' <summary>Shows the lines of the copy and the invoice's sums.</summary>
    Public Sub SMA()
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select ID_KH, (Select Name_KHDS From S_Khadamat_List L Where L.Code_KHDS = T.Code_KHDS) as [خدمت], Sharh as [شرح], Num_KH as [مقدار], Price as [مبلغ واحد]," &
                                " Takhfif as [تخفیف], Round((Price - ISNULL(Takhfif, 0)) * Num_KH, 0) as [جمع], SN_KHS as [فیلد 1], SN2_KHS as [فیلد 2] From " & TMP_Table & " T Order By ID_KH", True) Then Exit Sub
        DGV_DTL.DataSource = DT
        DGV_DTL.Columns("ID_KH").Visible = False
        Dim Sum As Double = 0
        For Each Row As DataRow In DT.Rows
            Sum += Val(E_Public.Null_Load(Row("جمع")))
        Next
        Z_Price_KHD.z_Price = Sum
        Jame()
    End Sub

    ''' <summary>What is owed: for example lines of 3,000,000 with a discount of 500,000 give 2,500,000.</summary>
    Private Sub Jame()
        Z_Price_Kol.z_Price = Z_Price_KHD.z_Price - Z_Takhfif.z_Price
    End Sub

    Private Sub Z_Takhfif_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Takhfif.Z_Change
        Jame()
    End Sub

    ''' <summary>The donor chosen gives the invoice his name, and his number when it has none.</summary>
    Private Sub Z_Khayer_Z_Change(ByVal sender As Object) Handles Z_Khayer.Z_Change
        If Z_Khayer.Val_ID = 0 Then Exit Sub
        txtName.Text = Z_Khayer.Text
        If txtTel.Text.Trim = "" Then txtTel.Text = Convert.ToString(E_Data.Find_Data(Me, "Select ISNULL(NULLIF(Tel1, ''), Mobile) From K_Khayer Where Code_KH = " & Z_Khayer.Val_ID))
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click, cmdEdit.Click
        Dim ID_KH As Long = 0
        If sender Is cmdEdit Then
            If DGV_DTL.CurrentRow Is Nothing Then Exit Sub
            ID_KH = Val(DGV_DTL.CurrentRow.Cells("ID_KH").Value)
        End If
        Using F As New Frm_S_Khadamat_Dtl(Me, ID_KH, TMP_Table)
            F.ShowDialog(Me)
        End Using
        SMA()
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        If DGV_DTL.CurrentRow Is Nothing Then Exit Sub
        Dim Params As New Databank.ESH_ParametrCollection
        Params.Add("@ID_KH", SqlDbType.Int, DGV_DTL.CurrentRow.Cells("ID_KH").Value)
        If E_Data.ExecuteNonquery(Me, "DELETE FROM " & TMP_Table & " WHERE ID_KH = @ID_KH", CommandType.Text, Params.Params, True, 0) Then SMA()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Khayer.Check_Validate() Then Exit Sub
        If Not Z_Hesab.Check_Validate() Then Exit Sub
        If DGV_DTL.Rows.Count = 0 Then
            E_Error.MDL_MsgBox("هیچ خدمتی در فاکتور ثبت نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        If Chech_Date_Riali(Me, TableCode, Z_Date1.Text) = False Then Exit Sub
        If Save_Data() Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, txtCode.Text, Me.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable
        If Not E_Data.Open_Data(Me, dt, "Select * from S_Khadamat Where Code_KHD = " & Val(TableCode), True) Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                CmdSave.Visible = Mdl_User_Level(E_Public.Null_Load(.Rows(0)("Level_U")), Val(E_Public.Null_Load(.Rows(0)("Code_User"))))
                txtCode.Text = CStr(.Rows(0)("Code_KHD"))
                Z_Date1.Text = .Rows(0)("Date_KHD").ToString
                txtSN.Text = .Rows(0)("SN_KHD").ToString
                Z_Khayer.ID = E_Public.Null_Load(.Rows(0)("Code_KH"))
                ' The saved name and number stay as they were written, after the donor is shown.
                txtName.Text = .Rows(0)("Name_KHD").ToString
                txtTel.Text = .Rows(0)("Tel").ToString
                txtTavasot.Text = .Rows(0)("Tavasot").ToString
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0)("Code_KT"))
                Z_Hesab.ID = E_Public.Null_Load(.Rows(0)("Code_HS"))
                Z_Takhfif.z_Price = Val(E_Public.Null_Load(.Rows(0)("Takhfif_KHD")))
                txtSharh.Text = .Rows(0)("Sharh_KHD").ToString
                Z_User_Combo1.L_Data(dt)
                ' An invoice sent to accounting is read-only here.
                If Val(E_Public.Null_Load(.Rows(0)("ACC_BGN"))) > 1 Then CmdSave.Visible = False
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, , "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "S_Khadamat", "Code_KHD", TableCode)
        Dim SQL As String = vbNullString
        Select Case TableCode
            Case Is > 0
                SQL = "UPDATE S_Khadamat SET Code_KHD=@Code_KHD ,Date_KHD=@Date_KHD ,SN_KHD=@SN_KHD ,Code_KH=@Code_KH ,Code_HS=@Code_HS ,Code_KT=@Code_KT ,Name_KHD=@Name_KHD ,Tavasot=@Tavasot ,Tel=@Tel" & _
                      " ,Takhfif_KHD=@Takhfif_KHD ,Price_KHD=@Price_KHD ,Price_Kol=@Price_Kol ,Sharh_KHD=@Sharh_KHD" & _
                      " ,Code_User=@Code_User ,Date_Update=Getdate() ,Save_Setting=@Save_Setting ,Code_Shobe=@Code_Shobe ,Level_U=@Level_U WHERE Code_KHD = @STID "
            Case 0
                SQL = "INSERT INTO S_Khadamat(Code_KHD ,Date_KHD ,SN_KHD ,Code_KH ,Code_HS ,Code_KT ,Name_KHD ,Tavasot ,Tel ,Takhfif_KHD ,Price_KHD ,Price_Kol ,Sharh_KHD ,BGN" & _
                      " ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U) Values (" & _
                      "@Code_KHD ,@Date_KHD ,@SN_KHD ,@Code_KH ,@Code_HS ,@Code_KT ,@Name_KHD ,@Tavasot ,@Tel ,@Takhfif_KHD ,@Price_KHD ,@Price_Kol ,@Sharh_KHD ,@BGN" & _
                      " ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U)"
        End Select
        ' The lines are written again from the copy.
        SQL &= " ; DELETE FROM S_Khadamat_DTL WHERE Code_KHD IN (@STID, @Code_KHD) ;" & _
               " INSERT INTO S_Khadamat_DTL (Code_KHD, Code_KHDS, Sharh, Num_KH, Price, Takhfif, SN_KHS, SN2_KHS) SELECT @Code_KHD, Code_KHDS, Sharh, Num_KH, Price, Takhfif, SN_KHS, SN2_KHS FROM " & TMP_Table & " ORDER BY ID_KH"

        Dim [ParamArray] As New Databank.ESH_ParametrCollection
        [ParamArray].Add("@STID", SqlDbType.BigInt, TableCode)
        [ParamArray].Add("@Code_KHD", SqlDbType.BigInt, txtCode.Z_Val)
        [ParamArray].Add("@Date_KHD", SqlDbType.VarChar, Z_Date1.Text)
        [ParamArray].Add("@SN_KHD", SqlDbType.VarChar, txtSN.Text)
        [ParamArray].Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.Val_ID)
        [ParamArray].Add("@Code_HS", SqlDbType.Int, Z_Hesab.Val_ID)
        [ParamArray].Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID_Null, True)
        [ParamArray].Add("@Name_KHD", SqlDbType.VarChar, txtName.Text)
        [ParamArray].Add("@Tavasot", SqlDbType.VarChar, txtTavasot.Text)
        [ParamArray].Add("@Tel", SqlDbType.VarChar, txtTel.Text)
        [ParamArray].Add("@Takhfif_KHD", SqlDbType.Money, Z_Takhfif.z_Price)
        [ParamArray].Add("@Price_KHD", SqlDbType.Money, Z_Price_KHD.z_Price)
        [ParamArray].Add("@Price_Kol", SqlDbType.Money, Z_Price_Kol.z_Price)
        [ParamArray].Add("@Sharh_KHD", SqlDbType.VarChar, txtSharh.Text)
        ' 1 is an invoice issued; paying it makes it 2.
        [ParamArray].Add("@BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data([ParamArray], "@Code_User")

        If E_Data.Begin_Transaction("S_Khadamat" & ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, [ParamArray].Params, True, 0) = False Then
            E_Data.RollBack_Transaction(Me, "S_Khadamat" & ID_SYS_TMP)
            Return False
        End If
        Return E_Data.Commit_Transaction("S_Khadamat" & ID_SYS_TMP)
    End Function
End Class
