' Stand-in for Janus.Windows.Ribbon (OfficeFormAdorner, OfficeColorScheme): keeps the colour scheme a
' form is given; the window keeps the system's own frame and caption.
Namespace Janus.Windows.Ribbon

    Public Enum OfficeColorScheme
        Black
    End Enum

    Public Class OfficeFormAdorner
        Public Property Form As System.Windows.Forms.Form
        Public Property OfficeColorScheme As OfficeColorScheme
        Public Property OfficeCustomColor As Color
    End Class

End Namespace
