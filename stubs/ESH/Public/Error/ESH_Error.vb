' Stand-in for the maker's ESH.Error.ESH_Error: the Persian right-to-left message box, input box and the error box with its log file.
Imports System.IO

Namespace ESH.[Error]

    Public Class ESH_Error

        ''' <summary>Kinds of message: the icon and the buttons shown when Noe_Button leaves them to the kind.</summary>
        Public Enum Noe_Msgbox
            Information = 0
            Alert = 1
            Warning = 2
            Yes_No = 3
            YesNo = 4
            Wrrning_Yes_No = 5
            Error_Box = 6
            vbYesNoCancel = 7
            Plus_Msg = 8
            Reload = 9
            MsOkOnly = 10
            msgStop = 11
            No = 12
            MsgBoxYes_No = Yes_No
            YsNo = Yes_No
            msgQh_yesno = Yes_No
            vbYesNo = Yes_No
            vbYes_No = Yes_No
            vbYes_vbNo = Yes_No
            Warning_Yes_No = Wrrning_Yes_No
            Enm_Eror = Error_Box
            خطا = Error_Box
        End Enum

        ''' <summary>Buttons asked for; Default/None/Button1/No leave them to the kind (Button1/No pick the default button).</summary>
        Public Enum Noe_Button
            [Default] = 0
            None = 0
            OK = 1
            Enm_Ok = 1
            OkCancel = 2
            YesNo = 3
            Button1 = 4
            No = 5
        End Enum

        ''' <summary>For tests: when set, message and input boxes are not shown; this answers them. Nothing in the program sets it.</summary>
        Public Shared AutoAnswer As Func(Of String, DialogResult)
        ''' <summary>The last message the user was told (message box, error box or input prompt).</summary>
        Public Shared Property Last_Message As String

        Private ReadOnly E_Public As ESH.Public.Poblic
        Private ReadOnly Log_File As String

        Public Sub New(ByVal E_Public As ESH.Public.Poblic, ByVal Log_File As String)
            Me.E_Public = E_Public
            Me.Log_File = If(Log_File, "").Replace("\"c, Path.DirectorySeparatorChar)
        End Sub

        ''' <summary>Shows a modal Persian message box and returns the button pressed (OK for a plain message).</summary>
        Public Function MDL_MsgBox(ByVal Message As String, Optional ByVal Noe_Msgbox As ESH_Error.Noe_Msgbox = ESH_Error.Noe_Msgbox.Information,
                                   Optional ByVal Title As String = "", Optional ByVal Button As Noe_Button = Noe_Button.Default) As MsgBoxResult
            Dim Btn As MessageBoxButtons = MessageBoxButtons.OK
            Dim Icon As Icon = SystemIcons.Information
            Select Case Noe_Msgbox
                Case ESH_Error.Noe_Msgbox.Alert, ESH_Error.Noe_Msgbox.Warning : Icon = SystemIcons.Warning
                Case ESH_Error.Noe_Msgbox.Error_Box, ESH_Error.Noe_Msgbox.msgStop, ESH_Error.Noe_Msgbox.No : Icon = SystemIcons.Error
                Case ESH_Error.Noe_Msgbox.Yes_No, ESH_Error.Noe_Msgbox.YesNo : Icon = SystemIcons.Question : Btn = MessageBoxButtons.YesNo
                Case ESH_Error.Noe_Msgbox.Wrrning_Yes_No : Icon = SystemIcons.Warning : Btn = MessageBoxButtons.YesNo
                Case ESH_Error.Noe_Msgbox.vbYesNoCancel : Icon = SystemIcons.Question : Btn = MessageBoxButtons.YesNoCancel
            End Select
            Select Case Button
                Case Noe_Button.OK : Btn = MessageBoxButtons.OK
                Case Noe_Button.OkCancel : Btn = MessageBoxButtons.OKCancel
                Case Noe_Button.YesNo : Btn = MessageBoxButtons.YesNo
            End Select
            Last_Message = Message
            If AutoAnswer IsNot Nothing Then Return CType(AutoAnswer(Message), MsgBoxResult)
            Using Frm As New Frm_Msg(Message, If(Title, ""), Icon, Btn, Button = Noe_Button.No)
                Return CType(Frm.ShowDialog(Z_Owner(Nothing)), MsgBoxResult)
            End Using
        End Function

        ''' <summary>Shows an error (when IS_Show) and appends it, with the time, to the log file.</summary>
        Public Sub Error_Box(ByVal ex As Exception, Optional ByVal Meform As Object = Nothing, Optional ByVal IS_Show As Boolean = True,
                             Optional ByVal Text As String = "", Optional ByVal Desc As String = "")
            Z_Error(If(ex Is Nothing, "", ex.GetType.Name & ": " & ex.Message), Meform, IS_Show, Text, Desc)
        End Sub

        ''' <summary>The same for an error caught with On Error (Err).</summary>
        Public Sub Error_Box(ByVal xErr As ErrObject, Optional ByVal Meform As Object = Nothing, Optional ByVal Text As String = "",
                             Optional ByVal IS_Show As Boolean = True, Optional ByVal Desc As String = "")
            Z_Error(If(xErr Is Nothing, "", xErr.Number & ": " & xErr.Description), Meform, IS_Show, Text, Desc)
        End Sub

        Private Sub Z_Error(ByVal Matn As String, ByVal Meform As Object, ByVal IS_Show As Boolean, ByVal Text As String, ByVal Desc As String)
            Dim Form_Name As String = ""
            If TypeOf Meform Is Control Then Form_Name = CType(Meform, Control).Name
            Try
                If Log_File <> "" Then
                    Dim Dir As String = Path.GetDirectoryName(Log_File)
                    If Dir <> "" Then Directory.CreateDirectory(Dir)
                    File.AppendAllText(Log_File, Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Form_Name & vbTab & Text & vbTab &
                                       Matn.Replace(vbCrLf, " ").Replace(vbLf, " ") & If(Desc <> "", vbTab & Desc, "") & Environment.NewLine)
                End If
            Catch ioEx As Exception
            End Try
            If IS_Show Then MDL_MsgBox("خطا در اجرای عملیات" & If(Text <> "", " (" & Text & ")", "") & vbCrLf & Matn, Noe_Msgbox.Error_Box, "خطا")
        End Sub

        ''' <summary>Tells the user a required field is empty and puts the focus on it.</summary>
        Public Sub EmptyError(ByVal xControl As Control, ByVal Caption As String, Optional ByVal Desc As String = "")
            MDL_MsgBox("لطفا " & Trim(Caption) & " را وارد کنید" & If(Desc <> "", vbCrLf & Desc, ""), Noe_Msgbox.Warning, "اطلاعات ناقص")
            If xControl IsNot Nothing AndAlso xControl.CanFocus Then xControl.Focus()
        End Sub

        ''' <summary>Asks for a line of text; Nothing when cancelled. IS_Number takes digits only, IS_Must refuses an empty answer.</summary>
        Public Function Input_Box(ByVal Prompt As String, Optional ByVal Title As String = "", Optional ByVal Default_Text As String = "",
                                  Optional ByVal IS_Number As Boolean = False, Optional ByVal IS_Must As Boolean = False) As String
            Last_Message = Prompt
            If AutoAnswer IsNot Nothing Then Return If(AutoAnswer(Prompt) = DialogResult.OK, If(Default_Text, ""), Nothing)
            Using Frm As New Frm_Msg(Prompt, If(Title, ""), SystemIcons.Question, MessageBoxButtons.OKCancel, False)
                Dim Txt As New TextBox With {.Text = If(Default_Text, ""), .Dock = DockStyle.Bottom, .RightToLeft = RightToLeft.Yes}
                Frm.Controls.Add(Txt)
                Txt.BringToFront()
                If IS_Number Then AddHandler Txt.KeyPress, Sub(s, e) e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar))
                If IS_Must Then AddHandler Frm.FormClosing, Sub(s, e) e.Cancel = (Frm.DialogResult = DialogResult.OK AndAlso Txt.Text.Trim = "")
                If Frm.ShowDialog(Z_Owner(Nothing)) <> DialogResult.OK Then Return Nothing
                Return Txt.Text
            End Using
        End Function

        Private Shared Function Z_Owner(ByVal Meform As Object) As IWin32Window
            Dim F As Form = TryCast(Meform, Form)
            If F Is Nothing Then F = Form.ActiveForm
            If F IsNot Nothing AndAlso F.Visible AndAlso Not F.IsDisposed Then Return F
            Return Nothing
        End Function

        ''' <summary>The message box window: right to left, an icon, the text and the buttons.</summary>
        Public Class Frm_Msg
            Inherits Form

            Public Sub New(ByVal Message As String, ByVal Title As String, ByVal Icon As Icon, ByVal Btn As MessageBoxButtons, ByVal Default_No As Boolean)
                Text = Title
                RightToLeft = RightToLeft.Yes
                RightToLeftLayout = True
                FormBorderStyle = FormBorderStyle.FixedDialog
                MaximizeBox = False : MinimizeBox = False : ShowInTaskbar = False
                StartPosition = FormStartPosition.CenterParent
                Font = New Font("Tahoma", 9)
                ClientSize = New Size(380, 140)
                Dim Pic As New PictureBox With {.Image = Icon.ToBitmap, .Size = New Size(40, 40), .Location = New Point(330, 15), .SizeMode = PictureBoxSizeMode.CenterImage}
                Dim Lbl As New Label With {.Text = Message, .Location = New Point(10, 10), .Size = New Size(315, 85), .TextAlign = ContentAlignment.MiddleRight}
                Dim Pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(5)}
                Controls.AddRange(New Control() {Pic, Lbl, Pnl})
                Dim Answers As DialogResult()
                Select Case Btn
                    Case MessageBoxButtons.OKCancel : Answers = {DialogResult.OK, DialogResult.Cancel}
                    Case MessageBoxButtons.YesNo : Answers = {DialogResult.Yes, DialogResult.No}
                    Case MessageBoxButtons.YesNoCancel : Answers = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                    Case Else : Answers = {DialogResult.OK}
                End Select
                For Each A As DialogResult In Answers
                    Dim B As New Button With {.Text = Z_Caption(A), .DialogResult = A, .Name = "Cmd_" & A.ToString, .Width = 80}
                    Pnl.Controls.Add(B)
                    If A = DialogResult.Cancel OrElse A = DialogResult.No OrElse Answers.Length = 1 Then CancelButton = B
                Next
                Dim First As Button = CType(Pnl.Controls(If(Default_No AndAlso Answers.Length > 1, 1, 0)), Button)
                AcceptButton = First
                ActiveControl = First
            End Sub

            Private Shared Function Z_Caption(ByVal A As DialogResult) As String
                Select Case A
                    Case DialogResult.Yes : Return "بله"
                    Case DialogResult.No : Return "خیر"
                    Case DialogResult.Cancel : Return "انصراف"
                    Case Else : Return "تایید"
                End Select
            End Function
        End Class

    End Class

End Namespace
