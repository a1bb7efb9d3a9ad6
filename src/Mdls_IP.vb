Public Class Mdls_IP


    Function Find_IP()
        Dim hostname = System.Net.Dns.GetHostName
        Dim ipentry As System.Net.IPHostEntry
        Dim i As Integer
        ipentry = System.Net.Dns.GetHostEntry(hostname)
        Dim iplist() As System.Net.IPAddress
        iplist = ipentry.AddressList
        For i = 0 To iplist.Length - 1
            If iplist(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
            End If
        Next
        Return ""
    End Function


    Function GetExternalIP(ByVal pTimeOutMiliSeconds As Integer) As String
        Dim wc As New System.Net.WebClient()
        Dim ip As String = wc.DownloadString("http://automation.whatismyip.com/n09230945.asp")
        Return ip
    End Function


End Class
