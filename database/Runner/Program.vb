' Creates the database Pap05DB: runs every .sql file under a folder (default: the database/ folder
' above this project) in ordinal order of its path relative to that folder, each file split into
' batches on lines that hold only GO.
'   CreateDatabase.exe [--server "Server=tcp:127.0.0.1,1433;User ID=sa;Password=…;Encrypt=false"]
'                      [--database Pap05DB] [--dir <folder>]
Namespace Global.Pap05DB.Scripts
''' <summary>
''' Each .sql file's batches run on a single connection to the target database, so connection-level
''' settings a batch makes stay in force for the later batches and files.
''' </summary>
Public Module Program
    Public Function Main(args As String()) As Integer
        Dim server As String = Environment.GetEnvironmentVariable("PAP05DB_SERVER")
        If String.IsNullOrEmpty(server) Then server = "Server=tcp:127.0.0.1,1433;User ID=sa;Password=sa;Encrypt=false;Pooling=false"
        Dim dbName As String = "Pap05DB"
        Dim dir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
        ' The loop stops one before the last argument because each option takes the argument after
        ' it, so an option given last without a value is ignored; a repeated option keeps its last
        ' value.
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--server" : server = args(i + 1)
                Case "--database" : dbName = args(i + 1)
                Case "--dir" : dir = Path.GetFullPath(args(i + 1))
            End Select
        Next

        ' DB_ID gives NULL for an unknown name, so the database is created only then; an existing
        ' one is kept and the scripts run over it.
        Using master As New SqlConnection(server & ";Database=master")
            master.Open()
            Dim exists As Object
            Using cmd As New SqlCommand("SELECT DB_ID(@name)", master)
                cmd.Parameters.AddWithValue("@name", dbName)
                exists = cmd.ExecuteScalar()
            End Using
            If exists Is Nothing OrElse IsDBNull(exists) Then
                Using cmd As New SqlCommand("CREATE DATABASE [" & dbName & "]", master)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Using

        ' Paths become relative to dir with "/" separators before the ordinal sort, so "10/a.sql"
        ' runs before "2/a.sql" because '1' sorts before '2'.
        Dim files = Directory.GetFiles(dir, "*.sql", SearchOption.AllDirectories).
            Select(Function(f) f.Substring(dir.Length).TrimStart(Path.DirectorySeparatorChar).Replace(Path.DirectorySeparatorChar, "/"c)).
            OrderBy(Function(f) f, StringComparer.Ordinal).ToList()
        Dim failed As Integer = 0
        Using con As New SqlConnection(server & ";Database=" & dbName)
            con.Open()
            For Each rel As String In files
                Dim n As Integer = 0
                For Each batch As String In Batches(File.ReadAllText(Path.Combine(dir, rel), Encoding.UTF8))
                    n += 1
                    Try
                        Using cmd As New SqlCommand(batch, con)
                            ' A timeout of 0 lets a long batch run without a limit.
                            cmd.CommandTimeout = 0
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As SqlException
                        ' A failing batch is counted and reported, and the run goes on with the
                        ' next batch, so one bad script does not stop the others.
                        failed += 1
                        Console.Error.WriteLine(rel & " batch " & n & ": " & ex.Message)
                    End Try
                Next
                Console.WriteLine(rel)
            Next
        End Using
        Console.WriteLine(files.Count & " files, " & failed & " failed batches")
        Return If(failed = 0, 0, 1)
    End Function

    ''' <summary>The batches of a script: the text between lines that hold only GO.</summary>
    Public Function Batches(text As String) As List(Of String)
        Dim result As New List(Of String)
        Dim cur As New StringBuilder
        ' CRLF is turned into LF first, so a GO line carries no trailing carriage return when it
        ' is compared.
        For Each line As String In text.Replace(vbCrLf, vbLf).Split(ChrW(10))
            If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                ' Empty or blank batches, such as the text between two adjacent GO lines, are
                ' dropped.
                If cur.ToString().Trim().Length > 0 Then result.Add(cur.ToString())
                cur.Clear()
            Else
                cur.Append(line).Append(vbLf)
            End If
        Next
        ' The text after the last GO is a batch too, and a script without any GO gives one batch.
        If cur.ToString().Trim().Length > 0 Then result.Add(cur.ToString())
        Return result
    End Function
End Module
End Namespace
