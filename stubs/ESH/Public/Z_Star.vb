' Stand-in for the maker's ESH.Public.Z_Star: a row of five stars, the first Stars of them filled.
Namespace ESH.[Public]

    Public Class Z_Star
        Inherits UserControl

        Private _Stars As Integer

        Public Sub New()
            DoubleBuffered = True
            Size = New Size(110, 22)
        End Sub

        Public Property Stars As Integer
            Get
                Return _Stars
            End Get
            Set(ByVal value As Integer)
                _Stars = Math.Max(0, Math.Min(5, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim w As Single = Math.Min(Width / 5.0F, Height)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For i As Integer = 0 To 4
                Dim Pts(9) As PointF
                For k As Integer = 0 To 9
                    Dim r As Single = If(k Mod 2 = 0, w / 2 - 1, w / 5)
                    Dim a As Double = -Math.PI / 2 + k * Math.PI / 5
                    Pts(k) = New PointF(CSng(i * w + w / 2 + r * Math.Cos(a)), CSng(w / 2 + r * Math.Sin(a)))
                Next
                ' Right to left: the filled stars start at the right.
                Dim Filled As Boolean = (4 - i) < _Stars
                If Filled Then e.Graphics.FillPolygon(Brushes.Gold, Pts)
                e.Graphics.DrawPolygon(Pens.DarkGoldenrod, Pts)
            Next
        End Sub
    End Class

End Namespace
