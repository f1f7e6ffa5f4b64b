' Builds and runs one query that lists salary transfer-request lines. Each line is a pay detail
' row joined to the employee's transfer account and to the payment-bank master, all valid on the
' payment date. A fixed base query is extended step by step with optional filters; each filter
' appends its SQL text and adds the matching named parameter in the same branch. The selection
' object then adds either range bounds or an explicit ID list. The query runs on the caller's
' connection and transaction when one is given, otherwise without them, and the result is shaped
' by a DataSet factory passed as a delegate.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Data.SqlClient

''' <summary>
''' 振込依頼出力データへのアクセスを行うDataAccess
''' </summary>
''' <remarks>振込依頼出力データへのアクセスを行う</remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.5.0")> _
Public Class NkyFurikomiIraiOutputDac
    Inherits DacBase

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' 振込依頼出力データを取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="nkyCommonSelectCustomInfo">選択条件</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="SikyuubiFrom">支給日（開始）</param>
    ''' <param name="SikyuubiTo">支給日（終了）</param>
    ''' <param name="BankCodeFrom">金融機関コード（開始）</param>
    ''' <param name="BankCodeTo">金融機関コード（終了）</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">バージョン</param>
    ''' <returns>振込依頼出力データ</returns>
    ''' <remarks></remarks>
    Public Function SelectFurikomiIraiOutputInfo(ByVal JimushoID As String, _
                                            ByVal NaibuID As Integer, _
                                            ByVal GyomuDate As String, _
                                            ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                            ByVal Tsuki As String, _
                                            ByVal SikyuubiFrom As String, _
                                            ByVal SikyuubiTo As String, _
                                            ByVal BankCodeFrom As String, _
                                            ByVal BankCodeTo As String, _
                                            Optional ByVal con As SqlConnection = Nothing, _
                                            Optional ByVal trans As SqlTransaction = Nothing, _
                                            Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Every placeholder appended to sb below has a matching Add here, done in the same branch,
        ' so the SQL and the parameter set never disagree.
        Dim param As New ParameterCollection

        Dim sb As New StringBuilder
        sb.Append("SELECT ")
        ' Columns suffixed A come from the pay detail, KA and BA from the payment-bank master,
        ' KozaA from the matched account, and KB and KC from the employee's first and second
        ' accounts.
        sb.Append("A.SashihikiShikyu SashihikiShikyuA,         ")

        sb.Append("A.Shikyubi ShikyubiA,         ")

        sb.Append("A.ShainCode ShainCodeA,         ")

        sb.Append("A.Tsuki TsukiA,         ")

        sb.Append("A.Kai KaiA,         ")

        sb.Append("A.JigyoshoCode JigyoshoCodeA,         ")

        sb.Append("A.BukaCode BukaCodeA,         ")

        sb.Append("A.ShainCode ShainCodeA,         ")

        sb.Append("A.ShiharaiKbn ShiharaiKbnA,         ")

        sb.Append("A.KanriID KanriIDA, ")

        sb.Append("Furikomi.FurikomiBankID FurikomiBankIDKA,   ")

        sb.Append("Furikomi.BankCode BankCodeKA,        ")

        sb.Append("Furikomi.BankName BankNameKA,        ")

        sb.Append("Furikomi.ShitenName ShitenNameKA,        ")

        sb.Append("Furikomi.KozaShubetsu KozaShubetsuKA,        ")

        sb.Append("Furikomi.KozaCode KozaCodeKA, ")

        sb.Append("Furikomi.KomonsakiName KomonsakiNameBA, ")

        sb.Append("Furikomi.KomonsakiNameFurigana KomonsakiNameFuriganaBA, ")

        sb.Append("KozaA.BankCode KozaABankCode, ")

        sb.Append("BankB.BankCode BankCodeB, ")

        sb.Append("BankC.BankCode BankCodeC, ")

        sb.Append("BankB.FurikomiBankID FurikomiBankIDKB, ")

        sb.Append("BankC.FurikomiBankID FurikomiBankIDKC, ")

        ' KozaA is compared with BankB, which is the '1' account. When KozaA's FurikomiKozaID
        ' matches it, the KC columns take BankB's values. Otherwise, for example when KozaA is
        ' account '2' or when BankB is absent and its ID is null, they take BankC's values. The
        ' same rule is repeated for each KC column that follows.
        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.FurikomiKozaID ELSE BankC.FurikomiKozaID END FurikomiKozaIDKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.BankName ELSE BankC.BankName END BankNameKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenCode ELSE BankC.ShitenCode END ShitenCodeKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenName ELSE  BankC.ShitenName END ShitenNameKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaShubetsu ELSE BankC.KozaShubetsu END KozaShubetsuKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaCode ELSE BankC.KozaCode END KozaCodeKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.ShitenNameFurigana ELSE BankC.ShitenNameFurigana END ShitenNameFuriganaKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaName ELSE BankC.KozaName END KozaNameKC, ")

        sb.Append("CASE WHEN KozaA.FurikomiKozaID = BankB.FurikomiKozaID THEN BankB.KozaNameFurigana ELSE BankC.KozaNameFurigana END KozaNameFuriganaKC, ")

        ' FurikomiKC is always taken from BankC, with no CASE, so it is null when the employee has
        ' no valid second account.
        sb.Append("BankC.Furikomi FurikomiKC, ")

        sb.Append("A.ShainName ShainName, ")
        sb.Append("A.KanriID KanriID ")

        ' Each pay detail row yields one output row per matching KozaA account, so an employee
        ' with two valid accounts can appear twice.
        sb.Append("FROM T_NkyKyuyoMeisai A  ")
        ' CONVERT style 112 turns Shikyubi into eight-character yyyymmdd text. That text is
        ' compared as text with StartYmd and EndYmd, so only account rows valid on the payment
        ' date join. Rows with no such account, or with a null BankCode, are dropped by the INNER
        ' JOIN.
        sb.Append("	INNER JOIN M_NkyShainFurikomiKoza KozaA ")
        sb.Append("		ON A.JimushoID = KozaA.JimushoID ")
        sb.Append("		AND A.NaibuID = KozaA.NaibuID ")
        sb.Append("		AND A.KanriID = KozaA.KanriID ")
        sb.Append("		AND KozaA.KyuyoShoyoKbn = '1' ")
        sb.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN KozaA.StartYmd AND KozaA.EndYmd)   ")
        sb.Append("		AND KozaA.BankCode is not null ")
        ' The payment bank must also be valid on the payment date. Because this is an INNER JOIN,
        ' a pay detail row with no valid bank master row produces no output.
        sb.Append("	INNER JOIN M_NkyFurikomiBank Furikomi ")
        sb.Append("		ON KozaA.JimushoID = Furikomi.JimushoID ")
        sb.Append("		AND KozaA.NaibuID = Furikomi.NaibuID ")
        sb.Append("		AND KozaA.FurikomiBankID = Furikomi.FurikomiBankID ")
        sb.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN Furikomi.StartYmd AND Furikomi.EndYmd)   ")
        ' BankB is the first account ('1') and BankC below is the second ('2'). Because these are
        ' LEFT joins, a missing account only leaves its columns null and does not drop the row.
        sb.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankB ")
        sb.Append("	ON KozaA.JimushoID = BankB.JimushoID ")
        sb.Append("		AND KozaA.NaibuID = BankB.NaibuID ")
        sb.Append("		AND KozaA.KanriID = BankB.KanriID ")
        sb.Append("		AND BankB.KyuyoShoyoKbn = '1' ")
        sb.Append("		AND BankB.FurikomiKozaID = '1' ")
        sb.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankB.StartYmd AND BankB.EndYmd)   ")
        sb.Append("	LEFT OUTER JOIN M_NkyShainFurikomiKoza BankC ")
        sb.Append("	ON KozaA.JimushoID = BankC.JimushoID ")
        sb.Append("		AND KozaA.NaibuID = BankC.NaibuID ")
        sb.Append("		AND KozaA.KanriID = BankC.KanriID ")
        sb.Append("		AND BankC.KyuyoShoyoKbn = '1' ")
        sb.Append("		AND BankC.FurikomiKozaID = '2' ")
        sb.Append("		AND (CONVERT(char(8), A.Shikyubi,112) BETWEEN BankC.StartYmd AND BankC.EndYmd)   ")
        ' JimushoID and NaibuID are always bound. Fixed conditions that take no parameter follow
        ' later: net pay above zero, Kai equal to 1, and ShiharaiKbn '1'.
        sb.Append("  WHERE A.JimushoID = @JimushoID ")


        param.Add("@JimushoID", JimushoID)

        sb.Append("  AND A.NaibuID = @NaibuID ")
        param.Add("@NaibuID", NaibuID)

        '差引支給額が0より大きいデータ
        sb.Append("  AND A.SashihikiShikyu > 0 ")

        '月
        If Not String.Empty.Equals(Tsuki) Then
            ' An empty Tsuki skips this filter, so every month is returned.
            sb.Append("  AND A.Tsuki = @Tsuki ")
            param.Add("@Tsuki", Tsuki)
        End If

        '回
        sb.Append("  AND A.Kai = 1 ")

        '支給日
        If Not String.Empty.Equals(SikyuubiFrom) Then
            ' The payment-date bounds are inclusive and independent of each other. Giving only
            ' From returns every date from that day onward.
            sb.Append("  AND A.Shikyubi >= @SikyuubiFrom ")
            param.Add("@SikyuubiFrom", SikyuubiFrom)
        End If

        '支給日
        If Not String.Empty.Equals(SikyuubiTo) Then
            sb.Append("  AND A.Shikyubi <= @SikyuubiTo ")
            param.Add("@SikyuubiTo", SikyuubiTo)
        End If

        '支払区分
        sb.Append("  AND A.ShiharaiKbn = '1' ")

        '金融機関コード
        If Not String.Empty.Equals(BankCodeFrom) Then
            ' Bank code bounds are tested against the payment-bank master, not the employee's
            ' account. The bounds are inclusive string comparisons.
            sb.Append("  AND Furikomi.BankCode >= @BankCodeFrom ")
            param.Add("@BankCodeFrom", BankCodeFrom)
        End If

        '金融機関コード
        If Not String.Empty.Equals(BankCodeTo) Then
            sb.Append("  AND Furikomi.BankCode <= @BankCodeTo ")
            param.Add("@BankCodeTo", BankCodeTo)
        End If

        '範囲指定の場合
        If "1".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then

            '事業所（開始）
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) Then
                ' Kobetsu "1" applies range bounds on office, department and employee code. An
                ' empty bound leaves that side of the range open.
                sb.Append("  AND A.JigyoshoCode >= @JigyoshoFrom")
                param.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom)
            End If

            '事業所（終了）
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) Then
                sb.Append("  AND A.JigyoshoCode <= @JigyoshoTo")
                param.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo)

            End If

            '部課（開始）
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) Then
                sb.Append("  AND A.BukaCode >= @BukaCodeFrom")
                param.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom)
            End If

            '部課（終了）
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) Then
                sb.Append("  AND A.BukaCode <= @BukaCodeTo")
                param.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo)

            End If

            '社員（開始）
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) Then
                sb.Append("  AND A.ShainCode >= @ShainFrom")
                param.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom)
            End If

            '社員（終了）
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) Then
                sb.Append("  AND A.ShainCode <= @ShainTo")
                param.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo)

            End If

        End If

        '選択
        If "2".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then

            '選択されている場合
            If (nkyCommonSelectCustomInfo.SelectList IsNot Nothing) Then
                ' Kobetsu "2" restricts the rows to the listed KanriIDs. A Nothing list adds no
                ' restriction, and any other Kobetsu value adds no custom filter.
                sb.Append("  AND A.KanriID in (")
                Dim i As Integer
                For i = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                    ' For a list of three, the text becomes "IN
                    ' (@SelectList0,@SelectList1,@SelectList2)". Only the last placeholder goes
                    ' without a trailing comma.
                    If i = nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                        sb.Append("@SelectList" & NullReplace.NStr(i))
                    Else
                        sb.Append("@SelectList" & NullReplace.NStr(i) & ",")
                    End If
                    ' The name built here has to equal the placeholder appended above for the same
                    ' index i.
                    param.Add("@SelectList" & NullReplace.NStr(i), nkyCommonSelectCustomInfo.SelectList(i))
                Next
                If nkyCommonSelectCustomInfo.SelectList.Length = 0 Then
                    ' An empty list gives "IN (NULL)", which is valid SQL but matches no row, so
                    ' an empty selection returns nothing.
                    sb.Append("NULL")
                End If

                sb.Append(")")

            End If

        End If

        sb.Append(" ORDER BY ")
        ' Rows are grouped by payment bank and then ordered by payment date, employee bank and
        ' branch, and employee code.
        sb.Append(" Furikomi.FurikomiBankID ASC, A.Shikyubi ASC, KozaA.BankCode ASC, KozaA.ShitenCode ASC, A.ShainCode ASC ")

        Dim sql As String = sb.ToString

        ' Without a connection, the base class runs the query without any caller transaction.
        ' Otherwise the query joins the caller's connection and transaction.
        If con Is Nothing Then
            Return MyBase.ExecSelect(sql, param, AddressOf GetFurikomiIraiOutputDataSet, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sql, param, AddressOf GetFurikomiIraiOutputDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 振込依頼出力データのデータセットを取得する
    ''' </summary>
    ''' <returns>振込依頼出力データ</returns>
    ''' <remarks></remarks>
    Private Function GetFurikomiIraiOutputDataSet() As DataSet
        ' The base ExecSelect receives this as a delegate. The dataset it returns has a single
        ' table named FurikomiIraiOutputTbl.
        Dim resultDs As DataSet = New DataSet

        resultDs.Tables.Add("FurikomiIraiOutputTbl")
        Return resultDs
    End Function

End Class
