' A stand-in for SQL Server: one client connection's session. Runs T-SQL batches, RPCs and transactions
' on its own PostgreSQL session, interpreting the procedural statements (DECLARE, SET, IF, WHILE, EXEC,
' TRY/CATCH, transactions) and translating the others.
Imports Npgsql

Public Class SqlVar
    Public Type As DataTypeReference
    Public Value As Object
    Public IsTable As Boolean
    ''' <summary>For a table variable or parameter: its temp table.</summary>
    Public TableName As String
End Class

Public Class RpcParam
    Public Name As String
    Public Value As Object
End Class

Public Class Session
    Implements ITranslationContext, IDisposable

    Private Class Frame
        Public ReadOnly Vars As New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly TempTables As New List(Of String)
    End Class

    Private Class ReturnSignal
        Inherits Exception
        Public Value As Integer
    End Class
    Private Class BreakSignal
        Inherits Exception
    End Class
    Private Class ContinueSignal
        Inherits Exception
    End Class

    Private ReadOnly _pg As NpgsqlConnection
    Private ReadOnly _catalog As Catalog
    Private ReadOnly _dbName As String
    Public ReadOnly Out As New TdsTokenWriter()
    Private _tranCount As Integer
    Private _descriptor As Long
    Private Shared _nextDescriptor As Long = 0
    Private _nocount As Boolean
    Private _rowcount As Long
    Private _frames As New Stack(Of Frame)
    Private _lastError As SqlError
    Private _depth As Integer
    Private ReadOnly _sessionNames As New Dictionary(Of String, String)

    Public Sub New(database As String)
        _dbName = If(String.IsNullOrEmpty(database), "Pap05DB", database)
        _catalog = Catalog.Get(_dbName)
        _pg = New NpgsqlConnection(_catalog.ConnectionString())
        _pg.Open()
        Pg("SET datestyle = 'ISO, YMD'")
    End Sub

    Public ReadOnly Property DatabaseName As String Implements ITranslationContext.DatabaseName
        Get
            Return _dbName
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        _pg.Dispose()
    End Sub

    Private Shared ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") = "1"

    Private Sub Pg(sql As String)
        If Trace Then Console.Error.WriteLine("pg: " & sql)
        Using cmd As New NpgsqlCommand(sql, _pg)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' ---------- entry points from the protocol ----------

    ''' <summary>A pooled connection taken again: drop the session's temp tables and open transaction.</summary>
    Public Sub Reset(keepTransaction As Boolean)
        If _tranCount > 0 AndAlso Not keepTransaction Then
            Pg("ROLLBACK")
            Out.EnvTransaction(10, _descriptor)
            _tranCount = 0
            _descriptor = 0
        End If
        If _tranCount = 0 Then Pg("DISCARD TEMP")
        _nocount = False
        Out.EnvChangeString(18, "", "")
    End Sub

    Public Sub ExecBatch(sql As String)
        _depth = 0
        Dim ok = Run(Sub()
                         _frames.Push(New Frame())
                         Try
                             ExecText(sql)
                         Finally
                             _frames.Pop()
                         End Try
                     End Sub)
        DropFunctionTables()
        Out.Done(&HFD, If(ok, 0, 2), 0, 0)
    End Sub

    Private Sub DropFunctionTables()
        For Each t In _functionTables
            Try
                Guarded(Sub() Pg("DROP TABLE IF EXISTS " & t))
            Catch ex As PostgresException
            End Try
        Next
        _functionTables.Clear()
    End Sub

    Public Sub ExecRpc(name As String, params As List(Of RpcParam))
        _depth = 0
        Dim rc = 0
        Dim args = params.Select(Function(p) New KeyValuePair(Of String, Object)(p.Name, p.Value)).ToList()
        Dim ok = Run(Sub()
                         If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                             ExecuteSql(CStr(args(0).Value), args.Skip(2))
                         Else
                             rc = ExecProc(name, args)
                         End If
                     End Sub)
        DropFunctionTables()
        ' Only the return status goes back: OUTPUT parameters get no RETURNVALUE token, so the
        ' client never sees their new values, unlike SQL Server.
        Out.ReturnStatus(rc)
        Out.Done(&HFE, If(ok, 0, 2), 0, 0)
    End Sub

    Public Sub TmBegin()
        Run(Sub() BeginTran())
        Out.Done(&HFD, 0, 0, 0)
    End Sub

    Public Sub TmEnd(commit As Boolean, beginAgain As Boolean)
        Dim ok = Run(Sub()
                         If _tranCount > 0 Then EndTran(commit, True)
                         If beginAgain Then BeginTran()
                     End Sub)
        Out.Done(&HFD, If(ok, 0, 2), 0, 0)
    End Sub

    ''' <summary>Runs an action; an error goes to the client as an ERROR token.</summary>
    Private Function Run(action As Action) As Boolean
        ' Any error ends the whole batch, RPC or request here; in SQL Server many errors, such as
        ' a constraint violation or a RAISERROR of severity 11 to 18, end only their statement,
        ' and the batch goes on with the next one.
        Try
            action()
            Return True
        Catch ex As ReturnSignal
            Return True
        Catch ex As Exception
            Dim e = ToSqlError(ex)
            _lastError = e
            If Trace Then Console.Error.WriteLine("error " & e.Number & ": " & e.Message)
            Out.Message(True, e.Number, e.Severity, e.Message, "", 1)
            Return False
        End Try
    End Function

    Private Shared Function ToSqlError(ex As Exception) As SqlError
        If TypeOf ex Is SqlError Then Return DirectCast(ex, SqlError)
        Dim pe = TryCast(ex, PostgresException)
        If pe IsNot Nothing Then
            ' Only the number is mapped; the message text stays PostgreSQL's rather than SQL
            ' Server's wording, and a SQLSTATE not listed gives 50000.
            Dim n = 50000
            Select Case pe.SqlState
                Case "23505" : n = 2627
                Case "23502" : n = 515
                Case "23503" : n = 547
                Case "23514" : n = 547
                Case "22001" : n = 8152
                Case "22P02", "22007", "22008" : n = 245
                Case "22012" : n = 8134
                Case "22003" : n = 8115
                Case "42P01" : n = 208
                Case "42703" : n = 207
                Case "42P07" : n = 2714
                Case "42601" : n = 102
                Case "42883" : n = 195
                Case "40P01" : n = 1205
                Case "55P03" : n = 1222
            End Select
            Return New SqlError(n, pe.MessageText & If(n = 50000, " (" & pe.SqlState & ")", ""))
        End If
        Return New SqlError(50000, ex.GetType().Name & ": " & ex.Message)
    End Function

    ' ---------- transactions ----------

    Private Sub BeginTran()
        If _tranCount = 0 Then
            Pg("BEGIN")
            _descriptor = Threading.Interlocked.Increment(_nextDescriptor)
            Out.EnvTransaction(8, _descriptor)
        End If
        _tranCount += 1
    End Sub

    Private Sub EndTran(commit As Boolean, all As Boolean)
        If _tranCount = 0 Then
            Throw New SqlError(If(commit, 3902, 3903), If(commit, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.",
                                                        "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION."))
        End If
        If commit AndAlso Not all AndAlso _tranCount > 1 Then
            _tranCount -= 1
            Return
        End If
        Pg(If(commit, "COMMIT", "ROLLBACK"))
        Out.EnvTransaction(If(commit, CByte(9), CByte(10)), _descriptor)
        _tranCount = 0
        _descriptor = 0
    End Sub

    ' ---------- variables ----------

    Private Sub AddParam(f As Frame, name As String, value As Object)
        If Not name.StartsWith("@") Then name = "@" & name
        Dim t = TryCast(value, TdsTable)
        If t IsNot Nothing Then
            CreateTvpTable(name, t)
            f.TempTables.Add(name)
            f.Vars(name) = New SqlVar With {.IsTable = True, .TableName = name}
        Else
            f.Vars(name) = New SqlVar With {.Value = value}
        End If
    End Sub

    Public Function VariableLiteral(name As String) As String Implements ITranslationContext.VariableLiteral
        If name.StartsWith("@@") Then
            Select Case name.ToUpperInvariant()
                Case "@@ROWCOUNT" : Return _rowcount.ToString()
                Case "@@TRANCOUNT" : Return _tranCount.ToString()
                ' @@ERROR is always 0 here, even in a CATCH block after a failed statement; in SQL
                ' Server it holds the number of the last statement's error.
                Case "@@ERROR" : Return "0"
                ' lastval() is PostgreSQL's last sequence value of the session and raises an error
                ' if no sequence has been used yet; SQL Server's @@IDENTITY is NULL then.
                Case "@@IDENTITY" : Return "lastval()"
                ' Every session reports the same 51, where SQL Server gives each session its own
                ' id.
                Case "@@SPID" : Return "51"
                Case "@@VERSION" : Return "'Microsoft SQL Server stand-in on PostgreSQL'"
                Case "@@ERROR_MESSAGE" : Return Literal(If(_lastError Is Nothing, Nothing, _lastError.Message))
                Case "@@ERROR_NUMBER" : Return Literal(If(_lastError Is Nothing, Nothing, CObj(_lastError.Number)))
                Case "@@ERROR_SEVERITY" : Return Literal(If(_lastError Is Nothing, Nothing, CObj(CInt(_lastError.Severity))))
                Case "@@ERROR_STATE" : Return Literal(If(_lastError Is Nothing, Nothing, CObj(CInt(_lastError.State))))
                ' Any other @@ name, including ones SQL Server defines such as @@FETCH_STATUS or
                ' @@SERVERNAME, gives NULL.
                Case Else : Return "NULL"
            End Select
        End If
        Dim v As SqlVar = Nothing
        If _frames.Count = 0 OrElse Not _frames.Peek().Vars.TryGetValue(name, v) Then
            Throw New SqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        End If
        If v.IsTable Then Return Translator.QuoteIdent(v.TableName)
        Return Literal(v.Value)
    End Function

    ''' <summary>A value as a PostgreSQL literal; strings stay untyped so that PostgreSQL converts them
    ''' to the type of the column they meet, as SQL Server converts string parameters.</summary>
    Public Shared Function Literal(v As Object) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return "NULL"
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Select Case True
            Case TypeOf v Is String
                ' an empty string is text, which SQL Server reads as 0 or 1900-01-01 for number and date columns
                If CStr(v).Length = 0 Then Return "''::text"
                Return "'" & CStr(v).Replace(ChrW(0), "").Replace("'", "''") & "'"
            Case TypeOf v Is Boolean : Return If(CBool(v), "'1'", "'0'")
            Case TypeOf v Is Integer, TypeOf v Is Long, TypeOf v Is Short, TypeOf v Is Byte
                Return Convert.ToString(v, inv)
            Case TypeOf v Is Decimal : Return CDec(v).ToString(inv)
            Case TypeOf v Is Double : Return "(" & CDbl(v).ToString("R", inv) & ")::float8"
            Case TypeOf v Is Single : Return "(" & CSng(v).ToString("R", inv) & ")::float8"
            Case TypeOf v Is DateTime : Return "'" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", inv) & "'::timestamp"
            Case TypeOf v Is TimeSpan : Return "'" & CType(v, TimeSpan).ToString() & "'::time"
            Case TypeOf v Is Guid : Return "'" & v.ToString() & "'::uuid"
            Case TypeOf v Is Byte() : Return "'\x" & BitConverter.ToString(CType(v, Byte())).Replace("-", "") & "'::bytea"
            Case Else : Return "'" & Convert.ToString(v, inv).Replace("'", "''") & "'"
        End Select
    End Function

    ' ---------- modules ----------

    Public Function FindModule(name As String, kind As String) As TSqlStatement Implements ITranslationContext.FindModule
        Using cmd As New NpgsqlCommand("SELECT definition FROM ss_modules WHERE lname = @n", _pg)
            cmd.Parameters.AddWithValue("n", Translator.Unbracket(name).ToLowerInvariant())
            Dim d = TryCast(cmd.ExecuteScalar(), String)
            If d Is Nothing Then Return Nothing
            Return Catalog.ParseModule(d)
        End Using
    End Function

    Public Function TableColumns(table As String) As HashSet(Of String) Implements ITranslationContext.TableColumns
        Dim result As New HashSet(Of String)
        Using cmd As New NpgsqlCommand("SELECT attname FROM pg_attribute WHERE attrelid = to_regclass(quote_ident(@t)) AND attnum > 0 AND NOT attisdropped", _pg)
            cmd.Parameters.AddWithValue("t", table.ToLowerInvariant())
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    result.Add(rd.GetString(0))
                End While
            End Using
        End Using
        Return result
    End Function

    Private Shared _nextFunctionTable As Integer
    ' inside a function: its statements send no DONE tokens
    Private _silent As Integer
    Private ReadOnly _functionTables As New List(Of String)

    ''' <summary>Runs a multi-statement table-valued function into a temp table (dropped after the request).</summary>
    Public Function RunTableFunction(fn As FunctionStatementBody, args As List(Of String)) As String Implements ITranslationContext.RunTableFunction
        Dim rt = DirectCast(fn.ReturnType, TableValuedFunctionReturnType).DeclareTableVariableBody
        Dim table = "ss_tf_" & Threading.Interlocked.Increment(_nextFunctionTable)
        Dim f As New Frame()
        For i = 0 To fn.Parameters.Count - 1
            Dim p = fn.Parameters(i)
            f.Vars(p.VariableName.Value) = New SqlVar With {.Type = p.DataType,
                .Value = Scalar("SELECT CAST((" & args(i) & ") AS " & Translator.PgType(p.DataType) & ")")}
        Next
        Guarded(Sub()
                    For Each q In CreateTableSql(table, rt.Definition, True)
                        Pg(q)
                    Next
                End Sub)
        _functionTables.Add(table)
        f.Vars(rt.VariableName.Value) = New SqlVar With {.IsTable = True, .TableName = table}
        _frames.Push(f)
        _depth += 1
        _silent += 1
        Try
            ExecStatements(fn.StatementList.Statements)
        Catch r As ReturnSignal
        Finally
            _silent -= 1
            _depth -= 1
            _frames.Pop()
            DropTemps(f)
        End Try
        Return table
    End Function

    Private Sub StoreModule(name As String, kind As String, stmt As TSqlStatement, replace As Boolean)
        Dim text As New StringBuilder()
        For i = stmt.FirstTokenIndex To stmt.LastTokenIndex
            text.Append(stmt.ScriptTokenStream(i).Text)
        Next
        ' CREATE (replace false) on an existing name fails with PostgreSQL's unique violation,
        ' which reaches the client as 2627 rather than SQL Server's 2714; ALTER (replace true)
        ' creates a missing module, where SQL Server fails.
        Dim sql = "INSERT INTO ss_modules (lname, name, kind, definition) VALUES (@l, @n, @k, @d)" &
                  If(replace, " ON CONFLICT (lname) DO UPDATE SET name = excluded.name, kind = excluded.kind, definition = excluded.definition", "")
        Using cmd As New NpgsqlCommand(sql, _pg)
            cmd.Parameters.AddWithValue("l", name.ToLowerInvariant())
            cmd.Parameters.AddWithValue("n", name)
            cmd.Parameters.AddWithValue("k", kind)
            cmd.Parameters.AddWithValue("d", text.ToString())
            Guarded(Sub() cmd.ExecuteNonQuery())
        End Using
        _catalog.Register(_pg, {name})
    End Sub

    ''' <summary>Runs a PostgreSQL call; inside a transaction under a savepoint, so that a failed
    ''' statement leaves the transaction usable, as in SQL Server.</summary>
    Private Sub Guarded(action As Action)
        If _tranCount = 0 Then
            action()
            Return
        End If
        Pg("SAVEPOINT ss_stmt")
        Try
            action()
        Catch ex As PostgresException
            Pg("ROLLBACK TO SAVEPOINT ss_stmt")
            Pg("RELEASE SAVEPOINT ss_stmt")
            Throw
        End Try
        Pg("RELEASE SAVEPOINT ss_stmt")
    End Sub

    ' ---------- statements ----------

    Private Sub ExecText(sql As String)
        If Trace Then Console.Error.WriteLine("tsql: " & sql)
        Dim script = Catalog.Parse(sql)
        For Each b In script.Batches
            ExecStatements(b.Statements)
        Next
    End Sub

    Private Sub ExecStatements(list As IList(Of TSqlStatement))
        For Each s In list
            ExecStatement(s)
        Next
    End Sub

    Private Sub Done(curCmd As Integer, count As Long, counted As Boolean)
        If _silent > 0 Then Return
        Out.Done(If(_depth > 0, CByte(&HFF), CByte(&HFD)), &H1 Or If(counted AndAlso Not _nocount, &H10, 0), curCmd, count)
    End Sub

    Private Function NewTranslator() As Translator
        Return New Translator(Me)
    End Function

    Private Function Eval(expr As ScalarExpression, Optional type As DataTypeReference = Nothing) As Object
        Dim vr = TryCast(expr, VariableReference)
        If vr IsNot Nothing AndAlso type Is Nothing Then
            Dim v As SqlVar = Nothing
            If _frames.Peek().Vars.TryGetValue(vr.Name, v) Then Return v.Value
        End If
        Dim text = NewTranslator().Translate(expr)
        Return Scalar("SELECT " & If(type Is Nothing, text, "CAST((" & text & ") AS " & Translator.PgType(type) & ")"))
    End Function

    Private Function Scalar(sql As String) As Object
        If Trace Then Console.Error.WriteLine("pg: " & sql)
        Dim result As Object = Nothing
        Guarded(Sub()
                    Using cmd As New NpgsqlCommand(sql, _pg)
                        result = cmd.ExecuteScalar()
                    End Using
                End Sub)
        Return If(TypeOf result Is DBNull, Nothing, result)
    End Function

    Private Function EvalBool(pred As BooleanExpression) As Boolean
        Return CInt(Scalar("SELECT CASE WHEN " & NewTranslator().Translate(pred) & " THEN 1 ELSE 0 END")) = 1
    End Function

    Private Sub SetVar(name As String, value As Object, kind As AssignmentKind)
        Dim v As SqlVar = Nothing
        If Not _frames.Peek().Vars.TryGetValue(name, v) Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        If kind <> AssignmentKind.Equals Then
            Dim op = If(kind = AssignmentKind.AddEquals, "+", If(kind = AssignmentKind.SubtractEquals, "-", If(kind = AssignmentKind.MultiplyEquals, "*", "/")))
            value = Scalar("SELECT " & Literal(v.Value) & " " & op & " " & Literal(value))
        End If
        If v.Type IsNot Nothing AndAlso value IsNot Nothing Then
            value = Scalar("SELECT CAST(" & Literal(value) & " AS " & Translator.PgType(v.Type) & ")")
        End If
        v.Value = value
    End Sub

    Private Sub ExecStatement(s As TSqlStatement)
        Select Case True
            Case TypeOf s Is DeclareVariableStatement
                For Each d In DirectCast(s, DeclareVariableStatement).Declarations
                    _frames.Peek().Vars(d.VariableName.Value) = New SqlVar With {.Type = d.DataType,
                        .Value = If(d.Value Is Nothing, Nothing, Eval(d.Value, d.DataType))}
                Next
            Case TypeOf s Is DeclareTableVariableStatement
                Dim d = DirectCast(s, DeclareTableVariableStatement).Body
                Dim name = d.VariableName.Value
                RunDdl(CreateTableSql(name, d.Definition, True), Nothing)
                _frames.Peek().TempTables.Add(name)
                _frames.Peek().Vars(name) = New SqlVar With {.IsTable = True, .TableName = name}
            Case TypeOf s Is SetVariableStatement
                Dim sv = DirectCast(s, SetVariableStatement)
                SetVar(sv.Variable.Name, Eval(sv.Expression), sv.AssignmentKind)
            Case TypeOf s Is IfStatement
                Dim i = DirectCast(s, IfStatement)
                If EvalBool(i.Predicate) Then
                    ExecStatement(i.ThenStatement)
                ElseIf i.ElseStatement IsNot Nothing Then
                    ExecStatement(i.ElseStatement)
                End If
            Case TypeOf s Is WhileStatement
                Dim w = DirectCast(s, WhileStatement)
                While EvalBool(w.Predicate)
                    Try
                        ExecStatement(w.Statement)
                    Catch ex As BreakSignal
                        Exit While
                    Catch ex As ContinueSignal
                    End Try
                End While
            Case TypeOf s Is BeginEndBlockStatement
                ExecStatements(DirectCast(s, BeginEndBlockStatement).StatementList.Statements)
            Case TypeOf s Is BreakStatement : Throw New BreakSignal()
            Case TypeOf s Is ContinueStatement : Throw New ContinueSignal()
            Case TypeOf s Is ReturnStatement
                Dim r = DirectCast(s, ReturnStatement)
                Throw New ReturnSignal With {.Value = If(r.Expression Is Nothing, 0, CInt(Eval(r.Expression)))}
            Case TypeOf s Is TryCatchStatement
                Dim tc = DirectCast(s, TryCatchStatement)
                Try
                    ExecStatements(tc.TryStatements.Statements)
                Catch ex As Exception When Not (TypeOf ex Is ReturnSignal OrElse TypeOf ex Is BreakSignal OrElse TypeOf ex Is ContinueSignal)
                    _lastError = ToSqlError(ex)
                    ExecStatements(tc.CatchStatements.Statements)
                End Try
            Case TypeOf s Is BeginTransactionStatement : BeginTran()
            Case TypeOf s Is CommitTransactionStatement : EndTran(True, False) : Done(0, 0, False)
            ' ROLLBACK TRANSACTION with a savepoint name still rolls back the whole transaction,
            ' since SAVE TRANSACTION below keeps no savepoint; SQL Server would roll back only to
            ' the savepoint.
            Case TypeOf s Is RollbackTransactionStatement : EndTran(False, True) : Done(0, 0, False)
            Case TypeOf s Is SaveTransactionStatement
            Case TypeOf s Is PrintStatement
                Out.Message(False, 0, 0, Convert.ToString(Eval(DirectCast(s, PrintStatement).Expression)), "", 1)
            Case TypeOf s Is RaiseErrorStatement
                Dim re = DirectCast(s, RaiseErrorStatement)
                Dim msg = Convert.ToString(Eval(re.FirstParameter))
                ' Each argument replaces the next %-placeholder as plain text, so width, precision
                ' and flags are dropped, and a message number given as the first argument becomes
                ' the text itself instead of being looked up in sys.messages.
                For Each p In re.OptionalParameters
                    Dim v = Convert.ToString(Eval(p))
                    Dim m = Text.RegularExpressions.Regex.Match(msg, "%[-+ 0#]*\d*[sdiuxX]")
                    If m.Success Then msg = msg.Substring(0, m.Index) & v & msg.Substring(m.Index + m.Length)
                Next
                ' The state argument and any WITH options are ignored; a severity above 18 is
                ' lowered to 18 instead of ending the connection, as SQL Server does for 20 and
                ' above.
                Dim sev = CInt(Eval(re.SecondParameter))
                If sev <= 10 Then
                    Out.Message(False, 50000, CByte(sev), msg, "", 1)
                Else
                    Throw New SqlError(50000, msg, CByte(Math.Min(sev, 18)))
                End If
            Case TypeOf s Is ThrowStatement
                Dim th = DirectCast(s, ThrowStatement)
                If th.ErrorNumber Is Nothing Then
                    If _lastError IsNot Nothing Then Throw _lastError
                    Throw New SqlError(10704, "To rethrow an error, a THROW statement must be used inside a CATCH block.")
                End If
                Throw New SqlError(CInt(Eval(th.ErrorNumber)), Convert.ToString(Eval(th.Message)))
            Case TypeOf s Is PredicateSetStatement
                Dim ps = DirectCast(s, PredicateSetStatement)
                ' Only NOCOUNT takes effect; other options in such a SET, such as XACT_ABORT or
                ' ANSI_NULLS, are ignored.
                If (ps.Options And SetOptions.NoCount) <> 0 Then _nocount = ps.IsOn
            ' These run as no-ops: USE does not switch database, SET ROWCOUNT does not limit rows,
            ' and the isolation level stays PostgreSQL's.
            Case TypeOf s Is SetTransactionIsolationLevelStatement, TypeOf s Is UseStatement, TypeOf s Is SetIdentityInsertStatement,
                 TypeOf s Is SetRowCountStatement, TypeOf s Is CreateSchemaStatement, TypeOf s Is GrantStatement,
                 TypeOf s Is SetCommandStatement
                ' session options PostgreSQL has no use for
            Case TypeOf s Is CreateDatabaseStatement
                ' An existing database gives no error here, where SQL Server reports error 1801.
                Catalog.Get(DirectCast(s, CreateDatabaseStatement).DatabaseName.Value)
                Done(0, 0, False)
            Case TypeOf s Is DropDatabaseStatement
                Dim d = DirectCast(s, DropDatabaseStatement)
                For Each n In d.Databases
                    If String.Equals(n.Value, _dbName, StringComparison.OrdinalIgnoreCase) Then
                        Throw New SqlError(3702, "Cannot drop database """ & n.Value & """ because it is currently in use.")
                    End If
                    Catalog.Drop(n.Value, d.IsIfExists)
                Next
                Done(0, 0, False)
            Case TypeOf s Is ExecuteStatement
                ExecExecute(DirectCast(s, ExecuteStatement))
            Case TypeOf s Is ProcedureStatementBody
                Dim p = DirectCast(s, ProcedureStatementBody)
                ' Only the last name part is kept, so the same name in two schemas names one
                ' module, unlike SQL Server.
                StoreModule(p.ProcedureReference.Name.BaseIdentifier.Value, "P", s, Not TypeOf s Is CreateProcedureStatement)
                Done(0, 0, False)
            Case TypeOf s Is FunctionStatementBody
                Dim f = DirectCast(s, FunctionStatementBody)
                Dim kind = If(TypeOf f.ReturnType Is SelectFunctionReturnType, "IF", If(TypeOf f.ReturnType Is TableValuedFunctionReturnType, "TF", "FN"))
                StoreModule(f.Name.BaseIdentifier.Value, kind, s, Not TypeOf s Is CreateFunctionStatement)
                Dim tvf = TryCast(f.ReturnType, TableValuedFunctionReturnType)
                If tvf IsNot Nothing Then _catalog.Register(_pg, tvf.DeclareTableVariableBody.Definition.ColumnDefinitions.Select(Function(c) c.ColumnIdentifier.Value))
                Dim sel = TryCast(f.ReturnType, SelectFunctionReturnType)
                If sel IsNot Nothing Then
                    ' the result column names in the case the function gives them
                    Dim pf As New Frame()
                    For Each p In f.Parameters
                        pf.Vars(p.VariableName.Value) = New SqlVar()
                    Next
                    _frames.Push(pf)
                    Try
                        Dim t = NewTranslator()
                        t.Translate(sel.SelectStatement)
                        _catalog.Register(_pg, t.Aliases.Values)
                    Finally
                        _frames.Pop()
                    End Try
                End If
                Done(0, 0, False)
            Case TypeOf s Is CreateTypeTableStatement
                Dim ct = DirectCast(s, CreateTypeTableStatement)
                StoreModule(ct.Name.BaseIdentifier.Value, "TT", s, False)
                _catalog.Register(_pg, ct.Definition.ColumnDefinitions.Select(Function(c) c.ColumnIdentifier.Value))
                Done(0, 0, False)
            Case TypeOf s Is DropObjectsStatement AndAlso (TypeOf s Is DropProcedureStatement OrElse TypeOf s Is DropFunctionStatement)
                Dim d = DirectCast(s, DropObjectsStatement)
                For Each o In d.Objects
                    ' Modules are found by name alone, so DROP PROCEDURE can remove a function or
                    ' table type of that name, where SQL Server rejects the wrong object type.
                    DropModule(o.BaseIdentifier.Value, d.IsIfExists)
                Next
                Done(0, 0, False)
            Case TypeOf s Is DropTypeStatement
                Dim d = DirectCast(s, DropTypeStatement)
                DropModule(d.Name.BaseIdentifier.Value, d.IsIfExists)
                Done(0, 0, False)
            Case TypeOf s Is CreateTableStatement
                Dim ct = DirectCast(s, CreateTableStatement)
                Dim name = ct.SchemaObjectName.BaseIdentifier.Value
                Dim names = New List(Of String) From {name}
                names.AddRange(ct.Definition.ColumnDefinitions.Select(Function(c) c.ColumnIdentifier.Value))
                ' A # table becomes a PostgreSQL temp table of this session only, so a ## global
                ' temp table is not visible to other sessions as it is in SQL Server.
                RunDdl(CreateTableSql(name, ct.Definition, name.StartsWith("#")), names)
                If name.StartsWith("#") AndAlso _depth > 0 AndAlso _frames.Count > 0 Then _frames.Peek().TempTables.Add(name)
            Case TypeOf s Is CreateIndexStatement
                RunDdl({CreateIndexSql(DirectCast(s, CreateIndexStatement))}, Nothing)
            Case TypeOf s Is AlterTableAddTableElementStatement
                Dim a = DirectCast(s, AlterTableAddTableElementStatement)
                RunDdl(AlterTableAddSql(a), a.Definition.ColumnDefinitions.Select(Function(c) c.ColumnIdentifier.Value).ToList())
            Case TypeOf s Is AlterTableAlterColumnStatement
                Dim a = DirectCast(s, AlterTableAlterColumnStatement)
                Dim t = Translator.QuoteIdent(a.SchemaObjectName.BaseIdentifier.Value)
                Dim c = Translator.QuoteIdent(a.ColumnIdentifier.Value)
                ' A NULL or NOT NULL in the statement is not applied; SQL Server sets the column's
                ' nullability from it.
                RunDdl({"ALTER TABLE " & t & " ALTER COLUMN " & c & " TYPE " & Translator.PgType(a.DataType) & " USING " & c & "::" & Translator.PgType(a.DataType)}, Nothing)
            Case TypeOf s Is AlterTableDropTableElementStatement
                Dim a = DirectCast(s, AlterTableDropTableElementStatement)
                Dim t = Translator.QuoteIdent(a.SchemaObjectName.BaseIdentifier.Value)
                RunDdl(a.AlterTableDropTableElements.Select(Function(e) "ALTER TABLE " & t & " DROP " &
                    If(e.TableElementType = TableElementType.Column, "COLUMN ", "CONSTRAINT ") & If(e.IsIfExists, "IF EXISTS ", "") &
                    Translator.QuoteIdent(e.Name.Value)).ToList(), Nothing)
            Case TypeOf s Is ViewStatementBody
                Dim v = DirectCast(s, ViewStatementBody)
                Dim t = NewTranslator()
                Dim name = v.SchemaObjectName.BaseIdentifier.Value
                Dim cols = If(v.Columns.Count > 0, " (" & String.Join(", ", v.Columns.Select(Function(c) Translator.QuoteIdent(c.Value))) & ")", "")
                Dim body = t.Translate(v.SelectStatement)
                Dim names As New List(Of String) From {name}
                names.AddRange(t.Aliases.Values)
                names.AddRange(v.Columns.Select(Function(c) c.Value))
                Dim sqls As New List(Of String)
                If Not TypeOf s Is CreateViewStatement Then sqls.Add("DROP VIEW IF EXISTS " & Translator.QuoteIdent(name))
                sqls.Add("CREATE VIEW " & Translator.QuoteIdent(name) & cols & " AS " & body)
                RunDdl(sqls, names)
            Case TypeOf s Is SelectStatement AndAlso DirectCast(s, SelectStatement).QueryExpression IsNot Nothing AndAlso
                 TypeOf DirectCast(s, SelectStatement).QueryExpression Is QuerySpecification AndAlso
                 DirectCast(DirectCast(s, SelectStatement).QueryExpression, QuerySpecification).SelectElements.Any(Function(e) TypeOf e Is SelectSetVariable)
                ExecSelectAssign(DirectCast(s, SelectStatement))
            Case Else
                Dim t = NewTranslator()
                Dim sql = t.Translate(s)
                Dim into = TryCast(s, SelectStatement)?.Into
                If into IsNot Nothing AndAlso into.BaseIdentifier.Value.StartsWith("#") AndAlso _depth > 0 Then _frames.Peek().TempTables.Add(into.BaseIdentifier.Value)
                RunQuery(sql, t, CurCmdOf(s))
        End Select
    End Sub

    Private Shared Function CurCmdOf(s As TSqlStatement) As Integer
        If TypeOf s Is SelectStatement Then Return If(DirectCast(s, SelectStatement).Into Is Nothing, &HC1, &HC3)
        If TypeOf s Is InsertStatement Then Return &HC3
        If TypeOf s Is DeleteStatement Then Return &HC4
        If TypeOf s Is UpdateStatement Then Return &HC5
        Return 0
    End Function

    Private Sub DropModule(name As String, ifExists As Boolean)
        Using cmd As New NpgsqlCommand("DELETE FROM ss_modules WHERE lname = @n", _pg)
            cmd.Parameters.AddWithValue("n", name.ToLowerInvariant())
            If cmd.ExecuteNonQuery() = 0 AndAlso Not ifExists Then
                Throw New SqlError(3701, "Cannot drop the object '" & name & "', because it does not exist or you do not have permission.", 11)
            End If
        End Using
    End Sub

    Private Sub DropTemps(f As Frame)
        For Each t In f.TempTables
            Try
                Guarded(Sub() Pg("DROP TABLE IF EXISTS " & Translator.QuoteIdent(t)))
            Catch ex As PostgresException
            End Try
        Next
    End Sub

    Private Sub RunDdl(sqls As IEnumerable(Of String), names As IEnumerable(Of String))
        Guarded(Sub()
                    For Each q In sqls
                        Pg(q)
                    Next
                End Sub)
        If names IsNot Nothing Then
            Dim list = names.ToList()
            If list.Count > 0 AndAlso list(0).StartsWith("#") Then
                For Each n In list
                    _sessionNames(n.ToLowerInvariant()) = n
                Next
            Else
                _catalog.Register(_pg, list)
            End If
        End If
        Done(0, 0, False)
    End Sub

    ''' <summary>SELECT @v = expr … : the last row's values go into the variables.</summary>
    Private Sub ExecSelectAssign(s As SelectStatement)
        Dim q = DirectCast(s.QueryExpression, QuerySpecification)
        Dim sql = NewTranslator().Translate(s)
        Dim row As Object() = Nothing
        Guarded(Sub()
                    Using cmd As New NpgsqlCommand(sql, _pg)
                        Using rd = cmd.ExecuteReader()
                            While rd.Read()
                                row = New Object(rd.FieldCount - 1) {}
                                rd.GetValues(row)
                            End While
                        End Using
                    End Using
                End Sub)
        If row Is Nothing Then
            _rowcount = 0
            Return
        End If
        ' @@ROWCOUNT is 1 however many rows the query gave, while SQL Server counts every row
        ' read.
        _rowcount = 1
        For i = 0 To q.SelectElements.Count - 1
            Dim sv = TryCast(q.SelectElements(i), SelectSetVariable)
            If sv IsNot Nothing Then SetVar(sv.Variable.Name, If(TypeOf row(i) Is DBNull, Nothing, row(i)), sv.AssignmentKind)
        Next
    End Sub

    ''' <summary>Runs a translated statement and sends its result sets or its row count.</summary>
    Private Sub RunQuery(sql As String, t As Translator, curCmd As Integer)
        If Trace Then Console.Error.WriteLine("pg: " & sql)
        Guarded(Sub()
                    Using cmd As New NpgsqlCommand(sql, _pg)
                        Using rd = cmd.ExecuteReader()
                            Dim hadResult = False
                            Do
                                If rd.FieldCount > 0 Then
                                    hadResult = True
                                    _rowcount = SendResult(rd, t)
                                    Done(&HC1, _rowcount, True)
                                End If
                            Loop While rd.NextResult()
                            If Not hadResult Then
                                _rowcount = Math.Max(rd.RecordsAffected, 0)
                                Done(curCmd, _rowcount, curCmd <> 0)
                            End If
                        End Using
                    End Using
                End Sub)
    End Sub

    Private Function ResultName(pgName As String, t As Translator) As String
        Dim l = pgName.ToLowerInvariant()
        Dim n As String = Nothing
        If t.Aliases.TryGetValue(l, n) Then Return n
        If _sessionNames.TryGetValue(l, n) Then Return n
        If _catalog.Names.TryGetValue(l, n) Then Return n
        If t.Written.TryGetValue(l, n) Then Return n
        If pgName = "?column?" OrElse l.StartsWith("ss_") Then Return ""
        Return pgName
    End Function

    Private Function SendResult(rd As NpgsqlDataReader, t As Translator) As Long
        Dim cols As New List(Of ResultColumn)
        For i = 0 To rd.FieldCount - 1
            Dim c As New ResultColumn With {.Name = ResultName(rd.GetName(i), t)}
            Dim ft = rd.GetFieldType(i)
            Select Case True
                Case ft Is GetType(Integer) : c.Kind = ColKind.Int
                Case ft Is GetType(Short) : c.Kind = ColKind.SmallInt
                Case ft Is GetType(Long) : c.Kind = ColKind.BigInt
                Case ft Is GetType(Boolean) : c.Kind = ColKind.Bit
                Case ft Is GetType(Decimal) : c.Kind = ColKind.Decimal
                Case ft Is GetType(Double) : c.Kind = ColKind.Float
                Case ft Is GetType(Single) : c.Kind = ColKind.Real
                ' A PostgreSQL time column reads as TimeSpan and falls to the default case, so it
                ' goes out as nvarchar text instead of SQL Server's time type.
                Case ft Is GetType(DateTime) : c.Kind = If(rd.GetDataTypeName(i) = "date", ColKind.Date, ColKind.DateTime)
                Case ft Is GetType(Byte()) : c.Kind = ColKind.VarBinary
                Case ft Is GetType(Guid) : c.Kind = ColKind.Guid
                Case Else : c.Kind = ColKind.NVarChar
            End Select
            cols.Add(c)
        Next
        Dim rows As New List(Of Object())
        While rd.Read()
            Dim values(rd.FieldCount - 1) As Object
            For i = 0 To rd.FieldCount - 1
                If rd.IsDBNull(i) Then
                    values(i) = Nothing
                Else
                    values(i) = rd.GetValue(i)
                    Select Case cols(i).Kind
                        Case ColKind.Decimal
                            ' The scale sent is the largest among the values read, not the
                            ' column's declared scale: values 1.50 and 2 give scale 2.
                            cols(i).Scale = CByte(Math.Max(cols(i).Scale, (Decimal.GetBits(CDec(values(i)))(3) >> 16) And &HFF))
                        Case ColKind.NVarChar
                            If Not TypeOf values(i) Is String Then values(i) = Convert.ToString(values(i), Globalization.CultureInfo.InvariantCulture)
                            If CStr(values(i)).Length > 4000 Then cols(i).Kind = ColKind.NVarCharMax
                    End Select
                End If
            Next
            rows.Add(values)
        End While
        Out.ColMetadata(cols)
        For Each r In rows
            Out.Row(cols, r)
        Next
        Return rows.Count
    End Function

    ' ---------- EXEC ----------

    Private Sub ExecExecute(s As ExecuteStatement)
        Dim spec = s.ExecuteSpecification
        Dim strList = TryCast(spec.ExecutableEntity, ExecutableStringList)
        If strList IsNot Nothing Then
            ExecuteSql(String.Concat(strList.Strings.Select(Function(x) Convert.ToString(Eval(x)))), {})
            Return
        End If
        Dim pr = DirectCast(spec.ExecutableEntity, ExecutableProcedureReference)
        Dim name = pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value
        Dim args As New List(Of KeyValuePair(Of String, Object))
        For Each p In pr.Parameters
            Dim v As Object = If(TypeOf p.ParameterValue Is DefaultLiteral, DBNull.Value, Eval(p.ParameterValue))
            args.Add(New KeyValuePair(Of String, Object)(If(p.Variable Is Nothing, Nothing, p.Variable.Name), v))
        Next
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            ' The second argument, the parameter declarations, is skipped, so parameters keep the
            ' types the client sent instead of being converted to the declared ones.
            ExecuteSql(CStr(args(0).Value), args.Skip(2))
            Return
        End If
        ' Values a procedure gives its OUTPUT parameters are not copied back to the caller's
        ' variables, as they would be in SQL Server.
        Dim rc = ExecProc(name, args)
        If spec.Variable IsNot Nothing Then SetVar(spec.Variable.Name, rc, AssignmentKind.Equals)
    End Sub

    ''' <summary>sp_executesql and EXEC('…'): the text with its parameters as variables; temp tables made in it end with it.</summary>
    Private Sub ExecuteSql(sql As String, params As IEnumerable(Of KeyValuePair(Of String, Object)))
        Dim f As New Frame()
        For Each p In params
            AddParam(f, p.Key, p.Value)
        Next
        _frames.Push(f)
        _depth += 1
        Try
            ExecText(sql)
        Finally
            _depth -= 1
            _frames.Pop()
            DropTemps(f)
        End Try
    End Sub

    ''' <summary>Runs a stored procedure: its parameters bound by name or position, its body interpreted.</summary>
    Private Function ExecProc(name As String, args As List(Of KeyValuePair(Of String, Object))) As Integer
        If name.Equals("sp_getapplock", StringComparison.OrdinalIgnoreCase) Then
            ' SQL Server's application lock, held by the transaction: an advisory lock of the transaction, granted (0) once free
            Dim resource = args.FirstOrDefault(Function(a) a.Key Is Nothing OrElse a.Key.TrimStart("@"c).Equals("Resource", StringComparison.OrdinalIgnoreCase)).Value
            Scalar("SELECT pg_advisory_xact_lock(hashtext(" & Literal(Convert.ToString(resource)) & "))")
            Return 0
        End If
        Dim def = TryCast(FindModule(name, "P"), ProcedureStatementBody)
        If def Is Nothing Then Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim f As New Frame()
        For i = 0 To def.Parameters.Count - 1
            Dim p = def.Parameters(i)
            Dim pname = p.VariableName.Value
            Dim found = False
            Dim value As Object = Nothing
            For j = 0 To args.Count - 1
                Dim a = args(j)
                If (a.Key Is Nothing AndAlso j = i) OrElse (a.Key IsNot Nothing AndAlso String.Equals(If(a.Key.StartsWith("@"), a.Key, "@" & a.Key), pname, StringComparison.OrdinalIgnoreCase)) Then
                    found = Not (TypeOf a.Value Is DBNull AndAlso p.Value IsNot Nothing AndAlso a.Key Is Nothing)
                    value = a.Value
                End If
            Next
            If Not found Then
                If p.Value Is Nothing Then
                    Throw New SqlError(201, "Procedure or function '" & name & "' expects parameter '" & pname & "', which was not supplied.")
                End If
                _frames.Push(New Frame())
                Try
                    value = Eval(p.Value)
                Finally
                    _frames.Pop()
                End Try
            End If
            If TypeOf value Is DBNull Then value = Nothing
            If TypeOf value Is TdsTable Then
                AddParam(f, pname, value)
            Else
                f.Vars(pname) = New SqlVar With {.Type = If(TypeOf p.DataType Is SqlDataTypeReference, p.DataType, Nothing), .Value = value}
                If value IsNot Nothing AndAlso TypeOf p.DataType Is SqlDataTypeReference Then
                    f.Vars(pname).Value = Scalar("SELECT CAST(" & Literal(value) & " AS " & Translator.PgType(p.DataType) & ")")
                End If
            End If
        Next
        _frames.Push(f)
        _depth += 1
        Dim saveNocount = _nocount
        Try
            ExecStatements(def.StatementList.Statements)
            Return 0
        Catch r As ReturnSignal
            Return r.Value
        Finally
            _depth -= 1
            _frames.Pop()
            _nocount = saveNocount
            DropTemps(f)
        End Try
    End Function

    ''' <summary>A table-valued parameter becomes a temp table named like the parameter.</summary>
    Private Sub CreateTvpTable(name As String, t As TdsTable)
        Dim type = TryCast(FindModule(If(t.TypeName, ""), "TT"), CreateTypeTableStatement)
        Dim colNames As New List(Of String)
        Dim colTypes As New List(Of String)
        For i = 0 To t.Columns.Count - 1
            If type IsNot Nothing AndAlso i < type.Definition.ColumnDefinitions.Count Then
                Dim cd = type.Definition.ColumnDefinitions(i)
                colNames.Add(Translator.QuoteIdent(cd.ColumnIdentifier.Value))
                colTypes.Add(If(cd.DataType Is Nothing, "text", Translator.PgType(cd.DataType)))
            Else
                colNames.Add("c" & (i + 1))
                colTypes.Add("text")
            End If
        Next
        Dim q = Translator.QuoteIdent(name)
        Guarded(Sub()
                    Pg("DROP TABLE IF EXISTS " & q)
                    Pg("CREATE TEMP TABLE " & q & " (" & String.Join(", ", colNames.Select(Function(c, i) c & " " & colTypes(i))) & ")")
                    For start = 0 To t.Rows.Count - 1 Step 200
                        Dim chunk = t.Rows.Skip(start).Take(200).Select(Function(r) "(" & String.Join(", ", r.Select(Function(v) Literal(v))) & ")")
                        Pg("INSERT INTO " & q & " VALUES " & String.Join(", ", chunk))
                    Next
                End Sub)
    End Sub

    ' ---------- DDL ----------

    Private Function ColumnSql(c As ColumnDefinition, rowversions As List(Of String)) As String
        Dim t As New Translator(Me)
        Dim name = Translator.QuoteIdent(c.ColumnIdentifier.Value)
        If c.DataType Is Nothing Then Return name & " text"
        Dim tn = Translator.TypeName(c.DataType)
        If tn = "timestamp" OrElse tn = "rowversion" Then
            rowversions.Add(c.ColumnIdentifier.Value.ToLowerInvariant())
            Return name & " bytea NOT NULL DEFAULT ss_rowversion()"
        End If
        Dim sb As New StringBuilder(name & " " & Translator.PgType(c.DataType))
        If c.IdentityOptions IsNot Nothing Then
            ' The identity takes explicit values without SET IDENTITY_INSERT ON, which SQL Server
            ' requires and which is ignored here anyway.
            sb.Append(" GENERATED BY DEFAULT AS IDENTITY")
            If c.IdentityOptions.IdentitySeed IsNot Nothing Then
                sb.Append(" (START WITH " & t.Translate(c.IdentityOptions.IdentitySeed) & " INCREMENT BY " & t.Translate(c.IdentityOptions.IdentityIncrement) & ")")
            End If
        End If
        If c.DefaultConstraint IsNot Nothing Then sb.Append(" DEFAULT " & t.Translate(c.DefaultConstraint.Expression))
        For Each con In c.Constraints
            Select Case True
                Case TypeOf con Is NullableConstraintDefinition
                    sb.Append(If(DirectCast(con, NullableConstraintDefinition).Nullable, " NULL", " NOT NULL"))
                Case TypeOf con Is UniqueConstraintDefinition
                    sb.Append(If(DirectCast(con, UniqueConstraintDefinition).IsPrimaryKey, " PRIMARY KEY", " UNIQUE"))
                Case TypeOf con Is CheckConstraintDefinition
                    sb.Append(" CHECK (" & t.Translate(DirectCast(con, CheckConstraintDefinition).CheckCondition) & ")")
                Case TypeOf con Is ForeignKeyConstraintDefinition
                    Dim fk = DirectCast(con, ForeignKeyConstraintDefinition)
                    sb.Append(" REFERENCES " & Translator.QuoteIdent(fk.ReferenceTableName.BaseIdentifier.Value))
                    If fk.ReferencedTableColumns.Count > 0 Then sb.Append(" (" & String.Join(", ", fk.ReferencedTableColumns.Select(Function(x) Translator.QuoteIdent(x.Value))) & ")")
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Function ConstraintSql(con As ConstraintDefinition) As String
        Dim prefix = If(con.ConstraintIdentifier IsNot Nothing, "CONSTRAINT " & Translator.QuoteIdent(con.ConstraintIdentifier.Value) & " ", "")
        Select Case True
            Case TypeOf con Is UniqueConstraintDefinition
                Dim u = DirectCast(con, UniqueConstraintDefinition)
                Return prefix & If(u.IsPrimaryKey, "PRIMARY KEY", "UNIQUE") & " (" &
                    String.Join(", ", u.Columns.Select(Function(c) Translator.QuoteIdent(c.Column.MultiPartIdentifier.Identifiers.Last().Value))) & ")"
            Case TypeOf con Is ForeignKeyConstraintDefinition
                Dim fk = DirectCast(con, ForeignKeyConstraintDefinition)
                Return prefix & "FOREIGN KEY (" & String.Join(", ", fk.Columns.Select(Function(x) Translator.QuoteIdent(x.Value))) & ") REFERENCES " &
                    Translator.QuoteIdent(fk.ReferenceTableName.BaseIdentifier.Value) & " (" & String.Join(", ", fk.ReferencedTableColumns.Select(Function(x) Translator.QuoteIdent(x.Value))) & ")" &
                    If(fk.DeleteAction = DeleteUpdateAction.Cascade, " ON DELETE CASCADE", "") & If(fk.UpdateAction = DeleteUpdateAction.Cascade, " ON UPDATE CASCADE", "")
            Case TypeOf con Is CheckConstraintDefinition
                Return prefix & "CHECK (" & New Translator(Me).Translate(DirectCast(con, CheckConstraintDefinition).CheckCondition) & ")"
        End Select
        Return Nothing
    End Function

    Private Function CreateTableSql(name As String, d As TableDefinition, temp As Boolean) As List(Of String)
        Dim rowversions As New List(Of String)
        Dim parts As New List(Of String)
        Dim after As New List(Of String)
        Dim q = Translator.QuoteIdent(name)
        For Each c In d.ColumnDefinitions
            parts.Add(ColumnSql(c, rowversions))
        Next
        For Each con In d.TableConstraints
            Dim df = TryCast(con, DefaultConstraintDefinition)
            If df IsNot Nothing Then
                ' The default's constraint name is not kept, so a later ALTER TABLE DROP
                ' CONSTRAINT naming it fails here, unlike in SQL Server.
                after.Add("ALTER TABLE " & q & " ALTER COLUMN " & Translator.QuoteIdent(df.Column.Value) & " SET DEFAULT " & New Translator(Me).Translate(df.Expression))
                Continue For
            End If
            Dim sql = ConstraintSql(con)
            If sql IsNot Nothing Then parts.Add(sql)
        Next
        Dim list As New List(Of String) From {"CREATE " & If(temp, "TEMP ", "") & "TABLE " & q & " (" & String.Join(", ", parts) & ")"}
        list.AddRange(after)
        For Each rv In rowversions
            list.Add("CREATE TRIGGER " & Translator.QuoteIdent("ss_rv_" & name) & " BEFORE UPDATE ON " & q & " FOR EACH ROW EXECUTE FUNCTION ss_rowversion_trg('" & rv & "')")
        Next
        Return list
    End Function

    Private Function CreateIndexSql(s As CreateIndexStatement) As String
        Dim table = s.OnName.BaseIdentifier.Value
        Return "CREATE " & If(s.Unique, "UNIQUE ", "") & "INDEX " & Translator.QuoteIdent(table & "_" & s.Name.Value) & " ON " & Translator.QuoteIdent(table) & " (" &
            String.Join(", ", s.Columns.Select(Function(c) Translator.QuoteIdent(c.Column.MultiPartIdentifier.Identifiers.Last().Value) & If(c.SortOrder = SortOrder.Descending, " DESC", ""))) & ")"
    End Function

    Private Function AlterTableAddSql(a As AlterTableAddTableElementStatement) As List(Of String)
        Dim q = Translator.QuoteIdent(a.SchemaObjectName.BaseIdentifier.Value)
        Dim list As New List(Of String)
        Dim rowversions As New List(Of String)
        For Each c In a.Definition.ColumnDefinitions
            list.Add("ALTER TABLE " & q & " ADD COLUMN " & ColumnSql(c, rowversions))
        Next
        For Each con In a.Definition.TableConstraints
            Dim df = TryCast(con, DefaultConstraintDefinition)
            If df IsNot Nothing Then
                list.Add("ALTER TABLE " & q & " ALTER COLUMN " & Translator.QuoteIdent(df.Column.Value) & " SET DEFAULT " & New Translator(Me).Translate(df.Expression))
            Else
                Dim sql = ConstraintSql(con)
                If sql IsNot Nothing Then list.Add("ALTER TABLE " & q & " ADD " & sql)
            End If
        Next
        For Each rv In rowversions
            list.Add("CREATE TRIGGER " & Translator.QuoteIdent("ss_rv_" & a.SchemaObjectName.BaseIdentifier.Value) & " BEFORE UPDATE ON " & q & " FOR EACH ROW EXECUTE FUNCTION ss_rowversion_trg('" & rv & "')")
        Next
        Return list
    End Function
End Class
