Imports System.Configuration
Imports System.IO

''' <summary>
''' Makes sure that the server of the "Pap05DB" connection string in App.config answers and holds
''' the database: starts the SQL Server stand-in (stubs/SqlServer/start.sh) on that port when
''' nothing answers, and creates the database with database/create.sh when it is not there.
''' </summary>
Public Class ServerFixture

    Public Sub New()
        Dim builder As New SqlConnectionStringBuilder(ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString)
        Dim database As String = builder.InitialCatalog
        Dim port As String = builder.DataSource.Substring(builder.DataSource.LastIndexOf(","c) + 1)
        Dim root As String = RepoRoot()
        Run(Path.Combine(root, "stubs", "SqlServer", "start.sh"), "", "SQLSERVER_PORT", port)
        builder.InitialCatalog = "master"
        Dim exists As Object
        Using master As New SqlConnection(builder.ConnectionString), cmd As New SqlCommand("SELECT DB_ID(@name)", master)
            master.Open()
            cmd.Parameters.AddWithValue("@name", database)
            exists = cmd.ExecuteScalar()
        End Using
        If exists Is Nothing OrElse IsDBNull(exists) Then
            builder.Remove("Initial Catalog")
            Run(Path.Combine(root, "database", "create.sh"), " --database " & database, "PAP05DB_SERVER", builder.ConnectionString)
        End If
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
