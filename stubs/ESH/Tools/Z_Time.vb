' Stand-in for the maker's ESH.Tools.Z_Time: a time of day (HH:mm) that is joined to a Persian date when saved.
Imports System.Globalization

Namespace ESH.Tools

    Public Class Z_Time
        Inherits UserControl

        Private WithEvents Txt As New MaskedTextBox("00:00") With {.BorderStyle = BorderStyle.None, .Dock = DockStyle.Fill,
                                                                    .TextAlign = HorizontalAlignment.Center, .RightToLeft = RightToLeft.No}
        Private _Time As TimeSpan

        ''' <summary>Enter moves the focus to the next control.</summary>
        Public Property IS_NextFocus As Boolean

        Public Sub New()
            Controls.Add(Txt)
            Reset(Date.MinValue)
        End Sub

        ''' <summary>Shows the time of xTime; Date.MinValue shows the time now.</summary>
        Public Sub Reset(ByVal xTime As Date)
            L_Data(If(xTime = Date.MinValue, Now, xTime))
        End Sub

        ''' <summary>Shows the time of a saved value.</summary>
        Public Sub L_Data(ByVal xTime As Date)
            _Time = New TimeSpan(xTime.Hour, xTime.Minute, 0)
            Txt.Text = xTime.ToString("HH:mm", CultureInfo.InvariantCulture)
        End Sub

        ''' <summary>The Persian date (yyyy/mm/dd; today when not a date) at the shown time, as a Gregorian date and time.</summary>
        Public Function Save_Data(ByVal sDate As String) As Date
            Dim P As String() = Latin_Digits(If(sDate, "")).Split("/"c)
            Dim D As Date = Today
            Try
                If P.Length = 3 Then D = New PersianCalendar().ToDateTime(CInt(P(0)), CInt(P(1)), CInt(P(2)), 0, 0, 0, 0)
            Catch ex As Exception
                D = Today
            End Try
            Return D.Add(Z_Read())
        End Function

        ''' <summary>The typed time; the last good one when what is typed is not a time.</summary>
        Private Function Z_Read() As TimeSpan
            Dim P As String() = Latin_Digits(Txt.Text).Replace(" ", "").Split(":"c)
            Dim H, M As Integer
            If P.Length = 2 AndAlso Integer.TryParse(P(0), H) AndAlso Integer.TryParse(P(1), M) AndAlso H < 24 AndAlso M < 60 Then
                _Time = New TimeSpan(H, M, 0)
            End If
            Return _Time
        End Function

        Private Sub Txt_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Txt.Leave
            L_Data(Today.Add(Z_Read()))
        End Sub

        Private Sub Txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Txt.KeyPress
            If Not Z_Enter(Me, IS_NextFocus, e) Then e.KeyChar = Latin_Digit(e.KeyChar)
        End Sub

    End Class

End Namespace
