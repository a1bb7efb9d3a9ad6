' Shows a form for adding or editing one row of the S_Shobe table. The constructor's code picks
' the mode: a positive code makes the load handler fill the controls from the matching row, and
' zero leaves the form empty with only a suggested code from Max_Data. On save, the inputs are
' validated and then written with one parameterized UPDATE or INSERT. EditMode, set only when the
' row is actually found, decides which statement is used. A successful save ends the form with
' DialogResult.Yes.
Imports ESH.Data
Imports ESH.Public
Imports MdlUser.E_User

Imports System.Data.SqlClient
Imports System.Data
Public Class Frm_S_Shobe
#Region "9 - Event Form"
    ''' <summary>
    ''' Disposes the form without setting DialogResult, so a caller checking for Yes sees a cancel.
    ''' </summary>
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
#End Region
#Region "1 - رويه هاي Load Data"
    Private TableCode As Long
    ''' <summary>
    ''' True only after L_Data has read a row, and Save_Data uses it to choose UPDATE.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
        ' Runs after InitializeComponent because the combo's items exist only then, so new records
        ' start with the first type.
        Me.CMB_Noe.SelectedIndex = 0
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            Call L_Data()
        Else
            ' Zero or a negative code means a new record, so the code box is filled from Max_Data
            ' over Code_Shobe instead of loading a row.
            txtCode.Text = MdlsPoblic.E_Data.Max_Data(Me, "S_Shobe", "Code_Shobe", 1)
        End If
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable
        ' If the query fails, the form stays blank, and EditMode stays False.
        If Not MdlsPoblic.E_Data.Open_Data(Me, dt, "Select * from S_Shobe Where Code_Shobe = " & Val(TableCode), True) Then Exit Sub
        Try
            With dt
                ' With no matching row the fields stay empty and EditMode stays False.
                If .Rows.Count = 0 Then Exit Sub

                EditMode = True
                txtCode.Text = .Rows(0)!Code_Shobe
                txtName.Text = .Rows(0)!Name_Shobe
                CMB_Noe.SelectedIndex = .Rows(0)!Noe_Shobe - 1
                txtRais.Text = .Rows(0)!Name_Rais
                txtMobile.Text = .Rows(0)!Mobile_Shobe
                txtTel1.Text = .Rows(0)!Tel1_Shobe
                txtTel2.Text = .Rows(0)!Tel2_Shobe
                txtFax.Text = .Rows(0)!Fax_Shobe
                Z_SL_City.ID = .Rows(0)!Code_SL_City
                txtMatn.Text = .Rows(0)!Matn_Shobe

                ' Address controls are filled only when ADD_Code, after Null_Load, is a positive
                ' number; otherwise Z_ADD1 keeps its defaults.
                If Val(MdlsPoblic.E_Public.Null_Load(.Rows(0)!ADD_Code)) > 0 Then
                    Z_ADD1.ID = .Rows(0)!ADD_Code
                    Z_ADD1.ADD_Desc = .Rows(0)!ADD_Desc
                    Z_ADD1.ADD_Pelak = .Rows(0)!ADD_Pelak
                    Z_ADD1.ADD_Vahed = .Rows(0)!ADD_Vahed
                    Z_ADD1.L_Data(.Rows(0)!Location)
                End If
                ' The master link goes through Null_Load, so an empty column still gives Z_Shobe a
                ' value.
                Z_Shobe.ID = MdlsPoblic.E_Public.Null_Load(.Rows(0)!Code_Shobe_Master)
            End With
        Catch ex As Exception
            MdlsPoblic.E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub
#End Region
#Region "2 -رويه هاي  Save Data"
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks run in order and the first one that fails stops the save, so nothing is written.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txtName.Check_Validate(Nothing) Then Exit Sub
        If Not Z_SL_City.Check_Validate() Then Exit Sub
        If Not Z_ADD1.Check_Validate() Then Exit Sub

        ' On a modal form, setting DialogResult also closes it; on failure the form stays open for
        ' correction.
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL As String = Nothing
        Dim Code As Long
        ' A code given to the constructor whose row was not found is reset to 0, so the save
        ' inserts instead of updating nothing; for example, code 5 with no row becomes an INSERT.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        Select Case TableCode
            Case Is > 0
                ' The UPDATE rewrites Code_Shobe itself from txtCode while matching the old code
                ' in @STID, so the record's code can be changed; Date_Update is taken from the
                ' server clock.
                SQL = "UPDATE S_Shobe SET " & _
                "Code_Shobe =@Code_Shobe ," & _
                "Name_Shobe=@Name_Shobe," & _
                "Noe_Shobe =@Noe_Shobe ," & _
                "Name_Rais =@Name_Rais," & _
                "Mobile_Shobe =@Mobile_Shobe," & _
                "Tel1_Shobe =@Tel1_Shobe," & _
                "Tel2_Shobe =@Tel2_Shobe," & _
                "Fax_Shobe =@Fax_Shobe," & _
                "Code_SL_City=@Code_SL_City," & _
                "Matn_Shobe=@Matn_Shobe ," & _
                "BGN = @BGN ," & _
                "Code_User = @Code_User ," & _
                "Date_Update = Getdate() ," & _
                "Save_Setting = @Save_Setting ," & _
                "ADD_Code = @ADD_Code," & _
                "ADD_Desc = @ADD_Desc," & _
                "ADD_Pelak = @ADD_Pelak," & _
                "Location=@Location," & _
                "ADD_Vahed=@ADD_Vahed," & _
                "Code_Shobe_Master=@Code_Shobe_Master" & _
                " WHERE Code_Shobe = @STID "

            Case Is = 0
                SQL = "INSERT INTO S_Shobe("
                SQL &= "Code_Shobe ,"
                SQL &= "Name_Shobe,"
                SQL &= "Noe_Shobe ,"
                SQL &= "Name_Rais ,"
                SQL &= "Mobile_Shobe ,"
                SQL &= "Tel1_Shobe ,"
                SQL &= "Tel2_Shobe ,"
                SQL &= "Fax_Shobe ,"
                SQL &= "Code_SL_City,"
                SQL &= "Matn_Shobe ,"
                SQL &= "BGN ,"
                SQL &= "Code_User ,"
                SQL &= "Date_Update ,"
                SQL &= "Save_Setting,"
                SQL &= "ADD_Code ,ADD_Desc ,ADD_Pelak ,Location ,ADD_Vahed,"
                SQL &= "Code_Shobe_Master "
                SQL &= ") Values ("
                SQL &= "@Code_Shobe ,"
                SQL &= "@Name_Shobe ,"
                SQL &= "@Noe_Shobe,"
                SQL &= "@Name_Rais ,"
                SQL &= "@Mobile_Shobe ,"
                SQL &= "@Tel1_Shobe ,"
                SQL &= "@Tel2_Shobe ,"
                SQL &= "@Fax_Shobe ,"
                SQL &= "@Code_SL_City,"
                SQL &= "@Matn_Shobe ,"
                SQL &= "@BGN ,"
                SQL &= "@Code_User ,"
                SQL &= "GetDate() ,"
                SQL &= "@Save_Setting,"
                SQL &= "@ADD_Code ,@ADD_Desc ,@ADD_Pelak ,@Location ,@ADD_Vahed,"
                SQL &= "@Code_Shobe_Master "
                SQL &= ")"

        End Select


        Dim Params As New Databank.ESH_ParametrCollection

        ' @STID is added for both statements; for an INSERT it is 0 and goes unused.
        Params.Add("@STID", SqlDbType.SmallInt, TableCode, False, 0)
        Params.Add("@Code_Shobe", SqlDbType.SmallInt, txtCode.Z_Val(), False, 0)
        Params.Add("@Name_Shobe", SqlDbType.VarChar, txtName.Text, False, 0)
        Params.Add("@Noe_Shobe", SqlDbType.TinyInt, CMB_Noe.SelectedIndex + 1, False, 0)
        Params.Add("@Name_Rais", SqlDbType.VarChar, txtRais.Text, False, 0)
        Params.Add("@Mobile_Shobe", SqlDbType.VarChar, txtMobile.Text, False, 0)
        Params.Add("@Tel1_Shobe", SqlDbType.VarChar, txtTel1.Text, False, 0)
        Params.Add("@Tel2_Shobe", SqlDbType.VarChar, txtTel2.Text, False, 0)
        Params.Add("@Fax_Shobe", SqlDbType.VarChar, txtFax.Text, False, 0)
        Params.Add("@Code_SL_City", SqlDbType.Int, Z_SL_City.ID, False, 0)
        Params.Add("@Matn_Shobe", SqlDbType.VarChar, txtMatn.Text, False, 0)
        Params.Add("@ADD_Code", SqlDbType.Int, Z_ADD1.ID, False, 0)
        Params.Add("@ADD_Desc", SqlDbType.VarChar, Z_ADD1.ADD_Desc, False, 0)
        Params.Add("@ADD_Pelak", SqlDbType.Real, Z_ADD1.ADD_Pelak, False, 0)
        Params.Add("@ADD_Vahed", SqlDbType.Real, Z_ADD1.ADD_Vahed, False, 0)
        ' The only parameter added with True as the fourth argument, matching the Null_Load
        ' handling of this column on load.
        Params.Add("@Code_Shobe_Master", SqlDbType.SmallInt, Z_Shobe.ID_Null(), True, 0)
        ' No other line adds @Location, so both statements depend on this call to supply it.
        Z_ADD1.Save_Location(Params)
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Params.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)
        Params.Add("@Save_Setting", SqlDbType.VarChar, Mdls_Amval.Save_Setting(), False, 0)
        ' A False result from ExecuteNonquery makes Save_Data return False, so CmdSave_Click
        ' leaves DialogResult unset.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Params.Params, True, 0) = False Then
            Return False
        End If
        Return True
    End Function
#End Region

End Class
