Imports System.Diagnostics

''' <summary>
''' A database of its own for the updater tests, made from the scripts under database/ on the SQL
''' Server stand-in (started through stubs/SqlServer/start.sh), once for all tests of the collection.
''' PAP05DB_SERVER overrides the server part of the connection string.
''' </summary>
Public Class UpdaterDatabase

    Public ReadOnly Server As String
    Public ReadOnly DatabaseName As String = "Pap05DB_Upd" & Process.GetCurrentProcess().Id

    Public Sub New()
        Server = Environment.GetEnvironmentVariable("PAP05DB_SERVER")
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "Ixvorio.sln"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        If String.IsNullOrEmpty(Server) Then
            Server = "Server=tcp:127.0.0.1,1433;User ID=sa;Password=sa;Encrypt=false;Pooling=false"
            Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End If
        Dim saved As TextWriter = Console.Out
        Console.SetOut(TextWriter.Null)
        Try
            Global.Pap05DB.Scripts.Program.Main({"--server", Server, "--database", DatabaseName, "--dir", Path.Combine(root, "database")})
        Finally
            Console.SetOut(saved)
        End Try
        ' The logged-in users and the mobile use that the updater checks; database/ does not make
        ' these two tables yet.
        Using con As New SqlConnection(ConnectionString)
            con.Open()
            For Each table As String() In {
                New String() {"T_FwkLoginUser", "CREATE TABLE [dbo].[T_FwkLoginUser] ([JimushoID] varchar(10) NULL, [UserID] varchar(80) NULL, [LoginTime] datetime NULL)"},
                New String() {"T_FwkMobileControl", "CREATE TABLE [dbo].[T_FwkMobileControl] ([JimushoID] varchar(10) NULL, [UserID] varchar(80) NULL, [KomonsakiID] varchar(10) NULL, [StartTime] datetime NULL)"}}
                Using check As New SqlCommand("SELECT OBJECT_ID(@p0)", con)
                    check.Parameters.AddWithValue("@p0", table(0))
                    Dim id As Object = check.ExecuteScalar()
                    If id Is Nothing OrElse IsDBNull(id) Then
                        Using create As New SqlCommand(table(1), con)
                            create.ExecuteNonQuery()
                        End Using
                    End If
                End Using
            Next
        End Using
    End Sub

    Public ReadOnly Property ConnectionString As String
        Get
            Return Server & ";Database=" & DatabaseName
        End Get
    End Property

    ''' <summary>The rows of a query, with @p0, @p1 … for the values.</summary>
    Public Function Query(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
        Dim table As New DataTable
        Using con As New SqlConnection(ConnectionString), cmd As New SqlCommand(sql, con), adapter As New SqlDataAdapter(cmd)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            adapter.Fill(table)
        End Using
        Return table
    End Function

End Class

<CollectionDefinition("Updater")>
Public Class UpdaterCollection
    Implements ICollectionFixture(Of UpdaterDatabase)
End Class
