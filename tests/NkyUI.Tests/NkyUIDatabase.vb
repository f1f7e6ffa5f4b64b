Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The database of the "Pap05DB" connection string in App.config: starts the SQL Server
''' stand-in and creates the database afresh from the scripts under database/ (with the client
''' of database/Start), once for the tests of the collection.
''' </summary>
Public Class NkyUIDatabase

    Public Sub New()
        NkySetup.Run()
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

        ' A database of its own for each run: one left by an earlier run (with its locks) is dropped.
        builder.InitialCatalog = "master"
        Dim exists As Object
        Using master As New SqlConnection(builder.ConnectionString), cmd As New SqlCommand("SELECT DB_ID(@name)", master)
            master.Open()
            cmd.Parameters.AddWithValue("@name", database)
            exists = cmd.ExecuteScalar()
            If exists IsNot Nothing AndAlso Not IsDBNull(exists) Then
                Using drop As New SqlCommand("DROP DATABASE [" & database.Replace("]", "]]") & "]", master)
                    drop.ExecuteNonQuery()
                End Using
            End If
        End Using
        builder.Remove("Initial Catalog")
        Global.Pap05DB.Scripts.Program.Main({"--server", builder.ConnectionString, "--database", database, "--dir", Path.Combine(root, "database")})
    End Sub

    ''' <summary>Runs a statement of a test (values as parameters @p0, @p1, ...) on the database.</summary>
    Public Shared Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Using con As New SqlConnection(ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString), cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i.ToString(), values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows of a query of a test (values as parameters @p0, @p1, ...), each as its columns joined by "/".</summary>
    Public Shared Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As String()
        Dim found As New List(Of String)
        Using con As New SqlConnection(ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString), cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i.ToString(), values(i))
            Next
            con.Open()
            Using r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    found.Add(String.Join("/", Enumerable.Range(0, r.FieldCount).Select(Function(c) CStr(r(c)))))
                End While
            End Using
        End Using
        Return found.ToArray()
    End Function

    ''' <summary>The first value of a query of a test on the database.</summary>
    Public Shared Function Scalar(ByVal sql As String) As Object
        Using con As New SqlConnection(ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString), cmd As New SqlCommand(sql, con)
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

End Class

<CollectionDefinition("Pap05DB_NkyUI")>
Public Class NkyUIDatabaseCollection
    Implements ICollectionFixture(Of NkyUIDatabase)
End Class
