''' <summary>
''' Creates a database of its own from the scripts under database/ on the SQL Server stand-in
''' (started through stubs/SqlServer/start.sh when nothing answers yet), once for all tests.
''' PAP05DB_SERVER overrides the server part of the connection string.
''' </summary>
Public Class DatabaseFixture
    Public ReadOnly Server As String
    Public ReadOnly DatabaseName As String = "Pap05DB_Test" & Process.GetCurrentProcess().Id
    Public ReadOnly CreateResult As Integer
    Public ReadOnly CreateOutput As String

    Public Sub New()
        Server = Environment.GetEnvironmentVariable("PAP05DB_SERVER")
        Dim root As String = RepoRoot()
        If String.IsNullOrEmpty(Server) Then
            Server = "Server=tcp:127.0.0.1,1433;User ID=sa;Password=sa;Encrypt=false;Pooling=false"
            Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End If
        Dim out As New StringWriter
        Dim saved As TextWriter = Console.Out
        Dim savedErr As TextWriter = Console.Error
        Console.SetOut(out)
        Console.SetError(out)
        Try
            CreateResult = Global.Pap05DB.Scripts.Program.Main({"--server", Server, "--database", DatabaseName, "--dir", Path.Combine(root, "database")})
        Finally
            Console.SetOut(saved)
            Console.SetError(savedErr)
        End Try
        CreateOutput = out.ToString()
    End Sub

    Private Shared Function RepoRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(dir, "Ixvorio.sln"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return dir
    End Function

    Public Function Open() As SqlConnection
        Dim con As New SqlConnection(Server & ";Database=" & DatabaseName)
        con.Open()
        Return con
    End Function

    ''' <summary>Runs a statement (T-SQL text with @p0, @p1 … for the values).</summary>
    Public Sub Exec(con As SqlConnection, sql As String, ParamArray values As Object())
        Using cmd As SqlCommand = Command(con, sql, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows of a query or an EXEC.</summary>
    Public Function Query(con As SqlConnection, sql As String, ParamArray values As Object()) As DataTable
        Dim table As New DataTable
        Using cmd As SqlCommand = Command(con, sql, values), adapter As New SqlDataAdapter(cmd)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    Private Shared Function Command(con As SqlConnection, sql As String, values As Object()) As SqlCommand
        Dim cmd As New SqlCommand(sql, con)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function
End Class

<CollectionDefinition("Pap05DB")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of DatabaseFixture)
End Class
