' Builds the salary denomination report for one pay month, optionally narrowed by a pay-date range
' and either code ranges or a picked employee list. On load, the gateway is called with mode 1 to
' get pay-date rows; initPage fills the month combo from them and preselects a month. F9 checks
' the inputs and calls mode 2 for pay details, which MeisaiData filters in memory. It then calls
' mode 3 for the denomination master and sorts it by KinshuID. Each remaining net pay is split
' into denominations, and the detail, the per-row results and the basic info go to the print
' service in one DataSet. The shared fields shikyubiData, kyuyoMeisai and kinshuMaster must each
' be set before the method that reads them runs.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.Text
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")>
Public Class frmNkyKinshuOutput

#Region " 定数 "

    ''' <summary>
    '''  String型のALL文字列
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_ALL As String = "すべて"

    ''' <summary>
    '''  String型の月文字列
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_GETUBUN As String = "月分"

    ''' <summary>
    '''  String型の月文字列
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_GETU As String = "月"

    ''' <summary>
    '''  String型の日支給文字列
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_HISHIKYU As String = "日支給"

    ''' <summary>
    '''  String型のスペース文字列
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_SPACE As String = "　"

    ''' <summary>
    '''  String型のスペース文字列(半角)
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_SPACE_HANKAKU As String = " "

    ''' <summary>
    '''  String型の範囲指定文字列
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_BY_RANGE As String = "範囲指定"

    ''' <summary>
    '''  String型の個別指定文字列
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_BY_PERSON As String = "個別指定"

    ''' <summary>
    '''  String型のカンマ
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_CONMA As String = ","

    ''' <summary>
    '''  String型の引用符
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_INYOUFU As String = "'"

    ''' <summary>
    '''  String型の括弧左
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_KAKO_LEFT As String = "("

    ''' <summary>
    '''  String型の括弧右
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const STR_KAKO_RIGHT As String = ")"

    ''' <summary>
    '''  入力フラグ
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Const INPUT_FLG_TRUE As Boolean = True

    ''' <summary>
    ''' Report ID passed to GetReportList on load.
    ''' </summary>
    Private Const NKYKINSHU As String = "NkyKinshu"
    ''' <summary>
    ''' Message ID shown when the pay-date From is later than To.
    ''' </summary>
    Private Const NKYERRSHIKYUDATECOMPARE As String = "Nky_Err_ShikyuDateCompare"

#End Region

#Region " 変数 "

    ''' <summary>出力データなしのメッセージID</summary>
    Private IDERRNOTPRINTDATA As String = "ID_Err_NotPrintData"
    ''' <summary>印刷サービスで認識するキー項目でクラス名</summary>
    Private PRINTCLASSNAME As String = "NkyKinshuEdit"

    ''' <summary>給与金種データ</summary>
    Private kinshuOutputResult As NkyKinshuOutputResultData
    ''' <summary>
    ''' Set from the mode-1 result in Load; KyuyoShikyubiData reads it, so it must be assigned
    ''' before initPage runs.
    ''' </summary>
    Private shikyubiData As NkyKyuyoShikyubiData
    ''' <summary>
    ''' Set from the mode-2 result on F9; kyuyoMeisaiDataSet swaps its detail table for the filtered
    ''' copy.
    ''' </summary>
    Private kyuyoMeisai As NkyKyuyoMeisaiData
    ''' <summary>
    ''' Set from the mode-3 result on F9, then reordered in place by KinshuDataSort before it is
    ''' passed to the calc gateway.
    ''' </summary>
    Private kinshuMaster As NkyKinshuData
#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 給与支給日（給与制度マスタ）プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoShikyubiData() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow()

        Get
            ' A DataTable.Select filter over the loaded rows, not a database query.
            Dim filterCond As String
            Dim sortCond As String
            '初期表示時支給月（最小）
            Dim initMonths As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow()

            '条件設定
            filterCond = "ShikyuKbnID = 0" & " AND " & "Kai = 1"
            ' With ascending Tsuki, index 0 holds the smallest month; initPage uses that row as
            ' its fallback. Select returns an empty array when nothing matches.
            sortCond = "Tsuki ASC"

            'データ取得
            initMonths = CType(shikyubiData.M_NkyKyuyoShikyubi.Select(filterCond, sortCond), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())

            Return initMonths
        End Get
    End Property

#End Region

#Region " メソッド(初期表示処理) "

    ''' <summary>
    ''' Trailing-trimmed Tsuki text written by initPage and compared against the combo items by
    ''' IsThisMonth.
    ''' </summary>
    Private initMonth As String

    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Sub initPage()

        ''関数名        : initPage
        ''機能           : 初期表示処理
        ''メソッド呼出   : GetShiharaiTsuki
        ''備考           : []

        '初期表示時支給月（最小）
        Dim initMonths As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow() = KyuyoShikyubiData
        Dim i As Integer
        Dim j As Integer

        'データ存在チェック
        If initMonths.Length <> 0 Then

            '初期表示時支給月（最小）月取得
            initMonth = NStr(initMonths(0)("Tsuki")).TrimEnd()

            ' Every row with InputFlg set overwrites initMonth. After the loop it therefore holds
            ' the month of the last flagged row in ascending order, or the row-0 month when no row
            ' is flagged.
            For i = 0 To initMonths.Length - 1
                '勤怠処理済の一番目の支給月を初期値としてセット
                If NBool(initMonths(i)("InputFlg")) = True Then
                    initMonth = NStr(initMonths(i)("Tsuki")).TrimEnd()
                End If

                '支給日設定値'メモリに読み込む"
                If Not String.Empty.Equals(NStr(initMonths(i)("Shikyubi"))) Then
                    ' Rows with an empty Shikyubi get no item, so combo indexes can drift from
                    ' array indexes. The pay month and pay-date month are padded to two characters
                    ' with a half-width space; the day is not. For a Shikyubi whose month part is
                    ' "04" and day part is "05", the tail reads " 4月5日支給". A Shikyubi that is not
                    ' 10 characters gives empty fields, so the pad yields two spaces.
                    cboSikyugetu.Items.Add(GetShiharaiTsuki(initMonths(i)("Tsuki")).TrimEnd.PadLeft(2, STR_SPACE_HANKAKU) & STR_GETUBUN & STR_SPACE & GetDateField(NStr(initMonths(i)("Shikyubi")), 2).TrimEnd.PadLeft(2, STR_SPACE_HANKAKU) & STR_GETU & GetDateField(NStr(initMonths(i)("Shikyubi")).TrimEnd, 3) & STR_HISHIKYU)
                End If
            Next i

            '初期表示時支給月セット
            '  今月に一致した場合（デフォルト設定）
            For j = 0 To cboSikyugetu.Items.Count - 1
                ' The first item matching initMonth is selected. If none matches, the selection is
                ' left as it was.
                If IsThisMonth(cboSikyugetu.Items(j).ToString) Then
                    cboSikyugetu.SelectedIndex = j
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' 日付フィールド取得
    ''' </summary>
    ''' <param name="srcDate">分解したい文字列</param>
    ''' <param name="field">1:"年" 2:"月" 3:"日"</param>
    ''' <returns>日付フィールド</returns>
    ''' <remarks>[]</remarks>
    Private Function GetDateField(ByVal srcDate As String, ByVal field As Integer) As String

        '関数名        : GetDateField
        '機能           : 日付フィールドし取得する。
        '返り値          : 結果()
        '引数           : ByVal srcDate As String      分解したい文字列
        '               : ByVal Field As Integer       1:"年" 2:"月" 3:"日"

        If srcDate Is Nothing OrElse srcDate.Length <> 10 Then
            ' Only a 10-character value in the slash-separated year/month/day layout is split; any
            ' other length yields an empty field.
            Return String.Empty
        End If

        Dim result As String
        Dim dateStr() As String
        Dim monthStr As String
        Dim dayStr As String

        monthStr = String.Empty
        dayStr = String.Empty

        dateStr = srcDate.Split("/"c)

        If field = 1 Then
            Return dateStr(0)
        ElseIf field = 2 Then
            monthStr = dateStr(1)
            ' Drops one leading zero, so "04" becomes "4", while "10" and single-digit parts pass
            ' unchanged.
            If monthStr.Length = 2 AndAlso monthStr.StartsWith("0") Then
                Return monthStr.Substring(1)
            Else
                Return monthStr
            End If
        ElseIf field = 3 Then
            dayStr = dateStr(2)
            If dayStr.Length = 2 AndAlso dayStr.StartsWith("0") Then
                Return dayStr.Substring(1)
            Else
                Return dayStr
            End If
        End If

        ' Reached only when field is not 1 to 3; result is unassigned, so Nothing comes back.
        Return result

    End Function

    ''' <summary>
    ''' [機能]今月かを判定するメソッド
    ''' </summary>
    ''' <param name="item">月</param>
    ''' <returns>判定結果（True:今月／False:今月以外）</returns>
    ''' <remarks>[]</remarks>
    Private Function IsThisMonth(ByVal item As String) As Boolean

        ' Passes the "月分" suffix used in the item text so the comparison against initMonth lines
        ' up with how initPage built the items.
        Return IsInitMonth(initMonth, item, STR_GETUBUN)

    End Function

#End Region

#Region " メソッド("
    ''' <summary>
    ''' 給与明細データ取得
    ''' </summary>
    ''' <remarks>[]</remarks>
    Private Sub MeisaiData()
        Dim strWhere As StringBuilder = New StringBuilder
        Dim strOrder As String

        '基本情報該当データ取得
        strOrder = "Shikyubi ASC, JigyoshoCode ASC, BukaCode ASC, ShainCode ASC"
        ' The month text can carry the leading pad space from the combo item, hence TrimStart.
        strWhere.Append("Tsuki = '" & GetMonth().TrimStart & "'")  '支給月
        strWhere.Append(" AND Kai = '1'")  '回数
        ' Select Case True takes the first checked option. Cash keeps ShiharaiKbn 2, transfer
        ' keeps 1, and with neither checked no payment-type condition is added.
        Select Case True
            '現金支給
            Case optTaishoGenkin.Checked
                strWhere.Append("AND ShiharaiKbn = '2'")
                '振込支給
            Case optTaishoFurikomi.Checked
                strWhere.Append("AND ShiharaiKbn = '1'")
        End Select
        ' An empty date box reports DBNull, so each bound is added only when that side is entered.
        If DBNull.Value IsNot txtSikyuubiFrom.DBValue Then
            '支給日開始
            strWhere.Append(" AND Shikyubi >= '" & txtSikyuubiFrom.Value.ToString & "'")
        End If
        If DBNull.Value IsNot txtSikyuubiTo.DBValue Then
            '支給日終了
            strWhere.Append(" AND Shikyubi <= '" & txtSikyuubiTo.Value.ToString & "'")
        End If

        ' Range mode adds a code bound only when that combo shows non-blank text. It compares
        ' against DBValue (the code), not the display text.
        If STR_BY_RANGE.Equals(cboOuputShiji.DisplayText) Then
            If Not String.Empty.Equals(Trim(cboJigyoshoCodeFrom.DisplayText)) Then '事業所コードFrom
                strWhere.Append(" AND JigyoshoCode >= '" & NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd & "'")
            End If
            If Not String.Empty.Equals(Trim(cboJigyoshoCodeTo.DisplayText)) Then '事業所コードTo
                strWhere.Append(" AND JigyoshoCode <= '" & NStr(cboJigyoshoCodeTo.DBValue).TrimEnd & "'")
            End If
            If Not String.Empty.Equals(Trim(cboBukaCodeFrom.DisplayText)) Then '部課コードFrom
                strWhere.Append(" AND BukaCode >= '" & NStr(cboBukaCodeFrom.DBValue).TrimEnd & "'")
            End If
            If Not String.Empty.Equals(Trim(cboBukaCodeTo.DisplayText)) Then '部課コードTo
                strWhere.Append(" AND BukaCode <= '" & NStr(cboBukaCodeTo.DBValue).TrimEnd & "'")
            End If
            If Not String.Empty.Equals(Trim(cboShainCodeFrom.DisplayText)) Then '社員コードFrom
                strWhere.Append(" AND ShainCode >= '" & NStr(cboShainCodeFrom.DBValue).TrimEnd & "'")
            End If
            If Not String.Empty.Equals(Trim(cboShainCodeTo.DisplayText)) Then '社員コードTo
                strWhere.Append(" AND ShainCode <= '" & NStr(cboShainCodeTo.DBValue).TrimEnd & "'")
            End If
        End If

        '選択社員
        If STR_BY_PERSON.Equals(cboOuputShiji.DisplayText) Then '選択社員
            ' Individual mode appends the parenthesised OR group; an empty list adds nothing.
            strWhere.Append(GetSentakuListSql)
        End If

        '差引支給額が0の人が印字されない
        strWhere.Append(" AND 0 < SashihikiShikyu")

        ' Replaces the detail table in kyuyoMeisai with only the matching rows, in strOrder order.
        Call kyuyoMeisaiDataSet(strWhere.ToString, strOrder)


        ' Clearing the builder reference has no effect on the filter string already passed on.
        strWhere = Nothing

    End Sub

    ''' <summary>
    ''' 給与明細データテーブル再設定
    ''' </summary>
    ''' <param name="whereCond">条件文</param>
    ''' <param name="sortCond">ソート条件</param>
    ''' <remarks>[]</remarks>
    Private Sub kyuyoMeisaiDataSet(ByVal whereCond As String, ByVal sortCond As String)

        Dim dt As DataTable
        Dim dr As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow()
        Dim index As Integer

        '作業用テンポラリテーブル
        dt = kyuyoMeisai.T_NkyKyuyoMeisai.Clone()

        ' ImportRow copies each selected row into the clone in sort order.
        dr = CType(kyuyoMeisai.T_NkyKyuyoMeisai.Select(whereCond, sortCond), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow())
        For index = 0 To dr.Length - 1
            dt.ImportRow(dr(index))
        Next
        ' The original typed table is removed and the clone added in its place; F9 then reads the
        ' filtered data through Tables(0), not the typed accessor.
        Me.kyuyoMeisai.Tables.Remove(kyuyoMeisai.T_NkyKyuyoMeisai)

        Me.kyuyoMeisai.Tables.Add(dt)

    End Sub

    ''' <summary>
    ''' 給与金種データソート
    ''' </summary>
    ''' <remarks>[]</remarks>
    Private Sub KinshuDataSort()
        Dim sortCond As String
        '取得順は金種ID順にする

        sortCond = "KinshuID ASC"
        ' An empty filter makes Select return every row, ordered by KinshuID.
        Dim sortedRows As DataRow() = kinshuMaster.M_NkyKinshu.Select(String.Empty, sortCond)
        ' Rows are copied to a separate table first because clearing the master detaches the rows
        ' that Select returned.
        Dim sortedTable As DataTable = kinshuMaster.M_NkyKinshu.Clone()
        For Each sortedRow As DataRow In sortedRows
            sortedTable.ImportRow(sortedRow)
        Next
        ' Refilling the same table object keeps kinshuMaster, which Calc receives, holding its
        ' rows in KinshuID order.
        kinshuMaster.M_NkyKinshu.Clear()
        For Each sortedRow As DataRow In sortedTable.Rows
            kinshuMaster.M_NkyKinshu.ImportRow(sortedRow)
        Next

    End Sub

    ''' <summary>
    ''' 支給月の文字列を取得します。
    ''' </summary>
    ''' <returns>支給月の文字列 対象月</returns>
    ''' <remarks></remarks>
    Private Function GetMonth() As String

        ' Callers TrimStart the result because the month part of the item text can be
        ' space-padded.
        Return GetShikyuTsuki(cboSikyugetu.DisplayText, STR_GETUBUN)

    End Function

    ''' <summary>
    ''' SQL文に追加する選択社員を取得します。
    ''' </summary>
    ''' <returns>選択社員のSQL</returns>
    ''' <remarks></remarks>
    Private Function GetSentakuListSql() As String

        Dim strRet As StringBuilder
        Dim index As Integer
        Dim keyWord As String = " AND "
        Dim keyItemName As String = "KanriID = "

        strRet = New StringBuilder

        ' One item gives " AND (KanriID = a)". Three items give " AND (KanriID = a OR KanriID = b
        ' OR KanriID = c)". The parentheses keep the ORs from escaping the earlier AND conditions.
        If lstSentaku.Items.Count = 1 Then
            strRet.Append(keyWord & STR_KAKO_LEFT & keyItemName & NStr(lstSentaku.Items(lstSentaku.Items.Count - 1).Value).TrimEnd & STR_KAKO_RIGHT)
        ElseIf 1 < lstSentaku.Items.Count Then
            '最初
            strRet.Append(keyWord & STR_KAKO_LEFT & keyItemName & NStr(lstSentaku.Items(0).Value).TrimEnd)
            '以降
            For index = 1 To lstSentaku.Items.Count - 1
                ' IDs are appended unquoted, unlike the other conditions in MeisaiData.
                strRet.Append(" OR " & keyItemName & NStr(lstSentaku.Items(index).Value).TrimEnd)
            Next
            '閉じ括弧
            strRet.Append(STR_KAKO_RIGHT)
        End If

        ' An empty list returns an empty string, so no condition is added.
        GetSentakuListSql = strRet.ToString

        strRet = Nothing

    End Function
#End Region

#Region " イベント処理(フォーム) "

    ''' <summary>
    ''' フォームが開かれる時の処理
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Sub frmNkyKinshuOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Held outside the Try so the Catch can close the progress dialog when any step fails.
        Dim epd As JalnorexProgressDialog = Nothing
        Dim businessLogicGW As NkyKinshuOutputBusinessLogicGW
        Try
            epd = New JalnorexProgressDialog
            epd.UseWaitMessage = True
            epd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            'プログレスバーをモードレスで開く
            epd.Show(Me)
            ExclusionRegist()
            '------------------------------------
            '  監査特定情報
            '------------------------------------
            businessLogicGW = New NkyKinshuOutputBusinessLogicGW
            ' Mode 1 supplies pay-date data; shikyubiData must be set before initPage reads it
            ' through KyuyoShikyubiData.
            kinshuOutputResult = businessLogicGW.GetData(UserContext, 1)

            shikyubiData = kinshuOutputResult.NkyKyuyoShikyubiData

            '初期表示処理
            initPage()
            'レポート一覧
            Call Me.GetReportList(New String() {NKYKINSHU})

            '旧名:給与金種編集 新名:給与金種表
            ChangeReportName("NkyKinshuEdit") = "給与金種表"

            ' These values and ShikyuTsuki are set before SetShainListGrid, the same order used
            ' when the month changes.
            YobidasuMotoFormID = "frmNkyKinshuOutput" '呼び出し元フォームＩＤ
            YobidasuMotoType = "4" ''呼び出し元処理区分
            ' ShikyuTsuki is taken from the month initPage has just selected.
            ShikyuTsuki = NInt(GetMonth)

            SetShainListGrid() '社員選択リストグリットセット

            'プログレスバーを閉じる
            epd.Close()
            ' Closed after all setup so the wait message covers loading and grid filling.
            epd.Dispose()
        Catch ex As Exception
            ' The dialog may not have been created or may already be disposed when the failure
            ' happens, hence both checks.
            If epd IsNot Nothing AndAlso Not epd.IsDisposed Then
                epd.Close()
                epd.Dispose()
            End If
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#Region "  F9キー処理  "


    ''' <summary>
    ''' F9が押された時の処理
    ''' </summary>
    ''' <remarks>
    ''' []
    ''' </remarks>
    Private Sub frmNkyKinshuOutput_F9KeyDown() Handles MyBase.F9KeyDown

        ' The outer Try/Finally closes the dialog on every exit, including the validation Exit Try
        ' paths in the inner Try.
        Dim epd As New JalnorexProgressDialog()

        Try

            Dim businessLogicGW As NkyKinshuOutputBusinessLogicGW
            Dim nkyBasicInfoDataTemp As NkyBasicInfoData
            Dim customInfo As NkyKinshuOutputCustomInfo
            Dim printInfo As PrintShijiDataInfo
            Dim util As DateUtil
            Dim dateFrom As DateTime
            Dim dateTo As DateTime

            ' Each Exit Try below leaves the inner Try, skips report output, and falls through to
            ' the outer Finally.
            Try
                'プログレスバーをモードレスで開く
                epd.UseWaitMessage = True
                epd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                epd.Show(Me)

                '共通の入力項目チェック()
                ' 支給日From,To
                txtSikyuubiFrom.ClearError()
                txtSikyuubiTo.ClearError()
                dateFrom = txtSikyuubiFrom.Value
                dateTo = txtSikyuubiTo.Value
                ' The error fires only when both dates are entered and From is later than To; a
                ' single bound is accepted.
                If DBNull.Value IsNot txtSikyuubiFrom.DBValue AndAlso DBNull.Value IsNot txtSikyuubiTo.DBValue AndAlso 0 < dateFrom.CompareTo(dateTo) Then
                    txtSikyuubiTo.SetError()
                    txtSikyuubiTo.cmbYear.Focus()
                    UIUtil.ShowMessage(UserContext, NKYERRSHIKYUDATECOMPARE, "", "", "", "", "", "")
                    Exit Try
                End If

                '* 個別指定チェック (Form)
                If "1".Equals(NStr(DirectCast(cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value).TrimEnd) Then
                    ' Combo value "1" is range mode and needs its code checks; value "2" needs at
                    ' least a valid employee selection.
                    If ValidatedFormCode() = False Then
                        Exit Try
                    End If
                End If

                '*選択社員未選択時
                If "2".Equals(NStr(DirectCast(cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value).TrimEnd) Then
                    If ValidatedLstSentaku() = False Then
                        Exit Try
                    End If
                End If


                businessLogicGW = New NkyKinshuOutputBusinessLogicGW
                ' Pay details are fetched only after validation passes, and kyuyoMeisai must be
                ' set before MeisaiData filters it.
                kinshuOutputResult = businessLogicGW.GetData(UserContext, 2)
                kyuyoMeisai = kinshuOutputResult.NkyKyuyoMeisaiData
                MeisaiData()

                '****************
                'データ存在チェック
                '****************
                If kyuyoMeisai.Tables(0).Rows.Count = 0 Then
                    '出力データなし
                    UIUtil.ShowMessage(UserContext, IDERRNOTPRINTDATA, "", "", "", "", "", "")
                    ' An empty filtered table ends processing here with the no-data message.
                    Exit Try
                End If


                '給与金種マスタのセット
                kinshuOutputResult = businessLogicGW.GetData(UserContext, 3)
                kinshuMaster = kinshuOutputResult.NkyKinshuData
                KinshuDataSort()

                'レポート用データ
                Dim reportData As New DataSet
                ' The filtered detail goes in first, so report tables are ordered detail, then
                ' per-row denominations, then basic info.
                reportData.Tables.Add(kyuyoMeisai.Tables(0).Copy)

                '給与金種額算出処理
                If kinshuMaster.M_NkyKinshu.Rows.Count <> 0 Then
                    '給与金種額算出
                    Dim kinshuCalcBizLogic As New NkyKinshuCalcLogicGW
                    Dim row As Integer
                    Dim sashihikiShikyu As Integer
                    Dim calcKinshu As DataSet
                    Dim kinshuDataTable As DataTable
                    ' Each detail row's net pay is split separately; NInt turns the column into
                    ' the integer amount Calc takes.
                    For row = 0 To kyuyoMeisai.Tables(0).Rows.Count - 1 Step 1
                        sashihikiShikyu = NInt(kyuyoMeisai.Tables(0).Rows(row)("SashihikiShikyu"))
                        '給与金種表取得
                        calcKinshu = kinshuCalcBizLogic.Calc(UserContext, kinshuMaster, sashihikiShikyu)
                        ' An empty result stops the loop, so the remaining rows get no
                        ' denomination table.
                        If calcKinshu.Tables.Count = 0 Then
                            '給与制度マスタが設定されてない場合は金種表は作成されない
                            Exit For
                        End If
                        kinshuDataTable = calcKinshu.Tables(0).Copy
                        ' The row index suffix keeps names unique inside reportData; row 0 and row
                        ' 1 of a table named X become X0 and X1.
                        kinshuDataTable.TableName = kinshuDataTable.TableName & row
                        reportData.Tables.Add(kinshuDataTable)

                    Next
                End If

                '基本情報データセット取得処理
                nkyBasicInfoDataTemp = New NkyBasicInfoData
                ' ImportRow copies the first basic-info row into a fresh typed set, and its table
                ' copy goes into reportData.
                nkyBasicInfoDataTemp.M_NkyBasicInfo.ImportRow(Me.NkyBasicInfoRow(0))
                reportData.Tables.Add(nkyBasicInfoDataTemp.M_NkyBasicInfo.Copy())

                util = New DateUtil

                'Tagに持たせるカスタムクラスの生成
                customInfo = New NkyKinshuOutputCustomInfo

                ' Holds the output-mode combo value, the same "1"/"2" tested above.
                customInfo.Kobetsu = NStr(DirectCast(cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value).TrimEnd

                '支給日From
                If Not String.Empty.Equals(NStr(txtSikyuubiFrom.DBValue).TrimEnd) Then
                    ' Each date bound is set only when that box has a value; otherwise it stays
                    ' unassigned.
                    customInfo.ShikyuYmdFrom = CType(txtSikyuubiFrom.Value, System.DateTime?)
                End If
                '支給日To
                If Not String.Empty.Equals(NStr(txtSikyuubiTo.DBValue).TrimEnd) Then
                    customInfo.ShikyuYmdTo = CType(txtSikyuubiTo.Value, System.DateTime?)
                End If

                '事業所CodeFrom
                customInfo.JigyoshoFrom = NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd
                '事業所CodeTo
                customInfo.JigyoshoTo = NStr(cboJigyoshoCodeTo.DBValue).TrimEnd

                '部課CodeFrom
                customInfo.BukaCodeFrom = NStr(cboBukaCodeFrom.DBValue).TrimEnd
                '部課CodeTo
                customInfo.BukaCodeTo = NStr(cboBukaCodeTo.DBValue).TrimEnd

                '社員CodeFrom
                customInfo.ShainCodeFrom = NStr(cboShainCodeFrom.DBValue).TrimEnd
                '社員CodeTo
                customInfo.ShainCodeTo = NStr(cboShainCodeTo.DBValue).TrimEnd

                '選択社員
                customInfo.SelectList = GetKanriID()
                '支給月
                customInfo.Month = GetMonth.TrimStart
                '支給処理種類(処理区分)
                customInfo.Type = "1"

                printInfo = New PrintShijiDataInfo
                ' PRINTCLASSNAME is the key the print service uses to recognise this report's data
                ' and custom info.
                printInfo.Add(PRINTCLASSNAME, reportData, customInfo)

                epd.Close()
                epd.Dispose()
                ' Setting it to Nothing keeps the outer Finally from closing the dialog a second
                ' time.
                epd = Nothing

                ' Called after the dialog is closed so it is gone before the report starts.
                Call MyBase.ReportStartCallingAuto(printInfo)

            Catch ex As Exception
                Call NkyCommon.ShowExceptionMessage(ex)
            End Try
        Finally
            If epd IsNot Nothing Then
                epd.Close()
                epd.Dispose()
                epd = Nothing
            End If
        End Try

    End Sub

#End Region

#End Region

#Region " イベント処理(コンポーネント) "

    ''' <summary>
    ''' 支給月変更時
    ''' 　初期表示時支給月セット
    ''' </summary>
    ''' <param name="sender">[JalnorexComboEditor]対象月を表示するコンボボックス</param>
    ''' <param name="e">[EventArgs]イベント情報</param>
    ''' <remarks>[]</remarks>
    Private Sub cboSikyugetu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSikyugetu.SelectedIndexChanged

        '関数名            :Private Sub cboSikyugetu_SelectedIndexChanged
        '機能              :対象月変更時の処理を行います。
        '返り値               :
        '引数              :
        '備考              :
        Try
            ' Repeats the load-time setup so the employee grid follows the newly selected month.
            YobidasuMotoFormID = "frmNkyKinshuOutput" '呼び出し元フォームＩＤ
            YobidasuMotoType = "4" ''呼び出し元処理区分

            ShikyuTsuki = NInt(GetMonth)
            SetShainListGrid() '社員選択リストグリットセット
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' In Finally so the employee grid is redrawn even when the refresh throws.
            shtShain.Redraw = True
        End Try
    End Sub

#End Region
End Class
