' Adds or edits one row of the S_Bank table through a Windows form. The constructor keeps the key
' to edit. On load, a positive key makes L_Data fill the controls from that row; otherwise
' E_Data.Max_Data supplies a code for a new row. Saving checks the code and name first, then
' Save_Data runs an UPDATE or an INSERT and sets DialogResult to Yes when it succeeds.
Imports ESH.Data

Public Class Frm_S_Bank

    Private TableCode As Long 'اين فرم براي ويرايش هم بكار مي رود
    ''' <summary>
    ''' Set to True only by L_Data once it finds a matching row; Save_Data needs it to choose UPDATE
    ''' over INSERT.
    ''' </summary>
    Private EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The default of 0 opens the form for a new record; a positive value names the Code_Bank row
    ''' to edit.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)

        Me.TableCode = TableCode

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Z_User_Combo1.z_Load()

        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "S_Bank", "Code_Bank", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Validation stops at the first failing field, and nothing is saved.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txtName.Check_Validate(Nothing) Then Exit Sub

        If Save_Data() Then
            ' The form stays open if the save fails, so DialogResult Yes tells the caller a row
            ' was written.
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable

        ' Val then CStr keeps only the numeric value of the key in the query text; if the open
        ' fails, the controls stay as they were.
        If Not E_Data.Open_Data(Me, dt, "Select * from S_Bank Where Code_Bank = " & CStr(Val(TableCode)), True) Then Exit Sub

        Try
            With dt
                ' With no matching row EditMode stays False, so a later save inserts instead.
                If .Rows.Count = 0 Then Exit Sub
                EditMode = True
                txtCode.Text = CStr(.Rows(0)("Code_Bank"))
                txtName.Text = .Rows(0)("Name_Bank").ToString
                txtFame.Text = .Rows(0)("Shobe_Bank").ToString
                txtMatn.Text = .Rows(0)("Matn_Bank").ToString
                CHB_BGN.Checked = CBool(.Rows(0)("BGN"))

                Z_Hesab.ID = E_Public.Null_Load(.Rows(0)("Code_HS"))
                Z_Hesab_D.ID = E_Public.Null_Load(.Rows(0)("Code_HS2"))

                Z_User_Combo1.L_Data(dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, , "L_Data_" & Me.Text)
        End Try


    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL As String = vbNullString
        ' Example: opened with TableCode 5 but no row 5 was found, so TableCode becomes 0 and the
        ' INSERT branch runs.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        Select Case TableCode
            Case Is > 0
                ' The WHERE clause uses @STID, the loaded key, so @Code_Bank can change the row's
                ' code.
                SQL = "UPDATE S_Bank SET Code_Bank=@Code_Bank ,Name_Bank =@Name_Bank ,Shobe_Bank=@Shobe_Bank ,Code_HS =@Code_HS ,Code_HS2 =@Code_HS2 ,Matn_Bank=@Matn_Bank,BGN = @BGN ,Code_User = @Code_User ,Date_Update = Getdate() ,Save_Setting = @Save_Setting" & vbCrLf & _
                        ",Code_Shobe=@Code_Shobe,Level_U=@Level_U" & _
                        " WHERE Code_Bank = @STID "
            Case 0
                SQL = "INSERT INTO S_Bank("
                SQL &= "Code_Bank ,Name_Bank ,Shobe_Bank ,Code_HS,Code_HS2 ,Matn_Bank ,BGN ,Code_User ,Date_Update ,Save_Setting,Code_Shobe,Level_U "
                SQL &= ") Values ("
                SQL &= "@Code_Bank ,@Name_Bank ,@Shobe_Bank ,@Code_HS,@Code_HS2 ,@Matn_Bank ,@BGN ,@Code_User ,GetDate() ,@Save_Setting,@Code_Shobe,@Level_U  "
                SQL &= ")"
        End Select

        Dim [ParamArray] As New Databank.ESH_ParametrCollection
        ' @STID is added in both cases, though only the UPDATE text names it.
        [ParamArray].Add("@STID", SqlDbType.SmallInt, TableCode)
        [ParamArray].Add("@Code_Bank", SqlDbType.SmallInt, txtCode.Z_Val)
        [ParamArray].Add("@Name_Bank", SqlDbType.VarChar, txtName.Text)
        [ParamArray].Add("@Shobe_Bank", SqlDbType.VarChar, txtFame.Text)
        [ParamArray].Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID_Null)
        [ParamArray].Add("@Code_HS2", SqlDbType.Int, Z_Hesab_D.ID_Null)
        [ParamArray].Add("@Matn_Bank", SqlDbType.VarChar, txtMatn.Text)
        [ParamArray].Add("@BGN", SqlDbType.TinyInt, CHB_BGN.Check_Val)
        Z_User_Combo1.Save_Data([ParamArray], "@Code_User")

        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, [ParamArray].Params, True) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
