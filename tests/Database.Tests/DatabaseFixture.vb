''' <summary>
''' Creates a database of its own from the scripts under database/ on the SQL Server stand-in
''' on 127.0.0.1 at port SQLSERVER_PORT (default 1433), started through stubs/SqlServer/start.sh
''' when it is not running yet, once for all tests. PAP05DB_SERVER (a connection string without
''' Database=) names another server instead.
''' </summary>
Public Class DatabaseFixture
    Implements IDisposable

    Public ReadOnly Server As String
    Public ReadOnly DatabaseName As String = "Pap05DB_Test" & Process.GetCurrentProcess().Id
    Public ReadOnly CreateResult As Integer
    Public ReadOnly CreateOutput As String

    Public Sub New()
        Server = Environment.GetEnvironmentVariable("PAP05DB_SERVER")
        Dim root As String = RepoRoot()
        If String.IsNullOrEmpty(Server) Then
            Dim port As String = If(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), "1433")
            Server = "Server=tcp:127.0.0.1," & port & ";User ID=sa;Password=sa;Encrypt=false;Pooling=false"
            Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False}
            psi.EnvironmentVariables("SQLSERVER_PORT") = port
            Using p As Process = Process.Start(psi)
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New InvalidOperationException("start.sh failed: " & p.ExitCode)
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

    ''' <summary>Drops the database of the tests.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Using con As New SqlConnection(Server & ";Database=master")
            con.Open()
            Exec(con, "DROP DATABASE [" & DatabaseName & "]")
        End Using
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
