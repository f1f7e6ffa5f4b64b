Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Gives the tests a fresh database on the server of the "Pap05DB" connection string in App.config:
''' starts the SQL Server stand-in (stubs/SqlServer/start.sh) on that port when nothing answers,
''' drops the database named there and creates it again with database/create.sh, once per test run.
''' Linked into the test projects that need a fresh database.
''' </summary>
Partial Public Class ServerFixture

    Public Sub New()
        Dim builder As New SqlConnectionStringBuilder(ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString)
        Dim database As String = builder.InitialCatalog
        Dim port As String = builder.DataSource.Substring(builder.DataSource.LastIndexOf(","c) + 1)
        Dim root As String = RepoRoot()
        Run(Path.Combine(root, "stubs", "SqlServer", "start.sh"), "", "SQLSERVER_PORT", port)
        builder.InitialCatalog = "master"
        Using master As New SqlConnection(builder.ConnectionString), cmd As New SqlCommand("DROP DATABASE IF EXISTS [" & database & "]", master)
            master.Open()
            cmd.ExecuteNonQuery()
        End Using
        builder.Remove("Initial Catalog")
        Run(Path.Combine(root, "database", "create.sh"), " --database " & database, "PAP05DB_SERVER", builder.ConnectionString)
    End Sub

    Private Shared Sub Run(ByVal script As String, ByVal arguments As String, ByVal variable As String, ByVal value As String)
        Dim psi As New ProcessStartInfo("bash", """" & script & """" & arguments) With {.UseShellExecute = False}
        psi.EnvironmentVariables(variable) = value
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            If p.ExitCode <> 0 Then
                Throw New InvalidOperationException(script & " failed: " & p.ExitCode)
            End If
        End Using
    End Sub

    Private Shared Function RepoRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(dir, "Ixvorio.sln"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return dir
    End Function

End Class

<CollectionDefinition("Pap05DB")>
Public Class ServerCollection
    Implements ICollectionFixture(Of ServerFixture)
End Class
