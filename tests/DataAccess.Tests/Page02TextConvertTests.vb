Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' J20 テキストファイルコンバート, import: the update rows that the screen builds (the imported
''' value in DataKoumokuSetteichi) are written to the item's table and column.
''' </summary>
<Collection("Pap05DB")>
Public Class Page02TextConvertTests
    Implements IDisposable

    ''' <summary>
    ''' Opened in the constructor and closed in Dispose. xUnit builds a new instance for each test,
    ''' so each test gets its own connection and transaction.
    ''' </summary>
    Private ReadOnly con As SqlConnection
    Private ReadOnly trans As SqlTransaction
    ''' <summary>
    ''' "P" plus nine hex digits, unique to each instance, so the inserted employee cannot clash
    ''' with other rows.
    ''' </summary>
    Private ReadOnly jimushoID As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 9)

    Public Sub New()
        con = Connection.Create("Pap05DB")
        con.Open()
        trans = con.BeginTransaction()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Rolling back before closing discards everything the test wrote.
        trans.Rollback()
        con.Dispose()
    End Sub

    <Fact>
    Public Sub ImportedEmployeeNameIsWrittenToItsColumn()
        ' An employee row valid across all dates, holding the name that the import must replace.
        Using cmd As New SqlCommand("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName) " &
                                    "VALUES (@J, 1, 1, '00000000', '99999999', '0001', N'旧姓 太郎')", con, trans)
            cmd.Parameters.AddWithValue("@J", jimushoID)
            cmd.ExecuteNonQuery()
        End Using
        ' One update row that names the target table and column. The new value travels as text in
        ' DataKoumokuSetteichi.
        Dim dt As New NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateDataTable()
        Dim row = dt.NewT_NkyTextConvertShoriChoiceUpdateRow()
        row.KanriID = 1
        row.DataKoumokuKbn = "0"
        row.DataKoumokuID = 2
        row.DataSubKoumokuID = 0
        row.DataKoumokuTable = "M_NkyShainInfo"
        row.DataKoumokuColumn = "ShainName"
        row.DataKoumokuSetteichi = "見本 太郎"
        dt.AddT_NkyTextConvertShoriChoiceUpdateRow(row)

        Dim count As Integer = New NkyTextConvertShoriChoiceUpdateDac().UpdateInfo(jimushoID, 1, "20261214", "user", Date.Now,
                                                                                    New NkyTextConvertShoriChoiceParamData(), dt, con, trans, 0)

        ' Exactly one row updated is expected.
        Assert.Equal(1, count)
        ' Read back through the same transaction, since nothing has been committed.
        Using cmd As New SqlCommand("SELECT ShainName FROM M_NkyShainInfo WHERE JimushoID = @J AND KanriID = 1", con, trans)
            cmd.Parameters.AddWithValue("@J", jimushoID)
            Assert.Equal("見本 太郎", CStr(cmd.ExecuteScalar()))
        End Using
    End Sub

End Class
