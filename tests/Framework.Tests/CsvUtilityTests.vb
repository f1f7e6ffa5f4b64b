Imports System.IO
Imports Framework.Library.CSV

Public Class CsvUtilityTests

    <Fact>
    Public Sub SavedTableLoadsBackUnchanged()
        Dim path As String = System.IO.Path.GetTempFileName()
        Dim table As New DataTable
        table.Columns.Add("Code", GetType(String))
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Amount", GetType(Integer))
        ' The comma and the quotes inside the name survive only because the fields are enclosed in
        ' quotes.
        table.Rows.Add("0001", "山田, ""太郎""", 1200)
        ' DBNull is written as an empty field, so it reads back as "".
        table.Rows.Add("0002", DBNull.Value, 0)
        Dim util As New CsvUtility

        Assert.True(util.SaveCsv(path, New CsvFormat With {.Enclosing = """"}, table).Result)
        Dim loaded As CsvLoadResultData = util.LoadCsv(path, True, New CsvFormat With {.Enclosing = """"})

        Assert.True(loaded.Result)
        Assert.Equal(2, loaded.CsvData.Rows.Count)
        ' Every field loads as a String: the Integer 1200 comes back as "1200".
        Assert.Equal(New Object() {"0001", "山田, ""太郎""", "1200"}, loaded.CsvData.Rows(0).ItemArray)
        Assert.Equal(New Object() {"0002", "", "0"}, loaded.CsvData.Rows(1).ItemArray)
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub LoadsOnlyTheRowsBetweenStartAndEndRow()
        Dim path As String = System.IO.Path.GetTempFileName()
        ' "d,e" has one field fewer than "a,b,c", so its third column loads as "".
        File.WriteAllLines(path, {"title", "head", "a,b,c", "d,e"}, System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' StartRow 3 skips "title" and "head" and starts at "a,b,c"; with EndRow 0 the file is
        ' read to its end, giving 2 rows.
        Dim format As New CsvFormat With {.Enclosing = "", .StartRow = 3, .EndRow = 0}

        Dim loaded As CsvLoadResultData = New CsvUtility().LoadCsv(path, True, format)

        Assert.Equal(2, loaded.CsvData.Rows.Count)
        Assert.Equal(3, loaded.CsvData.Columns.Count)
        Assert.Equal("", loaded.CsvData.Rows(1)(2))
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub MissingFileGivesAFailedResult()
        ' A missing file does not throw: the failure comes back in Result and Err.
        Dim loaded As CsvLoadResultData = New CsvUtility().LoadCsv("/nonexistent/x.csv", True, New CsvFormat)

        Assert.False(loaded.Result)
        Assert.IsAssignableFrom(Of IOException)(loaded.Err)
    End Sub

End Class
