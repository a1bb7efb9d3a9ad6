' Stand-in for the maker's ESH.Tools.ComboBox: a list whose Value is the chosen item's index (the number the program stores), moving on with Enter.
Imports System.ComponentModel

Namespace ESH.Tools

    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox

        ''' <summary>Enter moves the focus to the next control.</summary>
        Public Property IS_NextFocus As Boolean

        ''' <summary>The chosen item's index, -1 for none; a value outside the list chooses none.</summary>
        <Browsable(False)>
        Public Property Value As Object
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Object)
                Dim i As Integer = -1
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso IsNumeric(value) Then i = CInt(value)
                SelectedIndex = If(i >= 0 AndAlso i < Items.Count, i, -1)
            End Set
        End Property

        ''' <summary>False, with a message and the focus here, when nothing is chosen (or typed, for an editable list).</summary>
        Public Function Check_Validate(Optional ByVal Caption As String = Nothing) As Boolean
            If SelectedIndex >= 0 OrElse (DropDownStyle <> ComboBoxStyle.DropDownList AndAlso Text.Trim <> "") Then Return True
            Choose_Error(Me, If(Caption, Caption_Of(Me)))
            Return False
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Z_Enter(Me, IS_NextFocus, e)
        End Sub

    End Class

End Namespace
