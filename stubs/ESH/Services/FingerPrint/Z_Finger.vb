' Stand-in for the maker's ESH.FingerPrint.Z_Finger, the fingerprint reader box. The device is a plain stand-in: no
' reader is attached here, so a capture gives nothing and the box says so; the templates handed in are kept for matching.
Namespace ESH.FingerPrint

    Public Class Z_Finger
        Inherits UserControl

        Public Enum Finger_BIO_Type
            Standard = 0
        End Enum

        ''' <summary>Raised when a captured finger matched a loaded template (never without a device).</summary>
        Public Event Z_Check_Complete(ByVal Sender As Object, ByVal Code_Personel As Double, ByVal ID_Hash As Double, ByRef IS_OK As Boolean)

        Public Property Code_Personel As Long

        Private BIO_Type As Finger_BIO_Type
        Private IS_Check As Boolean
        Private Captured As Byte()
        Private ReadOnly Templates As New List(Of KeyValuePair(Of Double, Byte()))
        Private ReadOnly Lbl As New Label With {.Dock = DockStyle.Bottom, .Height = 44, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            BorderStyle = BorderStyle.FixedSingle
            Size = New Size(179, 230)
            Dim B As New Button With {.Dock = DockStyle.Bottom, .Height = 28, .Text = "گرفتن اثر انگشت"}
            AddHandler B.Click, Sub(s, e) Capture()
            Controls.Add(New Panel With {.Dock = DockStyle.Fill, .BackColor = Color.WhiteSmoke})
            Controls.Add(B)
            Controls.Add(Lbl)
            Lbl.Text = "دستگاه اثر انگشت متصل نیست"
        End Sub

        ''' <summary>Prepares the box: IS_Check True matches fingers against the loaded templates, False enrols one.</summary>
        Public Sub Z_New(ByVal BIO_Type As Finger_BIO_Type, ByVal IS_Check As Boolean)
            Me.BIO_Type = BIO_Type
            Me.IS_Check = IS_Check
            Capture()
        End Sub

        ''' <summary>Asks the device for a finger; there is no device, so nothing is captured.</summary>
        Private Sub Capture()
            Captured = Nothing
            Lbl.Text = If(IS_Check, "شناسایی", "ثبت") & ": دستگاه اثر انگشت متصل نیست؛ اثر انگشتی گرفته نشد" & If(Templates.Count > 0, vbCrLf & Templates.Count & " الگو بارگذاری شده", "")
        End Sub

        ''' <summary>Loads the templates to match against: Codes(i) is the person of Tags(i).</summary>
        Public Sub L_Data(ByVal Codes As Double(), ByVal Tags As List(Of Byte()))
            Templates.Clear()
            For i As Integer = 0 To Math.Min(Codes.Length, Tags.Count) - 1
                If Tags(i) IsNot Nothing Then Templates.Add(New KeyValuePair(Of Double, Byte())(Codes(i), Tags(i)))
            Next
            Capture()
        End Sub

        ''' <summary>Adds one person's template (Fingers: which fingers it holds, e.g. "1,2").</summary>
        Public Sub L_Data(ByVal Code As Double, ByVal Fingers As String, ByVal Template As Object)
            If TypeOf Template Is Byte() Then Templates.Add(New KeyValuePair(Of Double, Byte())(Code, CType(Template, Byte())))
            Capture()
        End Sub

        ''' <summary>The captured template; Nothing when none was captured.</summary>
        Public Function Save_Data() As Byte()
            Return Captured
        End Function

        ''' <summary>The captured template as text for storing under Code_Save; Nothing when none was captured.</summary>
        Public Function Hash_Save(ByVal Code_Save As Double) As String
            If Captured Is Nothing Then Return Nothing
            Return Convert.ToBase64String(Captured)
        End Function
    End Class

End Namespace
