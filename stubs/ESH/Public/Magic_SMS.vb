' Stand-in for the maker's ESH.Public.Magic_SMS: one "magic" field of an SMS text, a caption the user puts in the
' text and the column of the list whose value replaces it when the message is sent.
Namespace ESH.[Public]

    Public Class Magic_SMS
        Public Z_Caption As String
        Public Z_Filde As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal Z_Caption As String, ByVal Z_Filde As String)
            Me.Z_Caption = Z_Caption
            Me.Z_Filde = Z_Filde
        End Sub
    End Class

End Namespace
