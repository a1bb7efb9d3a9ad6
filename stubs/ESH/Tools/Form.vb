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

        ' Under Mono a dialog whose form is disposed while shown never gives back the forms its ShowDialog disabled. As on
        ' .NET, disposing a modal form ends its dialog (Cancel, unless it has a DialogResult); it is disposed when ShowDialog
        ' then destroys its handle.
        Private Z_Dispose As Boolean

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Modal AndAlso IsHandleCreated Then
                Z_Dispose = True
                If DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub DestroyHandle()
            MyBase.DestroyHandle()
            If Z_Dispose AndAlso Not Modal Then Z_Dispose = False : Dispose()
        End Sub

    End Class

End Namespace
