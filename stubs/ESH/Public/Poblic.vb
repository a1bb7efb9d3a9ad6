' Stand-in for the maker's ESH.Public.Poblic: the library's general helpers, written from the program's calls.
' CIPHER IS FINAL: Mdl_EncryptStr/Mdl_DecryptStr = AES-256-CBC, key = SHA256(UTF8 key text), IV = MD5(UTF8 key text), PKCS7, UTF8 text, Base64 out (deterministic).
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace ESH.[Public]

    Public Class Poblic

        ''' <summary>One named value that MdlsXML saves to and reads from a settings file.</summary>
        Public Structure ObjectSet
            Public Name As String
            Public Value As Object
        End Structure

        ''' <summary>A server connection's parts, handed to the dashboard viewer (db_Server as "address,port").</summary>
        Public Class SQL_Conn
            Public Property db_Server As String
            Public Property db_Database As String
            Public Property db_Username As String
            Public Property db_Pass As String
        End Class

        Public Enum Zen_Noe_Lang
            Fa = 0
            Eng = 1
        End Enum

        ''' <summary>Raised by User_Log/User_Log_Group; the program writes the row to User_Opr.</summary>
        Public Event User_Log_Event(ByVal Noe As User.ZS_User_Log, ByVal cCode As String, ByVal Description As String)

        Public Property Form_BackColor As Color
        Public Property Cmd_BackColor As Color
        Public Property Company_Name As String
        Public Property Company_Desc As String
        Public Property Company_ADD As String
        Public Property Company_Logo As Image
        ''' <summary>Whether Mdl_Wait shows its message on the form (the Setting row's IS_Wait).</summary>
        Public Property IS_Wait As Boolean = True

        Private Const Wait_Name As String = "Lbl_ESH_Wait"
        Private Shared TMP_Count As Integer

        Public Sub New(ByVal Form_BackColor As Color, ByVal Cmd_BackColor As Color)
            Me.Form_BackColor = Form_BackColor
            Me.Cmd_BackColor = Cmd_BackColor
        End Sub

#Region "رمزنگاری"
        Private Shared Function Z_Aes(ByVal Key As String) As Aes
            Dim kb As Byte() = Encoding.UTF8.GetBytes(If(Key, ""))
            Dim xAes As Aes = Aes.Create()
            xAes.Mode = CipherMode.CBC
            xAes.Padding = PaddingMode.PKCS7
            Using h As SHA256 = SHA256.Create()
                xAes.Key = h.ComputeHash(kb)
            End Using
            Using h As MD5 = MD5.Create()
                xAes.IV = h.ComputeHash(kb)
            End Using
            Return xAes
        End Function

        ''' <summary>Text of a value as the program means it: "" for Nothing/DBNull, an enum as its number.</summary>
        Private Shared Function Z_Text(ByVal Value As Object) As String
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then Return ""
            If TypeOf Value Is [Enum] Then Return Convert.ToInt64(Value).ToString
            Return Value.ToString
        End Function

        ''' <summary>Encrypts the text with the key; the same text and key always give the same Base64 text.</summary>
        Public Function Mdl_EncryptStr(ByVal Str As Object, ByVal Key As String) As String
            Using xAes As Aes = Z_Aes(Key), Enc As ICryptoTransform = xAes.CreateEncryptor()
                Dim b As Byte() = Encoding.UTF8.GetBytes(Z_Text(Str))
                Return Convert.ToBase64String(Enc.TransformFinalBlock(b, 0, b.Length))
            End Using
        End Function

        ''' <summary>Decrypts what Mdl_EncryptStr gave with the same key; "" when the text is empty, not a cipher text, or the key is wrong.</summary>
        Public Function Mdl_DecryptStr(ByVal Str As Object, ByVal Key As String) As String
            Dim Txt As String = Z_Text(Str)
            If Txt = "" Then Return ""
            Try
                Dim b As Byte() = Convert.FromBase64String(Txt)
                Using xAes As Aes = Z_Aes(Key), Dec As ICryptoTransform = xAes.CreateDecryptor()
                    Return Encoding.UTF8.GetString(Dec.TransformFinalBlock(b, 0, b.Length))
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function
#End Region

        ''' <summary>A database value with DBNull turned into Nothing (0 for numbers, "" for text in VB).</summary>
        Public Function Null_Load(ByVal Value As Object) As Object
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then Return Nothing
            Return Value
        End Function

        ''' <summary>A fresh name for a temporary table or view: the prefix and a unique suffix.</summary>
        Public Function Get_TMP_Name(Optional ByVal Prefix As String = "TMP_", Optional ByVal IS_Table As Boolean = False) As String
            Dim n As Integer = Threading.Interlocked.Increment(TMP_Count)
            Return Prefix & Now.ToString("yyMMddHHmmss") & "_" & n & "_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        End Function

        ''' <summary>Shows a wait message in the middle of the form until Mdl_Wait_Remove.</summary>
        Public Sub Mdl_Wait(ByVal MeForm As Control, ByVal Message As String)
            If MeForm Is Nothing OrElse MeForm.IsDisposed Then Exit Sub
            MeForm.Cursor = Cursors.WaitCursor
            If Not IS_Wait Then Exit Sub
            Dim Lbl As Label = TryCast(MeForm.Controls(Wait_Name), Label)
            If Lbl Is Nothing Then
                Lbl = New Label With {.Name = Wait_Name, .AutoSize = False, .TextAlign = ContentAlignment.MiddleCenter,
                                      .BorderStyle = BorderStyle.FixedSingle, .RightToLeft = RightToLeft.Yes,
                                      .BackColor = If(Cmd_BackColor.IsEmpty, SystemColors.Info, Cmd_BackColor)}
                Lbl.Size = New Size(Math.Min(320, Math.Max(MeForm.ClientSize.Width - 20, 120)), 48)
                MeForm.Controls.Add(Lbl)
            End If
            Lbl.Text = Message
            Lbl.Location = New Point((MeForm.ClientSize.Width - Lbl.Width) \ 2, (MeForm.ClientSize.Height - Lbl.Height) \ 2)
            Lbl.BringToFront()
            Lbl.Refresh()
        End Sub

        Public Sub Mdl_Wait_Remove(ByVal MeForm As Control)
            If MeForm Is Nothing OrElse MeForm.IsDisposed Then Exit Sub
            MeForm.Cursor = Cursors.Default
            Dim Lbl As Control = MeForm.Controls(Wait_Name)
            If Lbl IsNot Nothing Then
                MeForm.Controls.Remove(Lbl)
                Lbl.Dispose()
            End If
        End Sub

        ''' <summary>Logs a user action (ZS_Login with no arguments) through User_Log_Event.</summary>
        Public Sub User_Log(Optional ByVal Noe As User.ZS_User_Log = User.ZS_User_Log.ZS_Login, Optional ByVal cCode As String = "0", Optional ByVal Description As String = "")
            RaiseEvent User_Log_Event(Noe, cCode, Description)
        End Sub

        ''' <summary>Logs the same action for each code of a comma separated list.</summary>
        Public Sub User_Log_Group(ByVal Noe As User.ZS_User_Log, ByVal cCodes As String, ByVal Description As String)
            For Each c As String In Split(If(cCodes, ""), ",")
                If c.Trim <> "" Then RaiseEvent User_Log_Event(Noe, c.Trim, Description)
            Next
        End Sub

        ''' <summary>The picture stored in a varbinary value; Nothing when empty or not a picture.</summary>
        Public Function Z_Image_From_Byte(ByVal Data As Object) As Image
            Dim b As Byte() = TryCast(Data, Byte())
            If b Is Nothing OrElse b.Length = 0 Then Return Nothing
            Try
                Using ms As New MemoryStream(b), Img As Image = Image.FromStream(ms)
                    Return New Bitmap(Img)
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>The maker's registration of the installed copy. Its server can't be had: nothing is sent.</summary>
        Public Sub Set_New(ByVal Soft_Name As String, ByVal Soft_Version As String, ByVal Serial As String, ByVal User_Name As String)
        End Sub

        ''' <summary>An amount with thousands separators, e.g. 1,250,000.</summary>
        Public Function Mdl_Price_Format(ByVal Price As Object) As String
            If Price Is Nothing OrElse TypeOf Price Is DBNull OrElse Not IsNumeric(Price) Then Return "0"
            Return CDec(Price).ToString("#,##0")
        End Function

        ''' <summary>Switches the keyboard input language to Persian or English when it is installed.</summary>
        Public Sub Mdl_Chang_Lang(ByVal Lang As Zen_Noe_Lang)
            Dim Code As String = If(Lang = Zen_Noe_Lang.Eng, "en", "fa")
            Try
                For Each L As InputLanguage In InputLanguage.InstalledInputLanguages
                    If L.Culture.TwoLetterISOLanguageName = Code Then InputLanguage.CurrentInputLanguage = L : Exit For
                Next
            Catch ex As Exception
            End Try
        End Sub

    End Class

End Namespace
