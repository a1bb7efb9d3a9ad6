' Stand-in for the maker's ESH.Tools.Form: the base of the program's forms, a right-to-left Persian form in the program's colours.
Namespace ESH.Tools

    Public Class Form
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' The back colour of new forms: the program's Form_BackColor setting (G_Form_BackColor in MdlsGraphic), whose
        ''' default is AliceBlue. The program sets it when the user's setting differs.
        ''' </summary>
        Public Shared Property Form_BackColor As Color = Color.AliceBlue

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            ' The program's hot keys (MdlsGraphic.Mdl_GraphicLoad) are read on the form's KeyDown.
            KeyPreview = True
            Font = New Font("B Traffic", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
            BackColor = Form_BackColor
        End Sub

    End Class

End Namespace
