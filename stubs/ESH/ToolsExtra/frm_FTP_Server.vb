' Stand-in for the maker's ESH.Tools.frm_FTP_Server: the entry window of an FTP server (row of FTP_Server: title,
' address, user, password) with a connection test. No FTP server can be had here: an ftp:// address is reached with
' the FTP client of .NET, and a folder (a path or a file:// address) stands in for a server.
Imports System.IO
Imports System.Net

Namespace ESH.Tools

    Public Class frm_FTP_Server
        Inherits System.Windows.Forms.Form

        Private Const Pass_Key As String = "FTP_Server"
        Private ReadOnly Edit_Code As Long
        Private ReadOnly txtCode, txtName, txtAddress, txtUser, txtPass As System.Windows.Forms.TextBox
        Private ReadOnly CHB_BGN As New System.Windows.Forms.CheckBox With {.Text = "فعال", .Checked = True, .AutoSize = True}

        Public Sub New(ByVal Edit_Code As Long)
            Me.Edit_Code = Edit_Code
            Name = "Frm_FTP_Server"
            Text = "تنظیمات سرور FTP"
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            Size = New Size(460, 330)
            Dim T As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(10)}
            T.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 90))
            T.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            txtCode = Z_Field(T, "کد:")
            txtCode.ReadOnly = True
            txtName = Z_Field(T, "عنوان:")
            txtAddress = Z_Field(T, "سرور:")
            txtAddress.RightToLeft = RightToLeft.No
            txtUser = Z_Field(T, "نام کاربری:")
            txtUser.RightToLeft = RightToLeft.No
            txtPass = Z_Field(T, "رمز عبور:")
            txtPass.UseSystemPasswordChar = True
            T.Controls.Add(CHB_BGN, 1, T.RowCount)
            Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40}
            Dim Cmd_Save As New Button With {.Text = "ذخیره", .AutoSize = True}
            Dim Cmd_Test As New Button With {.Text = "آزمایش اتصال", .AutoSize = True}
            Dim Cmd_Cancel As New Button With {.Text = "انصراف", .AutoSize = True, .DialogResult = DialogResult.Cancel}
            Bar.Controls.AddRange(New Control() {Cmd_Save, Cmd_Test, Cmd_Cancel})
            AddHandler Cmd_Save.Click, AddressOf Cmd_Save_Click
            AddHandler Cmd_Test.Click, AddressOf Cmd_Test_Click
            Controls.Add(T)
            Controls.Add(Bar)
            CancelButton = Cmd_Cancel
            AddHandler Load, AddressOf L_Data
        End Sub

        Private Shared Function Z_Field(ByVal T As TableLayoutPanel, ByVal Caption As String) As System.Windows.Forms.TextBox
            Dim Txt As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill}
            T.Controls.Add(New Label With {.Text = Caption, .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, 0, T.RowCount)
            T.Controls.Add(Txt, 1, T.RowCount)
            T.RowCount += 1
            Return Txt
        End Function

        Private Sub L_Data(ByVal sender As Object, ByVal e As EventArgs)
            If Edit_Code <= 0 Then txtCode.Text = E_Data.Max_Data(Me, "FTP_Server", "Code_FTP", 1).ToString : Exit Sub
            Dim DT As DataTable = Z_Table(Me, "SELECT Code_FTP, Name_FTP, Address_FTP, User_FTP, Pass_FTP, BGN FROM FTP_Server WHERE Code_FTP = @Code", "@Code", Edit_Code)
            If DT.Rows.Count = 0 Then Exit Sub
            With DT.Rows(0)
                txtCode.Text = .Item(0).ToString
                txtName.Text = .Item(1).ToString
                txtAddress.Text = .Item(2).ToString
                txtUser.Text = .Item(3).ToString
                txtPass.Text = E_Public.Mdl_DecryptStr(.Item(4), Pass_Key)
                CHB_BGN.Checked = Val(.Item(5).ToString) > 0
            End With
        End Sub

        Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
            If txtName.Text.Trim = "" Then E_Error.EmptyError(txtName, "عنوان") : Exit Sub
            If txtAddress.Text.Trim = "" Then E_Error.EmptyError(txtAddress, "سرور") : Exit Sub
            Dim Sql As String
            If Edit_Code > 0 Then
                Sql = "UPDATE FTP_Server SET Name_FTP = @Name, Address_FTP = @Address, User_FTP = @User, Pass_FTP = @Pass, BGN = @BGN, Code_User = @Code_User, Date_Update = getdate() WHERE Code_FTP = @Code"
            Else
                Sql = "INSERT INTO FTP_Server (Code_FTP, Name_FTP, Address_FTP, User_FTP, Pass_FTP, BGN, Code_User, Date_Update) VALUES (@Code, @Name, @Address, @User, @Pass, @BGN, @Code_User, getdate())"
            End If
            Dim Code As Long = If(Edit_Code > 0, Edit_Code, E_Data.Max_Data(Me, "FTP_Server", "Code_FTP", 1))
            If Z_Run(Me, Sql, "@Code", Code, "@Name", txtName.Text.Trim, "@Address", txtAddress.Text.Trim, "@User", txtUser.Text.Trim,
                     "@Pass", E_Public.Mdl_EncryptStr(txtPass.Text, Pass_Key), "@BGN", If(CHB_BGN.Checked, 1, 0),
                     "@Code_User", If(E_User Is Nothing, 0L, E_User.z_User.Code_User)) Then DialogResult = DialogResult.Yes
        End Sub

        Private Sub Cmd_Test_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Z_Test(txtAddress.Text.Trim, txtUser.Text.Trim, txtPass.Text)
                Z_Msg("اتصال به سرور برقرار شد")
            Catch ex As Exception
                Z_Msg("اتصال به سرور برقرار نشد" & vbCrLf & ex.Message, ESH.Error.ESH_Error.Noe_Msgbox.Warning)
            End Try
        End Sub

        ''' <summary>A saved server: address, user and password (Nothing when there is no such row).</summary>
        Friend Shared Function Z_Server(ByVal Meform As Object, ByVal Code_FTP As Long) As String()
            Dim DT As DataTable = Z_Table(Meform, "SELECT Name_FTP, Address_FTP, User_FTP, Pass_FTP FROM FTP_Server WHERE Code_FTP = @Code", "@Code", Code_FTP)
            If DT.Rows.Count = 0 Then Return Nothing
            With DT.Rows(0)
                Return {.Item(0).ToString, .Item(1).ToString, .Item(2).ToString, E_Public.Mdl_DecryptStr(.Item(3), Pass_Key)}
            End With
        End Function

        ''' <summary>The server's folder as an address: ftp://..., or file://... for a folder standing in for a server.</summary>
        Private Shared Function Z_Uri(ByVal Address As String) As Uri
            Address = Address.Trim.TrimEnd("/"c, "\"c)
            If Address.Contains("://") Then Return New Uri(Address & "/")
            If Path.IsPathRooted(Address) Then Return New Uri(Path.GetFullPath(Address) & Path.DirectorySeparatorChar)
            Return New Uri("ftp://" & Address & "/")
        End Function

        Private Shared Function Z_Request(ByVal U As Uri, ByVal User As String, ByVal Pass As String, ByVal Method As String) As FtpWebRequest
            Dim Req As FtpWebRequest = CType(WebRequest.Create(U), FtpWebRequest)
            Req.Method = Method
            Req.Credentials = New NetworkCredential(User, Pass)
            Return Req
        End Function

        ''' <summary>Reaches the server's folder; throws when it can't.</summary>
        Friend Shared Sub Z_Test(ByVal Address As String, ByVal User As String, ByVal Pass As String)
            Dim U As Uri = Z_Uri(Address)
            If U.IsFile Then
                If Not Directory.Exists(U.LocalPath) Then Throw New DirectoryNotFoundException(U.LocalPath)
                Exit Sub
            End If
            Z_Request(U, User, Pass, WebRequestMethods.Ftp.ListDirectory).GetResponse().Close()
        End Sub

        ''' <summary>Sends a file into the server's folder under Remote_Name.</summary>
        Friend Shared Sub Z_Upload(ByVal Address As String, ByVal User As String, ByVal Pass As String, ByVal File_Name As String, ByVal Remote_Name As String)
            Dim U As Uri = Z_Uri(Address)
            If U.IsFile Then
                Directory.CreateDirectory(U.LocalPath)
                File.Copy(File_Name, Path.Combine(U.LocalPath, Remote_Name), True)
                Exit Sub
            End If
            Dim Req As FtpWebRequest = Z_Request(New Uri(U, Uri.EscapeDataString(Remote_Name)), User, Pass, WebRequestMethods.Ftp.UploadFile)
            Using S As Stream = Req.GetRequestStream(), F As FileStream = File.OpenRead(File_Name)
                F.CopyTo(S)
            End Using
            Req.GetResponse().Close()
        End Sub

    End Class

End Namespace
