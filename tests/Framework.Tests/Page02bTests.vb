Imports System.IO
Imports Framework.Library.CSV

''' <summary>CSV as the text convert screen (71 テキストファイルコンバート) writes and reads it back.</summary>
Public Class Page02bTests

    ''' <summary>
    ''' The screen exports with a default CsvFormat and imports with Enclosing "" (its header line is
    ''' written unquoted too): the data rows it wrote must read back as the same values.
    ''' </summary>
    <Fact>
    Public Sub TextConvertCsvExportReadsBackWithTheImportFormat()
        Dim path As String = System.IO.Path.GetTempFileName()
        Dim table As New DataTable
        table.Columns.Add("ShainCode", GetType(String))
        table.Columns.Add("ShainName", GetType(String))
        table.Rows.Add("0001", "山田太郎")
        Dim util As New CsvUtility
        Assert.True(util.SaveCsv(path, New CsvFormat, table).Result)

        Dim loaded As CsvLoadResultData = util.LoadCsv(path, True, New CsvFormat With {.Delimiter = ",", .Enclosing = ""})

        Assert.Equal(New Object() {"0001", "山田太郎"}, loaded.CsvData.Rows(0).ItemArray)
        File.Delete(path)
    End Sub

End Class
