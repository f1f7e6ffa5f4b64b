''' <summary>
''' Starts the stand-ins of the outside services once per test run (stubs/CloudService/start.sh on
''' CLOUDSERVICE_PORT, default 8089, the port of 010's setting jalnorexCloudWebService;
''' stubs/CommonApi/start.sh on COMMONAPI_PORT, default 8090) and points the registry values
''' SystemInfo\CommonApiUrl and FinTechApiRequestTimeout at the web API stand-in; the values found
''' before are put back at the end.
''' </summary>
Public Class ServicesFixture
    Implements IDisposable

    Public ReadOnly CloudServiceUrl As String
    Public ReadOnly CommonApiUrl As String
    Public ReadOnly RepoRoot As String
    ''' <summary>
    ''' Maps each setting name to the value it had before SetSetting overwrote it; a Nothing entry
    ''' makes Dispose delete that value instead of writing it back.
    ''' </summary>
    Private ReadOnly savedSettings As New Dictionary(Of String, String)

    ''' <summary>
    ''' The repo root is needed first because both scripts are found under it; the registry values
    ''' change only after both scripts exit with 0, so a failed start leaves them untouched.
    ''' </summary>
    Public Sub New()
        RepoRoot = FindRepoRoot()
        ' If() falls back only when the variable is unset (Nothing); a variable set to an empty
        ' string is passed on as it is.
        Dim cloudPort As String = If(Environment.GetEnvironmentVariable("CLOUDSERVICE_PORT"), "8089")
        Dim apiPort As String = If(Environment.GetEnvironmentVariable("COMMONAPI_PORT"), "8090")
        Run(Path.Combine(RepoRoot, "stubs", "CloudService", "start.sh"), "CLOUDSERVICE_PORT", cloudPort)
        Run(Path.Combine(RepoRoot, "stubs", "CommonApi", "start.sh"), "COMMONAPI_PORT", apiPort)
        CloudServiceUrl = "http://127.0.0.1:" & cloudPort & "/"
        CommonApiUrl = "http://127.0.0.1:" & apiPort & "/"
        SetSetting("CommonApiUrl", CommonApiUrl)
        SetSetting("FinTechApiRequestTimeout", "30000")
    End Sub

    Private Sub SetSetting(ByVal name As String, ByVal value As String)
        ' The old value is read before the write; otherwise Dispose would have nothing to put
        ' back.
        savedSettings(name) = RegUtil.GetSettingString(name, "SystemInfo")
        RegUtil.SaveSettingString(name, value, "SystemInfo")
    End Sub

    ''' <summary>
    ''' Writes straight to HKLM under RegUtil.RootKey\SystemInfo; DeleteValue with False does not
    ''' throw when the value is already gone.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegUtil.RootKey & "\SystemInfo", True)
            For Each saved As KeyValuePair(Of String, String) In savedSettings
                If saved.Value Is Nothing Then
                    key.DeleteValue(saved.Key, False)
                Else
                    key.SetValue(saved.Key, saved.Value)
                End If
            Next
        End Using
    End Sub

    ''' <summary>A stand-in's own request (GET /stub/received, POST /stub/company ...); the body of the answer.</summary>
    Public Function StubRequest(ByVal method As String, ByVal pathAndQuery As String) As String
        Using client As New WebClient()
            client.Encoding = Text.Encoding.UTF8
            If method = "GET" Then
                Return client.DownloadString(CloudServiceUrl & pathAndQuery)
            End If
            ' Any verb other than GET is sent with an empty body; UploadString returns the
            ' response body, decoded as UTF-8 like the GET branch.
            Return client.UploadString(CloudServiceUrl & pathAndQuery, method, "")
        End Using
    End Function

    ''' <summary>
    ''' The variable is set only in the child's environment. A non-zero exit throws, which stops the
    ''' fixture from being built, so no test in the collection runs.
    ''' </summary>
    Private Shared Sub Run(ByVal script As String, ByVal variable As String, ByVal value As String)
        Dim psi As New ProcessStartInfo("bash", """" & script & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables(variable) = value
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            If p.ExitCode <> 0 Then
                Throw New InvalidOperationException(script & " failed: " & p.ExitCode)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' BaseDirectory ends with a separator, and GetDirectoryName of "a/b/" is "a/b", so the trim is
    ''' what makes each step move up one folder.
    ''' </summary>
    Private Shared Function FindRepoRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(dir, "Ixvorio.sln"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return dir
    End Function

End Class

''' <summary>
''' xUnit builds one ServicesFixture for all classes marked Collection("Services") and disposes it
''' after the last of them.
''' </summary>
<CollectionDefinition("Services")>
Public Class ServicesCollection
    Implements ICollectionFixture(Of ServicesFixture)
End Class
