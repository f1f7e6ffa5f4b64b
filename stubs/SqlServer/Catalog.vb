' A stand-in for SQL Server: the names of the schema in the case it gives them, the T-SQL modules
' (procedures, functions, table types) stored in PostgreSQL, and the set-up of each database.
Imports System.Collections.Concurrent

Public Class Catalog
    Private Shared ReadOnly _byDb As New ConcurrentDictionary(Of String, Catalog)
    Private Shared ReadOnly _parsed As New ConcurrentDictionary(Of String, TSqlStatement)
    Public Shared PgConnectionString As String = "Host=127.0.0.1;Port=54329;Username=postgres"

    ''' <summary>lower case → as the schema wrote it.</summary>
    Public ReadOnly Names As New ConcurrentDictionary(Of String, String)
    Public ReadOnly PgDatabase As String

    Private Sub New(pgDatabase As String)
        Me.PgDatabase = pgDatabase
    End Sub

    Public Function ConnectionString() As String
        Return PgConnectionString & ";Database=" & PgDatabase & ";Pooling=false;Enlist=false;Command Timeout=0"
    End Function

    ''' <summary>The catalog of a database (created with the stand-in's support objects on first use).</summary>
    Public Shared Function [Get](database As String) As Catalog
        Dim key = database.ToLowerInvariant()
        Dim c As Catalog = Nothing
        If _byDb.TryGetValue(key, c) Then Return c
        SyncLock _byDb
            If Not _byDb.TryGetValue(key, c) Then
                c = Open(key)
                _byDb(key) = c
            End If
        End SyncLock
        Return c
    End Function

    ''' <summary>DROP DATABASE: the PostgreSQL database goes, with the sessions still in it.</summary>
    Public Shared Sub Drop(database As String, ifExists As Boolean)
        Dim key = database.ToLowerInvariant()
        SyncLock _byDb
            Dim c As Catalog = Nothing
            _byDb.TryRemove(key, c)
            Using admin As New NpgsqlConnection(PgConnectionString & ";Database=postgres;Pooling=false")
                admin.Open()
                ' WITH (FORCE) ends the other sessions still using the database; SQL Server
                ' instead refuses to drop a database that is in use, with error 3702.
                Using cmd As New NpgsqlCommand("DROP DATABASE " & If(ifExists, "IF EXISTS ", "") & Translator.QuoteIdent(key) & " WITH (FORCE)", admin)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End SyncLock
    End Sub

    Private Shared Function Open(db As String) As Catalog
        Dim c As New Catalog(db)
        Using admin As New NpgsqlConnection(PgConnectionString & ";Database=postgres;Pooling=false")
            admin.Open()
            Using cmd As New NpgsqlCommand("SELECT 1 FROM pg_database WHERE datname = @d", admin)
                cmd.Parameters.AddWithValue("d", db)
                ' A database that does not exist is created here, so a login or CREATE DATABASE
                ' naming any database succeeds; SQL Server rejects a login to a missing database
                ' with error 4060.
                If cmd.ExecuteScalar() Is Nothing Then
                    Using create As New NpgsqlCommand("CREATE DATABASE " & Translator.QuoteIdent(db), admin)
                        create.ExecuteNonQuery()
                    End Using
                End If
            End Using
        End Using
        Dim support = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "support.sql"))
        Using con As New NpgsqlConnection(c.ConnectionString())
            con.Open()
            Using cmd As New NpgsqlCommand(support, con)
                cmd.ExecuteNonQuery()
            End Using
            Using cmd As New NpgsqlCommand("SELECT lname, name FROM ss_names", con)
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        c.Names.TryAdd(rd.GetString(0), rd.GetString(1))
                    End While
                End Using
            End Using
        End Using
        Return c
    End Function

    ''' <summary>Records names of the schema in the case the DDL wrote them.</summary>
    Public Sub Register(con As NpgsqlConnection, list As IEnumerable(Of String))
        For Each n In list.Distinct(StringComparer.OrdinalIgnoreCase)
            Me.Names(n.ToLowerInvariant()) = n
            Using cmd As New NpgsqlCommand("INSERT INTO ss_names (lname, name) VALUES (@l, @n) ON CONFLICT (lname) DO UPDATE SET name = excluded.name", con)
                cmd.Parameters.AddWithValue("l", n.ToLowerInvariant())
                cmd.Parameters.AddWithValue("n", n)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    ''' <summary>Parses T-SQL (kept once per text).</summary>
    Public Shared Function ParseModule(definition As String) As TSqlStatement
        Return _parsed.GetOrAdd(definition, Function(d)
                                                Dim script = Parse(d)
                                                Return script.Batches(0).Statements(0)
                                            End Function)
    End Function

    Public Shared Function Parse(sql As String) As TSqlScript
        Dim parser As New TSql160Parser(True)
        Dim errors As IList(Of ParseError) = Nothing
        Dim script = DirectCast(parser.Parse(New StringReader(sql), errors), TSqlScript)
        If errors.Count > 0 Then
            Dim e = errors(0)
            Throw New SqlError(102, "Incorrect syntax near line " & e.Line & ", column " & e.Column & ": " & e.Message)
        End If
        Return script
    End Function
End Class
