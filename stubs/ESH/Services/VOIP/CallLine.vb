' Stand-in for the maker's ESH.VOIP: CallLine (the telephone line box of the main window), Z_Asterisk (the Asterisk
' server it logs into) and Z_Contact (the caller's card the program fills). The Asterisk server is a plain stand-in,
' the folder <program folder>/VOIP:
'   Calls.txt     one line an action: time<TAB>LOGIN|LOGOFF|DIAL|INCOMING|HANGUP<TAB>extension<TAB>number<TAB>unique id
'   Incoming.txt  a number a line: calls coming in, rung on the line (once logged in) and then removed.
Imports System.IO
Imports System.Text
Imports ESH.Services

Namespace ESH.VOIP

    Public Class Z_Asterisk
        Inherits System.ComponentModel.Component

        Public Enum Status_Line
            Disconnect = 0
            Connect = 1
            Ringing = 2
            Talking = 3
        End Enum

        Public Property Line_Number As String
        Public Property Login As Boolean
        Public Property Status As Status_Line

        Friend Shared ReadOnly Property Folder As String
            Get
                Return Host.Z_Dir("VOIP")
            End Get
        End Property

        ''' <summary>Records an action at the server; returns the call's unique id.</summary>
        Friend Function Z_Log(ByVal Kar As String, ByVal Number As String, Optional ByVal UniqueId As String = Nothing) As String
            If UniqueId Is Nothing Then UniqueId = Now.ToString("yyyyMMddHHmmss") & "." & Guid.NewGuid.ToString("N").Substring(0, 6)
            File.AppendAllText(Path.Combine(Folder, "Calls.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Kar & vbTab & Line_Number & vbTab &
                               If(Number, "") & vbTab & UniqueId & Environment.NewLine, ESH.Services.Host.Utf8)
            Return UniqueId
        End Function

        ''' <summary>The next number calling in (taken from Incoming.txt); Nothing when none.</summary>
        Friend Function Z_Incoming() As String
            Dim F As String = Path.Combine(Folder, "Incoming.txt")
            If Not File.Exists(F) Then Return Nothing
            Dim L As List(Of String) = File.ReadAllLines(F, ESH.Services.Host.Utf8).Select(Function(x) x.Trim).Where(Function(x) x <> "").ToList
            If L.Count <= 1 Then File.Delete(F) Else File.WriteAllLines(F, L.Skip(1), ESH.Services.Host.Utf8)
            Return L.FirstOrDefault
        End Function
    End Class

    Public Class Z_Contact
        Public TelNumber As String
        ''' <summary>The kind of record the number belongs to (the program's Z_SH.Noe_SMA value).</summary>
        Public Noe_CRM As Object
        Public Code_CRM As Long
        Public Name_Soft As String
        Public Color_Soft As Color = SystemColors.Control
        Public Stars As Object
        Public Date_Tavalod As Object
        Public Onvan As Object
        Public Name_Contact As Object
        Public Desc As String
        Public Price_Mande As Object
        Public Pic_My As Image
    End Class

    Public Class CallLine
        Inherits UserControl

        Public Event Call_Save(ByVal Sender As Object, ByVal Tel_Number As String, ByVal UniqueId As String)
        ''' <summary>Asks the program to fill the card of a number (TelNumber is set).</summary>
        Public Event Find_Number(ByVal MeForm As Form, ByVal MyContact As Z_Contact)

        Public Property Asterisk As Z_Asterisk
        Public Property Line_Number As String
        ''' <summary>Dialled before an outside number (e.g. 9 for the outside line).</summary>
        Public Property Pish_Code As String
        ''' <summary>The area code of the line; a number starting with it is dialled without it.</summary>
        Public Property Zip_Code As String

        Private ReadOnly Lbl_Status As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly Lbl_Contact As New Label With {.Dock = DockStyle.Top, .Height = 62, .TextAlign = ContentAlignment.TopRight}
        Private ReadOnly Pic As New PictureBox With {.Dock = DockStyle.Left, .Width = 62, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly txt_Number As New TextBox With {.Dock = DockStyle.Fill, .RightToLeft = RightToLeft.No}
        Private ReadOnly Lst_Log As New ListBox With {.Dock = DockStyle.Fill}
        Private WithEvents Tim As New Timer With {.Interval = 2000}
        Private Extention As String, Cur_Number As String, Cur_Id As String

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            BorderStyle = BorderStyle.FixedSingle
            Size = New Size(318, 257)
            Dim Bar As New Panel With {.Dock = DockStyle.Top, .Height = 26}
            Dim B_Call As New Button With {.Text = "تماس", .Dock = DockStyle.Right, .Width = 60}
            Dim B_End As New Button With {.Text = "پایان", .Dock = DockStyle.Right, .Width = 60}
            AddHandler B_Call.Click, Sub(s, e) If txt_Number.Text.Trim <> "" Then Z_Dial(txt_Number.Text.Trim)
            AddHandler B_End.Click, Sub(s, e) Z_Hangup()
            Bar.Controls.AddRange(New Control() {txt_Number, B_End, B_Call})
            Lbl_Contact.Controls.Add(Pic)
            Controls.AddRange(New Control() {Lst_Log, Bar, Lbl_Contact, Lbl_Status})
            Status = Z_Asterisk.Status_Line.Disconnect
        End Sub

        Public Property Logs_Visible As Boolean
            Get
                Return Lst_Log.Visible
            End Get
            Set(ByVal value As Boolean)
                Lst_Log.Visible = value
            End Set
        End Property

        Private _Status As Z_Asterisk.Status_Line
        Public Property Status As Z_Asterisk.Status_Line
            Get
                Return _Status
            End Get
            Set(ByVal value As Z_Asterisk.Status_Line)
                _Status = value
                If Asterisk IsNot Nothing Then Asterisk.Status = value
                Lbl_Status.Text = "خط " & If(Extention, "") & ": " & {"قطع", "آماده", "در حال زنگ", "در حال مکالمه"}(CInt(value))
            End Set
        End Property

        Private Sub Z_Log(ByVal Matn As String)
            Lst_Log.Items.Insert(0, Now.ToString("HH:mm") & " " & Matn)
        End Sub

        ''' <summary>Logs the extension into the Asterisk server (the stand-in) and starts listening for calls.</summary>
        Public Sub Connect(ByVal Extention As Object, ByVal Host_Name As String, ByVal Port As Object, ByVal UserName As String, ByVal Password As String,
                           ByVal City As String, ByVal Pre As String, ByVal SIPType As String)
            If Asterisk Is Nothing Then Asterisk = New Z_Asterisk
            Me.Extention = Convert.ToString(Extention)
            If Zip_Code = Nothing Then Zip_Code = City
            If Pish_Code = Nothing Then Pish_Code = Pre
            Line_Number = Me.Extention : Asterisk.Line_Number = Me.Extention
            Asterisk.Z_Log("LOGIN", SIPType & "/" & Host_Name & ":" & Convert.ToString(Port) & "/" & UserName)
            Asterisk.Login = True
            Status = Z_Asterisk.Status_Line.Connect
            Z_Log("اتصال به " & Host_Name)
            Tim.Enabled = True
        End Sub

        Public Sub Logoff()
            Tim.Enabled = False
            If Asterisk Is Nothing OrElse Not Asterisk.Login Then Exit Sub
            Z_Hangup()
            Asterisk.Z_Log("LOGOFF", "")
            Asterisk.Login = False
            Status = Z_Asterisk.Status_Line.Disconnect
        End Sub

        ''' <summary>Calls one of the numbers (the user picks when there are several). False when nothing was dialled.</summary>
        Public Function Z_Call(ByVal Name_CRM As String, ByVal Tel1 As String, ByVal Tel2 As String, ByVal Fax As String, ByVal Mobile As String) As Boolean
            If Asterisk Is Nothing OrElse Not Asterisk.Login Then Host.Z_Msg("خط تلفن به مرکز تلفن متصل نیست", True) : Return False
            Dim Numbers As String() = {Tel1, Tel2, Mobile, Fax}.Select(Function(x) If(x, "").Trim).Where(Function(x) x <> "").Distinct.ToArray
            If Numbers.Length = 0 Then Host.Z_Msg("شماره ای برای " & Name_CRM & " ثبت نشده است", True) : Return False
            Dim Number As String = Numbers(0)
            If Numbers.Length > 1 Then
                Using F As New Form, L As New ListBox With {.Dock = DockStyle.Fill}
                    Host.Z_Form(F, "Frm_Call", "تماس با " & Name_CRM, 260, 160)
                    L.Items.AddRange(Numbers)
                    L.SelectedIndex = 0
                    F.Controls.Add(L) : L.BringToFront()
                    Host.Z_Buttons(F, "تماس", New EventHandler(Sub(s, e) F.DialogResult = DialogResult.OK), "انصراف", New EventHandler(Sub(s, e) F.Close()))
                    AddHandler L.DoubleClick, Sub(s, e) F.DialogResult = DialogResult.OK
                    If F.ShowDialog(FindForm()) <> DialogResult.OK Then Return False
                    Number = CStr(L.SelectedItem)
                End Using
            End If
            Z_Dial(Number, Name_CRM)
            Return True
        End Function

        Private Sub Z_Dial(ByVal Number As String, Optional ByVal Name As String = Nothing)
            Z_Hangup()
            Dim Dial As String = Number
            If Zip_Code <> Nothing AndAlso Dial.StartsWith(Zip_Code) AndAlso Dial.Length > Zip_Code.Length + 4 Then Dial = Dial.Substring(Zip_Code.Length)
            Cur_Number = Number
            Cur_Id = Asterisk.Z_Log("DIAL", If(Pish_Code, "") & Dial)
            Status = Z_Asterisk.Status_Line.Talking
            Z_Log("تماس با " & If(Name, Number) & " (" & Number & ")")
            Z_Show(Number)
        End Sub

        Private Sub Z_Show(ByVal Number As String)
            Dim C As New Z_Contact With {.TelNumber = Number}
            RaiseEvent Find_Number(FindForm(), C)
            Lbl_Contact.Text = Number & vbCrLf & Convert.ToString(C.Onvan) & " " & Convert.ToString(C.Name_Contact) & If(C.Name_Soft <> "", " (" & C.Name_Soft & ")", "") &
                               vbCrLf & If(C.Desc, "") & If(Val(Convert.ToString(C.Stars)) > 0, vbCrLf & New String("★"c, CInt(Val(Convert.ToString(C.Stars)))), "")
            Lbl_Contact.BackColor = C.Color_Soft
            Pic.Image = C.Pic_My
        End Sub

        ''' <summary>Ends the current call, if any, and asks the program to record it.</summary>
        Private Sub Z_Hangup()
            If Cur_Id Is Nothing Then Exit Sub
            Dim Number As String = Cur_Number, Id As String = Cur_Id
            Cur_Id = Nothing : Cur_Number = Nothing
            Asterisk.Z_Log("HANGUP", Number, Id)
            Status = Z_Asterisk.Status_Line.Connect
            Z_Log("پایان تماس " & Number)
            RaiseEvent Call_Save(Me, Number, Id)
        End Sub

        Private Sub Tim_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tim.Tick
            If Asterisk Is Nothing OrElse Not Asterisk.Login OrElse Cur_Id IsNot Nothing Then Exit Sub
            Dim Number As String = Asterisk.Z_Incoming()
            If Number Is Nothing Then Exit Sub
            Cur_Number = Number
            Cur_Id = Asterisk.Z_Log("INCOMING", Number)
            Status = Z_Asterisk.Status_Line.Ringing
            Z_Log("تماس ورودی از " & Number)
            Z_Show(Number)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Tim.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
