' Stand-in for the maker's ESH.Tools.Update_Sytetia: the check for a newer version on the update server. The maker's
' server can't be had: the server's address is the setting "Update=" of Setting/Server.ini (or what the caller gives),
' and "<address>/<product>.txt" holds the newest version on its first line and the setup file's address on the next.
' No address, no answer or no newer version: no update.
Imports System.IO
Imports System.Threading

Namespace ESH.Tools

    Public Class Update_Sytetia

        ''' <summary>Raised on the caller's thread when the check ends: a line telling of the newer version, or Nothing.</summary>
        Public Event Load_Version_Completed(ByVal Result_Version As String)

        Private ReadOnly Soft_Name, Version As String

        Public Sub New(ByVal Soft_Name As String, ByVal Version As String)
            Me.Soft_Name = Soft_Name
            Me.Version = Version
        End Sub

        ''' <summary>Checks the server in the background.</summary>
        Public Sub Load_Version()
            Dim Ctx As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext)
            Dim Soft As String = Soft_Name, Ver As String = Version
            Tasks.Task.Run(Sub()
                               Dim N As String() = Z_Check(Soft, Ver, "")
                               Dim Result As String = If(N Is Nothing, Nothing, "نسخه جدید " & N(0) & " آماده دریافت است")
                               Ctx.Post(Sub() RaiseEvent Load_Version_Completed(Result), Nothing)
                           End Sub)
        End Sub

        ''' <summary>The server's address: the one given, else the setting.</summary>
        Friend Shared Function Z_Url(ByVal URL As String) As String
            If Not String.IsNullOrEmpty(URL) Then Return URL.Trim
            Dim Ini As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Setting", "Server.ini")
            If Not File.Exists(Ini) Then Return ""
            For Each Line As String In File.ReadAllLines(Ini)
                Dim i As Integer = Line.IndexOf("="c)
                If i > 0 AndAlso Line.Substring(0, i).Trim.ToLowerInvariant = "update" Then Return Line.Substring(i + 1).Trim
            Next
            Return ""
        End Function

        ''' <summary>{newest version, setup file's address} when the server has a version newer than Version; else Nothing.</summary>
        Friend Shared Function Z_Check(ByVal Soft_Name As String, ByVal Version As String, ByVal URL As String) As String()
            Dim U As String = Z_Url(URL)
            If U = "" Then Return Nothing
            Try
                Dim Addr As New Uri(U.TrimEnd("/"c, "\"c) & "/" & Soft_Name & ".txt")
                Dim Lines As String()
                Using W As New Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
                    Lines = W.DownloadString(Addr).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                End Using
                Dim New_Ver, Cur_Ver As System.Version
                If Lines.Length = 0 OrElse Not System.Version.TryParse(Lines(0).Trim, New_Ver) OrElse Not System.Version.TryParse(Version, Cur_Ver) OrElse New_Ver <= Cur_Ver Then Return Nothing
                Return {Lines(0).Trim, If(Lines.Length > 1, New Uri(Addr, Lines(1).Trim).ToString, "")}
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

    End Class

End Namespace
