' Builds the Yukyu target list as one parameterized SELECT over employee info joined with
' department, basic-info and employment-type history, all read as of the user's business date.
' Filters are appended only for inputs that are set: in-service status, a join-date window, code
' ranges or an individual employee list. The ORDER BY follows the chosen grouping unit.
' UpdateBasicInfo stores the list's target settings into the basic-info row valid on a given date,
' and SelectOutputStyle reads a saved output-style value by type and code. Each query hands
' ExecSelect a delegate that builds the result dataset.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' 遊休対象者一覧出力データアクセス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyYukyuListOutputDac
    Inherits DacBase

#Region "定数宣言"
    '遊休の出力形式NON
    Private Const CONST_OUTPUT_STYLE_NON As Integer = 0
    '遊休の出力形式事業所
    Private Const CONST_OUTPUT_STYLE_JIGYOSHO As Integer = 1
    '遊休の出力形式部課
    Private Const CONST_OUTPUT_STYLE_BUKA As Integer = 2
    '遊休の出力形式雇用区分
    Private Const CONST_OUTPUT_STYLE_KOYOKUBUN As Integer = 3
    '遊休の出力形式雇用区分部課
    Private Const CONST_OUTPUT_STYLE_KOYOKUBUNBUKA As Integer = 4
    'ラジオボタン「範囲指定」
    Private Const BY_RANGE As String = "範囲指定"
    'ラジオボタン「個別指定」
    Private Const BY_PERSON As String = "個別指定"
    '在職状態 QUERY用
    Private Const CONST_SHAIN_STATUS_ZAISHOKU As String = "1"
#End Region

    ''' <summary>
    ''' 遊休対象者一覧検索
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="shukeiTani">集計単位</param>
    ''' <param name="shugyoSts">就業状態</param>
    ''' <param name="fromChutoDate">FROM中途入社日</param>
    ''' <param name="toChutoDate">TO中途入社日</param>
    ''' <param name="CommonSelectCustomInfo">範囲指定・個別指定オブジェクト</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectYukyuInfo(ByVal userContext As NkyUserContextData, _
                                    ByVal shukeiTani As Integer, _
                                    ByVal shugyoSts As String, _
                                    ByVal fromChutoDate As DateTime, _
                                    ByVal toChutoDate As DateTime, _
                                    ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo) As DataSet
        'パラメータコレクション
        Dim _param As New ParameterCollection

        '実行SQL文
        Dim _sql As New StringBuilder

        Dim selectCsv As String
        selectCsv = ""
        Dim JimushoID As String = userContext.JimushoID
        Dim NaibuID As Integer = userContext.Komonsaki.NaibuID
        '業務日付取得
        Dim ymd As String = userContext.GyomuDate.ToString("yyyyMMdd")

        ' YuukyuKijunDate1 is taken from the basic-info row C when the employee's
        ' YuukyuKijunDate1Kbn equals 'False', and from the employee's own column otherwise.
        _sql.Append("select A.ShainCode, A.ShainName, A.BukaCode, B.BukaName, CASE A.YuukyuKijunDate1Kbn WHEN 'False' THEN C.YuukyuKijunDate ELSE A.YuukyuKijunDate1 END as YuukyuKijunDate1, A.YuukyuKijunDate2, D.KoyouKbnName, A.NyushaYmd ")
        _sql.Append("from M_NkyShainInfo A  ")
        ' The department and employment-type joins are LEFT, so employees with no matching row
        ' still appear with a NULL name. The basic-info join is INNER, so an employee is dropped
        ' when no basic-info row covers @StartYmd.
        _sql.Append("LEFT JOIN M_NkyBuka B ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.BukaCode = B.BukaCode AND @StartYmd BETWEEN B.StartYmd AND B.EndYmd ")
        _sql.Append("INNER JOIN M_NkyBasicInfo C ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND @StartYmd BETWEEN C.StartYmd AND C.EndYmd ")
        _sql.Append("LEFT JOIN M_NkyKoyouKbn D ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KoyouKbnID = D.KoyouKbnID AND @StartYmd BETWEEN D.StartYmd AND D.EndYmd ")
        _sql.Append("where A.JimushoID = @JimushoID ")
        _sql.Append("AND A.NaibuID = @NaibuID ")
        ' Every history table, including the employee row itself, is read at @StartYmd, which
        ' holds the business date as yyyyMMdd text.
        _sql.Append("AND @StartYmd BETWEEN A.StartYmd AND A.EndYmd ")

        '社員状態の取得
        '在職の場合は退職者を省く条件文を追加
        If shugyoSts = CONST_SHAIN_STATUS_ZAISHOKU Then
            _param.Add("@shugyoSts", shugyoSts)
            ' Only when shugyoSts is "1" are rows limited to ShainStatus 1 or 2 with no
            ' TaishokuYmd; any other value adds no status filter.
            _sql.Append("AND (A.ShainStatus = '1' OR A.ShainStatus = '2') ")
            _sql.Append("AND A.TaishokuYmd IS NULL ")
        End If

        ' The join-date window applies only when YuukyuOutputTaishoKbn is "2", and
        ' DateTime.MinValue marks an unset bound, so either end can stay open. For example, a set
        ' From with a MinValue To yields only NyushaYmd >= @fromChutoDate.
        If commonSelectCustomInfo.YuukyuOutputTaishoKbn = "2" Then
            '中途入社日
            If fromChutoDate <> DateTime.MinValue Then
                '中途入社日fromを設定している場合
                _sql.Append("AND A.NyushaYmd >= @fromChutoDate ")
                _param.Add("@fromChutoDate", fromChutoDate)
            End If

            If toChutoDate <> DateTime.MinValue Then
                '中途入社日toを設定している場合
                _sql.Append("AND A.NyushaYmd <= @toChutoDate ")
                _param.Add("@toChutoDate", toChutoDate)
            End If
        End If

        '各旗手の選択された内容で条件を生成
        If BY_RANGE.Equals(NullReplace.NStr(commonSelectCustomInfo.Kobetsu).TrimEnd) Then
            ' Each bound is trimmed of trailing blanks and added only when non-empty. For example,
            ' a JigyoshoFrom of "010" with a blank JigyoshoTo keeps only A.JigyoshoCode >= '010'.
            If Not String.Empty.Equals(NullReplace.NStr(commonSelectCustomInfo.JigyoshoFrom).TrimEnd) Then
                _sql.Append("   AND A.JigyoshoCode >= @JigyoshoCodeFrom ")
                _param.Add("@JigyoshoCodeFrom", NullReplace.NStr(commonSelectCustomInfo.JigyoshoFrom).TrimEnd)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(commonSelectCustomInfo.JigyoshoTo).TrimEnd) Then
                _sql.Append("   AND A.JigyoshoCode <= @JigyoshoCodeTo ")
                _param.Add("@JigyoshoCodeTo", NullReplace.NStr(commonSelectCustomInfo.JigyoshoTo).TrimEnd)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(commonSelectCustomInfo.BukaCodeFrom).TrimEnd) Then
                _sql.Append("   AND A.BukaCode >= @BukaCodeFrom ")
                _param.Add("@BukaCodeFrom", NullReplace.NStr(commonSelectCustomInfo.BukaCodeFrom).TrimEnd)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(commonSelectCustomInfo.BukaCodeTo).TrimEnd) Then
                _sql.Append("   AND A.BukaCode <= @BukaCodeTo ")
                _param.Add("@BukaCodeTo", NullReplace.NStr(commonSelectCustomInfo.BukaCodeTo).TrimEnd)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(commonSelectCustomInfo.ShainFrom).TrimEnd) Then
                _sql.Append("   AND A.ShainCode >= @ShainCodeFrom ")
                _param.Add("@ShainCodeFrom", NullReplace.NStr(commonSelectCustomInfo.ShainFrom).TrimEnd)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(commonSelectCustomInfo.ShainTo).TrimEnd) Then
                _sql.Append("   AND A.ShainCode <= @ShainCodeTo ")
                _param.Add("@ShainCodeTo", NullReplace.NStr(commonSelectCustomInfo.ShainTo).TrimEnd)
            End If
        ElseIf BY_PERSON.Equals(NullReplace.NStr(commonSelectCustomInfo.Kobetsu).TrimEnd) Then
            ' An empty SelectList adds no condition, so every employee passing the other filters
            ' is returned.
            If commonSelectCustomInfo.SelectList.Length <> 0 Then

                If commonSelectCustomInfo.SelectList.Length = 1 Then
                    ' A single ID skips the OR chain; like every entry, its value goes through
                    ' NullReplace.NInt before binding.
                    _sql.Append("   AND (A.KanriID = @selectList" & NullReplace.NStr(0) & ")")
                    _param.Add("@selectList" & NullReplace.NStr(0), NullReplace.NInt(commonSelectCustomInfo.SelectList(0)))
                Else
                    ' Several IDs become one parenthesised OR chain with a numbered parameter
                    ' each. Three entries yield AND ( (A.KanriID = @selectList0) OR (A.KanriID =
                    ' @selectList1) OR (A.KanriID = @selectList2)).
                    _sql.Append("AND (")
                    For i = 0 To commonSelectCustomInfo.SelectList.Length - 1
                        ' The last entry omits the trailing OR, so the chain closes directly
                        ' before the final parenthesis.
                        If i = commonSelectCustomInfo.SelectList.Length - 1 Then
                            _sql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ")")
                            _param.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(commonSelectCustomInfo.SelectList(i)))
                        Else
                            _sql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ") OR")
                            _param.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(commonSelectCustomInfo.SelectList(i)))
                        End If
                    Next
                    _sql.Append(")")
                End If

            End If
        End If

        'ソート順を設定
        If shukeiTani = CONST_OUTPUT_STYLE_NON Then
            ' shukeiTani values 0 to 4 pick the sort keys, each ending with ShainCode so rows
            ' within a group are ordered by employee. Any other value leaves the query without
            ' ORDER BY.
            _sql.Append("order by A.ShainCode ")
        ElseIf shukeiTani = CONST_OUTPUT_STYLE_JIGYOSHO Then
            _sql.Append("order by A.JigyoshoCode, A.ShainCode ")
        ElseIf shukeiTani = CONST_OUTPUT_STYLE_BUKA Then
            _sql.Append("order by A.BukaCode, A.ShainCode ")
        ElseIf shukeiTani = CONST_OUTPUT_STYLE_KOYOKUBUN Then
            _sql.Append("order by A.KoyouKbnID, A.ShainCode ")
        ElseIf shukeiTani = CONST_OUTPUT_STYLE_KOYOKUBUNBUKA Then
            _sql.Append("order by A.KoyouKbnID, A.BukaCode, A.ShainCode ")
        End If

        'パラメータへ設定
        _param.Add("@StartYmd", ymd)
        ' These base parameters are added last because the fixed joins and WHERE clause reference
        ' them whichever optional filters were appended.
        _param.Add("@JimushoID", JimushoID)
        _param.Add("@NaibuID", NaibuID)

        selectCsv = _sql.ToString

        'データ取得処理
        Return ExecSelect(selectCsv, _
                          _param, _
                          AddressOf GetYukyuListDataSet, _
                          0)
    End Function

    ''' <summary>
    ''' データセットの取得(遊休対象者一覧出力)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetYukyuListDataSet() As DataSet

        ' The table is named YukyuListTbl, the same name as the member that SelectYukyuData in
        ' NkyYukyuListOutputResultDac merges the result into.
        Dim _ds As New DataSet
        _ds.Tables.Add("YukyuListTbl")

        Return _ds
    End Function

    ''' <summary>
    ''' 遊休対象者情報の更新
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部者連番</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="TaishoKbn">対象区分</param>
    ''' <param name="ChutoNyushaDateFrom">中途入社期間From</param>
    ''' <param name="ChutoNyushaDateTo">中途入社期間To</param>
    ''' <param name="con">データベース接続オブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="DataVersion">データベースバージョン</param>
    ''' <returns>更新件数</returns>
    ''' <remarks></remarks>
    Public Function UpdateBasicInfo(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal GyomuDate As String, _
                                    ByVal TaishoKbn As Char, _
                                    ByVal ChutoNyushaDateFrom As Date, _
                                    ByVal ChutoNyushaDateTo As Date, _
                                    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As Integer

        'パラメータコレクション
        Dim _param As New ParameterCollection

        Dim _sql As New StringBuilder

        ' Only the basic-info row whose period covers @GyomuYmd is updated, so other periods keep
        ' their settings. The return value is the count reported by ExecUpdate.
        _sql.Append("UPDATE M_NkyBasicInfo ")
        _sql.Append("     SET ")
        _sql.Append("         YuukyuOutputTaishoKbn = @TaishoKbn, ")
        _sql.Append("         YuukyuChutoNyushaDateFrom = @ChutoNyushaDateFrom, ")
        _sql.Append("         YuukyuChutoNyushaDateTo = @ChutoNyushaDateTo, ")
        _sql.Append("         LastUpdateTime = GETDATE() ")
        _sql.Append("     WHERE ")
        _sql.Append("         JimushoID = @JimushoID ")
        _sql.Append("         AND NaibuID = @NaibuID ")
        _sql.Append(vbTab & "        AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        'パラメータへ設定
        With _param
            .Add("@JimushoID", JimushoID)
            .Add("@NaibuID", NaibuID)
            .Add("@GyomuYmd", GyomuDate)
            ' TaishoKbn is a single character stored in YuukyuOutputTaishoKbn, the field name
            ' SelectYukyuInfo tests against "2" on its input object.
            .Add("@TaishoKbn", TaishoKbn)
            ' A Date equal to Nothing is the default Date value. It is sent as DBNull, so the
            ' column is cleared rather than set to that minimum date.
            If ChutoNyushaDateFrom = Nothing Then
                .Add("@ChutoNyushaDateFrom", DBNull.Value)
            Else
                .Add("@ChutoNyushaDateFrom", ChutoNyushaDateFrom)
            End If
            If ChutoNyushaDateTo = Nothing Then
                .Add("@ChutoNyushaDateTo", DBNull.Value)
            Else
                .Add("@ChutoNyushaDateTo", ChutoNyushaDateTo)
            End If
        End With

        'コネクションの設定を確認する
        If con Is Nothing Then
            'コネクションを設定しない
            Return ExecUpdate(_sql.ToString, _param, DataVersion)
        Else
            'コネクション・トランザクション指定版
            Return ExecUpdate(con, trans, _sql.ToString, _param, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 条件指定値の取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="OutputStyleType">データタイプ</param>
    ''' <param name="OutputStyleCode">コード</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectOutputStyle(ByVal userContext As NkyUserContextData, _
                                      ByVal OutputStyleType As String, _
                                      ByVal OutputStyleCode As String) As DataSet

        'パラメータコレクション
        Dim _param As New ParameterCollection

        Dim JimushoID As String = userContext.JimushoID
        Dim NaibuID As Integer = userContext.Komonsaki.NaibuID

        '実行SQL文
        Dim _sql As New StringBuilder

        ' No date filter is applied, so every row for this office, insider number, type and code
        ' is returned in the M_NkyOutputStyle table of the result.
        _sql.Append("Select OutputStylekbn FROM M_NkyOutputStyle")
        _sql.Append("     WHERE ")
        _sql.Append("         JimushoID = @JimushoID ")
        _sql.Append("         AND NaibuID = @NaibuID ")
        _sql.Append("         AND OutputStyleType = @OutputStyleType ")
        _sql.Append("         AND OutputStyleCode = @OutputStyleCode ")

        Dim selectCsv As String = _sql.ToString

        With _param
            .Add("@JimushoID", JimushoID)
            .Add("@NaibuID", NaibuID)
            .Add("@OutputStyleType", OutputStyleType)
            .Add("@OutputStyleCode", OutputStyleCode)
        End With
        selectCsv = _sql.ToString

        'データ取得処理
        Return ExecSelect(selectCsv, _
              _param, _
              AddressOf GetOutputStyleDataSet, _
              0)
    End Function

    ''' <summary>
    ''' Supplies the plain DataSet with an empty M_NkyOutputStyle table that SelectOutputStyle hands
    ''' to ExecSelect as a delegate.
    ''' </summary>
    Private Function GetOutputStyleDataSet() As DataSet
        Dim _ds As New DataSet
        _ds.Tables.Add("M_NkyOutputStyle")
        Return _ds
    End Function

End Class
