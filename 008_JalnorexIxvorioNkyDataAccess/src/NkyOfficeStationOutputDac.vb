' Reads employee, monthly salary and bonus data for one JimushoID and NaibuID as of the business
' date GyomuYmd, and returns each result as a DataSet. SelectEmployee, SelectSalary and
' SelectBonus work the same way. Each builds its SQL text with a StringBuilder and appends the
' same optional filter block chosen by params.Kobetsu: "1" adds code ranges and "2" adds a KanriID
' list. Each then adds the fixed parameters and runs ExecSelect, passing
' GetNkyOfficeStationOutputData as a delegate that supplies an empty DataSet. When no connection
' is given, the result is also stored in the mDs field, which is the only state the methods share.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Attribute
Imports System.Text

''' <summary>
''' PH706:入力ファイル出力
''' </summary>
''' <remarks>
'''============================================================================
'''機能名：PH706:入力ファイル出力Dac
'''============================================================================
''' </remarks>
Public Class NkyOfficeStationOutputDac
    Inherits DacBase
    '''<summary>職員データ</summary>
    Dim mDs As DataSet
    ''' <summary>
    ''' 職員を取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">DB Connection 指定時はトランザクション中と見なす</param>
    ''' <param name="trans">DB Transaction</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectEmployee( _
                    ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, ByVal params As NkyOfficeStationOutputParamData _
                    , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                    , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                    , Optional ByVal DataVersion As Integer = Nothing) _
                    As DataSet
        ' Every @name written into the SQL needs a matching entry here before ExecSelect runs; a
        ' name used in the text but never added makes SQL Server reject the command because the
        ' variable is not declared.
        Dim params2 As ParameterCollection
        Dim strSql As StringBuilder
        Dim sqlSelect As String
        ' There is no Catch, so errors from building or running the query reach the caller
        ' unchanged; the Finally block only clears the three locals.
        Try
            params2 = New ParameterCollection
            ''SQL文の作成
            strSql = New StringBuilder
            ' A, the employee master row, drives the query. Every other source is attached with
            ' LEFT JOIN or OUTER APPLY, so when they have no matching row the employee still
            ' appears with NULL in their columns.
            strSql.Append("SELECT  ")                                                                                   ''(台帳取込)
            strSql.Append("    A.ShainCode, ")                                                                          ''社員コード
            strSql.Append("    A.ShainName, ")                                                                          ''社員名
            strSql.Append("    A.ShainNameFurigana, ")                                                                  ''社員名フリガナ
            strSql.Append("    A.Seibetsu, ")                                                                           ''性別
            strSql.Append("    A.Birthday, ")                                                                           ''生年月日
            strSql.Append("    A.ZipCode, ")                                                                            ''郵便番号
            strSql.Append("    A.Address1, ")                                                                           ''住所1
            strSql.Append("    A.Address2, ")                                                                           ''住所2
            strSql.Append("    A.TaishokuYmd, ")                                                                        ''退職年月日
            strSql.Append("    A.ShortTimeWorkKbn, ")                                                                   ''短時間就労者区分
            strSql.Append("    C.NichiShoteiRoudouJikan, ")                                                             ''日所定労働時間
            strSql.Append("    B.KoyouShutokuYmd, ")                                                                    ''雇用取得年月日
            strSql.Append("    B.KenpoCode, ")                                                                          ''健保コード
            strSql.Append("    B.ShutokuMoreThanTwo, ")                                                                 ''複数事業所勤務被保険者取得区分
            strSql.Append("    B.SoshitsuMoreThanTwo, ")                                                                ''複数事業所勤務被保険者喪失区分
            strSql.Append("    B.SanteiMoreThanTwo, ")                                                                  ''複数事業所勤務被保険者算定区分
            strSql.Append("    B.GeppenMoreThanTwo, ")                                                                  ''複数事業所勤務被保険者月変区分
            strSql.Append("    B.ShoyoMoreThanTwo, ")                                                                   ''複数事業所勤務被保険者賞与区分
            strSql.Append("    B.KounenCode1, ")                                                                        ''後期高齢者医療コード1
            strSql.Append("    B.KounenCode2, ")                                                                        ''後期高齢者医療コード2
            strSql.Append("    D.JyuzenKaiteiTsuki, ")                                                                  ''従前改定月
            strSql.Append("    D.JyuzenKenpoHoushu, ")                                                                  ''従前健保標準報酬
            strSql.Append("    B.KoyouHihokenshaCode1, ")                                                               ''雇用保険被保険者番号1
            strSql.Append("    B.KoyouHihokenshaCode2, ")                                                               ''雇用保険被保険者番号2
            strSql.Append("    B.KoyouHihokenshaCode3, ")                                                               ''雇用保険被保険者番号3
            ' E1 and E2 are the same history table joined twice, so each HihokenshaKbn gets its
            ' own alias to keep the two values apart in the result.
            strSql.Append("    E1.HihokenshaKbn AS HihokenshaKbn_kenpo, ")                                              ''健保加入歴
            strSql.Append("    E2.HihokenshaKbn AS HihokenshaKbn_konen ")                                               ''後期加入歴
            strSql.Append("	FROM ")
            ' The WHERE clause filters only A. Each matching A row yields one result row, unless a
            ' LEFT JOIN finds several rows, in which case the employee repeats once per match.
            strSql.Append("    M_NkyShainInfo A")
            ''社員保険
            strSql.Append("	LEFT JOIN M_NkyShainHoken B ")
            ' B is matched on the full JimushoID/NaibuID/KanriID key and limited to the period
            ' containing @GyomuYmd. If two B periods overlap on that date, the employee appears
            ' twice.
            strSql.Append("    ON A.JimushoID = B.JimushoID ")
            strSql.Append("    AND A.NaibuID = B.NaibuID ")
            strSql.Append("    AND A.KanriID = B.KanriID ")
            ' BETWEEN is inclusive at both ends, so a period whose StartYmd or EndYmd equals
            ' GyomuYmd still matches.
            strSql.Append("    AND @GyomuYmd BETWEEN B.StartYmd AND B.EndYmd ")


            ''基本マスタ
            strSql.Append("	LEFT JOIN M_NkyBasicInfo C ")
            ' C is joined without KanriID. Every employee under the same JimushoID and NaibuID
            ' therefore gets the same NichiShoteiRoudouJikan row valid on GyomuYmd.
            strSql.Append("    ON A.JimushoID = C.JimushoID ")
            strSql.Append("    AND A.NaibuID = C.NaibuID ")
            strSql.Append("    AND @GyomuYmd BETWEEN C.StartYmd AND C.EndYmd ")

            ''Ｔ＿ＮｋｙＳｈａｈｏＳａｎｔｅｉアウタージョイン
            ''③健保改定月の最新へ2021/11/06
            strSql.Append("	OUTER APPLY (SELECT TOP 1 ")
            ' OUTER APPLY runs the subquery once per A row and keeps the employee with NULL D
            ' columns when nothing qualifies. Appending '01' turns a year-month such as '202104'
            ' into '20210401', which CONVERT reads as the first day of that month.
            strSql.Append("	                    CONVERT(DATETIME, JyuzenKaiteiTsuki + '01') AS JyuzenKaiteiTsuki , ")
            strSql.Append("	                    JyuzenKenpoHoushu ")
            strSql.Append("	                    FROM T_NkyShahoSantei D ")
            ' '000000' and NULL are filtered out before TOP 1. This keeps them out of the CONVERT,
            ' since '00000001' is not a valid date.
            strSql.Append("	   WHERE (D.JyuzenKaiteiTsuki <> '000000' AND D.JyuzenKaiteiTsuki IS NOT NULL) ")
            strSql.Append("	   AND   A.JimushoID = D.JimushoID ")
            strSql.Append("	   AND   A.NaibuID   = D.NaibuID ")
            strSql.Append("	   AND   A.KanriID   = D.KanriID ")
            ' Descending SanteiKaishiYm with TOP 1 picks the row with the latest SanteiKaishiYm
            ' for that employee. @GyomuYmd does not limit this choice, so the same row is returned
            ' whatever business date is passed.
            strSql.Append("	ORDER BY SanteiKaishiYm desc) D ")

            ''社員健康加入歴
            strSql.Append(" LEFT JOIN M_NkyShainKanyuRireki E1 ")
            ' All E1 conditions sit in ON rather than WHERE. An employee with no history row for
            ' HokenShubetsu 1 valid on @GyomuYmd with ShikakuShutokuKbn '1' is therefore kept,
            ' with NULL HihokenshaKbn_kenpo.
            strSql.Append("     ON  A.JimushoID = E1.JimushoID ")
            strSql.Append("     AND A.NaibuID = E1.NaibuID ")
            strSql.Append("     AND A.KanriID = E1.KanriID ")
            strSql.Append("     AND E1.HokenShubetsu = 1 ")
            strSql.Append("     AND ( @GyomuYmd BETWEEN E1.StartYmd AND E1.EndYmd ) ")
            strSql.Append("     AND E1.ShikakuShutokuKbn = '1'  ")

            ''社員健康加入歴
            strSql.Append(" LEFT JOIN M_NkyShainKanyuRireki E2 ")
            ' E2 follows the E1 pattern with HokenShubetsu 3 and supplies HihokenshaKbn_konen.
            strSql.Append("     ON  A.JimushoID = E2.JimushoID ")
            strSql.Append("     AND A.NaibuID = E2.NaibuID ")
            strSql.Append("     AND A.KanriID = E2.KanriID ")
            strSql.Append("     AND E2.HokenShubetsu = 3 ")
            strSql.Append("     AND ( @GyomuYmd BETWEEN E2.StartYmd AND E2.EndYmd ) ")
            strSql.Append("     AND E2.ShikakuShutokuKbn = '1'  ")

            ' The fixed conditions come first and each optional filter after them begins with AND,
            ' so the optional filters only narrow the result.
            strSql.Append("	WHERE ")
            ''事務所ID
            strSql.Append("    A.JimushoID = @JimushoID ")

            ''内部ID
            strSql.Append("    AND A.NaibuID = @NaibuID ")

            ''画面.”処理年月”が社員情報マスタの開始年月日と終了年月日の間
            strSql.Append("    AND @GyomuYmd BETWEEN A.StartYmd AND A.EndYmd ")

            ' A rows whose ShainName is NULL never appear, even when they match the office,
            ' internal ID and date.
            strSql.Append("    AND A.ShainName IS NOT NULL ")

            ''検索条件
            ''個別
            If NullReplace.NStr(params.Kobetsu).TrimEnd = "1" Then

                ' Each bound is applied on its own, so giving only a From or only a To yields an
                ' open-ended range. Both ends compare with >= and <=, so the bounds are inclusive.
                If params.JigyoshoCodeFrom <> Nothing Then
                    ''事業所コードFrom
                    strSql.Append("   AND A.JigyoshoCode >= @JigyoshoCodeFrom ")

                    ' The value is passed through NullReplace.NStr and trimmed on the right before
                    ' binding. Trailing blanks typed into the bound therefore do not change the
                    ' comparison.
                    params2.Add("@JigyoshoCodeFrom", NullReplace.NStr(params.JigyoshoCodeFrom).TrimEnd)
                End If

                If params.JigyoshoCodeTo <> Nothing Then
                    ''事業所コードTo
                    strSql.Append("   AND A.JigyoshoCode <= @JigyoshoCodeTo ")

                    params2.Add("@JigyoshoCodeTo", NullReplace.NStr(params.JigyoshoCodeTo).TrimEnd)
                End If

                If params.BukaCodeFrom <> Nothing Then
                    ''部課コードFrom
                    strSql.Append("   AND A.BukaCode >= @BukaCodeFrom ")

                    params2.Add("@BukaCodeFrom", NullReplace.NStr(params.BukaCodeFrom).TrimEnd)
                End If

                If params.BukaCodeTo <> Nothing Then
                    ''部課コードTo
                    strSql.Append("   AND A.BukaCode <= @BukaCodeTo ")

                    params2.Add("@BukaCodeTo", NullReplace.NStr(params.BukaCodeTo).TrimEnd)
                End If

                If params.ShainCodeFrom <> Nothing Then
                    ''社員コードFrom
                    strSql.Append("   AND A.ShainCode >= @ShainCodeFrom ")

                    params2.Add("@ShainCodeFrom", NullReplace.NStr(params.ShainCodeFrom).TrimEnd)
                End If

                If params.ShainCodeTo <> Nothing Then
                    ''社員コードTo
                    strSql.Append("   AND A.ShainCode <= @ShainCodeTo ")

                    params2.Add("@ShainCodeTo", NullReplace.NStr(params.ShainCodeTo).TrimEnd)
                End If
            ElseIf NullReplace.NStr(params.Kobetsu).TrimEnd = "2" Then
                ' With Kobetsu "2" and an empty KanriIDs list, no KanriID condition is added. The
                ' query then returns every employee that passes the fixed filters. Any other
                ' Kobetsu value also adds no filter.
                If Not params.KanriIDs.Count = 0 Then
                    ''社員コードFrom
                    If params.KanriIDs.Count = 1 Then
                        ' A single ID becomes "AND (A.KanriID = @selectList0)", with
                        ' NullReplace.NStr(0) supplying the name suffix.
                        strSql.Append("   AND (A.KanriID = @selectList" & NullReplace.NStr(0) & ")")

                        params2.Add("@selectList" & NullReplace.NStr(0), NullReplace.NInt(params.KanriIDs(0)))
                    Else
                        ' "AND (" has no leading space. This is safe only because the fixed WHERE
                        ' text before it always ends with a space.
                        strSql.Append("AND (")
                        ' Each ID gets its own parameter, @selectList0, @selectList1 and so on,
                        ' and the tests are joined with OR inside one pair of parentheses so the
                        ' OR cannot escape the preceding ANDs. Three IDs give "AND ( (A.KanriID =
                        ' @selectList0) OR (A.KanriID = @selectList1) OR (A.KanriID =
                        ' @selectList2))". The list plus the fixed parameters must stay within SQL
                        ' Server's limit of 2100 parameters per command.
                        For i As Integer = 0 To CType(params.KanriIDs.Count - 1, Integer)
                            ' Only the last item is written without " OR", so the group closes
                            ' correctly. Each value is converted with NullReplace.NInt before
                            ' binding.
                            If i = CType(params.KanriIDs.Count - 1, Integer) Then
                                strSql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ")")
                                params2.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(params.KanriIDs(i)))
                            Else
                                strSql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ") OR")
                                params2.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(params.KanriIDs(i)))
                            End If
                        Next
                        strSql.Append(")")
                    End If
                End If
            End If


            ''ソート順: 社員コードの昇順
            strSql.Append("	ORDER BY ")
            ' Rows are ordered by ShainCode ascending, and the semicolon ends the statement.
            strSql.Append("    A.ShainCode ASC;")

            ''SQL文字列の取得
            sqlSelect = strSql.ToString()

            ''パラメータの設定
            ''事務所ID
            params2.Add("@JimushoID", JimushoID)

            ''内部ID
            params2.Add("@NaibuID", NaibuID)

            ''業務年月日
            params2.Add("@GyomuYmd", GyomuYmd)

            ' Without a connection, the overload that takes no connection runs and its result is
            ' also kept in mDs. An omitted DataVersion arrives as 0 and is passed through
            ' unchanged.
            If con Is Nothing Then
                ''データセットの返却
                mDs = ExecSelect( _
                        sqlSelect, params2, AddressOf GetNkyOfficeStationOutputData, DataVersion)
                ''データセットの返却
                Return mDs
            End If
            ' With a connection, the call runs on con and trans, which may be Nothing, and mDs
            ' keeps its previous value.
            Return ExecSelect(con, trans, sqlSelect, params2, AddressOf GetNkyOfficeStationOutputData, DataVersion)
        Finally
            ' Finally runs on both return paths and when an exception occurs; it only releases the
            ' local references.
            sqlSelect = Nothing
            strSql = Nothing
            params2 = Nothing
        End Try

    End Function
    ''' <summary>
    ''' 給与を取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">DB Connection 指定時はトランザクション中と見なす</param>
    ''' <param name="trans">DB Transaction</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectSalary( _
                    ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, ByVal params As NkyOfficeStationOutputParamData _
                    , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                    , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                    , Optional ByVal DataVersion As Integer = Nothing) _
                    As DataSet
        Dim params2 As ParameterCollection
        Dim strSql As StringBuilder
        Dim sqlSelect As String
        Try
            params2 = New ParameterCollection
            ''SQL文の作成
            strSql = New StringBuilder
            ' The outer query sums OutputData per employee and OutputType. Syukkin, Kekkin and
            ' TogetsuSyoka are grouping columns, so if their values differ for one employee, that
            ' employee's rows split into separate groups.
            strSql.Append("SELECT  ")                                                                                   ''(台帳取込)
            strSql.Append("    ShainCode, ")
            strSql.Append("    ShainName, ")
            strSql.Append("    OutputType, ")
            ' SUM skips NULL OutputData values; a group containing only NULLs yields NULL.
            strSql.Append("    SUM(OutputData) OutputData, ")
            strSql.Append("    Syukkin, ")
            strSql.Append("    Kekkin, ")
            strSql.Append("    TogetsuSyoka ")
            strSql.Append("FROM ")
            strSql.Append("( ")
            strSql.Append("     SELECT  ")
            strSql.Append("        ShainCode, ")
            strSql.Append("        ShainName, ")
            ' The WHEN branches are tested top to bottom. For KoumokuZokuseiCode '002',
            ' HoushuShukeiKbn 0 gives 7, 2 gives 8 and anything else, including NULL, gives 9. For
            ' other rows, HoushuShukeiKbn 2 gives 8 and 0 gives 7. Otherwise, KoteiHendouKbn 1
            ' gives 5 when ChinginShukeiKbn is 1 and 6 when it is not. Remaining rows with
            ' ChinginShukeiKbn 1 are graded by unit price, and all other rows give 4.
            strSql.Append("        CASE ")
            strSql.Append("            WHEN KoumokuZokuseiCode = '002' Then  ")
            strSql.Append("                CASE ")
            strSql.Append("                    WHEN HoushuShukeiKbn = '0' Then 7 ")
            strSql.Append("                    WHEN HoushuShukeiKbn = '2' Then 8 ")
            strSql.Append("                    ELSE 9")
            strSql.Append("                END ")
            strSql.Append("            WHEN HoushuShukeiKbn = 2 Then 8 ")
            strSql.Append("            WHEN HoushuShukeiKbn = 0 Then 7 ")
            strSql.Append("            ELSE ")
            strSql.Append("                CASE ")
            strSql.Append("                    WHEN KoteiHendouKbn = 1 Then ")
            strSql.Append("                        CASE ")
            strSql.Append("                            WHEN ChinginShukeiKbn = 1 Then 5 ")
            strSql.Append("                            ELSE 6 ")
            strSql.Append("                        END ")
            strSql.Append("                    ELSE ")
            strSql.Append("                        CASE ")
            strSql.Append("                            WHEN ChinginShukeiKbn = 1 Then ")
            strSql.Append("                                CASE ")
            ' For example, NikkyuTanka NULL with JikyuTanka NULL gives 1, and NikkyuTanka 0 with
            ' JikyuTanka 1200 gives 3. Any NikkyuTanka other than 0 or NULL gives 2 whatever
            ' JikyuTanka is, and a zero or NULL NikkyuTanka with a negative JikyuTanka also gives
            ' 2.
            strSql.Append("                                    WHEN (NikkyuTanka = 0 OR NikkyuTanka IS NULL) AND (JikyuTanka = 0 OR JikyuTanka IS NULL) THEN 1 ")
            strSql.Append("                                    WHEN (NikkyuTanka = 0 OR NikkyuTanka IS NULL) AND JikyuTanka > 0 THEN 3 ")
            strSql.Append("                                    ELSE 2 ")
            strSql.Append("                                END ")
            strSql.Append("                            ELSE 4 ")
            strSql.Append("                        END ")
            strSql.Append("                END ")
            strSql.Append("            END OutputType, ")
            strSql.Append("            OutputData, ")
            strSql.Append("            Syukkin, ")
            strSql.Append("            Kekkin, ")
            strSql.Append("            TogetsuSyoka ")
            strSql.Append("        FROM ")
            strSql.Append("        ( ")
            ' The innermost query produces one row per pay item, together with the values the CASE
            ' above needs.
            strSql.Append("         SELECT  ")
            strSql.Append("            A.ShainCode, ")
            strSql.Append("            A.ShainName, ")
            strSql.Append("            B.KoumokuZokuseiCode, ")
            strSql.Append("            CASE ")
            ' Items with attribute '001' or '002' report KoteiHendouKbn as 0, so they can never be
            ' classed 5 or 6. For example, an '001' item with HoushuShukeiKbn 1, ChinginShukeiKbn
            ' 1 and NikkyuTanka 500 comes out as 2.
            strSql.Append("              WHEN B.KoumokuZokuseiCode = '001' OR B.KoumokuZokuseiCode = '002' THEN 0 ")
            strSql.Append("              ELSE B.KoteiHendouKbn ")
            strSql.Append("            END KoteiHendouKbn, ")
            strSql.Append("            B.ChinginShukeiKbn, ")
            strSql.Append("            B.HoushuShukeiKbn, ")
            ' D1 and D2 are the same unit-price table, picked by KoumokuID 1 and KoumokuID 2 under
            ' KoumokuKbn 2.
            strSql.Append("            D1.Tanka NikkyuTanka, ")
            strSql.Append("            D2.Tanka JikyuTanka, ")
            strSql.Append("            C.KoumokuSetteichi OutputData, ")
            strSql.Append("            F.KoumokuSetteichi Syukkin, ")
            strSql.Append("            G2.KoumokuSetteichi Kekkin, ")
            strSql.Append("            H2.KoumokuSetteichi TogetsuSyoka ")
            strSql.Append("        FROM ")
            strSql.Append("            M_NkyShainInfo A")
            ' B is matched on office, internal ID and date but not KanriID. C then links each B
            ' item to this employee's value for @Tsuki with Kai 1. Because both are INNER joins,
            ' an employee with no C row for that month is left out.
            strSql.Append("        INNER JOIN ")
            strSql.Append("            M_NkyKyuyoShikyu B ")
            strSql.Append("            ON A.JimushoID = B.JimushoID ")
            strSql.Append("            AND A.NaibuID = B.NaibuID ")
            strSql.Append("            AND ( @GyomuYmd BETWEEN B.StartYmd AND B.EndYmd ) ")
            strSql.Append("        INNER JOIN T_NkyKyuyoMeisaiShikyu C ")
            strSql.Append("            ON A.JimushoID = C.JimushoID ")
            strSql.Append("            AND A.NaibuID = C.NaibuID ")
            strSql.Append("            AND A.KanriID = C.KanriID ")
            strSql.Append("            AND A.KoyouKbnID =  C.KoyouKbnID ")
            strSql.Append("            AND B.KoumokuKbn = C.KoumokuKbn ")
            strSql.Append("            AND B.KoumokuID = C.KoumokuID ")
            strSql.Append("            AND C.Tsuki = @Tsuki ")
            strSql.Append("            AND C.Kai = 1 ")
            ' D1 and D2 are INNER joins, so an employee missing either unit-price row for @Tsuki
            ' on GyomuYmd drops out of the salary result entirely. The NULL tests in the CASE only
            ' cover a NULL Tanka value in a row that exists.
            strSql.Append("        INNER JOIN M_NkyShainKyuyoTanka D1 ")
            strSql.Append("            ON A.JimushoID = D1.JimushoID ")
            strSql.Append("            AND A.NaibuID = D1.NaibuID ")
            strSql.Append("            AND A.KanriID = D1.KanriID ")
            strSql.Append("            AND D1.Tsuki = @Tsuki ")
            strSql.Append("            AND D1.Kai = 1 ")
            strSql.Append("            AND D1.KoumokuID = 1 ")
            strSql.Append("            AND D1.KoumokuKbn = 2 ")
            strSql.Append("            AND ( @GyomuYmd BETWEEN D1.StartYmd AND D1.EndYmd ) ")
            strSql.Append("        INNER JOIN M_NkyShainKyuyoTanka D2 ")
            strSql.Append("            ON A.JimushoID = D2.JimushoID ")
            strSql.Append("            AND A.NaibuID = D2.NaibuID ")
            strSql.Append("            AND A.KanriID = D2.KanriID ")
            strSql.Append("            AND D2.Tsuki = @Tsuki ")
            strSql.Append("            AND D2.Kai = 1 ")
            strSql.Append("            AND D2.KoumokuID = 2 ")
            strSql.Append("            AND D2.KoumokuKbn = 2 ")
            strSql.Append("            AND ( @GyomuYmd BETWEEN D2.StartYmd AND D2.EndYmd ) ")
            ' E selects the attendance item with attribute '010' valid on GyomuYmd, and F fetches
            ' its value for the month as Syukkin. When E finds nothing, F's join condition is
            ' never true, so Syukkin is NULL. When E finds several items, every pay row repeats
            ' once per match.
            strSql.Append("        LEFT JOIN M_NkyKyuyoKintai E ")
            strSql.Append("            ON A.JimushoID = E.JimushoID ")
            strSql.Append("            AND A.NaibuID = E.NaibuID ")
            strSql.Append("            AND E.KoumokuKbn = 1 ")
            strSql.Append("            AND E.KoumokuZokuseiCode = '010' ")
            strSql.Append("            AND ( @GyomuYmd BETWEEN E.StartYmd AND E.EndYmd ) ")
            strSql.Append("        LEFT JOIN T_NkyKyuyoMeisaiKintai F ")
            strSql.Append("            ON A.JimushoID = F.JimushoID ")
            strSql.Append("            AND A.NaibuID = F.NaibuID ")
            strSql.Append("            AND A.KanriID = F.KanriID ")
            strSql.Append("            AND E.KoumokuKbn = F.KoumokuKbn ")
            strSql.Append("            AND E.KoumokuID = F.KoumokuID ")
            strSql.Append("            AND F.Tsuki = @Tsuki ")
            ' This fragment has no trailing space, which works only because the next fragment
            ' starts with spaces. The same applies to G2 and H2.
            strSql.Append("            AND F.Kai = 1")
            ' G1 and G2 follow the E/F pattern with attribute '008' and supply Kekkin.
            strSql.Append("        LEFT JOIN M_NkyKyuyoKintai G1 ")
            strSql.Append("            ON A.JimushoID = G1.JimushoID ")
            strSql.Append("            AND A.NaibuID = G1.NaibuID ")
            strSql.Append("            AND G1.KoumokuKbn = 1 ")
            strSql.Append("            AND G1.KoumokuZokuseiCode = '008' ")
            strSql.Append("            AND ( @GyomuYmd BETWEEN G1.StartYmd AND G1.EndYmd ) ")
            strSql.Append("        LEFT JOIN T_NkyKyuyoMeisaiKintai G2 ")
            strSql.Append("            ON A.JimushoID = G2.JimushoID ")
            strSql.Append("            AND A.NaibuID = G2.NaibuID ")
            strSql.Append("            AND A.KanriID = G2.KanriID ")
            strSql.Append("            AND G1.KoumokuKbn = G2.KoumokuKbn ")
            strSql.Append("            AND G1.KoumokuID = G2.KoumokuID ")
            strSql.Append("            AND G2.Tsuki = @Tsuki ")
            strSql.Append("            AND G2.Kai = 1")
            ' H1 comes from the paid-leave item master with KoumokuKbn 6 and attribute '003'. Its
            ' value is read from the same attendance detail table as F and G2 and supplies
            ' TogetsuSyoka.
            strSql.Append("        LEFT JOIN M_NkyKyuyoYuukyu H1 ")
            strSql.Append("            ON A.JimushoID = H1.JimushoID ")
            strSql.Append("            AND A.NaibuID = H1.NaibuID ")
            strSql.Append("            AND H1.KoumokuKbn = 6 ")
            strSql.Append("            AND H1.KoumokuZokuseiCode = '003' ")
            strSql.Append("            AND ( @GyomuYmd BETWEEN H1.StartYmd AND H1.EndYmd ) ")
            strSql.Append("        LEFT JOIN T_NkyKyuyoMeisaiKintai H2 ")
            strSql.Append("            ON A.JimushoID = H2.JimushoID ")
            strSql.Append("            AND A.NaibuID = H2.NaibuID ")
            strSql.Append("            AND A.KanriID = H2.KanriID ")
            strSql.Append("            AND H1.KoumokuKbn = H2.KoumokuKbn ")
            strSql.Append("            AND H1.KoumokuID = H2.KoumokuID ")
            strSql.Append("            AND H2.Tsuki = @Tsuki ")
            strSql.Append("            AND H2.Kai = 1")
            ' These fixed filters and the optional block below both land inside the innermost
            ' derived table, before it is closed.
            strSql.Append("        WHERE ")
            strSql.Append("            A.JimushoID = @JimushoID ")
            strSql.Append("            AND A.NaibuID = @NaibuID ")
            strSql.Append("            AND @GyomuYmd BETWEEN A.StartYmd AND A.EndYmd ")
            strSql.Append("            AND A.ShainName IS NOT NULL ")

            ''検索条件
            ''個別
            If NullReplace.NStr(params.Kobetsu).TrimEnd = "1" Then

                ' The range filters behave as in SelectEmployee: each set bound adds one inclusive
                ' condition.
                If params.JigyoshoCodeFrom <> Nothing Then
                    ''事業所コードFrom
                    strSql.Append("   AND A.JigyoshoCode >= @JigyoshoCodeFrom ")

                    params2.Add("@JigyoshoCodeFrom", NullReplace.NStr(params.JigyoshoCodeFrom).TrimEnd)
                End If

                If params.JigyoshoCodeTo <> Nothing Then
                    ''事業所コードTo
                    strSql.Append("   AND A.JigyoshoCode <= @JigyoshoCodeTo ")

                    params2.Add("@JigyoshoCodeTo", NullReplace.NStr(params.JigyoshoCodeTo).TrimEnd)
                End If

                If params.BukaCodeFrom <> Nothing Then
                    ''部課コードFrom
                    strSql.Append("   AND A.BukaCode >= @BukaCodeFrom ")

                    params2.Add("@BukaCodeFrom", NullReplace.NStr(params.BukaCodeFrom).TrimEnd)
                End If

                If params.BukaCodeTo <> Nothing Then
                    ''部課コードTo
                    strSql.Append("   AND A.BukaCode <= @BukaCodeTo ")

                    params2.Add("@BukaCodeTo", NullReplace.NStr(params.BukaCodeTo).TrimEnd)
                End If

                If params.ShainCodeFrom <> Nothing Then
                    ''社員コードFrom
                    strSql.Append("   AND A.ShainCode >= @ShainCodeFrom ")

                    params2.Add("@ShainCodeFrom", NullReplace.NStr(params.ShainCodeFrom).TrimEnd)
                End If

                If params.ShainCodeTo <> Nothing Then
                    ''社員コードTo
                    strSql.Append("   AND A.ShainCode <= @ShainCodeTo ")

                    params2.Add("@ShainCodeTo", NullReplace.NStr(params.ShainCodeTo).TrimEnd)
                End If
            ElseIf NullReplace.NStr(params.Kobetsu).TrimEnd = "2" Then
                ' The KanriID list is handled exactly as in SelectEmployee, including an empty
                ' list adding no condition.
                If Not params.KanriIDs.Count = 0 Then
                    ''社員コードFrom
                    If params.KanriIDs.Count = 1 Then
                        strSql.Append("   AND (A.KanriID = @selectList" & NullReplace.NStr(0) & ")")

                        params2.Add("@selectList" & NullReplace.NStr(0), NullReplace.NInt(params.KanriIDs(0)))
                    Else
                        ' The last fixed fragment ends with a space, so "AND (" still follows it
                        ' correctly.
                        strSql.Append("AND (")
                        For i As Integer = 0 To CType(params.KanriIDs.Count - 1, Integer)
                            If i = CType(params.KanriIDs.Count - 1, Integer) Then
                                strSql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ")")
                                params2.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(params.KanriIDs(i)))
                            Else
                                strSql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ") OR")
                                params2.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(params.KanriIDs(i)))
                            End If
                        Next
                        strSql.Append(")")
                    End If
                End If
            End If

            ' These close the two derived tables. The optional filters must be appended before
            ' these lines, or they would land outside the WHERE they belong to.
            strSql.Append("    ) result1 ")
            strSql.Append(") result2 ")
            ' Grouping also by the three attendance values means an employee's sum is split
            ' whenever those values differ between rows.
            strSql.Append("GROUP BY ShainCode, ShainName, OutputType, Syukkin, Kekkin, TogetsuSyoka ")
            ''ソート順: 社員コードの昇順
            strSql.Append("ORDER BY ShainCode ASC;")

            ''SQL文字列の取得
            sqlSelect = strSql.ToString()

            ''パラメータの設定
            ''事務所ID
            params2.Add("@JimushoID", JimushoID)

            ''内部ID
            params2.Add("@NaibuID", NaibuID)

            ''業務年月日
            params2.Add("@GyomuYmd", GyomuYmd)

            ''給与月
            params2.Add("@Tsuki", params.KyuyoMonth)

            If con Is Nothing Then
                ''データセットの返却
                mDs = ExecSelect( _
                        sqlSelect, params2, AddressOf GetNkyOfficeStationOutputData, DataVersion)
                ''データセットの返却
                Return mDs
            End If
            ' With a connection, the query runs on the caller's connection and transaction, and
            ' mDs is not updated.
            Return ExecSelect(con, trans, sqlSelect, params2, AddressOf GetNkyOfficeStationOutputData, DataVersion)
        Finally
            sqlSelect = Nothing
            strSql = Nothing
            params2 = Nothing
        End Try

    End Function
    ''' <summary>
    ''' 賞与を取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">DB Connection 指定時はトランザクション中と見なす</param>
    ''' <param name="trans">DB Transaction</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectBonus( _
                    ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, ByVal params As NkyOfficeStationOutputParamData _
                    , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                    , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                    , Optional ByVal DataVersion As Integer = Nothing) _
                    As DataSet
        Dim params2 As ParameterCollection
        Dim strSql As StringBuilder
        Dim sqlSelect As String
        Try
            params2 = New ParameterCollection
            ''SQL文の作成
            strSql = New StringBuilder
            ' This query sums bonus item values per employee and OutputType. Syukkin is a constant
            ' NULL column with no source table.
            strSql.Append("SELECT  ")                                                                                   ''(台帳取込)
            strSql.Append("    ShainCode, ")
            strSql.Append("    ShainName, ")
            strSql.Append("    OutputType, ")
            ' The alias is outputData here but OutputData in SelectSalary. SQL Server ignores the
            ' case, but the DataTable column name keeps it.
            strSql.Append("    SUM(OutputData) outputData, ")
            strSql.Append("    null Syukkin ")
            strSql.Append("FROM ")
            strSql.Append("( ")
            strSql.Append("     SELECT  ")
            strSql.Append("        ShainCode, ")
            strSql.Append("        ShainName, ")
            ' Under this CASE, HoushuShukeiKbn 0 gives 0 whatever ChinginShukeiKbn is. With
            ' ChinginShukeiKbn 1, HoushuShukeiKbn 1 gives 1 and 2 gives 2. With ChinginShukeiKbn
            ' 0, 1 gives 3 and 2 gives 2. Any other combination, such as ChinginShukeiKbn 1 with
            ' HoushuShukeiKbn 3, yields NULL, and those rows are grouped together under a NULL
            ' OutputType.
            strSql.Append("        CASE ")
            strSql.Append("            WHEN HoushuShukeiKbn =  0 Then 0 ")
            strSql.Append("            WHEN ChinginShukeiKbn = 1 Then  ")
            strSql.Append("                CASE ")
            strSql.Append("                    WHEN HoushuShukeiKbn = 1 Then 1 ")
            strSql.Append("                    WHEN HoushuShukeiKbn = 2 Then 2 ")
            strSql.Append("                END ")
            strSql.Append("            WHEN ChinginShukeiKbn = 0 Then  ")
            strSql.Append("                CASE ")
            strSql.Append("                    WHEN HoushuShukeiKbn = 1 Then 3 ")
            strSql.Append("                    WHEN HoushuShukeiKbn = 2 Then 2 ")
            strSql.Append("                END ")
            strSql.Append("        END OutputType, ")
            strSql.Append("        KoumokuSetteichi OutputData ")
            strSql.Append("     FROM ")
            strSql.Append("     ( ")
            strSql.Append("        SELECT  ")
            strSql.Append("            A.ShainCode, ")
            strSql.Append("            A.ShainName, ")
            strSql.Append("            B.ChinginShukeiKbn, ")
            strSql.Append("            B.HoushuShukeiKbn, ")
            strSql.Append("            C.KoumokuSetteichi")
            strSql.Append("        FROM ")
            strSql.Append("            M_NkyShainInfo A")
            ' B is matched on office, internal ID and GyomuYmd. C then holds this employee's bonus
            ' values, always at Tsuki 0 and picked by the payment number @Kai rather than by
            ' month. Both are INNER joins, so an employee without bonus rows for that Kai is
            ' omitted.
            strSql.Append("        INNER JOIN M_NkyShoyoShikyu B ")
            strSql.Append("            ON A.JimushoID = B.JimushoID ")
            strSql.Append("            AND A.NaibuID = B.NaibuID ")
            strSql.Append("            AND ( @GyomuYmd BETWEEN B.StartYmd AND B.EndYmd ) ")
            strSql.Append("        INNER JOIN T_NkyShoyoMeisaiShikyu C ")
            strSql.Append("            ON A.JimushoID = C.JimushoID ")
            strSql.Append("            AND A.NaibuID = C.NaibuID ")
            strSql.Append("            AND A.KanriID = C.KanriID ")
            strSql.Append("            AND A.KoyouKbnID =  C.KoyouKbnID ")
            strSql.Append("            AND B.KoumokuKbn = C.KoumokuKbn ")
            strSql.Append("            AND B.KoumokuID = C.KoumokuID ")
            strSql.Append("            AND C.Tsuki = 0 ")
            strSql.Append("            AND C.Kai = @Kai ")
            ' The fixed filters match the other two methods, and the optional block is appended
            ' inside the innermost derived table.
            strSql.Append("        WHERE ")
            strSql.Append("            A.JimushoID = @JimushoID ")
            strSql.Append("            AND A.NaibuID = @NaibuID ")
            strSql.Append("            AND @GyomuYmd BETWEEN A.StartYmd AND A.EndYmd ")
            strSql.Append("            AND A.ShainName IS NOT NULL ")

            ''検索条件
            ''個別
            If NullReplace.NStr(params.Kobetsu).TrimEnd = "1" Then

                ' The inclusive code-range filters are the same as in the other two methods.
                If params.JigyoshoCodeFrom <> Nothing Then
                    ''事業所コードFrom
                    strSql.Append("   AND A.JigyoshoCode >= @JigyoshoCodeFrom ")

                    params2.Add("@JigyoshoCodeFrom", NullReplace.NStr(params.JigyoshoCodeFrom).TrimEnd)
                End If

                If params.JigyoshoCodeTo <> Nothing Then
                    ''事業所コードTo
                    strSql.Append("   AND A.JigyoshoCode <= @JigyoshoCodeTo ")

                    params2.Add("@JigyoshoCodeTo", NullReplace.NStr(params.JigyoshoCodeTo).TrimEnd)
                End If

                If params.BukaCodeFrom <> Nothing Then
                    ''部課コードFrom
                    strSql.Append("   AND A.BukaCode >= @BukaCodeFrom ")

                    params2.Add("@BukaCodeFrom", NullReplace.NStr(params.BukaCodeFrom).TrimEnd)
                End If

                If params.BukaCodeTo <> Nothing Then
                    ''部課コードTo
                    strSql.Append("   AND A.BukaCode <= @BukaCodeTo ")

                    params2.Add("@BukaCodeTo", NullReplace.NStr(params.BukaCodeTo).TrimEnd)
                End If

                If params.ShainCodeFrom <> Nothing Then
                    ''社員コードFrom
                    strSql.Append("   AND A.ShainCode >= @ShainCodeFrom ")

                    params2.Add("@ShainCodeFrom", NullReplace.NStr(params.ShainCodeFrom).TrimEnd)
                End If

                If params.ShainCodeTo <> Nothing Then
                    ''社員コードTo
                    strSql.Append("   AND A.ShainCode <= @ShainCodeTo ")

                    params2.Add("@ShainCodeTo", NullReplace.NStr(params.ShainCodeTo).TrimEnd)
                End If
            ElseIf NullReplace.NStr(params.Kobetsu).TrimEnd = "2" Then
                ' The KanriID list filter is the same as in the other two methods, including no
                ' condition for an empty list.
                If Not params.KanriIDs.Count = 0 Then
                    ''社員コードFrom
                    If params.KanriIDs.Count = 1 Then
                        strSql.Append("   AND (A.KanriID = @selectList" & NullReplace.NStr(0) & ")")

                        params2.Add("@selectList" & NullReplace.NStr(0), NullReplace.NInt(params.KanriIDs(0)))
                    Else
                        strSql.Append("AND (")
                        For i As Integer = 0 To CType(params.KanriIDs.Count - 1, Integer)
                            If i = CType(params.KanriIDs.Count - 1, Integer) Then
                                strSql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ")")
                                params2.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(params.KanriIDs(i)))
                            Else
                                strSql.Append("   (A.KanriID = @selectList" & NullReplace.NStr(i) & ") OR")
                                params2.Add("@selectList" & NullReplace.NStr(i), NullReplace.NInt(params.KanriIDs(i)))
                            End If
                        Next
                        strSql.Append(")")
                    End If
                End If
            End If
            ' The optional filters must stay above these closing lines so they remain inside the
            ' innermost WHERE.
            strSql.Append("    ) result1 ")
            strSql.Append(") result2 ")
            ' Only ShainCode, ShainName and OutputType are grouped, so each employee gets one row
            ' per bonus category.
            strSql.Append("GROUP BY ShainCode, ShainName, OutputType ")
            ''ソート順: 社員コードの昇順
            strSql.Append("ORDER BY ShainCode ASC;")

            ''SQL文字列の取得
            sqlSelect = strSql.ToString()

            ''パラメータの設定
            ''事務所ID
            params2.Add("@JimushoID", JimushoID)

            ''内部ID
            params2.Add("@NaibuID", NaibuID)

            ''業務年月日
            params2.Add("@GyomuYmd", GyomuYmd)

            ' @Kai comes from params.ShoyoKai and selects which bonus payment is read.
            params2.Add("@Kai", params.ShoyoKai)

            ' Without a connection the result is also kept in mDs; with one, the caller's
            ' transaction is used.
            If con Is Nothing Then
                ''データセットの返却
                mDs = ExecSelect( _
                        sqlSelect, params2, AddressOf GetNkyOfficeStationOutputData, DataVersion)
                ''データセットの返却
                Return mDs
            End If
            Return ExecSelect(con, trans, sqlSelect, params2, AddressOf GetNkyOfficeStationOutputData, DataVersion)
        Finally
            sqlSelect = Nothing
            strSql = Nothing
            params2 = Nothing
        End Try

    End Function
    ''' <summary>
    ''' データセットを返す
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function GetNkyOfficeStationOutputData() As DataSet
        ''社員基本
        Dim ds As New DataSet

        ''ヘッダー
        ds.Tables.Add("OfficeStationOutputTbl")

        ' A new DataSet is created on each call, holding one empty table named
        ' OfficeStationOutputTbl. All three Select methods pass this method to ExecSelect, so each
        ' result uses that table name.
        Return ds
    End Function
End Class
