' Stand-in for the maker's ESH.Tools.Checkbox: a check box that moves on with Enter and gives its state as 1/0.
Namespace ESH.Tools

    Public Class Checkbox
        Inherits System.Windows.Forms.CheckBox

        ''' <summary>Enter moves the focus to the next control.</summary>
        Public Property IS_NextFocus As Boolean

        ''' <summary>1 when checked, else 0: the value saved to bit and tinyint columns.</summary>
        Public ReadOnly Property Check_Val As Integer
            Get
                Return If(Checked, 1, 0)
            End Get
        End Property

        ''' <summary>False, with a message and the focus here, when the box is not checked.</summary>
        Public Function Check_Validate(Optional ByVal Caption As String = Nothing) As Boolean
            If Checked Then Return True
            Choose_Error(Me, If(Caption, Text.Trim.TrimEnd(":"c)))
            Return False
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Z_Enter(Me, IS_NextFocus, e)
        End Sub

    End Class

End Namespace
