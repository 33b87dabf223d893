' The SQL Server stand-in. It stands in for Microsoft SQL Server, which can't be had here: a TCP
' server on 127.0.0.1 (port 1433) speaking TDS 7.x to System.Data.SqlClient, which hands every
' statement on to PostgreSQL through Npgsql (TSql.vb rewrites the T-SQL that PostgreSQL does not
' take). builtins.sql holds the SQL Server functions that PostgreSQL lacks.
'   dotnet SqlServer.dll [--port 1433] [--pghost 127.0.0.1] [--pgport 5432] [--log]

Module Program
    Function Main(ByVal args As String()) As Integer
        Dim port As Integer = 1433
        Dim pgHost As String = "127.0.0.1"
        Dim pgPort As Integer = 5432
        Dim log As Boolean = False
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--port" : i += 1 : port = Integer.Parse(args(i))
                Case "--pghost" : i += 1 : pgHost = args(i)
                Case "--pgport" : i += 1 : pgPort = Integer.Parse(args(i))
                Case "--log" : log = True
                Case Else
                    Console.Error.WriteLine("usage: SqlServer [--port N] [--pghost HOST] [--pgport N] [--log]")
                    Return 2
            End Select
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & port & ", PostgreSQL at " & pgHost & ":" & pgPort)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim session As New Session(client, pgHost, pgPort, log)
            Dim t As New Threading.Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
