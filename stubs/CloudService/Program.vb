' A stand-in for the cloud payslip portal's SOAP service, which the program reaches through
' CloudServiceService (010 net/essamcloud/www) at the setting jalnorexCloudWebService.
' Start: mono CloudServiceStandIn.exe [--port N] [--data DIR]  (or CLOUDSERVICE_PORT / CLOUDSERVICE_DATA)

Public Module Program

    Public Function Main(ByVal args As String()) As Integer
        Dim port As Integer = 8089
        Dim dataDir As String = Path.Combine(Path.GetTempPath(), "ixvorio-cloudservice", "data")
        If Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("CLOUDSERVICE_PORT")) Then
            port = CInt(Environment.GetEnvironmentVariable("CLOUDSERVICE_PORT"))
        End If
        If Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("CLOUDSERVICE_DATA")) Then
            dataDir = Environment.GetEnvironmentVariable("CLOUDSERVICE_DATA")
        End If
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--data" : dataDir = args(i + 1)
            End Select
        Next

        Dim companiesFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "companies.xml")
        Dim server As New CloudServer(port, New CloudStore(dataDir, companiesFile))
        server.Start()
        Console.WriteLine("Cloud service stand-in listening on http://127.0.0.1:{0}/ (data in {1})", port, dataDir)
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

End Module
