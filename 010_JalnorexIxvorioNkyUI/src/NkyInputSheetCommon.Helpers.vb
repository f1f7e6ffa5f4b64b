' Provides helpers for the input screen's kyuyo and shoyo modes: resetting and restyling the
' shtInfo grid, formatting the active amount cell, validating From/To range combos, and checking
' for detail and rate data around a selected month or round. Many methods branch on m_kinoKbn
' against NkyKyoutuConst.NKY_FUNC_KYUYO and cast the shared m_inputSheetResultData to
' NkyKyuyoInputSheetResultData or NkyShoyoInputSheetResultData, so that field must hold the type
' that matches the mode before they run. In kyuyo mode a position is a month (Tsuki) with Kai
' fixed at 1; in shoyo mode it is a round (Kai) with Tsuki fixed at 0. Several helpers also read
' the optMonth/optKai radio buttons, m_SelOpt and m_curStatus. ShikyubiChange and
' CheckKosodateRyoritsu can open a dialog or close the form.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.Input

''' =========================================================================================
''' 入力の共通処理クラス(NkyInputSheetCommon)
''' =========================================================================================
'''  メニューから急与入力、賞与入力１、賞与入力２を共通処理とする
''' =========================================================================================
Partial Public Class NkyInputSheetCommon

#Region "変数"

    '各画面の処理に引き継ぐデータセット
    '前の画面の状態を保持する
    '急与、賞与区分

    '選択された月または回
    '社員区分（1:変わる 2:変わらない)



#End Region

#Region "シートの初期化"

    ''' <summary>
    ''' シートのクリア＋シートの初期化＋画面再表示の為のメソッドの切り出し
    ''' </summary>
    ''' <param name="maxRow"></param>
    ''' <param name="maxColumns"></param>
    ''' <remarks></remarks>
    Public Sub ClearAll(ByVal maxRow As Integer, ByVal maxColumns As Integer)
        ' Values, styles and cell errors are cleared while the sheet still has its old size, so
        ' these loops cover every old cell. Only then is the sheet resized, and styles are rebuilt
        ' from column 18 and row 0, which act as templates.
        Dim i As Integer

        Dim k As Integer

        'シートのクリア
        shtInfo.Clear(New Range(0, 0, shtInfo.MaxColumns - 1, shtInfo.MaxRows - 1), DataTransferMode.All)

        '項目クリア＋エラー情報クリア
        For ii As Integer = 0 To shtInfo.MaxRows - 1
            For jj As Integer = 0 To shtInfo.MaxColumns - 1
                ' Position takes the column first and then the row, so each cell error is cleared
                ' one cell at a time through the Controller.
                shtInfo.Controller.ClearCellError(New Position(jj, ii))
            Next
        Next

        'シートの初期化
        shtInfo.MaxRows = maxRow
        ' The resize comes after the clears, so the style loops below run over the new maxRow and
        ' maxColumns.
        shtInfo.MaxColumns = maxColumns

        '初月の列番号
        '初月以降の金額欄の再描画（書式設定等）
        '小項目1項目当たり1列取っているため

        shtInfo.Columns(18).Hidden = False
        ' Column 18's row-0 style and width are copied to every column from 19 to the last, and
        ' each column is shown with an empty header. Example: with maxColumns 25, columns 19 to 24
        ' receive the copy; with maxColumns 19 the loop does not run.
        shtInfo.ColumnHeaders(18).Caption = String.Empty
        For i = 19 To shtInfo.MaxColumns - 1
            shtInfo.Copy(New Range(18, 0, 18, 0), New Position(i, 0), DataTransferMode.Style)
            shtInfo.Columns(i).Width = shtInfo.Columns(18).Width
            shtInfo.Columns(i).Hidden = False
            shtInfo.ColumnHeaders(i).Caption = String.Empty
        Next
        '１行目の書式を残りの行にコピー＝高さの調節
        For k = 1 To shtInfo.MaxRows - 1
            ' Row 0, which now holds the copied column styles, becomes the template for every
            ' later row across all columns, and its height is copied too. With maxRow 1 nothing is
            ' copied.
            shtInfo.Copy(New Range(0, 0, shtInfo.MaxColumns - 1, 0), New Position(0, k), DataTransferMode.Style)
            shtInfo.Rows(k).Height = shtInfo.Rows(0).Height
        Next
        'シートの再描画
        shtInfo.Controller.InitSheet()

    End Sub

#End Region

#Region "前回のデータチェック(算出変更）"
    ''' <summary>
    ''' 前回のデータチェック(算出変更）
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Private Function CheckKakoTsukiMeisai(ByVal index As Integer, ByVal frm As frmNkyBase) As Boolean

        ' Returns False only when detail rows exist at positions up to index-2 but none at
        ' index-1, meaning the slot just before the selected one is empty. Indexes below 3 return
        ' True without any query. Example: index 5 counts rows at positions 1 to 3 and at position
        ' 4.
        If index < 3 Then
            Return True
        End If

        Dim keySekisanK As Integer = 0
        Dim keySekisanS As Integer = 0
        ' Both queries filter on the user's JimushoID and the client's NaibuID. Kyuyo rows are
        ' keyed by Tsuki with Kai 1, and shoyo rows by Kai with Tsuki 0.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim kyuyoMeisaiData As NkyKyuyoMeisaiData = DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyKyuyoMeisaiData
            Dim selectExprBefore As String = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Kai = 1 AND Tsuki <= {2}", frm.UserContext.JimushoID, NullReplace.NStr(frm.UserContext.Komonsaki.NaibuID), NullReplace.NStr(index - 2))
            Dim selectExprBeforeDetail As String = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Kai = 1 AND Tsuki = {2}", frm.UserContext.JimushoID, NullReplace.NStr(frm.UserContext.Komonsaki.NaibuID), NullReplace.NStr(index - 1))
            keySekisanK = kyuyoMeisaiData.T_NkyKyuyoMeisai.Select(selectExprBefore).Length
            keySekisanS = kyuyoMeisaiData.T_NkyKyuyoMeisai.Select(selectExprBeforeDetail).Length
        Else
            Dim shoyoMeisaiData As NkyShoyoMeisaiData = DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyShoyoMeisaiData
            Dim selectExprBefore As String = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Tsuki = 0  AND Kai <= {2}", frm.UserContext.JimushoID, NullReplace.NStr(frm.UserContext.Komonsaki.NaibuID), NullReplace.NStr(index - 2))
            Dim selectExprBeforeDetail As String = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Tsuki = 0  AND Kai = {2}", frm.UserContext.JimushoID, NullReplace.NStr(frm.UserContext.Komonsaki.NaibuID), NullReplace.NStr(index - 1))
            keySekisanK = shoyoMeisaiData.T_NkyShoyoMeisai.Select(selectExprBefore).Length
            keySekisanS = shoyoMeisaiData.T_NkyShoyoMeisai.Select(selectExprBeforeDetail).Length

        End If

        ' Returns True if there are no earlier rows at all, or if the preceding slot has rows.
        If keySekisanK > 0 AndAlso keySekisanS = 0 Then
            Return False
        End If

        Return True

    End Function

#End Region

#Region "未来月データ（算出変更）"
    ''' <summary>
    ''' 未来月データのチェック（算出変更）
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Private Function CheckMiraiTsukiMeisai(ByVal index As Integer, ByVal frm As frmNkyBase) As Boolean
        ' Returns False whenever any detail row exists at index+1, the next month in kyuyo or the
        ' next round in shoyo, using the same JimushoID/NaibuID filter as CheckKakoTsukiMeisai.
        ' Positions after index+1 are not checked.
        Dim keySekisanK As Integer = 0

        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim kyuyoMeisaiData As NkyKyuyoMeisaiData = DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyKyuyoMeisaiData
            Dim selectExprAfter As String = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Kai = 1 AND Tsuki = {2}", frm.UserContext.JimushoID, NullReplace.NStr(frm.UserContext.Komonsaki.NaibuID), NullReplace.NStr(index + 1))
            keySekisanK = kyuyoMeisaiData.T_NkyKyuyoMeisai.Select(selectExprAfter).Length
        Else
            Dim shoyoMeisaiData As NkyShoyoMeisaiData = DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyShoyoMeisaiData
            Dim selectExprAfter As String = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Tsuki = 0  AND Kai = {2}", frm.UserContext.JimushoID, NullReplace.NStr(frm.UserContext.Komonsaki.NaibuID), NullReplace.NStr(index + 1))
            keySekisanK = shoyoMeisaiData.T_NkyShoyoMeisai.Select(selectExprAfter).Length
        End If

        If keySekisanK > 0 Then
            Return False
        End If

        Return True

    End Function

#End Region

#Region "Excelオブジェクトの開放処理"
    ''' <summary>
    ''' Excelオブジェクトの開放処理
    ''' </summary>
    ''' <param name="excelObject">Excelオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub ReleaseExcelObject(ByVal excelObject As Object)
        ' Marshal.ReleaseComObject decrements the runtime callable wrapper's reference count. Any
        ' exception it raises is caught and dropped, so the caller gets no sign that the release
        ' failed.
        Try

            '開放エラーはすべて無視する

            System.Runtime.InteropServices.Marshal.ReleaseComObject(excelObject)

        Catch ex As Exception
        Finally
            excelObject = Nothing
        End Try
    End Sub

#End Region

#Region "UpdateコマンドでDBNull対応用"
    ''' <summary>
    ''' UpdateコマンドでDBNull対応用
    ''' </summary>
    ''' <param name="arg">オブジェクト</param>
    ''' <returns>DBNull変換後オブジェクト戻り値</returns>
    ''' <remarks></remarks>
    Private Function ConvertToDBNull(ByVal arg As Object) As Object
        ' Returns DBNull.Value for Nothing or for any value that NullReplace.NStr turns into an
        ' empty string. Every other value is returned as is.
        ConvertToDBNull = arg
        If arg Is Nothing OrElse String.Empty.Equals(NullReplace.NStr(arg)) Then
            ConvertToDBNull = DBNull.Value
        End If
    End Function

#End Region

#Region "セルに金額書式(１万円単位)を作成"
    ''' <summary>
    ''' セルに金額書式(１万円単位)を作成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FormatNumber()

        ' Rewrites the active cell as formatted text. The title row for the cell's column decides
        ' whether it shows three decimals, or an integer whose sign may be flipped.
        Dim sign As Decimal = Decimal.One
        Dim dTmpVAL As Decimal

        Dim index As Integer

        index = shtInfo.ActivePosition.Column


        ' Columns before 18 are left unchanged. From 18 on, the column index minus 18 picks the
        ' row in the title data's first table, so column 20 reads title row 2.
        If 18 > index Then
            Return
        End If
        dTmpVAL = NullReplace.NDec(shtInfo.Controller.GetDBValue(shtInfo.ActivePosition))
        Dim minusFlg As String
        Dim zokuseiKbn As String
        '項目の情報を取得する
        Dim ds As DataSet
        Dim koumokuKbn As Integer
        ' Kyuyo reads the item kbn, attribute and minus flag from title columns 2, 3 and 9. Shoyo
        ' reads the attribute and flag from columns 3 and 6 and fixes koumokuKbn at 999, so shoyo
        ' always takes the integer branch.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            ds = DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyTitleData
            koumokuKbn = NullReplace.NInt(ds.Tables(0).Rows(index - 18).Item(2))
            zokuseiKbn = NullReplace.NStr(ds.Tables(0).Rows(index - 18).Item(3))
            minusFlg = NullReplace.NStr(ds.Tables(0).Rows(index - 18).Item(9))
        Else
            ds = DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyTitleData
            koumokuKbn = 999
            zokuseiKbn = NullReplace.NStr(ds.Tables(0).Rows(index - 18).Item(3))
            minusFlg = NullReplace.NStr(ds.Tables(0).Rows(index - 18).Item(6))
        End If
        ' A positive amount whose attribute is "3" and whose minus flag is "0" gets sign -1. The
        ' flip is used only in the integer branch; example: 1500 is written as "-1,500".
        If zokuseiKbn.Equals("3") AndAlso minusFlg.Equals("0") AndAlso dTmpVAL > 0 Then
            sign = -sign
        End If

        ' Only cells whose raw text passes IsDecimal are rewritten. Kbn below 200 is written with
        ' three decimals, and values outside ±99,999,999.999 become 0; example: 1234.5 becomes
        ' "1,234.500". Other kbn is written as an integer, and values outside ±99,999,999 become 0
        ' before the sign is applied.
        If koumokuKbn < 200 Then
            If NkyCommon.IsDecimal(NullReplace.NStr(shtInfo.Controller.GetDBValue(shtInfo.ActivePosition))) Then


                If Convert.ToDouble(dTmpVAL) < -99999999.999 Or Convert.ToDouble(dTmpVAL) > 99999999.999 Then
                    dTmpVAL = 0
                End If

                ' A formatted string, not a number, is written back through SetDBValue, so later
                ' reads of this cell get text with separators.
                shtInfo.Controller.SetDBValue(shtInfo.ActivePosition, Format(dTmpVAL, "##,###,##0.000"))


            End If
        Else
            If NkyCommon.IsDecimal(NullReplace.NStr(shtInfo.Controller.GetDBValue(shtInfo.ActivePosition))) Then

                If dTmpVAL < -99999999 Or dTmpVAL > 99999999 Then
                    dTmpVAL = 0
                End If

                shtInfo.Controller.SetDBValue(shtInfo.ActivePosition, Format(dTmpVAL * sign, "##,###,##0"))

            End If
        End If

    End Sub

#End Region

#Region "項目レイアウトＩＤのを取得する"
    ''' <summary>
    ''' 項目レイアウトＩＤのを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetKoumokuLayoutID(ByVal data As DataTable, ByVal koumokuKbn As String, ByVal KoumokuZokuseiCode As String) As Integer


        ' Returns column 2 of the first row whose KoumokuKbn and KoumokuZokuseiCode match, or 0
        ' when no row matches. If rows are duplicated, only the first in Select order counts. The
        ' kbn is put into the filter without quotes, so it must be numeric text for the expression
        ' to parse.
        Dim rows() As DataRow = data.Select(String.Format("KoumokuKbn = {0:D}  AND KoumokuZokuseiCode = '{1}'", koumokuKbn, KoumokuZokuseiCode))
        If 0 = rows.Length Then
            Return 0
        End If
        Return NullReplace.NInt(rows(0).Item(2))

    End Function

#End Region

#Region "条件コードFrom　To共通のチェック"
    ''' <summary>
    ''' 条件コードFrom　To共通のチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ValidatedFormCode(ByVal frm As frmNkyBase) As Boolean
        'クリア
        cboJigyoshoCodeFrom.ClearError()
        ' All six combos have their errors cleared first, so marks from an earlier failure do not
        ' remain. The checks then run in office, section, employee order and stop at the first
        ' reversed pair: both combos are marked, the From combo is focused and selected, the
        ' matching message is shown and False is returned.
        cboJigyoshoCodeTo.ClearError()
        cboBukaCodeFrom.ClearError()
        cboBukaCodeTo.ClearError()
        cboShainCodeFrom.ClearError()
        cboShainCodeTo.ClearError()

        Dim BukaCodeFrom As String
        Dim BukaCodeTo As String

        Dim jigyoshoCodeFrom As String = NullReplace.NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd
        Dim jigyoshoCodeTo As String = NullReplace.NStr(cboJigyoshoCodeTo.DBValue).TrimEnd
        BukaCodeFrom = NullReplace.NStr(cboBukaCodeFrom.DBValue).TrimEnd
        BukaCodeTo = NullReplace.NStr(cboBukaCodeTo.DBValue).TrimEnd
        '1:変わる場合は０パディング
        shainCodeZeroEdit(cboShainCodeFrom)
        ' Employee codes are padded before they are read back below, so the comparison uses the
        ' padded text.
        shainCodeZeroEdit(cboShainCodeTo)

        Dim shainCodeFrom As String = NullReplace.NStr(cboShainCodeFrom.DBValue).TrimEnd
        Dim shainCodeTo As String = NullReplace.NStr(cboShainCodeTo.DBValue).TrimEnd

        If Not String.Empty.Equals(jigyoshoCodeFrom) AndAlso Not String.Empty.Equals(jigyoshoCodeTo) Then
            ' Office codes are compared as integers through NInt, while section and employee codes
            ' are compared with String.CompareTo. Example: From 10 and To 9 fails here as office
            ' codes, but as section codes "10" sorts before "9" and passes. A pair with either
            ' side empty is not checked.
            If 0 < NullReplace.NInt(jigyoshoCodeFrom).CompareTo(NullReplace.NInt(jigyoshoCodeTo)) Then
                cboJigyoshoCodeFrom.Focus()
                cboJigyoshoCodeFrom.SetError()
                cboJigyoshoCodeTo.SetError()
                cboJigyoshoCodeFrom.Select()
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_JigyoCompare", "", "", "", "", "", "")
                Return False
            End If
        End If
        If Not String.Empty.Equals(BukaCodeFrom) AndAlso Not String.Empty.Equals(BukaCodeTo) Then
            If 0 < BukaCodeFrom.CompareTo(BukaCodeTo) Then


                cboBukaCodeFrom.Focus()
                cboBukaCodeFrom.SetError()
                cboBukaCodeTo.SetError()
                cboBukaCodeFrom.Select()
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_BukaCompare", "", "", "", "", "", "")
                Return False
            End If
        End If

        If Not String.Empty.Equals(shainCodeFrom) AndAlso Not String.Empty.Equals(shainCodeTo) Then
            If 0 < shainCodeFrom.CompareTo(shainCodeTo) Then
                cboShainCodeFrom.Focus()
                cboShainCodeFrom.SetError()
                cboShainCodeTo.SetError()
                cboShainCodeFrom.Select()
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShainCompare", "", "", "", "", "", "")
                Return False
            End If
        End If

        Return True

    End Function

#End Region

#Region "社員コードの頭にゼロをつける"
    ''' <summary>
    ''' 社員コードの頭にゼロをつける
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub shainCodeZeroEdit(ByVal cboShainCode As JalnorexComboEditor)

        ' Only typed-in text (SelectedIndex -1) is changed. A non-empty value is left-padded with
        ' zeros to six characters when basicInfoShainKbn is "1" or "2"; otherwise only its
        ' trailing spaces are trimmed. Example: "42" becomes "000042"; longer codes stay the same
        ' because PadLeft never truncates.
        If cboShainCode.SelectedIndex = -1 Then
            Dim tmpShainCode As String
            tmpShainCode = NullReplace.NStr(cboShainCode.DBValue).TrimEnd()
            If String.Empty.Equals(tmpShainCode) = False Then
                If "1".Equals(basicInfoShainKbn) OrElse "2".Equals(basicInfoShainKbn) Then
                    cboShainCode.DBValue = tmpShainCode.PadLeft(6, "0"c)
                Else
                    cboShainCode.DBValue = tmpShainCode
                End If
            End If
        End If
    End Sub
#End Region

#Region "選択された月を取得する"
    ''' <summary>
    ''' 選択された月を取得する
    ''' </summary>
    ''' <param name="shikyubi"></param>
    ''' <param name="year"></param>
    ''' <returns>年月６桁（急与）、７桁（賞与）の月</returns>
    ''' <remarks></remarks>
    Private Function GetSelectedMonth(ByVal shikyubi As Integer, ByVal year As Integer) As Integer
        Dim tmpSelMonth As Integer
        ' Kyuyo returns year * 100 plus the position of the first checked optMonth, so optMonth(2)
        ' gives year*100+3; if none is checked it returns 0. Shoyo ignores year, divides shikyubi
        ' by 100 and converts the result with NInt.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            For i As Integer = 0 To 11
                If optMonth(i).Checked Then
                    tmpSelMonth = year * 100 + (i + 1)
                    Exit For
                End If
            Next
        Else
            tmpSelMonth = NullReplace.NInt(shikyubi / 100)
        End If
        Return tmpSelMonth
    End Function
#End Region

#Region "支給日変更"
    ''' <summary>
    ''' 支給日変更
    ''' </summary>
    ''' <param name="frm">（通信失敗した時メッセージでの親の）フォーム</param>
    ''' <returns>True:支給日変更 False:支給日変更していない</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function ShikyubiChange(ByVal frm As frmNkyBase) As Boolean
        ' Shows the payment-date dialog modally for the current month (kyuyo, Kai 1) or round
        ' (shoyo, Tsuki 0) from m_SelOpt. Afterwards, whatever the dialog did, result data is
        ' fetched again from the service, and only the shikyubi table in m_inputSheetResultData is
        ' replaced.
        Dim frmShikyubiInput As New frmNkyShikyubiInput
        Dim dataHolder As New NkyShikyubiInputDataHolder
        dataHolder.ParentForm = frm
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            dataHolder.KyuyoShoyoKbn = "0"
            dataHolder.Tsuki = m_SelOpt
            dataHolder.Kai = 1
        Else
            dataHolder.KyuyoShoyoKbn = "1"
            dataHolder.Tsuki = 0
            dataHolder.Kai = m_SelOpt
        End If
        dataHolder.NkyShainInfo = Nothing
        dataHolder.IsLocked = False
        dataHolder.DisprayType = "1"

        FormController.Instance.ShowDialog(frmShikyubiInput, frm, dataHolder)

        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim logic As New ServiceGateway.NkyKyuyoInputSheetBusinessLogicGW
            Dim resultData As NkyKyuyoInputSheetResultData = logic.GetData(frm.UserContext)
            With DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData)
                .NkyKyuyoShikyubiData = resultData.NkyKyuyoShikyubiData
            End With
        Else
            Dim logic As New ServiceGateway.NkyShoyoInputSheetBusinessLogicGW
            Dim resultData As NkyShoyoInputSheetResultData = logic.GetData(frm.UserContext)
            With DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData)
                .NkyShoyoShikyubiData = resultData.NkyShoyoShikyubiData
            End With
        End If

        ' The screen moves to status "B" only when the dialog reports a change and m_curStatus is
        ' "C". If the sheet had focus, cboKoyouKbn is passed as the focus control around
        ' SetStatus, and SheetEditEnd gets True only when no focus control was chosen.
        If dataHolder.IsShikyubiChanged AndAlso "C".Equals(m_curStatus) Then
            Dim foucusControl As Control = Nothing
            If frm.ActiveControl Is shtInfo Then
                foucusControl = cboKoyouKbn
            End If
            NkyCommon.SheetEditStrat(foucusControl, shtInfo)
            SetStatus("B", frm)
            NkyCommon.SheetEditEnd(shtInfo, IsNothing(foucusControl))
            frm.Refresh()
            Return True
        Else
            Return False
        End If

    End Function
#End Region

#Region "子ども・子育て支援金の料率の未登録確認"
    ''' <summary>
    ''' 子ども・子育て支援金の料率の未登録確認
    ''' </summary>
    ''' <returns>true:未登録　false:未登録なし</returns>
    ''' <remarks></remarks>
    Public Function CheckKosodateRyoritsu(ByVal frm As frmNkyBase) As Boolean
        ' Returns True only after the user answers Yes to the missing-rate message; the form is
        ' then closed. Every other path returns False. selMonth stays 0 if no optMonth or optKai
        ' is checked.
        Dim selMonth As Integer = 0
        Dim i As Integer
        Dim j As Integer

        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            For i = 0 To 11
                If optMonth(i).Checked Then
                    selMonth = i + 1
                    Exit For
                End If
            Next i
        Else
            For j = 0 To 4
                If optKai(j).Checked Then
                    selMonth = j + 1
                    Exit For
                End If
            Next j
        End If

        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            '1回目の支給日が2月（支払日が30日・31日以外）かどうかを判定する
            Dim kyuyoBasicInfoData As NkyBasicInfoData = DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyBasicInfoData
            ' isNengetuHajime is True when GetShikyubi(1) is positive, characters 5 and 6 of its
            ' text are 02, and KyuyoShiharaibi is set and is neither 30 nor 31.
            Dim isNengetuHajime As Boolean = False
            Dim startYm As Integer = GetShikyubi(1, frm)
            If Not IsDBNull(startYm) AndAlso 0 < startYm _
                    AndAlso NullReplace.NInt(NullReplace.NStr(startYm).Substring(4, 2)) = 2 _
                    AndAlso (Not kyuyoBasicInfoData.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull AndAlso kyuyoBasicInfoData.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso kyuyoBasicInfoData.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31) Then
                isNengetuHajime = True
            End If
            Dim targetYmd As Integer = GetShikyubi(selMonth, frm)
            If targetYmd <> -1 Then
                ' Takes the first M_NkyRyoritsu row with HokenShubetsu 8 whose StartYmd to EndYmd
                ' range contains targetYmd. The bounds are compared as strings, so they need the
                ' same digit count as targetYmd for the order to hold.
                Dim Ryoritsu As DataRow = m_Ryoritsu.Tables("M_NkyRyoritsu").AsEnumerable().Where(Function(r) _
                                                                    r.Field(Of Integer)("HokenShubetsu") = NullReplace.NInt("8") AndAlso _
                                                                    r.Field(Of String)("StartYmd") <= NullReplace.NStr(targetYmd) AndAlso _
                                                                    r.Field(Of String)("EndYmd") >= NullReplace.NStr(targetYmd)).FirstOrDefault()
                ' The prompt can appear only when the first four digits of targetYmd are 2026 and
                ' the rate found is zero. AndAlso binds tighter than OrElse, so the month is
                ' chosen by HokenChoshuKbn: "0" needs month 3 when isNengetuHajime, otherwise 4;
                ' "1" needs month 4 when isNengetuHajime, otherwise 5. Example: "1", not
                ' isNengetuHajime, selMonth 5 shows the message.
                If NullReplace.NInt(NullReplace.NStr(targetYmd).Substring(0, 4)) = 2026 AndAlso NullReplace.NDec(Ryoritsu("Ryoritsu")) = 0 Then
                        If "0".Equals(kyuyoBasicInfoData.M_NkyBasicInfo(0).Item("HokenChoshuKbn")) AndAlso ((selMonth = 3 AndAlso isNengetuHajime) OrElse (selMonth = 4 AndAlso Not isNengetuHajime)) _
                                    OrElse "1".Equals(kyuyoBasicInfoData.M_NkyBasicInfo(0).Item("HokenChoshuKbn")) AndAlso ((selMonth = 4 AndAlso isNengetuHajime) OrElse (selMonth = 5 AndAlso Not isNengetuHajime)) Then
                            If UIUtil.ShowBigMessage(frm.UserContext, "Nky_Con_KosodateRyoritsuNoEntry", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                                '個人情報入力画面遷移
                                frm.IsHokenInfoDisplay = True
                                ' IsHokenInfoDisplay is True only while Close runs and is reset
                                ' right after, so it does not stay set once Close returns.
                                frm.Close()
                                frm.IsHokenInfoDisplay = False
                                Return True
                            End If
                        End If
                End If
            End If
        Else
            ' In shoyo mode the round number from optKai is passed to GetShikyubi. The prompt
            ' needs the year digits 2026, a zero rate and characters 5 and 6 of targetYmd equal to
            ' 04. The message is the last operand in the AndAlso chain, so it appears only when
            ' all other conditions hold.
            Dim targetYmd As Integer = GetShikyubi(selMonth, frm)

            If targetYmd <> -1 Then
                Dim Ryoritsu As DataRow = m_Ryoritsu.Tables("M_NkyRyoritsu").AsEnumerable().Where(Function(r) _
                                   r.Field(Of Integer)("HokenShubetsu") = NullReplace.NInt("8") AndAlso _
                                   r.Field(Of String)("StartYmd") <= NullReplace.NStr(targetYmd) AndAlso _
                                   r.Field(Of String)("EndYmd") >= NullReplace.NStr(targetYmd)).FirstOrDefault()
                If NullReplace.NInt(NullReplace.NStr(targetYmd).Substring(0, 4)) = 2026 AndAlso NullReplace.NDec(Ryoritsu("Ryoritsu")) = 0 _
                    AndAlso NullReplace.NInt(NullReplace.NStr(targetYmd).Substring(4, 2)) = 4 _
                    AndAlso UIUtil.ShowBigMessage(frm.UserContext, "Nky_Con_KosodateRyoritsuNoEntry", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                    '個人情報入力画面遷移
                    frm.IsHokenInfoDisplay = True
                    frm.Close()
                    frm.IsHokenInfoDisplay = False
                    Return True
                End If
            End If
        End If
        Return False
    End Function
#End Region

End Class
