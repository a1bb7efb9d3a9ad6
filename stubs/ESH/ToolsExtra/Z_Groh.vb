' Stand-in for the maker's ESH.Tools.Z_Groh: a field that holds one group of a group table (a unit, an item group, an
' address), shows its name and lets the user choose it from the table's tree (frm_ST_Groh).

Namespace ESH.Tools

    Public Class Z_Groh
        Inherits UserControl

        ''' <summary>Which groups of the tree may be chosen.</summary>
        Public Enum List_Type
            General = 0
        End Enum

        Private ReadOnly lblCaption As Label
        Private WithEvents Txt As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill, .ReadOnly = True}
        Private WithEvents Cmd As New Button With {.Dock = DockStyle.Left, .Text = "...", .Width = 30}
        Private xID As String = ""

        ''' <summary>A function of the database giving the shown name, "@" standing for the code, e.g. "Get_ADD(@,'',0,0)";
        ''' empty: the table's Name_ column.</summary>
        Public Property Get_Funtcion As String
        Public Property IS_NextFocus As Boolean
        Public Property Noe_List As List_Type
        ''' <summary>The table's column with the parent group's code.</summary>
        Public Property zCode_C_GH As String
        Public Property zName_Table As String

        Public Sub New()
            Controls.Add(Txt)
            Controls.Add(Cmd)
            lblCaption = Z_Caption(Me)
            Size = New Size(280, 36)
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

        ''' <summary>The chosen group's code ("" when none); setting it shows the group's name.</summary>
        Public Property ID As Object
            Get
                Return xID
            End Get
            Set(ByVal value As Object)
                xID = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString.Trim)
                Txt.Text = Z_Name_Of()
            End Set
        End Property

        ''' <summary>The name shown.</summary>
        Public Property Value As String
            Get
                Return Txt.Text
            End Get
            Set(ByVal value As String)
                Txt.Text = value
            End Set
        End Property

        Private Function Z_Name_Of() As String
            If xID = "" OrElse E_Data Is Nothing OrElse String.IsNullOrEmpty(zName_Table) Then Return ""
            Dim Sql As String
            If Not String.IsNullOrEmpty(Get_Funtcion) Then
                Sql = "SELECT " & If(Get_Funtcion.Contains("."), "", "dbo.") & Get_Funtcion.Replace("@", "@Code")
            Else
                Sql = "SELECT Name_" & Z_Name(zName_Table) & " FROM " & zName_Table & " WHERE Code_" & zName_Table & " = @Code"
            End If
            Dim DT As DataTable = Z_Table(FindForm, Sql, "@Code", CLng(Val(xID)))
            If DT.Rows.Count = 0 Then Return ""
            Return Convert.ToString(DT.Rows(0)(0))
        End Function

        ''' <summary>True when a group is chosen; else tells the user.</summary>
        Public Function Check_Validate() As Boolean
            If xID <> "" Then Return True
            If E_Error IsNot Nothing Then E_Error.EmptyError(Txt, Caption)
            Return False
        End Function

        Private Sub Cmd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd.Click, Txt.DoubleClick
            If E_Data Is Nothing OrElse String.IsNullOrEmpty(zName_Table) Then Exit Sub
            Dim Code As Long = CLng(Val(xID))
            Dim F As New frm_ST_Groh(zName_Table, Code, zCode_C_GH, lblCaption.Text.TrimEnd(":"c))
            If F.DialogResult = DialogResult.OK Then
                ID = Code
                If IS_NextFocus AndAlso Parent IsNot Nothing Then Parent.SelectNextControl(Me, True, True, True, True)
            End If
            F.Dispose()
        End Sub

        Private Sub Txt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Txt.KeyDown
            Select Case e.KeyCode
                Case Keys.F2, Keys.Space : Cmd_Click(Cmd, e)
                Case Keys.Enter : If IS_NextFocus AndAlso Parent IsNot Nothing Then Parent.SelectNextControl(Me, True, True, True, True)
                Case Keys.Delete : ID = ""
            End Select
        End Sub

    End Class

End Namespace
