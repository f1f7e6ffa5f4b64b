' Selects the T_NkyShoyoMeisai detail rows to be paid by transfer for one JimushoID and NaibuID,
' with the employee's transfer accounts and the bank master row valid on each payment date. The
' SQL text and its parameter collection grow side by side, so each optional filter adds both its
' condition and its parameter, or neither. Some filters come from plain arguments. Others come
' from nkyCommonSelectCustomInfo, whose Kobetsu value chooses a code-range filter, a KanriID list
' filter or none. The statement runs through the inherited ExecSelect, which gets
' GetShoyoFurikomiIraiOutputDataSet as the factory for the DataSet it returns.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' -----------------------------------------------------------------------------
''' <summary>
''' 賞与振込依頼書用データの取得クラス
''' </summary>
''' <remarks>
''' </remarks>
''' <history>
''' 	2012/02/27	新規
''' </history>
''' -----------------------------------------------------------------------------
<ClassVersionAttribute("1.5.0")> _
Public Class NkyShoyoFurikomiOutputDac
    Inherits DacBase

    Sub New()

    End Sub

#Region "賞与振込依頼書用データの取得"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与振込依頼書用情報を取得するのに必要なデータをDBからSELECTする
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <returns>検索処理結果</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 	2012/02/27	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function SelectShoyoFurikomiIraiOutputInfo(ByVal JimushoID As String, _
                                                    ByVal NaibuID As Integer, _
                                                    ByVal GyomuDate As String, _
                                                    ByVal nkyCommonSelectCustomInfo As Data.NkyCommonSelectCustomInfo, _
                                                    ByVal Kai As String, _
                                                    ByVal SikyuubiFrom As String, _
                                                    ByVal SikyuubiTo As String, _
                                                    ByVal BankCodeFrom As String, _
                                                    ByVal BankCodeTo As String, _
                                                    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                                    Optional ByVal DataVersion As Integer = 0 _
                                                    ) As DataSet

        ' Every placeholder appended to sql needs a matching prmc.Add, or SQL Server rejects the
        ' statement for an undeclared variable.
        Dim prmc As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' These aliases become the column names of the returned table, so any code that reads
        ' FurikomiIraiOutputTbl by column name has to change with them.
        sql.Append("SELECT ")
        sql.Append("A.SashihikiShikyu SashihikiShikyuA,         ")        '明細.差引支給額
        sql.Append("A.Shikyubi ShikyubiA,         ")        '明細.支給日
        sql.Append("A.ShainCode ShainCodeA,         ")        '明細.社員ＣＤ
        sql.Append("A.Tsuki TsukiA,         ")        '明細.月
        sql.Append("A.Kai KaiA,         ")        '明細.回
        sql.Append("A.JigyoshoCode JigyoshoCodeA,         ")        '明細.事業所ＣＤ
        sql.Append("A.BukaCode BukaCodeA,         ")        '明細.部課ＣＤ
        sql.Append("A.ShainCode ShainCodeA,         ")        '明細.社員ＣＤ
        sql.Append("A.ShiharaiKbn ShiharaiKbnA,         ")        '明細.支払区分
        sql.Append("A.KanriID KanriIDA, ")       '明細.管理ID
        sql.Append("Furikomi.FurikomiBankID FurikomiBankIDKA,   ")   '金融機関マスタ.振込銀行ID
        sql.Append("Furikomi.BankCode BankCodeKA,        ")        '金融機関マスタ.銀行コード
        sql.Append("Furikomi.BankName BankNameKA,        ")        '金融機関マスタ.銀行名
        sql.Append("Furikomi.ShitenName ShitenNameKA,        ")        '金融機関マスタ.支店名
        sql.Append("Furikomi.KozaShubetsu KozaShubetsuKA,        ")        '金融機関マスタ.口座種別
        sql.Append("Furikomi.KozaCode KozaCodeKA, ")        '金融機関マスタ.口座ＣＤ
        sql.Append("Furikomi.KomonsakiName KomonsakiNameBA, ")  '顧問先.顧問先名
        sql.Append("Furikomi.KomonsakiNameFurigana KomonsakiNameFuriganaBA, ")  'コード23　顧問先.顧問先名（フリガナ）
        sql.Append("KozaA.BankCode KozaABankCode, ")  'コード25　社員振込口座.銀行コード

        sql.Append("BankB.BankCode BankCodeB, ")  '振込口座1
        sql.Append("BankC.BankCode BankCodeC, ")  '振込口座2
        sql.Append("BankB.FurikomiBankID FurikomiBankIDKB, ")   '金融機関マスタ.振込銀行ID    '振込口座1
        sql.Append("BankC.FurikomiBankID FurikomiBankIDKC, ")   '金融機関マスタ.振込銀行ID    '振込口座2
        ' Each CASE takes the account field from whichever of BankB or BankC has the same
        ' FurikomiKozaID as the KozaA row. Example: a KozaA row with FurikomiKozaID 1 equals
        ' BankB's 1, so BankB's value is used. A KozaA row with 2 differs from BankB's 1, so
        ' BankC's value is used. When the left join found no BankB row, the comparison is not true
        ' and BankC is used as well.
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.FurikomiKozaID ELSE BankC.FurikomiKozaID END FurikomiKozaIDKC, ")  'コード4　振込口座.振込口座ID
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankName ELSE BankC.BankName END BankNameKC, ")  'コード5　振込口座.銀行名
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenCode ELSE BankC.ShitenCode END ShitenCodeKC, ")  'コード6　振込口座.支店コード
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenName ELSE  BankC.ShitenName END ShitenNameKC, ")  'コード7　振込口座.支店名
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaShubetsu ELSE BankC.KozaShubetsu END KozaShubetsuKC, ")  'コード8　振込口座.口座種別
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaCode ELSE BankC.KozaCode END KozaCodeKC, ")  'コード9　振込口座.口座番号
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenNameFurigana ELSE BankC.ShitenNameFurigana END ShitenNameFuriganaKC, ")  'コード12　振込口座.支店名（フリガナ）
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaName ELSE BankC.KozaName END KozaNameKC, ")  'コード15　振込口座.口座名
        sql.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaNameFurigana ELSE BankC.KozaNameFurigana END KozaNameFuriganaKC, ")  'コード18　振込口座.口座名（フリガナ）
        sql.Append("BankC.Furikomi FurikomiKC, ")  'コード23　振込口座.振込金額

        sql.Append("A.ShainName ShainNameA, ")  'コード13　明細.社員名
        sql.Append("A.KanriID KanriIDA ")      '明細.管理ID

        ' A detail row appears once for each KozaA row that matches it. An employee with two
        ' accounts valid on the payment date therefore yields two result rows, and each row takes
        ' its own account's values through the CASE columns.
        sql.Append("FROM T_NkyShoyoMeisai A  ")      '明細

        '２）社員振込口座[KozaA]（コード25　社員振込口座.銀行コード　を取得）
        sql.Append("	INNER JOIN M_NkyShainFurikomiKoza KozaA ")
        ' Accounts are matched on JimushoID, NaibuID and KanriID. Because this is an inner join, a
        ' detail row with no matching account is left out of the result.
        sql.Append("		ON A.JimushoID = KozaA.JimushoID ")
        sql.Append("		AND A.NaibuID = KozaA.NaibuID ")
        sql.Append("		AND A.KanriID = KozaA.KanriID ")
        sql.Append("		AND KozaA.KyuyoShoyoKbn = '2' ")
        ' CONVERT style 112 turns Shikyubi into an eight-character yyyymmdd string, so it can be
        ' compared as text with StartYmd and EndYmd. Only accounts whose period contains the
        ' payment date, with both ends inclusive, are joined.
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN KozaA.StartYmd AND KozaA.EndYmd)   ")
        ' Accounts with a null BankCode never join. A detail row whose only accounts lack a bank
        ' code is therefore dropped.
        sql.Append("		AND KozaA.BankCode is not null ")

        '３）金融機関マスタ[Furikomi]（コード4　振込口座.振込口座ID　、コード5　振込口座.銀行名　を取得）
        sql.Append("	INNER JOIN M_NkyFurikomiBank Furikomi ")
        sql.Append("		ON KozaA.JimushoID = Furikomi.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = Furikomi.NaibuID ")
        sql.Append("		AND KozaA.FurikomiBankID = Furikomi.FurikomiBankID ")
        ' The bank master row is found through the FurikomiBankID on the employee account and must
        ' also be valid on the payment date. A detail row without such a bank row is dropped by
        ' the inner join.
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN Furikomi.StartYmd AND Furikomi.EndYmd)   ")

        '4) 社員振込口座[bankB]（コード 6から 10,「振込口座1」を取得）
        sql.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankB ")
        ' The left joins keep the detail row when account 1 or account 2 is missing, leaving that
        ' alias's columns null.
        sql.Append("	ON KozaA.JimushoID = BankB.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = BankB.NaibuID ")
        sql.Append("		AND KozaA.KanriID = BankB.KanriID ")
        sql.Append("		AND BankB.KyuyoShoyoKbn = '2' ")
        ' BankB and BankC repeat KozaA's JimushoID, NaibuID and KanriID match, the KyuyoShoyoKbn
        ' value and the date window. They differ only in the fixed FurikomiKozaID, '1' here and
        ' '2' for BankC.
        sql.Append("		AND BankB.FurikomiKozaID = '1' ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankB.StartYmd AND BankB.EndYmd)   ")

        '5) 社員振込口座[bankC]（コード 6から 10, 「振込口座2」を取得）
        sql.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankC ")
        sql.Append("	ON KozaA.JimushoID = BankC.JimushoID ")
        sql.Append("		AND KozaA.NaibuID = BankC.NaibuID ")
        sql.Append("		AND KozaA.KanriID = BankC.KanriID ")
        sql.Append("		AND BankC.KyuyoShoyoKbn = '2' ")
        sql.Append("		AND BankC.FurikomiKozaID = '2' ")
        sql.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankC.StartYmd AND BankC.EndYmd)   ")

        sql.Append("  WHERE A.JimushoID = @JimushoID ")
        prmc.Add("@JimushoID", JimushoID)
        sql.Append("  AND A.NaibuID = @NaibuID ")
        prmc.Add("@NaibuID", NaibuID)
        ' Only rows with a positive SashihikiShikyu are output, and every call also fixes Tsuki to
        ' 0 and ShiharaiKbn to '1'.
        sql.Append("  AND A.SashihikiShikyu > 0 ")
        sql.Append("  AND A.Tsuki = 0 ")
        ' Each optional filter is skipped only for an empty string. Nothing is not equal to
        ' String.Empty, so a Nothing argument still appends its condition and parameter. From and
        ' To bounds are independent, so giving only one bound makes an open-ended range.
        If Not String.Empty.Equals(Kai) Then
            sql.Append("  AND A.Kai = @Kai ")
            prmc.Add("@Kai", Kai)
        End If
        If Not String.Empty.Equals(SikyuubiFrom) Then
            sql.Append("  AND A.Shikyubi >= @SikyuubiFrom ")
            prmc.Add("@SikyuubiFrom", SikyuubiFrom)
        End If
        If Not String.Empty.Equals(SikyuubiTo) Then
            sql.Append("  AND A.Shikyubi <= @SikyuubiTo ")
            prmc.Add("@SikyuubiTo", SikyuubiTo)
        End If
        sql.Append("  AND A.ShiharaiKbn = '1' ")
        If Not String.Empty.Equals(BankCodeFrom) Then
            sql.Append("  AND Furikomi.BankCode >= @BankCodeFrom ")
            prmc.Add("@BankCodeFrom", BankCodeFrom)
        End If
        If Not String.Empty.Equals(BankCodeTo) Then
            sql.Append("  AND Furikomi.BankCode <= @BankCodeTo ")
            prmc.Add("@BankCodeTo", BankCodeTo)
        End If

        '個別選択(1 : 事業所、部課、社員をキーに抽出)の場合
        If "1".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) Then
                sql.Append("  AND A.JigyoshoCode >= @JigyoshoFrom")
                prmc.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom)
            End If
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) Then
                sql.Append("  AND A.JigyoshoCode <= @JigyoshoTo")
                prmc.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo)
            End If
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) Then
                sql.Append("  AND A.BukaCode >= @BukaCodeFrom")
                prmc.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom)
            End If
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) Then
                sql.Append("  AND A.BukaCode <= @BukaCodeTo")
                prmc.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo)
            End If
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) Then
                sql.Append("  AND A.ShainCode >= @ShainFrom")
                prmc.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom)
            End If
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) Then
                sql.Append("  AND A.ShainCode <= @ShainTo")
                prmc.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo)
            End If
        End If

        '個別選択(2 : 一覧から選択)の場合
        If "2".Equals(nkyCommonSelectCustomInfo.Kobetsu) AndAlso Not nkyCommonSelectCustomInfo.SelectList Is Nothing Then
            If 1 = nkyCommonSelectCustomInfo.SelectList.Length Then
                '対象データあり、ただし１件だけ
                sql.Append(" AND ( A.KanriID = @SelectList0 )")
                prmc.Add("@SelectList0", nkyCommonSelectCustomInfo.SelectList(0))
            ElseIf 1 < nkyCommonSelectCustomInfo.SelectList.Length Then
                '対象データあり、複数件
                sql.Append(" AND ( A.KanriID = @SelectList0")
                prmc.Add("@SelectList0", nkyCommonSelectCustomInfo.SelectList(0))
                ' Each KanriID gets its own numbered parameter. Example: three entries build AND (
                ' A.KanriID = @SelectList0 OR A.KanriID = @SelectList1 OR A.KanriID =
                ' @SelectList2), and the closing parenthesis is appended after the loop.
                For i As Integer = 1 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                    sql.Append(" OR A.KanriID = @SelectList" & Framework.Library.NullReplace.NStr(i))
                    prmc.Add("@SelectList" & Framework.Library.NullReplace.NStr(i), nkyCommonSelectCustomInfo.SelectList(i))
                Next
                sql.Append(")")
            End If
        End If

        ' Rows are grouped by bank master ID, then sorted by payment date, the employee account's
        ' bank and branch codes, and employee code.
        sql.Append(" ORDER BY ")
        sql.Append(" Furikomi.FurikomiBankID ASC, A.Shikyubi ASC, KozaA.BankCode ASC, KozaA.ShitenCode ASC, A.ShainCode ASC ")

        Dim sqlState As String
        sqlState = sql.ToString

        ' With no connection, the ExecSelect overload without one is used. Otherwise the caller's
        ' connection and transaction go to the overload that takes them. DataVersion is passed
        ' through unchanged either way.
        If con Is Nothing Then
            Return ExecSelect(sqlState, prmc, New GetDataSet(AddressOf GetShoyoFurikomiIraiOutputDataSet), DataVersion)
        Else
            Return ExecSelect(con, trans, sqlState, prmc, New GetDataSet(AddressOf GetShoyoFurikomiIraiOutputDataSet), DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Supplies the empty DataSet that ExecSelect receives through the GetDataSet delegate. It
    ''' holds one table, FurikomiIraiOutputTbl, and NkyShoyoFurikomiOutputResultDac merges the
    ''' filled result into ShoyoFurikomiOutputDataForPrint.
    ''' </summary>
    Private Function GetShoyoFurikomiIraiOutputDataSet() As DataSet
        Dim ds As New DataSet
        '賞与振込依頼書用テーブル
        ds.Tables.Add("FurikomiIraiOutputTbl")

        Return ds

    End Function

#End Region


End Class
