''' <summary>
''' Base class of the data access classes (DACs). It runs their SQL on the database
''' "Pap05DB", either on a connection and transaction that the caller passes or on a
''' connection of its own that it opens and closes around the one call. Values always go
''' to the server as parameters. Errors of the server reach the caller as SqlException.
''' </summary>
''' <remarks>
''' The SQL that the helpers here generate names a table as "Table%NENDO%"; every Exec
''' member removes the %NENDO% placeholder before the SQL runs. dataVersion is accepted by
''' every Exec member and does not change what runs. ExecSelect is Shared (DACs also call it
''' as DacBase.ExecSelect) and runs with DEFAULT_QUERY_TIMEOUT; the other Exec members use the
''' instance's m_defaultTimeoutSec.
''' </remarks>
<ClassVersion("1.0.0")>
Partial Public MustInherit Class DacBase

    ''' <summary>Builds the empty DataSet (typed or not) that ExecSelect fills.</summary>
    Public Delegate Function GetDataSet() As DataSet

    ''' <summary>Command timeout in seconds that a DAC may set m_defaultTimeoutSec back to.</summary>
    Protected Const DEFAULT_QUERY_TIMEOUT As Integer = 30

    ''' <summary>Command timeout in seconds of the statements that this instance runs.</summary>
    Protected m_defaultTimeoutSec As Integer = DEFAULT_QUERY_TIMEOUT

    Private Const CONNECTION_NAME As String = "Pap05DB"
    Private Const NENDO As String = "%NENDO%"
    Private Const COL_ROW_VERSION As String = "RowVersion"
    Private Const COL_LAST_UPDATE_USER_ID As String = "LastUpdateUserID"
    Private Const COL_LAST_UPDATE_TIME As String = "LastUpdateTime"
    Private Const PARAM_LAST_UPDATE_USER_ID As String = "@LastUpdateUserID"
    ''' <summary>Prefix of the session temp table that holds the rows of a table-valued parameter.</summary>
    Private Const TABLE_PARAM_PREFIX As String = "#tvp_"
    ''' <summary>Key columns used for a user-table-type UPDATE when the DataTable declares no primary key.</summary>
    Private Shared ReadOnly KEY_COLUMNS As String() = {"JimushoID", "NaibuID", "KanriID", "Tsuki", "Kai", "KoumokuKbn", "KoumokuID", "StartYmd"}

#Region "ExecSelect"
    ''' <summary>Runs a SELECT on a connection of its own and fills the DataSet that getDs builds.</summary>
    Public Shared Function ExecSelect(ByVal sql As String, ByVal params As ParameterCollection, ByVal getDs As GetDataSet, Optional ByVal dataVersion As Integer = 0) As DataSet
        Using con As SqlConnection = OpenConnection()
            Return ExecSelect(con, Nothing, sql, params, getDs, dataVersion)
        End Using
    End Function

    ''' <summary>
    ''' Runs a SELECT on the caller's connection and transaction and fills the DataSet that
    ''' getDs builds: the n-th result set goes into the n-th table of the DataSet (further
    ''' result sets into new tables), its columns into the table's columns of the same name.
    ''' </summary>
    Public Shared Function ExecSelect(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal sql As String, ByVal params As ParameterCollection, ByVal getDs As GetDataSet, Optional ByVal dataVersion As Integer = 0) As DataSet
        Dim ds As DataSet = Nothing
        If getDs IsNot Nothing Then
            ds = getDs()
        End If
        If ds Is Nothing Then
            ds = New DataSet
        End If
        PrepareTableParameters(con, trans, params, DEFAULT_QUERY_TIMEOUT)
        Using cmd As SqlCommand = CreateCommand(con, trans, CommandType.Text, sql, params, DEFAULT_QUERY_TIMEOUT)
            Fill(cmd, ds, ds.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToList())
        End Using
        Return ds
    End Function
#End Region

#Region "ExecBatchSelect"
    ''' <summary>Runs several SELECTs on a connection of its own; see the overload with a connection.</summary>
    Public Function ExecBatchSelect(ByVal commandType As CommandType, ByVal sqlList As List(Of DacBaseSQLList), ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As DataSet
        Using con As SqlConnection = OpenConnection()
            Return ExecBatchSelect(con, Nothing, commandType, sqlList, params, dataVersion)
        End Using
    End Function

    ''' <summary>
    ''' Runs each statement of the list with the same parameters and returns one DataSet with
    ''' a table per statement, named by its datasetID.
    ''' </summary>
    Public Function ExecBatchSelect(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal commandType As CommandType, ByVal sqlList As List(Of DacBaseSQLList), ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As DataSet
        Dim ds As New DataSet
        PrepareTableParameters(con, trans, params, m_defaultTimeoutSec)
        For Each item As DacBaseSQLList In sqlList
            Using cmd As SqlCommand = CreateCommand(con, trans, commandType, item.sql, params, m_defaultTimeoutSec)
                Fill(cmd, ds, New List(Of String) From {item.datasetID})
            End Using
        Next
        Return ds
    End Function
#End Region

#Region "ExecInsert / ExecUpdate / ExecDelete / ExecScalar"
    ''' <summary>Runs an INSERT on a connection of its own; returns the number of rows inserted.</summary>
    Public Function ExecInsert(ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(Nothing, Nothing, CommandType.Text, sql, params)
    End Function

    ''' <summary>Runs an INSERT on the caller's connection and transaction; returns the number of rows inserted.</summary>
    Public Function ExecInsert(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(con, trans, CommandType.Text, sql, params)
    End Function

    ''' <summary>Inserts the rows of ds.Tables(tableName) into the table mappingName on a connection of its own.</summary>
    Public Function ExecInsert(ByVal ds As DataSet, ByVal tableName As String, ByVal mappingName As String, Optional ByVal dataVersion As Integer = 0) As Integer
        Using con As SqlConnection = OpenConnection()
            Return ExecInsert(ds, tableName, mappingName, con, Nothing, dataVersion)
        End Using
    End Function

    ''' <summary>
    ''' Inserts every row (except deleted ones) of ds.Tables(tableName) into the database table
    ''' mappingName (a temp table #x too), one INSERT per row with the values as parameters.
    ''' The columns written are those of the DataTable that the target table has, except
    ''' RowVersion, which the server sets. Returns the number of rows inserted.
    ''' </summary>
    Public Function ExecInsert(ByVal ds As DataSet, ByVal tableName As String, ByVal mappingName As String, ByVal con As SqlConnection, ByVal trans As SqlTransaction, Optional ByVal dataVersion As Integer = 0) As Integer
        Dim table As DataTable = ds.Tables(tableName)
        Dim target As String = mappingName.Replace(NENDO, String.Empty)
        Dim targetColumns As List(Of String) = ReadColumnNames(con, trans, target, m_defaultTimeoutSec)
        Dim columns As New List(Of DataColumn)
        For Each col As DataColumn In table.Columns
            If Not IsRowVersion(col.ColumnName) AndAlso targetColumns.Exists(Function(n) String.Equals(n, col.ColumnName, StringComparison.OrdinalIgnoreCase)) Then
                columns.Add(col)
            End If
        Next
        Return InsertRows(con, trans, table, target, columns, m_defaultTimeoutSec)
    End Function

    ''' <summary>Runs an UPDATE on a connection of its own; returns the number of rows changed.</summary>
    Public Function ExecUpdate(ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(Nothing, Nothing, CommandType.Text, sql, params)
    End Function

    ''' <summary>Runs an UPDATE (or a batch of statements) on the caller's connection and transaction.</summary>
    Public Function ExecUpdate(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(con, trans, CommandType.Text, sql, params)
    End Function

    ''' <summary>Runs a statement or a stored procedure (by commandType) on a connection of its own.</summary>
    Public Function ExecUpdate(ByVal commandType As CommandType, ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(Nothing, Nothing, commandType, sql, params)
    End Function

    ''' <summary>Runs a statement or a stored procedure (by commandType) on the caller's connection and transaction.</summary>
    Public Function ExecUpdate(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal commandType As CommandType, ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(con, trans, commandType, sql, params)
    End Function

    ''' <summary>Runs a DELETE on a connection of its own; returns the number of rows deleted.</summary>
    Public Function ExecDelete(ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(Nothing, Nothing, CommandType.Text, sql, params)
    End Function

    ''' <summary>Runs a DELETE on the caller's connection and transaction; returns the number of rows deleted.</summary>
    Public Function ExecDelete(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Integer
        Return ExecNonQuery(con, trans, CommandType.Text, sql, params)
    End Function

    ''' <summary>Runs a statement on a connection of its own; returns the first column of the first row (Nothing without rows).</summary>
    Public Function ExecScalar(ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Object
        Using con As SqlConnection = OpenConnection()
            Return ExecScalar(con, Nothing, sql, params, dataVersion)
        End Using
    End Function

    ''' <summary>Runs a statement on the caller's connection and transaction; returns the first column of the first row (Nothing without rows).</summary>
    Public Function ExecScalar(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal sql As String, ByVal params As ParameterCollection, Optional ByVal dataVersion As Integer = 0) As Object
        PrepareTableParameters(con, trans, params, m_defaultTimeoutSec)
        Using cmd As SqlCommand = CreateCommand(con, trans, CommandType.Text, sql, params, m_defaultTimeoutSec)
            Return cmd.ExecuteScalar()
        End Using
    End Function
#End Region

#Region "SQL helpers"
    ''' <summary>
    ''' "SELECT col1, col2, … FROM table%NENDO% WHERE a = @a AND b = @b " with the columns of
    ''' ds.Tables(tableName) and one equality per parameter in params (column = the name
    ''' without "@"); without parameters there is no WHERE. The text ends in a blank, so a
    ''' caller may append " AND …" or "ORDER BY …".
    ''' </summary>
    Public Function GetSelectSQL(ByVal ds As DataSet, ByVal params As ParameterCollection, ByVal tableName As String) As String
        Dim names As New List(Of String)
        For Each col As DataColumn In ds.Tables(tableName).Columns
            names.Add(col.ColumnName)
        Next
        Return "SELECT " & String.Join(", ", names) & " FROM " & tableName & NENDO & " " & GetWhere(params)
    End Function

    ''' <summary>"DELETE FROM table%NENDO% WHERE a = @a AND … " with one equality per parameter.</summary>
    Public Function GetDeleteSQL(ByVal tableName As String, ByVal params As ParameterCollection) As String
        Return "DELETE FROM " & tableName & NENDO & " " & GetWhere(params)
    End Function

    ''' <summary>GetDeleteSQL for the (first) table of the DataSet.</summary>
    Public Function GetDeleteSQL(ByVal ds As DataSet, ByVal params As ParameterCollection) As String
        Return GetDeleteSQL(ds.Tables(0).TableName, params)
    End Function

    ''' <summary>
    ''' "INSERT INTO table%NENDO% (col1, …) VALUES (@col1, …) " over the columns of
    ''' ds.Tables(tableName) except RowVersion; LastUpdateTime takes GETDATE().
    ''' </summary>
    Public Function GetInsertSQL(ByVal ds As DataSet, ByVal tableName As String) As String
        Dim names As New List(Of String)
        Dim values As New List(Of String)
        For Each col As DataColumn In ds.Tables(tableName).Columns
            If IsRowVersion(col.ColumnName) Then
                Continue For
            End If
            names.Add(col.ColumnName)
            If IsColumn(col.ColumnName, COL_LAST_UPDATE_TIME) Then
                values.Add("GETDATE()")
            Else
                values.Add("@" & col.ColumnName)
            End If
        Next
        Return "INSERT INTO " & tableName & NENDO & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", values) & ") "
    End Function

    ''' <summary>
    ''' "UPDATE table%NENDO% SET col1 = @col1, … " over the columns of ds.Tables(tableName)
    ''' except RowVersion; LastUpdateTime takes GETDATE(). The caller appends the WHERE.
    ''' </summary>
    Public Function GetUpdateSQL(ByVal ds As DataSet, ByVal tableName As String) As String
        Dim sets As New List(Of String)
        For Each col As DataColumn In ds.Tables(tableName).Columns
            If IsRowVersion(col.ColumnName) Then
                Continue For
            End If
            If IsColumn(col.ColumnName, COL_LAST_UPDATE_TIME) Then
                sets.Add(col.ColumnName & " = GETDATE()")
            Else
                sets.Add(col.ColumnName & " = @" & col.ColumnName)
            End If
        Next
        Return "UPDATE " & tableName & NENDO & " SET " & String.Join(", ", sets) & " "
    End Function

    ''' <summary>
    ''' The parameter names ("@" + column name) of the columns of ds.Tables(tableName), in
    ''' column order; RowVersion only when withRowVersion is True.
    ''' </summary>
    Public Function GetColumnInfos(ByVal ds As DataSet, ByVal withRowVersion As Boolean, ByVal tableName As String) As ArrayList
        Dim list As New ArrayList
        For Each col As DataColumn In ds.Tables(tableName).Columns
            If withRowVersion OrElse Not IsRowVersion(col.ColumnName) Then
                list.Add("@" & col.ColumnName)
            End If
        Next
        Return list
    End Function

    ''' <summary>
    ''' INSERT of the rows of the table-valued parameter paramName (added to the
    ''' ParameterCollection with this DataTable) into the table dt.TableName, over the columns
    ''' of dt except RowVersion. With setLastUpdate, LastUpdateUserID takes @LastUpdateUserID
    ''' and LastUpdateTime GETDATE().
    ''' </summary>
    Public Function GetInsertSqlForUserTableType(ByVal dt As DataTable, ByVal paramName As String, ByVal setLastUpdate As Boolean) As String
        Dim names As New List(Of String)
        Dim values As New List(Of String)
        For Each col As DataColumn In dt.Columns
            If IsRowVersion(col.ColumnName) Then
                Continue For
            End If
            names.Add(col.ColumnName)
            values.Add(LastUpdateValue(col.ColumnName, setLastUpdate, "S." & col.ColumnName))
        Next
        Return "INSERT INTO " & dt.TableName & NENDO & " (" & String.Join(", ", names) & ") SELECT " & String.Join(", ", values) & " FROM " & TableParameterTempName(paramName) & " S "
    End Function

    ''' <summary>
    ''' UPDATE of the table dt.TableName from the rows of the table-valued parameter paramName,
    ''' matched on the primary key of dt (without one, on the key columns of the tables
    ''' JimushoID, NaibuID, KanriID, Tsuki, Kai, KoumokuKbn, KoumokuID, StartYmd that dt has).
    ''' The other columns except RowVersion are set; with setLastUpdate, LastUpdateUserID takes
    ''' @LastUpdateUserID and LastUpdateTime GETDATE().
    ''' </summary>
    Public Function GetUpdateSQLForUserTableType(ByVal dt As DataTable, ByVal paramName As String, ByVal setLastUpdate As Boolean) As String
        Dim target As String = dt.TableName & NENDO
        Dim keys As New List(Of String)
        For Each col As DataColumn In dt.PrimaryKey
            keys.Add(col.ColumnName)
        Next
        If keys.Count = 0 Then
            For Each name As String In KEY_COLUMNS
                If dt.Columns.Contains(name) Then
                    keys.Add(dt.Columns(name).ColumnName)
                End If
            Next
        End If
        Dim sets As New List(Of String)
        For Each col As DataColumn In dt.Columns
            If IsRowVersion(col.ColumnName) OrElse keys.Exists(Function(k) IsColumn(k, col.ColumnName)) Then
                Continue For
            End If
            sets.Add(col.ColumnName & " = " & LastUpdateValue(col.ColumnName, setLastUpdate, "S." & col.ColumnName))
        Next
        Dim conditions As List(Of String) = keys.ConvertAll(Function(k) target & "." & k & " = S." & k)
        Return "UPDATE " & target & " SET " & String.Join(", ", sets) & " FROM " & TableParameterTempName(paramName) & " S WHERE " & String.Join(" AND ", conditions) & " "
    End Function
#End Region

    ''' <summary>
    ''' Runs work on a connection of its own, opened before and closed after it: for a DAC method
    ''' whose steps share one session (a # temp table) when its caller passes no connection.
    ''' </summary>
    Protected Shared Function OnOwnConnection(Of T)(ByVal work As Func(Of SqlConnection, T)) As T
        Using con As SqlConnection = OpenConnection()
            Return work(con)
        End Using
    End Function

#Region "private"
    ''' <summary>Opens a connection of its own to Pap05DB.</summary>
    Private Shared Function OpenConnection() As SqlConnection
        Dim con As SqlConnection = Connection.Create(CONNECTION_NAME)
        Try
            con.Open()
        Catch
            con.Dispose()
            Throw
        End Try
        Return con
    End Function

    Private Function ExecNonQuery(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal commandType As CommandType, ByVal sql As String, ByVal params As ParameterCollection) As Integer
        If con Is Nothing Then
            Using ownCon As SqlConnection = OpenConnection()
                Return ExecNonQuery(ownCon, Nothing, commandType, sql, params)
            End Using
        End If
        PrepareTableParameters(con, trans, params, m_defaultTimeoutSec)
        Using cmd As SqlCommand = CreateCommand(con, trans, commandType, sql, params, m_defaultTimeoutSec)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' A command for the SQL (with %NENDO% removed) carrying a copy of every parameter except
    ''' the table-valued ones, whose rows are in session temp tables by then.
    ''' </summary>
    Private Shared Function CreateCommand(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal commandType As CommandType, ByVal sql As String, ByVal params As ParameterCollection, ByVal timeoutSec As Integer) As SqlCommand
        Dim cmd As New SqlCommand(sql.Replace(NENDO, String.Empty), con, trans)
        cmd.CommandType = commandType
        cmd.CommandTimeout = timeoutSec
        If params IsNot Nothing Then
            For Each param As SqlParameter In params.List
                If Not params.IsTableType(param) Then
                    cmd.Parameters.Add(New SqlParameter(param.ParameterName, If(param.Value, DBNull.Value)))
                End If
            Next
        End If
        Return cmd
    End Function

    ''' <summary>Fills ds from the result sets of cmd; the n-th result set goes into the table named tableNames(n).</summary>
    Private Shared Sub Fill(ByVal cmd As SqlCommand, ByVal ds As DataSet, ByVal tableNames As List(Of String))
        Using adapter As New SqlDataAdapter(cmd)
            For i As Integer = 0 To tableNames.Count - 1
                adapter.TableMappings.Add(If(i = 0, "Table", "Table" & i.ToString()), tableNames(i))
            Next
            adapter.Fill(ds)
        End Using
    End Sub

    ''' <summary>
    ''' Puts the rows of each table-valued parameter into a session temp table (#tvp_Name),
    ''' made with the column types of the database table dt.TableName, which the generated
    ''' user-table-type SQL reads.
    ''' </summary>
    Private Shared Sub PrepareTableParameters(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal params As ParameterCollection, ByVal timeoutSec As Integer)
        If params Is Nothing Then
            Return
        End If
        For Each param As SqlParameter In params.List
            If Not params.IsTableType(param) Then
                Continue For
            End If
            Dim dt As DataTable = CType(param.Value, DataTable)
            Dim tempName As String = TableParameterTempName(param.ParameterName)
            Dim columns As New List(Of DataColumn)
            For Each col As DataColumn In dt.Columns
                If Not IsRowVersion(col.ColumnName) Then
                    columns.Add(col)
                End If
            Next
            Dim names As String = String.Join(", ", columns.ConvertAll(Function(c) c.ColumnName))
            RunText(con, trans, "IF OBJECT_ID('tempdb.." & tempName & "') IS NOT NULL DROP TABLE " & tempName, timeoutSec)
            RunText(con, trans, "SELECT TOP 0 " & names & " INTO " & tempName & " FROM " & dt.TableName, timeoutSec)
            InsertRows(con, trans, dt, tempName, columns, timeoutSec)
        Next
    End Sub

    ''' <summary>One parameterized INSERT per row (deleted rows left out); returns the rows inserted.</summary>
    Private Shared Function InsertRows(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal table As DataTable, ByVal target As String, ByVal columns As List(Of DataColumn), ByVal timeoutSec As Integer) As Integer
        Dim names As New List(Of String)
        Dim values As New List(Of String)
        For i As Integer = 0 To columns.Count - 1
            names.Add(columns(i).ColumnName)
            values.Add("@p" & i.ToString())
        Next
        Dim sql As String = "INSERT INTO " & target & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", values) & ")"
        Dim count As Integer = 0
        For Each row As DataRow In table.Rows
            If row.RowState = DataRowState.Deleted Then
                Continue For
            End If
            Using cmd As New SqlCommand(sql, con, trans)
                cmd.CommandTimeout = timeoutSec
                For i As Integer = 0 To columns.Count - 1
                    cmd.Parameters.Add(New SqlParameter("@p" & i.ToString(), If(row(columns(i)), DBNull.Value)))
                Next
                count += cmd.ExecuteNonQuery()
            End Using
        Next
        Return count
    End Function

    ''' <summary>The column names of a database table (or temp table), read from an empty result.</summary>
    Private Shared Function ReadColumnNames(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal tableName As String, ByVal timeoutSec As Integer) As List(Of String)
        Dim names As New List(Of String)
        Using cmd As New SqlCommand("SELECT * FROM " & tableName & " WHERE 1 = 0", con, trans)
            cmd.CommandTimeout = timeoutSec
            Using reader As SqlDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    names.Add(reader.GetName(i))
                Next
            End Using
        End Using
        Return names
    End Function

    Private Shared Sub RunText(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal sql As String, ByVal timeoutSec As Integer)
        Using cmd As New SqlCommand(sql, con, trans)
            cmd.CommandTimeout = timeoutSec
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>" WHERE a = @a AND b = @b " for the (non-table) parameters; empty without any.</summary>
    Private Shared Function GetWhere(ByVal params As ParameterCollection) As String
        Dim conditions As New List(Of String)
        If params IsNot Nothing Then
            For Each param As SqlParameter In params.List
                If Not params.IsTableType(param) Then
                    conditions.Add(param.ParameterName.Replace("@", String.Empty) & " = " & param.ParameterName)
                End If
            Next
        End If
        If conditions.Count = 0 Then
            Return String.Empty
        End If
        Return "WHERE " & String.Join(" AND ", conditions) & " "
    End Function

    Private Shared Function LastUpdateValue(ByVal columnName As String, ByVal setLastUpdate As Boolean, ByVal otherwise As String) As String
        If setLastUpdate AndAlso IsColumn(columnName, COL_LAST_UPDATE_USER_ID) Then
            Return PARAM_LAST_UPDATE_USER_ID
        End If
        If setLastUpdate AndAlso IsColumn(columnName, COL_LAST_UPDATE_TIME) Then
            Return "GETDATE()"
        End If
        Return otherwise
    End Function

    Private Shared Function TableParameterTempName(ByVal paramName As String) As String
        Return TABLE_PARAM_PREFIX & paramName.Replace("@", String.Empty)
    End Function

    Private Shared Function IsRowVersion(ByVal columnName As String) As Boolean
        Return IsColumn(columnName, COL_ROW_VERSION)
    End Function

    Private Shared Function IsColumn(ByVal columnName As String, ByVal name As String) As Boolean
        Return String.Equals(columnName, name, StringComparison.OrdinalIgnoreCase)
    End Function
#End Region

End Class
