''' <summary>
''' DacBase against the SQL Server stand-in (stubs/SqlServer/start.sh, database/create.sh): each
''' test works inside a transaction that it rolls back.
''' </summary>
<Collection("Pap05DB")>
Public Class DacBaseServerTests
    Implements IDisposable

    ''' <summary>
    ''' An empty subclass of DacBase, so the tests call DacBase's own methods with nothing
    ''' overriding them.
    ''' </summary>
    Private Class PlainDac
        Inherits DacBase
    End Class

    Private ReadOnly dac As New PlainDac
    Private ReadOnly con As SqlConnection
    Private ReadOnly trans As SqlTransaction
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets a fresh random office ID and
    ''' sees none of another test's rows.
    ''' </summary>
    Private ReadOnly jimushoID As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 9)

    ''' <summary>
    ''' The transaction opened here is passed to every DacBase call, which keeps each test's
    ''' inserts, the temp table and the reads in one session and one transaction.
    ''' </summary>
    Public Sub New()
        con = Connection.Create("Pap05DB")
        con.Open()
        trans = con.BeginTransaction()
    End Sub

    ''' <summary>
    ''' Rolling back before the connection is disposed undoes everything the test wrote, including
    ''' the SELECT INTO that creates #keys.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        trans.Rollback()
        con.Dispose()
    End Sub

    ''' <summary>An empty DataSet with the table M_NkyBuka as a typed DataSet of 007 declares it.</summary>
    Private Shared Function NewBukaDataSet() As DataSet
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add("M_NkyBuka")
        t.Columns.Add("JimushoID", GetType(String))
        t.Columns.Add("NaibuID", GetType(Integer))
        t.Columns.Add("BukaID", GetType(Integer))
        t.Columns.Add("StartYmd", GetType(String))
        t.Columns.Add("EndYmd", GetType(String))
        t.Columns.Add("BukaName", GetType(String))
        t.Columns.Add("RowVersion", GetType(Byte()))
        t.Columns.Add("LastUpdateUserID", GetType(String))
        t.Columns.Add("LastUpdateTime", GetType(Date))
        ' The primary key includes StartYmd, so one BukaID may have several period rows.
        t.PrimaryKey = {t.Columns("JimushoID"), t.Columns("NaibuID"), t.Columns("BukaID"), t.Columns("StartYmd")}
        Return ds
    End Function

    Private Function AddBuka(ByVal ds As DataSet, ByVal bukaID As Integer, ByVal name As String) As DataRow
        ' Values go in column order; RowVersion is left empty because the generated insert leaves
        ' that column out.
        Return ds.Tables("M_NkyBuka").Rows.Add(jimushoID, 1, bukaID, "20240401", "99991231", name, Nothing, "u", Date.Now)
    End Function

    Private Function SelectBuka() As DataSet
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", jimushoID)
        ' The generated select ends in a blank, so "ORDER BY" can be appended directly; the
        ' delegate builds the DataSet the rows are read into, which is what gives them typed
        ' columns.
        Return dac.ExecSelect(con, trans, dac.GetSelectSQL(NewBukaDataSet(), params, "M_NkyBuka") & "ORDER BY BukaID", params, AddressOf NewBukaDataSet, 0)
    End Function

    <Fact>
    Public Sub InsertedRowsComeBackTypedInTheDataSetThatTheDelegateBuilds()
        ' Row 2 is deleted while still Added, which removes it from the table; AcceptChanges then
        ' makes rows 1 and 3 Unchanged, and row 3 is deleted afterwards, so it stays in the table
        ' marked Deleted.
        Dim ds As DataSet = NewBukaDataSet()
        AddBuka(ds, 1, "総務")
        AddBuka(ds, 2, "営業").Delete()
        Dim dropped As DataRow = AddBuka(ds, 3, "経理")
        ds.AcceptChanges()
        dropped.Delete()

        ' Of the two rows left, Unchanged row 1 is written and Deleted row 3 is skipped, giving 1;
        ' so ExecInsert does not limit itself to Added rows.
        Assert.Equal(1, dac.ExecInsert(ds, "M_NkyBuka", "M_NkyBuka", con, trans, 0))

        Dim result As DataSet = SelectBuka()
        Dim row As DataRow = Assert.Single(result.Tables("M_NkyBuka").Rows.Cast(Of DataRow)())
        Assert.Equal("総務", row("BukaName"))
        ' Integer and Byte() come from the column types of NewBukaDataSet; RowVersion is filled by
        ' the server, since the insert never sends it.
        Assert.IsType(Of Integer)(row("BukaID"))
        Assert.IsType(Of Byte())(row("RowVersion"))
    End Sub

    <Fact>
    Public Sub DataSetInsertWritesOnlyTheColumnsTheTargetHas()
        Dim ds As DataSet = NewBukaDataSet()
        ' A column that M_NkyBuka lacks; the insert still writes one row, so columns absent from
        ' the target are left out rather than failing the statement.
        ds.Tables(0).Columns.Add("BukaDisplayName", GetType(String))
        AddBuka(ds, 1, "総務")

        Assert.Equal(1, dac.ExecInsert(ds, "M_NkyBuka", "M_NkyBuka", con, trans, 0))
    End Sub

    <Fact>
    Public Sub TempTableLastsAcrossCallsOnTheConnection()
        ' TOP 0 INTO creates an empty #keys with three columns; ExecScalar is used only to run the
        ' statement, and its result is ignored.
        dac.ExecScalar(con, trans, "SELECT TOP 0 JimushoID, NaibuID, BukaID INTO #keys FROM M_NkyBuka", New DacBase.ParameterCollection, 0)
        Dim ds As New DataSet
        ' The columns are added in a different order than #keys has (BukaID before NaibuID), so
        ' the values jimushoID, 7, 1 land correctly only if the insert matches columns by name.
        ds.Tables.Add("keys").Columns.Add("JimushoID", GetType(String))
        ds.Tables("keys").Columns.Add("BukaID", GetType(Integer))
        ds.Tables("keys").Columns.Add("NaibuID", GetType(Integer))
        ds.Tables("keys").Rows.Add(jimushoID, 7, 1)

        ' The source table is "keys" but the target is "#keys"; that temp table still exists
        ' because it was created on this same connection.
        Assert.Equal(1, dac.ExecInsert(ds, "keys", "#keys", con, trans, 0))
        ' 7 comes back as BukaID, not 1, which confirms the name-based matching.
        Assert.Equal(7, CInt(dac.ExecScalar(con, trans, "SELECT BukaID FROM #keys", New DacBase.ParameterCollection, 0)))
    End Sub

    <Fact>
    Public Sub ServerErrorsReachTheCallerAsSqlException()
        ' A server error for an unknown table reaches the test as SqlException, not wrapped in
        ' another exception type and not turned into an empty result.
        Assert.Throws(Of SqlException)(Function() dac.ExecSelect(con, trans, "SELECT * FROM M_NoSuchTable", New DacBase.ParameterCollection, AddressOf NewBukaDataSet, 0))
    End Sub

End Class
