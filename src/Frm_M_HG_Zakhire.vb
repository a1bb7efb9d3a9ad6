' A dialog for adding or editing one M_HG_Zakhire record. The constructor's TableCode picks the
' mode: zero means a new record, positive means edit that code. Load either fills the fields from
' that row or puts the value E_Data.Max_Data returns into the code box. Save validates the inputs,
' runs an INSERT or UPDATE through Save_Data, and sets DialogResult to Yes only when the statement
' succeeds.
Imports ESH.Data

Public Class Frm_M_HG_Zakhire
    Dim TableCode As Long
    '* ** * *
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes the form without saving, so DialogResult is not set to Yes.
        Me.Dispose()
    End Sub
    '* ** * *
    Sub New(Optional ByVal TableCode As Long = 0)
        ' Stored before InitializeComponent because Frm_Load and Save_Data both branch on it.
        Me.TableCode = TableCode
        'Initialize Component
        InitializeComponent()
    End Sub
    '* ** * *
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A positive code loads the existing row; otherwise the form starts as a new record.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_HG_Zakhire", "Code_Zakhire", 1)
        End If
    End Sub
    '* ** * *
    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        '* ** * ** * ** *
        If txtCode.Check_Validate = False Then Exit Sub
        ' Each check exits on its first failure, so later controls are not validated and nothing
        ' is saved.
        If txtName.Check_Validate = False Then Exit Sub
        If txtAele.Check_Validate = False Then Exit Sub
        If Z_Price1.Check_Validate(, True) = False Then Exit Sub
        '* ** * ** * ** *
        If Save_Data() = True Then
            ' Yes is set only after a successful save, so a caller can test for it.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
    '* ** * *
    Sub L_Data()
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select * from M_HG_Zakhire Where Code_Zakhire = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With DT
                ' With no matching row, the fields keep their designer values, and a later save
                ' still runs the UPDATE for TableCode.
                If .Rows.Count = 0 Then Exit Sub
                txtCode.Text = .Rows(0).Item("Code_Zakhire")
                txtName.Text = .Rows(0).Item("Name_Zakhire")
                txtAele.Text = .Rows(0).Item("Aele_Zakhire")
                txtMatn.Text = .Rows(0).Item("Matn_Zakhire")
                Z_Price1.z_Price = .Rows(0).Item("Price_Zakhire")
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub
    '* ** * *
#Region "Save"
    '* ** * *
    Private Function Save_Data() As Boolean
        Dim SQL_Text As String = Nothing
        ' The same TableCode that drove loading decides whether the row is updated or inserted.
        Select Case TableCode
            Case Is > 0
                ' Code_Zakhire is itself updated while @STID holds the original code, so an edit
                ' can change a record's code.
                SQL_Text = "UPDATE M_HG_Zakhire " & _
                                    "SET Code_Zakhire=@Code_Zakhire ," & _
                                    "Name_Zakhire =@Name_Zakhire ," & _
                                    "Aele_Zakhire=@Aele_Zakhire ," & _
                                    "Price_Zakhire =@Price_Zakhire ," & _
                                    "Matn_Zakhire=@Matn_Zakhire," & _
                                    "BGN = @BGN ," & _
                                    "Code_User = @Code_User ," & _
                                    "Date_Update = Getdate() ," & _
                                    "Save_Setting = @Save_Setting, Code_Shobe=@Code_Shobe " & _
                                    "WHERE Code_Zakhire = @STID "
            Case 0
                SQL_Text = "INSERT INTO M_HG_Zakhire("
                SQL_Text &= "Code_Zakhire ,Name_Zakhire ,Aele_Zakhire ,Price_Zakhire ,Matn_Zakhire ,Code_Shobe,"
                SQL_Text &= "BGN ,Code_User ,Date_Update ,Save_Setting "
                SQL_Text &= ") Values ("
                SQL_Text &= "@Code_Zakhire ,@Name_Zakhire ,@Aele_Zakhire ,@Price_Zakhire ,@Matn_Zakhire ,@Code_Shobe,"
                SQL_Text &= "@BGN ,@Code_User ,GetDate() ,@Save_Setting "
                SQL_Text &= ")"
        End Select
        Dim Prams As New Databank.ESH_ParametrCollection
        ' @STID is added in both modes; the INSERT text never references it.
        Prams.Add("@STID", SqlDbType.SmallInt, TableCode, False, 0)
        Prams.Add("@Code_Zakhire", SqlDbType.SmallInt, txtCode.Z_Val, False, 0)
        Prams.Add("@Name_Zakhire", SqlDbType.VarChar, txtName.Text, False, 0)
        Prams.Add("@Aele_Zakhire", SqlDbType.TinyInt, txtAele.Z_Val, False, 0)
        Prams.Add("@Price_Zakhire", SqlDbType.Int, Z_Price1.z_Price, False, 0)
        Prams.Add("@Matn_Zakhire", SqlDbType.VarChar, txtMatn.Text, False, 0)
        ' BGN is always written as 1 in both modes.
        Prams.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Prams.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)
        Prams.Add("@Code_Shobe", SqlDbType.SmallInt, Code_Shobe, False, 0)
        Prams.Add("@Save_Setting", SqlDbType.VarChar, Save_Setting(), False, 0)

        ' The function returns exactly the success flag reported by ExecuteNonquery.
        If E_Data.ExecuteNonquery(Me, SQL_Text, Data.CommandType.Text, Prams.Params, True, 0) = True Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
    '* ** * *
End Class
