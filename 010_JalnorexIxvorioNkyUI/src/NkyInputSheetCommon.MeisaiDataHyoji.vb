' Fills the input sheet grid from the salary or bonus result data and saves the edited grid back
' through a service gateway. MeisaiDataHyoji picks its datasets by m_kinoKbn and clears the sheet
' to the title count plus 18 fixed columns. It then sets the amount-column headers and writes each
' detail row, putting a flag in column 4 for retired or pre-hire employees and disabling columns 5
' onward for flagged rows. FormSave runs only in status "C": it checks the page, copies the grid
' back into m_inputSheetResultData with GetMeisaiDataForGamen, then calls SetData and turns
' negative result codes into messages. Both methods share m_inputSheetResultData, m_kinoKbn and
' shtInfo, and MeisaiDataHyoji leaves TaisyokuMsg holding either a message ID or an empty string.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class NkyInputSheetCommon

    ''' <summary>
    ''' InputSheetのデータ設定を行う。
    ''' </summary>
    ''' <param name="frm">呼び出し元フォーム</param>
    ''' <remarks></remarks>
    Private Sub MeisaiDataHyoji(ByVal frm As frmNkyBase)
        Dim row As System.Data.DataRow
        Dim rowTitle As System.Data.DataRow
        Dim oTitleDs As System.Data.DataSet = Nothing
        Dim oMeisaiDs As System.Data.DataSet = Nothing
        Dim oTashokuShainInfoData As Data.NkyTashokuShainInfoData
        Dim oNyushaMaeShainInfo As Data.NkyNyushaMaeShainInfoData
        Dim aryRowTashoku() As Data.NkyTashokuShainInfoData.C_NkyTashokuShainInfoRow
        Dim aryRow() As Data.NkyNyushaMaeShainInfoData.C_NkyNyushaMaeShainInfoRow
        Dim strMsgID As String = String.Empty
        ' Columns 0 to 17 are fixed per-employee fields. Amount columns start at index 18, one per
        ' title row, so detail column 18 + i pairs with title row i.
        Const TITLE_COL_CNT = 18    'タイトル行数
        Dim meisaiRowCount As Integer = 0
        Dim maxColCnt As Integer = 0
        Dim cntColTitle As Integer = 0
        ' Reset first so that an early exit below leaves no retirement message from an earlier
        ' call.
        TaisyokuMsg = String.Empty

        ' Any m_kinoKbn other than the salary constant is treated as bonus data. The cast to the
        ' bonus result type fails if m_inputSheetResultData holds some other type.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            oTitleDs = DirectCast(m_inputSheetResultData, Nky.Data.NkyKyuyoInputSheetResultData).NkyTitleData
            oMeisaiDs = DirectCast(m_inputSheetResultData, Nky.Data.NkyKyuyoInputSheetResultData).NkyInputSheetData
            oTashokuShainInfoData = DirectCast(m_inputSheetResultData, Nky.Data.NkyKyuyoInputSheetResultData).TashokuShainInfoData
            oNyushaMaeShainInfo = DirectCast(m_inputSheetResultData, Nky.Data.NkyKyuyoInputSheetResultData).NyushaMaeShainInfoData
            strMsgID = "Nky_Err_KyuyomeisaiNotFound"
        Else
            oTitleDs = DirectCast(m_inputSheetResultData, Nky.Data.NkyShoyoInputSheetResultData).NkyTitleData
            oMeisaiDs = DirectCast(m_inputSheetResultData, Nky.Data.NkyShoyoInputSheetResultData).NkyInputSheetData
            oTashokuShainInfoData = DirectCast(m_inputSheetResultData, Nky.Data.NkyShoyoInputSheetResultData).TashokuShainInfoData
            oNyushaMaeShainInfo = DirectCast(m_inputSheetResultData, Nky.Data.NkyShoyoInputSheetResultData).NyushaMaeShainInfoData
            strMsgID = "Nky_Err_ShoyomeisaiNotFound"
        End If

        cntColTitle = TITLE_COL_CNT
        meisaiRowCount = 0
        maxColCnt = 0

        '社員数を取得
        meisaiRowCount = oMeisaiDs.Tables(0).Rows.Count
        ' An empty title table and an empty detail table both end the same way: status "B" plus
        ' the not-found message for the current mode, with the sheet left uncleared.
        If oTitleDs.Tables(0).Rows.Count = 0 Then    'タイトルデータが無い場合、処理終了
            SetStatus("B", frm)
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), strMsgID, "", "", "", "", "", "")
            Exit Sub
        End If

        'タイトル行数と手当項目数を足して全パターンの列数を求める
        maxColCnt = oTitleDs.Tables(0).Rows.Count + cntColTitle

        If meisaiRowCount = 0 Then    '明細データが無い場合、処理終了
            SetStatus("B", frm)
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), strMsgID, "", "", "", "", "", "")
            Exit Sub
        End If

        'シートクリアする
        Call ClearAll(meisaiRowCount, maxColCnt)

        '列名称の取得
        For Each rowTitle In oTitleDs.Tables(0).Rows
            ' Each title row sets the header of one amount column. The null test is on item 3
            ' while the caption comes from item 5, and a null item 3 hides the column.
            If rowTitle(3) Is System.DBNull.Value Then
                shtInfo.ColumnHeaders(cntColTitle, 0).Caption = String.Empty
                shtInfo.Columns(cntColTitle).Hidden = True
            Else
                shtInfo.ColumnHeaders(cntColTitle, 0).Caption = NStr(rowTitle(5))
                shtInfo.Columns(cntColTitle).Hidden = False
            End If

            ' Advances from 18 in step with the title rows, so with 4 title rows the headers cover
            ' columns 18 to 21, matching maxColCnt of 22.
            cntColTitle += 1
        Next

        Dim cntRow As Integer = 0
        Dim isTaisyokuExist As Boolean = False

        '明細行の表示
        For Each row In oMeisaiDs.Tables(0).Rows

            With shtInfo.Controller

                ' These nine columns are copied straight from the same index whatever the state of
                ' item 14.
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, cntRow), row(0))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, cntRow), row(1))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, cntRow), row(2))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(8, cntRow), row(8))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(9, cntRow), row(9))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(12, cntRow), row(12))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(13, cntRow), row(13))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(16, cntRow), row(16))
                .SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, cntRow), row(17))

                ' A non-null item 14 copies columns 3 to 7, 10, 11, 14 and 15 from the same index.
                ' Otherwise columns 3, 6, 7, 10, 11, 14 and 15 take items 2, 8, 9, 12, 13, 16 and
                ' 17, while 4 and 5 still come from their own index.
                If (row(14) IsNot DBNull.Value) Then
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, cntRow), row(3))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cntRow), row(4))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, cntRow), row(5))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, cntRow), row(6))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, cntRow), row(7))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, cntRow), row(10))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(11, cntRow), row(11))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(14, cntRow), row(14))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(15, cntRow), row(15))
                Else
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, cntRow), row(2))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cntRow), row(4))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, cntRow), row(5))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, cntRow), row(8))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, cntRow), row(9))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, cntRow), row(12))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(11, cntRow), row(13))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(14, cntRow), row(16))
                    .SetDBValue(New GrapeCity.Win.ElTabelle.Position(15, cntRow), row(17))
                End If

                ' Item 2 is the KanriID key. Any match in the transferred-employee table prefixes
                ' column 15 with TAISYOKUNAME, overwriting the value written just above.
                aryRowTashoku = oTashokuShainInfoData.C_NkyTashokuShainInfo.Select("KanriID = " & NInt(row(2)))
                If aryRowTashoku.Length() > 0 Then
                    If (row(14) IsNot DBNull.Value) Then
                        .SetDBValue(New GrapeCity.Win.ElTabelle.Position(15, cntRow), TAISYOKUNAME + NStr(row(15)))
                    Else
                        .SetDBValue(New GrapeCity.Win.ElTabelle.Position(15, cntRow), TAISYOKUNAME + NStr(row(17)))
                    End If
                    ' The retirement test runs only for matched employees with no detail data
                    ' (MeisaiCount 0). Its result is written to column 4, and a later step uses
                    ' that column to lock the row.
                    If aryRowTashoku(0).MeisaiCount = 0 Then
                        Dim taishokuFlg As Boolean = False

                        Dim oShainInfoData As Data.NkyShainInfoData
                        Dim tmpTitleDs As Data.NkyBasicInfoData

                        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                            oShainInfoData = DirectCast(m_inputSheetResultData, Data.NkyKyuyoInputSheetResultData).NkyShainInfoData
                            tmpTitleDs = DirectCast(m_inputSheetResultData, Data.NkyKyuyoInputSheetResultData).NkyBasicInfoData
                        Else
                            oShainInfoData = DirectCast(m_inputSheetResultData, Data.NkyShoyoInputSheetResultData).NkyShainInfoData
                            tmpTitleDs = DirectCast(m_inputSheetResultData, Data.NkyShoyoInputSheetResultData).NkyBasicInfoData
                        End If

                        ' Only the first basic-info row is read, so the closing day and payment
                        ' category apply to the whole sheet.
                        Dim kyuyoShimebi As Integer = NInt(tmpTitleDs.M_NkyBasicInfo.Rows(0).Item("KyuyoShimebi"))
                        Dim shiharaiKbn As String = NStr(tmpTitleDs.M_NkyBasicInfo.Rows(0).Item("KyuyoShiharaiKbn"))

                        '利用者社員情報から取得
                        Dim filterStr As String
                        ' Narrows the employee master to the current office, client NaibuID and
                        ' KanriID, keeping only records whose StartYmd..EndYmd range contains the
                        ' business date as a yyyyMMdd string. Only the first match after sorting
                        ' by KanriID is used.
                        filterStr = "JimushoID = '" & DirectCast(frm.UserContext, Framework.Data.UserContextData).JimushoID & "'" &
                             " AND NaibuID = " & NStr(DirectCast(frm.UserContext, Framework.Data.UserContextData).Komonsaki.NaibuID) &
                             " AND KanriID = " & NStr(aryRowTashoku(0).KanriID) &
                             " AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' >= StartYmd " &
                             " AND '" & Format(frm.UserContext.GyomuDate, "yyyyMMdd") & "' <= EndYmd "

                        Dim oRowShainInfoData() As System.Data.DataRow
                        oRowShainInfoData = oShainInfoData.M_NkyShainInfo.Select(filterStr, "KanriID")
                        Dim shikyubi As Integer = GetShikyubi(Me.m_SelOpt, frm)

                        '社員の退職年月日と締切日より退職年月＜締切日の場合退職者と判定
                        Dim taisyokuDate As Date = oRowShainInfoData(0).Item("TaishokuYmd")
                        ' The first six digits of the payment date (yyyyMM) are compared with the
                        ' retirement year-month below.
                        Dim taisyokuYm As Integer = NInt(NStr(shikyubi).Substring(0, 6))
                        Dim taisyokuDay As Integer = NInt(CDate(oRowShainInfoData(0).Item("TaishokuYmd")).Day)

                        ' Payment category "0": a retirement on or before the closing day is
                        ' flagged once the payment month is after the retirement month. A later
                        ' retirement is flagged only once the payment month is after the month
                        ' that follows. Example: closing day 20, retirement on day 25 of month M;
                        ' pay month M+1 is not flagged, pay month M+2 is.
                        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) AndAlso shiharaiKbn = "0" Then
                            If (taisyokuYm > NInt(taisyokuDate.AddMonths(0).ToString("yyyyMM")) AndAlso kyuyoShimebi >= taisyokuDay) _
                            OrElse (taisyokuYm > NInt(taisyokuDate.AddMonths(1).ToString("yyyyMM")) AndAlso kyuyoShimebi < taisyokuDay) Then
                                taishokuFlg = True
                                GoTo CHECK_EXIT
                            End If
                        End If
                        ' Payment category "1" applies the same two tests, each shifted one month
                        ' later. With closing day 20 and retirement on day 10 of month M, the
                        ' first flagged payment month is M+2.
                        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) AndAlso shiharaiKbn = "1" Then
                            If (taisyokuYm > NInt(taisyokuDate.AddMonths(1).ToString("yyyyMM")) AndAlso kyuyoShimebi >= taisyokuDay) _
                            OrElse (taisyokuYm > NInt(taisyokuDate.AddMonths(2).ToString("yyyyMM")) AndAlso kyuyoShimebi < taisyokuDay) Then
                                taishokuFlg = True
                                GoTo CHECK_EXIT
                            End If
                        End If
                        ' When m_kinoKbn equals 1, only the month is checked: the row is flagged
                        ' once the payment year-month is more than one month after the retirement
                        ' month, whatever the day.
                        If m_kinoKbn = 1 Then
                            If taisyokuYm > NInt(taisyokuDate.AddMonths(1).ToString("yyyyMM")) Then
                                taishokuFlg = True
                                GoTo CHECK_EXIT
                            End If
                        End If

CHECK_EXIT:
                        ' The first true condition jumps here, skipping the later tests. Falling
                        ' through with no match writes False.
                        If taishokuFlg = True Then
                            .SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cntRow), True)
                            isTaisyokuExist = True
                        Else
                            .SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cntRow), False)
                        End If

                    End If
                End If

            End With

            '入身のKanriIDをキー項目として,入社前社員行か判断する
            aryRow = oNyushaMaeShainInfo.C_NkyNyushaMaeShainInfo.Select("KanriID = " & NInt(row(2)))
            ' An employee found in the pre-hire table with no detail data is also flagged in
            ' column 4. This can only set True, never clear a flag set above.
            If 0 < aryRow.Length() Then
                If aryRow(0).MeisaiCount = 0 Then

                    With shtInfo.Controller
                        .SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cntRow), True)
                    End With
                End If
            End If

            ' Writes the amount columns. Title item 2 below 200 means three decimal places; 200 or
            ' more means a whole number.
            For i As Integer = 0 To oTitleDs.Tables(0).Rows.Count - 1

                '手当項目の場合、小数項目のチェックを行う
                If NInt(oTitleDs.Tables(0).Rows(i)(2)) < 200 Then
                    ' Numeric text outside ±99999999.999 becomes Nothing, which is Decimal zero,
                    ' so it shows as "0.000". Inside the range, 1234.5 shows as "1,234.500".
                    ' Non-numeric values are copied unchanged.
                    If NkyCommon.IsDecimal(NStr(row((18 + i)))) Then
                        Dim decVal As Decimal = NDec(row(18 + i))
                        If (decVal < -99999999.999) Or (decVal > 99999999.999) Then
                            decVal = Nothing
                        End If
                        Me.shtInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18 + i, cntRow), Format(decVal, "##,###,##0.000"))
                    Else
                        Me.shtInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18 + i, cntRow), row(18 + i))
                    End If
                Else
                    ' Same rule at whole-number precision: values outside ±99999999 show as "0".
                    ' Inside the range, 1234.5 is formatted by rounding to a whole number with a
                    ' thousands separator.
                    If NkyCommon.IsDecimal(NStr(row((18 + i)))) Then
                        Dim decVal As Decimal = NDec(row(18 + i))
                        If (decVal < -99999999) Or (decVal > 99999999) Then
                            decVal = Nothing
                        End If
                        Me.shtInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18 + i, cntRow), Format(decVal, "##,###,##0"))
                    Else
                        Me.shtInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18 + i, cntRow), row(18 + i))
                    End If

                End If

            Next

            ' Column 4 is the lock flag: a row whose column 4 reads true has every column from 5
            ' to the last disabled, and any other row has them enabled.
            For cntClear As Integer = 5 To shtInfo.MaxColumns - 1
                shtInfo(cntClear, cntRow).Enabled = Not (NBool(shtInfo.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cntRow))))
            Next

            cntRow += 1
        Next

        ' The retirement message is set only when some transferred employee has MeisaiCount 0 and
        ' at least one row was actually flagged retired in the loop. Pre-hire flags alone do not
        ' set it.
        aryRowTashoku = oTashokuShainInfoData.C_NkyTashokuShainInfo.Select("MeisaiCount = 0")
        If aryRowTashoku.Length > 0 AndAlso isTaisyokuExist <> False Then
            TaisyokuMsg = "Nky_Inf_TaishokuShainExist"
        Else
            TaisyokuMsg = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' 画面の各データを保存する
    ''' </summary>
    ''' <param name="frm">呼び出しもとフォーム</param>
    ''' <returns>True:異常終了 False:正常終了</returns>
    ''' <remarks></remarks>
    Public Function FormSave(ByVal frm As frmNkyBase) As Boolean

        ' The return value means "stop": True for an error, False otherwise. Any status other than
        ' "C" returns False and saves nothing.
        If m_curStatus <> "C" Then
            Return False
        End If

        Dim oParam As Nky.Data.NkyInputSheetParametersData

        oParam = GetInputSheetParametersData(frm)
        ' An empty employment-category selection is sent to SetData as -1.
        If cboKoyouKbn.SelectedItem.Value IsNot Nothing Then
            oParam.KoyouKbnID = m_SelKoyoKBN
        Else
            oParam.KoyouKbnID = -1
        End If

        ' A failed page check stops the save before the grid data is read back or the gateway is
        ' called.
        If PageCheck(frm) Then
            Return True
        End If

        'ファイル保存処理
        '変更内容を反映してから呼び出し
        GetMeisaiDataForGamen(frm)

        ' SetData returns -1 to -5 for specific failures, each shown as a message for the current
        ' mode. Any other value counts as success.
        Dim intRet As Integer '戻り値

        ' The salary and bonus branches map the same codes to different message IDs. For example,
        ' -3 is the calendar-required message in salary mode but the payment-date-not-found
        ' message in bonus mode.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim oKyuyoBL As New Nky.UI.ServiceGateway.NkyKyuyoInputSheetBusinessLogicGW

            intRet = oKyuyoBL.SetData(frm.UserContext, DirectCast(m_inputSheetResultData, Nky.Data.NkyKyuyoInputSheetResultData), oParam)
            If -1 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KanriIDNotFound", "", "", "", "", "", "")
                Return True
            ElseIf -2 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoShikyubiRequired", "", "", "", "", "", "")
                Return True
            ElseIf -3 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoCalenderRequired", "", "", "", "", "", "")
                Return True
            ElseIf -4 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoKoyokbnNotfound", "", "", "", "", "", "")
                Return True
            ElseIf -5 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoKoyokbnUnmatched", "", "", "", "", "", "")
                Return True
            End If
            oKyuyoBL = Nothing
        Else
            Dim oShoyoBL As New Nky.UI.ServiceGateway.NkyShoyoInputSheetBusinessLogicGW

            intRet = oShoyoBL.SetData(frm.UserContext, DirectCast(m_inputSheetResultData, Nky.Data.NkyShoyoInputSheetResultData), oParam)
            oShoyoBL = Nothing
            ' The gateway reference is already released here, before the result code is checked.
            If -1 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KanriIDNotFound", "", "", "", "", "", "")
                Return True
            ElseIf -2 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_ShoyoShikyubiRequired", "", "", "", "", "", "")
                Return True
            ElseIf -3 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_ShoyoShikyubiNotFound", "", "", "", "", "", "")
                Return True
            ElseIf -4 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_ShoyoKoyokbnNotfound", "", "", "", "", "", "")
                Return True
            ElseIf -5 = intRet Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_ShoyoKoyokbnUnmatched", "", "", "", "", "", "")
                Return True
            End If
            oShoyoBL = Nothing
        End If

        ' Reached only after SetData returned a value outside -1 to -5.
        Return False

    End Function

End Class
