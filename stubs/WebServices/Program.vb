' Stand-in for the hosts of the two outside web services (ASP.NET .asmx over SOAP 1.1): one HttpListener on
' loopback answers /Madad.asmx (the national needy registry) on the first port and /WS_Data.asmx (the
' branches' sync server) on the second. Usage: WebServices <registry port> <sync port> [process id: end with it]
Imports System.Net

Module Program
    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 OrElse Val(args(0)) <= 0 OrElse Val(args(1)) <= 0 Then
            Console.Error.WriteLine("usage: WebServices <registry port> <sync port>")
            Return 2
        End If
        If args.Length > 2 Then
            Dim Parent = Process.GetProcessById(CInt(args(2)))
            Dim Watch As New Threading.Thread(Sub()
                                                   Parent.WaitForExit()
                                                   Environment.Exit(0)
                                               End Sub) With {.IsBackground = True}
            Watch.Start()
        End If
        Dim Madad As New Madad_Service, Sync As New Sync_Service
        Dim L As New HttpListener
        For Each Port In {CInt(args(0)), CInt(args(1))}
            ' The program's settings name the services by "localhost"; both names are the loopback address.
            L.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            L.Prefixes.Add("http://localhost:" & Port & "/")
        Next
        L.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CInt(args(0)) & " (Madad.asmx) and 127.0.0.1:" & CInt(args(1)) & " (WS_Data.asmx)")
        Do
            Dim C = L.GetContext()
            Try
                Dim Path = C.Request.Url.AbsolutePath.ToLowerInvariant, Port = C.Request.LocalEndPoint.Port
                If Port = CInt(args(0)) AndAlso Path.EndsWith("/madad.asmx") Then
                    Soap_Call.Serve(C, AddressOf Madad.Answer)
                ElseIf Port = CInt(args(1)) AndAlso Path.EndsWith("/ws_data.asmx") Then
                    Soap_Call.Serve(C, AddressOf Sync.Answer)
                Else
                    C.Response.StatusCode = 404
                    C.Response.Close()
                End If
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
                Try : C.Response.Abort() : Catch : End Try
            End Try
        Loop
    End Function
End Module
