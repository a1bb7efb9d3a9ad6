' Stand-in for the maker's ESH.Tools.frm_ST_Groh: the tree of a group table (addresses, units, item groups): add,
' rename, delete and choose a group. A group table has Code_<table>, Name_<table>, the parent's code and NG, the path
' of codes from the top ("0-0-3"). Made with New, it shows itself and gives back the chosen code in Code.

Namespace ESH.Tools

    Public Class frm_ST_Groh
        Inherits System.Windows.Forms.Form

        Private ReadOnly Name_Table, Col_Code, Col_Name, Col_GH As String
        Private ReadOnly TRV As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .RightToLeftLayout = True}

        Public Sub New(ByVal Name_Table As String, ByRef Code As Long, ByVal Code_GH As String, ByVal Caption As String)
            Me.Name_Table = Z_Name(Name_Table)
            Col_Code = "Code_" & Name_Table
            Col_Name = "Name_" & Name_Table
            Col_GH = Z_Name(Code_GH)
            Name = "Frm_ST_Groh"
            Text = Caption
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            StartPosition = FormStartPosition.CenterParent
            Size = New Size(420, 520)
            Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36}
            Dim Cmd_Select As New Button With {.Text = "انتخاب", .DialogResult = DialogResult.OK}
            Bar.Controls.Add(Cmd_Select)
            Z_Button(Bar, "جدید", AddressOf Cmd_New)
            Z_Button(Bar, "ویرایش", AddressOf Cmd_Edit)
            Z_Button(Bar, "حذف", AddressOf Cmd_Delete)
            Bar.Controls.Add(New Button With {.Text = "بستن", .DialogResult = DialogResult.Cancel})
            Controls.Add(TRV)
            Controls.Add(Bar)
            AddHandler TRV.NodeMouseDoubleClick, Sub() DialogResult = DialogResult.OK
            Dim Chosen As Long = Code
            AddHandler FormClosing, Sub() If DialogResult = DialogResult.OK AndAlso TRV.SelectedNode IsNot Nothing Then Chosen = Z_Code(TRV.SelectedNode)
            Z_Load(Code)
            ShowDialog()
            Code = Chosen
        End Sub

        Private Shared Sub Z_Button(ByVal Bar As Control, ByVal Text As String, ByVal Click As EventHandler)
            Dim B As New Button With {.Text = Text}
            AddHandler B.Click, Click
            Bar.Controls.Add(B)
        End Sub

        Private Shared Function Z_Code(ByVal Node As TreeNode) As Long
            Return CLng(CType(Node.Tag, DataRow)(0))
        End Function

        ''' <summary>Reads the table into the tree and selects the group Code.</summary>
        Private Sub Z_Load(ByVal Code As Long)
            Z_Fill_Tree(TRV, Z_Table(Me, "SELECT " & Col_Code & ", " & Col_Name & ", " & Col_GH & ", NG FROM " & Name_Table & " ORDER BY " & Col_Code), 0, 1, 2)
            For Each N As TreeNode In Z_Nodes(TRV.Nodes)
                If Z_Code(N) = Code Then TRV.SelectedNode = N : N.EnsureVisible()
            Next
        End Sub

        Private Function Z_Input(ByVal Default_Text As String) As String
            If E_Error Is Nothing Then Return Nothing
            Dim S As String = E_Error.Input_Box("عنوان:", Text, Default_Text, False, True)
            Return If(S Is Nothing, Nothing, S.Trim)
        End Function

        ''' <summary>Adds a group under the one selected (at the top when none is).</summary>
        Private Sub Cmd_New(ByVal sender As Object, ByVal e As EventArgs)
            Dim Matn As String = Z_Input("")
            If String.IsNullOrEmpty(Matn) Then Exit Sub
            Dim Code As Long = E_Data.Max_Data(Me, Name_Table, Col_Code, 1)
            Dim GH As Long = 0, NG As String = "0"
            If TRV.SelectedNode IsNot Nothing Then
                Dim R As DataRow = CType(TRV.SelectedNode.Tag, DataRow)
                GH = CLng(R(0))
                NG = Convert.ToString(R("NG"))
                If NG = "" Then NG = GH.ToString
            End If
            If Z_Run(Me, "INSERT INTO " & Name_Table & " (" & Col_Code & ", " & Col_Name & ", " & Col_GH & ", NG) VALUES (@Code, @Name, @GH, @NG)",
                     "@Code", Code, "@Name", Matn, "@GH", GH, "@NG", NG & "-" & Code) Then Z_Load(Code)
        End Sub

        Private Sub Cmd_Edit(ByVal sender As Object, ByVal e As EventArgs)
            If TRV.SelectedNode Is Nothing Then Exit Sub
            Dim Code As Long = Z_Code(TRV.SelectedNode)
            Dim Matn As String = Z_Input(TRV.SelectedNode.Text)
            If String.IsNullOrEmpty(Matn) Then Exit Sub
            If Z_Run(Me, "UPDATE " & Name_Table & " SET " & Col_Name & " = @Name WHERE " & Col_Code & " = @Code", "@Name", Matn, "@Code", Code) Then Z_Load(Code)
        End Sub

        ''' <summary>Deletes the selected group when nothing lies under it.</summary>
        Private Sub Cmd_Delete(ByVal sender As Object, ByVal e As EventArgs)
            Dim N As TreeNode = TRV.SelectedNode
            If N Is Nothing Then Exit Sub
            If N.Nodes.Count > 0 Then Z_Msg("ابتدا زیرگروههای «" & N.Text & "» را حذف کنید", ESH.Error.ESH_Error.Noe_Msgbox.Warning) : Exit Sub
            If E_Data.MsgBox_Delete(Me, Name_Table, Col_Code, Z_Code(N)) Then Z_Load(If(N.Parent Is Nothing, -1, Z_Code(N.Parent)))
        End Sub

    End Class

End Namespace
