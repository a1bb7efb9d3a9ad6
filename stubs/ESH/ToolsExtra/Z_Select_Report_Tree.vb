' Stand-in for the maker's ESH.Tools.Z_Select_Report_Tree: a report filter where the user ticks groups of a tree (a
' parent ticks what lies under it); ID gives the ticked codes as a list for "in".

Namespace ESH.Tools

    Public Class Z_Select_Report_Tree
        Inherits UserControl

        Private ReadOnly lblCaption As Label
        Private ReadOnly Txt As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill, .ReadOnly = True}
        Private WithEvents Cmd As New Button With {.Dock = DockStyle.Left, .Text = "...", .Width = 30}
        Private Title As String = ""
        Private ReadOnly Codes As New List(Of String)

        ''' <summary>The query of the tree: a bit column, the code, the title and the parent's code, in that order.</summary>
        Public Property SQL_String As String = ""

        Public Sub New()
            Controls.Add(Txt)
            Controls.Add(Cmd)
            lblCaption = Z_Caption(Me)
            Size = New Size(400, 36)
        End Sub

        Public Property Caption As String
            Get
                Return lblCaption.Text
            End Get
            Set(ByVal value As String)
                lblCaption.Text = value
            End Set
        End Property

        ''' <summary>Sets the title of the tree's window and its query; clears what was ticked.</summary>
        Public Sub Set_New(ByVal Title As String, ByVal SQL As String)
            Me.Title = Title
            SQL_String = SQL
            Codes.Clear()
            Txt.Text = ""
        End Sub

        ''' <summary>The ticked codes as "(3,7,12)"; "(-1)", which matches no row, when none is ticked.</summary>
        Public Function ID() As String
            If Codes.Count = 0 Then Return "(-1)"
            Return "(" & String.Join(",", Codes) & ")"
        End Function

        Private Sub Cmd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd.Click
            If E_Data Is Nothing OrElse SQL_String = "" Then Exit Sub
            Dim DT As DataTable = Z_Table(FindForm, SQL_String)
            If DT.Columns.Count < 4 Then Exit Sub
            Dim TRV As New TreeView With {.CheckBoxes = True, .RightToLeftLayout = True}
            Z_Fill_Tree(TRV, DT, 1, 2, 3)
            Dim All As List(Of TreeNode) = Z_Nodes(TRV.Nodes)
            For Each N As TreeNode In All
                N.Checked = Codes.Contains(Z_Code(N))
            Next
            AddHandler TRV.AfterCheck, Sub(s, ev)
                                           If ev.Action = TreeViewAction.Unknown Then Exit Sub
                                           For Each N As TreeNode In Z_Nodes(ev.Node.Nodes)
                                               N.Checked = ev.Node.Checked
                                           Next
                                       End Sub
            Using F As System.Windows.Forms.Form = Z_Dialog(If(Title <> "", Title, Caption), TRV)
                If F.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            End Using
            Codes.Clear()
            Dim Names As New List(Of String)
            For Each N As TreeNode In All
                If N.Checked Then Codes.Add(Z_Code(N)) : Names.Add(N.Text)
            Next
            Txt.Text = String.Join("، ", Names)
        End Sub

        Private Shared Function Z_Code(ByVal N As TreeNode) As String
            Return CLng(CType(N.Tag, DataRow)(1)).ToString
        End Function

    End Class

End Namespace
