' Stand-in for the maker's ESH.Tools.Z_Office: a letter's document, edited in place (rich text) and kept by the
' program as bytes with a read password (the document is encrypted with it) and a write password (without it the
' document opens read-only and is saved back unchanged).
Imports System.IO
Imports System.Security.Cryptography
Imports Ionic.Zip

Namespace ESH.Tools

    Public Class Z_Office
        Inherits UserControl

        ''' <summary>The state of the document shown.</summary>
        Public Class Office_Document
            Public Property IsOpened As Boolean
            Public Property IsReadOnly As Boolean
        End Class

        Private Const Doc_Entry As String = "Document.rtf"
        Private Const Txt_Entry As String = "Document.txt"
        Private Const Key_Entry As String = "Write.key"

        ''' <summary>Raised when the user enlarges the document to the whole form (True) or puts it back (False).</summary>
        Public Event Z_Change_Size(ByVal IS_Max As Boolean)

        Public Property Read_Pass As String = ""
        Public Property Write_Pass As String = ""

        Private ReadOnly _xOffice As New Office_Document
        Private WithEvents Txt As New RichTextBox With {.Dock = DockStyle.Fill, .RightToLeft = RightToLeft.Yes, .AcceptsTab = True}
        Private ReadOnly Bar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RightToLeft = RightToLeft.Yes}
        Private Loaded_Byte As Byte()
        Private IS_Loading, IS_Max As Boolean

        Public Sub New()
            Bar.Items.Add("جدید", Nothing, AddressOf Cmd_New)
            Bar.Items.Add("باز کردن فایل", Nothing, AddressOf Cmd_Open)
            Bar.Items.Add("ذخیره در فایل", Nothing, AddressOf Cmd_Save)
            Bar.Items.Add("قلم", Nothing, AddressOf Cmd_Font)
            Bar.Items.Add("رمز", Nothing, AddressOf Cmd_Pass)
            Bar.Items.Add("بزرگنمایی", Nothing, AddressOf Cmd_Size)
            Controls.Add(Txt)
            Controls.Add(Bar)
            Size = New Size(400, 250)
        End Sub

        Public ReadOnly Property xOffice As Office_Document
            Get
                Return _xOffice
            End Get
        End Property

        ''' <summary>Opens a stored document with Read_Pass; a wrong read password leaves it closed, a wrong write password
        ''' opens it read-only. Bytes that are no package (plain rich text or text) open as they are.</summary>
        Public Sub Load_From_Byte(ByVal Data As Object)
            Z_Show("", False, False)
            Loaded_Byte = TryCast(Data, Byte())
            If Loaded_Byte Is Nothing OrElse Loaded_Byte.Length = 0 Then Exit Sub
            Try
                Using Ms As New MemoryStream(Loaded_Byte)
                    If Not ZipFile.IsZipFile(Ms, False) Then Z_Show(System.Text.Encoding.UTF8.GetString(Loaded_Byte), True, False) : Exit Sub
                    Ms.Position = 0
                    Using Z As ZipFile = ZipFile.Read(Ms)
                        Dim Rtf As String = Z_Entry(Z, Doc_Entry)
                        Dim Key As String = If(Z.ContainsEntry(Key_Entry), Z_Entry(Z, Key_Entry), "")
                        Z_Show(Rtf, True, Key <> "" AndAlso Key <> Z_Key(Write_Pass))
                        ' The text as written, for a rich text box that reads the stored rich text otherwise (Mono's).
                        Dim Plain As String = If(Z.ContainsEntry(Txt_Entry), Z_Entry(Z, Txt_Entry), Txt.Text)
                        If Plain.Replace(vbCr, "") <> Txt.Text.Replace(vbCr, "") Then Z_Show(Plain, True, _xOffice.IsReadOnly)
                    End Using
                End Using
            Catch ex As BadPasswordException
                Z_Msg("رمز خواندن سند نادرست است", ESH.Error.ESH_Error.Noe_Msgbox.Warning)
            Catch ex As Exception
                Z_Msg("سند قابل خواندن نیست" & vbCrLf & ex.Message, ESH.Error.ESH_Error.Noe_Msgbox.Warning)
            End Try
        End Sub

        ''' <summary>The document to store: encrypted with Read_Pass (when given), carrying the check of Write_Pass (when
        ''' given). A read-only document goes back exactly as it came.</summary>
        Public ReadOnly Property Save_Byte As Byte()
            Get
                If _xOffice.IsReadOnly Then Return Loaded_Byte
                Using Z As New ZipFile With {.AlternateEncoding = System.Text.Encoding.UTF8, .AlternateEncodingUsage = ZipOption.Always}, Ms As New MemoryStream
                    If Not String.IsNullOrEmpty(Read_Pass) Then
                        Z.Password = Read_Pass
                        Z.Encryption = EncryptionAlgorithm.WinZipAes256
                    End If
                    Z.AddEntry(Doc_Entry, System.Text.Encoding.UTF8.GetBytes(Txt.Rtf))
                    Z.AddEntry(Txt_Entry, System.Text.Encoding.UTF8.GetBytes(Txt.Text))
                    If Not String.IsNullOrEmpty(Write_Pass) Then Z.AddEntry(Key_Entry, System.Text.Encoding.UTF8.GetBytes(Z_Key(Write_Pass)))
                    Z.Save(Ms)
                    Return Ms.ToArray
                End Using
            End Get
        End Property

        Private Function Z_Entry(ByVal Z As ZipFile, ByVal Name As String) As String
            Using Out As New MemoryStream
                Dim E As ZipEntry = Z(Name)
                If E.UsesEncryption Then E.ExtractWithPassword(Out, If(Read_Pass, "")) Else E.Extract(Out)
                Return System.Text.Encoding.UTF8.GetString(Out.ToArray)
            End Using
        End Function

        ''' <summary>The check of a write password kept in the document (a hash, not the password).</summary>
        Private Shared Function Z_Key(ByVal Pass As String) As String
            If String.IsNullOrEmpty(Pass) Then Return ""
            Using H As SHA256 = SHA256.Create()
                Return Convert.ToBase64String(H.ComputeHash(System.Text.Encoding.UTF8.GetBytes("Z_Office" & Pass)))
            End Using
        End Function

        Private Sub Z_Show(ByVal Matn As String, ByVal Opened As Boolean, ByVal Read_Only As Boolean)
            IS_Loading = True
            If Matn.StartsWith("{\rtf") Then Txt.Rtf = Matn Else Txt.Text = Matn
            IS_Loading = False
            Txt.ReadOnly = Read_Only
            _xOffice.IsOpened = Opened
            _xOffice.IsReadOnly = Read_Only
        End Sub

        ''' <summary>Whatever the user types makes a document to save.</summary>
        Private Sub Txt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Txt.TextChanged
            If Not IS_Loading Then _xOffice.IsOpened = True
        End Sub

        Private Function Z_Can_Write() As Boolean
            If _xOffice.IsReadOnly Then Z_Msg("این سند فقط خواندنی است", ESH.Error.ESH_Error.Noe_Msgbox.Warning)
            Return Not _xOffice.IsReadOnly
        End Function

        Private Sub Cmd_New(ByVal sender As Object, ByVal e As EventArgs)
            If _xOffice.IsOpened AndAlso Not Z_Ask("سند فعلی کنار گذاشته شود و سند جدیدی ساخته شود؟") Then Exit Sub
            Loaded_Byte = Nothing
            Z_Show("", True, False)
        End Sub

        Private Sub Cmd_Open(ByVal sender As Object, ByVal e As EventArgs)
            If Not Z_Can_Write() Then Exit Sub
            Using Dlg As New OpenFileDialog With {.Title = "باز کردن سند", .Filter = "سند|*.rtf;*.txt|*.*|*.*"}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then Z_Show(File.ReadAllText(Dlg.FileName), True, False)
            End Using
        End Sub

        Private Sub Cmd_Save(ByVal sender As Object, ByVal e As EventArgs)
            Using Dlg As New SaveFileDialog With {.Title = "ذخیره سند", .Filter = "RTF|*.rtf"}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then File.WriteAllText(Dlg.FileName, Txt.Rtf)
            End Using
        End Sub

        Private Sub Cmd_Font(ByVal sender As Object, ByVal e As EventArgs)
            If Not Z_Can_Write() Then Exit Sub
            Using Dlg As New FontDialog With {.Font = If(Txt.SelectionFont, Txt.Font)}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then Txt.SelectionFont = Dlg.Font
            End Using
        End Sub

        ''' <summary>Sets the read and write passwords the document is saved with.</summary>
        Private Sub Cmd_Pass(ByVal sender As Object, ByVal e As EventArgs)
            If Not Z_Can_Write() OrElse E_Error Is Nothing Then Exit Sub
            Dim R As String = E_Error.Input_Box("رمز خواندن سند (خالی: بدون رمز)", "رمز سند", Read_Pass)
            If R Is Nothing Then Exit Sub
            Dim W As String = E_Error.Input_Box("رمز ویرایش سند (خالی: بدون رمز)", "رمز سند", Write_Pass)
            If W Is Nothing Then Exit Sub
            Read_Pass = R
            Write_Pass = W
        End Sub

        Private Sub Cmd_Size(ByVal sender As Object, ByVal e As EventArgs)
            IS_Max = Not IS_Max
            RaiseEvent Z_Change_Size(IS_Max)
        End Sub

    End Class

End Namespace
