' Stand-in for the maker's ESH.SMS.Z_Magic_SMS: the panel of "magic" fields beside an SMS template; a click puts the
' field's caption into the template at the caret (the caption is replaced by each recipient's value when sent).
Namespace ESH.SMS

    Public Class Z_Magic_SMS
        Inherits UserControl

        Private ReadOnly Flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        Private Txt As Object

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            Size = New Size(175, 451)
            Controls.Add(Flow)
            Controls.Add(New Label With {.Dock = DockStyle.Top, .Text = "فیلدهای قابل درج در متن:", .Height = 20})
        End Sub

        ''' <summary>Shows a button for each field of List; a click inserts it into Txt (a text box of any kind).</summary>
        Public Sub Z_Magic_SMS_Load(ByVal Txt As Object, ByVal List As ESH.Public.Magic_SMS())
            Me.Txt = Txt
            Flow.Controls.Clear()
            If List Is Nothing Then Exit Sub
            For Each M As ESH.Public.Magic_SMS In List
                If M Is Nothing OrElse String.IsNullOrEmpty(M.Z_Caption) Then Continue For
                Dim L As New Label With {.Text = M.Z_Caption, .Tag = M.Z_Caption, .Width = Width - 28, .Height = 22, .Cursor = Cursors.Hand,
                                         .TextAlign = ContentAlignment.MiddleCenter, .BackColor = Color.SlateGray, .ForeColor = Color.White, .Margin = New Padding(2)}
                AddHandler L.Click, AddressOf Lbl_Click
                AddHandler L.MouseEnter, Sub(s, e) CType(s, Label).BackColor = Color.Red
                AddHandler L.MouseLeave, Sub(s, e) CType(s, Label).BackColor = Color.SlateGray
                Flow.Controls.Add(L)
            Next
        End Sub

        Private Sub Lbl_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Txt Is Nothing Then Exit Sub
            Dim Cap As String = " " & CStr(CType(sender, Label).Tag) & " "
            Dim Matn As String = If(Txt.Text, "")
            Dim At As Integer = Matn.Length
            Try
                At = Math.Max(0, Math.Min(Matn.Length, CInt(Txt.SelectionStart)))
            Catch ex As MissingMemberException
            End Try
            Txt.Text = Matn.Insert(At, Cap)
            Try
                Txt.Focus()
                Txt.SelectionStart = At + Cap.Length
            Catch ex As MissingMemberException
            End Try
        End Sub
    End Class

End Namespace
