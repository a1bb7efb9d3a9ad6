' Stand-in for the maker's ESH.Email screens: the send box and the mail view (opened by Z_Email), frm_Email_Recive
' (takes the stand-in inbox folder's mails), frm_Email_Recive_List (received mails from Email_Recive, or the sent
' mails of the pickup folder), frm_Email_Setting (the stand-in server's folders and the sender) and frm_Email_User
' (the signed-in user's own address, name and signature).
Imports System.IO
Imports ESH.Email.EmailClass
Imports ESH.Services

Namespace ESH.Email

    Friend Class Frm_Email_Send
        Inherits Form

        Private ReadOnly Z As Z_Email
        Private ReadOnly txt_To As New TextBox With {.RightToLeft = RightToLeft.No}
        Private ReadOnly txt_Subject As New TextBox
        Private ReadOnly txt_Body As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly Cmb_Fori As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly Lst_Files As New ListBox With {.RightToLeft = RightToLeft.No}

        Friend Sub New(ByVal Z As Z_Email, ByVal Mail_Add As String, ByVal Subject As String, ByVal Body As String, ByVal Atach As ESH.Tools.Z_Atach.File_Atach())
            Me.Z = Z
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "Frm_Email_Send", "ارسال ایمیل", 560, 460)
            Host.Z_Field(T, "گیرنده:", txt_To)
            Host.Z_Field(T, "موضوع:", txt_Subject)
            Host.Z_Field(T, "فوریت:", Cmb_Fori)
            Host.Z_Field(T, "متن:", txt_Body, 180)
            Host.Z_Field(T, "پیوستها:", Lst_Files, 60)
            Cmb_Fori.Items.AddRange(New Object() {"عادی", "فوری", "خیلی فوری"})
            Cmb_Fori.SelectedIndex = 0
            txt_To.Text = If(Mail_Add, "") : txt_Subject.Text = If(Subject, "") : txt_Body.Text = If(Body, "")
            If Atach IsNot Nothing Then
                For Each A In Atach
                    If Not String.IsNullOrEmpty(A.FilePath) AndAlso File.Exists(A.FilePath) Then Lst_Files.Items.Add(A.FilePath)
                Next
            End If
            Host.Z_Buttons(Me, "ارسال", New EventHandler(AddressOf Cmd_Send_Click), "افزودن پیوست", New EventHandler(AddressOf Cmd_File_Click),
                           "حذف پیوست", New EventHandler(Sub(s, e) If Lst_Files.SelectedIndex >= 0 Then Lst_Files.Items.RemoveAt(Lst_Files.SelectedIndex)),
                           "انصراف", New EventHandler(Sub(s, e) Close()))
        End Sub

        Private Sub Cmd_File_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using D As New OpenFileDialog With {.Multiselect = True}
                If D.ShowDialog(Me) = DialogResult.OK Then Lst_Files.Items.AddRange(D.FileNames)
            End Using
        End Sub

        Private Sub Cmd_Send_Click(ByVal sender As Object, ByVal e As EventArgs)
            If txt_To.Text.Trim = "" Then Host.Z_Msg("آدرس گیرنده را وارد کنید", True) : Exit Sub
            Dim M As New ZE_Mail With {.Mail_Add = txt_To.Text.Trim, .Mail_Subject = txt_Subject.Text, .Mail_Body = txt_Body.Text, .Mail_Fori = Cmb_Fori.SelectedIndex}
            M.Mail_Files.AddRange(Lst_Files.Items.Cast(Of String))
            If Z.Send_Mail(M) Then
                DialogResult = DialogResult.Yes
            Else
                Host.Z_Msg("ایمیل ارسال نشد", True)
            End If
        End Sub
    End Class

    ''' <summary>One mail: sender, receivers, subject, text, attachments; reply and register as a letter.</summary>
    Friend Class Frm_Email_View
        Inherits Form

        Private ReadOnly Z As Z_Email
        Private ReadOnly M As EMail
        Private ReadOnly Lst_Files As New ListBox With {.RightToLeft = RightToLeft.No}

        Friend Sub New(ByVal Z As Z_Email, ByVal M As EMail)
            Me.Z = Z : Me.M = M
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "Frm_Email_View", "ایمیل: " & M.Subject, 560, 460)
            Host.Z_Field(T, "فرستنده:", New Label With {.Text = If(M.Name <> "", M.Name & " <" & M.From & ">", M.From), .AutoSize = True})
            Host.Z_Field(T, "گیرنده:", New Label With {.Text = M.To, .AutoSize = True})
            Host.Z_Field(T, "تاریخ:", New Label With {.Text = If(Host.E_Date IsNot Nothing, Host.E_Date.Mdl_Date_Load(M.Date) & " ", "") & M.Date.ToString("HH:mm"), .AutoSize = True})
            Host.Z_Field(T, "موضوع:", New Label With {.Text = M.Subject, .AutoSize = True})
            Host.Z_Field(T, "متن:", New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Text = M.Body}, 200)
            Host.Z_Field(T, "پیوستها:", Lst_Files, 60)
            For Each A In M.Attachments
                Lst_Files.Items.Add(A.FileName)
            Next
            AddHandler Lst_Files.DoubleClick, AddressOf Cmd_Save_File
            Host.Z_Buttons(Me, "پاسخ", New EventHandler(Sub(s, e) Z.Send_One(Me, M.From, "RE: " & M.Subject, "", Nothing)),
                           "ثبت در دبیرخانه", New EventHandler(AddressOf Cmd_Andikator_Click), "ذخیره پیوست", New EventHandler(AddressOf Cmd_Save_File),
                           "بستن", New EventHandler(Sub(s, e) Close()))
        End Sub

        Private Sub Cmd_Andikator_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Z.Andikator(M) Then Host.Z_Msg("ایمیل در دبیرخانه ثبت شد")
        End Sub

        Private Sub Cmd_Save_File(ByVal sender As Object, ByVal e As EventArgs)
            If Lst_Files.SelectedIndex < 0 Then Exit Sub
            Dim A As ESH.Tools.Z_Atach.File_Atach = M.Attachments(Lst_Files.SelectedIndex)
            Using D As New SaveFileDialog With {.FileName = A.FileName}
                If D.ShowDialog(Me) = DialogResult.OK Then File.Copy(A.FilePath, D.FileName, True)
            End Using
        End Sub
    End Class

    ''' <summary>Takes the mails waiting in the stand-in server's inbox folder and lists them.</summary>
    Public Class frm_Email_Recive
        Inherits Form

        Private ReadOnly Z As Z_Email
        Private ReadOnly Grid As DataGridView
        Private ReadOnly DT As New DataTable

        Public Sub New(ByVal Z As Z_Email)
            Me.Z = If(Z, Host.Z_Email)
            Host.Z_Form(Me, "frm_Email_Recive", "دریافت ایمیلها از سرور", 700, 420)
            Grid = Host.Z_Grid(Me)
            DT.Columns.Add("فرستنده") : DT.Columns.Add("موضوع") : DT.Columns.Add("زمان", GetType(Date)) : DT.Columns.Add("پیوست", GetType(Integer))
            Grid.DataSource = DT
            Host.Z_Buttons(Me, "دریافت", New EventHandler(AddressOf Cmd_Recive_Click), "بستن", New EventHandler(Sub(s, e) Close()))
            AddHandler Shown, AddressOf Cmd_Recive_Click
        End Sub

        Private Sub Cmd_Recive_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim N As Integer = Z.Recive_All(Me, Sub(M)
                                                    DT.Rows.Add(M.From, M.Subject, M.Date, M.Attachments.Length)
                                                    Application.DoEvents()
                                                End Sub)
            Text = "دریافت ایمیلها از سرور - " & N & " ایمیل جدید"
        End Sub
    End Class

    ''' <summary>Received mails (Email_Recive) or sent mails (the pickup folder); a double click shows one.</summary>
    Public Class frm_Email_Recive_List
        Inherits Form

        Private ReadOnly Z As Z_Email
        Private ReadOnly IS_Recive As Boolean
        Private ReadOnly Grid As DataGridView
        Private ReadOnly txt_Find As New TextBox

        Public Sub New(ByVal Z As Z_Email, ByVal IS_Recive As Boolean)
            Me.Z = If(Z, Host.Z_Email) : Me.IS_Recive = IS_Recive
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_Email_Recive_List", If(IS_Recive, "ایمیلهای دریافتی", "ایمیلهای ارسالی"), 800, 480)
            Host.Z_Field(T, "جستجو:", txt_Find)
            Grid = Host.Z_Grid(Me)
            AddHandler Grid.CellDoubleClick, Sub(s, e) Cmd_Show()
            Host.Z_Buttons(Me, "جستجو", New EventHandler(Sub(s, e) L_Data()), "نمایش", New EventHandler(Sub(s, e) Cmd_Show()), "بستن", New EventHandler(Sub(s, e) Close()))
            AddHandler Load, Sub(s, e) L_Data()
        End Sub

        Private Sub L_Data()
            Dim DT As New DataTable
            If IS_Recive Then
                If Host.E_Data Is Nothing Then Exit Sub
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                P.Add("@Find", SqlDbType.NVarChar, "%" & txt_Find.Text.Trim & "%")
                If Not Host.E_Data.Open_Data(Me, DT, "SELECT TOP 500 Code_Mail AS [کد],From_Mail AS [فرستنده],Name_Mail AS [نام],Subject_Mail AS [موضوع],Date_Recive AS [زمان] " &
                                             "FROM Email_Recive WHERE From_Mail LIKE @Find OR Subject_Mail LIKE @Find OR Name_Mail LIKE @Find ORDER BY Code_Mail DESC", P.Params) Then Exit Sub
                If Not String.IsNullOrEmpty(Z.Z_Find_Email_String) Then
                    For Each R As DataRow In DT.Rows
                        If R("نام").ToString = "" Then R("نام") = Z.Name_Of(R("فرستنده").ToString)
                    Next
                End If
            Else
                DT.Columns.Add("فایل") : DT.Columns.Add("گیرنده") : DT.Columns.Add("موضوع") : DT.Columns.Add("زمان", GetType(Date))
                For Each F In Directory.GetFiles(Z_Email.Pickup_Folder, "*.eml").OrderByDescending(Function(x) File.GetLastWriteTime(x))
                    Dim M As EMail = EMail.Load(F, Nothing)
                    If txt_Find.Text.Trim = "" OrElse (M.To & " " & M.Subject).Contains(txt_Find.Text.Trim) Then DT.Rows.Add(Path.GetFileName(F), M.To, M.Subject, M.Date)
                Next
            End If
            Grid.DataSource = DT
            If Grid.Columns.Contains("فایل") Then Grid.Columns("فایل").Visible = False
        End Sub

        Private Sub Cmd_Show()
            Dim M As EMail
            If IS_Recive Then
                Dim Code As Object = Host.Z_Current(Grid, "کد")
                If Code Is Nothing Then Exit Sub
                Z.Email_Recive_Show(Me, CLng(Code))
                Exit Sub
            End If
            Dim F As Object = Host.Z_Current(Grid, "فایل")
            If F Is Nothing Then Exit Sub
            M = EMail.Load(Path.Combine(Z_Email.Pickup_Folder, CStr(F)), Path.Combine(Host.Z_Dir("Email"), "Sent_Files", Path.GetFileNameWithoutExtension(CStr(F))))
            Using V As New Frm_Email_View(Z, M)
                V.ShowDialog(Me)
            End Using
        End Sub
    End Class

    ''' <summary>The general settings: the stand-in server's pickup and inbox folders and the sender's address.</summary>
    Public Class frm_Email_Setting
        Inherits Form

        Private ReadOnly txt_From As New TextBox With {.RightToLeft = RightToLeft.No}
        Private ReadOnly txt_Name As New TextBox
        Private ReadOnly txt_Pickup As New TextBox With {.RightToLeft = RightToLeft.No}
        Private ReadOnly txt_Inbox As New TextBox With {.RightToLeft = RightToLeft.No}

        Public Sub New()
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_Email_Setting", "تنظیمات عمومی ایمیل", 520, 210)
            Host.Z_Field(T, "آدرس فرستنده:", txt_From)
            Host.Z_Field(T, "نام فرستنده:", txt_Name)
            Host.Z_Field(T, "پوشه ارسال (سرور):", txt_Pickup)
            Host.Z_Field(T, "پوشه دریافت (سرور):", txt_Inbox)
            txt_From.Text = Z_Email.Setting("From") : txt_Name.Text = Z_Email.Setting("Name")
            txt_Pickup.Text = Z_Email.Pickup_Folder : txt_Inbox.Text = Z_Email.Inbox_Folder
            Host.Z_Buttons(Me, "ذخیره", New EventHandler(AddressOf Cmd_Save_Click), "انصراف", New EventHandler(Sub(s, e) Close()))
        End Sub

        Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Dim A As Net.Mail.MailAddress = If(txt_From.Text.Trim <> "", New Net.Mail.MailAddress(txt_From.Text.Trim), Nothing)
                Host.Z_Folder(txt_Pickup.Text, Z_Email.Pickup_Folder)
                Host.Z_Folder(txt_Inbox.Text, Z_Email.Inbox_Folder)
            Catch ex As Exception
                Host.Z_Msg("مقدار نامعتبر: " & ex.Message, True)
                Exit Sub
            End Try
            Host.Z_Ini_Save(Z_Email.Setting_File, "From", txt_From.Text.Trim, "Name", txt_Name.Text.Trim, "Pickup", txt_Pickup.Text.Trim, "Inbox", txt_Inbox.Text.Trim)
            DialogResult = DialogResult.Yes
        End Sub
    End Class

    ''' <summary>The signed-in user's own sending address, name and signature.</summary>
    Public Class frm_Email_User
        Inherits Form

        Private ReadOnly txt_Email As New TextBox With {.RightToLeft = RightToLeft.No}
        Private ReadOnly txt_Name As New TextBox
        Private ReadOnly txt_Sign As New TextBox With {.Multiline = True}
        Private ReadOnly U As String

        Public Sub New()
            U = "User_" & Host.Z_Code_User() & "_"
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_Email_User", "تنظیمات ایمیل کاربر" & If(Host.E_User IsNot Nothing, ": " & Host.E_User.z_User.Name_User, ""), 480, 230)
            Host.Z_Field(T, "آدرس ایمیل:", txt_Email)
            Host.Z_Field(T, "نام نمایشی:", txt_Name)
            Host.Z_Field(T, "امضا:", txt_Sign, 70)
            txt_Email.Text = Z_Email.Setting(U & "Email") : txt_Name.Text = Z_Email.Setting(U & "Name")
            txt_Sign.Text = Z_Email.Setting(U & "Sign").Replace("\n", vbCrLf)
            Host.Z_Buttons(Me, "ذخیره", New EventHandler(AddressOf Cmd_Save_Click), "انصراف", New EventHandler(Sub(s, e) Close()))
        End Sub

        Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Dim A As Net.Mail.MailAddress = If(txt_Email.Text.Trim <> "", New Net.Mail.MailAddress(txt_Email.Text.Trim), Nothing)
            Catch ex As FormatException
                Host.Z_Msg("آدرس ایمیل نامعتبر است", True)
                Exit Sub
            End Try
            Host.Z_Ini_Save(Z_Email.Setting_File, U & "Email", txt_Email.Text.Trim, U & "Name", txt_Name.Text.Trim,
                            U & "Sign", txt_Sign.Text.Replace(vbCrLf, "\n").Replace(vbLf, "\n"))
            DialogResult = DialogResult.Yes
        End Sub
    End Class

End Namespace
