' Builds and runs a parameterised SELECT that lists bonus payment rows to be paid by bank
' transfer. Each row is joined with the employee's transfer account rows that are valid on that
' row's payment date. Both public methods share one column list, the joins to account slots '1'
' (BankB) and '2' (BankC), the core WHERE clause and the optional range or pick-list filters taken
' from NkyCommonSelectCustomInfo. The first method also joins M_NkyFurikomiBank and can filter on
' its FurikomiBankID. The second returns Null for those columns and instead requires BankC's
' BankCode to equal a given code. Both finish in ExecSelect, using the caller's connection and
' transaction when one is passed, and hand over GetShoyoFBDataDataSet as the DataSet factory.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 賞与FBデータ作成Dacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.5.0")> _
Public Class NkyShoyoFBDataDac
    Inherits Framework.DataAccess.DacBase

    ''' <summary>
    ''' 賞与FBデータ作成基本情報データ取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <returns>賞与FBデータ作成基本情報データ</returns>
    ''' <remarks></remarks>
    Public Function SelectShoyoFBDataInfo(ByVal jimushoID As String, _
                                                                            ByVal naibuID As Integer, _
                                                                            ByVal gyomuDate As String, _
                                                                            ByVal nkySelectCustomInfo As NkyCommonSelectCustomInfo, _
                                                                            ByVal kai As String, _
                                                                            ByVal sikyuubi As String, _
                                                                            ByVal furikomiBankID As String, _
                                                                            Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet
        '-----------------------------
        'パラメータコレクション生成
        '-----------------------------
        Dim params As New DacBase.ParameterCollection

        '-----------------------------
        'SQL文生成
        '-----------------------------
        Dim sql As New Text.StringBuilder

        ' Aliases carry a suffix naming their source: A for the bonus row, KA/BA for the
        ' transfer-bank master, KB/B for slot '1' and KC/C for slot '2' (or whichever slot matches
        ' KozaA, for the CASE columns); callers read columns by these aliases, so renaming one
        ' breaks them.
        sql.Append("SELECT ")
        sql.Append("A.SashihikiShikyu SashihikiShikyuA,         ")        '差引支給額（賞与）
        sql.Append("A.Shikyubi ShikyubiA,         ")                                  '支給日（賞与）
        sql.Append("A.ShainCode ShainCodeA,         ")                             '社員コード（賞与）
        sql.Append("A.Tsuki TsukiA,         ")                                                '月(賞与)
        sql.Append("A.Kai KaiA,         ")                                                       '回(賞与)
        sql.Append("A.JigyoshoCode JigyoshoCodeA,         ")                   '事業所コード(賞与)
        sql.Append("A.BukaCode BukaCodeA,         ")                               '部課コード(賞与)
        ' ShainCode is selected twice under the same alias ShainCodeA; both copies hold the same
        ' value.
        sql.Append("A.ShainCode ShainCodeA,         ")                             '社員コード(賞与)
        '★①抽出条件指定帳票仕様対応 start
        sql.Append("A.ShiharaiKbn ShiharaiKbnA,         ")                         '支払区分(賞与)
        '★①抽出条件指定帳票仕様対応 end
        sql.Append("A.KanriID KanriIDA, ")                                 '管理ID
        ' These columns come from M_NkyFurikomiBank through KozaA.FurikomiBankID, limited to the
        ' bank row whose StartYmd..EndYmd covers the payment date.
        sql.Append("Furikomi.FurikomiBankID FurikomiBankIDKA,   ")  'レコード制御( 新規 )   [201602]
        sql.Append("Furikomi.BankCode BankCodeKA,        ")      'レコード制御( 新規 )   [201602]
        sql.Append("Furikomi.BankName BankNameKA,        ")      'レコード制御( 新規 )   [201602]
        sql.Append("Furikomi.ShitenName ShitenNameKA,        ")      'レコード制御( 新規 )   [201602]
        sql.Append("Furikomi.KozaShubetsu KozaShubetsuKA,        ")      'レコード制御( 新規 )   [201602]
        sql.Append("Furikomi.KozaCode KozaCodeKA, ")      'レコード制御( 新規 )   [201602]
        sql.Append("Furikomi.KomonsakiName KomonsakiNameBA, ")  'レコード制御( 新規 )   [201602]
        sql.Append("Furikomi.KomonsakiNameFurigana KomonsakiNameFuriganaBA, ")      'レコード制御( 新規 )   [201602]
        ' KozaA is the account row this result row was joined on; its BankCode is guaranteed
        ' non-null by the join condition below.
        sql.Append("KozaA.BankCode KozaABankCode, ")               'レコード制御( 新規 )   [201602]
        ' BankB and BankC are LEFT joins, so these and every other B/C column are NULL when the
        ' employee has no slot '1' or slot '2' row valid on the payment date.
        sql.Append("BankB.BankCode BankCodeB, ")              '手入力の場合は1（銀行名）   [201602]
        sql.Append("BankC.BankCode BankCodeC, ")               '手入力の場合は1（銀行名）   [201602]
        sql.Append("BankB.FurikomiBankID FurikomiBankIDKB, ")   'レコード制御( 新規 )   [201602]'
        sql.Append("BankC.FurikomiBankID FurikomiBankIDKC, ") 'レコード制御( 新規 )   [201602]'
        ' Because KozaA is not restricted to one slot, an employee with valid rows in both slots
        ' yields two result rows. Each CASE picks the slot matching that row's KozaA. For example,
        ' with KozaA.FurikomiKozaID '1', BankB.FurikomiKozaID is '1', the test is true and BankB's
        ' columns are used. With KozaA.FurikomiKozaID '2', the test '2' = '1' is false and BankC's
        ' columns are used. When BankB is missing, the comparison with NULL is not true, so the
        ' ELSE branch always falls back to BankC.
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.FurikomiKozaID ELSE BankC.FurikomiKozaID END FurikomiKozaIDKC, ") 'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankName ELSE BankC.BankName END BankNameKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankNameFurigana ELSE BankC.BankNameFurigana END BankNameFuriganaKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenCode ELSE BankC.ShitenCode END ShitenCodeKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenName ELSE  BankC.ShitenName END ShitenNameKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaShubetsu ELSE BankC.KozaShubetsu END KozaShubetsuKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaCode ELSE BankC.KozaCode END KozaCodeKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenNameFurigana ELSE BankC.ShitenNameFurigana END ShitenNameFuriganaKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaName ELSE BankC.KozaName END KozaNameKC, ")  'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaNameFurigana ELSE BankC.KozaNameFurigana END KozaNameFuriganaKC, ")  'レコード制御( 新規 )   [201602]
        ' Unlike the CASE columns above, this is always taken from slot '2', whichever slot KozaA
        ' is.
        sql.Append("BankC.Furikomi FurikomiKC, ")             '振込指定区分  'レコード制御( 新規 )   [201602]
        sql.Append("A.ShainName ShainName, ")                           '氏名
        sql.Append("A.KanriID KanriID ")                                   '管理ID
        ' T_NkyShoyoMeisai supplies one row per bonus detail; every other table joins back to it
        ' through JimushoID, NaibuID and KanriID.
        sql.Append("FROM T_NkyShoyoMeisai A  ")
        ' This is an INNER JOIN, so bonus rows with no matching account row are left out of the
        ' result entirely.
        sql.Append("	INNER JOIN M_NkyShainFurikomiKoza KozaA ")
        sql.Append("		ON A.JimushoID = KozaA.JimushoID ")
        sql.Append("		AND A.NaibuID = KozaA.NaibuID ")
        sql.Append("		AND A.KanriID = KozaA.KanriID ")
        sql.Append("		AND KozaA.KyuyoShoyoKbn = '2' ")
        ' Style 112 renders Shikyubi as an 8-character yyyyMMdd string, so the validity check is a
        ' text comparison against StartYmd and EndYmd. It only orders correctly if those columns
        ' hold the same 8-digit form.
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN KozaA.StartYmd AND KozaA.EndYmd)   ") 'レコード制御( 追加 )   [201703]
        ' Account rows without a bank code are excluded here, so the KozaABankCode column is never
        ' NULL.
        sql.Append("		AND KozaA.BankCode is not null ")
        ' A second INNER JOIN: a row also drops out when its account's FurikomiBankID has no bank
        ' master row valid on the payment date.
        sql.Append("	INNER JOIN M_NkyFurikomiBank Furikomi ")
        sql.Append("		ON KozaA.JimushoID = Furikomi.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = Furikomi.NaibuID ")
        sql.Append("		AND KozaA.FurikomiBankID = Furikomi.FurikomiBankID ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN Furikomi.StartYmd AND Furikomi.EndYmd)   ") 'レコード制御( 追加 )   [201703]
        ' Slot '1' row for the same employee, matched on the same keys and validity window as
        ' KozaA but fixed to FurikomiKozaID '1'.
        sql.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankB ")
        sql.Append("	ON KozaA.JimushoID = BankB.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = BankB.NaibuID ")
        sql.Append("		AND KozaA.KanriID = BankB.KanriID ")
        sql.Append("		AND BankB.KyuyoShoyoKbn = '2' ")
        sql.Append("		AND BankB.FurikomiKozaID = '1' ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankB.StartYmd AND BankB.EndYmd)   ") 'レコード制御( 追加 )   [201703]
        ' Slot '2' row, built the same way as BankB but fixed to FurikomiKozaID '2'.
        sql.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankC ")
        sql.Append("	ON KozaA.JimushoID = BankC.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = BankC.NaibuID ")
        sql.Append("		AND KozaA.KanriID = BankC.KanriID ")
        sql.Append("		AND BankC.KyuyoShoyoKbn = '2' ")
        sql.Append("		AND BankC.FurikomiKozaID = '2' ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankC.StartYmd AND BankC.EndYmd)   ") 'レコード制御( 追加 )   [201703]
        ' Every value that comes from a caller is bound through params rather than spliced into
        ' the text; each params.Add sits next to the fragment naming its placeholder, so the two
        ' stay in step.
        sql.Append("  WHERE A.JimushoID = @JimushoID ")
        params.Add("@JimushoID", jimushoID)
        sql.Append("  AND A.NaibuID = @NaibuID ")                                                           '内部ID
        params.Add("@NaibuID", naibuID)
        ' Only rows with a positive net payment are returned; zero or negative amounts never reach
        ' the transfer data.
        sql.Append("  AND A.SashihikiShikyu > 0 ")                                                        '差引支給＞0
        ' Tsuki is fixed at 0, which the existing comment ties to bonus rows.
        sql.Append("  AND A.Tsuki = 0 ")                                                              '月＝0（賞与の条件）
        '回
        If String.Empty.Equals(kai) = False Then
            sql.Append("  AND A.Kai = @Kai ")
            params.Add("@Kai", kai)
        End If
        '支給日
        If String.Empty.Equals(sikyuubi) = False Then
            ' Matches Shikyubi exactly against the bound text value; how that string is converted
            ' to the column's type is left to the database.
            sql.Append("  AND A.Shikyubi = @Sikyuubi ")
            params.Add("@Sikyuubi", sikyuubi)
        End If
        '★①抽出条件指定帳票仕様対応 start
        '支払区分
        sql.Append("  AND A.ShiharaiKbn = '1' ")
        '★①抽出条件指定帳票仕様対応 end
        '振込銀行
        If String.Empty.Equals(furikomiBankID) = False Then
            ' Filters on the joined bank master rather than on KozaA, which gives the same key
            ' because of the join condition on FurikomiBankID.
            sql.Append("  AND Furikomi.FurikomiBankID = @FurikomiBankID ")
            params.Add("@FurikomiBankID", furikomiBankID)
        End If

        '個別指定 SQL作成
        If "1".Equals(nkySelectCustomInfo.Kobetsu) = True Then
            '個別指定
            If String.Empty.Equals(nkySelectCustomInfo.JigyoshoFrom) = False Then
                '事業所（From）
                sql.Append("  AND A.JigyoshoCode >= @JigyoshoFrom")
                ' Each bound of the Kobetsu "1" ranges is optional and inclusive. Leaving From
                ' empty drops the lower bound and leaving To empty drops the upper bound, so with
                ' both empty that field is not filtered.
                params.Add("@JigyoshoFrom", nkySelectCustomInfo.JigyoshoFrom)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.JigyoshoTo) = False Then
                '事業所（To）
                sql.Append("  AND A.JigyoshoCode <= @JigyoshoTo")
                params.Add("@JigyoshoTo", nkySelectCustomInfo.JigyoshoTo)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.BukaCodeFrom) = False Then
                '部課（From）
                sql.Append("  AND A.BukaCode >= @BukaCodeFrom")
                params.Add("@BukaCodeFrom", nkySelectCustomInfo.BukaCodeFrom)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.BukaCodeTo) = False Then
                '部課（To）
                sql.Append("  AND A.BukaCode <= @BukaCodeTo")
                params.Add("@BukaCodeTo", nkySelectCustomInfo.BukaCodeTo)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.ShainFrom) = False Then
                '対象社員（From）
                sql.Append("  AND A.ShainCode >= @ShainFrom")
                params.Add("@ShainFrom", nkySelectCustomInfo.ShainFrom)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.ShainTo) = False Then
                '対象社員（To）
                sql.Append("  AND A.ShainCode <= @ShainTo")
                params.Add("@ShainTo", nkySelectCustomInfo.ShainTo)
            End If
        End If
        ' Kobetsu "2" turns SelectList into an OR list of KanriID matches; when SelectList is
        ' Nothing no condition is added and all rows pass.
        If "2".Equals(nkySelectCustomInfo.Kobetsu) = True AndAlso nkySelectCustomInfo.SelectList IsNot Nothing Then
            '選択指定
            sql.Append("  AND (")
            ' An empty array still opens the parenthesis, so " 1 = 0" is written to keep the SQL
            ' valid; it makes the query return no rows.
            If nkySelectCustomInfo.SelectList.Length = 0 Then sql.Append(" 1 = 0")
            For i As Integer = 0 To nkySelectCustomInfo.SelectList.Length - 1
                ' With three entries this produces "( A.KanriID = @SelectList0 OR A.KanriID =
                ' @SelectList1 OR A.KanriID = @SelectList2)". Only the last entry omits the
                ' trailing " OR ".
                If i = nkySelectCustomInfo.SelectList.Length - 1 Then
                    sql.Append(" A.KanriID = @SelectList" + NullReplace.NStr(i))
                Else
                    sql.Append(" A.KanriID = @SelectList" + NullReplace.NStr(i) + " OR ")
                End If
                ' The parameter name is built the same way as the placeholder above (prefix plus
                ' NullReplace.NStr(i)), so both must change together.
                params.Add("@SelectList" + NullReplace.NStr(i), nkySelectCustomInfo.SelectList(i))
            Next
            sql.Append(")")
        End If
        ' Rows come back in ascending employee code, so an employee with two valid account slots
        ' appears as adjacent rows.
        sql.Append(" ORDER BY ")
        sql.Append(" A.ShainCode ASC ")                                               		    '社員コード昇順

        Dim queryStr As String = sql.ToString
        ' Without a connection, ExecSelect's own overload is used; with one, the query runs on the
        ' caller's connection and transaction, so it sees uncommitted work in that transaction.
        If con Is Nothing Then
            Return ExecSelect(queryStr, params, AddressOf GetShoyoFBDataDataSet, dataVersion)
        Else
            ' dataVersion defaults to 0 when the caller passes nothing.
            Return ExecSelect(con, trans, queryStr, params, AddressOf GetShoyoFBDataDataSet, dataVersion)
        End If
    End Function

    '賞与FBデータ作成基本情報データ取得
    Public Function SelectShoyoFBDataInfoShikinIdo(ByVal jimushoID As String, _
                                                                             ByVal naibuID As Integer, _
                                                                             ByVal gyomuDate As String, _
                                                                             ByVal nkySelectCustomInfo As NkyCommonSelectCustomInfo, _
                                                                             ByVal kai As String, _
                                                                             ByVal sikyuubi As String, _
                                                                             ByVal gwBankCode As String, _
                                                                             Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet
        '-----------------------------
        'パラメータコレクション生成
        '-----------------------------
        Dim params As New DacBase.ParameterCollection

        '-----------------------------
        'SQL文生成
        '-----------------------------
        Dim sql As New Text.StringBuilder

        ' Returns the same aliases, in the same order, as SelectShoyoFBDataInfo, so both results
        ' can be read by the same consumer code.
        sql.Append("SELECT ")
        sql.Append("A.SashihikiShikyu SashihikiShikyuA,         ")        '差引支給額（賞与）
        sql.Append("A.Shikyubi ShikyubiA,         ")                      '支給日（賞与）
        sql.Append("A.ShainCode ShainCodeA,         ")                    '社員コード（賞与）
        sql.Append("A.Tsuki TsukiA,         ")                            '月(賞与)
        sql.Append("A.Kai KaiA,         ")                                '回(賞与)
        sql.Append("A.JigyoshoCode JigyoshoCodeA,         ")              '事業所コード(賞与)
        sql.Append("A.BukaCode BukaCodeA,         ")                      '部課コード(賞与)
        sql.Append("A.ShainCode ShainCodeA,         ")                    '社員コード(賞与)
        sql.Append("A.ShiharaiKbn ShiharaiKbnA,         ")                '支払区分(賞与)
        sql.Append("A.KanriID KanriIDA, ")                        '管理ID
        ' M_NkyFurikomiBank is not joined here, so the KA/BA bank-master columns are Null literals
        ' that only keep the column set identical.
        sql.Append("Null FurikomiBankIDKA,   ")                     'レコード制御( 新規 )   [201602]
        sql.Append("Null BankCodeKA,        ")                           'レコード制御( 新規 )   [201602]
        sql.Append("Null BankNameKA,        ")                           'レコード制御( 新規 )   [201602]
        sql.Append("Null ShitenNameKA,        ")                         'レコード制御( 新規 )   [201602]
        sql.Append("Null KozaShubetsuKA,        ")                       'レコード制御( 新規 )   [201602]
        sql.Append("Null KozaCodeKA, ")                           'レコード制御( 新規 )   [201602]
        sql.Append("Null KomonsakiNameBA, ")                     'レコード制御( 新規 )   [201602]
        sql.Append("Null KomonsakiNameFuriganaBA, ")             'レコード制御( 新規 )   [201703]
        sql.Append("KozaA.BankCode KozaABankCode, ")             'レコード制御( 新規 )   [201602]
        sql.Append("BankB.BankCode BankCodeB, ")                 '手入力の場合は1（銀行名）   [201602]
        sql.Append("BankC.BankCode BankCodeC, ")                 '手入力の場合は1（銀行名）   [201602]
        sql.Append("BankB.FurikomiBankID FurikomiBankIDKB, ")    'レコード制御( 新規 )   [201602]'
        sql.Append("BankC.FurikomiBankID FurikomiBankIDKC, ")    'レコード制御( 新規 )   [201602]'
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.FurikomiKozaID ELSE BankC.FurikomiKozaID END FurikomiKozaIDKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankName ELSE BankC.BankName END BankNameKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankNameFurigana ELSE BankC.BankNameFurigana END BankNameFuriganaKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenCode ELSE BankC.ShitenCode END ShitenCodeKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenName ELSE  BankC.ShitenName END ShitenNameKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaShubetsu ELSE BankC.KozaShubetsu END KozaShubetsuKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaCode ELSE BankC.KozaCode END KozaCodeKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenNameFurigana ELSE BankC.ShitenNameFurigana END ShitenNameFuriganaKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaName ELSE BankC.KozaName END KozaNameKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaNameFurigana ELSE BankC.KozaNameFurigana END KozaNameFuriganaKC, ")    'レコード制御( 新規 )   [201602]
        sql.Append("BankC.Furikomi FurikomiKC, ")                '振込指定区分  'レコード制御( 新規 )   [201602]
        sql.Append("A.ShainName ShainName, ")                    '氏名
        sql.Append("A.KanriID KanriID ")                         '管理ID
        sql.Append("FROM T_NkyShoyoMeisai A  ")
        ' Same KozaA join as the other method, but with no bank master join, so rows are not
        ' dropped for lacking a valid M_NkyFurikomiBank row.
        sql.Append("	INNER JOIN M_NkyShainFurikomiKoza KozaA ")
        sql.Append("		ON A.JimushoID = KozaA.JimushoID ")
        sql.Append("		AND A.NaibuID = KozaA.NaibuID ")
        sql.Append("		AND A.KanriID = KozaA.KanriID ")
        sql.Append("		AND KozaA.KyuyoShoyoKbn = '2' ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN KozaA.StartYmd AND KozaA.EndYmd)   ") 'レコード制御( 追加 )   [201703]
        sql.Append("		AND KozaA.BankCode is not null ")
        ' Slot joins identical to the other method; the CASE columns therefore resolve in the same
        ' way.
        sql.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankB ")
        sql.Append("	ON KozaA.JimushoID = BankB.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = BankB.NaibuID ")
        sql.Append("		AND KozaA.KanriID = BankB.KanriID ")
        sql.Append("		AND BankB.KyuyoShoyoKbn = '2' ")
        sql.Append("		AND BankB.FurikomiKozaID = '1' ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankB.StartYmd AND BankB.EndYmd)   ") 'レコード制御( 追加 )   [201703]
        sql.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankC ")
        sql.Append("	ON KozaA.JimushoID = BankC.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = BankC.NaibuID ")
        sql.Append("		AND KozaA.KanriID = BankC.KanriID ")
        sql.Append("		AND BankC.KyuyoShoyoKbn = '2' ")
        sql.Append("		AND BankC.FurikomiKozaID = '2' ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankC.StartYmd AND BankC.EndYmd)   ") 'レコード制御( 追加 )   [201703]
        sql.Append("  WHERE A.JimushoID = @JimushoID ")
        params.Add("@JimushoID", jimushoID)
        sql.Append("  AND A.NaibuID = @NaibuID ")                                                'レコード制御( 追加 )   [201603]
        params.Add("@NaibuID", naibuID)
        sql.Append("  AND A.SashihikiShikyu > 0 ")                                               'レコード制御( 追加 )   [201603]
        sql.Append("  AND A.Tsuki = 0 ")                                                         'レコード制御( 追加 )   [201603]
        '回
        If String.Empty.Equals(kai) = False Then
            sql.Append("  AND A.Kai = @Kai ")
            params.Add("@Kai", kai)
        End If
        '支給日
        If String.Empty.Equals(sikyuubi) = False Then
            sql.Append("  AND A.Shikyubi = @Sikyuubi ")
            params.Add("@Sikyuubi", sikyuubi)
        End If
        '支払区分
        sql.Append("  AND A.ShiharaiKbn = '1' ")
        '振込銀行
        sql.Append("  AND BankC.BankCode = @BankCode ")
        ' This condition is always added, even when gwBankCode is empty. Because NULL = @BankCode
        ' is never true, it also drops rows whose employee has no valid slot '2' row, effectively
        ' making the BankC LEFT JOIN an inner one.
        params.Add("@BankCode", gwBankCode)
        '個別指定 SQL作成
        If "1".Equals(nkySelectCustomInfo.Kobetsu) = True Then
            '個別指定
            If String.Empty.Equals(nkySelectCustomInfo.JigyoshoFrom) = False Then
                '事業所（From）
                sql.Append("  AND A.JigyoshoCode >= @JigyoshoFrom")
                params.Add("@JigyoshoFrom", nkySelectCustomInfo.JigyoshoFrom)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.JigyoshoTo) = False Then
                '事業所（To）
                sql.Append("  AND A.JigyoshoCode <= @JigyoshoTo")
                params.Add("@JigyoshoTo", nkySelectCustomInfo.JigyoshoTo)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.BukaCodeFrom) = False Then
                '部課（From）
                sql.Append("  AND A.BukaCode >= @BukaCodeFrom")
                params.Add("@BukaCodeFrom", nkySelectCustomInfo.BukaCodeFrom)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.BukaCodeTo) = False Then
                '部課（To）
                sql.Append("  AND A.BukaCode <= @BukaCodeTo")
                params.Add("@BukaCodeTo", nkySelectCustomInfo.BukaCodeTo)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.ShainFrom) = False Then
                '対象社員（From）
                sql.Append("  AND A.ShainCode >= @ShainFrom")
                params.Add("@ShainFrom", nkySelectCustomInfo.ShainFrom)
            End If
            If String.Empty.Equals(nkySelectCustomInfo.ShainTo) = False Then
                '対象社員（To）
                sql.Append("  AND A.ShainCode <= @ShainTo")
                params.Add("@ShainTo", nkySelectCustomInfo.ShainTo)
            End If
        End If
        ' Same pick-list construction as the other method: an empty array gives " 1 = 0" and
        ' returns no rows.
        If "2".Equals(nkySelectCustomInfo.Kobetsu) = True AndAlso nkySelectCustomInfo.SelectList IsNot Nothing Then
            '選択指定
            sql.Append("  AND (")
            If nkySelectCustomInfo.SelectList.Length = 0 Then sql.Append(" 1 = 0")
            For i As Integer = 0 To nkySelectCustomInfo.SelectList.Length - 1
                If i = nkySelectCustomInfo.SelectList.Length - 1 Then
                    sql.Append(" A.KanriID = @SelectList" + NullReplace.NStr(i))
                Else
                    sql.Append(" A.KanriID = @SelectList" + NullReplace.NStr(i) + " OR ")
                End If
                params.Add("@SelectList" + NullReplace.NStr(i), nkySelectCustomInfo.SelectList(i))
            Next
            sql.Append(")")
        End If
        sql.Append(" ORDER BY ")
        sql.Append(" A.ShainCode ASC ")    '社員コード昇順

        Dim queryStr As String = sql.ToString
        ' Both overloads receive the same factory, so each method returns a DataSet built by
        ' GetShoyoFBDataDataSet.
        If con Is Nothing Then
            Return ExecSelect(queryStr, params, AddressOf GetShoyoFBDataDataSet, dataVersion)
        Else
            Return ExecSelect(con, trans, queryStr, params, AddressOf GetShoyoFBDataDataSet, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与FBデータ作成結果データセット取得
    ''' </summary>
    ''' <returns>賞与FBデータ作成結果データセット</returns>
    ''' <remarks></remarks>
    Private Function GetShoyoFBDataDataSet() As DataSet
        ' Returns a new DataSet holding a single empty table named ShoyoFBDataTbl; a fresh
        ' instance is built on every call.
        Dim shoyoFBDataDs As New DataSet
        shoyoFBDataDs.Tables.Add("ShoyoFBDataTbl")

        Return shoyoFBDataDs
    End Function

End Class
