' Stand-in for the maker's ESH.Tools.Z_Atach: a record's attached files (add, remove, open, save a copy). The program
' keeps them in E_Atachment through Mdls_Andikator, each file zipped (DotNetZip) under the attachment password.
Imports System.IO
Imports Ionic.Zip

Namespace ESH.Tools

    Public Class Z_Atach
        Inherits UserControl

        ''' <summary>The kind of a file, kept as a number in E_Atach.NoeFile (1 is a picture).</summary>
        Public Enum Noe_Type
            Other = 0
            Picture = 1
            Word = 2
            Excel = 3
            PDF = 4
            Text = 5
            Sound = 6
            Video = 7
            Zip = 8
        End Enum

        ''' <summary>One attached file: its name, where it is (a path on disk, or the ID_Atach of a stored row), its kind
        ''' and its contents. A structure, so an array of them is usable without New (Atach_Load_SQL fills one so).</summary>
        Public Structure File_Atach
            Public FileName As String
            Public FilePath As String
            Public FileType As Noe_Type
            Public FileSize As Long
            Public IS_SQL_Saves As Boolean
            Private xData As Byte()
            Private xZip As Byte()

            ''' <summary>A file on disk. Its contents are read when needed (ZipByte, FileByte).</summary>
            Public Sub Load(ByVal FileName As String, ByVal FilePath As String, ByVal FileSize As Long, ByVal IS_SQL_Saves As Boolean)
                Me.FileName = FileName
                Me.FilePath = FilePath
                Me.FileSize = FileSize
                Me.IS_SQL_Saves = IS_SQL_Saves
                Me.FileType = Z_Noe(FileName)
                xData = Nothing
                xZip = Nothing
            End Sub

            ''' <summary>The file's contents: what was read or unzipped, else the file at FilePath; Nothing when there is none.</summary>
            Public ReadOnly Property FileByte As Byte()
                Get
                    If xData IsNot Nothing Then Return xData
                    If Not IS_SQL_Saves AndAlso Not String.IsNullOrEmpty(FilePath) AndAlso File.Exists(FilePath) Then Return File.ReadAllBytes(FilePath)
                    Return Nothing
                End Get
            End Property

            ''' <summary>Reads the file from disk now, so it no longer depends on the path.</summary>
            Friend Sub Z_Read()
                xData = FileByte
                If xData IsNot Nothing Then FileSize = xData.Length
            End Sub

            ''' <summary>The contents zipped as one entry named FileName, encrypted (AES) when a password is given.
            ''' Nothing when there are no contents. A stored file that could not be opened goes back as it was.</summary>
            Public Function ZipByte(ByVal Password As String) As Byte()
                Dim Data As Byte() = FileByte
                If Data Is Nothing Then Return xZip
                Using Z As New ZipFile With {.AlternateEncoding = System.Text.Encoding.UTF8, .AlternateEncodingUsage = ZipOption.Always}, Ms As New MemoryStream
                    If Not String.IsNullOrEmpty(Password) Then
                        Z.Password = Password
                        Z.Encryption = EncryptionAlgorithm.WinZipAes256
                    End If
                    Z.AddEntry(If(String.IsNullOrEmpty(FileName), "File", Path.GetFileName(FileName)), Data)
                    Z.Save(Ms)
                    Return Ms.ToArray
                End Using
            End Function

            ''' <summary>Takes the stored bytes: a zip is opened with the password (empty: none), other bytes (a picture
            ''' stored as is) are the contents themselves. When the zip can't be opened the stored bytes are kept for ZipByte.</summary>
            Public Sub UnZipByte(ByVal Data As Byte(), ByVal Password As String)
                xData = Nothing
                xZip = Nothing
                If Data Is Nothing Then Exit Sub
                Try
                    Using Ms As New MemoryStream(Data)
                        If Not ZipFile.IsZipFile(Ms, False) Then
                            xData = Data
                        Else
                            Ms.Position = 0
                            Using Z As ZipFile = ZipFile.Read(Ms), Out As New MemoryStream
                                Dim E As ZipEntry = Z.Entries.First
                                If E.UsesEncryption Then E.ExtractWithPassword(Out, If(Password, "")) Else E.Extract(Out)
                                xData = Out.ToArray
                            End Using
                        End If
                    End Using
                Catch ex As Exception
                    xZip = Data
                End Try
                FileSize = If(xData Is Nothing, Data.Length, xData.Length)
            End Sub
        End Structure

        ''' <summary>The kind of a file from its extension.</summary>
        Public Shared Function Z_Noe(ByVal FileName As String) As Noe_Type
            Select Case Path.GetExtension(If(FileName, "")).ToLowerInvariant
                Case ".jpg", ".jpeg", ".png", ".bmp", ".gif", ".tif", ".tiff" : Return Noe_Type.Picture
                Case ".doc", ".docx", ".rtf" : Return Noe_Type.Word
                Case ".xls", ".xlsx", ".csv" : Return Noe_Type.Excel
                Case ".pdf" : Return Noe_Type.PDF
                Case ".txt" : Return Noe_Type.Text
                Case ".mp3", ".wav", ".wma", ".ogg" : Return Noe_Type.Sound
                Case ".mp4", ".avi", ".wmv", ".mkv" : Return Noe_Type.Video
                Case ".zip", ".rar", ".7z" : Return Noe_Type.Zip
            End Select
            Return Noe_Type.Other
        End Function

        Private ReadOnly lblCaption As Label
        Private ReadOnly CMB_File As New System.Windows.Forms.ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly _File_Atachs As New List(Of File_Atach)

        ''' <summary>When False the contents of a file are read as it is added; when True only its path is kept until saved.</summary>
        Public Property Is_No_Byte As Boolean = True

        Public Sub New()
            Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Left, .AutoSize = True, .WrapContents = False, .FlowDirection = FlowDirection.RightToLeft}
            Z_Button(Bar, "افزودن", AddressOf Cmd_Add)
            Z_Button(Bar, "حذف", AddressOf Cmd_Remove)
            Z_Button(Bar, "نمایش", AddressOf Cmd_Open)
            Z_Button(Bar, "ذخیره", AddressOf Cmd_Save)
            Controls.Add(CMB_File)
            Controls.Add(Bar)
            lblCaption = Z_Caption(Me)
            Size = New Size(500, 35)
        End Sub

        Private Shared Sub Z_Button(ByVal Bar As Control, ByVal Text As String, ByVal Click As EventHandler)
            Dim B As New Button With {.Text = Text, .AutoSize = True, .Height = 28}
            AddHandler B.Click, Click
            Bar.Controls.Add(B)
        End Sub

        Public Property Caption As String
            Get
                Return lblCaption.Text
            End Get
            Set(ByVal value As String)
                lblCaption.Text = value
            End Set
        End Property

        ''' <summary>The files attached now; the program saves each of them.</summary>
        Public ReadOnly Property File_Atachs As List(Of File_Atach)
            Get
                Return _File_Atachs
            End Get
        End Property

        ''' <summary>Shows the given files (a record's stored attachments) in place of the present ones; Nothing shows
        ''' File_Atachs as they are (after the caller added to them).</summary>
        Public Sub Load_Atach(ByVal Files As File_Atach())
            If Files IsNot Nothing Then
                _File_Atachs.Clear()
                _File_Atachs.AddRange(Files)
            End If
            CMB_File.Items.Clear()
            For Each F As File_Atach In _File_Atachs
                CMB_File.Items.Add(F.FileName & "  (" & Math.Ceiling(F.FileSize / 1024) & " KB)")
            Next
            If CMB_File.Items.Count > 0 Then CMB_File.SelectedIndex = CMB_File.Items.Count - 1
        End Sub

        ''' <summary>Attaches a file on disk.</summary>
        Private Sub Add_File(ByVal File_Name As String)
            Dim F As New File_Atach
            F.Load(Path.GetFileName(File_Name), File_Name, New FileInfo(File_Name).Length, False)
            If Not Is_No_Byte Then F.Z_Read()
            _File_Atachs.Add(F)
            Load_Atach(Nothing)
        End Sub

        Private Sub Cmd_Add(ByVal sender As Object, ByVal e As EventArgs)
            Using Dlg As New OpenFileDialog With {.Multiselect = True, .Title = "انتخاب فایل پیوست"}
                If Dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                For Each F As String In Dlg.FileNames
                    Add_File(F)
                Next
            End Using
        End Sub

        Private Function Z_Current(ByRef F As File_Atach) As Boolean
            If CMB_File.SelectedIndex < 0 Then Return False
            F = _File_Atachs(CMB_File.SelectedIndex)
            Return True
        End Function

        Private Sub Cmd_Remove(ByVal sender As Object, ByVal e As EventArgs)
            Dim F As File_Atach
            If Not Z_Current(F) OrElse Not Z_Ask("پیوست «" & F.FileName & "» حذف شود؟") Then Exit Sub
            _File_Atachs.RemoveAt(CMB_File.SelectedIndex)
            Load_Atach(Nothing)
        End Sub

        ''' <summary>Opens the file with the program the computer has for its kind, from a copy in the temporary folder.</summary>
        Private Sub Cmd_Open(ByVal sender As Object, ByVal e As EventArgs)
            Dim F As File_Atach
            If Not Z_Current(F) Then Exit Sub
            Dim Data As Byte() = F.FileByte
            If Data Is Nothing Then Z_Msg("محتوای این پیوست در دسترس نیست", ESH.Error.ESH_Error.Noe_Msgbox.Warning) : Exit Sub
            Dim Dir As String = Path.Combine(Path.GetTempPath, "Atach_" & Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(Dir)
            Dim P As String = Path.Combine(Dir, Path.GetFileName(If(F.FileName, "File")))
            File.WriteAllBytes(P, Data)
            Try
                Process.Start(New ProcessStartInfo(P) With {.UseShellExecute = True})
            Catch ex As Exception
                Z_Msg("برنامه ای برای نمایش این فایل یافت نشد" & vbCrLf & P, ESH.Error.ESH_Error.Noe_Msgbox.Warning)
            End Try
        End Sub

        Private Sub Cmd_Save(ByVal sender As Object, ByVal e As EventArgs)
            Dim F As File_Atach
            If Not Z_Current(F) OrElse F.FileByte Is Nothing Then Exit Sub
            Using Dlg As New SaveFileDialog With {.FileName = F.FileName, .Title = "ذخیره پیوست"}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then File.WriteAllBytes(Dlg.FileName, F.FileByte)
            End Using
        End Sub

    End Class

End Namespace
