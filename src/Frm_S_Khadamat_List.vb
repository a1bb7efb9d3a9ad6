' Edit form for one row of S_Khadamat_List, with a code, a name, a unit (Z_Sl_Vahed) and a price.
' The constructor's TableCode picks the mode. A positive value makes Frm_Load call L_Data, which
' fills the controls and sets EditMode. Otherwise the code box is filled from E_Data.Max_Data.
' Save_Data later uses TableCode and EditMode together to choose between UPDATE and INSERT.
Imports ESH.MDL_Amval
Imports ESH.MdlsPoblic
Public Class Frm_S_Khadamat_List
    ''' <summary>
    ''' The key of the row being edited; zero or less means a new row. Save_Data may reset it to 0.
    ''' </summary>
    Public TableCode As Long
    ''' <summary>
    ''' Set only by L_Data when the row is actually found, so a positive TableCode with no matching
    ''' row still ends up inserting.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' TableCode is stored before InitializeComponent, so it is already set when Load fires.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long)
        MyBase.New()
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "S_Khadamat_List", "Code_KHDS", 1)
        End If
    End Sub

    ''' <summary>
    ''' The save runs only if all three controls pass Check_Validate. Setting DialogResult to Yes
    ''' closes a form shown modally.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtName.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Sl_Vahed.Check_Validate() = False Then Exit Sub
        If Save_Data() = True Then Me.DialogResult = DialogResult.Yes
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select * from S_Khadamat_List Where Code_KHDS = " & TableCode, True) = False Then Exit Sub
        With DT
            ' With no matching row, EditMode stays False and the controls keep their defaults.
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True : txtCode.Text = .Rows(0).Item("Code_KHDS").ToString
            txtName.Text = .Rows(0).Item("Name_KHDS").ToString
            Z_Sl_Vahed.ID = .Rows(0).Item("Code_SL_Vahed").ToString
            Z_Price1.z_Price = Val(.Rows(0).Item("Price_KHDS"))
        End With
    End Sub

    Private Function Save_Data() As Boolean
        Dim strsql As String = Nothing
        ' If TableCode is 7 but L_Data found no row, TableCode becomes 0 and the INSERT branch
        ' runs.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        Select Case TableCode
            Case Is > 0
                ' The WHERE clause uses @STID, the original key, while @Code_KHDS comes from the
                ' text box, so an update can change the code itself.
                strsql = "UPDATE S_Khadamat_List SET Code_KHDS=@Code_KHDS,Name_KHDS=@Name_KHDS, Code_SL_Vahed=@Code_SL_Vahed,Price_KHDS=@Price_KHDS,BGN = @BGN ,Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting WHERE Code_KHDS = @STID "
            Case Is = 0
                strsql = "INSERT INTO S_Khadamat_List("
                strsql += "Code_KHDS ,Name_KHDS ,Code_SL_Vahed ,Price_KHDS ,BGN ,Code_User ,Date_Update ,Save_Setting "
                strsql += ") Values ("
                strsql += "@Code_KHDS ,@Name_KHDS ,@Code_SL_Vahed ,@Price_KHDS ,@BGN ,@Code_User ,GetDate() ,@Save_Setting "
                strsql += ")"
        End Select

        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@STID", SqlDbType.SmallInt, TableCode)
        Params.Add("@Code_KHDS", SqlDbType.SmallInt, txtCode.Z_Val())
        Params.Add("@Name_KHDS", SqlDbType.VarChar, txtName.Text)
        Params.Add("@Code_SL_Vahed", SqlDbType.Int, Z_Sl_Vahed.ID)
        Params.Add("@Price_KHDS", SqlDbType.Int, Val(Z_Price1.z_Price))

        ' Every save writes BGN as 1, along with the current user and Save_Setting.
        Params.Add("@BGN", SqlDbType.TinyInt, 1)
        Params.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User)
        Params.Add("@Save_Setting", SqlDbType.VarChar, Mdls_Amval.Save_Setting)
        If E_Data.ExecuteNonquery(Me, strsql, CommandType.Text, Params.Params, True) = True Then Return True

        Return False
    End Function
End Class
