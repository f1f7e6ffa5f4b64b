' Reads salary payment rows that are to be paid by bank transfer and returns them as a DataSet,
' together with the employee's transfer account details and the transfer bank master record. Two
' public queries share the same column list and join shape. Each one appends SQL text and adds the
' matching parameter to the collection at the same point, so every placeholder in the finished
' statement has a bound value. Both queries end by passing the statement to the inherited
' ExecSelect, along with GetKyuyoFBDataDataSet as the factory for the DataSet that receives the
' rows.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Data access class for the transfer data read. It inherits the ExecSelect overloads from DacBase
''' and keeps no state between calls, so each query builds its SQL and parameters from scratch.
''' </summary>
<ClassVersionAttribute("1.5.0")> _
Public Class NkyKyuyoFBDataDac
    Inherits Framework.DataAccess.DacBase
    ''' <summary>
    ''' Builds and runs the main transfer query. Pay rows (A) are joined to the employee's matching
    ''' account row (KozaA), the bank master it points to (Furikomi), and the employee's account
    ''' rows whose FurikomiKozaID is '1' (BankB) and '2' (BankC). nkyCommonSelectCustomInfo is
    ''' dereferenced without a check, so it must not be Nothing. GyomuDate is not used in the SQL.
    ''' </summary>
    Public Function SelectKyuyoFBDataInfo(ByVal JimushoID As String, _
                                              ByVal NaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                              ByVal Tsuki As String, _
                                              ByVal Sikyuubi As String, _
                                              ByVal FurikomiBankID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Each condition below adds its parameter right beside its SQL fragment, so a placeholder
        ' never appears without a value or the other way round.
        Dim arrDbParams As New Framework.DataAccess.DacBase.ParameterCollection

        Dim strSQL As New StringBuilder
        ' The alias suffix shows where each value comes from: A for pay rows, KA/BA for the joined
        ' bank master, KB for BankB, and KC/KozaA for BankC or the account chosen by the CASE
        ' columns.
        strSQL.Append("SELECT ")
        strSQL.Append("A.SashihikiShikyu SashihikiShikyuA,         ")
        strSQL.Append("A.Shikyubi ShikyubiA,         ")
        strSQL.Append("A.ShainCode ShainCodeA,         ")
        strSQL.Append("A.Tsuki TsukiA,         ")
        strSQL.Append("A.Kai KaiA,         ")
        strSQL.Append("A.JigyoshoCode JigyoshoCodeA,         ")
        strSQL.Append("A.BukaCode BukaCodeA,         ")
        strSQL.Append("A.ShainCode ShainCodeA,         ")
        strSQL.Append("A.ShiharaiKbn ShiharaiKbnA,         ")
        strSQL.Append("A.KanriID KanriIDA, ")
        strSQL.Append("Furikomi.FurikomiBankID FurikomiBankIDKA,   ")
        strSQL.Append("Furikomi.BankCode BankCodeKA,        ")
        strSQL.Append("Furikomi.BankName BankNameKA,        ")
        strSQL.Append("Furikomi.ShitenName ShitenNameKA,        ")
        strSQL.Append("Furikomi.KozaShubetsu KozaShubetsuKA,        ")
        strSQL.Append("Furikomi.KozaCode KozaCodeKA, ")
        strSQL.Append("Furikomi.KomonsakiName KomonsakiNameBA, ")
        strSQL.Append("Furikomi.KomonsakiNameFurigana KomonsakiNameFuriganaBA, ")
        strSQL.Append("KozaA.BankCode KozaABankCode, ")
        strSQL.Append("BankB.BankCode BankCodeB, ")
        strSQL.Append("BankC.BankCode BankCodeC, ")
        strSQL.Append("BankB.FurikomiBankID FurikomiBankIDKB, ")
        strSQL.Append("BankC.FurikomiBankID FurikomiBankIDKC, ")
        ' Every CASE picks BankB's value when KozaA's FurikomiKozaID equals BankB's (BankB is
        ' fixed at '1'), and otherwise BankC's. For example, a KozaA row with ID '2' gives BankC
        ' values. If no BankB row joined, the comparison against NULL is not true, so BankC is
        ' used.
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.FurikomiKozaID ELSE BankC.FurikomiKozaID END FurikomiKozaIDKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankName ELSE BankC.BankName END BankNameKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankNameFurigana ELSE BankC.BankNameFurigana END BankNameFuriganaKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenCode ELSE BankC.ShitenCode END ShitenCodeKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenName ELSE  BankC.ShitenName END ShitenNameKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaShubetsu ELSE BankC.KozaShubetsu END KozaShubetsuKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaCode ELSE BankC.KozaCode END KozaCodeKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenNameFurigana ELSE BankC.ShitenNameFurigana END ShitenNameFuriganaKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaName ELSE BankC.KozaName END KozaNameKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaNameFurigana ELSE BankC.KozaNameFurigana END KozaNameFuriganaKC, ")
        ' Unlike the CASE columns, FurikomiKC always comes from BankC, so it is NULL when the
        ' employee has no BankC row in range.
        strSQL.Append("BankC.Furikomi FurikomiKC, ")
        strSQL.Append("A.ShainName ShainName, ")
        strSQL.Append("A.KanriID KanriID ")
        strSQL.Append("FROM T_NkyKyuyoMeisai A  ")
        ' Inner join, so pay rows with no account row in effect on the pay date, or with a NULL
        ' BankCode, are dropped. Each KozaA row that matches produces its own result row. Style
        ' 112 turns Shikyubi into eight-character yyyymmdd text, and BETWEEN compares that text
        ' inclusively with StartYmd and EndYmd, so those columns must use the same format.
        strSQL.Append("	INNER JOIN M_NkyShainFurikomiKoza KozaA ")
        strSQL.Append("		ON A.JimushoID = KozaA.JimushoID ")
        strSQL.Append("		AND A.NaibuID = KozaA.NaibuID ")
        strSQL.Append("		AND A.KanriID = KozaA.KanriID ")
        strSQL.Append("		AND KozaA.KyuyoShoyoKbn = '1' ")
        strSQL.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN KozaA.StartYmd AND KozaA.EndYmd)   ")
        strSQL.Append("		AND KozaA.BankCode is not null ")
        ' Also an inner join: the bank master row must be in effect on the same pay date, or the
        ' pay row is excluded.
        strSQL.Append("	INNER JOIN M_NkyFurikomiBank Furikomi ")
        strSQL.Append("		ON KozaA.JimushoID = Furikomi.JimushoID ")
        strSQL.Append("		AND KozaA.NaibuID = Furikomi.NaibuID ")
        strSQL.Append("		AND KozaA.FurikomiBankID = Furikomi.FurikomiBankID ")
        strSQL.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN Furikomi.StartYmd AND Furikomi.EndYmd)   ")
        ' Left join, so a missing BankB row leaves its columns NULL instead of removing the pay
        ' row.
        strSQL.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankB ")
        strSQL.Append("	ON KozaA.JimushoID = BankB.JimushoID ")
        strSQL.Append("		AND KozaA.NaibuID = BankB.NaibuID ")
        strSQL.Append("		AND KozaA.KanriID = BankB.KanriID ")
        strSQL.Append("		AND BankB.KyuyoShoyoKbn = '1' ")
        strSQL.Append("		AND BankB.FurikomiKozaID = '1' ")
        strSQL.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankB.StartYmd AND BankB.EndYmd)   ")
        ' Same as BankB but for account ID '2'. Its columns are NULL when the employee has no such
        ' row in effect on the pay date.
        strSQL.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankC ")
        strSQL.Append("	ON KozaA.JimushoID = BankC.JimushoID ")
        strSQL.Append("		AND KozaA.NaibuID = BankC.NaibuID ")
        strSQL.Append("		AND KozaA.KanriID = BankC.KanriID ")
        strSQL.Append("		AND BankC.KyuyoShoyoKbn = '1' ")
        strSQL.Append("		AND BankC.FurikomiKozaID = '2' ")
        strSQL.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankC.StartYmd AND BankC.EndYmd)   ")
        ' Office and internal ID are always bound. They scope every read to one office and one
        ' client.
        strSQL.Append("  WHERE A.JimushoID = @JimushoID ")
        arrDbParams.Add("@JimushoID", JimushoID)
        strSQL.Append("  AND A.NaibuID = @NaibuID ")
        arrDbParams.Add("@NaibuID", NaibuID)
        ' Only pay rows with a positive net amount are returned. This condition, Kai = 1 and
        ' ShiharaiKbn = '1' are fixed and cannot be switched off by callers.
        strSQL.Append("  AND A.SashihikiShikyu > 0 ")
        ' Only an exact empty string skips this filter. String.Empty.Equals(Nothing) is False, so
        ' Nothing still adds the condition with a Nothing value.
        If String.Empty.Equals(Tsuki) = False Then
            strSQL.Append("  AND A.Tsuki = @Tsuki ")
            arrDbParams.Add("@Tsuki", Tsuki)
        End If
        strSQL.Append("  AND A.Kai = 1 ")
        If String.Empty.Equals(Sikyuubi) = False Then
            strSQL.Append("  AND A.Shikyubi = @Sikyuubi ")
            arrDbParams.Add("@Sikyuubi", Sikyuubi)
        End If
        strSQL.Append("  AND A.ShiharaiKbn = '1' ")
        ' The bank filter applies to the joined master row (Furikomi), not to BankB or BankC.
        If String.Empty.Equals(FurikomiBankID) = False Then
            strSQL.Append("  AND Furikomi.FurikomiBankID = @FurikomiBankID ")
            arrDbParams.Add("@FurikomiBankID", FurikomiBankID)
        End If

        ' When Kobetsu is "1", each From/To bound is independent and inclusive, and an empty bound
        ' leaves that side open. These fragments have no trailing space, but the next fragment
        ' starts with spaces, so the statement stays valid.
        If "1".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then
            If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) = False Then
                strSQL.Append("  AND A.JigyoshoCode >= @JigyoshoFrom")
                arrDbParams.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) = False Then
                strSQL.Append("  AND A.JigyoshoCode <= @JigyoshoTo")
                arrDbParams.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) = False Then
                strSQL.Append("  AND A.BukaCode >= @BukaCodeFrom")
                arrDbParams.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) = False Then
                strSQL.Append("  AND A.BukaCode <= @BukaCodeTo")
                arrDbParams.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) = False Then
                strSQL.Append("  AND A.ShainCode >= @ShainFrom")
                arrDbParams.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) = False Then
                strSQL.Append("  AND A.ShainCode <= @ShainTo")
                arrDbParams.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo)
            End If
        End If

        ' When Kobetsu is "2" and a list is given, the rows are limited to the listed KanriID
        ' values. Any other Kobetsu value adds no selection filter at all.
        If "2".Equals(nkyCommonSelectCustomInfo.Kobetsu) AndAlso Not nkyCommonSelectCustomInfo.SelectList Is Nothing Then
            strSQL.Append("  AND A.KanriID in (")
            ' One placeholder is made per list entry, with a comma after every one but the last.
            ' The same name, built from the index through NullReplace.NStr, is used for both the
            ' SQL text and the parameter, so they stay paired. Three entries give three
            ' placeholders and two commas.
            For i As Integer = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                If i = nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                    strSQL.Append("@SelectList" + NullReplace.NStr(i))
                Else
                    strSQL.Append("@SelectList" + NullReplace.NStr(i) + ",")
                End If

                arrDbParams.Add("@SelectList" + NullReplace.NStr(i), nkyCommonSelectCustomInfo.SelectList(i))
            Next
            ' An empty list gives "IN (NULL)", which is never true, so an empty selection returns
            ' no rows rather than all of them.
            If nkyCommonSelectCustomInfo.SelectList.Length = 0 Then strSQL.Append("NULL")
            strSQL.Append(")")
        End If

        ' Results come back in ascending employee code order. Rows for one employee with several
        ' matching accounts stay next to each other.
        strSQL.Append(" ORDER BY ")
        strSQL.Append(" A.ShainCode ASC ")

        Dim strSQLString As String = strSQL.ToString()
        ' With no connection, the overload without connection or transaction is used. Otherwise
        ' the query runs on the caller's connection and transaction. DataVersion is passed through
        ' unchanged either way.
        If con Is Nothing Then
            Return ExecSelect(strSQLString, arrDbParams, AddressOf GetKyuyoFBDataDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQLString, arrDbParams, AddressOf GetKyuyoFBDataDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    '''  金支払FBデータ出力(振込依頼人コード・出力対象抽出分)
    ''' </summary>
    ''' <param name="jimushoID">SQL文に使用する値</param>
    ''' <param name="naibuID">SQL文に使用する値</param>
    ''' <param name="gyomuDate">SQL文に使用する値</param>
    ''' <param name="nkyCommonSelectCustomInfo">SQL文に使用する値</param>
    ''' <param name="tsuki">SQL文に使用する値</param>
    ''' <param name="sikyuubi">SQL文に使用する値</param>
    ''' <param name="gwBankCode">SQL文に使用する値</param>
    ''' <param name="con">SqlClient.SqlConnection</param>
    ''' <param name="trans">SqlClient.SqlTransaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>DataSet（KyuyoFBDataTbl）</returns>
    ''' <remarks>ＳＱＬを発行し、データを検索して返す。</remarks>
    Public Function SelectKyuyoFBDataInfoShikinIdo(ByVal jimushoID As String, _
                                                    ByVal naibuID As Integer, _
                                                    ByVal gyomuDate As String, _
                                                    ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                                    ByVal tsuki As String, _
                                                    ByVal sikyuubi As String, _
                                                    ByVal gwBankCode As String, _
                                                    Optional ByVal con As SqlConnection = Nothing, _
                                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                                    Optional ByVal dataVersion As Integer = 0) As DataSet
        ' Same query shape as SelectKyuyoFBDataInfo, but without the bank master join. The rows
        ' are filtered by BankC's bank code instead, and the bank master columns are returned as
        ' NULL.
        Dim paramInfo As New Framework.DataAccess.DacBase.ParameterCollection
        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append("SELECT ")
        strSQL.Append("A.SashihikiShikyu SashihikiShikyuA,         ")
        strSQL.Append("A.Shikyubi ShikyubiA,         ")
        strSQL.Append("A.ShainCode ShainCodeA,         ")
        strSQL.Append("A.Tsuki TsukiA,         ")
        strSQL.Append("A.Kai KaiA,         ")
        strSQL.Append("A.JigyoshoCode JigyoshoCodeA,         ")
        strSQL.Append("A.BukaCode BukaCodeA,         ")
        strSQL.Append("A.ShainCode ShainCodeA,         ")
        strSQL.Append("A.ShiharaiKbn ShiharaiKbnA,         ")
        strSQL.Append("A.KanriID KanriIDA, ")
        ' NULL placeholders keep the same column names as the main query, so both results fill
        ' KyuyoFBDataTbl with one layout.
        strSQL.Append("NULL AS FurikomiBankIDKA,   ")
        strSQL.Append("NULL AS BankCodeKA,        ")
        strSQL.Append("NULL AS BankNameKA,        ")
        strSQL.Append("NULL AS ShitenNameKA,        ")
        strSQL.Append("NULL AS KozaShubetsuKA,        ")
        strSQL.Append("NULL AS KozaCodeKA, ")
        strSQL.Append("NULL AS KomonsakiNameBA, ")
        strSQL.Append("NULL AS KomonsakiNameFuriganaBA, ")
        strSQL.Append("KozaA.BankCode KozaABankCode, ")
        strSQL.Append("BankB.BankCode BankCodeB, ")
        strSQL.Append("BankC.BankCode BankCodeC, ")
        strSQL.Append("BankB.FurikomiBankID FurikomiBankIDKB, ")
        strSQL.Append("BankC.FurikomiBankID FurikomiBankIDKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.FurikomiKozaID ELSE BankC.FurikomiKozaID END FurikomiKozaIDKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankName ELSE BankC.BankName END BankNameKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankNameFurigana ELSE BankC.BankNameFurigana END BankNameFuriganaKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenCode ELSE BankC.ShitenCode END ShitenCodeKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenName ELSE  BankC.ShitenName END ShitenNameKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaShubetsu ELSE BankC.KozaShubetsu END KozaShubetsuKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaCode ELSE BankC.KozaCode END KozaCodeKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenNameFurigana ELSE BankC.ShitenNameFurigana END ShitenNameFuriganaKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaName ELSE BankC.KozaName END KozaNameKC, ")
        strSQL.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaNameFurigana ELSE BankC.KozaNameFurigana END KozaNameFuriganaKC, ")
        strSQL.Append("BankC.Furikomi FurikomiKC, ")
        strSQL.Append("A.ShainName ShainName, ")
        strSQL.Append("A.KanriID KanriID ")
        strSQL.Append("FROM T_NkyKyuyoMeisai A  ")
        strSQL.Append("	INNER JOIN M_NkyShainFurikomiKoza KozaA ")
        strSQL.Append("		ON A.JimushoID = KozaA.JimushoID ")
        strSQL.Append("		AND A.NaibuID = KozaA.NaibuID ")
        strSQL.Append("		AND A.KanriID = KozaA.KanriID ")
        strSQL.Append("		AND KozaA.KyuyoShoyoKbn = '1' ")
        strSQL.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN KozaA.StartYmd AND KozaA.EndYmd)   ")
        strSQL.Append("		AND KozaA.BankCode is not null ")
        ' BankB and BankC are joined exactly as in the main query, and the CASE columns above
        ' choose between them in the same way.
        strSQL.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankB ")
        strSQL.Append("	ON KozaA.JimushoID = BankB.JimushoID ")
        strSQL.Append("		AND KozaA.NaibuID = BankB.NaibuID ")
        strSQL.Append("		AND KozaA.KanriID = BankB.KanriID ")
        strSQL.Append("		AND BankB.KyuyoShoyoKbn = '1' ")
        strSQL.Append("		AND BankB.FurikomiKozaID = '1' ")
        strSQL.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankB.StartYmd AND BankB.EndYmd)   ")
        strSQL.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankC ")
        strSQL.Append("	ON KozaA.JimushoID = BankC.JimushoID ")
        strSQL.Append("		AND KozaA.NaibuID = BankC.NaibuID ")
        strSQL.Append("		AND KozaA.KanriID = BankC.KanriID ")
        strSQL.Append("		AND BankC.KyuyoShoyoKbn = '1' ")
        strSQL.Append("		AND BankC.FurikomiKozaID = '2' ")
        strSQL.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankC.StartYmd AND BankC.EndYmd)   ")
        strSQL.Append("  WHERE A.JimushoID = @JimushoID ")
        paramInfo.Add("@JimushoID", jimushoID)
        strSQL.Append("  AND A.NaibuID = @NaibuID ")
        paramInfo.Add("@NaibuID", naibuID)
        strSQL.Append("  AND A.SashihikiShikyu > 0 ")
        ' Tsuki and sikyuubi follow the same empty-string rule as the main query: Nothing still
        ' adds the condition.
        If String.Empty.Equals(tsuki) = False Then
            strSQL.Append("  AND A.Tsuki = @Tsuki ")
            paramInfo.Add("@Tsuki", tsuki)
        End If
        strSQL.Append("  AND A.Kai = 1 ")
        If String.Empty.Equals(sikyuubi) = False Then
            strSQL.Append("  AND A.Shikyubi = @Sikyuubi ")
            paramInfo.Add("@Sikyuubi", sikyuubi)
        End If
        strSQL.Append("  AND A.ShiharaiKbn = '1' ")
        ' Comparing a BankC column in WHERE drops every row where BankC did not join, because NULL
        ' never equals the parameter. In effect, the left join becomes an inner one. The condition
        ' is added whatever gwBankCode holds, including an empty string.
        strSQL.Append("  AND BankC.BankCode = @BankCode ")
        paramInfo.Add("@BankCode", gwBankCode)

        ' 個別指定
        If "1".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then
            If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) = False Then
                strSQL.Append("  AND A.JigyoshoCode >= @JigyoshoFrom")
                paramInfo.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) = False Then
                strSQL.Append("  AND A.JigyoshoCode <= @JigyoshoTo")
                paramInfo.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) = False Then
                strSQL.Append("  AND A.BukaCode >= @BukaCodeFrom")
                paramInfo.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) = False Then
                strSQL.Append("  AND A.BukaCode <= @BukaCodeTo")
                paramInfo.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) = False Then
                strSQL.Append("  AND A.ShainCode >= @ShainFrom")
                paramInfo.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom)
            End If
            If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) = False Then
                strSQL.Append("  AND A.ShainCode <= @ShainTo")
                paramInfo.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo)
            End If
        End If

        ' Same list handling as the main query. An empty list produces "IN (NULL)" and returns no
        ' rows.
        If "2".Equals(nkyCommonSelectCustomInfo.Kobetsu) AndAlso Not nkyCommonSelectCustomInfo.SelectList Is Nothing Then
            strSQL.Append("  AND A.KanriID in (")
            For i As Integer = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                If i = nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                    strSQL.Append("@SelectList" + NullReplace.NStr(i))
                Else
                    strSQL.Append("@SelectList" + NullReplace.NStr(i) + ",")
                End If

                paramInfo.Add("@SelectList" + NullReplace.NStr(i), nkyCommonSelectCustomInfo.SelectList(i))
            Next
            If nkyCommonSelectCustomInfo.SelectList.Length = 0 Then strSQL.Append("NULL")
            strSQL.Append(")")
        End If

        strSQL.Append(" ORDER BY ")
        strSQL.Append(" A.ShainCode ASC ")

        Dim strSQLString As String = strSQL.ToString()
        ' Connection handling matches the main query, with dataVersion passed through.
        If con Is Nothing Then
            Return ExecSelect(strSQLString, paramInfo, AddressOf GetKyuyoFBDataDataSet, dataVersion)
        Else
            Return ExecSelect(con, trans, strSQLString, paramInfo, AddressOf GetKyuyoFBDataDataSet, dataVersion)
        End If
    End Function

#Region " ダウンロード用評価関数 "
    ''' <summary>
    ''' Passed to ExecSelect as a delegate to create the receiving DataSet. The single table is
    ''' named KyuyoFBDataTbl, and DataSet.Merge in callers matches tables by that name.
    ''' </summary>
    Private Function GetKyuyoFBDataDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KyuyoFBDataTbl")
        Return ds
    End Function
#End Region
End Class
