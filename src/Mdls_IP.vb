''' <summary>
''' Network address helpers. GetExternalIP asks a remote HTTP endpoint for this machine's public
''' address, using a WebClient subclass that applies a timeout chosen by the caller.
''' </summary>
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


    ''' <summary>
    ''' Returns the response body unchanged as the address; the timeout is in milliseconds, and a
    ''' timeout or HTTP error comes back as a WebException from DownloadString.
    ''' </summary>
    Function GetExternalIP(ByVal pTimeOutMiliSeconds As Integer) As String
        Using wc As New TimeoutWebClient(pTimeOutMiliSeconds)
            Dim ip As String = wc.DownloadString("http://automation.whatismyip.com/n09230945.asp")
            Return ip
        End Using
    End Function

    Private Class TimeoutWebClient
        Inherits System.Net.WebClient
        Private ReadOnly mTimeOut As Integer
        Public Sub New(ByVal pTimeOut As Integer)
            mTimeOut = pTimeOut
        End Sub
        ''' <summary>
        ''' Sets Timeout on every request, and ReadWriteTimeout as well on HTTP requests, so both
        ''' waiting for the response and reading its body are limited.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal address As System.Uri) As System.Net.WebRequest
            Dim req As System.Net.WebRequest = MyBase.GetWebRequest(address)
            req.Timeout = mTimeOut
            Dim httpReq As System.Net.HttpWebRequest = TryCast(req, System.Net.HttpWebRequest)
            If httpReq IsNot Nothing Then httpReq.ReadWriteTimeout = mTimeOut
            Return req
        End Function
    End Class


End Class
