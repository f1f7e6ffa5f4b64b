' Deletes an employee's pay or bonus detail on the input form, and holds the form's helpers for
' recalculation, amount formatting, breaking an amount into denominations, moving focus and
' tracking edits. Every branch keys on m_kinoKbn: NKY_FUNC_KYUYO routes to the salary gateways,
' optMonth and txtKintaiCode, and any other value routes to the bonus gateways, optKai and
' txtShikyuCode. Delete calls the gateway and hands off to ShainChangeDelete. If that does not
' take over, Delete reselects a month or round from the table returned by GetKakuGetsuCount, which
' IsExistMeisaiData also reads. The fields m_selOpt, m_initOpt, m_kanriId, isUserAction,
' screenModified and screenModifiedForMessage link Delete, CheckedChange and UpdateScreenModified.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.BaseGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors


Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "クラス変数"
    '選択されている「月」または「回」のINDEX
    '初期選択されている「月」または「回」のINDEX
    ' メッセージID
    ' フォームオープンに失敗しているか

    '権限機能管理ID

#End Region

#Region "Delete"
    '削除処理
    Public Sub Delete(ByVal frm As frmNkyBase)
        ' Nothing happens unless SF8Enabled is set on the form's UclBaseFunctionControl, so a
        ' direct call is blocked the same way as the disabled key.
        If Not frm.UclBaseFunctionControl.SF8Enabled Then
            Exit Sub
        End If

        ' The salary branch and the bonus branch below run the same sequence. The salary branch
        ' uses SelectedTsuki, optMonth and the salary messages, and the bonus branch uses
        ' SelectedKai, optKai and the bonus messages.
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
            Dim res As DialogResult = UIUtil.ShowMessage(frm.UserContext, "Nky_Con_KyuyoMeisaiDelete", "", "", "", "", "", "")

            ' Any answer other than Yes, including a closed dialog, cancels the deletion before
            ' any data is touched.
            If res <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' Cleared before deleting, so the pending-edit flag that UpdateScreenModified sets
            ' does not survive the deleted data.
            screenModifiedForMessage = False
            '給与明細入力のビジネスロジック呼出(NkyKyuyoMeisaiInputBusinessLogicGW)
            Dim bizGw As New NkyKyuyoMeisaiInputBusinessLogicGW
            '給与明細削除処理を呼ぶ
            Dim inParam As New NkyMeisaiInputParametersData

            'パラメータ設定
            inParam.KanriID = m_kanriId
            ' m_selOpt is the month number currently selected, and m_kanriId identifies the record
            ' being deleted.
            inParam.SelectedTsuki = m_selOpt
            ' The pay date is sent as digits only. A short date such as yyyy/MM/dd becomes
            ' yyyyMMdd. The result depends on the current culture's short date pattern, because
            ' only "/" is removed.
            inParam.Shikyubi = m_shikyubi.ToShortDateString.Replace("/", "")
            ' 削除処理
            Dim shainData() As DataRow = bizGw.Delete(frm.UserContext, inParam, False)

            ' Status "B" is applied right after the delete, and applied again on each path below
            ' that stays on this screen.
            SetStatus(frm, "B", True)

            '他社員に変える処理
            If (ShainChangeDelete(frm, shainData)) Then
                ' When ShainChangeDelete returns True, it has already moved the form to other
                ' employee data, so no month reselection is done here.
                Exit Sub
            End If

            ' 権限機能管理IDをクリア
            m_kanriId = 0

            ' 選択された月の翌月以降月の給与がある場合は、現在選択されている月の入力を行う
            If (1 <= bizGw.GetYokuGetsuCount(frm.UserContext, inParam)) Then
                ' Later months still hold salary, so the currently selected month stays in place
                ' and the user is sent back to the employee code.
                SetStatus(frm, "B", True)
                ' If the code box already has focus, the employee dialog is opened directly.
                ' Otherwise focus is moved to the code box.
                If txtShainCode.Focused = True Then
                    Call ShowShainDlg(frm)
                Else
                    txtShainCode.Focus()
                End If
                Exit Sub
            End If

            ' 確定月数
            Dim dsKakuteiGetsu As DataSet = bizGw.GetKakuGetsuCount(frm.UserContext)
            ' Finds an earlier month to show. The filter keeps rows whose column 0, the month
            ' number, is below m_selOpt and whose column 1, the count, is positive.
            Dim selRow As DataRow = Nothing
            For Each row As DataRow In dsKakuteiGetsu.Tables(0).Rows
                ' The first qualifying row in table order is taken, not necessarily the nearest
                ' month. For example, with m_selOpt 5 and rows (1,3), (4,2), month 1 is chosen. If
                ' (4,2) came first in the table, month 4 would be chosen.
                If (NInt(row(0)) < m_selOpt AndAlso 0 < NInt(row(1))) Then
                    selRow = row
                    Exit For
                End If
            Next
            ' No earlier month has a positive count, so the selection is left as is and the user
            ' goes back to the employee code.
            If selRow Is Nothing Then
                SetStatus(frm, "B", True)
                If txtShainCode.Focused = True Then
                    Call ShowShainDlg(frm)
                Else
                    txtShainCode.Focus()
                End If
                Exit Sub
            End If

            ' 初期ロード時は、最終確定月分表示とする
            inParam.SelectedTsuki = NInt(selRow(0))
            ' Called with inParam.SelectedTsuki already moved to the chosen month, so the lock
            ' flag is written for that month and not for the deleted one.
            bizGw.UpdLockFlg(frm.UserContext, inParam, 2, "0")

            '○ロックフラグを使用し入力排他制御を行っている場合、削除後
            '  その月にロックが掛かりデータが取得できないことがある
            m_initOpt = NInt(selRow(0))

            ' The option array is zero-based and month numbers start at 1, so month 4 checks
            ' optMonth(3).
            optMonth(NInt(selRow(0)) - 1).Checked = True

            ' Same ending as the other exits: open the employee dialog if the code box is focused,
            ' otherwise focus it.
            If txtShainCode.Focused = True Then
                Call ShowShainDlg(frm)
            Else
                txtShainCode.Focus()
            End If
            ' Leaves here so that the bonus branch after Else never runs for salary.
            Exit Sub
        Else
            ' Bonus path. It mirrors the salary path but uses rounds instead of months.
            Dim res As DialogResult = UIUtil.ShowMessage(frm.UserContext, "Nky_Con_ShoyoMeisaiDelete", "", "", "", "", "", "")

            ' Any answer other than Yes cancels the deletion.
            If res <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' The pending-edit flag is cleared before the bonus detail is removed.
            screenModifiedForMessage = False
            '賞与明細入力のビジネスロジック呼出(NkyShoyoMeisaiInputBusinessLogicGW)
            Dim bizGw As New NkyShoyoMeisaiInputBusinessLogicGW
            '賞与明細削除処理を呼ぶ
            Dim inParam As New NkyMeisaiInputParametersData

            'パラメータ設定
            inParam.KanriID = m_kanriId
            ' Rounds are passed through SelectedKai, and SelectedTsuki is left unset.
            inParam.SelectedKai = m_selOpt
            ' Same digits-only pay date as in the salary branch.
            inParam.Shikyubi = m_shikyubi.ToShortDateString.Replace("/", "")
            ' 削除処理
            Dim shainData() As DataRow = bizGw.Delete(frm.UserContext, inParam, False)

            ' Status "B" is applied after the bonus delete.
            SetStatus(frm, "B", True)

            '他社員に変える処理
            If (ShainChangeDelete(frm, shainData)) Then
                ' ShainChangeDelete took over the screen, so the round reselection is skipped.
                Exit Sub
            End If
            ' 権限機能管理IDをクリア
            m_kanriId = 0
            ' 選択された回の翌回以降回の賞与がある場合は、現在選択されている回の入力を行う
            If (1 <= bizGw.GetYokuGetsuCount(frm.UserContext, inParam)) Then
                ' Later rounds still hold bonus data, so the current round is kept.
                SetStatus(frm, "B", True)
                ' The dialog opens when the code box is already focused. Otherwise focus moves to
                ' the code box.
                If txtShainCode.Focused = True Then
                    Call ShowShainDlg(frm)
                Else
                    txtShainCode.Focus()
                End If
                Exit Sub
            End If
            ' 確定回数
            Dim dsKakuteiKai As DataSet = bizGw.GetKakuGetsuCount(frm.UserContext)
            ' Picks the first row in table order whose round in column 0 is below m_selOpt and
            ' whose count in column 1 is positive.
            Dim selRow As DataRow = Nothing
            For Each row As DataRow In dsKakuteiKai.Tables(0).Rows
                ' Same test as the salary loop, applied to round numbers.
                If (NInt(row(0)) < m_selOpt AndAlso 0 < NInt(row(1))) Then
                    selRow = row
                    Exit For
                End If
            Next
            ' No earlier round qualifies, so the current selection stays.
            If selRow Is Nothing Then
                SetStatus(frm, "B", True)
                If txtShainCode.Focused = True Then
                    Call ShowShainDlg(frm)
                Else
                    txtShainCode.Focus()
                End If
                Exit Sub
            End If

            ' 初期ロード時は、最終確定回分表示とする
            inParam.SelectedKai = NInt(selRow(0))
            ' Writes the lock flag for the chosen round, because SelectedKai was just reassigned.
            bizGw.UpdLockFlg(frm.UserContext, inParam, 2, "0")
            ' m_initOpt becomes the chosen round. CheckedChange compares m_selOpt against it
            ' before asking about future data.
            m_initOpt = NInt(selRow(0))

            ' Rounds start at 1 and optKai is zero-based, so round 2 checks optKai(1).
            optKai(NInt(selRow(0)) - 1).Checked = True

            ' Employee dialog or focus, as in the other exits.
            If txtShainCode.Focused = True Then
                Call ShowShainDlg(frm)
            Else
                txtShainCode.Focus()
            End If
            ' End of the bonus path.
            Exit Sub
        End If
    End Sub
#End Region

#Region "フォームイベントのハンドル"
    ''' <summary>
    ''' チェックボックスのチェックの変更で呼ばれる
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub CheckedChange(ByVal frm As frmNkyBase)
        '画面編集を行った状態としてマーク
        UpdateScreenModified()
        ' Checking the lock box applies status "D". Unchecking it may first need the user's
        ' confirmation.
        If chkLockFlg.Checked Then
            SetStatus(frm, "D", False)
        Else
            ' res keeps its default value when no message is shown, and that default is not No, so
            ' the status change goes ahead.
            Dim res As DialogResult
            ' The confirmation is only considered when m_lockInfoFlg is set, and only shown for a
            ' month or round other than m_initOpt.
            If m_lockInfoFlg Then
                ' ロックフラグチェック対象月確認
                If m_selOpt <> m_initOpt Then
                    If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
                        res = UIUtil.ShowMessage(frm.UserContext, "Nky_Con_KyuyoFutureDataCreate", "", "", "", "", "", "")
                    Else
                        res = UIUtil.ShowMessage(frm.UserContext, "Nky_Con_ShoyoFutureDataCreate", "", "", "", "", "", "")
                    End If
                End If
                ' If the user declines, the box is re-checked with isUserAction cleared. Any
                ' handler reached by this change then sees isUserAction False, and
                ' UpdateScreenModified will not set screenModifiedForMessage for it.
                If DialogResult.No = res Then
                    isUserAction = False
                    chkLockFlg.Checked = True
                    isUserAction = True
                    Exit Sub
                End If
            End If
            ' Reached when the box was unchecked and the user did not decline.
            SetStatus(frm, "C", False)
        End If
    End Sub

    ''' <summary>
    ''' フォームのアクティブ時に呼ばれる
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub Activated(ByVal frm As frmNkyBase)
        ' A non-empty m_messageId means setup failed earlier. The ID is cleared first so the form
        ' closes only once, and m_isLoadFailed records why it closed.
        If 0 < m_messageId.Length Then
            Dim messageId As String = m_messageId
            m_messageId = String.Empty
            m_isLoadFailed = True
            frm.Close()
        End If
    End Sub

#End Region

#Region "共通項目の設定（時間計算）"
    ''' <summary>
    ''' Returns column 10 of the first row matching both keys, or 0 when no row matches. Keisan
    ''' writes that same column. koumokuKbn is inserted unquoted as a number and KoumokuZokuseiCode
    ''' as a quoted string.
    ''' </summary>
    Private Function GetKoumokuSetteichi(ByVal data As DataTable, ByVal koumokuKbn As String, ByVal KoumokuZokuseiCode As String) As Decimal
        Dim row() As DataRow = data.Select(String.Format( _
            "KoumokuKbn = {0:D}  AND KoumokuZokuseiCode = '{1}'", _
            koumokuKbn, _
            KoumokuZokuseiCode))
        If 0 = row.Length Then
            Return CDec(0)
        End If
        Return NDec(row(0).Item(10))
    End Function
    ''' <summary>
    ''' 再計算する
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Keisan(ByVal frm As frmNkyBase, data As ResultData) As ResultData
        ' Salary results are adjusted after the calculation. Bonus results are returned unchanged.
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
            ' 表示データ作成
            ' 給与計算のビジネスロジック呼出(NkyKyuyoCalcLogicGW)
            Dim gw As New NkyKyuyoCalcLogicGW
            '計算処理を呼ぶ
            ' 給与を計算する
            Dim kyuyoResultData As NkyKyuyoMeisaiInputResultData = gw.CalcMeisai(frm.UserContext, data)

            'データの修正
            '1)勤怠項目 -----------------------------------------------------------------------
            For Each rowKintai As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In kyuyoResultData.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.Rows

                ' Copies each attendance row's value into column 10 of every employee-pay row that
                ' has the same KoumokuLayoutID. If no row has that ID, nothing is copied.
                Dim shainKyuyoRows() As DataRow = kyuyoResultData.NkyShainKyuyoInfoData.Tables(0).Select(String.Format( _
                    "KoumokuLayoutID = {0}", _
                    NInt(rowKintai.NKoumokuLayoutID)))

                For rowIndex As Integer = 0 To shainKyuyoRows.Length - 1
                    shainKyuyoRows(rowIndex).Item(10) = rowKintai.NKoumokuSetteichi
                Next
            Next
            '2)起算値 -----------------------------------------------------------------------
            For Each rowTanka As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow In kyuyoResultData.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.Rows

                ' The base-value rows are copied after the attendance rows. When both share a
                ' layout ID, the base value is what remains in column 10.
                Dim shainKyuyoRows() As DataRow = kyuyoResultData.NkyShainKyuyoInfoData.Tables(0).Select(String.Format( _
                    "KoumokuLayoutID = {0}", _
                    NInt(rowTanka.NKoumokuLayoutID)))

                For rowIndex As Integer = 0 To shainKyuyoRows.Length - 1
                    shainKyuyoRows(rowIndex).Item(10) = rowTanka.NKoumokuSetteichi

                Next
            Next
            ' The returned data is the calculation result with the copied values.
            Return kyuyoResultData
        Else
            ' 賞与計算のビジネスロジック呼出(NkyShoyoCalcLogicGW)
            Dim gw As New NkyShoyoCalcLogicGW
            '計算処理を呼ぶ
            '賞与額を計算する
            Return gw.CalcMeisai(frm.UserContext, data)
        End If
    End Function
#End Region

#Region "金額表示用関数（画面表示専用）"
    ''' <summary>
    ''' 金種データを作成する
    ''' </summary>
    ''' <param name="ds">金種データ</param>
    ''' <param name="kinshu">金種データ</param>
    ''' <param name="kingaku">金額</param>
    ''' <remarks>金種データを作成する</remarks>
    Private Sub CreateKinshuData(ByVal ds As DataSet, ByVal kinshu As NkyKinshuData, ByVal kingaku As Integer)
        ' Adds the two columns and one zero row per denomination first, so row i here lines up
        ' with row i of kinshu.
        kinsyuDsEdit(ds, kinshu.M_NkyKinshu)
        Dim zandaka As Integer = kingaku
        For i As Integer = 0 To ds.Tables("M_NkyKinshu").Rows.Count - 1
            ' The count for each denomination is the remainder divided by that denomination, using
            ' integer division.
            ds.Tables("M_NkyKinshu").Rows(i).Item(1) = zandaka \ CInt(kinshu.Tables("M_NkyKinshu").Rows(i).Item("Kinshu"))
            ' Removes what this denomination covers, using the value copied into column 0. For
            ' example, 15300 over rows 10000, 5000, 1000, 500, 100 gives 1, 1, 0, 0, 3.
            zandaka -= (CInt(ds.Tables("M_NkyKinshu").Rows(i).Item(1)) * CInt(ds.Tables("M_NkyKinshu").Rows(i).Item(0)))
            ' Stops once nothing is left, and the remaining rows keep their count of 0.
            If zandaka = 0 Then
                Exit For
            End If
        Next i
    End Sub
    ''' <summary>
    ''' 金種データテーブルの項目を準備する
    ''' </summary>
    ''' <param name="ds">金種データ</param>
    ''' <param name="kinsyuDt">金種データ</param>
    ''' <remarks>金種データテーブルの項目を準備する</remarks>
    Private Sub kinsyuDsEdit(ByVal ds As DataSet, ByVal kinsyuDt As DataTable)
        ' The columns are untyped, so the values are stored as strings and read back with CInt.
        ' The M_NkyKinshu table must already exist in ds.
        Dim clmKinshu As New DataColumn("Kinshu")
        Dim clmCount As New DataColumn("Count")
        ' The table must not already have Kinshu or Count columns, because Columns.Add throws on a
        ' duplicate name. This means a given ds can only be prepared once.
        ds.Tables("M_NkyKinshu").Columns.Add(clmKinshu)
        ds.Tables("M_NkyKinshu").Columns.Add(clmCount)

        Dim Dr As DataRow
        For i As Integer = 0 To kinsyuDt.Rows.Count - 1
            ' One row per denomination, in the source table's order, with its count starting at 0.
            Dr = ds.Tables("M_NkyKinshu").NewRow
            Dr(0) = kinsyuDt.Rows(i)("Kinshu")
            Dr(1) = 0
            ds.Tables("M_NkyKinshu").Rows.Add(Dr)
        Next
    End Sub
#End Region

#Region "日付取得"
    Private Function ConvertDate2String(ByVal ymd As Date) As String
        Dim du As New DateUtil
        Dim stubi As New JapaneseEra
        ' Returns only the Japanese-era text that DateUtil.ToJapaneseEra produces for the date.
        Return (du.ToJapaneseEra(ymd)).Text
    End Function
    Private Function ConvertDate2StringWithWeekDay(ByVal ymd As Date) As String
        Dim du As New DateUtil
        Dim _format As String = "{0}({1})"
        Dim stubi As New JapaneseEra
        stubi = du.ToJapaneseEra(ymd)
        ' Appends the abbreviated weekday from the current culture in parentheses after the era
        ' text.
        Return String.Format(_format, stubi.Text, ymd.ToString("ddd"))
    End Function
#End Region

#Region "金額項目をカンマ付き、負数の場合Hyphenに変換して返す"
    ''' <summary>
    ''' 金額項目をカンマ付き、負数の場合Hyphenに変換して返す
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="shosuFlg">小数に対応するか</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FormatKingakuValue(ByVal value As Object, Optional ByVal shosuFlg As Boolean = False) As Object
        ' Nothing or an empty string is returned as DBNull, so the caller can store it as a
        ' database null.
        If value Is Nothing OrElse 0 = NStr(value).Length Then
            Return DBNull.Value
        End If

        ' 英数記号文字数８桁
        Dim hyphenFlg As Boolean = False
        ' Commas are removed before parsing, so formatted input such as "1,234" is accepted.
        Dim imaginaryInputValue As String = NStr(value).Replace(",", String.Empty)
        Dim inpStr As New Text.StringBuilder
        ' 先頭が'-'の場合、ﾊｲﾌﾝ
        If "-"c.Equals(imaginaryInputValue.Chars(0)) Then
            hyphenFlg = True
            imaginaryInputValue = imaginaryInputValue.Substring(1)
        End If
        ' Keeps only digits and dots. Letters, spaces and any later minus signs are dropped.
        For index As Integer = 0 To imaginaryInputValue.Length - 1
            If Char.IsDigit(imaginaryInputValue.Chars(index)) OrElse "."c.Equals(imaginaryInputValue.Chars(index)) Then
                inpStr.Append(imaginaryInputValue.Chars(index))
            Else
                Continue For
            End If
        Next
        imaginaryInputValue = inpStr.ToString
        ' A bare "-" or input with no digits ends up empty here and is returned as DBNull.
        If 0 = imaginaryInputValue.Length Then
            Return DBNull.Value
        End If
        '小数に対応するか
        Dim setStr As String
        ' 小数点有り
        ' 小数点無し
        If Not imaginaryInputValue.IndexOf("."c) = -1 Then
            ' Keeps at most the last 8 digits of the integer part, so "123456789" becomes
            ' "23456789".
            setStr = Right(imaginaryInputValue.Substring(0, imaginaryInputValue.IndexOf("."c)), 8)
            If shosuFlg Then
                ' Takes up to 3 fraction digits, and later dots are removed. For example,
                ' "-1,234.5678" with shosuFlg True becomes "-1234.567", and "1.2.3" becomes
                ' "1.23".
                setStr = setStr & "." & Left((imaginaryInputValue.Substring(imaginaryInputValue.IndexOf("."c))).Replace(".", String.Empty), 3)
                ' Input made of just "." produces "." here and is rejected.
                If setStr.Equals(".") Then
                    Return DBNull.Value   ' 小数点のみはNG
                End If
            ElseIf 0 = setStr.Length Then
                Return DBNull.Value
            End If
        Else
            ' No dot: the value is only truncated to its last 8 digits.
            setStr = Right(imaginaryInputValue, 8)
        End If
        If hyphenFlg Then
            setStr = "-" & setStr
        End If
        Return setStr
    End Function
#End Region

#Region "値をフォーマットする"
    ''' <summary>
    ''' Formats a number with grouping commas. For example, 1234567 gives "1,234,567" and 0 gives
    ''' "0". The value must be convertible by CDec.
    ''' </summary>
    Private Function FormatValue(ByVal value As Object, Optional ByVal formatString As String = "##,###,##0") As Object
        If value Is DBNull.Value OrElse value Is Nothing Then
            Return DBNull.Value
        End If
        Return Format(CDec(value), formatString)
    End Function
#End Region

#Region "金額項目のカンマを除いて返す"
    ''' <summary>
    ''' Reverses FormatValue's grouping: "1,234" becomes "1234".
    ''' </summary>
    Private Function Convert2Kingaku(ByVal value As Object) As Object
        If value Is DBNull.Value OrElse value Is Nothing Then
            Return DBNull.Value
        End If
        Return NStr(value).Replace(",", String.Empty)
    End Function
#End Region


#Region "項目設定"
    ''' <summary>
    ''' 表示前の項目設定を行う
    ''' </summary>
    ''' <param name="obj">項目オブジェクト</param>
    ''' <remarks></remarks>
    Private Function FormatValue(ByVal obj As JalnorexResultTextEditor) As Object
        ' Overload for result editors. It strips a unit suffix before handing the text to
        ' FormatKingakuValue with decimals allowed.
        If obj.DBValue Is DBNull.Value Then
            Return DBNull.Value
        End If

        Dim value As Object
        ' AndAlso binds tighter than OrElse, so each Nothing check guards only its own Name
        ' comparison.
        If m_objZengetsuYukyuZan IsNot Nothing AndAlso obj.Name.Equals(m_objZengetsuYukyuZan.Name) OrElse _
             m_objTogetsuShoka IsNot Nothing AndAlso obj.Name.Equals(m_objTogetsuShoka.Name) OrElse _
             m_objTogetsuYukyuZan IsNot Nothing AndAlso obj.Name.Equals(m_objTogetsuYukyuZan.Name) Then
            ' The day-count editors lose their "日" suffix.
            value = NStr(obj.DBValue).Replace("日", String.Empty)

        ElseIf m_objZengetsuJikanZan IsNot Nothing AndAlso obj.Name.Equals(m_objZengetsuJikanZan.Name) OrElse _
             m_objJikanShoka IsNot Nothing AndAlso obj.Name.Equals(m_objJikanShoka.Name) Then

            ' The hour editors lose "H". For example, "12.5H" becomes "12.5".
            value = NStr(obj.DBValue).Replace("H", String.Empty)
        ElseIf m_objTogetsuJikanZan IsNot Nothing AndAlso obj.Name.Equals(m_objTogetsuJikanZan.Name) Then
            If -1 = NStr(obj.DBValue).IndexOf("("c) Then
                value = NStr(obj.DBValue)
            Else
                ' Everything from the first "(" onward is dropped. For example, "3.0(…)" becomes
                ' "3.0".
                value = NStr(obj.DBValue).Substring(0, NStr(obj.DBValue).IndexOf("("c))
            End If
        Else
            value = obj.DBValue
        End If
        Return FormatKingakuValue(value, True)
    End Function
    ''' <summary>
    ''' マイナス値の場合、赤くする
    ''' </summary>
    ''' <param name="obj">項目オブジェクト</param>
    ''' <remarks></remarks>
    Private Sub setColor(ByVal obj As JalnorexResultTextEditor)
        If obj.DBValue Is DBNull.Value Then
            Return
        End If
        ' Only a minus in the first position counts as negative. All four color properties are set
        ' together so the editor shows the same color whether or not it is focused.
        If CStr(obj.DBValue).IndexOf("-"c) = 0 Then
            obj.ForeColor = Color.Red
            obj.FocusForeColor = Color.Red
            obj.OverWriteForeColor = Color.Red
            obj.UseOverWriteForeColor = Color.Red
        Else
            obj.ForeColor = Color.Black
            obj.FocusForeColor = Color.Black
            obj.OverWriteForeColor = Color.Black
            obj.UseOverWriteForeColor = Color.Black
        End If
    End Sub
#End Region

#Region "Tab移動"
    Private Sub setFocus()
        ' Stays True until some editor receives focus. If it is still True, the confirm button is
        ' the fallback.
        Dim forcusFlg As Boolean = True
        Dim btnColor As Color
        Dim i As Integer = -1

        ' Records which code editor currently has focus and its background color, so that color
        ' can be restored after focus moves.
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
            '勤怠項目
            For codeIndex As Integer = 0 To txtKintaiCode.Length - 1
                If txtKintaiCode(codeIndex).Focused = True Then
                    btnColor = txtKintaiCode(codeIndex).BackColor
                    i = codeIndex
                    Exit For
                End If
            Next
        Else
            '所得項目
            For codeIndex As Integer = 0 To txtShikyuCode.Length - 1
                If txtShikyuCode(codeIndex).Focused = True Then
                    btnColor = txtShikyuCode(codeIndex).BackColor
                    i = codeIndex
                    Exit For
                End If
            Next
        End If


        '勤怠項目（ReadOnly属性のfalseのTextEditorboxが存在する場合）
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
            For codeIndex As Integer = 0 To txtKintaiCode.Length - 1
                ' The first choice is an editor that is writable, enabled, and does not have the
                ' background FromArgb(237, 242, 242).
                If Not txtKintaiCode(codeIndex).ReadOnly And txtKintaiCode(codeIndex).Enabled And _
                    Not txtKintaiCode(codeIndex).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                    txtKintaiCode(codeIndex).Focus()
                    forcusFlg = False
                    Exit For
                End If
            Next
            ' （すべてのTextEditorboxがREADONLY属性がTRUEの場合）
            If forcusFlg Then
                'TabStop=trueの最初の項目
                For codeIndex As Integer = 0 To txtKintaiCode.Length - 1
                    ' Otherwise, the first editor with TabStop is focused.
                    If txtKintaiCode(codeIndex).TabStop Then
                        txtKintaiCode(codeIndex).Focus()
                        forcusFlg = False
                        Exit For
                    End If
                Next
            End If
        Else
            '所得項目（ReadOnly属性のfalseのTextEditorboxが存在する場合）
            For codeIndex As Integer = 0 To txtShikyuCode.Length - 1
                ' Same selection rules for the txtShikyuCode editors.
                If Not txtShikyuCode(codeIndex).ReadOnly And txtShikyuCode(codeIndex).Enabled And _
                    Not txtShikyuCode(codeIndex).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                    txtShikyuCode(codeIndex).Focus()
                    forcusFlg = False
                    Exit For
                End If
            Next
            ' （すべてのTextEditorboxがREADONLY属性がTRUEの場合）
            If forcusFlg Then
                'TabStop=trueの最初の項目
                For codeIndex As Integer = 0 To txtShikyuCode.Length - 1
                    ' Fallback to the first tab stop.
                    If txtShikyuCode(codeIndex).TabStop Then
                        txtShikyuCode(codeIndex).Focus()
                        forcusFlg = False
                        Exit For
                    End If
                Next
            End If
        End If

        ' No editor could take focus, so focus moves to the confirm button.
        If forcusFlg Then
            ' （すべてのTextEditorboxがTABSTOP属性がFALSEの場合は、確認ボタンFocus遷移）
            btnAffirmation.Focus()
        End If
        ' If the editor that had focus before changed its background, the recorded color is put
        ' back. Nothing is restored when no editor was focused, because i stays -1.
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
            'focus場所の背景色を設定
            If i <> -1 Then
                If Not txtKintaiCode(i).BackColor.Equals(btnColor) Then
                    ' In the salary case, a background of FromArgb(255, 48, 48) is left as it is.
                    If txtKintaiCode(i).BackColor = Color.FromArgb(255, 48, 48) Then
                    Else
                        txtKintaiCode(i).BackColor = btnColor
                    End If
                End If
            End If
        Else
            'focus場所の背景色を設定
            If i <> -1 Then
                ' In the bonus case, the recorded color is restored without any exception.
                If Not txtShikyuCode(i).BackColor.Equals(btnColor) Then
                    txtShikyuCode(i).BackColor = btnColor
                End If
            End If
        End If
    End Sub
#End Region

#Region "現在表示中の月または回に表示するデータが入っているか"
    ''' <summary>
    ''' Returns True when the table from GetKakuGetsuCount has a row whose column 0 equals index and
    ''' whose column 1 is positive. Delete uses the same two columns.
    ''' </summary>
    Private Function IsExistMeisaiData(ByVal index As Integer, ByVal frm As frmNkyBase) As Boolean
        Dim result As Boolean = False
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
            Dim bizGw As New NkyKyuyoMeisaiInputBusinessLogicGW
            '○確定月数取得 インデックス 0以外のテーブルで使用可能
            Dim dsKakuteiGetsu As DataSet = bizGw.GetKakuGetsuCount(frm.UserContext)

            Dim selRow As DataRow = Nothing
            For Each row As DataRow In dsKakuteiGetsu.Tables(0).Rows
                ' An exact match on the month is required, unlike Delete's "earlier than" test.
                If (NInt(row(0)) = index AndAlso 0 < NInt(row(1))) Then
                    result = True
                    Exit For
                End If
            Next
        Else
            Dim bizGw As New NkyShoyoMeisaiInputBusinessLogicGW
            ' 確定回数
            Dim dsKakuteiKai As DataSet = bizGw.GetKakuGetsuCount(frm.UserContext)
            Dim selRow As DataRow = Nothing
            For Each row As DataRow In dsKakuteiKai.Tables(0).Rows
                ' The same check applied to bonus rounds.
                If (NInt(row(0)) = index AndAlso 0 < NInt(row(1))) Then
                    result = True
                    Exit For
                End If
            Next
        End If
        Return result
    End Function
#End Region

#Region "画面に表示しているデータが更新された場合の制御"
    ''' <summary>
    ''' 画面項目が編集された場合、表示メッセージ発行のため呼ぶメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateScreenModified()
        ' screenModified records every edit. screenModifiedForMessage is only raised for user
        ' actions on a loaded record (m_kanriId above 0), and Delete clears it.
        screenModified = True
        If isUserAction AndAlso 0 < m_kanriId Then
            screenModifiedForMessage = True
        End If
    End Sub
#End Region

    '○[現在表示中の月または回のデータの支給日を取得する]
    '■引数
    '   ○frm：VB.NETフォームオブジェクト
    '   ○index：インデックス
    '   ○kanriId：権限機能管理ID
    '▼戻り値
    '　　支給日
    Private Function GetShainKyuyoShoyoShikyuubi(ByVal frm As frmNkyBase, _
                                                 ByVal index As Integer, _
                                                 ByVal kanriId As Integer) As Date
        ' Asks the matching gateway for the pay date of month or round index for the record
        ' kanriId. Only the field that matches the branch is set.
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
            Dim bizGw As New NkyKyuyoMeisaiInputBusinessLogicGW
            Dim paramData As New NkyMeisaiInputParametersData

            paramData.KanriID = kanriId
            paramData.SelectedTsuki = index

            Return bizGw.GetShainKyuyoShikyuubi(frm.UserContext, paramData)
        Else
            Dim bizGw As New NkyShoyoMeisaiInputBusinessLogicGW
            Dim paramData As New NkyMeisaiInputParametersData

            paramData.KanriID = kanriId
            paramData.SelectedKai = index

            Return bizGw.GetShainShoyoShikyuubi(frm.UserContext, paramData)
        End If
    End Function

End Class
