' Stand-in for the maker's ESH.Tools.Z_List: a field holding several choices of a list (the program's users when
' IS_User_List), ticked in a window; ID_Full keeps them as one text, e.g. "(1,4,7)".

Namespace ESH.Tools

    Public Class Z_List
        Inherits UserControl

        Private ReadOnly lblCaption As Label
        Private WithEvents Txt As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill, .ReadOnly = True}
        Private WithEvents Cmd As New Button With {.Dock = DockStyle.Left, .Text = "...", .Width = 30}
        Private ReadOnly Codes As New List(Of Long)

        ''' <summary>The list is the program's users (User_Setting).</summary>
        Public Property IS_User_List As Boolean
        Public Property Noe_SC As ESH.Tools.Z_SearchControl.Noe_SC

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

        Public Property Caption_Visible As Boolean
            Get
                Return lblCaption.Visible
            End Get
            Set(ByVal value As Boolean)
                lblCaption.Visible = value
            End Set
        End Property

        ''' <summary>Sets a single choice (Nothing or 0: none); gives the first.</summary>
        Public Property ID As Object
            Get
                Return If(Codes.Count = 0, Nothing, CObj(Codes(0)))
            End Get
            Set(ByVal value As Object)
                Codes.Clear()
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso Val(value) <> 0 Then Codes.Add(CLng(Val(value)))
                Z_Show()
            End Set
        End Property

        ''' <summary>All choices as "(1,4,7)" ("" when none); set from the same text (brackets and spaces optional).</summary>
        Public Property ID_Full As String
            Get
                If Codes.Count = 0 Then Return ""
                Return "(" & String.Join(",", Codes) & ")"
            End Get
            Set(ByVal value As String)
                Codes.Clear()
                For Each S As String In If(value, "").Replace("(", "").Replace(")", "").Split(","c)
                    If Val(S) <> 0 AndAlso Not Codes.Contains(CLng(Val(S))) Then Codes.Add(CLng(Val(S)))
                Next
                Z_Show()
            End Set
        End Property

        Public ReadOnly Property ID_List As Long()
            Get
                Return Codes.ToArray
            End Get
        End Property

        ''' <summary>The names shown.</summary>
        Public Property Value As String
            Get
                Return Txt.Text
            End Get
            Set(ByVal value As String)
                Txt.Text = value
            End Set
        End Property

        ''' <summary>True when something is chosen; else tells the user.</summary>
        Public ReadOnly Property Check_Validate As Boolean
            Get
                If Codes.Count > 0 Then Return True
                If E_Error IsNot Nothing Then E_Error.EmptyError(Txt, Caption)
                Return False
            End Get
        End Property

        ''' <summary>The list to choose from: code and name.</summary>
        Private Function Z_Items() As DataTable
            If Not IS_User_List OrElse E_Data Is Nothing Then Return New DataTable
            Return Z_Table(FindForm, "SELECT Code_User, Name_User FROM User_Setting WHERE BGN = 1 ORDER BY Code_User")
        End Function

        Private Sub Z_Show()
            If Codes.Count = 0 Then Txt.Text = "" : Exit Sub
            Dim Names As New List(Of String)
            Dim DT As DataTable = Z_Items()
            For Each C As Long In Codes
                Dim R As DataRow() = DT.Select(DT.Columns(0).ColumnName & " = " & C)
                Names.Add(If(R.Length > 0, Convert.ToString(R(0)(1)), C.ToString))
            Next
            Txt.Text = String.Join("، ", Names)
        End Sub

        Private Sub Cmd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd.Click, Txt.DoubleClick
            Dim DT As DataTable = Z_Items()
            If DT.Rows.Count = 0 Then Exit Sub
            Dim L As New CheckedListBox With {.CheckOnClick = True}
            For Each R As DataRow In DT.Rows
                L.Items.Add(Convert.ToString(R(1)), Codes.Contains(CLng(R(0))))
            Next
            Using F As System.Windows.Forms.Form = Z_Dialog(lblCaption.Text.TrimEnd(":"c), L, 320, 420)
                If F.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            End Using
            Codes.Clear()
            For Each i As Integer In L.CheckedIndices
                Codes.Add(CLng(DT.Rows(i)(0)))
            Next
            Z_Show()
        End Sub

    End Class

End Namespace
