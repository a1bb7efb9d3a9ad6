Imports ESH.Data

Public Class Frm_M_HG_Save
    Public Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Dim Name_TMP_Data As String
    Dim Max_Ghabz As Long
    Dim IS_Zero_String As String
    ''' <summary>
    ''' Shows itself modally from the constructor, so construction blocks until the form closes;
    ''' only a Yes result writes the Max_Ghabz value that Save_Data got from E_Data.Max_Data back to
    ''' the caller.
    ''' </summary>
    Public Sub New(ByVal Name_TMP_Data As String, ByRef Max_Ghabz As Long, ByVal IS_Zero As Boolean)
        ' When IS_Zero is False the filter stays Nothing, which concatenates as empty text, so
        ' every temp row is saved.
        If IS_Zero Then
            IS_Zero_String = " Where Price > 0 "
        End If
        Me.Name_TMP_Data = Name_TMP_Data
        InitializeComponent()
        Dim n As DialogResult = ShowDialog()
        If n = Windows.Forms.DialogResult.Yes Then
            Max_Ghabz = Me.Max_Ghabz
        End If
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Z_User_Combo1.z_Load()
        Me.Z_Date1.Reset()
    End Sub

    ''' <summary>
    ''' Saving proceeds only after the date check passes.
    ''' </summary>
    Public Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
        If Chech_Date_Riali(Me, 0, Me.Z_Date1.Value) = False Then
            Exit Sub
        End If

        If Me.Save_Data() = True Then
            ' Setting DialogResult on the modal form closes it and hands Yes back to the
            ' constructor.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Function Save_Data() As Boolean
        Dim Sql_Q As String = Nothing, Sql_Q_D As String = Nothing
        Max_Ghabz = E_Data.Max_Data(Me, "M_HG", "Code_M_HG", 1)
        Sql_Q = "INSERT INTO M_HG("
        Sql_Q += "Code_M_HG,Date_M_HG,Code_M,Price_M_HG,Matn_M_HG,BGN,ACC_BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,Level_U "
        Sql_Q += ") "
        ' Dense_RANK numbers each distinct Code_M from Max_Ghabz + 1. For example, Code_M values
        ' 5, 5, 9 with Max_Ghabz 100 give header codes 101 and 102, with prices summed per Code_M.
        Sql_Q += "Select Dense_RANK() Over (order By Code_M asc) + " & Max_Ghabz & ",@Date_M_HG,Code_M,Sum(Price) as Price_M_HG,@Matn_M_HG,@BGN,@ACC_BGN,@Code_Shobe,@Code_User,GetDate(),@Save_Setting,@Level_U "
        Sql_Q += " From " & Name_TMP_Data & IS_Zero_String & " Group By Code_M "

        Sql_Q_D = "INSERT INTO M_HG_DTL("
        Sql_Q_D += "Code_M_HG,Title_HG,Code_HS_M,Price,Code_M_Kasr,Code_K_Aytam,Code_M_Avamel,Code_Zakhire"
        Sql_Q_D += ") Select  "
        ' This uses the same ranking expression, filter and offset as the header insert, so each
        ' detail row gets its header's code. These must stay in step.
        Sql_Q_D += "Dense_RANK() Over (order By Code_M asc) + " & Max_Ghabz & ",Title_HG,Code_HS_M,Price,Code_M_Kasr,Code_K_Aytam,Code_M_Avamel,Code_Zakhire "
        Sql_Q_D += " From " & Name_TMP_Data & IS_Zero_String
        Dim Cmd_Params As New Databank.ESH_ParametrCollection
        Cmd_Params.Add("@Date_M_HG", SqlDbType.VarChar, Me.Z_Date1.Text, False, 0)
        Cmd_Params.Add("@Matn_M_HG", SqlDbType.VarChar, Me.txtMatn.Text, False, 0)
        Cmd_Params.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)
        Cmd_Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Me.Z_User_Combo1.Save_Data(Cmd_Params, "@Code_User")

        ' Both inserts run in transaction "BT". A failure in either one falls through to the
        ' rollback, and the method returns False.
        E_Data.Begin_Transaction("BT")
        If E_Data.ExecuteNonquery(Me, Sql_Q, CommandType.Text, Cmd_Params.Params, True, 0) = True Then
            If E_Data.ExecuteNonquery(Me, Sql_Q_D, CommandType.Text, Cmd_Params.Params, True, 0) = True Then
                Return E_Data.Commit_Transaction("BT")
            End If
        End If

        E_Data.RollBack_Transaction(Me, "BT")
        Return False

    End Function


End Class
