' Edits one row of A_T_Anbar, either loading an existing row by its Code_AN or preparing a new
' one. On load, a positive TableCode fills the text boxes and Z_User_Combo1 from that row, and
' zero fills txtCode from E_Data.Max_Data. Saving validates both text boxes, builds an UPDATE or
' INSERT, passes the parameter collection to Z_User_Combo1, and sets DialogResult to Yes when the
' statement succeeds.
Imports ESH.Data

Public Class Frm_A_Anbar

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()

    End Sub
    ''' <summary>
    ''' Zero means a new row. A positive value is the Code_AN of the row being edited and is also
    ''' the key in the UPDATE's WHERE clause.
    ''' </summary>
    Dim TableCode As Int64

    Sub New(Optional ByVal TableCode As Long = 0)
        MyBase.New()
        InitializeComponent()
        Me.TableCode = TableCode

    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Z_User_Combo1.z_Load()

        If TableCode > 0 Then
            Call L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "A_T_Anbar", "Code_AN", 1)
        End If
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtName.Check_Validate(Nothing) = False Then Exit Sub

        If Save_Data() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
    Sub L_Data()
        On Error GoTo L0
        Dim DT As DataTable = New DataTable
        If E_Data.Open_Data(Me, DT, "Select * from A_T_Anbar Where Code_AN = " & Val(TableCode)) = False Then Exit Sub
        With DT
            ' When no row matches, the boxes stay empty and no message is shown.
            If .Rows.Count = 0 Then Exit Sub
            txtCode.Text = .Rows(0).Item("Code_AN")
            txtName.Text = .Rows(0).Item("Name_AN")
            Z_User_Combo1.L_Data(DT)
        End With
        Exit Sub
' Any runtime error while loading goes to E_Error.Error_Box, labelled with the form's caption.
L0:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub


    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "A_T_Anbar", "Code_AN", TableCode)

        Dim Tsql As String = ""

        Dim sTable As Long = TableCode
        ' A positive key updates the row matched by @STID, so the code itself can be changed. Zero
        ' inserts a row with the fixed values 1, 1 and '' for Code_A_Masol, Noe_Anbar and Matn.
        Select Case sTable
            Case Is > 0
                Tsql = "UPDATE A_T_Anbar SET Code_AN = @Code_AN ,Name_AN = @Name_AN ,BGN = @BGN,Code_Shobe=@Code_Shobe,Level_U=@Level_U WHERE Code_AN = @STID "
            Case Is = 0
                Tsql = "INSERT INTO A_T_Anbar("
                Tsql &= "Code_AN ,Name_AN ,BGN,Code_A_Masol,Noe_Anbar,Matn,Code_Shobe,Level_U  "
                Tsql &= ") Values ("
                Tsql &= "@Code_AN ,@Name_AN ,@BGN,1,1,'',@Code_Shobe,@Level_U "
                Tsql &= ")"
        End Select

        Dim Params As New Databank.ESH_ParametrCollection
        ' @STID is added for both statements, and the INSERT simply does not reference it.
        Params.Add("@STID", SqlDbType.Int, TableCode)

        Params.Add("@Code_AN", SqlDbType.Int, txtCode.Z_Val)
        Params.Add("@Name_AN", SqlDbType.VarChar, txtName.Text.Trim)
        Params.Add("@BGN", SqlDbType.TinyInt, 1)

        Z_User_Combo1.Save_Data(Params)

        Return E_Data.ExecuteNonquery(Me, Tsql, CommandType.Text, Params.Params, True)
    End Function

End Class
