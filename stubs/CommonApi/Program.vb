' A stand-in for the common web API that the program reads through GetNkyCommonTodofukenApi (010) at the
' registry value SystemInfo\CommonApiUrl (e.g. http://127.0.0.1:8090/api/commonwebapi/).
' Start: mono CommonApiStandIn.exe [--port N] [--data FILE]  (or COMMONAPI_PORT / COMMONAPI_DATA)

Public Module Program

    Public Function Main(ByVal args As String()) As Integer
        Dim port As Integer = 8090
        Dim dataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "todofuken.json")
        If Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("COMMONAPI_PORT")) Then
            port = CInt(Environment.GetEnvironmentVariable("COMMONAPI_PORT"))
        End If
        If Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("COMMONAPI_DATA")) Then
            dataFile = Environment.GetEnvironmentVariable("COMMONAPI_DATA")
        End If
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--data" : dataFile = args(i + 1)
            End Select
        Next

        Dim server As New ApiServer(port, dataFile)
        server.Start()
        Console.WriteLine("Common web API stand-in listening on http://127.0.0.1:{0}/ (data {1})", port, dataFile)
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

End Module
