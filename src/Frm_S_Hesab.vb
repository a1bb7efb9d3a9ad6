''' <summary>
''' Form that creates or edits a single S_Hesab row, keyed by the TableCode passed to the
''' constructor. On load, a positive key fills the controls from that row and sets EditMode.
''' Otherwise txtCode is prefilled from E_Data.Max_Data. Saving validates code and name, then
''' Save_Data chooses UPDATE or INSERT from TableCode and EditMode and runs the parameterized
''' statement. A successful save closes the dialog with DialogResult.Yes.
''' </summary>
Public Class Frm_S_Hesab
#Region "Varible"
    Dim TableCode As Int64
    Dim EditMode As Boolean = False
#End Region
#Region "Exit Click"
    Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
#End Region
#Region "Constructor"
    ''' <summary>
    ''' A zero or omitted key means a new record. The combo starts on its first item, so Noe_HS
    ''' defaults to 1 on save.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Int64 = 0)
        Me.TableCode = TableCode
        InitializeComponent()
        CMB_Noe.SelectedIndex = 0
        Z_ACC1.Code_Dore = CStr(Code_Dore_Asl)
    End Sub
#End Region
#Region "Form Load"
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only a positive key tries to load an existing row.
        If TableCode > 0 Then
            Me.L_Data()
        Else
            Me.txtCode.Text = CStr(E_Data.Max_Data(Me, "S_Hesab", "Code_HS", 1))
        End If
    End Sub
#End Region
#Region "Save Click"
    Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not Me.txtCode.Check_Validate Then Exit Sub
        If Not Me.txtName.Check_Validate Then Exit Sub
        ' The form stays open when validation fails or Save_Data returns False.
        If Me.Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
#End Region
#Region "Load Data"
    Sub L_Data()
        Dim dt As New DataTable
        If Not E_Data.Open_Data(Me, dt, "Select * from S_Hesab Where Code_HS = " & Val(Me.TableCode), True) Then Exit Sub
        Try
            With dt
                ' With no matching row, EditMode stays False, so a later save inserts instead of
                ' updating.
                If .Rows.Count = 0 Then Exit Sub
                Me.EditMode = True
                Me.txtCode.Text = .Rows(0).Item("Code_HS")
                Me.txtName.Text = .Rows(0).Item("Name_HS").ToString
                ' Noe_HS is stored 1-based and the combo index is 0-based: a stored 2 selects
                ' index 1, and Save_Data adds 1 back.
                Me.CMB_Noe.SelectedIndex = .Rows(0).Item("Noe_HS") - 1
                Me.txtMatn.Text = .Rows(0).Item("Matn_HS").ToString
                Me.Z_ACC1.ID = E_Public.Null_Load(.Rows(0).Item("Code_ACC").ToString)
                Me.CHB_BGN.Checked = .Rows(0).Item("BGN")

            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub
#End Region
#Region "Save Data"
    Private Function Save_Data() As Boolean
        Dim Sp As String = Nothing
        ' A key whose row was never loaded falls back to INSERT. For example, New(5) with no row 5
        ' leaves EditMode False, so TableCode becomes 0.
        If TableCode > 0 AndAlso Not Me.EditMode Then TableCode = 0
        Select Case TableCode
            Case Is > 0
                ' The WHERE clause matches the original key @STID, so Code_HS itself can be
                ' changed to the value in txtCode.
                Sp = "UPDATE S_Hesab SET Code_HS=@Code_HS ,Name_HS =@Name_HS ,Noe_HS=@Noe_HS  ,Code_ACC =@Code_ACC ,Matn_HS=@Matn_HS,BGN = @BGN ,Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting WHERE Code_HS = @STID "
            Case 0
                Sp = "INSERT INTO S_Hesab("
                Sp += "Code_HS ,Name_HS ,Noe_HS ,Code_ACC ,Matn_HS ,BGN ,Code_User ,Date_Update ,Save_Setting "
                Sp += ") Values ("
                Sp += "@Code_HS ,@Name_HS ,@Noe_HS ,@Code_ACC ,@Matn_HS ,@BGN ,@Code_User ,GetDate() ,@Save_Setting "
                Sp += ")"
        End Select
        Dim pr As New ESH.Data.Databank.ESH_ParametrCollection
        'Add fields
        pr.Add("@STID", SqlDbType.SmallInt, Me.TableCode)
        pr.Add("@Code_HS", SqlDbType.SmallInt, Me.txtCode.Z_Val)
        pr.Add("@Name_HS", SqlDbType.VarChar, Me.txtName.Text)
        pr.Add("@Noe_HS", SqlDbType.TinyInt, Me.CMB_Noe.SelectedIndex + 1)
        pr.Add("@Code_ACC", SqlDbType.VarChar, Me.Z_ACC1.ID, True)
        pr.Add("@Matn_HS", SqlDbType.VarChar, Me.txtMatn.Text)
        pr.Add("@BGN", SqlDbType.TinyInt, Me.CHB_BGN.Check_Val)
        pr.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User)
        pr.Add("@Save_Setting", SqlDbType.VarChar, Save_Setting)
        If E_Data.ExecuteNonquery(Me, Sp, CommandType.Text, pr.Params, True, 0) Then Return True Else Return False
    End Function
#End Region
End Class
