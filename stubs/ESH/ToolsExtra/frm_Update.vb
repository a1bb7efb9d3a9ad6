' Stand-in for the maker's ESH.Tools.frm_Update: the update window: the product, its version, the lock's date and
' serial, the newest version on the update server (see Update_Sytetia) and, when newer, fetching and starting its
' setup; the window then closes with Ignore and the program ends so the setup can replace it.
Imports System.IO

Namespace ESH.Tools

    Public Class frm_Update
        Inherits System.Windows.Forms.Form

        Private ReadOnly Soft_Name, Version, URL As String
        Private ReadOnly lblState As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly Cmd_Install As New Button With {.Text = "دریافت و نصب", .AutoSize = True, .Enabled = False}
        Private Setup_Url As String = ""

        Public Sub New(ByVal Soft_Name As String, ByVal Version As String, ByVal Lock_Date As String, ByVal Serial As String,
                       ByVal Form_BackColor As Color, ByVal Cmd_BackColor As Color, ByVal URL As String)
            Me.Soft_Name = Soft_Name
            Me.Version = Version
            Me.URL = URL
            Name = "Frm_Update"
            Text = "بروزرسانی از سایت"
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            Size = New Size(440, 260)
            BackColor = Form_BackColor
            Dim Info As New Label With {.Dock = DockStyle.Top, .Height = 100, .Padding = New Padding(10),
                                        .Text = "نرم افزار: " & Soft_Name & vbCrLf & "نسخه فعلی: " & Version & vbCrLf &
                                                "تاریخ قفل: " & Lock_Date & vbCrLf & "شماره سریال: " & Serial}
            Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40}
            Dim Cmd_Check As New Button With {.Text = "بررسی دوباره", .AutoSize = True}
            Dim Cmd_Close As New Button With {.Text = "بستن", .AutoSize = True, .DialogResult = DialogResult.Cancel}
            For Each B As Button In {Cmd_Install, Cmd_Check, Cmd_Close}
                B.BackColor = Cmd_BackColor
                Bar.Controls.Add(B)
            Next
            AddHandler Cmd_Check.Click, Sub() Z_Check()
            AddHandler Cmd_Install.Click, AddressOf Cmd_Install_Click
            Controls.Add(lblState)
            Controls.Add(Info)
            Controls.Add(Bar)
            CancelButton = Cmd_Close
            AddHandler Shown, Sub() Z_Check()
        End Sub

        Private Sub Z_Check()
            lblState.Text = "در حال بررسی سرور بروزرسانی..."
            Cursor = Cursors.WaitCursor
            Refresh()
            Dim N As String() = Update_Sytetia.Z_Check(Soft_Name, Version, URL)
            Cursor = Cursors.Default
            Setup_Url = If(N Is Nothing, "", N(1))
            Cmd_Install.Enabled = Setup_Url <> ""
            If N Is Nothing Then
                lblState.Text = "نسخه جدیدی یافت نشد؛ نرم افزار به روز است"
            Else
                lblState.Text = "نسخه جدید " & N(0) & " آماده دریافت است"
            End If
        End Sub

        Private Sub Cmd_Install_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim U As New Uri(Setup_Url)
            Dim File_Name As String = Path.Combine(Path.GetTempPath, Path.GetFileName(U.LocalPath))
            Try
                lblState.Text = "در حال دریافت..."
                Cursor = Cursors.WaitCursor
                Refresh()
                Using W As New Net.WebClient
                    W.DownloadFile(U, File_Name)
                End Using
                Process.Start(New ProcessStartInfo(File_Name) With {.UseShellExecute = True})
                DialogResult = DialogResult.Ignore
            Catch ex As Exception
                lblState.Text = "دریافت نسخه جدید انجام نشد" & vbCrLf & ex.Message
            Finally
                Cursor = Cursors.Default
            End Try
        End Sub

    End Class

End Namespace
