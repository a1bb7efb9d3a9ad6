' Stand-in for SQL Server: listens on loopback and serves each TDS connection on its own thread.
' Usage: SqlServer <tds-port> <postgres-connection-string>
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer <tds-port> <postgres-connection-string>")
            Return 2
        End If
        Dim port = Integer.Parse(args(0))
        ' the details of a PostgreSQL error (the duplicate key...) go into the message, as SQL Server writes them
        Session.ConnString = args(1) & ";Include Error Detail=true"
        Compat.Setup(Session.ConnString)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start(100)
        Console.WriteLine("SqlServer stand-in listening on " & listener.LocalEndpoint.ToString())
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(AddressOf New Session(client).Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
