' Stand-in for the maker's ESH.Tools.frm_FTP_Back: backs the program's database up (E_Back) and sends the file to an
' FTP server chosen from the FTP_Server list (the program opens that list when Panel_SMA is raised); the sent file's
' name begins with the branch prefix. The server is reached as frm_FTP_Server describes.
Imports System.IO

Namespace ESH.Tools

    Public Class frm_FTP_Back
        Inherits System.Windows.Forms.Form

        ''' <summary>Raised to have the user choose a server; xCode gets the chosen Code_FTP (0: none).</summary>
        Public Event Panel_SMA(ByVal Sender As Object, ByRef xCode As Long)

        Public Property E_Back As ESH.Data.BackUP

        Private ReadOnly Prefix As String
        Private Code_FTP As Long
        Private ReadOnly lblServer As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly lblState As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New(ByVal Prefix As String)
            Me.Prefix = If(Prefix, "")
            Name = "Frm_FTP_Back"
            Text = "پشتيبانگيري بر روی سرور FTP"
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            Size = New Size(460, 220)
            Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40}
            Dim Cmd_Server As New Button With {.Text = "انتخاب سرور", .AutoSize = True}
            Dim Cmd_Back As New Button With {.Text = "پشتیبانگیری و ارسال", .AutoSize = True}
            Dim Cmd_Close As New Button With {.Text = "بستن", .AutoSize = True, .DialogResult = DialogResult.Cancel}
            Bar.Controls.AddRange(New Control() {Cmd_Back, Cmd_Server, Cmd_Close})
            AddHandler Cmd_Server.Click, AddressOf Cmd_Server_Click
            AddHandler Cmd_Back.Click, AddressOf Cmd_Back_Click
            Controls.Add(lblState)
            Controls.Add(lblServer)
            Controls.Add(Bar)
            CancelButton = Cmd_Close
            AddHandler Load, Sub()
                                 Dim DT As DataTable = Z_Table(Me, "SELECT TOP 1 Code_FTP FROM FTP_Server WHERE BGN > 0 ORDER BY Code_FTP")
                                 Z_Set_Server(If(DT.Rows.Count = 0, 0, CLng(DT.Rows(0)(0))))
                             End Sub
        End Sub

        Private Sub Z_Set_Server(ByVal Code As Long)
            Code_FTP = Code
            Dim S As String() = If(Code > 0, frm_FTP_Server.Z_Server(Me, Code), Nothing)
            If S Is Nothing Then Code_FTP = 0
            lblServer.Text = "سرور: " & If(S Is Nothing, "(انتخاب نشده)", S(0) & "  -  " & S(1))
        End Sub

        Private Sub Cmd_Server_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim Code As Long = 0
            RaiseEvent Panel_SMA(Me, Code)
            If Code > 0 Then Z_Set_Server(Code)
        End Sub

        Private Sub Cmd_Back_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Code_FTP = 0 Then Z_Msg("ابتدا سرور FTP را انتخاب کنید", ESH.Error.ESH_Error.Noe_Msgbox.Warning) : Exit Sub
            If E_Back Is Nothing OrElse E_Data Is Nothing Then Exit Sub
            Dim S As String() = frm_FTP_Server.Z_Server(Me, Code_FTP)
            lblState.Text = "در حال پشتیبانگیری..."
            Cursor = Cursors.WaitCursor
            Refresh()
            Try
                Dim Bak As String = E_Back.BackUp_Auto(Me, E_Data.db_Name, False, Nothing)
                If Bak = "" Then lblState.Text = "پشتیبانگیری انجام نشد" : Exit Sub
                If Not File.Exists(Bak) Then lblState.Text = "فایل پشتیبان روی سرور بانک اطلاعاتی ساخته شد و از این سیستم در دسترس نیست" & vbCrLf & Bak : Exit Sub
                lblState.Text = "در حال ارسال..."
                Refresh()
                Dim Remote As String = If(Prefix <> "", Prefix & "_", "") & Path.GetFileName(Bak)
                frm_FTP_Server.Z_Upload(S(1), S(2), S(3), Bak, Remote)
                lblState.Text = "فایل " & Remote & " به سرور " & S(0) & " ارسال شد"
            Catch ex As Exception
                lblState.Text = "ارسال به سرور انجام نشد" & vbCrLf & ex.Message
            Finally
                Cursor = Cursors.Default
            End Try
        End Sub

    End Class

End Namespace
