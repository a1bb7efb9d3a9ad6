''' <summary>
''' Wraps a WinForms button whose background image can be saved as JPEG bytes and restored from a
''' byte array or DBNull value.
''' </summary>
Public Class Button : Inherits System.Windows.Forms.Button

    Public Property ShortKey As String

    Public Function Z_Save_Byte() As Object
        ' With no image, Nothing is returned instead of an empty array.
        If Me.BackgroundImage Is Nothing Then Return Nothing
        Dim Bt As Object
        Using M1 As New IO.MemoryStream()
            Me.BackgroundImage.Save(M1, System.Drawing.Imaging.ImageFormat.Jpeg)
            Bt = M1.ToArray
        End Using
        Return Bt
    End Function
    Public Sub Z_Load_Byte(ByVal cData As Object)
        ' Clearing first means null, DBNull or empty input leaves the button with no image.
        Me.BackgroundImage = Nothing
        If IsDBNull(cData) Then Exit Sub
        Dim Bt As Byte() = CType(cData, Byte())
        If cData Is Nothing Then Exit Sub
        If Bt.Length > 0 Then
            Dim M1 As New IO.MemoryStream(Bt, True)
            M1.Write(Bt, 0, Bt.Length)
            Using Tmp As New Bitmap(M1)
                ' Copying into a new Bitmap detaches the image from the stream, so closing it
                ' afterwards is allowed.
                Me.BackgroundImage = New Bitmap(Tmp)
            End Using
            M1.Close()
            M1 = Nothing
        End If
    End Sub

End Class
