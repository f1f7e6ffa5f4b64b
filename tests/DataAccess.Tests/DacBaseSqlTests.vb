''' <summary>
''' The SQL that DacBase generates for the DACs and its parameter collection; no server needed.
''' </summary>
Public Class DacBaseSqlTests

    Private Class PlainDac
        Inherits DacBase
    End Class

    Private ReadOnly dac As New PlainDac

    ''' <summary>A DataSet shaped like the typed DataSets of 007: keys, a value, RowVersion and the update stamps.</summary>
    Private Shared Function MakeDataSet() As DataSet
        ' The column order here sets the column order of every generated statement, and the
        ' primary key sets the WHERE of the table-type update.
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add("M_NkyBuka")
        t.Columns.Add("JimushoID", GetType(String))
        t.Columns.Add("NaibuID", GetType(Integer))
        t.Columns.Add("BukaID", GetType(Integer))
        t.Columns.Add("BukaName", GetType(String))
        t.Columns.Add("RowVersion", GetType(Byte()))
        t.Columns.Add("LastUpdateUserID", GetType(String))
        t.Columns.Add("LastUpdateTime", GetType(Date))
        t.PrimaryKey = {t.Columns("JimushoID"), t.Columns("NaibuID"), t.Columns("BukaID")}
        Return ds
    End Function

    <Fact>
    Public Sub SelectSqlReadsEveryColumnWithOneConditionPerParameter()
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", "J1")
        params.Add("@NaibuID", 2)

        ' Columns are listed in table order, %NENDO% is appended to the table name, and each
        ' parameter becomes "column = @column", with the conditions joined by AND.
        Dim sql As String = dac.GetSelectSQL(MakeDataSet(), params, "M_NkyBuka")

        Assert.Equal("SELECT JimushoID, NaibuID, BukaID, BukaName, RowVersion, LastUpdateUserID, LastUpdateTime " &
                     "FROM M_NkyBuka%NENDO% WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ", sql)
    End Sub

    <Fact>
    Public Sub SelectSqlWithoutParametersHasNoWhereAndEndsInABlank()
        ' With no parameters there is no WHERE at all; the trailing blank lets callers append
        ' further SQL text, as the server tests do with ORDER BY.
        Dim sql As String = dac.GetSelectSQL(MakeDataSet(), New DacBase.ParameterCollection, "M_NkyBuka")

        Assert.EndsWith(" FROM M_NkyBuka%NENDO% ", sql)
    End Sub

    <Fact>
    Public Sub InsertSqlLeavesOutRowVersionAndStampsTheServerTime()
        ' RowVersion is left out of both lists, and LastUpdateTime takes GETDATE() in place of a
        ' parameter.
        Dim sql As String = dac.GetInsertSQL(MakeDataSet(), "M_NkyBuka")

        Assert.Equal("INSERT INTO M_NkyBuka%NENDO% (JimushoID, NaibuID, BukaID, BukaName, LastUpdateUserID, LastUpdateTime) " &
                     "VALUES (@JimushoID, @NaibuID, @BukaID, @BukaName, @LastUpdateUserID, GETDATE()) ", sql)
    End Sub

    <Fact>
    Public Sub ColumnInfosGiveTheParameterNamesOfTheInsert()
        ' The names match the insert's column list, including @LastUpdateTime even though the
        ' insert itself uses GETDATE() there, and leave out @RowVersion.
        Dim names As ArrayList = dac.GetColumnInfos(MakeDataSet(), False, "M_NkyBuka")

        Assert.Equal({"@JimushoID", "@NaibuID", "@BukaID", "@BukaName", "@LastUpdateUserID", "@LastUpdateTime"}, names.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub DeleteSqlOfADataSetUsesItsTableAndLeavesTableParametersOut()
        Dim ds As DataSet = MakeDataSet()
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", "J1")
        ' A parameter added with a table value; the delete names the DataSet's first table and
        ' builds its WHERE only from the plain @JimushoID.
        params.Add("@Rows", ds.Tables(0), True, 0)

        Assert.Equal("DELETE FROM M_NkyBuka%NENDO% WHERE JimushoID = @JimushoID ", dac.GetDeleteSQL(ds, params))
    End Sub

    <Fact>
    Public Sub UserTableTypeInsertReadsTheParameterRowsAndStampsTheUser()
        ' "@NkyBuka" becomes the source "#tvp_NkyBuka"; with True, LastUpdateUserID takes
        ' @LastUpdateUserID for every row instead of S.LastUpdateUserID, and LastUpdateTime is
        ' still GETDATE().
        Dim sql As String = dac.GetInsertSqlForUserTableType(MakeDataSet().Tables(0), "@NkyBuka", True)

        Assert.Equal("INSERT INTO M_NkyBuka%NENDO% (JimushoID, NaibuID, BukaID, BukaName, LastUpdateUserID, LastUpdateTime) " &
                     "SELECT S.JimushoID, S.NaibuID, S.BukaID, S.BukaName, @LastUpdateUserID, GETDATE() FROM #tvp_NkyBuka S ", sql)
    End Sub

    <Fact>
    Public Sub UserTableTypeUpdateMatchesOnThePrimaryKeyAndSetsTheRest()
        ' With False, both update stamps are copied from the source rows; SET covers the non-key
        ' columns except RowVersion, and the WHERE matches each primary-key column, qualified with
        ' the full table name including %NENDO%.
        Dim sql As String = dac.GetUpdateSQLForUserTableType(MakeDataSet().Tables(0), "@NkyBuka", False)

        Assert.Equal("UPDATE M_NkyBuka%NENDO% SET BukaName = S.BukaName, LastUpdateUserID = S.LastUpdateUserID, LastUpdateTime = S.LastUpdateTime " &
                     "FROM #tvp_NkyBuka S WHERE M_NkyBuka%NENDO%.JimushoID = S.JimushoID AND M_NkyBuka%NENDO%.NaibuID = S.NaibuID AND M_NkyBuka%NENDO%.BukaID = S.BukaID ", sql)
    End Sub

    <Fact>
    Public Sub ParametersAddedByNameTakeTheirValueThroughTheIndexers()
        Dim params As New DacBase.ParameterCollection
        ' Added by name only, so it has no value until it is set through the indexer below.
        params.Add("@BukaName")
        params.Add("@BukaID", 3)

        ' The lookup ignores case: "@bukaname" finds "@BukaName".
        params("@bukaname").Value = "Sales"

        ' Length counts the parameters, and Items keeps them in the order they were added.
        Assert.Equal(2, params.Length)
        Assert.Equal("Sales", params.Items(0).Value)
        Assert.Equal("@BukaID", params.Item("@BUKAID").ParameterName)
        ' A missing name throws IndexOutOfRangeException rather than returning Nothing.
        Assert.Throws(Of IndexOutOfRangeException)(Function() params("@Missing"))
    End Sub

    <Fact>
    Public Sub ConnectionPointsAtTheServerOfTheSettings()
        Using con As SqlConnection = Connection.Create("Pap05DB")
            ' The "Pap05DB" settings point at the loopback address over TCP; in SQL Server's data
            ' source syntax, the port follows the comma.
            Assert.StartsWith("tcp:127.0.0.1,", con.DataSource)
        End Using
    End Sub

End Class
