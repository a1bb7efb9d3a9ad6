' Stand-in for the maker's ESH.Email.Z_Email: the email box of the main window. It opens the send box, sends through
' ZE_Mail into the stand-in server's pickup folder (Send_Complete after each), takes the .eml files of the stand-in
' inbox folder into Email_Recive (kept as <program folder>/Email/Recive/<Code_Mail>.eml, Email_Erja for each) and
' shows a received mail. Settings: <program folder>/Email/Setting.ini.
Imports System.IO
Imports ESH.Email.EmailClass
Imports ESH.Services

Namespace ESH.Email

    Public Class Z_Email
        Inherits UserControl

        Public Event Setting_Click(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Send_Click(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Recive_Click(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Recives_Click(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Send_Complete(ByVal Sender As ZE_Mail, ByVal Is_Error As Boolean, ByVal Str_Error As String)
        ''' <summary>The user asks to register a received mail as an incoming letter; IsSave tells whether it was.</summary>
        Public Event Email_Andikator(ByVal xMail As EMail, ByRef IsSave As Boolean)
        ''' <summary>A mail was received (its Email_Recive code and the address it was sent to).</summary>
        Public Event Email_Erja(ByVal Code_Mail As Long, ByVal Email_Copy As String)

        ''' <summary>A query with the parameter @Email that gives the name the program knows for an address (may be empty).</summary>
        Public Property Z_Find_Email_String As String

        Private ReadOnly TS As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RightToLeft = RightToLeft.Yes}
        Private ReadOnly Lbl_Status As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly Prg_Send As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 10, .Visible = False}
        Private ReadOnly Prg_Recive As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 10, .Visible = False}
        Friend Pass_Atach As String

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            BorderStyle = BorderStyle.FixedSingle
            Size = New Size(318, 120)
            For Each B In {New String() {"TS_Setting", "تنظیم", "S"}, New String() {"TS_Send", "ارسال", "N"}, New String() {"TS_Recive", "دریافت", "R"},
                           New String() {"TS_Recives", "دریافتی", "L"}, New String() {"TS_Sends", "ارسالی", "L"}}
                Dim Item As New ToolStripButton(B(1)) With {.Name = B(0), .Tag = B(2)}
                AddHandler Item.Click, AddressOf TS_Click
                TS.Items.Add(Item)
            Next
            Controls.AddRange(New Control() {Prg_Recive, Prg_Send, Lbl_Status, TS})
        End Sub

        Private Sub TS_Click(ByVal sender As Object, ByVal e As EventArgs)
            Select Case CStr(CType(sender, ToolStripItem).Tag)
                Case "S" : RaiseEvent Setting_Click(sender, e)
                Case "N" : RaiseEvent Send_Click(sender, e)
                Case "R" : RaiseEvent Recive_Click(sender, e)
                Case "L" : RaiseEvent Recives_Click(sender, e)
            End Select
        End Sub

        Private Shared Sub Z_Progress(ByVal P As ProgressBar, ByVal Value As Integer)
            P.Visible = Value >= 0
            P.Value = Math.Max(0, Math.Min(100, Value))
        End Sub

        ''' <summary>The progress of sending (0-100); -1 hides it.</summary>
        Public Property Z_Progress_Value_Send As Integer
            Get
                Return If(Prg_Send.Visible, Prg_Send.Value, -1)
            End Get
            Set(ByVal value As Integer)
                Z_Progress(Prg_Send, value)
            End Set
        End Property

        ''' <summary>The progress of receiving (0-100); -1 hides it.</summary>
        Public Property Z_Progress_Value_Recive As Integer
            Get
                Return If(Prg_Recive.Visible, Prg_Recive.Value, -1)
            End Get
            Set(ByVal value As Integer)
                Z_Progress(Prg_Recive, value)
            End Set
        End Property

        Public Sub _New(ByVal E_Data As ESH.Data.Databank, ByVal E_Error As ESH.Error.ESH_Error, ByVal E_Public As ESH.Public.Poblic,
                        ByVal E_User As ESH.Public.User, ByVal E_Date As ESH.Public._Date, ByVal Pass_Atach As String)
            Host.E_Data = E_Data : Host.E_Error = E_Error : Host.E_Public = E_Public : Host.E_User = E_User : Host.E_Date = E_Date
            Host.Z_Email = Me
            Me.Pass_Atach = Pass_Atach
            Lbl_Status.Text = "ایمیل: " & If(Mail_From(Nothing) = "", "آدرس فرستنده تعریف نشده است", Mail_From(Nothing))
        End Sub

#Region "Settings"
        Friend Shared ReadOnly Property Setting_File As String
            Get
                Return Path.Combine(Host.Z_Dir("Email"), "Setting.ini")
            End Get
        End Property

        Friend Shared Function Setting(ByVal Key As String, Optional ByVal Def As String = "") As String
            Return Host.Z_Ini(Setting_File, Key, Def)
        End Function

        Friend Shared ReadOnly Property Pickup_Folder As String
            Get
                Return Host.Z_Folder(Setting("Pickup"), Path.Combine(Host.Z_Dir("Email"), "Pickup"))
            End Get
        End Property

        Friend Shared ReadOnly Property Inbox_Folder As String
            Get
                Return Host.Z_Folder(Setting("Inbox"), Path.Combine(Host.Z_Dir("Email"), "Inbox"))
            End Get
        End Property

        Friend Shared ReadOnly Property Recive_Folder As String
            Get
                Return Host.Z_Dir(Path.Combine("Email", "Recive"))
            End Get
        End Property

        ''' <summary>The sender's address: the user's own, else the general one. Name gets the display name.</summary>
        Friend Shared Function Mail_From(ByRef Name As String) As String
            Dim U As String = "User_" & Host.Z_Code_User() & "_"
            Name = Setting(U & "Name", Setting("Name"))
            Return Setting(U & "Email", Setting("From"))
        End Function
#End Region

#Region "Sending"
        ''' <summary>Opens the send box filled with what is given (any may be Nothing).</summary>
        Public Sub Send_One(ByVal MeForm As Form, ByVal Mail_Add As String, ByVal Subject As String, ByVal Body As String, ByVal Atach As ESH.Tools.Z_Atach.File_Atach())
            If Host.E_User IsNot Nothing AndAlso Not Host.E_User.Mdl_User_FormS("Frm_Email_Send") Then Exit Sub
            Using F As New Frm_Email_Send(Me, Mail_Add, Subject, Body, Atach)
                F.ShowDialog(MeForm)
            End Using
        End Sub

        ''' <summary>Sends a mail from the user's address (with the user's signature) and raises Send_Complete.</summary>
        Friend Function Send_Mail(ByVal M As ZE_Mail) As Boolean
            Dim Name As String = Nothing
            If String.IsNullOrEmpty(M.Mail_From) Then M.Mail_From = Mail_From(Name) : M.Mail_Name = Name
            Dim Sign As String = Setting("User_" & Host.Z_Code_User() & "_Sign")
            If Sign <> "" Then M.Mail_Body &= vbCrLf & vbCrLf & Sign.Replace("\n", vbCrLf)
            Dim Err As String = Nothing
            Z_Progress_Value_Send = 50
            Dim Ok As Boolean = M.Send(Err)
            Z_Progress_Value_Send = -1
            RaiseEvent Send_Complete(M, Not Ok, Err)
            Return Ok
        End Function
#End Region

#Region "Receiving"
        ''' <summary>Takes the mails of the inbox folder into Email_Recive; Done is told of each. Returns how many.</summary>
        Friend Function Recive_All(ByVal MeForm As Form, ByVal Done As Action(Of EMail)) As Integer
            If Host.E_Data Is Nothing Then Return 0
            Dim Files As String() = Directory.GetFiles(Inbox_Folder, "*.eml").OrderBy(Function(F) File.GetLastWriteTime(F)).ToArray
            Dim N As Integer = 0
            Try
                For i As Integer = 0 To Files.Length - 1
                    Z_Progress_Value_Recive = CInt(100 * i / Files.Length)
                    Dim M As EMail = EMail.Load(Files(i), Nothing)
                    Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                    P.Add("@From_Mail", SqlDbType.VarChar, Strings.Left(M.From, 200))
                    P.Add("@To_Mail", SqlDbType.VarChar, Strings.Left(M.To, 200))
                    P.Add("@Name_Mail", SqlDbType.NVarChar, Strings.Left(M.Name, 200))
                    P.Add("@Subject_Mail", SqlDbType.NVarChar, Strings.Left(M.Subject, 500))
                    P.Add("@Matn_Mail", SqlDbType.NVarChar, M.Body)
                    P.Add("@Date_Recive", SqlDbType.DateTime, M.Date)
                    If Not Host.E_Data.ExecuteNonquery(MeForm, "INSERT INTO Email_Recive (From_Mail,To_Mail,Name_Mail,Subject_Mail,Matn_Mail,Date_Recive) " &
                                                       "VALUES (@From_Mail,@To_Mail,@Name_Mail,@Subject_Mail,@Matn_Mail,@Date_Recive)", CommandType.Text, P.Params) Then Exit For
                    Dim Code As Long = CLng(Host.E_Data.Find_Data(MeForm, "SELECT MAX(Code_Mail) FROM Email_Recive"))
                    ' A file left from an earlier database under the same code gives way.
                    Dim Kept As String = Path.Combine(Recive_Folder, Code & ".eml")
                    If File.Exists(Kept) Then File.Delete(Kept)
                    If Directory.Exists(Path.Combine(Recive_Folder, CStr(Code))) Then Directory.Delete(Path.Combine(Recive_Folder, CStr(Code)), True)
                    File.Move(Files(i), Kept)
                    N += 1
                    RaiseEvent Email_Erja(Code, M.To)
                    If Done IsNot Nothing Then Done(M)
                Next
            Catch ex As Exception
                Host.Z_Err(ex, MeForm, "دریافت ایمیل")
            Finally
                Z_Progress_Value_Recive = -1
            End Try
            Lbl_Status.Text = "ایمیل: " & N & " ایمیل دریافت شد (" & Now.ToString("HH:mm") & ")"
            Return N
        End Function

        ''' <summary>A received mail by its Email_Recive code (from its kept .eml, else from the row). Nothing when missing.</summary>
        Friend Function Recive_Mail(ByVal Code_Mail As Long) As EMail
            Dim F As String = Path.Combine(Recive_Folder, Code_Mail & ".eml")
            If File.Exists(F) Then Return EMail.Load(F, Path.Combine(Recive_Folder, CStr(Code_Mail)))
            If Host.E_Data Is Nothing Then Return Nothing
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Code", SqlDbType.Int, Code_Mail)
            Dim DT As New DataTable
            If Not Host.E_Data.Open_Data(Me, DT, "SELECT From_Mail,To_Mail,Name_Mail,Subject_Mail,Matn_Mail,Date_Recive FROM Email_Recive WHERE Code_Mail = @Code", P.Params) OrElse DT.Rows.Count = 0 Then Return Nothing
            Dim R As DataRow = DT.Rows(0)
            Return New EMail With {.From = R(0).ToString, .To = R(1).ToString, .Name = R(2).ToString, .Subject = R(3).ToString, .Body = R(4).ToString,
                                   .Date = If(IsDBNull(R(5)), Now, CDate(R(5)))}
        End Function

        ''' <summary>Shows a received mail.</summary>
        Public Sub Email_Recive_Show(ByVal MeForm As Form, ByVal Code_Mail As Long)
            Dim M As EMail = Recive_Mail(Code_Mail)
            If M Is Nothing Then Host.Z_Msg("ایمیل " & Code_Mail & " یافت نشد", True) : Exit Sub
            Using F As New Frm_Email_View(Me, M)
                F.ShowDialog(MeForm)
            End Using
        End Sub

        ''' <summary>Raises Email_Andikator for a mail; True when the program registered it.</summary>
        Friend Function Andikator(ByVal M As EMail) As Boolean
            Dim IsSave As Boolean = False
            RaiseEvent Email_Andikator(M, IsSave)
            Return IsSave
        End Function

        ''' <summary>The name the program knows for an address (Z_Find_Email_String), "" when none.</summary>
        Friend Function Name_Of(ByVal Address As String) As String
            If String.IsNullOrEmpty(Z_Find_Email_String) OrElse Host.E_Data Is Nothing Then Return ""
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Email", SqlDbType.VarChar, Address)
            Dim DT As New DataTable
            If Host.E_Data.Open_Data(Me, DT, Z_Find_Email_String, P.Params, False) AndAlso DT.Rows.Count > 0 Then Return DT.Rows(0)(0).ToString
            Return ""
        End Function
#End Region
    End Class

End Namespace
