' Gathers and validates the form's conversion settings, then either writes the converted data out
' or reads a previously written file back into the dataset. CheckParams copies control values into
' mParams and stops at the first invalid input. Save goes through ReportController for the Excel
' format, or through CsvUtility plus a rewritten header for CSV. Load reads an Excel sheet through
' late-bound COM calls, or a CSV file in two passes; both paths first compare the file's five
' header values with the current context through CheckOutputParams before filling
' mDS.NkyTextConvertShoriChoiceData. The optFormatChoice1 radio button selects the Excel path in
' CheckParams, Save and Load alike.
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Framework.Library
Imports System.IO
Imports System.Text
Imports System.Reflection
Imports GrapeCity.Win.Input

Partial Public Class frmNkyTextConvertShoriChoice
    Inherits frmNkyOutputBase

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CheckParams() As Boolean

        ' Validation stops at the first failing check: the offending control is marked with
        ' SetError, a message is shown, focus moves to a related control when the message returns
        ' OK, and False is returned.
        Try
            ' Error marks from an earlier run are cleared first, so only the controls failing this
            ' time stay marked.
            ClearError()
            ' コンボボックスよりデータリストIDとデータリスト名を取得
            If Not cboDataList.SelectedItem Is Nothing Then
                ' With no item selected, DataListID and DataListName keep their earlier values,
                ' and the -1 check further down decides whether a data list counts as chosen.
                mParams.DataListID = DirectCast(Me.cboDataList.SelectedItem.Value, Integer)
                mParams.DataListName = Me.cboDataList.DisplayText
            End If
            ' 一旦、クラスへ格納します。
            If Not txtKyuyoMonthFrom.Text.Equals(String.Empty) AndAlso Integer.Parse(txtKyuyoMonthFrom.Text) > 1 Then
                ' A From month is stored only when it is above 1, so "3" stores 3 while "1" leaves
                ' the earlier KyuyoMonthFrom in place.
                mParams.KyuyoMonthFrom = Integer.Parse(txtKyuyoMonthFrom.Text)
            End If
            ' A To month is stored only when below 12; the bonus count range below follows the
            ' same pattern, with 1 and 5 as its bounds.
            If Not txtKyuyoMonthTo.Text.Equals(String.Empty) AndAlso Integer.Parse(txtKyuyoMonthTo.Text) < 12 Then
                mParams.KyuyoMonthTo = Integer.Parse(txtKyuyoMonthTo.Text)
            End If
            If Not txtShoyoKaiFrom.Text.Equals(String.Empty) AndAlso Integer.Parse(txtShoyoKaiFrom.Text) > 1 Then
                mParams.ShoyoKaiFrom = Integer.Parse(txtShoyoKaiFrom.Text)
            End If
            If Not txtShoyoKaiTo.Text.Equals(String.Empty) AndAlso Integer.Parse(txtShoyoKaiTo.Text) < 5 Then
                mParams.ShoyoKaiTo = Integer.Parse(txtShoyoKaiTo.Text)
            End If
            ' Range and selection criteria are copied only for the first processing choice; the
            ' second choice is checked against the import file further down instead.
            If optShoriChoice1.Checked Then
                mParams.ShainHyojiJunKbn = m_ShainHyojiJunKbn
                ' Output instruction "1" takes From/To ranges of office, department and employee
                ' codes from the combo box text, while "2" takes the values of the entries listed
                ' in lstSentaku.
                If Me.cboOuputShiji.SelectedItem.Value.Equals("1") Then
                    ' 事業所コード ※From
                    If Not cboJigyoshoCodeFrom.DisplayText.Equals(String.Empty) Then
                        ' Office codes are parsed to Integer, while department and employee codes
                        ' are kept as text; an empty combo leaves the matching mParams field
                        ' unchanged.
                        mParams.JigyoshoCodeFrom = Integer.Parse(Me.cboJigyoshoCodeFrom.DisplayText)
                    End If
                    ' 事業所コード ※To
                    If Not cboJigyoshoCodeTo.DisplayText.Equals(String.Empty) Then
                        mParams.JigyoshoCodeTo = Integer.Parse(Me.cboJigyoshoCodeTo.DisplayText)
                    End If
                    ' 部課コード ※From
                    If Not cboBukaCodeFrom.DisplayText.Equals(String.Empty) Then
                        mParams.BukaCodeFrom = Me.cboBukaCodeFrom.DisplayText
                    End If
                    ' 部課コード ※To
                    If Not cboBukaCodeTo.DisplayText.Equals(String.Empty) Then
                        mParams.BukaCodeTo = Me.cboBukaCodeTo.DisplayText
                    End If
                    ' 社員コード ※From
                    If Not cboShainCodeFrom.DisplayText.Equals(String.Empty) Then
                        mParams.ShainCodeFrom = Me.cboShainCodeFrom.DisplayText
                    End If
                    ' 社員コード ※To
                    If Not cboShainCodeTo.DisplayText.Equals(String.Empty) Then
                        mParams.ShainCodeTo = Me.cboShainCodeTo.DisplayText
                    End If
                ElseIf Me.cboOuputShiji.SelectedItem.Value.Equals("2") Then
                    For i As Integer = 0 To lstSentaku.Items.Count - 1 Step 1
                        ' Each list entry is cast to ListItemBase and its Value appended, so
                        ' KanriIDs follows the list order.
                        mParams.KanriIDs.Add(CType(Me.lstSentaku.Items(i), ListItemBase).Value)
                    Next
                End If
            End If
            ' 入力チェック
            If mParams.DataListID = -1 Then
                ' A DataListID of -1 is treated as no data list chosen.
                cboDataList.SetError()
                Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertDataListRequired", "", "", "", "", "", "")
                If result.Equals(DialogResult.OK) Then
                    cboDataList.Focus()
                End If
                Return False
            End If
            ' 給与月（From）が給与月（To）より大きい場合
            If mParams.KyuyoMonthFrom > mParams.KyuyoMonthTo Then
                ' The comparison uses the stored mParams values, so a bound that was not stored
                ' above takes part with its earlier value; for example From 10 and To 4 fails
                ' here.
                txtKyuyoMonthFrom.SetError()
                txtKyuyoMonthTo.SetError()
                Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertKyuyoTsukiCompare", "", "", "", "", "", "")
                If result.Equals(DialogResult.OK) Then
                    txtKyuyoMonthFrom.Focus()
                End If
                Return False
            End If
            ' 賞与回数（From）が賞与回数（To）より大きい場合
            If mParams.ShoyoKaiFrom > mParams.ShoyoKaiTo Then
                txtShoyoKaiFrom.SetError()
                txtShoyoKaiTo.SetError()
                Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertShoyoKaiCompare", "", "", "", "", "", "")
                If result.Equals(DialogResult.OK) Then
                    txtShoyoKaiFrom.Focus()
                End If
                Return False
            End If
            ' The second processing choice reads an existing file, so the path must exist and its
            ' extension must match the selected format.
            If optShoriChoice2.Checked Then
                ' ファイルが存在しない場合
                If Not File.Exists(txtTorikomuMotoFile.Text) Then
                    txtTorikomuMotoFile.SetError()
                    Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertFileRequired", "", "", "", "", "", "")
                    If result.Equals(DialogResult.OK) Then
                        btnSansho.Focus()
                    End If
                    Return False
                End If
                ' エクセルファイルを選択した場合
                If optFormatChoice1.Checked Then
                    ' Excelがインストールされていない場合
                    If CreateObject("Excel.Application") Is Nothing Then
                        ' Excel availability is probed by creating the Excel.Application COM
                        ' object; if that gives Nothing, the CSV option is selected before the
                        ' error is reported.
                        optFormatChoice2.Checked = True
                        Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertExcelNotInstalled", "", "", "", "", "", "")
                        If result.Equals(DialogResult.OK) Then
                            optFormatChoice2.Focus()
                        End If
                        Return False
                    End If
                    ' The extension is lower-cased before comparing, so upper- and lower-case
                    ' extensions compare alike; on a mismatch the other format option is selected.
                    If Not System.IO.Path.GetExtension(txtTorikomuMotoFile.Text).ToLower.Equals(EXTENSION_EXCEL) Then
                        optFormatChoice2.Checked = True
                        Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertFileFormat", "", "", "", "", "", "")
                        If result.Equals(DialogResult.OK) Then
                            optFormatChoice2.Focus()
                        End If
                        Return False
                    End If
                Else
                    If Not System.IO.Path.GetExtension(txtTorikomuMotoFile.Text).ToLower.Equals(EXTENSION_CSV) Then
                        optFormatChoice1.Checked = True
                        Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertFileFormat", "", "", "", "", "", "")
                        If result.Equals(DialogResult.OK) Then
                            optFormatChoice1.Focus()
                        End If
                        Return False
                    End If
                End If
            End If
            Return True
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Resets the error marks of exactly the six controls that CheckParams can mark with SetError.
    ''' </summary>
    Private Sub ClearError()
        cboDataList.ClearError()
        txtKyuyoMonthFrom.ClearError()
        txtKyuyoMonthTo.ClearError()
        txtShoyoKaiFrom.ClearError()
        txtShoyoKaiTo.ClearError()
        txtTorikomuMotoFile.ClearError()
    End Sub

#Region "Save"

    ''' <summary>
    ''' Writes mDS.NkyTextConvertShoriChoiceData either as an Excel report through ReportController
    ''' or as a CSV file whose header line is added after the data is written.
    ''' </summary>
    Private Sub Save()
        If optFormatChoice1.Checked Then
            Dim outputInfos As OutputInfoCollection
            Dim printController As ReportController
            Try
                ' 印刷対象となるデータソースを作成する
                outputInfos = New OutputInfoCollection
                ' One report entry is built from the dataset and mParams; its report name is then
                ' replaced with the chosen data list's name.
                outputInfos.add(UserContext, "NkyTextConvertShoriChoiceEdit", 1, ReportSyurui.CreateNew, mDS.NkyTextConvertShoriChoiceData, mParams)
                ' 「帳票へデータ出力」では、条件名称を動的に変更することが可能
                outputInfos.OutputInfos(0).Items(0).ReportName = mParams.DataListName
                ' 印刷処理
                printController = New ReportController(Me.ParentForm)
                ' 個人情報登録
                printController.IsPersonalInfoOutput = True
                ' The personal-information flag and this processing label are handed to the
                ' controller before ReportStart runs the output.
                printController.PersonalInfoLogShori = "テキストファイルコンバート"
                ' 印刷処理開始（疑似ダイアログ）
                printController.ReportStart(UserContext, OutputSyurui.Excel, PrintSyurui.Direct, False, outputInfos, False, False)
            Finally
                printController = Nothing
                outputInfos = Nothing
            End Try
        Else
            ' CSVの場合
            Dim csvUtil As CSV.CsvUtility
            Dim csvFormat As CSV.CsvFormat
            Dim dataListGW As FwkReportListLogicGW
            Dim result As CSV.CsvSaveResultData
            Dim logicGW As NkyTextConvertShoriChoiceBusinessLogicGW
            Dim header As String
            Dim readStr As String
            Dim sr As StreamReader = Nothing
            Dim sw As StreamWriter = Nothing

            ' CSV output runs in three steps: choose a file, write the table rows with CsvUtility,
            ' then rewrite the same file with the business logic's header text placed in front.
            Try
                csvUtil = New CSV.CsvUtility()
                csvFormat = New CSV.CsvFormat()
                dataListGW = New FwkReportListLogicGW()
                ' CSV出力
                Dim saveFileName As String = ShowSaveFileDialog(mParams.DataListName, OutputSyurui.CSV)
                ' キャンセルボタンをクリックした場合
                If saveFileName Is Nothing Then
                    ' ShowSaveFileDialog returns Nothing when the user cancels, and nothing is
                    ' written.
                    Exit Sub
                End If
                ' 上書き保存先のファイルが使用中かを確認する
                If IO.File.Exists(saveFileName) Then
                    Try
                        ' Renaming an existing file to its own name changes nothing but throws
                        ' when the file cannot be accessed, which is taken here as the file being
                        ' in use by another process.
                        Rename(saveFileName, saveFileName)
                    Catch ex As Exception
                        Dim dialog As New frmFwkMessageInfo("ファイルオープンエラー", "別のプロセスが使用中です。" & vbNewLine & "この処理を中断します。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, False)
                        If dialog.ShowDialog = DialogResult.OK Then
                            Exit Sub
                        End If
                    End Try
                End If
                ' Only the T_NkyTextConvertShoriChoice table is written, with a default CsvFormat;
                ' a failed result is passed to ThrowCSVException.
                result = csvUtil.SaveCsv(saveFileName, csvFormat, mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice)
                ' エラーチェック
                If Not result.Result Then
                    ' CSV エラーメッセージ
                    ThrowCSVException(result.Err)
                End If

                ' CSVのヘッダを取得する
                logicGW = New NkyTextConvertShoriChoiceBusinessLogicGW
                ' The header text comes from the business logic, built from mParams and the
                ' dataset just written.
                header = logicGW.GetCSVHeader(UserContext, mParams, mDS.NkyTextConvertShoriChoiceData)
                ' 出力したファイルを読み込み、ヘッダを付けて書き直す
                sr = New StreamReader(saveFileName, Encoding.GetEncoding("Shift_JIS"))
                ' The reader is closed before the same path is reopened with append set to False,
                ' so the file is replaced by header plus original content, both in Shift_JIS.
                readStr = sr.ReadToEnd()
                sr.Close()

                sw = New StreamWriter(saveFileName, False, Encoding.GetEncoding("Shift_JIS"))
                sw.Write(header & readStr)
                sw.Close()
                ' The export is logged only after the rewritten file has been closed; an exception
                ' earlier skips this call.
                MyBase.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Export, Nothing, "", "")

            Finally
                readStr = Nothing
                header = Nothing
                result = Nothing
                csvFormat = Nothing
                csvUtil = Nothing
                ' Close is called again here so the reader and writer are released when an
                ' exception interrupts the steps above; on the normal path they are already
                ' closed.
                If Not sw Is Nothing Then
                    sw.Close()
                End If
                If Not sr Is Nothing Then
                    sr.Close()
                End If
                logicGW = Nothing
                dataListGW = Nothing
            End Try
        End If
    End Sub

#End Region

#Region "Load"
    ''' <summary>
    ''' Fills mDS.NkyTextConvertShoriChoiceData from the chosen file, returning False when the
    ''' file's header values do not match the current client, data list and ranges.
    ''' </summary>
    Private Function Load() As Boolean
        ' Every exit from the Excel branch is a Return or an exception, so the CSV section below
        ' runs only when the Excel option is not selected.
        If optFormatChoice1.Checked Then
            '------------------------------
            ' ｴｸｾﾙ読込
            '------------------------------
            Dim xlApp As Object = Nothing
            Dim xlBook As Object = Nothing
            Dim xlBooks As Object = Nothing
            Dim xlCells As Object = Nothing     ' セル範囲
            Dim xlSheet As Object = Nothing
            Dim xlSheets As Object = Nothing
            Dim cellValues(,) As Object = Nothing
            ' Because xlApp is typed as Object and Option Strict On forbids late binding, each
            ' Excel property and method is reached through InvokeMember.
            Try
                ' Excelをインスタンス化
                xlApp = CreateObject("Excel.Application")

                ' Excelの操作対象ワークブックコレクションを取得
                xlBooks = xlApp.GetType().InvokeMember( _
                    "WorkBooks", BindingFlags.GetProperty, Nothing, xlApp, Nothing)

                ' ワークブックを開く
                xlBook = xlBooks.GetType().InvokeMember( _
                    "Open", BindingFlags.Default Or BindingFlags.InvokeMethod, Nothing, xlBooks, New Object() {txtTorikomuMotoFile.Text})

                ' ワークシートコレクションを取得
                xlSheets = xlBook.GetType().InvokeMember( _
                    "Sheets", BindingFlags.GetProperty, Nothing, xlBook, Nothing)

                ' Sheet1を取得
                xlSheet = xlSheets.GetType().InvokeMember( _
                    "Item", BindingFlags.GetProperty, Nothing, xlSheets, New Object() {1})

                ' 出力情報(属性情報範囲)を取得(1行目)
                xlCells = xlSheet.GetType().InvokeMember(
                        "Range",
                        BindingFlags.GetProperty,
                        Nothing,
                        xlSheet,
                        New Object() {"A1:E1"})
                ' Value of a multi-cell range comes back as a two-dimensional array indexed from
                ' 1, so A1 is cellValues(1, 1) and E1 is cellValues(1, 5).
                cellValues = CType(xlCells.GetType.InvokeMember("Value", BindingFlags.GetProperty, Nothing, xlCells, Nothing), Object(,))

                ' The five slots hold client code, client name, data list name, salary month range
                ' and bonus count range, in the order CheckOutputParams takes them.
                Dim outPutInfo As String() = New String(4) {String.Empty, String.Empty, String.Empty, String.Empty, String.Empty}
                ' 出力情報を格納
                For i As Integer = 0 To 4 Step 1
                    If Not cellValues(1, i + 1) Is Nothing Then
                        ' Each of A1 to E1 is taken as text, so a cell that Excel stores
                        ' as a number is compared by its text form.
                        outPutInfo(i) = cellValues(1, i + 1).ToString()
                    End If
                Next
                '---------------------------------------------------------------------
                ' 出力情報(属性情報範囲)を取得
                ' チェック
                If Not CheckOutputParams(outPutInfo(0), outPutInfo(1), outPutInfo(2), outPutInfo(3), outPutInfo(4)) Then
                    ' CheckOutputParams has already shown the mismatch message; the Finally block
                    ' still closes Excel.
                    Return False
                End If

                '------------------------------
                ' セルの名称からSheet1のsheetの範囲を定める
                '------------------------------
                Dim logicGW As New NkyTextConvertShoriChoiceBusinessLogicGW()
                ' データ行は4行目から
                Dim firstRow As Integer = 4
                ' Rows are read ten at a time, starting with rows 4 to 13, and each block moves
                ' down by ten.
                Dim lastRow As Integer = 13
                Dim firstColumn As Integer = 1
                Dim xlLastColumn As Integer       ' データリスト明細の項目数
                Dim xlRangeName As String         ' 範囲指定の文字列

                ' 明細項目数
                xlLastColumn = logicGW.GetItemCount(UserContext, mParams, mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem)
                xlRangeName = Nothing

                ' These limits are applied once, before the loop, to the first block's last row
                ' and to the item count.
                If lastRow > EXCEL_MAX_ROW Then
                    lastRow = EXCEL_MAX_ROW
                End If
                If xlLastColumn > EXCEL_MAX_COL Then
                    xlLastColumn = EXCEL_MAX_COL
                End If

                ' データリストの明細を取得
                mDS.NkyTextConvertShoriChoiceData = logicGW.GetInputTable(UserContext, xlLastColumn).NkyTextConvertShoriChoiceData

                ' Example: with data in rows 4 to 16, the first block adds rows 4 to 13, the
                ' second reads 14 to 23, adds 14 to 16, meets row 17 empty and returns True with
                ' 13 rows loaded.
                Do
                    ' データリストの明細範囲を指定
                    xlRangeName = String.Format("{0}:{1}", ConvR1C1toA1(firstColumn, firstRow), ConvR1C1toA1(xlLastColumn, lastRow))
                    ' ConvR1C1toA1 builds the two corners of the range from column and row
                    ' numbers, running from column 1 to the last item column.
                    xlCells = xlSheet.GetType.InvokeMember( _
                        "Range", BindingFlags.GetProperty Or BindingFlags.Default, Nothing, xlSheet, New Object() {xlRangeName})
                    cellValues = CType(xlCells.GetType.InvokeMember("Value", BindingFlags.GetProperty, Nothing, xlCells, Nothing), Object(,))
                    Dim isEmpty As Boolean
                    For rec As Integer = 1 To 10 Step 1
                        Dim newRow As NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow = mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice.NewT_NkyTextConvertShoriChoiceRow
                        isEmpty = True
                        For i As Integer = 1 To xlLastColumn
                            ' Sheet column i goes into table column i - 1; a row counts as empty
                            ' only when all of its xlLastColumn cells are Nothing.
                            If Not cellValues(rec, i) Is Nothing Then
                                newRow(i - 1) = cellValues(rec, i)
                                isEmpty = False
                            End If
                        Next
                        If isEmpty Then
                            ' The first wholly empty row ends the load, so rows after a gap are
                            ' not read.
                            Return True
                        End If
                        ' A row with at least one value is added even if other cells are blank,
                        ' leaving those columns unset.
                        mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice.AddT_NkyTextConvertShoriChoiceRow(newRow)
                    Next
                    firstRow = firstRow + 10
                    lastRow = lastRow + 10
                Loop
            Finally
                ' ブックを閉じる
                If Not xlBook Is Nothing Then
                    ' The book is closed before Excel is quit; all COM references, including the
                    ' value array, are then released and a garbage collection is forced.
                    xlBook.GetType().InvokeMember(
                        "Close", BindingFlags.Default Or BindingFlags.InvokeMethod, Nothing, xlBook, Nothing)
                End If
                ' Excelアプリケーション終了
                xlApp.GetType().InvokeMember(
                    "Quit", BindingFlags.Default Or BindingFlags.InvokeMethod, Nothing, xlApp, Nothing)

                ReleaseComObject(cellValues)
                ReleaseComObject(xlCells)
                ReleaseComObject(xlSheet)
                ReleaseComObject(xlSheets)
                ReleaseComObject(xlBook)
                ReleaseComObject(xlBooks)
                ReleaseComObject(xlApp)

                System.GC.Collect()
            End Try
        End If
        '------------------------------
        ' CSV読込
        '------------------------------
        Dim csvUtil As CSV.CsvUtility
        Dim format As CSV.CsvFormat
        Dim result As CSV.CsvLoadResultData
        Try
            ' The CSV file is read twice: first only its first line for the five header values,
            ' then from row 3 on for the data.
            csvUtil = New CSV.CsvUtility()
            format = New CSV.CsvFormat()
            format.Delimiter = ","
            format.Enclosing = ""
            ' StartRow and EndRow both set to 1 limit this first load to the header line.
            format.StartRow = 1
            format.EndRow = 1
            result = csvUtil.LoadCsv(txtTorikomuMotoFile.Text, True, format)
            ' エラーチェック
            If Not result.Result Then
                ' CSV エラーメッセージ
                ThrowCSVException(result.Err)
            End If
            Dim outPutInfo As String() = New String(4) {String.Empty, String.Empty, String.Empty, String.Empty, String.Empty}
            ' 出力情報を格納
            If result.CsvData.Rows.Count = 1 Then
                ' At most five values are copied: the loop ends after index 4 even when the line
                ' has more columns, and with fewer columns the remaining slots stay String.Empty.
                For i As Integer = 0 To result.CsvData.Columns.Count - 1
                    outPutInfo(i) = DirectCast(result.CsvData.Rows(0)(i), String)
                    If i = 4 Then
                        Exit For
                    End If
                Next
            End If
            ' チェック
            If Not CheckOutputParams(outPutInfo(0), outPutInfo(1), outPutInfo(2), outPutInfo(3), outPutInfo(4)) Then
                Return False
            End If

            ' The second load starts at row 3, with EndRow reset to 0 instead of the 1 used above.
            format.StartRow = 3
            format.EndRow = 0
            result = csvUtil.LoadCsv(txtTorikomuMotoFile.Text, True, format)
            ' エラーチェック
            If Not result.Result Then
                ' CSV エラーメッセージ
                ThrowCSVException(result.Err)
            End If

            ' CSVのカラム件数よりデータセットのカラム件数が多い場合はCSVのカラム件数に合わせる
            Dim logicGW As New NkyTextConvertShoriChoiceBusinessLogicGW()
            ' A fresh input table is created with as many item columns as GetItemCount reports,
            ' replacing the dataset held in mDS.
            mDS.NkyTextConvertShoriChoiceData = logicGW.GetInputTable(UserContext, logicGW.GetItemCount(UserContext, mParams, mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem)).NkyTextConvertShoriChoiceData
            Dim columnCount As Integer = mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice.Columns.Count
            ' Only the smaller column count is copied; a table of 8 columns and a CSV of 6 copies
            ' columns 0 to 5 and leaves the other two unset.
            If columnCount > result.CsvData.Columns.Count Then
                columnCount = result.CsvData.Columns.Count
            End If
            ' The loop starts at index 1, so the first row returned by this second load is not
            ' copied.
            For rec As Integer = 1 To result.CsvData.Rows.Count - 1 Step 1
                Dim newRow As NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow = mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice.NewT_NkyTextConvertShoriChoiceRow
                For col As Integer = 0 To columnCount - 1 Step 1
                    newRow(col) = result.CsvData.Rows(rec)(col)
                Next
                mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice.AddT_NkyTextConvertShoriChoiceRow(newRow)
            Next
            Return True
        Finally
            result = Nothing
            format = Nothing
            csvUtil = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 保存先選択ダイアログ表示
    ''' </summary>
    ''' <param name="fileName">出力定義ファイル名</param>
    ''' <param name="syurui">出力種類</param>
    ''' <remarks></remarks>
    Private Function ShowSaveFileDialog(ByVal fileName As String, ByVal syurui As OutputSyurui) As String
        Dim ssfd As JalnorexSaveFileDialog = Nothing
        Dim sfd As SaveFileDialog = Nothing
        Dim sfGW As FwkFolderSettingLogicGW
        Try
            sfGW = New FwkFolderSettingLogicGW()
            ' The initial folder is the configured ExportFolderPath with the client's KomonsakiID
            ' as a subfolder; CreateDirectory does nothing when it already exists.
            Dim folderPath As String = sfGW.GetFolderPath(UserContext, "ExportFolderPath") & "\" _
                                       & UserContext.Komonsaki.KomonsakiID
            ' 存在しない場合はフォルダを作成
            Directory.CreateDirectory(folderPath)
            ' 顧問先ユーザーかつリモート接続の場合
            If UserContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote() Then
                ' リモートシンクライアント時の保存先選択ダイアログ
                ssfd = New JalnorexSaveFileDialog
                ' A client user on a remote connection gets JalnorexSaveFileDialog, everyone else
                ' the standard SaveFileDialog; both are set up the same way.
                ssfd.Title = "保存先の指定"
                ssfd.InitialDirectory = folderPath
                ' Only the CSV output type sets a default name, extension and filter; for any
                ' other type the dialog keeps its defaults.
                Select Case syurui
                    Case OutputSyurui.CSV
                        ssfd.DefaultExt = "csv"
                        ssfd.FileName = fileName & EXTENSION_CSV
                        ssfd.Filter = "CSV (カンマ区切り) (*.csv)|*.csv"
                        ssfd.FilterIndex = 1
                End Select
                ' Any result other than OK returns Nothing, which Save treats as cancel.
                If ssfd.ShowDialog <> DialogResult.OK Then
                    Return Nothing
                End If
                Return ssfd.FileName
            Else
                ' 通常時の保存先選択ダイアログ
                sfd = New SaveFileDialog
                sfd.Title = "保存先の指定"
                sfd.InitialDirectory = folderPath

                Select Case syurui
                    Case OutputSyurui.CSV
                        sfd.DefaultExt = "csv"
                        sfd.FileName = fileName & EXTENSION_CSV
                        sfd.Filter = "CSV (カンマ区切り) (*.csv)|*.csv"
                        sfd.FilterIndex = 1
                End Select
                If sfd.ShowDialog <> DialogResult.OK Then
                    Return Nothing
                End If
                Return sfd.FileName
            End If

        Finally
            ' Whichever dialog was created is disposed after its file name has been read.
            If Not sfd Is Nothing Then
                sfd.Dispose()
            End If
            If Not ssfd Is Nothing Then
                ssfd.Dispose()
            End If
            sfGW = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 社員コードカラムの位置を取得するメソッド
    ''' </summary>
    ''' <returns>社員コードカラムの位置</returns>
    ''' <remarks></remarks>
    Private Function GetShainCodeColumnNo() As Integer
        ' -1 is returned when no item row, or more than one, has DataKoumokuColumn 'ShainCode'.
        Dim columnNo As Integer = -1
        Dim shainCodeItemRows() As DataRow = Nothing
        Dim logicGW As NkyTextConvertShoriChoiceBusinessLogicGW
        Try
            logicGW = New NkyTextConvertShoriChoiceBusinessLogicGW
            shainCodeItemRows = mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem.Select("DataKoumokuColumn = 'ShainCode'")
            If shainCodeItemRows.Length = 1 Then
                columnNo = CType(shainCodeItemRows(0), Jalnorex.Ixvorio.Nky.Data.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow).DataListMeisaiID - 1
                ' The For upper bound is evaluated once at the start, so adding to columnNo inside
                ' does not extend the loop; DataListMeisaiID 3 gives 2, then the counts for item
                ' rows 0 and 1 are added.
                For itemIndex As Integer = 0 To columnNo - 1
                    ' Each preceding item adds the count GetItemCount returns for the first
                    ' character of its DataKoumokuKbn.
                    columnNo = columnNo + logicGW.GetItemCount(UserContext, mParams, mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem(itemIndex).DataKoumokuKbn.Substring(0, 1))
                Next
            End If
            Return columnNo
        Finally
            shainCodeItemRows = Nothing
            logicGW = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 取込ファイルの出力情報チェック
    ''' </summary>
    ''' <param name="komonsakiID">顧問先コード</param>
    ''' <param name="komonsakiName">顧問先名</param>
    ''' <param name="dataListName">データリスト名</param>
    ''' <param name="kyuyoMonth">給与月</param>
    ''' <param name="shoyoKai">賞与回</param>
    ''' <returns>一致する場合はTrue</returns>
    ''' <remarks></remarks>
    Private Function CheckOutputParams(ByVal komonsakiID As String, ByVal komonsakiName As String, ByVal dataListName As String, ByVal kyuyoMonth As String, ByVal shoyoKai As String) As Boolean
        ' 顧問先コードのチェック
        If Not komonsakiID.Equals(UserContext.Komonsaki.KomonsakiID) Then
            ' Checks run in a fixed order and stop at the first mismatch, so at most one message
            ' is shown per call.
            UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertKomonsakiCodeCompare", "", "", "", "", "", "")
            Return False
        End If
        ' 顧問先名のチェック
        If Not komonsakiName.Equals(UserContext.Komonsaki.Name) Then
            UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertKomonsakiNameCompare", "", "", "", "", "", "")
            Return False
        End If
        ' データリスト名のチェック
        If Not dataListName.Equals(mParams.DataListName) Then
            UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertDataListCompare", "", "", "", "", "", "")
            Return False
        End If
        ' 給与月のチェック
        If Not kyuyoMonth.Equals(String.Format("給与月：{0}月～{1}月", mParams.KyuyoMonthFrom, mParams.KyuyoMonthTo)) Then
            ' The expected text is built from mParams: KyuyoMonthFrom 4 and KyuyoMonthTo 9 give
            ' "給与月：4月～9月", and the file value must equal it exactly.
            UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertKyuyoTsukiCompare", "", "", "", "", "", "")
            Return False
        End If
        ' 賞与回のチェック
        If Not shoyoKai.Equals(String.Format("賞与回：{0}回～{1}回", mParams.ShoyoKaiFrom, mParams.ShoyoKaiTo)) Then
            ' The bonus check works the same way: ShoyoKaiFrom 1 and ShoyoKaiTo 3 must read
            ' "賞与回：1回～3回".
            UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertShoyoKaiCompare", "", "", "", "", "", "")
            Return False
        End If
        Return True
    End Function
#End Region

End Class
