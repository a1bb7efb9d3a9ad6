' Stand-in for Telerik.WinControls.Localization (LocalizationProvider, ChatLocalizationProvider): the
' texts RadChat shows, taken from the provider the program sets.
Namespace Telerik.WinControls.Localization

    Public Class LocalizationProvider(Of T As {Class, New})
        Private Shared _Current As T

        Public Shared Property CurrentProvider As T
            Get
                If _Current Is Nothing Then _Current = New T()
                Return _Current
            End Get
            Set(ByVal value As T)
                _Current = value
            End Set
        End Property
    End Class

    Public Class ChatLocalizationProvider
        ''' <summary>The chat's default texts, by id: TypeAMessage is the hint over the message box.</summary>
        Public Overridable Function GetLocalizedString(ByVal id As String) As String
            Select Case id
                Case "TypeAMessage" : Return "Type a message..."
                Case "SendButton" : Return "Send"
                Case "OverlayOK" : Return "OK"
                Case "OverlayCancel" : Return "Cancel"
                Case Else : Return ""
            End Select
        End Function
    End Class

End Namespace
