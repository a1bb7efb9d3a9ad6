''' <summary>The focus and the keyboard's shortcuts of the forms.</summary>
Public Module MouseKeybord

    ''' <summary>
    ''' Puts the focus on a control, first bringing forward the tab pages that hold it (a box made of
    ''' several gets it on its first part); True when the control took it.
    ''' </summary>
    Public Function Focus_(ByVal xControl As Control) As Boolean
        If xControl Is Nothing Then Return False
        Dim Parent As Control = xControl.Parent
        While Parent IsNot Nothing
            If TypeOf Parent Is TabPage AndAlso TypeOf Parent.Parent Is TabControl Then CType(Parent.Parent, TabControl).SelectedTab = CType(Parent, TabPage)
            Parent = Parent.Parent
        End While
        If TypeOf xControl Is UserControl Then Return xControl.SelectNextControl(Nothing, True, True, True, False)
        Return xControl.Focus()
    End Function

    ''' <summary>
    ''' The keys the buttons' tips announce: Esc or F12 closes, Ctrl+S saves, Ctrl+N new, Ctrl+E edit (or
    ''' email), Ctrl+D delete, Ctrl+P print, Ctrl+M SMS, Ctrl+K kartex, Ctrl+Enter the report. On the main
    ''' window they go to the form in front inside it.
    ''' </summary>
    Public Sub MDL_Hot_key(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim Frm As Control = TryCast(sender, Form)
        If Frm Is Nothing Then Exit Sub
        ' The forms shown inside the main window are among its controls; the first is the one in front.
        For Each C As Control In Frm.Controls
            If TypeOf C Is Form AndAlso C.Visible Then Frm = C : Exit For
        Next
        Dim Names() As String = Nothing
        If e.KeyCode = Keys.Escape OrElse e.KeyCode = Keys.F12 Then
            If Frm Is sender Then Exit Sub
            Names = {"CmdExit"}
        ElseIf e.Control Then
            Select Case e.KeyCode
                Case Keys.S : Names = {"CmdSave"}
                Case Keys.N : Names = {"CmdNew"}
                Case Keys.E : Names = {"CmdEdit", "cmdEmail"}
                Case Keys.D : Names = {"cmdDelete"}
                Case Keys.P : Names = {"cmdPrint"}
                Case Keys.M : Names = {"cmdSMS"}
                Case Keys.K : Names = {"cmdKartex"}
                Case Keys.Enter : Names = {"CmdReport", "cmdSelect"}
            End Select
        End If
        If Names Is Nothing Then Exit Sub
        For Each Name As String In Names
            For Each C As Control In Frm.Controls.Find(Name, True)
                If TypeOf C Is Button AndAlso C.Visible AndAlso C.Enabled Then
                    CType(C, Button).PerformClick()
                    e.Handled = True
                    Exit Sub
                End If
            Next
        Next
    End Sub

End Module
