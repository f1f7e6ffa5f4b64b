Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The database of the "Pap05DB" connection string in App.config: starts the SQL Server
''' stand-in (stubs/SqlServer/start.sh) and creates the database from the scripts under
''' database/ when it is not there yet, once for all tests of the collection.
''' </summary>
Public Class UIDatabase

    Public Sub New()
        Dim builder As New SqlConnectionStringBuilder(ConnectionString)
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

    Public Shared ReadOnly Property ConnectionString As String
        Get
            Return ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString
        End Get
    End Property

    ''' <summary>Runs a statement of a test on the database (values as parameters).</summary>
    Public Shared Sub Execute(ByVal sql As String, ByVal ParamArray nameValues() As Object)
        Using con As New SqlConnection(ConnectionString), cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To nameValues.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(nameValues(i)), nameValues(i + 1))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Function NewUserContext() As UserContextData
        Dim context As New UserContextData
        context.JimushoID = "Jalnorex00"
        context.User.UserID = "user01"
        context.SubSystemID = "Nky"
        context.Komonsaki.NaibuID = 1
        Return context
    End Function

End Class

<CollectionDefinition("Pap05DB_UI")>
Public Class UIDatabaseCollection
    Implements ICollectionFixture(Of UIDatabase)
End Class
