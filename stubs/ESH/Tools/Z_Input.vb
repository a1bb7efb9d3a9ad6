' Stand-in for the maker's ESH.Tools input helpers: Persian digits, a field's caption, Enter to the next field and the "field is empty" message.
Namespace ESH.Tools

    Friend Module Z_Input

        ''' <summary>Shows the library's messages (no log file).</summary>
        Friend ReadOnly E_Error As New ESH.Error.ESH_Error(New ESH.Public.Poblic(Color.Empty, Color.Empty), "")

        ''' <summary>A Persian (۰-۹) or Arabic (٠-٩) digit as its Latin digit; any other character as it is.</summary>
        Friend Function Latin_Digit(ByVal c As Char) As Char
            If c >= ChrW(&H6F0) AndAlso c <= ChrW(&H6F9) Then Return ChrW(AscW(c) - &H6F0 + 48)
            If c >= ChrW(&H660) AndAlso c <= ChrW(&H669) Then Return ChrW(AscW(c) - &H660 + 48)
            Return c
        End Function

        Friend Function Latin_Digits(ByVal s As String) As String
            If s Is Nothing Then Return ""
            Dim a As Char() = s.ToCharArray
            For i As Integer = 0 To a.Length - 1
                a(i) = Latin_Digit(a(i))
            Next
            Return New String(a)
        End Function

        ''' <summary>The text of the nearest label on the control's row (its caption), without the colon; else the control's name.</summary>
        Friend Function Caption_Of(ByVal C As Control) As String
            Dim Best As Control = Nothing, Dist As Integer = Integer.MaxValue
            If C.Parent IsNot Nothing Then
                For Each L As Control In C.Parent.Controls
                    If TypeOf L Is Label AndAlso L.Bottom > C.Top AndAlso L.Top < C.Bottom Then
                        Dim d As Integer = Math.Min(Math.Abs(L.Left - C.Right), Math.Abs(C.Left - L.Right))
                        If d < Dist Then Dist = d : Best = L
                    End If
                Next
            End If
            If Best Is Nothing Then Return C.Name
            Return Best.Text.Trim.TrimEnd(":"c).Trim
        End Function

        ''' <summary>Moves the focus from C to the next control in tab order.</summary>
        Friend Sub Next_Focus(ByVal C As Control)
            Dim P As Control = C.FindForm
            If P Is Nothing Then P = C.Parent
            If P IsNot Nothing Then P.SelectNextControl(C, True, True, True, True)
        End Sub

        ''' <summary>For Enter: marks the key handled and, with IS_NextFocus, moves the focus on. True when the key is Enter.</summary>
        Friend Function Z_Enter(ByVal C As Control, ByVal IS_NextFocus As Boolean, ByVal e As KeyPressEventArgs) As Boolean
            If e.KeyChar <> ChrW(13) Then Return False
            e.Handled = True
            If IS_NextFocus Then Next_Focus(C)
            Return True
        End Function

        ''' <summary>Tells the user the field must be chosen and puts the focus on it.</summary>
        Friend Sub Choose_Error(ByVal C As Control, ByVal Caption As String)
            E_Error.MDL_MsgBox("لطفا " & Caption & " را انتخاب کنید", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "اطلاعات ناقص")
            If C.CanFocus Then C.Focus()
        End Sub

    End Module

End Namespace
