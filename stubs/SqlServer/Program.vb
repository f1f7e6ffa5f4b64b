' A stand-in for SQL Server: the TDS listener on 127.0.0.1 that runs T-SQL on PostgreSQL.
' Usage: SqlServerStandIn.exe [--port N] [--pg "Host=…;Port=…;Username=…"]
' Settings when not given as arguments: SQLSERVER_PORT, SQLSERVER_PG (environment) or the appSettings
' Port and PostgreSQL of SqlServerStandIn.exe.config; defaults 1433 and Host=127.0.0.1;Port=54329;Username=postgres.
Imports System.Configuration

Public Module Program
    Public Function Main(args As String()) As Integer
        Dim port = Setting(args, "--port", "SQLSERVER_PORT", "Port", "1433")
        Catalog.PgConnectionString = Setting(args, "--pg", "SQLSERVER_PG", "PostgreSQL", Catalog.PgConnectionString)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(port))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & port)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim c As New Connection(client)
            Dim t As New Thread(AddressOf c.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    Private Function Setting(args As String(), flag As String, env As String, key As String, def As String) As String
        Dim i = Array.IndexOf(args, flag)
        If i >= 0 AndAlso i + 1 < args.Length Then Return args(i + 1)
        If flag = "--port" AndAlso args.Length = 1 AndAlso IsNumeric(args(0)) Then Return args(0)
        Dim e = Environment.GetEnvironmentVariable(env)
        If Not String.IsNullOrEmpty(e) Then Return e
        Dim s = ConfigurationManager.AppSettings(key)
        If Not String.IsNullOrEmpty(s) Then Return s
        Return def
    End Function
End Module
