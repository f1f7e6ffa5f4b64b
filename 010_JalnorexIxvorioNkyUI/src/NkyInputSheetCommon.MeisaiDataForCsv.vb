' Imports attendance values from a configured CSV file into the detail sheet data, and drives the
' screen state used around that import. GetMeisaiDataForCSV reads the sheet data held in
' m_inputSheetResultData and loads the CSV through the service gateway's settings. It keeps only
' rows for the selected month, matches each row to an employee by a zero-padded code, and builds a
' new dataset whose rows copy the employee row and then take summed CSV values through
' SetCsvValue. The stored sheet data is replaced only when every step succeeds, and each failure
' leaves its reason in m_ReturnMessageID. GetShikyubi, SetCboShainInfo and SetStatus also read
' m_kinoKbn, m_inputSheetResultData and the import-mode flag, to find the payment date, fill the
' employee-code combos and switch the visible controls and function keys.
Imports System.IO
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.Input

Partial Public Class NkyInputSheetCommon

#Region "private"

#End Region

#Region "public"
    ''' <summary>
    ''' アマノCSVシートデータを明細シートに取り込みをする
    ''' </summary>
    ''' <param name="frm">処理対象フォーム[IN]</param>
    ''' <returns>True:正常終了, False:異常終了</returns>
    Private Function GetMeisaiDataForCSV(ByVal frm As frmNkyBase) As Boolean
        '明細クラス定義
        Dim serviceClass As New ServiceGateway.NkyKyuyoInputSheetBusinessLogicGW
        Dim resultData As Data.NkyKyuyoInputSheetResultData
        Dim csvLayoutInfoResult As Global.Framework.Library.CSV.CsvLoadResultData
        Dim dbTitleInfo As DataSet
        Dim dbInputSheetInfo As DataSet
        Dim dbInputSheetInfoForCSV As DataSet
        Dim dbLayoutInfo As DataSet
        Dim shainRow() As DataRow
        Dim resultRow As DataRow
        Dim shainCode As String
        Dim shainCodeColumn As DataColumn
        Dim importFilePath As String
        Dim jikanKbn As String
        Dim csvUtil As New Global.Framework.Library.CSV.CsvUtility
        Dim kintaiTo As Integer
        Dim filterCsv As DataRow()
        Dim layoutTo As Integer
        Dim csvFomart As New Global.Framework.Library.CSV.CsvFormat

        ' 取込のメッセージIDを初期化する
        m_ReturnMessageID = String.Empty

        '---------------------------------------------------------------------------------------------------------
        '明細データを取得
        '---------------------------------------------------------------------------------------------------------
        resultData = CType(m_inputSheetResultData, Data.NkyKyuyoInputSheetResultData)
        dbTitleInfo = resultData.NkyTitleData
        dbInputSheetInfo = resultData.NkyInputSheetData
        ' This is the first detail column that receives item values; SetCsvValue writes the j-th
        ' title's total to column 18 + j.
        layoutTo = 18

        ' The title and sheet datasets have already been taken out, so the variable can be reused
        ' for the service result below.
        resultData = Nothing

        ' 明細にデータを取り込むための「社員コードチェック項目」を追加する
        shainCodeColumn = New DataColumn("ShainCodeCheck", GetType(System.String))
        shainCodeColumn.DefaultValue = DBNull.Value
        ' The helper column is added before Clone so the cloned schema has it too; otherwise
        ' copying a source row's ItemArray into a new row would not line up column for column.
        dbInputSheetInfo.Tables(0).Columns.Add(shainCodeColumn)
        ' 明細にデータを取り込むための新規データセットを設定する
        dbInputSheetInfoForCSV = dbInputSheetInfo.Clone

        '---------------------------------------------------------------------------------------------------------
        ' CSVレイアウトを取得
        '---------------------------------------------------------------------------------------------------------
        ' 管理データを取得
        resultData = serviceClass.GetAmanoImportData(frm.UserContext, m_SelKoyoKBN)
        ' レイアウト情報を取得する
        dbLayoutInfo = resultData.AmanoLayoutInfoData

        ' Both settings come from the first basic-info row. An empty table fails here, before the
        ' checks below can set a message ID.
        importFilePath = resultData.NkyBasicInfoData.M_NkyBasicInfo.Item(0).AmanoImportFile
        jikanKbn = resultData.NkyBasicInfoData.M_NkyBasicInfo.Item(0).JikanKbn

        '---------------------------------------------------------------------------------------------------------
        ' CSVから明細にコピーするデータを取得する
        '---------------------------------------------------------------------------------------------------------
        ' (1)CSVデータを取得する
        ' 取込ファイルのパスが設定されているかをチェックする
        If importFilePath.Equals(String.Empty) Then
            ' The checks run in order and stop at the first failure, so exactly one message ID is
            ' left for the caller to show.
            m_ReturnMessageID = "Nky_Err_AmanoImportNoPath"
            Return False
        End If

        ' 取込ファイルが存在するかをチェックする
        If Not (File.Exists(importFilePath)) Then
            m_ReturnMessageID = "Nky_Err_AmanoImportPath"
            Return False
        End If

        ' アマノインポート設定がない場合
        If (dbLayoutInfo.Tables(0).Rows.Count = 0) Then
            m_ReturnMessageID = "Nky_Err_AmanoImportSettei"
            Return False
        End If

        ' 社員データ情報が無い場合
        If (dbInputSheetInfo.Tables(0).Rows.Count = 0) Then
            m_ReturnMessageID = "Nky_Err_AmanoImportShain"
            Return False
        End If

        ' CSVファイルを読み込む
        csvFomart.Delimiter = ","
        ' The CSV is split on commas, with no enclosing character configured.
        csvFomart.Enclosing = String.Empty
        csvLayoutInfoResult = csvUtil.LoadCsv(importFilePath, True, csvFomart)
        ' (2-2)	ファイルをチェックする
        If (Not (csvLayoutInfoResult.Result)) OrElse csvLayoutInfoResult.CsvData.Columns.Count < resultData.MaxCsvColumn Then
            ' The file is rejected if loading failed or if it has fewer columns than the
            ' MaxCsvColumn value returned with the import settings.
            m_ReturnMessageID = "Nky_Err_AmanoImportFile"
            Return False
        End If

        ' (3)CSVデータはTsuki項目をフィルターする
        csvLayoutInfoResult.CsvData.Columns(0).ColumnName = "ShainCode"
        ' Columns 0, 3 and 4 are renamed so the code below can reach the employee code, month and
        ' time unit by name.
        csvLayoutInfoResult.CsvData.Columns(3).ColumnName = "Tsuki"
        csvLayoutInfoResult.CsvData.Columns(4).ColumnName = "JikanKbn"

        ' The payment setting is stored in a field, not a local, so it stays available after this
        ' method returns.
        m_KyuyoShiharaiKbn = resultData.NkyBasicInfoData.M_NkyBasicInfo.Item(0).KyuyoShiharaiKbn

        ' The loop runs backwards so that RemoveAt does not shift rows that have not been visited
        ' yet. When the setting is not "0", the CSV month is moved one month forward to compare
        ' with m_SelOpt: Tsuki 4 becomes 5, and for selection 1 a Tsuki of 12 becomes 12 - 11 = 1.
        For i As Integer = csvLayoutInfoResult.CsvData.Rows.Count - 1 To 0 Step -1
            If m_KyuyoShiharaiKbn.Equals("0") Then
                kintaiTo = NInt(csvLayoutInfoResult.CsvData.Rows(i).Item("Tsuki"))
            Else
                If m_SelOpt = 1 Then
                    kintaiTo = NInt(csvLayoutInfoResult.CsvData.Rows(i).Item("Tsuki")) - 11
                Else
                    kintaiTo = NInt(csvLayoutInfoResult.CsvData.Rows(i).Item("Tsuki")) + 1
                End If
            End If
            ' Rows whose derived month differs from the selected month are dropped. What is left
            ' is the only data this import uses.
            If kintaiTo <> m_SelOpt Then
                csvLayoutInfoResult.CsvData.Rows.RemoveAt(i)
            End If
        Next

        ' CSVデータの件数は「０」場合
        If (csvLayoutInfoResult.CsvData.Rows.Count = 0) Then
            ' No CSV row belongs to the selected month.
            m_ReturnMessageID = "Nky_Err_AmanoImportMonth"
            Return False
        End If

        ' (5) CSVデータの時間単位をチェックする
        If (NStr(csvLayoutInfoResult.CsvData.Rows(0).Item("JikanKbn")) = jikanKbn) OrElse
            (NStr(csvLayoutInfoResult.CsvData.Rows(0).Item("JikanKbn")) = String.Empty AndAlso jikanKbn = "1") Then
        Else
            ' CSVデータの時間単位が設定と一致しない場合
            m_ReturnMessageID = "Nky_Err_AmanoImportTani"
            ' Only the first remaining row is checked. It passes when its JikanKbn equals the
            ' setting, or when it is empty while the setting is "1"; any other value ends the
            ' import here.
            Return False
        End If

        '---------------------------------------------------------------------------------------------------------
        ' 社員コードをチェックする
        '---------------------------------------------------------------------------------------------------------
        ' （1）社員コードを変換する
        For Each dataRowData As DataRow In dbInputSheetInfo.Tables(0).Rows
            ' 社員コードは【数字】かつ６文字ではない場合の対応
            If (NStr(dataRowData.Item("ShainCode")).IndexOf(".") < 0) Then
                ' Codes without a dot whose integer value is between 1 and 999999 are zero-padded
                ' to six digits, so "123" becomes "000123"; other codes are copied unchanged. The
                ' CSV loop below applies the same rule, so both sides are compared in the same
                ' form.
                If 1 <= NInt(dataRowData.Item("ShainCode")) AndAlso NInt(dataRowData.Item("ShainCode")) <= 999999 Then
                    ' 取得社員コードから半角数字６桁分０埋めを行う
                    dataRowData.Item("ShainCodeCheck") = NStr(NInt(dataRowData.Item("ShainCode"))).PadLeft(6, "0"c)
                Else
                    dataRowData.Item("ShainCodeCheck") = dataRowData.Item("ShainCode")
                End If
            Else
                dataRowData.Item("ShainCodeCheck") = dataRowData.Item("ShainCode")
            End If

        Next

        ' 社員情報を１件ずつ処理する
        For Each csvDataRow As DataRow In csvLayoutInfoResult.CsvData.Rows
            ' （1）社員コードを変換する
            If (NStr(csvDataRow.Item("ShainCode")).IndexOf(".") < 0) Then
                ' 半角数字の場合

                ' CSVの社員コードは１～999999以外の場合の対応
                If 1 <= NInt(csvDataRow.Item("ShainCode")) AndAlso NInt(csvDataRow.Item("ShainCode")) <= 999999 Then
                    ' 取得社員コードから半角数字６桁分０埋めを行う
                    shainCode = NStr(NInt(csvDataRow.Item("ShainCode"))).PadLeft(6, "0"c)

                    ' 変換後社員コードを使用して、選択条件に合う社員を検索する
                    shainRow = dbInputSheetInfo.Tables(0).Select(String.Format("ShainCodeCheck = '{0}'", shainCode.Replace("'", "''")), "ShainCode ASC")
                Else
                    ' 社員コードをそのまま検索条件とする
                    shainCode = (NStr(csvDataRow.Item("ShainCode")))

                    ' 変換後社員コードを使用して、選択条件に合う社員を検索する
                    shainRow = dbInputSheetInfo.Tables(0).Select(String.Format("ShainCodeCheck = '{0}'", shainCode.Replace("'", "''")), "ShainCode ASC")
                End If
            Else
                ' 社員コードをそのまま検索条件とする
                shainCode = (NStr(csvDataRow.Item("ShainCode")))

                ' 変換後社員コードを使用して、選択条件に合う社員を検索する
                shainRow = dbInputSheetInfo.Tables(0).Select(String.Format("ShainCodeCheck = '{0}'", shainCode.Replace("'", "''")), "ShainCode ASC")
            End If

            ' 社員コードがある場合
            If shainRow.Length > 0 Then
                ' 同一コードが複数ある場合
                If (1 < shainRow.Length) Then
                    ' 社員コードが完全に一致する社員を検索する
                    filterCsv = dbInputSheetInfo.Tables(0).Select(String.Format("ShainCode = '{0}'", NStr(csvDataRow.Item("ShainCode")).Replace("'", "''")), "ShainCode ASC")

                    ' Several employees can share one padded code, for example "123" and "000123".
                    ' An exact match on the raw CSV code is preferred, but only if there is
                    ' exactly one; otherwise the first row in ShainCode order is used.
                    If filterCsv.Length = 1 Then
                        shainRow = filterCsv
                    End If
                End If

                ' 取込明細の行を作成する
                resultRow = dbInputSheetInfoForCSV.Tables(0).NewRow()

                ' 社員の明細データをコピーする
                resultRow.ItemArray = shainRow(0).ItemArray

                ' CSVの１行データを(１)に合う社員の列に設定する
                If Not SetCsvValue(resultRow, csvDataRow, dbTitleInfo, dbLayoutInfo, layoutTo) Then
                    ' Any exception inside SetCsvValue ends the whole import, and the rows built
                    ' so far are discarded because the stored sheet data has not been replaced
                    ' yet. CSV rows with no matching employee are skipped without a message. Each
                    ' matched CSV row adds its own row, so repeated codes in the file give
                    ' repeated rows.
                    m_ReturnMessageID = "Nky_Err_AmanoOverflow"
                    Return False
                End If

                ' 勤怠データを追加する
                dbInputSheetInfoForCSV.Tables(0).Rows.Add(resultRow)
            End If

            ' 自社員情報を解放する
            shainRow = Nothing
        Next

        '明細に該当CSVがない場合
        ' （1）CSVファイルに見つかる社員コードがない場合
        If dbInputSheetInfoForCSV.Tables(0).Rows.Count = 0 Then
            ' Not one CSV row matched an employee.
            m_ReturnMessageID = "Nky_Err_AmanoImportKintai"
            Return False
        End If
        ' The stored sheet data is replaced by the new dataset, so it now holds only the employees
        ' that the CSV matched, each carrying the imported values.
        CType(m_inputSheetResultData, Data.NkyKyuyoInputSheetResultData).NkyInputSheetData = dbInputSheetInfoForCSV

        ' 取込成功メッセージを設定する
        m_ReturnMessageID = "Nky_Inf_AmanoImportEnd"

        Return True
    End Function

    ''' <summary>
    ''' CSVの1行データを取込明細の列に設定する
    ''' </summary>
    ''' <param name="resultRow">データセットに設定するデータテーブルのDataRow</param>
    ''' <param name="csvRow">CSVの1行データ</param>
    ''' <param name="titleData">タイトル情報</param>
    ''' <param name="layoutData">レイアウト情報</param>
    ''' <param name="koumokuSetteichiIndex">項目設定値の開始列</param>
    ''' <returns>True:正常終了, False:異常終了</returns>
    Private Function SetCsvValue(ByVal resultRow As DataRow, _
                                  ByVal csvRow As DataRow, _
                                  ByVal titleData As DataSet, _
                                  ByVal layoutData As DataSet, _
                                  ByVal koumokuSetteichiIndex As Integer) As Boolean
        ' Titles with KoumokuLayoutID below 200 are taken in KoumokuLayoutID order. The j-th title
        ' maps to detail column koumokuSetteichiIndex + j. Titles with a null KoumokuKbn, or with
        ' no layout row, still use up their j, and their column keeps the value copied from the
        ' employee row.
        Dim newLayoutData As DataRow()
        Dim sum As Decimal
        Dim sumDay As Decimal
        Dim value As Decimal
        Dim titleData2 As DataRow()

        ' Any exception, for example a bad column number or a value that cannot be converted,
        ' makes this method return False.
        Try
            ' タイトル情報を取得
            titleData2 = titleData.Tables(0).Select("KoumokuLayoutID < 200", "KoumokuLayoutID")

            ' タイトルデータの分回す
            For j As Integer = 0 To titleData2.Length - 1 Step 1

                '項目区分がNULLでない場合
                If Not IsDBNull(titleData2(j).Item("KoumokuKbn")) Then

                    '項目IDをKeyにし、レイアウト情報を取得する
                    newLayoutData = layoutData.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", NInt(titleData2(j).Item("KoumokuLayoutID"))))

                    '該当データが存在する場合
                    If newLayoutData.Length > 0 Then
                        ' The totals are reset for each title, so values never carry over from one
                        ' item to the next.
                        sum = 0
                        sumDay = 0
                        value = 0
                        ' Each layout row can name up to five 1-based CSV column numbers, which is
                        ' why 1 is subtracted before indexing csvRow. Empty column fields are
                        ' skipped.
                        For i As Integer = 1 To 5 Step 1
                            If Not IsDBNull(newLayoutData(0).Item("AmanoFileColumn" & i.ToString)) Then
                                If NStr(newLayoutData(0).Item("JikanKbn")) = "1" AndAlso NStr(newLayoutData(0).Item("KintaiInputKbn")) = "2" Then
                                    value = NDec(csvRow(NInt(newLayoutData(0).Item("AmanoFileColumn" & i.ToString)) - 1))
                                    ' For time unit "1" with input kind "2", each value is read as
                                    ' hours.minutes and turned into minutes: 1.30 gives 60 + 30 =
                                    ' 90.
                                    sumDay += Decimal.Truncate(value) * 60 ' 時
                                    sumDay += (value - Decimal.Truncate(value)) * 100   ' 分
                                Else
                                    ' For every other kind of item, the raw values are simply
                                    ' added together.
                                    sum = sum + NDec(csvRow(NInt(newLayoutData(0).Item("AmanoFileColumn" & i.ToString)) - 1))
                                End If
                            End If
                        Next
                        If NStr(newLayoutData(0).Item("JikanKbn")) = "1" AndAlso NStr(newLayoutData(0).Item("KintaiInputKbn")) = "2" Then
                            ' The total minutes are turned back into hours.minutes. For example,
                            ' 1.45 and 0.30 give 105 + 30 = 135 minutes, which is 135 \ 60 = 2
                            ' hours plus 15/100, stored as 2.15.
                            sum = NDec(NInt(sumDay) \ 60) + (NDec(Decimal.Remainder(sumDay, 60)) / 100)
                        End If
                        ' 値の設定
                        resultRow(koumokuSetteichiIndex + j) = sum
                    End If
                End If
            Next
            Return True

        Catch excep As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' 支給年月情報に対応するコンボボックス情報設定
    ''' </summary>
    ''' <param name="shikyubi">支給日[IN]</param>
    ''' <param name="koyouKbnID">雇用区分[IN]</param>
    ''' <param name="frm">フォームオブジェクト[IN]</param>
    Private Sub SetCboShainInfo(ByVal shikyubi As Integer, _
                                 ByVal koyouKbnID As Integer, ByVal frm As frmNkyBase)

        'コンボボックスをクリアする
        cboShainCodeFrom.Items.Clear()
        ' Both combos are cleared and refilled each time, so a call fully replaces their lists.
        cboShainCodeTo.Items.Clear()

        Dim nkyBasicInfo As Data.NkyBasicInfoData
        Dim shainInfo As Data.NkyShainInfoData.M_NkyShainInfoRow
        Dim jiDate As Integer
        Dim nkyShainInfoData As Data.NkyShainInfoData
        Dim shainSelect As String
        Dim cboShainInfo As DataRow()
        Dim shikyuShimebi As Integer
        Dim kyuyoShiharaiKbn As String
        Dim addItem As GrapeCity.Win.Input.ComboItem
        '2:給与か賞与かを区別する為
        If (NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn)) Then
            ' m_kinoKbn decides which result-data type m_inputSheetResultData is cast to; a
            ' mismatch would make the cast throw.
            nkyShainInfoData = CType(m_inputSheetResultData, Data.NkyKyuyoInputSheetResultData).NkyShainInfoData
            nkyBasicInfo = CType(m_inputSheetResultData, Data.NkyKyuyoInputSheetResultData).NkyBasicInfoData
        Else
            nkyShainInfoData = CType(m_inputSheetResultData, Data.NkyShoyoInputSheetResultData).NkyShainInfoData
            nkyBasicInfo = CType(m_inputSheetResultData, Data.NkyShoyoInputSheetResultData).NkyBasicInfoData
        End If

        'コンボボックスの設定
        cboShainCodeFrom.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Table
        cboShainCodeTo.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Table
        cboShainCodeFrom.SortBy = GrapeCity.Win.Input.TargetMember.Value
        cboShainCodeTo.SortBy = GrapeCity.Win.Input.TargetMember.Value
        cboShainCodeFrom.DropDownWidth = 330
        cboShainCodeTo.DropDownWidth = 330

        cboShainCodeFrom.DescriptionWidth = 261
        cboShainCodeTo.DescriptionWidth = 261
        ' The closing day and payment setting are read from the first basic-info row and are used
        ' below to decide how long employees who have left stay listed.
        shikyuShimebi = NInt(nkyBasicInfo.M_NkyBasicInfo.Rows(0).Item("KyuyoShimebi"))
        kyuyoShiharaiKbn = NStr(nkyBasicInfo.M_NkyBasicInfo.Rows(0).Item("KyuyoShiharaiKbn"))
        '支給年月＆雇用区分に対応する社員情報取得
        shainSelect = "JimushoID = '" & frm.UserContext.JimushoID & "' AND NaibuID = " & NStr(frm.UserContext.Komonsaki.NaibuID) & " AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' >= StartYmd  AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' <= EndYmd  AND koyouKbnID = " & NStr(koyouKbnID)
        cboShainInfo = nkyShainInfoData.M_NkyShainInfo.Select(shainSelect, "ShainCode")
        With Me
            jiDate = .GetSelectedMonth(shikyubi, frm.UserContext.Komonsaki.FromJigyoNendo.Year)
        End With
        'コンボボックスにデータを設定
        cboShainCodeFrom.Items.Add(Nothing, String.Empty, DBNull.Value)
        ' Each list starts with an empty item, which the SelectedIndex settings at the end select.
        cboShainCodeTo.Items.Add(Nothing, String.Empty, DBNull.Value)
        For Each shain As DataRow In cboShainInfo
            shainInfo = CType(shain, Data.NkyShainInfoData.M_NkyShainInfoRow)
            ' 社員の在籍区分が「在籍」場合
            ' ・社員の在籍区分が「途中就業」場合、まだ入社してない場合は対象外とする
            If NInt(shainInfo.NShainStatus) = 1 OrElse
                (NInt(shainInfo.NShainStatus) = 3 AndAlso (shainInfo.NNyushaYmd Is DBNull.Value OrElse (Not (shainInfo.NNyushaYmd Is DBNull.Value) AndAlso NInt(shikyubi / 100) >= NInt(Format(shainInfo.NyushaYmd, "yyyyMMdd")) / 100))) Then

                ' Status 1 is always listed. Status 3 is listed only if there is no hire date or
                ' shikyubi / 100 is not earlier than hire yyyyMMdd / 100. An employee with a
                ' leaving date is kept while jiDate is within leaving date + 1 month, compared as
                ' yyyyMMdd / 100. After that, the empty branches keep the employee for the salary
                ' function: up to +2 months when the setting is "1"; up to +2 months when the
                ' setting is "0" and the closing day is before the leaving day; up to +3 months
                ' when the setting is "1" and the closing day is before the leaving day. Everyone
                ' else is skipped.
                If Not (shainInfo.NTaishokuYmd Is DBNull.Value) Then
                    If Not (jiDate <= NInt(Format(shainInfo.TaishokuYmd.AddMonths(1), "yyyyMMdd")) / 100) Then
                        If (jiDate <= NInt(Format(shainInfo.TaishokuYmd.AddMonths(2), "yyyyMMdd")) / 100) AndAlso kyuyoShiharaiKbn = "1" AndAlso m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
                        ElseIf (jiDate <= NInt(Format(shainInfo.TaishokuYmd.AddMonths(2), "yyyyMMdd")) / 100) AndAlso shikyuShimebi < shainInfo.TaishokuYmd.Day AndAlso kyuyoShiharaiKbn = "0" AndAlso m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
                        ElseIf (jiDate <= NInt(Format(shainInfo.TaishokuYmd.AddMonths(3), "yyyyMMdd")) / 100) AndAlso shikyuShimebi < shainInfo.TaishokuYmd.Day AndAlso kyuyoShiharaiKbn = "1" AndAlso m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
                        Else
                            Continue For
                        End If
                    End If
                End If

                ' The value and displayed text are both the employee code, with the name as the
                ' description. The To list gets a clone rather than the same item instance.
                addItem = New GrapeCity.Win.Input.ComboItem
                addItem.Value = shainInfo.ShainCode
                addItem.Content = shainInfo.ShainCode
                addItem.Description = shainInfo.ShainName
                cboShainCodeFrom.Items.Add(addItem)
                cboShainCodeTo.Items.Add(addItem.Clone)
            End If
        Next
        cboShainCodeFrom.SelectedIndex = 0
        cboShainCodeTo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 支給日となる日付を取得する
    ''' </summary>
    ''' <param name="index">支給月,賞与回数[IN]</param>
    ''' <param name="frm">処理対象フォーム[IN]</param>
    ''' <returns>支給日　失敗したばあい、-1が返る</returns>
    Private Function GetShikyubi(ByVal index As Integer, ByVal frm As frmNkyBase) As Integer
        Dim kyuyoSuddenData As Data.NkyKyuyoShikyubiData
        Dim selText As String
        Dim nkyKyuyoSuddenRows() As DataRow
        Dim nkyKyuyoSuddenRow As Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
        Dim shoyoSuddenRow As Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow

        Dim shoyoSuddenData As Data.NkyShoyoShikyubiData
        Dim selText2 As String
        Dim NkyShoyoSuddenRows() As DataRow
        '2:給与か賞与かを区別する為
        If (NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn)) Then
            ' For salary, the match is on Kai = 1, ShikyuKbnID = 0 and tsuki = index; for bonus,
            ' on Tsuki = 0 and Kai = index. Both also require the row to be valid on the business
            ' date. Only the first matching row is used.
            kyuyoSuddenData = CType(m_inputSheetResultData, Data.NkyKyuyoInputSheetResultData).NkyKyuyoShikyubiData
            selText = "JimushoID = '" & frm.UserContext.JimushoID & "' AND NaibuID = " & NStr(frm.UserContext.Komonsaki.NaibuID) & " AND Kai = 1 AND ShikyuKbnID = 0 AND tsuki = " & NStr(index) & " AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' >= StartYmd  AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' <= EndYmd "
            nkyKyuyoSuddenRows = kyuyoSuddenData.M_NkyKyuyoShikyubi.Select(selText)
            If nkyKyuyoSuddenRows.Length > 0 Then
                nkyKyuyoSuddenRow = CType(nkyKyuyoSuddenRows(0), Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow)
                If nkyKyuyoSuddenRow.NShikyubi Is DBNull.Value Then
                    Return -1
                Else
                    ' The date is returned as a yyyyMMdd integer, -1 when the matched row has no
                    ' date.
                    Return NInt(Format(nkyKyuyoSuddenRow.NShikyubi, "yyyyMMdd"))
                End If
            End If
        Else
            shoyoSuddenData = CType(m_inputSheetResultData, Data.NkyShoyoInputSheetResultData).NkyShoyoShikyubiData
            selText2 = "JimushoID = '" & frm.UserContext.JimushoID & "' AND NaibuID = " & NStr(frm.UserContext.Komonsaki.NaibuID) & " AND Tsuki = 0 AND ShikyuKbnID = 0 AND Kai = " & NStr(index) & " AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' >= StartYmd  AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' <= EndYmd "
            NkyShoyoSuddenRows = shoyoSuddenData.M_NkyShoyoShikyubi.Select(selText2)
            If NkyShoyoSuddenRows.Length > 0 Then
                shoyoSuddenRow = CType(NkyShoyoSuddenRows(0), Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow)
                If shoyoSuddenRow.NShikyubi Is DBNull.Value Then
                    Return -1
                Else
                    Return NInt(Format(shoyoSuddenRow.NShikyubi, "yyyyMMdd"))
                End If
            End If
        End If
        ' When no row matches, 0 is returned, not -1, so callers can tell "no setting" apart from
        ' "setting without a date".
        Return 0
    End Function

    ''' <summary>
    ''' 画面状態を設定する
    ''' </summary>
    ''' <param name="status">画面状態[IN]</param>
    ''' <param name="frm">処理対象フォーム[IN]</param>
    Private Sub SetStatus(ByVal status As String, _
                          ByVal frm As frmNkyBase)

        ' The current state is stored before the controls change so that other code can read it.
        m_curStatus = status

        ' State "A" hides the selection controls and the grid and turns off F3 and F5 to F8, plus
        ' F10 in import mode.
        If "A".Equals(status) Then
            '支給日の取込、取込設定検索
            lblKoyouKbn.Visible = False
            cboKoyouKbn.Visible = False
            gpbSelectCondition.Visible = False
            dgdInfo.Enabled = False
            dgdInfo.Visible = False
            linTop.Visible = False
            linBottom.Visible = False
            linLeft.Visible = False
            linRight.Visible = False
            frm.UclBaseFunctionControl.F3Enabled = False
            frm.UclBaseFunctionControl.F5Enabled = False
            frm.UclBaseFunctionControl.F6Enabled = False
            frm.UclBaseFunctionControl.F7Enabled = False
            frm.UclBaseFunctionControl.F8Enabled = False

            frm.UclBaseFunctionControl.F3KeyText = String.Empty
            frm.UclBaseFunctionControl.F5KeyText = String.Empty
            frm.UclBaseFunctionControl.F6KeyText = String.Empty
            frm.UclBaseFunctionControl.F7KeyText = String.Empty
            frm.UclBaseFunctionControl.F8KeyText = String.Empty

            'アマノデータインポートモードの場合、アマノインポート画面鍵コントロール。
            If m_IsAmanoImportMode Then
                frm.UclBaseFunctionControl.F10Enabled = False
                frm.UclBaseFunctionControl.F10KeyText = String.Empty
            End If
        ElseIf "B".Equals(status) Then
            '支給日の取込、取込設定検索
            lblKoyouKbn.Visible = True
            cboKoyouKbn.Visible = True
            ' 支給年月選択以外のデータの編集不可
            ClearAll(16, 22)
            ' データグリッドビュー使用不可
            dgdInfo.Enabled = False
            dgdInfo.Visible = True
            linTop.Visible = True
            linBottom.Visible = True
            linLeft.Visible = True
            linRight.Visible = True

            ' fnkey設定
            frm.UclBaseFunctionControl.F3Enabled = True
            ' In state "B" the grid is shown but disabled, and ClearAll(16, 22) runs before the
            ' keys are set.
            frm.UclBaseFunctionControl.F3KeyText = "支給日" & vbNewLine & "変　更"
            frm.UclBaseFunctionControl.F5Enabled = True
            frm.UclBaseFunctionControl.F5KeyText = "全件クリア"
            'アマノデータインポートモードでない場合、シート作成、シート取込アクティブ、アマノインポート画面ショートカットキー非アクティブ。
            If Not m_IsAmanoImportMode Then
                '選択条件
                gpbSelectCondition.Visible = True
                frm.UclBaseFunctionControl.F6Enabled = True
                frm.UclBaseFunctionControl.F7Enabled = True
                frm.UclBaseFunctionControl.F6KeyText = "ｼｰﾄ作成"
                frm.UclBaseFunctionControl.F7KeyText = "ｼｰﾄ取込"
            Else
                'アマノデータインポートモードの場合、シート作成、シート取込非アクティブ、アマノインポート画面ショートカットキーアクティブ。
                frm.UclBaseFunctionControl.F8Enabled = True
                frm.UclBaseFunctionControl.F8KeyText = "取込設定"
                frm.UclBaseFunctionControl.F10Enabled = True
                frm.UclBaseFunctionControl.F10KeyText = "取込開始"
            End If

        Else
            ' 支給年月選択以外のデータの編集不可
            dgdInfo.Enabled = True
            dgdInfo.Visible = True
            linTop.Visible = True
            linBottom.Visible = True
            linLeft.Visible = True
            linRight.Visible = True
            ' fnkey設定
            frm.UclBaseFunctionControl.F3Enabled = True
            frm.UclBaseFunctionControl.F3KeyText = "支給日" & vbNewLine & "変　更"
            frm.UclBaseFunctionControl.F5Enabled = True
            frm.UclBaseFunctionControl.F5KeyText = "全件クリア"

            'アマノデータインポートモードでない場合、シート作成、シート取込アクティブ、アマノインポート画面ショートカットキー非アクティブ。
            If Not m_IsAmanoImportMode Then
                frm.UclBaseFunctionControl.F6Enabled = True
                frm.UclBaseFunctionControl.F7Enabled = True
                frm.UclBaseFunctionControl.F6KeyText = "ｼｰﾄ作成"
                frm.UclBaseFunctionControl.F7KeyText = "ｼｰﾄ取込"
            Else
                'アマノデータインポートモードの場合、シート作成、シート取込非アクティブ、アマノインポート画面ショートカットキーアクティブ。
                frm.UclBaseFunctionControl.F8Enabled = True
                frm.UclBaseFunctionControl.F8KeyText = "取込設定"
                frm.UclBaseFunctionControl.F10Enabled = True
                frm.UclBaseFunctionControl.F10KeyText = "取込開始"
            End If
        End If
    End Sub

#End Region

End Class
