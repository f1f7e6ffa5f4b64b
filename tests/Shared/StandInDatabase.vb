Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The database of the "Pap05DB" connection string in App.config: starts the SQL Server
''' stand-in (stubs/SqlServer/start.sh) on its port and, when the database is not there yet,
''' creates it from the scripts under database/, once for all tests of the collection.
''' Linked into each test project that needs it; each names its own fixture after it.
''' </summary>
Public Class StandInDatabase

    Public Sub New()
        Dim builder As New SqlConnectionStringBuilder(ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString)
        Dim database As String = builder.InitialCatalog
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "Ixvorio.sln"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("SQLSERVER_PORT") = builder.DataSource.Substring(builder.DataSource.LastIndexOf(","c) + 1)
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using

        builder.InitialCatalog = "master"
        Dim exists As Object
        Using master As New SqlConnection(builder.ConnectionString), cmd As New SqlCommand("SELECT DB_ID(@name)", master)
            master.Open()
            cmd.Parameters.AddWithValue("@name", database)
            exists = cmd.ExecuteScalar()
        End Using
        If exists Is Nothing OrElse IsDBNull(exists) Then
            builder.Remove("Initial Catalog")
            Dim saved As TextWriter = Console.Out
            Console.SetOut(TextWriter.Null)
            Try
                Global.Pap05DB.Scripts.Program.Main({"--server", builder.ConnectionString, "--database", database, "--dir", Path.Combine(root, "database")})
            Finally
                Console.SetOut(saved)
            End Try
        End If
    End Sub

End Class
