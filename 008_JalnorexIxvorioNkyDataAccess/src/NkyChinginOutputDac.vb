' Builds and runs the queries behind a wage ledger report: the target employees, the title row,
' the salary detail rows and the bonus rows. Every input arrives in a Hashtable under the string
' keys declared as constants. Each public method appends SQL text or an EXEC call to a
' StringBuilder and adds the matching named parameters under the same conditions. It then passes
' both to the inherited ExecSelect, together with a factory that creates an empty DataSet holding
' one named table. The tableIndex field is shared state: the salary and bonus methods set it
' before calling ExecSelect, and their factories append it to the table name.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient
Imports System.Data.OleDb
''' <summary>
''' NkyChinginOutputDac : 賃金台帳Classクラス
''' </summary>
''' <remarks>賃金台帳処理クラス</remarks>
''' <history>
''' <para>$Log: /東京/office/private/DataAccess/NkyChinginOutputDac.vb $</para>
''' <para>$revision: 1.4 $</para>
''' <para>$modtime: 18/07/13 16:16 $</para>
''' </history>
<ClassVersionAttribute("1.2.1")> _
Public Class NkyChinginOutputDac
    Inherits DacBase

#Region " NkyChinginOutputDacで利用する定数 "
    '証明書発行対象処理
    Private Const NKYSHAININFOTABLE As String = "NkyShainInfoTable"
    ''' <summary>
    ''' Names of the tables the factory methods add to each new DataSet. The salary and bonus names
    ''' get tableIndex appended, so a TableIndex of "2" yields NkyKyuyoMeisai2 or NkyShoyoTable2.
    ''' </summary>
    Private Const TITLETABLE As String = "TitleTable"
    Private Const NKYKYUYOMEISAI As String = "NkyKyuyoMeisai"
    Private Const NKYSHOYOTABLE As String = "NkyShoyoTable"
    ''' <summary>
    ''' From here on the constants are keys into paramList, so callers must store values under
    ''' exactly these strings. A Hashtable built with the default comparer matches keys
    ''' case-sensitively, so BukaCodeTO has to be spelled as it is here.
    ''' </summary>
    Private Const JIMUSHOID As String = "JimushoID"
    Private Const NAIBUID As String = "NaibuID"
    Private Const GYOMUDATE As String = "GyomuDate"
    Private Const KANRIID As String = "KanriID"
    Private Const SHIKYUBI As String = "Shikyubi"
    Private Const SHIKYUBIFROM As String = "ShikyubiFrom"
    Private Const SHIKYUBITO As String = "ShikyubiTo"
    Private Const TABLEID As String = "TableId"
    Private Const KOUMOKUID As String = "KoumokuID"
    Private Const KOUMOKUIDTO As String = "KoumokuIDTo"
    Private Const JIGYOSHOCODEFROM As String = "JigyoshoCodeFrom"
    Private Const JIGYOSHOCODETO As String = "JigyoshoCodeTo"
    Private Const BUKACODEFROM As String = "BukaCodeFrom"
    Private Const BUKACODETO As String = "BukaCodeTO"
    Private Const SHAINCODEFROM As String = "ShainCodeFrom"
    Private Const SHAINCODETO As String = "ShainCodeTo"
    Private Const KOBETSU As String = "Kobetsu"
    Private Const SELECTLIST As String = "SelectList"
    Private Const ACTIONKBN As String = "ActionKbn"
    Private Const TABLEINDEXKEY As String = "TableIndex"
    Private Const TAISYOKUBI As String = "Taisyokubi"
    ''' <summary>
    ''' ONE and TWO also act as flag values. In ShikyubiFrom or ShikyubiTo, "1" means that date
    ''' bound is left out. In Kobetsu, "1" selects filtering by code ranges and "2" selects an
    ''' explicit KanriID list. In ActionKbn they choose between the two yearly stored procedures.
    ''' </summary>
    Private Const ONE As String = "1"
    Private Const TWO As String = "2"
    ''' <summary>
    ''' A layoutType of "0" sends the title and salary queries through UP_NkySelectLayout. Any other
    ''' value, "1" included, takes the alternate branch, so OUTPUT_YOSIKI_CODEKEY_1 is never
    ''' compared directly.
    ''' </summary>
    Private Const LAYOUTTYP As String = "layoutType"
    Private Const OUTPUT_YOSIKI_CODEKEY_0 As String = "0"
    Private Const OUTPUT_YOSIKI_CODEKEY_1 As String = "1"

    Private Const GETKBN As String = "GetKbn"
    Private Const DATAKBN As String = "DataKbn"

#End Region

    ''' <summary>
    ''' Suffix for the result table name. SelectNkyKyuyoMeisaiPrintData and SelectNkyShoyoData set
    ''' it from TableIndex, and GetNkyKyuyoMeisaiDataSet and GetNkyShoyoDataSet read it. Because it
    ''' lives on the instance, it keeps the value from the most recent call until the next
    ''' assignment.
    ''' </summary>
    Private tableIndex As String

#Region " データセットを生成し取得する "

    ''' <summary>
    ''' データセットを生成し取得する。（証明書発行対象者取得）
    ''' </summary>
    ''' <param name="paramList">パラメータ</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">SQLトランザクション</param>
    ''' <param name="DataVersion">データVersion</param>
    ''' <returns>取得対象データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' <para>$Log: /東京/office/private/DataAccess/NkyChinginOutputDac.vb $</para>
    ''' <para>$revision: 1.4 $</para>
    ''' <para>$modtime: 18/07/13 16:16 $</para>
    ''' </history>
    Public Function SelectNkyShainInfoData(ByVal paramList As System.Collections.Hashtable, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet

        Dim strKanriId As New System.Text.StringBuilder
        Dim parameters As New ParameterCollection
        ' These two strings wrap the OR list of KanriID tests, producing " AND ( ... )", so the
        ' list is added to the WHERE clause as a single condition.
        Dim whereKojoSQL As String = " AND ( "
        Dim whereKojoSQLTo As String = " )"
        Dim strWhereKojoSQL As New System.Text.StringBuilder
        Dim strSQL As String
        Dim i As Integer
        ' Jusho joins Address1 and Address2 with a space and replaces a null part with '', so one
        ' missing line still gives text: Address1 'X' with a null Address2 gives 'X '. Seibetsu
        ' becomes '男' for 0 and '女' for 1; any other value falls through the CASE to null.
        strWhereKojoSQL = strWhereKojoSQL.Append("SELECT B.BukaName AS Buka, " _
                                                                  & "       C.YakushokuName AS Yakushoku, " _
                                                                  & "       A.ZipCode AS Yubin, " _
                                                                  & "       (CASE WHEN A.Address1 is null THEN '' ELSE A.Address1 END +' '+ CASE WHEN A.Address2 is null THEN '' ELSE A.Address2 END) AS Jusho, " _
                                                                  & "       A.Address1 AS Jusho1, " _
                                                                  & "       A.Address2 AS Jusho2, " _
                                                                  & "       A.ShainCode AS ShainCode, " _
                                                                  & "       A.ShainNameFurigana AS ShainNameFurigana, " _
                                                                  & "       A.ShainName AS ShainName, " _
                                                                  & "       A.Birthday AS Birthday, " _
                                                                  & "       CASE " _
                                                                  & "       WHEN A.Seibetsu = 0 THEN " _
                                                                  & "       '男' " _
                                                                  & "       WHEN A.Seibetsu = 1 THEN " _
                                                                  & "       '女' " _
                                                                  & "       END AS Seibetsu, " _
                                                                  & "       A.NyushaYmd AS NyushaYmd, " _
                                                                  & "       A.TaishokuYmd AS TaishokuYmd, " _
                                                                  & "       A.KanriID AS KanriID, " _
                                                                  & "       A.SpecialKojoGaku AS SpecialKojoGaku, " _
                                                                  & "       A.SpecialKojoZan AS SpecialKojoZan, " _
                                                                  & "       A.ZeigakuhyoKbn AS ZeigakuhyoKbn")

        ' The LEFT JOINs keep employees that have no matching department or position row, with
        ' Buka and Yakushoku then null. The INNER JOIN to the derived table D keeps only employees
        ' that have at least one Kai = 1 salary row or one tsuki = 0 bonus row in this office.
        strWhereKojoSQL = strWhereKojoSQL.Append("  FROM M_NKYSHAININFO A LEFT JOIN M_NKYBUKA B ON B.JimushoID = A.JimushoID " _
                             & "                                             AND B.NaibuID = A.NaibuID " _
                             & "                                             AND B.BukaCode = A.BukaCode LEFT JOIN " _
                             & " M_NkyYakushoku C ON " _
                             & " C.JimushoID = A.JimushoID " _
                             & "                                             AND C.NaibuID = A.NaibuID " _
                             & "                                             AND C.YakushokuID = " _
                             & "                                                 A.YakushokuID " _
                             & "	INNER JOIN (	" _
                             & "		(SELECT" _
                             & "			KanriID AS DKanriID" _
                             & "		FROM" _
                             & "			T_NkyKyuyoMeisai" _
                             & "		WHERE" _
                             & "			JimushoID = @JimushoID AND" _
                             & "			NaibuID = @NaibuID AND" _
                             & "			Kai = 1")
        ' A bound equal to "1" is skipped. Each value compared here must be a String or Nothing,
        ' because String.CompareTo(Object) throws for other types. The same test decides whether
        ' the bound goes into the bonus subquery and whether its parameter is added, so all three
        ' places must stay in step.
        If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
            strWhereKojoSQL = strWhereKojoSQL.Append("     AND Shikyubi >= @ShikyubiFrom")
        End If
        If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
            strWhereKojoSQL = strWhereKojoSQL.Append("     AND Shikyubi <= @ShikyubiTo")
        End If
        ' Grouping by KanriID gives at most one row per employee from each source. UNION then
        ' removes employees found in both sources, so the join to A matches each employee once and
        ' does not duplicate rows.
        strWhereKojoSQL = strWhereKojoSQL.Append("		Group BY KanriID )")
        strWhereKojoSQL = strWhereKojoSQL.Append("	UNION")
        strWhereKojoSQL = strWhereKojoSQL.Append("		(SELECT")
        strWhereKojoSQL = strWhereKojoSQL.Append("			KanriID AS DKanriID")
        strWhereKojoSQL = strWhereKojoSQL.Append("		FROM")
        strWhereKojoSQL = strWhereKojoSQL.Append("			T_NkyShoyoMeisai")
        strWhereKojoSQL = strWhereKojoSQL.Append("		WHERE")
        strWhereKojoSQL = strWhereKojoSQL.Append("			JimushoID = @JimushoID AND")
        strWhereKojoSQL = strWhereKojoSQL.Append("			NaibuID = @NaibuID AND")
        strWhereKojoSQL = strWhereKojoSQL.Append("			tsuki = 0")
        If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
            strWhereKojoSQL = strWhereKojoSQL.Append("     AND Shikyubi >= @ShikyubiFrom")
        End If
        If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
            strWhereKojoSQL = strWhereKojoSQL.Append("     AND Shikyubi <= @ShikyubiTo")
        End If
        strWhereKojoSQL = strWhereKojoSQL.Append("		Group BY KanriID)")
        ' D exposes the column as DKanriID, which keeps it distinct from A.KanriID in the join
        ' condition.
        strWhereKojoSQL = strWhereKojoSQL.Append("	) AS D ON D.DKanriID = A.KanriID")
        strWhereKojoSQL = strWhereKojoSQL.Append(" WHERE ")
        strWhereKojoSQL = strWhereKojoSQL.Append(" A.JimushoID = @JimushoID ")
        ' When Taishokubi is present and not Nothing, the filter keeps employees who have not left
        ' or who left after that date, and its parameter is added on the spot. A missing key adds
        ' neither the clause nor the parameter.
        If paramList.Contains(TAISYOKUBI) AndAlso Not paramList(TAISYOKUBI) Is Nothing Then
            strWhereKojoSQL = strWhereKojoSQL.Append("   AND (" _
                                 & "A.TaishokuYmd IS NULL or A.TaishokuYmd > @TaishokuYmd)")
            parameters.Add("@TaishokuYmd", paramList.Item(TAISYOKUBI))
        End If
        ' NaibuID narrows the office match further. Both @JimushoID and @NaibuID are also used
        ' inside the two subqueries of D, where they take the same values.
        strWhereKojoSQL = strWhereKojoSQL.Append("                                             AND A.NaibuID = @NaibuID ")
        ' 1:事業所指定
        If ONE.CompareTo(paramList.Item(KOBETSU)) = 0 Then
            '1.1 事業所コード
            If String.Empty.CompareTo(paramList.Item(JIGYOSHOCODEFROM)) <> 0 Then
                ' Each From and To bound is tested on its own, so giving only a From leaves the
                ' range open above. An empty string skips the bound, and the comparison runs on
                ' the column's own type.
                strWhereKojoSQL = strWhereKojoSQL.Append("   AND A.JigyoshoCode >= ")
                strWhereKojoSQL = strWhereKojoSQL.Append("   @JigyoshoCodeFrom ")
            End If

            If String.Empty.CompareTo(paramList.Item(JIGYOSHOCODETO)) <> 0 Then
                strWhereKojoSQL = strWhereKojoSQL.Append("   AND A.JigyoshoCode <= ")
                strWhereKojoSQL = strWhereKojoSQL.Append("   @JigyoshoCodeTo ")
            End If

            '1.2 部課コード
            If String.Empty.CompareTo(paramList.Item(BUKACODEFROM)) <> 0 Then
                strWhereKojoSQL = strWhereKojoSQL.Append("   AND A.BukaCode >= ")
                strWhereKojoSQL = strWhereKojoSQL.Append("   @BukaCodeFrom ")
            End If

            If String.Empty.CompareTo(paramList.Item(BUKACODETO)) <> 0 Then
                strWhereKojoSQL = strWhereKojoSQL.Append("   AND A.BukaCode <= ")
                strWhereKojoSQL = strWhereKojoSQL.Append("   @BukaCodeTo ")
            End If

            '1.3 社員コード
            If String.Empty.CompareTo(paramList.Item(SHAINCODEFROM)) <> 0 Then
                strWhereKojoSQL = strWhereKojoSQL.Append("   AND A.ShainCode >= ")
                strWhereKojoSQL = strWhereKojoSQL.Append("   @ShainCodeFrom ")
            End If

            If String.Empty.CompareTo(paramList.Item(SHAINCODETO)) <> 0 Then
                strWhereKojoSQL = strWhereKojoSQL.Append("   AND A.ShainCode <= ")
                strWhereKojoSQL = strWhereKojoSQL.Append("   @ShainCodeTo ")
            End If
        End If

        '2:個別指定
        If TWO.CompareTo(paramList.Item(KOBETSU)) = 0 Then
            '根ID
            For i = 0 To CInt(paramList.Item(SELECTLIST)) - 1
                ' The loop builds the OR chain, with the last item written without a trailing OR.
                ' For SelectList "3" it gives KanriID=@KANRIID0 OR KanriID=@KANRIID1 OR
                ' KANRIID=@KANRIID2; SQL Server matches column names here without regard to case.
                If i = CInt(paramList.Item(SELECTLIST)) - 1 Then
                    strKanriId.Append("KANRIID=@KANRIID" & i)
                Else
                    strKanriId.Append("KanriID=@KANRIID" & i & " OR ")
                End If
            Next

            ' With SelectList "0" the loop never runs and strKanriId stays empty. This guard stops
            ' an empty " AND (  )" from being appended, which would be invalid SQL. CInt also
            ' throws if the count is missing or not numeric.
            If 0 <> CInt(paramList.Item(SELECTLIST)) Then
                strWhereKojoSQL = strWhereKojoSQL.Append(whereKojoSQL & strKanriId.ToString & whereKojoSQLTo)
            End If
        End If


        ' Limits A to the employee master row whose StartYmd to EndYmd period contains the
        ' business date. An employee with several dated versions therefore appears only once.
        strWhereKojoSQL = strWhereKojoSQL.Append("                                             AND @GyomuDate BETWEEN " _
                             & "                                                 A.StartYmd AND A.EndYmd ")
        ' Sorts by office, then department, then employee code, so the output groups employees
        ' under their office and department.
        strWhereKojoSQL.Append(" ORDER BY  A.JIGYOSHOCODE,A.BUKACODE,A.SHAINCODE")

        strSQL = strWhereKojoSQL.ToString

        ' @JimushoID, @NaibuID and @GyomuDate appear in the SQL on every path, so they are always
        ' added. The Shikyubi parameters use the same "1" test that appended their placeholders.
        parameters.Add("@JimushoID", paramList.Item(JIMUSHOID))
        parameters.Add("@NaibuID", paramList.Item(NAIBUID))
        parameters.Add("@GyomuDate", paramList.Item(GYOMUDATE))
        If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
            parameters.Add("@ShikyubiFrom", paramList.Item(SHIKYUBIFROM))
        End If
        If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
            parameters.Add("@ShikyubiTo", paramList.Item(SHIKYUBITO))
        End If
        ' These checks mirror the code-range checks that appended placeholders above. Adding a
        ' parameter without its placeholder, or a placeholder without its parameter, would put the
        ' two out of step, so change both places together.
        If ONE.CompareTo(paramList.Item(KOBETSU)) = 0 Then
            '1.1 事業所コード
            If String.Empty.CompareTo(paramList.Item(JIGYOSHOCODEFROM)) <> 0 Then
                parameters.Add("@JigyoshoCodeFrom", paramList.Item(JIGYOSHOCODEFROM))
            End If

            If String.Empty.CompareTo(paramList.Item(JIGYOSHOCODETO)) <> 0 Then
                parameters.Add("@JigyoshoCodeTo", paramList.Item(JIGYOSHOCODETO))
            End If

            '1.2 部課コード
            If String.Empty.CompareTo(paramList.Item(BUKACODEFROM)) <> 0 Then
                parameters.Add("@BukaCodeFrom", paramList.Item(BUKACODEFROM))
            End If

            If String.Empty.CompareTo(paramList.Item(BUKACODETO)) <> 0 Then
                parameters.Add("@BukaCodeTo", paramList.Item(BUKACODETO))
            End If

            '1.3 社員コード
            If String.Empty.CompareTo(paramList.Item(SHAINCODEFROM)) <> 0 Then
                parameters.Add("@ShainCodeFrom", paramList.Item(SHAINCODEFROM))
            End If

            If String.Empty.CompareTo(paramList.Item(SHAINCODETO)) <> 0 Then
                parameters.Add("@ShainCodeTo", paramList.Item(SHAINCODETO))
            End If
        End If

        '2:個別指定
        If TWO.CompareTo(paramList.Item(KOBETSU)) = 0 Then
            '根ID
            For i = 0 To (CInt(paramList.Item(SELECTLIST)) - 1)
                ' The value for @KANRIIDn is read from the key "SelectList" followed by n:
                ' SelectList0, SelectList1 and so on, up to the count stored under SelectList
                ' itself.
                parameters.Add("@KANRIID" & i, paramList.Item(SELECTLIST & i))
            Next
        End If

        ' Without a connection, the overload that takes no connection or transaction is used. When
        ' a connection is given, the caller's transaction goes with it, so the read can take part
        ' in that transaction.
        If con Is Nothing Then
            Return ExecSelect(strSQL, parameters, AddressOf GetNkyShainInfoDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, parameters, AddressOf GetNkyShainInfoDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Factory handed to ExecSelect; it supplies a DataSet that already contains a table named
    ''' NkyShainInfoTable.
    ''' </summary>
    Private Function GetNkyShainInfoDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(NKYSHAININFOTABLE)
        Return ds
    End Function
    ''' <summary>
    ''' データセットを生成し取得する。（タイトル行取得）
    ''' </summary>
    ''' <param name="paramList"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' <para>$Log: /東京/office/private/DataAccess/NkyChinginOutputDac.vb $</para>
    ''' <para>$revision: 1.4 $</para>
    ''' <para>$modtime: 18/07/13 16:16 $</para>
    ''' </history>
    Public Function SelectNkyTitleData(ByVal paramList As System.Collections.Hashtable, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet

        ' The statement is built in sql; strSql holds the final text that is passed to ExecSelect.
        Dim parameters As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        Dim strSql As String

        ' NStr is applied to layoutType before the comparison with "0". Any other result,
        ' including an empty one, takes the user-defined branch.
        If OUTPUT_YOSIKI_CODEKEY_0.Equals(NullReplace.NStr(paramList.Item(LAYOUTTYP))) Then
            '出力様式が「管理者用」の場合
            sql.Append("EXEC [dbo].[UP_NkySelectLayout]")
            sql.Append("        @JimushoID = @JimushoID,")
            sql.Append("        @NaibuID = @NaibuID,")
            sql.Append("        @ShikyubiFrom = @ShikyubiFrom,")
            sql.Append("        @ShikyubiTo = @ShikyubiTo,")
            sql.Append("        @Tsuki = @Tsuki,")
            sql.Append("        @GetKbn = @GetKbn,")
            sql.Append("        @DataKbn = @DataKbn,")
            sql.Append("        @SortKey = @SortKey,")
            sql.Append("        @JigyoshoCodeFrom = @JigyoshoCodeFrom,")
            sql.Append("        @JigyoshoCodeTo = @JigyoshoCodeTo,")
            sql.Append("        @BukaCodeFrom = @BukaCodeFrom,")
            sql.Append("        @BukaCodeTo = @BukaCodeTo,")
            sql.Append("        @ShainFrom = @ShainFrom,")
            sql.Append("        @ShainTo = @ShainTo,")
            sql.Append("        @x_KanriID = @x_KanriID")

            strSql = sql.ToString

            ' Only JimushoID, NaibuID and GetKbn carry caller values. Every other procedure
            ' argument is sent as DBNull.Value, because the EXEC text names all fifteen and each
            ' needs a bound parameter.
            parameters.Add("@JimushoID", paramList.Item(JIMUSHOID))
            parameters.Add("@NaibuID", paramList.Item(NAIBUID))
            parameters.Add("@ShikyubiFrom", System.DBNull.Value)
            parameters.Add("@ShikyubiTo", System.DBNull.Value)
            parameters.Add("@Tsuki", System.DBNull.Value)
            parameters.Add("@GetKbn", paramList.Item(GETKBN))
            parameters.Add("@DataKbn", System.DBNull.Value)
            parameters.Add("@SortKey", System.DBNull.Value)
            parameters.Add("@JigyoshoCodeFrom", System.DBNull.Value)
            parameters.Add("@JigyoshoCodeTo", System.DBNull.Value)
            parameters.Add("@BukaCodeFrom", System.DBNull.Value)
            parameters.Add("@BukaCodeTo", System.DBNull.Value)
            parameters.Add("@ShainFrom", System.DBNull.Value)
            parameters.Add("@ShainTo", System.DBNull.Value)
            parameters.Add("@x_KanriID", System.DBNull.Value)


        Else
            '出力様式が「ユーザー定義」の場合
            sql.Append(" SELECT ")
            ' The outer query keeps only OrderBy and KoumokuName. HyojiJunjo is selected inside so
            ' the outer ORDER BY can use it, but it is not returned.
            sql.Append(" 	OrderBy, ")
            sql.Append(" 	KoumokuName ")
            sql.Append(" FROM ( ")

            sql.Append(" SELECT  ")
            ' Group 1 takes KoumokuKbn 3 items with display order 1 to 8 from the payment master,
            ' valid on @GyomuDate.
            sql.Append(" 	1 AS OrderBy, ")
            sql.Append(" 	HyojiJunjo, ")
            sql.Append("  	KoumokuName    ")
            sql.Append(" FROM  ")
            sql.Append(" 	M_NkyKyuyoShikyu   ")
            sql.Append(" WHERE  ")
            sql.Append(" 	JimushoID = @JimushoID    AND ")
            sql.Append(" 	NaibuID = @NaibuID    AND ")
            sql.Append(" 	KoumokuKbn = 3    AND ")
            sql.Append(" 	HyojiJunjo BETWEEN 1 AND 8 AND ")
            sql.Append(" 	@GyomuDate BETWEEN StartYmd AND EndYmd  ")

            sql.Append(" union all  ")

            sql.Append(" SELECT  ")
            ' Group 2 takes KoumokuKbn 5 items with KoumokuID 1 or 2 from the other-items master.
            ' Here KoumokuID filters the rows, while HyojiJunjo still sets their order.
            sql.Append(" 	2 AS OrderBy, ")
            sql.Append(" 	HyojiJunjo, ")
            sql.Append(" 	KoumokuName    ")
            sql.Append(" FROM  ")
            sql.Append(" 	M_NkyKyuyoSonota   ")
            sql.Append(" WHERE  ")
            sql.Append(" 	JimushoID = @JimushoID    AND ")
            sql.Append(" 	NaibuID = @NaibuID    AND ")
            sql.Append(" 	KoumokuKbn = 5    AND ")
            sql.Append(" 	KoumokuID BETWEEN 1 AND 2 AND ")
            sql.Append(" 	@GyomuDate BETWEEN StartYmd AND EndYmd  ")

            sql.Append(" union all  ")

            sql.Append(" SELECT  ")
            ' Group 3 takes KoumokuKbn 1 items with KoumokuID 1 to 10 from the attendance master.
            sql.Append(" 	3 AS OrderBy, ")
            sql.Append(" 	HyojiJunjo, ")
            sql.Append(" 	KoumokuName    ")
            sql.Append(" FROM M_NkyKyuyoKintai   ")
            sql.Append(" WHERE  ")
            sql.Append(" 	JimushoID = @JimushoID    AND ")
            sql.Append(" 	NaibuID = @NaibuID    AND ")
            sql.Append(" 	KoumokuKbn = 1    AND ")
            sql.Append(" 	KoumokuID BETWEEN 1 AND 10 AND ")
            sql.Append(" 	@GyomuDate BETWEEN StartYmd AND EndYmd  ")

            sql.Append(" union all  ")

            ' Group 4 orders leave items by a fixed mapping rather than by a stored order.
            ' KoumokuID 1, 2, 3, 4, 5, 6 map to positions 1, 4, 2, 5, 3, 6, so IDs come out as 1,
            ' 3, 5, 2, 4, 6. IDs 7 to 12 keep their own ID as the position.
            sql.Append(" 	SELECT 4 AS OrderBy, ")
            sql.Append(" 	CASE WHEN M_NkyKyuyoYuukyu.KoumokuID = 1 THEN 1    ")
            sql.Append(" 	WHEN M_NkyKyuyoYuukyu.KoumokuID = 2 THEN 4    ")
            sql.Append(" 	WHEN M_NkyKyuyoYuukyu.KoumokuID = 3 THEN 2    ")
            sql.Append(" 	WHEN M_NkyKyuyoYuukyu.KoumokuID = 4 THEN 5    ")
            sql.Append(" 	WHEN M_NkyKyuyoYuukyu.KoumokuID = 5 THEN 3    ")
            sql.Append(" 	WHEN M_NkyKyuyoYuukyu.KoumokuID = 6 THEN 6    ")
            sql.Append(" 	ELSE M_NkyKyuyoYuukyu.KoumokuID END HyojiJunjo,    ")
            ' Items are blanked rather than removed, so the row count and column positions stay
            ' fixed. IDs 2 and 4 go blank when JikanYuukyuFuyoKbn is 0. ID 6 goes blank when
            ' YuukyuFurikaeKbn is 0, or when it is 1 and JikanYuukyuFuyoKbn is 0. IDs 7 to 12 go
            ' blank when YuukyuFurikaeKbn is 0.
            sql.Append(" 	CASE WHEN M_NkyKyuyoYuukyu.KoumokuID IN (2, 4) AND M_NkyBasicInfo.JikanYuukyuFuyoKbn = 0 THEN ''    ")
            sql.Append(" 	WHEN M_NkyKyuyoYuukyu.KoumokuID = 6 AND (M_NkyBasicInfo.YuukyuFurikaeKbn = 0    ")
            sql.Append(" 	     OR (M_NkyBasicInfo.YuukyuFurikaeKbn = 1 AND M_NkyBasicInfo.JikanYuukyuFuyoKbn = 0)) THEN ''    ")
            sql.Append(" 	WHEN M_NkyKyuyoYuukyu.KoumokuID BETWEEN 7 AND 12 AND M_NkyBasicInfo.YuukyuFurikaeKbn = 0 THEN ''    ")
            sql.Append(" 	ELSE M_NkyKyuyoYuukyu.KoumokuName END KoumokuName    ")
            sql.Append(" FROM  ")
            sql.Append(" 	M_NkyKyuyoYuukyu   ")
            ' Because this is a LEFT JOIN, an office with no basic-info row valid on @GyomuDate
            ' still returns the leave items. The flag columns are then null, no WHEN matches, and
            ' every name is kept.
            sql.Append(" LEFT JOIN ")
            sql.Append(" 	M_NkyBasicInfo  ")
            sql.Append(" ON ")
            sql.Append(" 	M_NkyBasicInfo.JimushoID = M_NkyKyuyoYuukyu.JimushoID    AND ")
            sql.Append(" 	M_NkyBasicInfo.NaibuID = M_NkyKyuyoYuukyu.NaibuID    AND ")
            sql.Append(" 	@GyomuDate BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd ")
            sql.Append(" WHERE  ")
            sql.Append(" 	M_NkyKyuyoYuukyu.JimushoID = @JimushoID    AND ")
            sql.Append(" 	M_NkyKyuyoYuukyu.NaibuID = @NaibuID    AND ")
            sql.Append(" 	M_NkyKyuyoYuukyu.KoumokuKbn = 6    AND ")
            sql.Append(" 	M_NkyKyuyoYuukyu.KoumokuID BETWEEN 1 AND 12 AND ")
            sql.Append(" 	@GyomuDate BETWEEN M_NkyKyuyoYuukyu.StartYmd AND M_NkyKyuyoYuukyu.EndYmd ")

            ' The final ordering is by group first, then by position within the group, which fixes
            ' the left-to-right order of the title columns.
            sql.Append(" ) S ")
            sql.Append(" ORDER BY ")
            sql.Append(" S.OrderBy, ")
            sql.Append(" S.HyojiJunjo ")

            strSql = sql.ToString

            ' This branch uses only three parameters, all of them referenced by the UNION above.
            parameters.Add("@JimushoID", paramList.Item(JIMUSHOID))
            parameters.Add("@NaibuID", paramList.Item(NAIBUID))
            parameters.Add("@GyomuDate", paramList.Item(GYOMUDATE))

        End If


        ' The same connection choice as the other methods; the factory supplies a table named
        ' TitleTable.
        If con Is Nothing Then
            Return ExecSelect(strSql, parameters, AddressOf GetNkyTitleDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, strSql, parameters, AddressOf GetNkyTitleDataSet, DataVersion)
        End If
    End Function

    Private Function GetNkyTitleDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(TITLETABLE)
        Return ds
    End Function

    ''' <summary>
    ''' データセットを生成し取得する。（賃金台帳対象者取得）
    ''' </summary>
    ''' <param name="paramList"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' <para>$Log: /東京/office/private/DataAccess/NkyChinginOutputDac.vb $</para>
    ''' <para>$revision: 1.4 $</para>
    ''' <para>$modtime: 18/07/13 16:16 $</para>
    ''' </history>
    Public Function SelectNkyKyuyoMeisaiPrintData(ByVal paramList As System.Collections.Hashtable, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet
        ' Three separate builders collect the KanriID list: strKanriId for the layout procedure,
        ' kanri for ActionKbn 1 and key for ActionKbn 2. Each is filled only on its own path.
        Dim parameters As New ParameterCollection
        Dim whereKojoSQL As String = " AND ( "
        Dim whereKojoSQLTo As String = " )"
        Dim strWhereKojoSQL As New System.Text.StringBuilder
        Dim strSQL As String
        Dim i As Integer
        Dim strKanriId As New System.Text.StringBuilder
        Dim kNum As Integer
        Dim kanri As New System.Text.StringBuilder
        Dim kaNum As Integer
        Dim key As New System.Text.StringBuilder
        Dim keNum As Integer
        ' Layout branch: the statement is a single EXEC, and every named argument gets a parameter
        ' below. Unused filters are sent as DBNull.Value rather than dropped, because the EXEC
        ' text always names them.
        If OUTPUT_YOSIKI_CODEKEY_0.Equals(NullReplace.NStr(paramList.Item(LAYOUTTYP))) Then
            strWhereKojoSQL.Append("EXEC [dbo].[UP_NkySelectLayout]")
            strWhereKojoSQL.Append("        @JimushoID = @JimushoID,")
            strWhereKojoSQL.Append("        @NaibuID = @NaibuID,")
            strWhereKojoSQL.Append("        @ShikyubiFrom = @ShikyubiFrom,")
            strWhereKojoSQL.Append("        @ShikyubiTo = @ShikyubiTo,")
            strWhereKojoSQL.Append("        @Tsuki = @Tsuki,")
            strWhereKojoSQL.Append("        @GetKbn = @GetKbn,")
            strWhereKojoSQL.Append("        @DataKbn = @DataKbn,")
            strWhereKojoSQL.Append("        @SortKey = @SortKey,")
            strWhereKojoSQL.Append("        @JigyoshoCodeFrom = @JigyoshoCodeFrom,")
            strWhereKojoSQL.Append("        @JigyoshoCodeTo = @JigyoshoCodeTo,")
            strWhereKojoSQL.Append("        @BukaCodeFrom = @BukaCodeFrom,")
            strWhereKojoSQL.Append("        @BukaCodeTo = @BukaCodeTo,")
            strWhereKojoSQL.Append("        @ShainFrom = @ShainFrom,")
            strWhereKojoSQL.Append("        @ShainTo = @ShainTo,")
            strWhereKojoSQL.Append("        @TaishokuYmd = @TaishokuYmd,")
            strWhereKojoSQL.Append("        @x_KanriID = @x_KanriID")

            strSQL = strWhereKojoSQL.ToString

            ' Unlike the employee query, this path tests for Nothing before comparing. A missing
            ' or empty code therefore becomes DBNull.Value instead of being bound as given.
            If Not paramList.Item(JIGYOSHOCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODEFROM)) <> 0 Then
                parameters.Add("@JigyoshoCodeFrom", paramList.Item(JIGYOSHOCODEFROM))
            Else
                parameters.Add("@JigyoshoCodeFrom", DBNull.Value)
            End If

            If Not paramList.Item(JIGYOSHOCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODETO)) <> 0 Then
                parameters.Add("@JigyoshoCodeTo", paramList.Item(JIGYOSHOCODETO))
            Else
                parameters.Add("@JigyoshoCodeTo", DBNull.Value)
            End If

            If Not paramList.Item(BUKACODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODEFROM)) <> 0 Then
                parameters.Add("@BukaCodeFrom", paramList.Item(BUKACODEFROM))
            Else
                parameters.Add("@BukaCodeFrom", DBNull.Value)
            End If

            If Not paramList.Item(BUKACODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODETO)) <> 0 Then
                parameters.Add("@BukaCodeTo", paramList.Item(BUKACODETO))
            Else
                parameters.Add("@BukaCodeTo", DBNull.Value)
            End If

            If Not paramList.Item(SHAINCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODEFROM)) <> 0 Then
                parameters.Add("@ShainFrom", paramList.Item(SHAINCODEFROM))
            Else
                parameters.Add("@ShainFrom", DBNull.Value)
            End If

            If Not paramList.Item(SHAINCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODETO)) <> 0 Then
                parameters.Add("@ShainTo", paramList.Item(SHAINCODETO))
            Else
                parameters.Add("@ShainTo", DBNull.Value)
            End If

            parameters.Add("@JimushoID", paramList.Item(JIMUSHOID))

            parameters.Add("@NaibuID", paramList.Item(NAIBUID))

            ' Here the date is converted with CDate and sent as an eight-digit yyyyMMdd string,
            ' while the ActionKbn branch below binds the raw value. CDate throws if the value
            ' cannot be read as a date.
            If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
                parameters.Add("@ShikyubiFrom", CDate(paramList.Item(SHIKYUBIFROM)).ToString("yyyyMMdd"))
            Else
                parameters.Add("@ShikyubiFrom", DBNull.Value)
            End If

            If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
                parameters.Add("@ShikyubiTo", CDate(paramList.Item(SHIKYUBITO)).ToString("yyyyMMdd"))
            Else
                parameters.Add("@ShikyubiTo", DBNull.Value)
            End If

            parameters.Add("@Tsuki", DBNull.Value)

            parameters.Add("@GetKbn", paramList.Item(GETKBN))

            '2014/2/24 DataKbn追加
            parameters.Add("@DataKbn", paramList.Item(DATAKBN))
            ' @Tsuki and @SortKey are always null on this path, while DataKbn passes whatever the
            ' caller stored, Nothing included.
            parameters.Add("@SortKey", DBNull.Value)
            '2:個別指定
            If TWO.CompareTo(paramList.Item(KOBETSU)) = 0 Then
                '根ID
                For kNum = 0 To (CInt(paramList.Item(SELECTLIST)) - 1)
                    ' The selected IDs are joined with commas and no spaces: SelectList "3" with
                    ' values 10, 20 and 30 gives "10,20,30". With a count of 0 the result is an
                    ' empty string, not DBNull.
                    If kNum = CInt(paramList.Item(SELECTLIST)) - 1 Then
                        strKanriId.Append(paramList.Item(SELECTLIST & kNum))
                    Else
                        strKanriId.Append(paramList.Item(SELECTLIST & kNum))
                        strKanriId.Append(",")
                    End If
                Next
                ' On the layout path the whole list is one string argument, @x_KanriID, rather
                ' than the numbered @KANRIIDn parameters that the SELECT-based methods use.
                parameters.Add("@x_KanriID", strKanriId.ToString)
            Else
                parameters.Add("@x_KanriID", DBNull.Value)
            End If

            ' The Contains and Nothing checks make a missing retirement date fall back to
            ' DBNull.Value, so the procedure argument is always bound.
            If paramList.Contains(TAISYOKUBI) AndAlso Not paramList(TAISYOKUBI) Is Nothing Then
                '2017/10/18 再雇用対応
                parameters.Add("@TaishokuYmd", paramList.Item(TAISYOKUBI))
            Else
                parameters.Add("@TaishokuYmd", DBNull.Value)
            End If

            '2012/12/24 CMS対応 START
            tableIndex = NullReplace.NStr(paramList.Item(TABLEINDEXKEY))
            '2012/12/24 CMS対応 END
        Else
            'ActionKbnによる処理の分岐　1:年間賞与、2:指定基準内計算
            Select Case NullReplace.NStr(paramList.Item(ACTIONKBN))
                ' ActionKbn "1" calls UP_NkySelectNenkanKojin, which takes the code ranges, the
                ' retirement date, the pay-date bounds and the KanriID list.
                Case ONE
                    strWhereKojoSQL.Append("EXEC [dbo].[UP_NkySelectNenkanKojin] ")
                    strWhereKojoSQL.Append("           @JimushoID = @JimushoID, ")
                    strWhereKojoSQL.Append("           @NaibuID = @NaibuID, ")
                    strWhereKojoSQL.Append("           @GyomuDate = @GyomuDate, ")
                    strWhereKojoSQL.Append("           @JigyoshoCodeFrom = @JigyoshoCodeFrom, ")
                    strWhereKojoSQL.Append("           @JigyoshoCodeTo = @JigyoshoCodeTo, ")
                    strWhereKojoSQL.Append("           @BukaCodeFrom = @BukaCodeFrom, ")
                    strWhereKojoSQL.Append("           @BukaCodeTo = @BukaCodeTo, ")
                    strWhereKojoSQL.Append("           @ShainCodeFrom = @ShainCodeFrom, ")
                    strWhereKojoSQL.Append("           @ShainCodeTo = @ShainCodeTo, ")
                    strWhereKojoSQL.Append("           @TaishokuYmd = @TaishokuYmd,")
                    strWhereKojoSQL.Append("           @ShikyubiFrom = @ShikyubiFrom, ")
                    strWhereKojoSQL.Append("           @ShikyubiTo = @ShikyubiTo, ")
                    strWhereKojoSQL.Append("           @x_KanriID = @x_KanriID ")
                ' ActionKbn "2" calls UP_NkySelectNenkanKaisya with no retirement-date argument.
                ' Its procedure argument @x_KanriID is fed from a parameter named @KANRIID, which
                ' the Case TWO block below adds.
                Case TWO
                    strWhereKojoSQL.Append("EXEC [dbo].[UP_NkySelectNenkanKaisya] ")
                    strWhereKojoSQL.Append("           @GyomuDate = @GyomuDate, ")
                    strWhereKojoSQL.Append("           @JimushoID = @JimushoID, ")
                    strWhereKojoSQL.Append("           @NaibuID = @NaibuID, ")
                    strWhereKojoSQL.Append("           @ShikyubiFrom = @ShikyubiFrom, ")
                    strWhereKojoSQL.Append("           @ShikyubiTo = @ShikyubiTo, ")
                    strWhereKojoSQL.Append("           @JigyoshoCodeFrom = @JigyoshoCodeFrom, ")
                    strWhereKojoSQL.Append("           @JigyoshoCodeTo = @JigyoshoCodeTo, ")
                    strWhereKojoSQL.Append("           @BukaCodeFrom = @BukaCodeFrom, ")
                    strWhereKojoSQL.Append("           @BukaCodeTo = @BukaCodeTo, ")
                    strWhereKojoSQL.Append("           @ShainCodeFrom = @ShainCodeFrom, ")
                    strWhereKojoSQL.Append("           @ShainCodeTo = @ShainCodeTo, ")
                    strWhereKojoSQL.Append("           @x_KanriID = @KANRIID")
            End Select

            ' If ActionKbn is neither "1" nor "2", neither Case appends text and strSQL is an
            ' empty string. No per-case parameters are added either.
            strSQL = strWhereKojoSQL.ToString

            'パラメータの設定
            'ActionKbnによる処理の分岐　1:年間賞与、2:指定基準内計算
            Select Case NullReplace.NStr(paramList.Item(ACTIONKBN))
                ' The per-case blocks add only the parameters their own EXEC text names. The
                ' parameters shared by both cases are added after End Select.
                Case ONE
                    '1.1 事業所コード
                    If Not paramList.Item(JIGYOSHOCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODEFROM)) <> 0 Then
                        parameters.Add("@JigyoshoCodeFrom", paramList.Item(JIGYOSHOCODEFROM))
                    Else
                        parameters.Add("@JigyoshoCodeFrom", DBNull.Value)
                    End If

                    If Not paramList.Item(JIGYOSHOCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODETO)) <> 0 Then
                        parameters.Add("@JigyoshoCodeTo", paramList.Item(JIGYOSHOCODETO))
                    Else
                        parameters.Add("@JigyoshoCodeTo", DBNull.Value)
                    End If

                    '1.2 部課コード
                    If Not paramList.Item(BUKACODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODEFROM)) <> 0 Then
                        parameters.Add("@BukaCodeFrom", paramList.Item(BUKACODEFROM))
                    Else
                        parameters.Add("@BukaCodeFrom", DBNull.Value)
                    End If

                    If Not paramList.Item(BUKACODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODETO)) <> 0 Then
                        parameters.Add("@BukaCodeTo", paramList.Item(BUKACODETO))
                    Else
                        parameters.Add("@BukaCodeTo", DBNull.Value)
                    End If

                    '1.3 社員コード
                    If Not paramList.Item(SHAINCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODEFROM)) <> 0 Then
                        parameters.Add("@ShainCodeFrom", paramList.Item(SHAINCODEFROM))
                    Else
                        parameters.Add("@ShainCodeFrom", DBNull.Value)
                    End If

                    If Not paramList.Item(SHAINCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODETO)) <> 0 Then
                        parameters.Add("@ShainCodeTo", paramList.Item(SHAINCODETO))
                    Else
                        parameters.Add("@ShainCodeTo", DBNull.Value)
                    End If

                    '2:個別指定
                    If TWO.CompareTo(paramList.Item(KOBETSU)) = 0 Then
                        '根ID
                        For kaNum = 0 To (CInt(paramList.Item(SELECTLIST)) - 1)
                            ' The IDs are joined the same way as on the layout path, for example
                            ' "10,20,30", and bound to @x_KanriID.
                            If kaNum = CInt(paramList.Item(SELECTLIST)) - 1 Then
                                kanri.Append(paramList.Item(SELECTLIST & kaNum))
                            Else
                                kanri.Append(paramList.Item(SELECTLIST & kaNum))
                                kanri.Append(",")
                            End If
                        Next
                        parameters.Add("@x_KanriID", kanri.ToString)
                    Else
                        parameters.Add("@x_KanriID", DBNull.Value)
                    End If

                    If paramList.Contains(TAISYOKUBI) AndAlso Not paramList(TAISYOKUBI) Is Nothing Then
                        '2017/10/18 再雇用対応
                        parameters.Add("@TaishokuYmd", paramList.Item(TAISYOKUBI))
                    Else
                        parameters.Add("@TaishokuYmd", DBNull.Value)
                    End If
                ' This case has no @TaishokuYmd, matching its EXEC text, which has no
                ' retirement-date argument.
                Case TWO
                    '1.1 事業所コード
                    If Not paramList.Item(JIGYOSHOCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODEFROM)) <> 0 Then
                        parameters.Add("@JigyoshoCodeFrom", paramList.Item(JIGYOSHOCODEFROM))
                    Else
                        parameters.Add("@JigyoshoCodeFrom", DBNull.Value)
                    End If

                    If Not paramList.Item(JIGYOSHOCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODETO)) <> 0 Then
                        parameters.Add("@JigyoshoCodeTo", paramList.Item(JIGYOSHOCODETO))
                    Else
                        parameters.Add("@JigyoshoCodeTo", DBNull.Value)
                    End If

                    '1.2 部課コード
                    If Not paramList.Item(BUKACODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODEFROM)) <> 0 Then
                        parameters.Add("@BukaCodeFrom", paramList.Item(BUKACODEFROM))
                    Else
                        parameters.Add("@BukaCodeFrom", DBNull.Value)
                    End If

                    If Not paramList.Item(BUKACODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODETO)) <> 0 Then
                        parameters.Add("@BukaCodeTo", paramList.Item(BUKACODETO))
                    Else
                        parameters.Add("@BukaCodeTo", DBNull.Value)
                    End If

                    '1.3 社員コード
                    If Not paramList.Item(SHAINCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODEFROM)) <> 0 Then
                        parameters.Add("@ShainCodeFrom", paramList.Item(SHAINCODEFROM))
                    Else
                        parameters.Add("@ShainCodeFrom", DBNull.Value)
                    End If

                    If Not paramList.Item(SHAINCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODETO)) <> 0 Then
                        parameters.Add("@ShainCodeTo", paramList.Item(SHAINCODETO))
                    Else
                        parameters.Add("@ShainCodeTo", DBNull.Value)
                    End If

                    '2:個別指定
                    If TWO.CompareTo(paramList.Item(KOBETSU)) = 0 Then
                        '根ID
                        For keNum = 0 To (CInt(paramList.Item(SELECTLIST)) - 1)
                            If keNum = CInt(paramList.Item(SELECTLIST)) - 1 Then
                                key.Append(paramList.Item(SELECTLIST & keNum))
                            Else
                                key.Append(paramList.Item(SELECTLIST & keNum))
                                key.Append(",")
                            End If
                        Next
                        ' The joined list is bound under @KANRIID, the name the Case TWO EXEC text
                        ' passes as @x_KanriID.
                        parameters.Add("@KANRIID", key.ToString)
                    Else
                        parameters.Add("@KANRIID", DBNull.Value)
                    End If
            End Select

            ' Both procedures take @GyomuDate, @JimushoID, @NaibuID and the pay-date bounds, so
            ' these are added once for either case.
            parameters.Add("@GyomuDate", paramList.Item(GYOMUDATE))
            parameters.Add("@JimushoID", paramList.Item(JIMUSHOID))
            parameters.Add("@NaibuID", paramList.Item(NAIBUID))
            ' A bound equal to "1" becomes DBNull.Value; otherwise the raw value is bound without
            ' the yyyyMMdd formatting used on the layout path.
            If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
                parameters.Add("@ShikyubiFrom", paramList.Item(SHIKYUBIFROM))
            Else
                parameters.Add("@ShikyubiFrom", DBNull.Value)
            End If

            If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
                parameters.Add("@ShikyubiTo", paramList.Item(SHIKYUBITO))
            Else
                parameters.Add("@ShikyubiTo", DBNull.Value)
            End If

            '2012/12/24 CMS対応 START
            tableIndex = NullReplace.NStr(paramList.Item(TABLEINDEXKEY))
            '2012/12/24 CMS対応 END
        End If

        ' tableIndex has already been set in both branches before this point, so the factory names
        ' the table with the current index.
        If con Is Nothing Then
            Return ExecSelect(strSQL, parameters, AddressOf GetNkyKyuyoMeisaiDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, parameters, AddressOf GetNkyKyuyoMeisaiDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' The table is named NkyKyuyoMeisai followed by tableIndex. It reads the field at the moment
    ''' it runs, so it relies on the Select method having assigned it first.
    ''' </summary>
    Private Function GetNkyKyuyoMeisaiDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(NKYKYUYOMEISAI & tableIndex)
        Return ds
    End Function

    ''' <summary>
    ''' データセットを生成し取得する。（賞与情報）
    ''' </summary>
    ''' <param name="paramList"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' <para>$Log: /東京/office/private/DataAccess/NkyChinginOutputDac.vb $</para>
    ''' <para>$revision: 1.4 $</para>
    ''' <para>$modtime: 18/07/13 16:16 $</para>
    ''' </history>
    Public Function SelectNkyShoyoData(ByVal paramList As System.Collections.Hashtable, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet

        ' i and strKanriId build the OR list for the SQL text; j later walks the same count to
        ' bind the numbered parameters.
        Dim parameters As New ParameterCollection
        Dim whereKojoSQL As String = " AND ( "
        Dim whereKojoSQLTo As String = " )"
        Dim strWhereKojoSQL As New System.Text.StringBuilder
        Dim strSQL As String
        Dim i As Integer
        Dim strKanriId As New System.Text.StringBuilder
        Dim j As Integer

        '当年賞与情報・前年賞与情報
        Select Case NullReplace.NStr(paramList.Item(ACTIONKBN))
            ' ActionKbn "1" returns one employee's bonus rows: Tsuki '0' and payments 1 to 5 for
            ' the given @KanriID, optionally limited by pay date.
            Case ONE
                strWhereKojoSQL.Append("SELECT A.Kai AS Kaisu, ")
                strWhereKojoSQL.Append("       A.Shikyubi AS ShikyuBi, ")
                strWhereKojoSQL.Append("       A.TotalShikyu AS ShoyoTotalShikyu, ")
                strWhereKojoSQL.Append("       A.ShahoKei AS ShahoKei, ")
                strWhereKojoSQL.Append("       B.KoumokuSetteichi AS KoumokuSetteichi, ")
                strWhereKojoSQL.Append("       A.KojoSokei AS KojoSokei, ")
                strWhereKojoSQL.Append("       A.SashihikiShikyu AS SashihikiShikyu, ")
                strWhereKojoSQL.Append("       A.KazeiTaisho AS KazeiTaishoShoyo ")
                ' The LEFT JOIN picks the deduction row with KoumokuZokuseiCode '007' for the same
                ' employee, employment type, month and payment. KoumokuSetteichi is null when no
                ' such row exists.
                strWhereKojoSQL.Append("  FROM T_NkyShoyoMeisai A LEFT JOIN T_NkyShoyoMeisaiKojo B ON B.JimushoID = ")
                strWhereKojoSQL.Append("                                                              A.JimushoID ")
                strWhereKojoSQL.Append("                                                          AND B.NaibuID = ")
                strWhereKojoSQL.Append("                                                              A.NaibuID ")
                strWhereKojoSQL.Append("                                                          AND B.KanriID = ")
                strWhereKojoSQL.Append("                                                              A.KanriID ")
                strWhereKojoSQL.Append("                                                          AND B.KoyouKbnID = ")
                strWhereKojoSQL.Append("                                                              A.KoyouKbnID ")
                strWhereKojoSQL.Append("                                                          AND B.Tsuki = ")
                strWhereKojoSQL.Append("                                                              A.Tsuki ")
                strWhereKojoSQL.Append("                                                          AND B.Kai = ")
                strWhereKojoSQL.Append("                                                              A.Kai ")
                strWhereKojoSQL.Append("                                                          AND B.KoumokuZokuseiCode = ")
                strWhereKojoSQL.Append("                                                              '007' ")
                strWhereKojoSQL.Append(" WHERE ")
                strWhereKojoSQL.Append(" A.JimushoID = ")
                strWhereKojoSQL.Append("                                                              @JimushoID ")
                strWhereKojoSQL.Append("                                                          AND A.NaibuID = @NaibuID ")
                strWhereKojoSQL.Append("                                                          AND A.Tsuki = '0' ")
                strWhereKojoSQL.Append("                                                          AND A.Kai BETWEEN 1 and 5 ")
                strWhereKojoSQL.Append("                                                          AND A.KanriID = @KanriID ")
                If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
                    strWhereKojoSQL.Append("                                                          AND A.Shikyubi >= ")
                    strWhereKojoSQL.Append("                                                              @ShikyubiFrom ")
                End If

                If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
                    strWhereKojoSQL.Append("                                                          AND A.Shikyubi <= ")
                    strWhereKojoSQL.Append("                                                              @ShikyubiTo ")
                End If
                ' ORDER BY 1 sorts on the first column, Kaisu, so rows come out in payment-number
                ' order.
                strWhereKojoSQL.Append("ORDER BY 1")
            Case TWO
                ' ActionKbn "2" returns company-wide bonus totals per payment number, along with
                ' the count of employees paid.
                strWhereKojoSQL.Append("SELECT C.Kai AS Kaisu, ")
                strWhereKojoSQL.Append("       C.Shikyubi AS ShikyuBi, ")
                strWhereKojoSQL.Append("       T.ShoyoTotalShikyu, ")
                strWhereKojoSQL.Append("       T.ShahoKei, ")
                strWhereKojoSQL.Append("       T.KoumokuSetteichi, ")
                strWhereKojoSQL.Append("       T.KojoSokei, ")
                strWhereKojoSQL.Append("       T.SashihikiShikyu, ")
                strWhereKojoSQL.Append("       T.KazeiTaishoShoyo, ")
                strWhereKojoSQL.Append("       T.ShoyoShainsu ")

                ' C lists the payment numbers 1 to 5 that have a pay date set, restricted to
                ' ShikyuKbnID 0 and Tsuki 0 for the office.
                strWhereKojoSQL.Append(" FROM (SELECT Kai, ")
                strWhereKojoSQL.Append("              SHIKYUBI ")
                strWhereKojoSQL.Append("       FROM  M_NkyShoyoShikyubi ")
                strWhereKojoSQL.Append("       WHERE JimushoID =  @JimushoID ")
                strWhereKojoSQL.Append("             AND NaibuID =  @NaibuID ")
                strWhereKojoSQL.Append("             AND ShikyuKbnID = 0 ")
                strWhereKojoSQL.Append("             AND Tsuki = 0 ")
                strWhereKojoSQL.Append("             AND Kai BETWEEN 1 AND 5 ")
                strWhereKojoSQL.Append("             AND Shikyubi IS NOT NULL ")
                strWhereKojoSQL.Append("             ) C")

                ' T sums the bonus rows per Kai under the same filters as the detail query, plus
                ' the optional code ranges and KanriID list applied to A.
                strWhereKojoSQL.Append("       LEFT OUTER JOIN (SELECT A.Kai, ")
                strWhereKojoSQL.Append("                               SUM(A.TotalShikyu) AS ShoyoTotalShikyu, ")
                strWhereKojoSQL.Append("                               SUM(A.ShahoKei) AS ShahoKei, ")
                strWhereKojoSQL.Append("                               SUM(B.KoumokuSetteichi) AS KoumokuSetteichi, ")
                strWhereKojoSQL.Append("                               SUM(A.KojoSokei) AS KojoSokei, ")
                strWhereKojoSQL.Append("                               SUM(A.SashihikiShikyu) AS SashihikiShikyu, ")
                strWhereKojoSQL.Append("                               SUM(A.KazeiTaisho) AS KazeiTaishoShoyo, ")
                ' COUNT(A.ShainCode) counts the joined rows whose ShainCode is not null within
                ' each Kai.
                strWhereKojoSQL.Append("                               COUNT(A.ShainCode) AS ShoyoShainsu ")
                strWhereKojoSQL.Append("                         FROM  T_NkyShoyoMeisai A ")
                strWhereKojoSQL.Append("                         LEFT  JOIN T_NkyShoyoMeisaiKojo B ")
                strWhereKojoSQL.Append("                               ON B.JimushoID = A.JimushoID ")
                strWhereKojoSQL.Append("                               AND B.NaibuID = A.NaibuID ")
                strWhereKojoSQL.Append("                               AND B.KanriID = A.KanriID ")
                strWhereKojoSQL.Append("                               AND B.KoyouKbnID = A.KoyouKbnID ")
                strWhereKojoSQL.Append("                               AND B.Tsuki = A.Tsuki ")
                strWhereKojoSQL.Append("                               AND B.Kai = A.Kai ")
                strWhereKojoSQL.Append("                               AND B.KoumokuZokuseiCode = '007' ")
                strWhereKojoSQL.Append("                         WHERE A.JimushoID =  @JimushoID ")
                strWhereKojoSQL.Append("                               AND A.NaibuID =  @NaibuID ")
                strWhereKojoSQL.Append("                               AND A.Tsuki = 0 ")
                strWhereKojoSQL.Append("                               AND A.Kai BETWEEN 1 AND 5 ")

                If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.Shikyubi >= ")
                    strWhereKojoSQL.Append("                           @ShikyubiFrom ")
                End If

                If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.Shikyubi <= ")
                    strWhereKojoSQL.Append("                           @ShikyubiTo ")
                End If

                If Not paramList.Item(JIGYOSHOCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODEFROM)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.JigyoshoCode >= ")
                    strWhereKojoSQL.Append("                           @JigyoshoCodeFrom ")
                End If

                If Not paramList.Item(JIGYOSHOCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODETO)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.JigyoshoCode <= ")
                    strWhereKojoSQL.Append("                           @JigyoshoCodeTo ")
                End If

                If Not paramList.Item(BUKACODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODEFROM)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.BukaCode >= ")
                    strWhereKojoSQL.Append("                           @BukaCodeFrom")
                End If

                If Not paramList.Item(BUKACODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODETO)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.BukaCode <= ")
                    strWhereKojoSQL.Append("                           @BukaCodeTO ")
                End If

                If Not paramList.Item(SHAINCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODEFROM)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.ShainCode >= ")
                    strWhereKojoSQL.Append("                           @ShainCodeFrom")
                End If

                If Not paramList.Item(SHAINCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODETO)) <> 0 Then
                    strWhereKojoSQL.Append("                           AND A.ShainCode <= ")
                    strWhereKojoSQL.Append("                           @ShainCodeTo ")
                End If

                '2:個別指定
                If TWO.CompareTo(paramList.Item(KOBETSU)) = 0 Then
                    '根ID
                    For i = 0 To (CInt(paramList.Item(SELECTLIST)) - 1)
                        ' The OR chain is qualified with A. because this is inside the grouped
                        ' subquery. For SelectList "2" it gives A.KanriID=@KANRIID0 OR
                        ' A.KANRIID=@KANRIID1.
                        If i = CInt(paramList.Item(SELECTLIST)) - 1 Then
                            strKanriId.Append("A.KANRIID=@KANRIID" & i)
                        Else
                            strKanriId.Append("A.KanriID=@KANRIID" & i & " OR ")
                        End If
                    Next
                    If 0 <> CInt(paramList.Item(SELECTLIST)) Then
                        strWhereKojoSQL.Append(whereKojoSQL & strKanriId.ToString & whereKojoSQLTo)
                    End If
                End If

                ' GROUP BY A.Kai gives one total row per payment, and T is joined back to C on the
                ' payment number.
                strWhereKojoSQL.Append("                         GROUP BY A.Kai) T ")
                strWhereKojoSQL.Append("       ON C.Kai = T.Kai ")
                ' This filter drops payment numbers from C that have no matching bonus rows, where
                ' every total from the LEFT OUTER JOIN is null. Only payments with data remain.
                strWhereKojoSQL.Append("WHERE  (T.ShoyoTotalShikyu IS NOT NULL  or ")
                strWhereKojoSQL.Append("       T.ShahoKei IS NOT NULL  or ")
                strWhereKojoSQL.Append("       T.KoumokuSetteichi IS NOT NULL  or")
                strWhereKojoSQL.Append("       T.KojoSokei IS NOT NULL  or")
                strWhereKojoSQL.Append("       T.SashihikiShikyu IS NOT NULL  or")
                strWhereKojoSQL.Append("       T.KazeiTaishoShoyo IS NOT NULL) ")
                strWhereKojoSQL.Append("ORDER BY 1")
        End Select
        ' As in the salary method, an ActionKbn other than "1" or "2" leaves strSQL empty.
        strSQL = strWhereKojoSQL.ToString

        parameters.Add("@JimushoID", paramList.Item(JIMUSHOID))

        parameters.Add("@NaibuID", paramList.Item(NAIBUID))

        parameters.Add("@GyomuDate", paramList.Item(GYOMUDATE))

        ' @KanriID is bound only for ActionKbn "1", the only SQL that references it.
        If ONE.CompareTo(paramList.Item(ACTIONKBN)) = 0 Then
            parameters.Add("@KanriID", paramList.Item(KANRIID))
        End If

        ' These checks repeat the ones used while building the text. For ActionKbn "2" they bind
        ' the placeholders that were appended, so both places must change together.
        If ONE.CompareTo(paramList.Item(SHIKYUBIFROM)) <> 0 Then
            parameters.Add("@ShikyubiFrom", paramList.Item(SHIKYUBIFROM))
        End If

        If ONE.CompareTo(paramList.Item(SHIKYUBITO)) <> 0 Then
            parameters.Add("@ShikyubiTo", paramList.Item(SHIKYUBITO))
        End If

        ' The code-range parameters are added whenever a value is present, whichever ActionKbn was
        ' chosen. Only the ActionKbn "2" text refers to them.
        If Not paramList.Item(JIGYOSHOCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODEFROM)) <> 0 Then
            parameters.Add("@JigyoshoCodeFrom", paramList.Item(JIGYOSHOCODEFROM))
        End If

        If Not paramList.Item(JIGYOSHOCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(JIGYOSHOCODETO)) <> 0 Then
            parameters.Add("@JigyoshoCodeTo", paramList.Item(JIGYOSHOCODETO))
        End If

        If Not paramList.Item(BUKACODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODEFROM)) <> 0 Then
            parameters.Add("@BukaCodeFrom", paramList.Item(BUKACODEFROM))
        End If

        If Not paramList.Item(BUKACODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(BUKACODETO)) <> 0 Then
            parameters.Add("@BukaCodeTO", paramList.Item(BUKACODETO))
        End If

        If Not paramList.Item(SHAINCODEFROM) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODEFROM)) <> 0 Then
            parameters.Add("@ShainCodeFrom", paramList.Item(SHAINCODEFROM))
        End If

        If Not paramList.Item(SHAINCODETO) Is Nothing AndAlso String.Empty.CompareTo(paramList.Item(SHAINCODETO)) <> 0 Then
            parameters.Add("@ShainCodeTo", paramList.Item(SHAINCODETO))
        End If

        '2:個別指定
        If TWO.CompareTo(paramList.Item(KOBETSU)) = 0 Then
            '根ID
            For j = 0 To (CInt(paramList.Item(SELECTLIST)) - 1)
                ' The numbered @KANRIIDn parameters take their values from SelectList0 onward,
                ' matching the A.KanriID chain above.
                parameters.Add("@KANRIID" & j, paramList.Item(SELECTLIST & j))
            Next
        End If
        '2012/12/24 CMS対応 START
        tableIndex = NullReplace.NStr(paramList.Item(TABLEINDEXKEY))
        '2012/12/24 CMS対応 END
        If con Is Nothing Then
            ' tableIndex was assigned just before this point, so GetNkyShoyoDataSet names its
            ' table with the current index.
            Return ExecSelect(strSQL, parameters, AddressOf GetNkyShoyoDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, parameters, AddressOf GetNkyShoyoDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Creates the DataSet for bonus results, with the table named NkyShoyoTable followed by
    ''' tableIndex.
    ''' </summary>
    Private Function GetNkyShoyoDataSet() As DataSet
        Dim ds As New DataSet
        '2012/12/24 CMS対応 START
        ds.Tables.Add(NKYSHOYOTABLE & tableIndex)
        '2012/12/24 CMS対応 END
        Return ds
    End Function

#End Region

End Class
