' Stand-in for the maker's ESH.Tools.Set_New: hands the library's controls and dialogs the program's database,
' helpers, error box and logged-in user (the splash makes one at its stage 6).
Imports System.Text.RegularExpressions

Namespace ESH.Tools

    Public Class Set_New
        Public Sub New(ByVal E_Data As ESH.Data.Databank, ByVal E_Public As ESH.Public.Poblic, ByVal E_Error As ESH.Error.ESH_Error, ByVal E_User As ESH.Public.User)
            Z_Lib.E_Data = E_Data
            Z_Lib.E_Public = E_Public
            Z_Lib.E_Error = E_Error
            Z_Lib.E_User = E_User
        End Sub
    End Class

    ''' <summary>What Set_New handed over, and the small helpers the library's controls share.</summary>
    Friend Module Z_Lib
        Friend E_Data As ESH.Data.Databank
        Friend E_Public As ESH.Public.Poblic
        Friend E_Error As ESH.Error.ESH_Error
        Friend E_User As ESH.Public.User

        ''' <summary>Tells the user (through the program's message box once Set_New has run).</summary>
        Friend Sub Z_Msg(ByVal Message As String, Optional ByVal Noe As ESH.Error.ESH_Error.Noe_Msgbox = ESH.Error.ESH_Error.Noe_Msgbox.Information)
            If E_Error IsNot Nothing Then E_Error.MDL_MsgBox(Message, Noe) Else MessageBox.Show(Message)
        End Sub

        ''' <summary>Asks a yes/no question.</summary>
        Friend Function Z_Ask(ByVal Message As String) As Boolean
            If E_Error IsNot Nothing Then Return E_Error.MDL_MsgBox(Message, ESH.Error.ESH_Error.Noe_Msgbox.Yes_No) = MsgBoxResult.Yes
            Return MessageBox.Show(Message, "", MessageBoxButtons.YesNo) = DialogResult.Yes
        End Function

        ''' <summary>A table, column or function name that designers and callers give: only letters, digits, _ and dots.</summary>
        Friend Function Z_Name(ByVal Name As String) As String
            If Not Regex.IsMatch(If(Name, ""), "^[A-Za-z_][A-Za-z0-9_.]*$") Then Throw New ArgumentException("نام نادرست: " & Name)
            Return Name
        End Function

        ''' <summary>Parameters for a query: pairs of name and value.</summary>
        Friend Function Z_Params(ByVal ParamArray Pairs As Object()) As SqlClient.SqlParameter()
            Dim L As New List(Of SqlClient.SqlParameter)
            For i As Integer = 0 To Pairs.Length - 2 Step 2
                L.Add(New SqlClient.SqlParameter(CStr(Pairs(i)), If(Pairs(i + 1), DBNull.Value)))
            Next
            Return L.ToArray
        End Function

        ''' <summary>Rows of a query with parameters; an empty table when it fails (the error box has told the user).</summary>
        Friend Function Z_Table(ByVal Meform As Object, ByVal Sql As String, ByVal ParamArray Pairs As Object()) As DataTable
            Dim DT As New DataTable
            If E_Data Is Nothing OrElse Not E_Data.Open_Data(Meform, DT, Sql, Z_Params(Pairs), True) Then Return New DataTable
            Return DT
        End Function

        ''' <summary>Runs a command with parameters.</summary>
        Friend Function Z_Run(ByVal Meform As Object, ByVal Sql As String, ByVal ParamArray Pairs As Object()) As Boolean
            Return E_Data IsNot Nothing AndAlso E_Data.ExecuteNonquery(Meform, Sql, CommandType.Text, Z_Params(Pairs), True)
        End Function

        ''' <summary>Records what the user did in User_Opr, as the program's own log does.</summary>
        Friend Sub Z_Log(ByVal Code_User As Long, ByVal DTF As String, ByVal Code_SU As String, ByVal Matn As String, ByVal Noe As ESH.Public.User.ZS_User_Log)
            If Code_User <= 0 Then Exit Sub
            If DTF = "" Then DTF = New ESH.Public._Date().Mdl_Date_Load(Now)
            Z_Run(Nothing, "INSERT INTO User_Opr (Code_User, DTF, Name_Com, Code_SU, Matn_SU, Noe_SU) VALUES (@U, @D, @C, @S, @M, @N)",
                  "@U", Code_User, "@D", DTF, "@C", Environment.MachineName, "@S", Code_SU, "@M", Matn, "@N", CInt(Noe))
        End Sub

        ''' <summary>A caption label docked on the right, as the library's controls show it.</summary>
        Friend Function Z_Caption(ByVal Owner As Control) As Label
            Dim L As New Label With {.Dock = DockStyle.Right, .AutoSize = True, .TextAlign = ContentAlignment.MiddleRight, .Padding = New Padding(0, 6, 0, 0)}
            Owner.Controls.Add(L)
            Return L
        End Function

        ''' <summary>A plain right-to-left dialog with OK and Cancel at the bottom.</summary>
        Friend Function Z_Dialog(ByVal Title As String, ByVal Body As Control, Optional ByVal Width As Integer = 420, Optional ByVal Height As Integer = 460) As System.Windows.Forms.Form
            Dim F As New System.Windows.Forms.Form With {.Text = Title, .RightToLeft = RightToLeft.Yes, .RightToLeftLayout = True, .Size = New Size(Width, Height),
                                                       .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim P As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.LeftToRight}
            Dim OK As New Button With {.Text = "تایید", .DialogResult = DialogResult.OK}
            Dim Cancel As New Button With {.Text = "انصراف", .DialogResult = DialogResult.Cancel}
            P.Controls.AddRange(New Control() {OK, Cancel})
            Body.Dock = DockStyle.Fill
            F.Controls.Add(Body)
            F.Controls.Add(P)
            F.AcceptButton = OK
            F.CancelButton = Cancel
            Return F
        End Function

        ''' <summary>Builds a tree from rows with a code, a title and the parent's code: a row whose parent is itself or
        ''' missing is at the top. Each node's Tag is its row.</summary>
        Friend Sub Z_Fill_Tree(ByVal Tree As TreeView, ByVal DT As DataTable, ByVal Col_Code As Integer, ByVal Col_Name As Integer, ByVal Col_GH As Integer)
            Tree.BeginUpdate()
            Tree.Nodes.Clear()
            Dim Nodes As New Dictionary(Of String, TreeNode)
            For Each R As DataRow In DT.Rows
                Nodes(Convert.ToString(R(Col_Code))) = New TreeNode(Convert.ToString(R(Col_Name))) With {.Tag = R}
            Next
            For Each R As DataRow In DT.Rows
                Dim Code As String = Convert.ToString(R(Col_Code)), GH As String = Convert.ToString(R(Col_GH))
                Dim Parent As TreeNode = Nothing
                If GH <> Code AndAlso Nodes.TryGetValue(GH, Parent) AndAlso Not Z_Under(Parent, Nodes(Code)) Then
                    Parent.Nodes.Add(Nodes(Code))
                Else
                    Tree.Nodes.Add(Nodes(Code))
                End If
            Next
            Tree.EndUpdate()
            If Tree.Nodes.Count = 1 Then Tree.Nodes(0).Expand()
        End Sub

        ''' <summary>Every node of the tree, parents before their children.</summary>
        Friend Function Z_Nodes(ByVal Nodes As TreeNodeCollection) As List(Of TreeNode)
            Dim All As New List(Of TreeNode)
            For Each N As TreeNode In Nodes
                All.Add(N)
                All.AddRange(Z_Nodes(N.Nodes))
            Next
            Return All
        End Function

        ''' <summary>Whether Node is Ancestor or lies under it (so a loop in the parents can't hang the tree).</summary>
        Private Function Z_Under(ByVal Node As TreeNode, ByVal Ancestor As TreeNode) As Boolean
            While Node IsNot Nothing
                If Node Is Ancestor Then Return True
                Node = Node.Parent
            End While
            Return False
        End Function
    End Module

End Namespace
