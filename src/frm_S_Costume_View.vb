''' <summary>
''' Edits or creates one row of S_Costume_View, identified by the TableCode passed to the
''' constructor, where 0 means a new row. On load the user combo is initialised first, and L_Data
''' then fills the fields only when the code is positive, setting EditMode if the row exists. Saving
''' validates the name and calls Save_Data. Save_Data picks UPDATE or INSERT from TableCode and
''' EditMode, gathers parameters from the fields and the combo, and runs the statement.
''' </summary>
Public Class frm_S_Costume_View

#Region "Checking"

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes without setting DialogResult, so a caller sees no Yes result.
        Me.Dispose()
    End Sub

#End Region

#Region "Loading"

    Private TableCode As Int64
    Dim EditMode As Boolean = False
    Public Sub New(Optional ByVal TableCode As Int64 = 0)
        Me.TableCode = TableCode

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Z_User_Combo1.z_Load()
        If Me.TableCode > 0 Then
            Me.L_Data()
        End If
    End Sub

#End Region

#Region "Save"
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        '//Checking Skip Control
        If Not txtName.Check_Validate(Nothing) Then Exit Sub
        ' DialogResult is set to Yes only when the statement succeeds, which closes the form if it
        ' was shown with ShowDialog.
        If Me.Save_Data Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
#End Region

#Region "View Data"
    Public Sub L_Data()
        Dim Tb As New DataTable
        ' The code goes through Val before being concatenated into the query. The method stops
        ' quietly if the open fails.
        If Not E_Data.Open_Data(Me, Tb, "Select * from S_Costume_View Where Code_CV = " & Val(TableCode), True) Then Exit Sub
        Try
            With Tb
                ' With no matching row, EditMode stays False, so a later save inserts a new row
                ' instead of updating.
                If .Rows.Count = 0 Then Exit Sub
                Me.EditMode = True
                txtName.Text = .Rows(0).Item("Name_CV")
                txtPrices.Text = .Rows(0).Item("Money_Columns")
                txtUsers.Text = .Rows(0).Item("User_List")
                txtSQL.Text = .Rows(0).Item("SQL_CV")
                CHB_BGN.Checked = .Rows(0).Item("BGN")
                ' The combo reads its own values from the same loaded table.
                Me.Z_User_Combo1.L_Data(Tb)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        Finally
            If Tb IsNot Nothing Then Tb.Dispose()
            Tb = Nothing
        End Try
    End Sub
#End Region

#Region "Save Data"
    Private Function Save_Data() As Boolean
        Dim QS As String = Nothing
        ' A positive code whose row was never loaded falls back to insert. For example, code 7
        ' with no row found becomes 0, and an INSERT is run.
        If Me.TableCode > 0 AndAlso Not Me.EditMode Then Me.TableCode = 0
        '//کوئری نهایی و مقداردهی آن
        Select Case Me.TableCode
            Case Is > 0
                QS = "UPDATE S_Costume_View SET Name_CV =@Name_CV ,Money_Columns=@Money_Columns,User_List=@User_List,SQL_CV=@SQL_CV,BGN = @BGN ,Code_User = @Code_User ,Date_Update = Getdate()
                    ,Code_Shobe=@Code_Shobe,Level_U=@Level_U
                    WHERE Code_CV = @STID "
            Case Is = 0
                QS = "INSERT INTO S_Costume_View("
                QS += "Name_CV ,SQL_CV ,Money_Columns,User_List,BGN ,Code_User ,Date_Update ,Save_Setting,Code_Shobe,Level_U "
                QS += ") Values ("
                QS += "@Name_CV ,@SQL_CV ,@Money_Columns,@User_List,@BGN ,@Code_User ,GetDate() ,@Save_Setting,@Code_Shobe,@Level_U "
                QS += ")"
        End Select
        '//تعریف پارامترها
        Dim Params As New ESH_ParametrCollection
        ' This parameter is added for both statements, though only the UPDATE text refers to
        ' @STID.
        Params.Add("@STID", SqlDbType.SmallInt, Me.TableCode, False, 0)
        Params.Add("@Name_CV", SqlDbType.VarChar, txtName.Text, False, 0)
        Params.Add("@Money_Columns", SqlDbType.VarChar, txtPrices.Text, False, 0)
        Params.Add("@User_List", SqlDbType.VarChar, txtUsers.Text, False, 0)
        Params.Add("@SQL_CV", SqlDbType.VarChar, txtSQL.Text, False, 0)
        Params.Add("@BGN", SqlDbType.TinyInt, Me.CHB_BGN.Check_Val, False, 0)
        ' @Save_Setting, @Code_Shobe and @Level_U are not added in this method, so the statements
        ' rely on this call for them.
        Z_User_Combo1.Save_Data(Params, "@Code_User")

        If E_Data.ExecuteNonquery(Me, QS, System.Data.CommandType.Text, Params.Params, True, 0) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
End Class
