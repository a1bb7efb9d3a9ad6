' Stand-in for the maker's ESH.Tools.Z_Pic: a picture box with its buttons (choose a file, scan, remove, save a copy)
' that gives the picture to the program as bytes and takes it back from bytes.
Imports System.Drawing.Imaging
Imports System.IO

Namespace ESH.Tools

    Public Class Z_Pic
        Inherits UserControl

        Private ReadOnly Pic As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly Bar As New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden, .RightToLeft = RightToLeft.Yes}
        Private ReadOnly Btn_Scan As ToolStripButton

        Public Sub New()
            Bar.Items.Add("انتخاب", Nothing, AddressOf Cmd_Open)
            Btn_Scan = CType(Bar.Items.Add("اسکن", Nothing, AddressOf Cmd_Scan), ToolStripButton)
            Bar.Items.Add("حذف", Nothing, Sub() Image = Nothing)
            Bar.Items.Add("ذخیره", Nothing, AddressOf Cmd_Save)
            Controls.Add(Pic)
            Controls.Add(Bar)
            AddHandler Pic.DoubleClick, AddressOf Cmd_Open
            Size = New Size(170, 200)
        End Sub

        ''' <summary>How the buttons show: text, image or both.</summary>
        Public Property DisplayStyle As ToolStripItemDisplayStyle
            Get
                Return Bar.Items(0).DisplayStyle
            End Get
            Set(ByVal value As ToolStripItemDisplayStyle)
                For Each B As ToolStripItem In Bar.Items
                    B.DisplayStyle = value
                Next
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Pic.Image
            End Get
            Set(ByVal value As Image)
                Pic.Image = value
            End Set
        End Property

        Public Property Scan_Visible As Boolean
            Get
                Return Btn_Scan.Visible
            End Get
            Set(ByVal value As Boolean)
                Btn_Scan.Visible = value
            End Set
        End Property

        ''' <summary>Shows the picture stored in a varbinary value (DBNull or Nothing: none).</summary>
        Public Sub Z_Load_Byte(ByVal Data As Object)
            Image = Nothing
            Dim B As Byte() = TryCast(Data, Byte())
            If B Is Nothing OrElse B.Length = 0 Then Exit Sub
            Try
                Using Ms As New MemoryStream(B), Img As Image = Drawing.Image.FromStream(Ms)
                    Image = Z_Copy(Img)
                End Using
            Catch ex As Exception
                Image = Nothing
            End Try
        End Sub

        ''' <summary>The picture given (the one shown when none) as bytes: JPEG for a JPEG, PNG otherwise. Nothing when there is no picture.</summary>
        Public Function Z_Save_Byte(Optional ByVal Img As Image = Nothing) As Byte()
            If Img Is Nothing Then Img = Image
            If Img Is Nothing Then Return Nothing
            Using Ms As New MemoryStream
                Img.Save(Ms, If(Img.RawFormat.Equals(ImageFormat.Jpeg), ImageFormat.Jpeg, ImageFormat.Png))
                Return Ms.ToArray
            End Using
        End Function

        ''' <summary>A copy of the picture no wider or higher than Size pixels, its proportions kept; Nothing when there is no picture.</summary>
        Public Function Save_Thumb(ByVal Size As Integer) As Image
            If Image Is Nothing Then Return Nothing
            Dim Scale As Double = Math.Min(1.0, Size / Math.Max(Image.Width, Image.Height))
            Dim Thumb As New Bitmap(Math.Max(1, CInt(Image.Width * Scale)), Math.Max(1, CInt(Image.Height * Scale)))
            Using G As Graphics = Graphics.FromImage(Thumb)
                G.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                G.DrawImage(Image, 0, 0, Thumb.Width, Thumb.Height)
            End Using
            Return Thumb
        End Function

        ''' <summary>A copy that no longer needs the stream it came from, keeping the JPEG format of a photo.</summary>
        Private Shared Function Z_Copy(ByVal Img As Image) As Image
            If Not Img.RawFormat.Equals(ImageFormat.Jpeg) Then Return New Bitmap(Img)
            Using Ms As New MemoryStream
                Img.Save(Ms, ImageFormat.Jpeg)
                Return Drawing.Image.FromStream(New MemoryStream(Ms.ToArray))
            End Using
        End Function

        Private Sub Cmd_Open(ByVal sender As Object, ByVal e As EventArgs)
            Using Dlg As New OpenFileDialog With {.Title = "انتخاب تصویر", .Filter = "تصاویر|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.tiff|*.*|*.*"}
                If Dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Try
                    Z_Load_Byte(File.ReadAllBytes(Dlg.FileName))
                    If Image Is Nothing Then Z_Msg("این فایل تصویر نیست", ESH.Error.ESH_Error.Noe_Msgbox.Warning)
                Catch ex As Exception
                    Z_Msg(ex.Message, ESH.Error.ESH_Error.Noe_Msgbox.Warning)
                End Try
            End Using
        End Sub

        Private Sub Cmd_Save(ByVal sender As Object, ByVal e As EventArgs)
            If Image Is Nothing Then Exit Sub
            Using Dlg As New SaveFileDialog With {.Title = "ذخیره تصویر", .Filter = "PNG|*.png|JPEG|*.jpg"}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then Image.Save(Dlg.FileName, If(Dlg.FilterIndex = 2, ImageFormat.Jpeg, ImageFormat.Png))
            End Using
        End Sub

        ''' <summary>Takes a picture from the scanner through Windows Image Acquisition; says so when the computer has none.</summary>
        Private Sub Cmd_Scan(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Dim Dlg As Object = CreateObject("WIA.CommonDialog")
                Dim Img As Object = Dlg.ShowAcquireImage()
                If Img Is Nothing Then Exit Sub
                Z_Load_Byte(CType(Img.FileData.BinaryData, Byte()))
            Catch ex As Exception
                Z_Msg("اسکنر در دسترس نیست" & vbCrLf & ex.Message, ESH.Error.ESH_Error.Noe_Msgbox.Warning)
            End Try
        End Sub

    End Class

End Namespace
