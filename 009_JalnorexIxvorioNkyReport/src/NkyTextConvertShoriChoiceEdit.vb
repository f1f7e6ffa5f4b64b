' Writes a result table to the NkyTextConvertShoriChoice Excel form through the ExcelCreator
' object behind the report engine. The first row holds the client ID and name, the data list name,
' and the salary-month and bonus-round ranges. Below it come a row of column names, then one sheet
' row per table row, with every written cell set to text format. The Finally block closes the form
' and disposes the table even when writing fails.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' <para>勤怠機への情報ファイル　エディットクラス</para>
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyTextConvertShoriChoiceEdit
    Inherits EditBase

    ''' <summary>
    ''' 帳票編集処理を行います
    ''' </summary>
    ''' <param name="report">レポートコントロール</param>
    ''' <param name="info">レポート出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)
        Dim resultTable As DataTable
        Dim customizeData As NkyTextConvertShoriChoiceParamData

        Try
            report.FormOpen("NkyTextConvertShoriChoice", True)
            ' Only an EngineExcel engine passes this cast, and cells are then written directly
            ' rather than through named fields.
            Dim xls As ExcelCreator.XlsCreator = CType(report, EngineExcel).xlsCreator
            customizeData = info.Customize

            Dim resultData As NkyTextConvertShoriChoiceData = info.Data

            'データテーブル取得
            resultTable = resultData.T_NkyTextConvertShoriChoice

            '印刷情報セット
            xls.Cell("A1:E1").Attr.Format = "@"
            ' A1:E1 was set to text format just above, so these values are stored as given rather
            ' than converted.
            xls.Cell("A1").Value = UserContext.Komonsaki.KomonsakiID    '更新対象の顧問先ID取得
            xls.Cell("B1").Value = UserContext.Komonsaki.Name           '更新対象の顧問先名取得
            xls.Cell("C1").Value = customizeData.DataListName           '固定データリストを検索して項目名取得
            ' Prints as, for example, 給与月：4月～9月.
            xls.Cell("D1").Value = String.Format("給与月：{0}月～{1}月", customizeData.KyuyoMonthFrom, _
                customizeData.KyuyoMonthTo)                             '給与月指定情報
            xls.Cell("E1").Value = String.Format("賞与回：{0}回～{1}回", customizeData.ShoyoKaiFrom, _
                customizeData.ShoyoKaiTo)                               '賞与回指定情報


            '**** 項目ヘッダ ****
            For i As Integer = 0 To resultTable.Columns.Count - 1
                ' Pos takes column then row. Column names go on row index 2, and data starts at
                ' index 3, one row per table row.
                xls.Pos(i, 2).Attr.Format = "@"
                xls.Pos(i, 2).Value = resultTable.Columns(i).ColumnName
            Next

            '**** 明細部　出力 ****
            For j As Integer = 0 To resultTable.Rows.Count - 1
                For i As Integer = 0 To resultTable.Columns.Count - 1
                    xls.Pos(i, j + 3).Attr.Format = "@"
                    xls.Pos(i, j + 3).Value = resultTable.Rows(j)(i)
                Next
            Next

        Finally
            If report Is Nothing = False Then report.FormClose()
            ' resultTable is still Nothing if the failure came before it was assigned, hence the
            ' check.
            If resultTable Is Nothing = False Then resultTable.Dispose()
            customizeData = Nothing
        End Try

    End Sub

End Class
