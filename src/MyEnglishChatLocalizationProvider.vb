' Replaces selected chat control strings: the message box placeholder and the overlay OK and
' Cancel buttons get Persian text, and the flight card labels get English text. Every other
' identifier is passed to the base chat provider.
Imports ESH.Data
Imports Telerik.WinControls.Localization

Public Class MyEnglishChatLocalizationProvider
    Inherits ChatLocalizationProvider

    ''' <summary>
    ''' بازنویسی روش برای ارائه ترجمه‌های سفارشی
    ''' </summary>
    Public Overrides Function GetLocalizedString(ByVal id As String) As String
        Select Case id
#Region "Chat Window - Message Text Box"
            Case "TypeAMessage"
                Return "متن را وارد کنید"
#End Region

#Region "Overlay elements"
            Case "OverlayOK"
                Return "تایید"
            Case "OverlayCancel"
                Return "انصراف"
            Case "FlightCardDeparture"
                Return "Departure"
            Case "FlightCardArrival"
                Return "Arrival"
            Case "FlightCardPassenger"
                Return "Passenger"
            Case "FlightCardTotal"
                Return "Total"
#End Region

            ' Any id not listed falls back to the base provider's built-in string.
            Case Else
                Return MyBase.GetLocalizedString(id)
        End Select
    End Function
End Class
