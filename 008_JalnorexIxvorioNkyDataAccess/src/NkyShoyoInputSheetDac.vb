' Builds and runs the read-only SQL queries behind a bonus input sheet and the bonus calculation
' that follows it: item titles, one pivoted detail row per employee, employee attributes,
' per-employee payment, deduction and other item settings, per-employee pay dates, and counts of
' employees who left or had not yet joined. Each public method follows the same steps: fill a
' StringBuilder with SQL and a ParameterCollection with values, then call the inherited ExecSelect
' with a factory method that supplies the empty DataSet to receive the result. When the caller
' passes a connection, the call goes to the ExecSelect overload that also takes that connection
' and transaction. Methods that take a comma-separated list of IDs expand it into numbered
' parameters through AddInParameters before adding their fixed parameters. The query methods share
' no state; only the parameter collection built inside each call is passed between its steps.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyShoyoInputSheetDacクラス
''' </summary>
<ClassVersionAttribute("10.2.0")> _
Public Class NkyShoyoInputSheetDac
    Inherits DacBase

    ''' <summary>
    ''' タイトル部データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月日</param>
    ''' <param name="KoyouKbnID">雇用形態区分</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks>データが未登録の場合は０バイトのデータセットを返す</remarks>
    Public Function SelectTitleData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, _
                                    ByVal KoyouKbnID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Each call builds its own parameter collection and SQL text, so concurrent calls on one
        ' instance do not share query state.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT ")
        sql.Append("	M_NkyShoyoLayout.JimushoID, ")
        sql.Append("	M_NkyShoyoLayout.NaibuID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuLayoutID, ")
        ' The selected columns come from the combined item subquery TitleTBL, so each result row
        ' pairs one layout slot with the item name and its KagenKbn.
        sql.Append("	TitleTBL.KoumokuKbn, ")
        sql.Append("	TitleTBL.KoumokuID, ")
        sql.Append("	TitleTBL.KoumokuName, ")
        sql.Append("	TitleTBL.KagenKbn ")
        ' The inner join keeps only layout slots that match an item valid on @StartYmd; a layout
        ' slot with no such item produces no title row.
        sql.Append("FROM M_NkyShoyoLayout INNER JOIN  ")
        sql.Append("	(( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        sql.Append("		KagenKbn ")
        sql.Append("	FROM M_NkyShoyoShikyu ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        ' This branch reads items from M_NkyShoyoShikyu and keeps only rows whose KoumokuKbn is
        ' '3'. The layout join below also matches on KoumokuKbn, so these rows can only join
        ' layout slots marked '3'.
        sql.Append("		AND KoumokuKbn = '3' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        ' UNION rather than UNION ALL, so identical rows from the two branches collapse into one.
        sql.Append("	) UNION ( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        ' The second branch has no KagenKbn column of its own, so it selects NULL to keep the
        ' column count and order the same as the first branch, as UNION requires.
        sql.Append("		NULL AS KagenKbn ")
        sql.Append("	FROM M_NkyShoyoKojo ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        ' This branch reads from M_NkyShoyoKojo and is limited to KoumokuKbn '4'.
        sql.Append("		AND KoumokuKbn = '4' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("	) ) TitleTBL ")
        sql.Append("	ON M_NkyShoyoLayout.JimushoID = TitleTBL.JimushoID ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = TitleTBL.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = TitleTBL.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = TitleTBL.KoumokuID ")
        ' Because this join is an inner join, putting the employment-type filter in ON removes
        ' non-matching layout rows just as a WHERE condition would.
        sql.Append("		AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")
        ' Rows come back in layout-slot order, so callers can lay out the title columns in the
        ' same order as the pivoted detail columns.
        sql.Append("ORDER BY M_NkyShoyoLayout.KoumokuLayoutID ")

        ' The SQL is finished before parameters are added; the names here must match the @ names
        ' used in the text exactly.
        Dim cmdText As String = sql.ToString

        ' All four parameters appear in the SQL unconditionally, so all four are always added.
        params.Add("@JimushoID", JimushoID) '事務所ID
        params.Add("@NaibuID", NaibuID) '内部ID
        params.Add("@StartYmd", StartYmd) '開始年月日
        params.Add("@KoyouKbnID", KoyouKbnID) '雇用形態区分

        ' With no connection the overload without connection is used; otherwise the caller's
        ' connection and transaction are passed to ExecSelect.
        If con Is Nothing Then
            ' AddressOf GeDBTableInfo hands ExecSelect a factory that builds the empty DataSet
            ' shape, a single table named PrintDataTbl.
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If


    End Function

    ''' <summary>
    ''' 明細部データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="conditions">データの条件設定</param>
    ''' <returns>明細部データセット</returns>
    ''' <remarks>データが未登録の場合は０バイトのデータセットを返す</remarks>
    Public Function SelectMeisaiData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal conditions As NkyInputSheetParametersData, _
                                     Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                     Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' The WHERE clause and the parameter list below are both built from the same tests on
        ' conditions, so the two must be changed together. A clause without its parameter, or the
        ' other way round, leaves the SQL and the parameter collection out of step.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Each employee yields one row. The master-side columns come from M_NkyShainInfo and its
        ' lookups, and the Meisai-prefixed columns come from any detail already saved for this
        ' round, so the caller can compare the two.
        sql.Append("SELECT ")
        sql.Append("	M_NkyShainInfo.JimushoID,")
        sql.Append("	M_NkyShainInfo.NaibuID,")
        sql.Append("	M_NkyShainInfo.KanriID,")
        ' MeisaiKanriID is NULL when the employee has no saved detail for round @Kai, because
        ' MeisaiTbl is outer-joined. This tells existing input rows apart from new ones.
        sql.Append("	MeisaiTbl.KanriID AS MeisaiKanriID,")
        sql.Append("	MeisaiTbl.LockFlg,")
        sql.Append("	MeisaiTbl.JidoTaishogaiFlg,")
        sql.Append("	MeisaiTbl.JigyoshoCode AS MeisaiJigyoshoCode,")
        sql.Append("	MeisaiTbl.JigyoshoName AS MeisaiJigyoshoName,")
        sql.Append("	M_NkyShainInfo.JigyoshoCode,")
        sql.Append("	M_NkyJigyosho.JigyoshoName,")
        sql.Append("	MeisaiTbl.BukaCode AS MeisaiBukaCode,")
        sql.Append("	MeisaiTbl.BukaName AS MeisaiBukaName,")
        sql.Append("	M_NkyShainInfo.BukaCode,")
        sql.Append("	M_NkyBuka.BukaName,")
        sql.Append("	MeisaiTbl.ShainCode AS MeisaiShainCode,")
        sql.Append("	MeisaiTbl.ShainName AS MeisaiShainName,")
        sql.Append("	M_NkyShainInfo.ShainCode,")
        ' After the employee columns, the SELECT pivots the detail rows into fixed columns. Each
        ' MAX(CASE ...) keeps the value from the one detail row with a given KoumokuLayoutID and
        ' NULL from all others. After GROUP BY, MAX therefore yields that single value, or NULL
        ' when the employee has no row for that slot.
        sql.Append("	M_NkyShainInfo.ShainName,")

        ' 支給項目201-210
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 201 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi1,")
        ' Worked example: an employee with detail rows for layout 201 with value 5000 and layout
        ' 305 with value 300 gets KoumokuSetteichi1 = 5000 and KoumokuSetteichi11 = 300. All other
        ' KoumokuSetteichi columns are NULL.
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 202 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi2,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 203 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi3,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 204 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi4,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 205 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi5,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 206 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi6,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 207 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi7,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 208 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi8,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 209 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi9,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 210 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi10,")
        ' 控除305、309-314
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 305 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi11,")
        ' Suffix numbers run on without gaps across the groups: 201-210 map to 1-10, 305 to 11,
        ' 309-314 to 12-17 and 401-402 to 18-19. Any layout ID not listed here is dropped from the
        ' result.
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 309 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi12,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 310 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi13,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 311 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi14,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 312 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi15,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 313 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi16,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 314 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi17,")
        ' その他401-402
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 401 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi18,")
        ' Adding a slot means adding a matching line in each of the three pivot groups (Setteichi,
        ' Kbn and ID) with the same suffix, so the column sets stay parallel.
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 402 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi19,")

        ' 支給項目（区分）201-210
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 201 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn1,")
        ' The KoumokuKbn pivot uses the same layout-to-suffix mapping as the value pivot above, so
        ' KoumokuKbn11 describes the same slot as KoumokuSetteichi11.
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 202 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn2,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 203 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn3,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 204 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn4,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 205 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn5,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 206 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn6,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 207 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn7,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 208 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn8,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 209 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn9,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 210 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn10,")
        ' 控除（区分） 305、309-314
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 305 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn11,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 309 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn12,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 310 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn13,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 311 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn14,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 312 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn15,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 313 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn16,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 314 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn17,")
        ' その他（区分）401-402
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 401 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn18,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 402 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn19,")

        ' 支給項目（ID）201-210
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 201 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID1,")
        ' The KoumokuID pivot repeats the same mapping a third time, so suffix N identifies one
        ' slot across all three column groups.
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 202 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID2,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 203 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID3,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 204 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID4,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 205 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID5,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 206 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID6,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 207 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID7,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 208 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID8,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 209 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID9,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 210 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID10,")
        ' 控除（ID）305、309-314
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 305 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID11,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 309 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID12,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 310 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID13,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 311 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID14,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 312 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID15,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 313 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID16,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 314 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID17,")
        ' その他（ID）401-402
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 401 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID18,")
        sql.Append(" MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 402 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID19,")

        ' UmuFlg is always the constant 0. It carries no trailing comma because it closes the
        ' select list before FROM.
        sql.Append("	0 AS UmuFlg")
        sql.Append("	")
        ' M_NkyShainInfo drives the query, so an employee appears even with no saved detail; only
        ' the Shikyubi inner join and the WHERE clause remove employees.
        sql.Append("FROM M_NkyShainInfo ")
        ' The office and department names are looked up as valid on @StartYmd; when no master row
        ' is valid on that date, the name columns are NULL.
        sql.Append("	LEFT JOIN M_NkyJigyosho ON M_NkyShainInfo.JimushoID = M_NkyJigyosho.JimushoID ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyJigyosho.NaibuID ")
        sql.Append("		AND M_NkyShainInfo.JigyoshoCode = M_NkyJigyosho.JigyoshoCode")
        sql.Append("		AND @StartYmd BETWEEN M_NkyJigyosho.StartYmd AND M_NkyJigyosho.EndYmd")
        sql.Append("")
        sql.Append("	LEFT JOIN M_NkyBuka ON M_NkyShainInfo.JimushoID = M_NkyBuka.JimushoID ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBuka.NaibuID ")
        sql.Append("		AND M_NkyShainInfo.BukaCode = M_NkyBuka.BukaCode")
        sql.Append("		AND @StartYmd BETWEEN M_NkyBuka.StartYmd AND M_NkyBuka.EndYmd")
        sql.Append("")
        ' MeisaiTbl flattens each saved detail header together with its item rows into one row per
        ' item, so the outer GROUP BY can pivot them.
        sql.Append("	LEFT JOIN ")
        sql.Append("		( SELECT T_NkyShoyoMeisai.JimushoID,")
        sql.Append("			T_NkyShoyoMeisai.NaibuID,")
        sql.Append("			T_NkyShoyoMeisai.Tsuki,")
        sql.Append("			T_NkyShoyoMeisai.Kai,")
        sql.Append("			T_NkyShoyoMeisai.KanriID,")
        sql.Append("			T_NkyShoyoMeisai.LockFlg,")
        sql.Append("			T_NkyShoyoMeisai.JidoTaishogaiFlg,")
        sql.Append("			T_NkyShoyoMeisai.JigyoshoCode,")
        sql.Append("			T_NkyShoyoMeisai.JigyoshoName,")
        sql.Append("			T_NkyShoyoMeisai.BukaCode,")
        sql.Append("			T_NkyShoyoMeisai.BukaName,")
        sql.Append("			T_NkyShoyoMeisai.ShainCode,")
        sql.Append("			T_NkyShoyoMeisai.ShainName,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuLayoutID,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuKbn,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuID,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuSetteichi")
        ' The LEFT JOIN keeps a header that has no item rows as one row with NULL layout ID. The
        ' pivot then gives it all-NULL item columns, and it still supplies the header columns.
        sql.Append("  		FROM T_NkyShoyoMeisai LEFT JOIN ")
        sql.Append("			((SELECT ")
        sql.Append("				T_NkyShoyoMeisaiShikyu.JimushoID,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.NaibuID,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.Tsuki,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.Kai,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.KanriID,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.KoumokuLayoutID,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.KoumokuKbn,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.KoumokuID,")
        sql.Append("				T_NkyShoyoMeisaiShikyu.KoumokuSetteichi")
        sql.Append("			FROM T_NkyShoyoMeisaiShikyu")
        ' This union merges the payment and deduction item tables into a single item stream. Their
        ' column lists must stay identical in count and order.
        sql.Append("			) UNION (")
        sql.Append("			SELECT ")
        sql.Append("				T_NkyShoyoMeisaiKojo.JimushoID,")
        sql.Append("				T_NkyShoyoMeisaiKojo.NaibuID,")
        sql.Append("				T_NkyShoyoMeisaiKojo.Tsuki,")
        sql.Append("				T_NkyShoyoMeisaiKojo.Kai,")
        sql.Append("				T_NkyShoyoMeisaiKojo.KanriID,")
        sql.Append("				T_NkyShoyoMeisaiKojo.KoumokuLayoutID,")
        sql.Append("				T_NkyShoyoMeisaiKojo.KoumokuKbn,")
        sql.Append("				T_NkyShoyoMeisaiKojo.KoumokuID,")
        sql.Append("				T_NkyShoyoMeisaiKojo.KoumokuSetteichi")
        sql.Append("			FROM T_NkyShoyoMeisaiKojo")
        sql.Append("			) ) MeisaiKoumokuTbl")
        ' Items are matched to their header on all five key columns, so an item cannot attach to a
        ' header from another round or employee.
        sql.Append("		ON T_NkyShoyoMeisai.JimushoID = MeisaiKoumokuTbl.JimushoID ")
        sql.Append("			AND T_NkyShoyoMeisai.NaibuID = MeisaiKoumokuTbl.NaibuID ")
        sql.Append("			AND T_NkyShoyoMeisai.Tsuki = MeisaiKoumokuTbl.Tsuki ")
        sql.Append("			AND T_NkyShoyoMeisai.Kai = MeisaiKoumokuTbl.Kai ")
        sql.Append("			AND T_NkyShoyoMeisai.KanriID = MeisaiKoumokuTbl.KanriID) MeisaiTbl ")
        ' The restriction to Tsuki = 0 and round @Kai sits in the ON clause, not in WHERE, so
        ' employees without a matching header are kept rather than filtered out.
        sql.Append("	ON M_NkyShainInfo.JimushoID = MeisaiTbl.JimushoID ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = MeisaiTbl.NaibuID ")
        sql.Append("		AND M_NkyShainInfo.KanriID = MeisaiTbl.KanriID ")
        sql.Append("		AND MeisaiTbl.Tsuki = 0")
        sql.Append("		AND MeisaiTbl.Kai = @Kai ")

        '[障害対応] : 出力された社員で処理年月と入社年月及び社員状態によるデータ取得を行う
        sql.Append("	INNER JOIN M_NkyShainShoyoShikyubi ")
        ' This join is an inner join, and with Shikyubi IS NOT NULL it limits the sheet to
        ' employees who have a pay date set for round @Kai.
        sql.Append("	ON M_NkyShainShoyoShikyubi.JimushoID = M_NkyShainInfo.JimushoID ")
        sql.Append("	AND M_NkyShainShoyoShikyubi.naibuID = M_NkyShainInfo.naibuID ")
        sql.Append("	AND M_NkyShainShoyoShikyubi.KanriID = M_NkyShainInfo.KanriID ")
        sql.Append("	AND M_NkyShainShoyoShikyubi.kai = @Kai  ")
        sql.Append("	AND M_NkyShainShoyoShikyubi.Shikyubi IS NOT NULL ")

        ' The employee master row must be in this office, internal ID and employment type. Its
        ' validity window is checked further down.
        sql.Append("WHERE M_NkyShainInfo.JimushoID = @JimushoID")
        sql.Append("	AND M_NkyShainInfo.NaibuID = @NaibuID")
        sql.Append("	AND M_NkyShainInfo.KoyouKbnID = @KoyouKbnID")
        ' The pay-date row must also be valid on @StartYmd. Because this condition is in WHERE, it
        ' filters employees out rather than nulling columns.
        sql.Append("	AND @StartYmd BETWEEN M_NkyShainShoyoShikyubi.StartYmd AND M_NkyShainShoyoShikyubi.EndYmd	 ")
        ' JigyoshoCodeFrom and JigyoshoCodeTo are numeric; a value of 0 or less means no bound on
        ' that side.
        If conditions.JigyoshoCodeFrom > 0 Then
            sql.Append("	AND M_NkyShainInfo.JigyoshoCode >= @JigyoshoCodeFrom")
        End If
        If conditions.JigyoshoCodeTo > 0 Then
            sql.Append("	AND M_NkyShainInfo.JigyoshoCode <= @JigyoshoCodeTo")
        End If
        ' The department and employee code bounds are strings, and an empty string means no bound.
        ' Reading .Length means these properties must not be Nothing.
        If conditions.BukaCodeFrom.Length > 0 Then
            sql.Append("	AND M_NkyShainInfo.BukaCode >= @BukaCodeFrom")
        End If
        If conditions.BukaCodeTo.Length > 0 Then
            sql.Append("	AND M_NkyShainInfo.BukaCode <= @BukaCodeTo")
        End If
        If conditions.ShainCodeFrom.Length > 0 Then
            sql.Append("	AND M_NkyShainInfo.ShainCode >= @ShainCodeFrom")
        End If
        If conditions.ShainCodeTo.Length > 0 Then
            sql.Append("	AND M_NkyShainInfo.ShainCode <= @ShainCodeTo")
        End If
        ' The employee master row itself must be the version valid on @StartYmd.
        sql.Append("	AND @StartYmd BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd")
        '[障害対応] : 出力された社員で処理年月と入社年月及び社員状態によるデータ取得を行う
        sql.Append("	AND (ShainStatus = '1' ")
        ' Status '1' always passes. Status '3' passes only when there is no join date or the join
        ' month is not after the month of @StartYmd. Both sides become yyyymm text: style 112
        ' formats a date as yyyymmdd, and LEFT(...,6) keeps the year and month.
        sql.Append("	    OR (ShainStatus = '3' ")
        sql.Append("	        AND (NyushaYmd IS NULL ")
        ' The month comparison requires @StartYmd to be a string that begins with yyyymm, since
        ' only its first six characters are compared.
        sql.Append("	            OR LEFT(CONVERT(VARCHAR, NyushaYmd, 112), 6) <= LEFT(@StartYmd, 6)))) ")
        ' DATEDIFF(mm,0,x) counts whole months since the base date. Adding 2 and converting back
        ' gives the first day of the second month after leaving. For example, someone who left in
        ' month 7 stays on the sheet while the month of @StartYmd is 9 or earlier. Someone with no
        ' leaving date always passes.
        sql.Append("	AND (TaishokuYmd IS NULL ")
        sql.Append("	    OR LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 2 , 0), 112), 6) >= LEFT(@StartYmd, 6)) ")
        sql.Append("	")

        ' GROUP BY must list every non-aggregated column in the select list. It collapses the item
        ' rows of one employee into a single pivoted row.
        sql.Append("GROUP BY M_NkyShainInfo.JimushoID,")
        sql.Append(" M_NkyShainInfo.NaibuID,")
        sql.Append("	M_NkyShainInfo.KanriID,")
        sql.Append("	MeisaiTbl.KanriID,")
        sql.Append("	MeisaiTbl.LockFlg,")
        sql.Append("	MeisaiTbl.JidoTaishogaiFlg,")
        sql.Append("	MeisaiTbl.JigyoshoCode,")
        sql.Append("	MeisaiTbl.JigyoshoName,")
        sql.Append("	M_NkyShainInfo.JigyoshoCode,")
        sql.Append("	M_NkyJigyosho.JigyoshoName,")
        sql.Append("	MeisaiTbl.BukaCode,")
        sql.Append("	MeisaiTbl.BukaName,")
        sql.Append("	M_NkyShainInfo.BukaCode,")
        sql.Append("	M_NkyBuka.BukaName,")
        sql.Append("	MeisaiTbl.ShainCode,")
        sql.Append("	MeisaiTbl.ShainName,")
        sql.Append("	M_NkyShainInfo.ShainCode,")
        sql.Append("	M_NkyShainInfo.ShainName,")
        ' Shikyubi is grouped even though it is not selected, because the ORDER BY options below
        ' sort on it, and with GROUP BY a sort column must be grouped.
        sql.Append("	M_NkyShainShoyoShikyubi.Shikyubi")

        '社員表示順番区分毎の設定にて、ORDER BY句を付加する
        Select Case True
            ' Select Case True runs the first branch whose test is True. Calling .Equals on
            ' ShainHyojiJunKbn means it must not be Nothing.
            Case conditions.ShainHyojiJunKbn.Equals("0")
                sql.Append("  ORDER BY M_NkyShainInfo.BukaCode ASC, M_NkyShainInfo.ShainCode ASC")
            Case conditions.ShainHyojiJunKbn.Equals("1")
                sql.Append("  ORDER BY M_NkyShainInfo.ShainCode ASC")
            Case conditions.ShainHyojiJunKbn.Equals("2")
                sql.Append("  ORDER BY M_NkyShainShoyoShikyubi.Shikyubi ASC, M_NkyShainInfo.BukaCode ASC, M_NkyShainInfo.ShainCode ASC")
            Case conditions.ShainHyojiJunKbn.Equals("3")
                sql.Append("  ORDER BY M_NkyShainShoyoShikyubi.Shikyubi ASC, M_NkyShainInfo.ShainCode ASC")
            ' Any value other than "0" to "3", including an empty string, falls back to the same
            ' order as "0": department code, then employee code.
            Case Else
                sql.Append("  ORDER BY M_NkyShainInfo.BukaCode ASC, M_NkyShainInfo.ShainCode ASC")
        End Select
        Dim cmdText As String = sql.ToString

        ' These five parameters are always referenced by the SQL. @StartYmd takes
        ' conditions.Shikyubi, so every validity window above is checked against the pay date.
        params.Add("@JimushoID", JimushoID) '事務所ID
        params.Add("@NaibuID", NaibuID) '内部ID
        params.Add("@Kai", conditions.SelectedKai) '回
        params.Add("@KoyouKbnID", conditions.KoyouKbnID) '雇用形態区分
        ' @StartYmd is used both as a full value in BETWEEN and as its first six characters in the
        ' month comparisons, so it must fit both uses.
        params.Add("@StartYmd", conditions.Shikyubi) '開始年月日
        ' Each optional parameter is added only under the same test that added its clause above.
        ' SQL that names a parameter never added would fail, so the tests must match one to one.
        If conditions.JigyoshoCodeFrom > 0 Then
            params.Add("@JigyoshoCodeFrom", conditions.JigyoshoCodeFrom) '事業所コード
        End If
        If conditions.JigyoshoCodeTo > 0 Then
            params.Add("@JigyoshoCodeTo", conditions.JigyoshoCodeTo) '事業所コード
        End If
        If conditions.BukaCodeFrom.Length > 0 Then
            params.Add("@BukaCodeFrom", conditions.BukaCodeFrom) '部課コード
        End If
        If conditions.BukaCodeTo.Length > 0 Then
            params.Add("@BukaCodeTo", conditions.BukaCodeTo) '部課コード
        End If
        If conditions.ShainCodeFrom.Length > 0 Then
            params.Add("@ShainCodeFrom", conditions.ShainCodeFrom) '社員コード
        End If
        If conditions.ShainCodeTo.Length > 0 Then
            params.Add("@ShainCodeTo", conditions.ShainCodeTo) '社員コード
        End If

        ' ExecSelect is given the same PrintDataTbl factory as the title query.
        If con Is Nothing Then
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 明細データの社員賞与計算用データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="ShainCode">検索する社員コード</param>
    ''' <param name="Kai">回</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks>データが未登録の場合は０バイトのデータセットを返す</remarks>
    Public Function SelectShainShoyoData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, _
                                         ByVal Shikyubi As String, ByVal ShainCode As String, ByVal Kai As Integer, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' The IN list placeholders are added to params by AddInParameters while the SQL is being
        ' built, so they end up in the collection before the fixed parameters.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' The query returns one row per listed employee. The employee's current employment type
        ' appears twice under two aliases, and the type saved on the detail header appears as
        ' KoyoukbnKyuyo, so the caller can see whether they differ.
        sql.Append("SELECT  M_NkyShainInfo.ShainCode as ShainCode, ")
        ' MeisaiKanriID and KoyoukbnKyuyo are NULL when no detail header exists for round @Kai,
        ' because the header is outer-joined.
        sql.Append(" T_NkyShoyoMeisai.KanriID as MeisaiKanriID, ")
        sql.Append(" M_NkyShainInfo.KanriID as KanriID, ")
        sql.Append(" M_NkyShainInfo.KoyouKbnID as KoyouKbnID ,")
        sql.Append(" M_NkyShainInfo.KoyouKbnID as KoyoukbnShain, ")
        sql.Append(" T_NkyShoyoMeisai.KoyouKbnID as KoyoukbnKyuyo ")
        sql.Append("FROM M_NkyShainInfo ")
        ' The header join uses Tsuki = 0 and @Kai in ON, so employees without a header remain in
        ' the result.
        sql.Append("	    LEFT JOIN T_NkyShoyoMeisai ")
        sql.Append("	    ON M_NkyShainInfo.JimushoID = T_NkyShoyoMeisai.JimushoID ")
        sql.Append("	    AND M_NkyShainInfo.NaibuID = T_NkyShoyoMeisai.NaibuID ")
        sql.Append("	    AND M_NkyShainInfo.KanriID = T_NkyShoyoMeisai.KanriID ")
        sql.Append("	    AND T_NkyShoyoMeisai.Tsuki = 0 ")
        sql.Append("	    AND T_NkyShoyoMeisai.Kai = @Kai ")
        sql.Append("WHERE M_NkyShainInfo.JimushoID = @JimushoID")
        sql.Append("	AND M_NkyShainInfo.NaibuID = @NaibuID")
        ' The master row version is chosen by @GyomuYmd, while the join-month and leave-month
        ' tests below use @Shikyubi. The two dates can differ.
        sql.Append("	AND @GyomuYmd BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd ")
        ' These are the same status, join-month and two-month-after-leaving rules as in
        ' SelectMeisaiData, here measured against the first six characters of @Shikyubi.
        sql.Append("	AND (ShainStatus = '1' ")
        sql.Append("	    OR (ShainStatus = '3' ")
        sql.Append("	        AND (NyushaYmd IS NULL ")
        sql.Append("	            OR LEFT(CONVERT(VARCHAR, NyushaYmd, 112), 6) <= LEFT(@Shikyubi, 6)))) ")
        sql.Append("	AND (TaishokuYmd IS NULL ")
        ' For example, someone who left in month 3 still passes while the month of @Shikyubi is 5
        ' or earlier.
        sql.Append("	    OR LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 2 , 0), 112), 6) >= LEFT(@Shikyubi, 6)) ")
        ' ShainCode is a comma-separated list. AddInParameters turns it into placeholders such as
        ' "@ShainCode0, @ShainCode1" and adds one parameter per entry, so the values never enter
        ' the SQL text.
        sql.AppendFormat("  AND M_NkyShainInfo.ShainCode in ({0}) ", AddInParameters(params, "ShainCode", ShainCode))

        Dim cmdText As String = sql.ToString

        ' The fixed parameters are added after the IN placeholders; the prefixes used here cannot
        ' produce names that collide with them.
        params.Add("@JimushoID", JimushoID) '事務所ID
        params.Add("@NaibuID", NaibuID) '内部ID
        params.Add("@GyomuYmd", GyomuYmd) '業務年月
        params.Add("@Shikyubi", Shikyubi) '支給日
        params.Add("@Kai", Kai) '回

        ' As in the other methods, the connection choice only selects which ExecSelect overload
        ' runs.
        If con Is Nothing Then
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 明細部社員データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Kai">回</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">検索する管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks>データが未登録の場合は０バイトのデータセットを返す</remarks>
    Public Function SelectShoyoMeisaiData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Kai As Integer, _
                                         ByVal Shikyubi As String, ByVal KanriID As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' The IN placeholders for KanriID are created inside the AppendFormat call below, before
        ' the fixed parameters are added.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' One row per selected employee gathers everything a per-employee bonus calculation reads:
        ' names, codes, pay date, insurance and tax categories, working-time basics and paid-leave
        ' settings. The lookups are each taken as valid on @Shikyubi.
        sql.Append("SELECT  ")
        sql.Append("	M_NkyShainInfo.ShainCode, ")
        sql.Append("	M_NkyShainInfo.ShainName, ")
        sql.Append("	M_NkyShainInfo.ShainNameFurigana, ")
        sql.Append("	M_NkyShainInfo.KoyouKbnID, ")
        sql.Append("	M_NkyKoyouKbn.KoyouKbnName, ")
        sql.Append("	M_NkyShainInfo.BukaCode, ")
        sql.Append("	M_NkyBuka.BukaName, ")
        sql.Append("	M_NkyShainInfo.YakushokuID, ")
        sql.Append("	M_NkyYakushoku.YakushokuName, ")
        sql.Append("	M_NkyShainInfo.JigyoshoCode, ")
        sql.Append("	M_NkyJigyosho.JigyoshoName, ")
        '支給計算日情報を取得する項目
        sql.Append("	M_NkyShainShoyoShikyubi.Shikyubi, ")
        ' Shikyubi in the previous column comes from the outer-joined pay-date table, so it is
        ' NULL when the employee has no pay-date row for this round that is valid on @Shikyubi.
        sql.Append("	M_NkyShainInfo.Birthday, ")
        sql.Append("	M_NkyBasicInfo.HokenChoshuKbn, ")
        sql.Append("	M_NkyShainInfo.ShiharaiKbn, ")
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosu, ")                       '源泉扶養数
        sql.Append("	M_NkyBasicInfo.NichiShoteiRoudouJikan, ")                  '日所定労働時間
        sql.Append("	M_NkyBasicInfo.TsukiShoteiRoudouJikan, ")                  '月所定労働時間
        sql.Append("	M_NkyBasicInfo.TsukiShoteiRoudouNissu, ")                  '月所定労働日数
        sql.Append("	M_NkyBasicInfo.JikanKbn, ")                                '時間区分
        sql.Append("	M_NkyBasicInfo.YuukyuFurikaeTanniKbn, ")                   '有休振替単位区分
        sql.Append("	M_NkyShainInfo.ZennenKanriID, ")                           '前年管理ID
        sql.Append("	M_NkyShainInfo.YuukyuFuyoKbn, ")                           '有休付与区分
        sql.Append("	M_NkyShainInfo.YuukyuKoushinTsuki, ")                      '有休更新月
        sql.Append("	M_NkyShainInfo.YuukyuMinusKbn, ")                          '有休マイナス区分
        sql.Append("	M_NkyShainInfo.ZenkaiYuukyuFuyoNissu, ")                   '前回有休付与日数
        sql.Append("	M_NkyShainInfo.YuukyuKasanNissu, ")                        '有休加算増加日数
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissu, ")                    '有休付与限度日数
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissuKei, ")                 '有休付与限度日数（計）
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoKbn, ")                      '時間有休付与区分
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoNissu, ")                    '時間有休付与日数
        sql.Append("	M_NkyBasicInfo.YuukyuKanzanJikan, ")                       '有休換算時間
        ' HihokenshaKbn is taken only from enrolment-history rows with HokenShubetsu 5 that are
        ' valid on @Shikyubi, and is renamed KoyoHokenKbn.
        sql.Append("	M_NkyShainKanyuRireki.HihokenshaKbn AS KoyoHokenKbn, ")    '雇用保険区分（社員加入程歴)
        ' RodoHokenKbn is resolved in two steps. A NULL in the employee's insurance row counts as
        ' '2'. A value of '0' defers to the position master's YakushokuKbn, also defaulting to
        ' '2'. Any other value is used as is.
        sql.Append("	CASE WHEN ISNULL(M_NkyShainHoken.YakushokuKbn, '2') = '0' THEN ")
        sql.Append("	          ISNULL(M_NkyYakushoku.YakushokuKbn, '2') ")
        ' Examples: employee '0' with position '1' gives '1'; employee '0' with no position row
        ' gives '2'; employee NULL gives '2' without consulting the position; employee '1' gives
        ' '1'.
        sql.Append("	     ELSE ISNULL(M_NkyShainHoken.YakushokuKbn, '2') END AS RodoHokenKbn, ")          '労働保険料区分(社員保険)
        sql.Append("	M_NkyShainHoken.RousaiTaishoshaKbn AS RosaiHokenKbn, ")    '労災保険料区分（社員保険）
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosuKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKojoKbn, ")
        ' KanriID is returned so the caller can match each row back to the IDs it asked for.
        sql.Append(" M_NkyShainInfo.KanriID, ")
        sql.Append(" M_NkyShoyoShikyubi.ShoyoName ")
        ' Every lookup except M_NkyBasicInfo is a LEFT JOIN, so a missing lookup row leaves its
        ' columns NULL rather than dropping the employee.
        sql.Append("FROM M_NkyShainInfo LEFT JOIN M_NkyKoyouKbn  ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyKoyouKbn.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyKoyouKbn.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KoyouKbnID = M_NkyKoyouKbn.KoyouKbnID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKoyouKbn.StartYmd AND M_NkyKoyouKbn.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyYakushoku ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyYakushoku.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyYakushoku.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.YakushokuID = M_NkyYakushoku.YakushokuID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyYakushoku.StartYmd AND M_NkyYakushoku.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyBuka ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBuka.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBuka.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.BukaCode = M_NkyBuka.BukaCode  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyBuka.StartYmd AND M_NkyBuka.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyJigyosho ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyJigyosho.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyJigyosho.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.JigyoshoCode = M_NkyJigyosho.JigyoshoCode  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyJigyosho.StartYmd AND M_NkyJigyosho.EndYmd  ")
        ' The pay-date row must match the employee, Tsuki = 0, round @Kai and a validity window
        ' containing @Shikyubi.
        sql.Append("	LEFT JOIN M_NkyShainShoyoShikyubi ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainShoyoShikyubi.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainShoyoShikyubi.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainShoyoShikyubi.KanriID ")
        sql.Append("		AND M_NkyShainShoyoShikyubi.Tsuki = 0 ")
        sql.Append("		AND M_NkyShainShoyoShikyubi.Kai = @Kai ")
        ' Since these conditions sit in ON, an employee without such a row still appears, with a
        ' NULL Shikyubi.
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainShoyoShikyubi.StartYmd AND M_NkyShainShoyoShikyubi.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainHoken ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHoken.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHoken.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHoken.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd  ")
        ' The enrolment-history join is restricted to HokenShubetsu 5, so it adds at most the rows
        ' of that kind that are valid on @Shikyubi.
        sql.Append("	LEFT JOIN M_NkyShainKanyuRireki ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainKanyuRireki.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainKanyuRireki.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainKanyuRireki.KanriID ")
        sql.Append("		AND M_NkyShainKanyuRireki.HokenShubetsu = 5 ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKanyuRireki.StartYmd AND M_NkyShainKanyuRireki.EndYmd  ")
        ' This is the only inner join. Without an M_NkyBasicInfo row for the office that is valid
        ' on @Shikyubi, the query returns no rows at all.
        sql.Append("	INNER JOIN M_NkyBasicInfo ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBasicInfo.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBasicInfo.NaibuID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainFuyoNinzu ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainFuyoNinzu.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainFuyoNinzu.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainFuyoNinzu.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainFuyoNinzu.StartYmd AND M_NkyShainFuyoNinzu.EndYmd  ")
        ' The spouse join has no validity-window condition, so every spouse row for the employee
        ' joins, and each one produces its own result row.
        sql.Append("	LEFT JOIN M_NkyShainHaigusha ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHaigusha.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHaigusha.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHaigusha.KanriID  ")
        ' The bonus pay-date master is matched through the employee's ShikyuKbnID, with Tsuki = 0
        ' and round @Kai and no date window; it supplies ShoyoName.
        sql.Append("	LEFT JOIN M_NkyShoyoShikyubi ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShoyoShikyubi.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShoyoShikyubi.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.ShikyuKbnID = M_NkyShoyoShikyubi.ShikyuKbnID  ")
        sql.Append("		AND M_NkyShoyoShikyubi.Tsuki = 0 ")
        sql.Append("		AND M_NkyShoyoShikyubi.Kai = @Kai ")
        sql.Append("WHERE	M_NkyShainInfo.JimushoID = @JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = @NaibuID  ")
        ' KanriID is a comma-separated list. Each entry becomes its own parameter, @KanriID0,
        ' @KanriID1 and so on.
        sql.AppendFormat("		AND M_NkyShainInfo.KanriID IN ({0}) ", AddInParameters(params, "KanriID", KanriID))
        ' The employee master row version is the one valid on the pay date.
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd  ")
        Dim cmdText As String = sql.ToString

        ' @Shikyubi is used in every validity window and in ON clauses, so all lookups share one
        ' reference date.
        params.Add("@JimushoID", JimushoID) '事務所ID
        params.Add("@NaibuID", NaibuID) '内部ID
        params.Add("@Kai", Kai) '回
        params.Add("@Shikyubi", Shikyubi) '支給日

        If con Is Nothing Then
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与計算用の支給データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Kai">回</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">検索する管理ID</param>
    ''' <param name="KoyouKbnID">雇用区分</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks>データが未登録の場合は０バイトのデータセットを返す</remarks>
    Public Function SelectShoyoShikyuData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Kai As Integer, _
                                          ByVal Shikyubi As String, ByVal KanriID As String, ByVal KoyouKbnID As Integer, _
                                          Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                          Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' This method returns a row for each combination of payment layout slot and listed
        ' employee that has a setting for round @Kai. KanriID identifies the employee for each
        ' row.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Layout slot, display name and item attributes come from the layout and item masters.
        ' KoumokuKeisanKbn and KanriID come from the per-employee setting.
        sql.Append("SELECT  ")
        sql.Append("	M_NkyShoyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyShoyoShikyu.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainShoyoShikyu.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyShoyoShikyu.ShikyuHasuShori, ")
        sql.Append("	M_NkyShoyoShikyu.TitlePrintKbn, ")
        sql.Append("	M_NkyShoyoShikyu.ChinginShukeiKbn, ")
        sql.Append("	M_NkyShoyoShikyu.HoushuShukeiKbn, ")
        ' One query serves several employees; the caller has to group the rows by this KanriID.
        sql.Append("	M_NkyShainShoyoShikyu.KanriID ")
        sql.Append("FROM M_NkyShoyoLayout  ")
        ' The item master row must be valid on @Shikyubi; a layout slot with no valid item
        ' produces no row.
        sql.Append("	INNER JOIN M_NkyShoyoShikyu ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShoyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShoyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShoyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShoyoShikyu.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShoyoShikyu.StartYmd AND M_NkyShoyoShikyu.EndYmd  ")
        ' This is also an inner join, so an employee without a setting row for the item, round
        ' @Kai and Tsuki = 0 gets no row for that item.
        sql.Append("	INNER JOIN M_NkyShainShoyoShikyu ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShainShoyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShainShoyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShainShoyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShainShoyoShikyu.KoumokuID ")
        sql.Append("		AND M_NkyShainShoyoShikyu.Tsuki = 0 ")
        sql.Append("		AND M_NkyShainShoyoShikyu.Kai = @Kai ")
        ' The IN placeholders go into this ON clause. An empty or Nothing list becomes a single
        ' parameter holding an empty string (see AddInParameters).
        sql.AppendFormat("		AND M_NkyShainShoyoShikyu.KanriID IN ({0}) ", AddInParameters(params, "KanriID", KanriID))
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainShoyoShikyu.StartYmd AND M_NkyShainShoyoShikyu.EndYmd  ")
        ' The layout must be valid on @Shikyubi and belong to the given employment type, so the
        ' employees in one call are read against a single layout.
        sql.Append("WHERE M_NkyShoyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyShoyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyShoyoLayout.StartYmd AND M_NkyShoyoLayout.EndYmd  ")
        ' KoumokuKbn '3' matches the value used for M_NkyShoyoShikyu in SelectTitleData.
        sql.Append("	AND M_NkyShoyoLayout.KoumokuKbn = '3' ")
        sql.Append("	AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim cmdText As String = sql.ToString

        ' Only five fixed parameters are added; the KanriID placeholders were already added while
        ' the SQL was built.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@Kai", Kai) '回
        params.Add("@Shikyubi", Shikyubi)
        params.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与計算用の控除データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Kai">回</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">検索する管理ID</param>
    ''' <param name="KoyouKbnID">雇用区分</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks>データが未登録の場合は０バイトのデータセットを返す</remarks>
    Public Function SelectShoyoKojoData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Kai As Integer, ByVal Shikyubi As String, ByVal KanriID As String, _
                                        ByVal KoyouKbnID As Integer, _
                                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' This mirrors SelectShoyoShikyuData with the deduction tables: KojoHasuShori replaces
        ' ShikyuHasuShori, and there are no ChinginShukeiKbn or HoushuShukeiKbn columns.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Each row pairs one deduction layout slot with one listed employee's setting for round
        ' @Kai.
        sql.Append("SELECT  ")
        sql.Append("	M_NkyShoyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyShoyoKojo.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainShoyoKojo.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyShoyoKojo.KojoHasuShori, ")
        sql.Append("	M_NkyShoyoKojo.TitlePrintKbn, ")
        ' KanriID comes from the per-employee deduction table, so the caller can group rows by
        ' employee.
        sql.Append("	M_NkyShainShoyoKojo.KanriID ")
        sql.Append("FROM M_NkyShoyoLayout  ")
        sql.Append("	INNER JOIN M_NkyShoyoKojo ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShoyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShoyoKojo.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShoyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShoyoKojo.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShoyoKojo.StartYmd AND M_NkyShoyoKojo.EndYmd  ")
        ' As an inner join this drops layout slots for which the employee has no deduction setting
        ' valid on @Shikyubi.
        sql.Append("	INNER JOIN M_NkyShainShoyoKojo ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShainShoyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShainShoyoKojo.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShainShoyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShainShoyoKojo.KoumokuID ")
        sql.Append("		AND M_NkyShainShoyoKojo.Tsuki = 0 ")
        sql.Append("		AND M_NkyShainShoyoKojo.Kai = @Kai ")
        ' The KanriID list is expanded into parameters in the same way as in the payment query.
        sql.AppendFormat("		AND M_NkyShainShoyoKojo.KanriID IN ({0}) ", AddInParameters(params, "KanriID", KanriID))
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainShoyoKojo.StartYmd AND M_NkyShainShoyoKojo.EndYmd  ")
        sql.Append("WHERE M_NkyShoyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyShoyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyShoyoLayout.StartYmd AND M_NkyShoyoLayout.EndYmd  ")
        ' KoumokuKbn '4' matches the value used for M_NkyShoyoKojo in SelectTitleData.
        sql.Append("        	AND M_NkyShoyoLayout.KoumokuKbn = '4' ")
        sql.Append("	        AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim cmdText As String = sql.ToString

        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@Kai", Kai) '回
        params.Add("@Shikyubi", Shikyubi)
        params.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与計算用のその他項目データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KoyouKbnID">雇用区分</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks>データが未登録の場合は０バイトのデータセットを返す</remarks>
    Public Function SelectShoyoSonotaData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Shikyubi As String, _
                                          ByVal KoyouKbnID As Integer, _
                                          Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                          Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Unlike the payment and deduction queries, this one has no per-employee table and no
        ' round, so it returns the same rows for every employee of the employment type.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT  ")
        sql.Append("	M_NkyShoyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyShoyoSonota.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShoyoSonota.TitlePrintKbn ")
        ' The layout slots are joined only to the other-item master, M_NkyShoyoSonota.
        sql.Append("FROM M_NkyShoyoLayout  ")
        ' The inner join drops layout slots whose item is not valid on @Shikyubi.
        sql.Append("	INNER JOIN M_NkyShoyoSonota ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShoyoSonota.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShoyoSonota.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShoyoSonota.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShoyoSonota.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShoyoSonota.StartYmd AND M_NkyShoyoSonota.EndYmd  ")
        sql.Append("WHERE M_NkyShoyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyShoyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyShoyoLayout.StartYmd AND M_NkyShoyoLayout.EndYmd  ")
        ' This method selects layout rows with KoumokuKbn '5'.
        sql.Append("        	AND M_NkyShoyoLayout.KoumokuKbn = '5' ")
        sql.Append("	        AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim cmdText As String = sql.ToString

        ' Exactly the four parameters named in the SQL are added.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@Shikyubi", Shikyubi)
        params.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与支給日のデータを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">検索する管理ID</param>
    ''' <param name="Shikyubi">開始年月日</param>
    ''' <param name="Kai">回</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>賞与支給日データセット</returns>
    Public Function SelectShoyoSikyubiData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As String, ByVal Shikyubi As String, ByVal Kai As Integer, _
                                 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' This method returns the KanriID and pay date of each listed employee who has a non-NULL
        ' pay date for round @Kai, in the version valid on the given date.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Column and table names here are written in mixed case; this relies on the database
        ' collation treating them without regard to case.
        sql.Append("select M_NkyShainShoyoShikyubi.kanriID, ")
        sql.Append("M_NkyShainShoyoShikyubi.Shikyubi from dbo.M_NkyShainShoyoShikyubi ")
        sql.Append("where M_NkyShainShoyoShikyubi.JimushoID = @JimushoID ")
        sql.Append("AND M_NkyShainShoyoShikyubi.naibuID = @NaibuID ")
        sql.Append("AND M_NkyShainShoyoShikyubi.Kai = @Kai ")
        sql.Append("AND @StartYmd BETWEEN M_NkyShainShoyoShikyubi.StartYmd AND M_NkyShainShoyoShikyubi.EndYmd	 ")
        ' Rows with a NULL Shikyubi are excluded, so employees without a pay date are simply
        ' absent from the result.
        sql.Append("AND M_NkyShainShoyoShikyubi.Shikyubi IS NOT NULL ")
        ' The IN list is expanded last, and its placeholders are in params before the four fixed
        ' ones.
        sql.AppendFormat("AND M_NkyShainShoyoShikyubi.KanriID in ({0})", AddInParameters(params, "KanriID", KanriID))

        Dim cmdText As String = sql.ToString
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        ' The method argument Shikyubi is bound to the SQL name @StartYmd, which is the date
        ' checked against the validity window.
        params.Add("@StartYmd", Shikyubi)
        params.Add("@Kai", Kai)

        If con Is Nothing Then
            Return Me.ExecSelect(cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, cmdText, params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データテーブル情報を取得する
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GeDBTableInfo() As DataSet

        ' The factory returns a fresh DataSet on every call, so results of separate queries never
        ' share a table.
        Dim ds As New DataSet
        ' The single table is named PrintDataTbl, so callers of every query that uses this factory
        ' find their rows under that name.
        ds.Tables.Add("PrintDataTbl")
        ' With CaseSensitive set, string comparisons inside the DataSet, such as Select filters,
        ' respect case.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 対象月に退職した社員の件数を取得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="conditions">印刷するデータを測る条件</param>
    ''' <param name="con">Connectionオブジェクト</param>
    ''' <param name="trans">Transactionオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    Public Function SelectTaishokuListData(ByVal jimushoID As String, ByVal naibuID As Integer, _
                                   ByVal conditions As NkyInputSheetParametersData, _
                                   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                   Optional ByVal dataVersion As Integer = 0) As DataSet

        ' Like SelectNyushaMaeListData, this method returns each matching employee's KanriID with
        ' a count of saved detail headers for round @Kai. It uses a typed result DataSet and the
        ' same optional code-range filters.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder()

        'SQL文生成
        sql.Append("SELECT ")
        ' Each result row is one employee master row that passes the leave-month rules below.
        sql.Append("	sh.KanriID ")
        ' ISNULL turns the missing count of an employee with no saved header into 0.
        sql.Append("	, ISNULL(me.MeisaiCount, 0) AS MeisaiCount ")
        sql.Append("FROM ")
        sql.Append("	M_NkyShainInfo AS sh ")

        sql.Append("	LEFT JOIN ")
        ' The subquery counts headers per employee, Tsuki and round. Since it groups by KanriID,
        ' COUNT(KanriID) is the number of header rows for that key.
        sql.Append("		(SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, COUNT(KanriID) AS MeisaiCount ")
        sql.Append("		 FROM ")
        sql.Append("			T_NkyShoyoMeisai ")
        sql.Append("		 WHERE ")
        sql.Append("			JimushoID = @JimushoID ")
        sql.Append("			AND NaibuID = @NaibuID ")
        sql.Append("		 GROUP BY ")
        sql.Append("			JimushoID, NaibuID, Tsuki, Kai, KanriID ")
        ' Tsuki and @Kai are applied in ON, so employees without headers are kept and get
        ' MeisaiCount 0.
        sql.Append("		) AS me ON ")
        sql.Append("		sh.JimushoID = me.JimushoID ")
        sql.Append("		AND sh.NaibuID = me.NaibuID ")
        sql.Append("		AND sh.KanriID = me.KanriID ")
        ' The subquery is restricted only by office and internal ID, so it counts every Tsuki and
        ' Kai before this join picks out Tsuki = 0 and round @Kai.
        sql.Append("		AND me.Tsuki = 0 ")
        sql.Append("		AND me.Kai = @Kai ")

        sql.Append("	LEFT JOIN M_NkyJigyosho as jg ON ")
        sql.Append("		sh.JimushoID = jg.JimushoID ")
        sql.Append("		AND sh.NaibuID = jg.NaibuID ")
        sql.Append("		AND sh.JigyoshoCode = jg.JigyoshoCode ")
        sql.Append("		AND @Shikyubi BETWEEN jg.StartYmd AND jg.EndYmd ")

        sql.Append("	LEFT JOIN M_NkyBuka as bk ON ")
        sql.Append("		sh.JimushoID = bk.JimushoID ")
        sql.Append("		AND sh.NaibuID = bk.NaibuID ")
        sql.Append("		AND sh.BukaCode = bk.BukaCode ")
        sql.Append("		AND @Shikyubi BETWEEN bk.StartYmd AND bk.EndYmd ")

        ' The pay-date row is outer-joined, but the WHERE tests below compare ss.Shikyubi. Those
        ' tests are not true when it is NULL, so only employees with a pay-date row can appear.
        sql.Append("	LEFT JOIN M_NkyShainShoyoShikyubi AS ss ON ")
        sql.Append("		sh.JimushoID = ss.JimushoID ")
        sql.Append("		AND sh.NaibuID = ss.NaibuID ")
        sql.Append("		AND sh.KanriID = ss.KanriID ")
        sql.Append("		AND ss.Tsuki = 0 ")
        sql.Append("		AND ss.Kai = @kai ")
        ' The pay-date row has to be valid on @Shikyubi as well as match round @kai.
        sql.Append("		AND @Shikyubi BETWEEN ss.StartYmd AND ss.EndYmd ")

        ' The WHERE clause applies the same office, employment-type and validity-window filters as
        ' the detail query.
        sql.Append("WHERE ")
        sql.Append("	sh.JimushoID = @JimushoID ")
        sql.Append("	AND sh.NaibuID = @NaibuID ")
        sql.Append("	AND sh.KoyouKbnID = @KoyouKbnID ")
        sql.Append("	AND @Shikyubi BETWEEN sh.StartYmd AND sh.EndYmd ")
        '「ShainStatus」条件
        sql.Append("	AND (sh.ShainStatus = '1' OR sh.ShainStatus = '3') ")
        ' First case: the employee left in the same month as their pay date but before it. For
        ' example, leaving on day 20 with pay on day 25 of the same month passes; leaving on day
        ' 25 with pay on day 20 does not.
        sql.Append("	AND ((LEFT(CONVERT(VARCHAR, sh.TaishokuYmd, 112), 6) = LEFT(CONVERT(VARCHAR, ss.Shikyubi, 112), 6) AND sh.TaishokuYmd < ss.Shikyubi) ")
        ' Second case: the employee left in an earlier month, and the pay month is no later than
        ' the month two months after leaving.
        sql.Append("		OR (LEFT(CONVERT(VARCHAR, sh.TaishokuYmd, 112), 6) < LEFT(CONVERT(VARCHAR, ss.Shikyubi, 112), 6) AND ")
        ' Example for the second case: leaving in month 5 with pay in month 7 passes (7 <= 7),
        ' while pay in month 8 does not. A NULL TaishokuYmd fails both cases, so employees who
        ' have not left are excluded.
        sql.Append("		LEFT(CONVERT(VARCHAR, ss.Shikyubi, 112), 6) <= LEFT(CONVERT(VARCHAR, DATEADD(m, 2 , sh.TaishokuYmd), 112), 6))) ")

        ' The optional range filters use the same tests as the parameter block further down; the
        ' two blocks must stay in step.
        If conditions.JigyoshoCodeFrom > 0 Then
            sql.Append("	AND sh.JigyoshoCode >= @JigyoshoCodeFrom")
        End If
        If conditions.JigyoshoCodeTo > 0 Then
            sql.Append("	AND sh.JigyoshoCode <= @JigyoshoCodeTo")
        End If
        If conditions.BukaCodeFrom.Length > 0 Then
            sql.Append("	AND sh.BukaCode >= @BukaCodeFrom")
        End If
        If conditions.BukaCodeTo.Length > 0 Then
            sql.Append("	AND sh.BukaCode <= @BukaCodeTo")
        End If
        If conditions.ShainCodeFrom.Length > 0 Then
            sql.Append("	AND sh.ShainCode >= @ShainCodeFrom")
        End If
        If conditions.ShainCodeTo.Length > 0 Then
            sql.Append("	AND sh.ShainCode <= @ShainCodeTo")
        End If

        'パラメータ設定
        params.Add("@JimushoID", jimushoID) '事務所ID
        params.Add("@NaibuID", naibuID) '内部ID
        ' SelectedKai fills @Kai, and the SQL also writes it as @kai. That relies on parameter
        ' names being matched without regard to case.
        params.Add("@Kai", conditions.SelectedKai) '回
        params.Add("@KoyouKbnID", conditions.KoyouKbnID) '雇用形態区分
        ' conditions.Shikyubi is the reference date for every validity window and for the month
        ' comparisons.
        params.Add("@Shikyubi", conditions.Shikyubi) '支給日
        If conditions.JigyoshoCodeFrom > 0 Then
            params.Add("@JigyoshoCodeFrom", conditions.JigyoshoCodeFrom) '事業所コード
        End If
        If conditions.JigyoshoCodeTo > 0 Then
            params.Add("@JigyoshoCodeTo", conditions.JigyoshoCodeTo) '事業所コード
        End If
        If conditions.BukaCodeFrom.Length > 0 Then
            params.Add("@BukaCodeFrom", conditions.BukaCodeFrom) '部課コード
        End If
        If conditions.BukaCodeTo.Length > 0 Then
            params.Add("@BukaCodeTo", conditions.BukaCodeTo) '部課コード
        End If
        If conditions.ShainCodeFrom.Length > 0 Then
            params.Add("@ShainCodeFrom", conditions.ShainCodeFrom) '社員コード
        End If
        If conditions.ShainCodeTo.Length > 0 Then
            params.Add("@ShainCodeTo", conditions.ShainCodeTo) '社員コード
        End If

        ' This method passes GetTaishokuList instead of GeDBTableInfo, so the result arrives in
        ' that typed DataSet rather than in PrintDataTbl.
        If con Is Nothing Then
            Return Me.ExecSelect(sql.ToString, params, AddressOf GetTaishokuList, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf GetTaishokuList, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 対象月に入社予定で発生しなかった社員の件数を取得する
    ''' </summary>
    ''' <returns>DataSet</returns>
    Public Function SelectNyushaMaeListData(ByVal jimushoID As String, ByVal naibuID As Integer, _
                           ByVal conditions As NkyInputSheetParametersData, _
                           Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                           Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                           Optional ByVal dataVersion As Integer = 0) As DataSet

        ' This method builds the same SQL frame as SelectTaishokuListData; only the date test in
        ' WHERE differs.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' It returns a KanriID and saved-header count for each employee whose pay date falls
        ' before their joining date.
        sql.Append("SELECT ")
        sql.Append("	sh.KanriID ")
        sql.Append("	, ISNULL(me.MeisaiCount, 0) AS MeisaiCount ")
        sql.Append("FROM ")
        sql.Append("	M_NkyShainInfo AS sh ")

        sql.Append("	LEFT JOIN ")
        sql.Append("		(SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, COUNT(KanriID) AS MeisaiCount ")
        sql.Append("		 FROM ")
        sql.Append("			T_NkyShoyoMeisai ")
        sql.Append("		 WHERE ")
        sql.Append("			JimushoID = @JimushoID ")
        sql.Append("			AND NaibuID = @NaibuID ")
        sql.Append("		 GROUP BY ")
        sql.Append("			JimushoID, NaibuID, Tsuki, Kai, KanriID ")
        sql.Append("		) AS me ON ")
        sql.Append("		sh.JimushoID = me.JimushoID ")
        sql.Append("		AND sh.NaibuID = me.NaibuID ")
        sql.Append("		AND sh.KanriID = me.KanriID ")
        sql.Append("		AND me.Tsuki = 0 ")
        sql.Append("		AND me.Kai = @Kai ")

        sql.Append("	LEFT JOIN M_NkyJigyosho as jg ON ")
        sql.Append("		sh.JimushoID = jg.JimushoID ")
        sql.Append("		AND sh.NaibuID = jg.NaibuID ")
        sql.Append("		AND sh.JigyoshoCode = jg.JigyoshoCode ")
        sql.Append("		AND @Shikyubi BETWEEN jg.StartYmd AND jg.EndYmd ")

        sql.Append("	LEFT JOIN M_NkyBuka as bk ON ")
        sql.Append("		sh.JimushoID = bk.JimushoID ")
        sql.Append("		AND sh.NaibuID = bk.NaibuID ")
        sql.Append("		AND sh.BukaCode = bk.BukaCode ")
        sql.Append("		AND @Shikyubi BETWEEN bk.StartYmd AND bk.EndYmd ")

        sql.Append("	LEFT JOIN M_NkyShainShoyoShikyubi AS ss ON ")
        sql.Append("		sh.JimushoID = ss.JimushoID ")
        sql.Append("		AND sh.NaibuID = ss.NaibuID ")
        sql.Append("		AND sh.KanriID = ss.KanriID ")
        sql.Append("		AND ss.Tsuki = 0 ")
        sql.Append("		AND ss.Kai = @kai ")
        sql.Append("		AND @Shikyubi BETWEEN ss.StartYmd AND ss.EndYmd ")

        sql.Append("WHERE ")
        sql.Append("	sh.JimushoID = @JimushoID ")
        sql.Append("	AND sh.NaibuID = @NaibuID ")
        sql.Append("	AND sh.KoyouKbnID = @KoyouKbnID ")
        sql.Append("	AND @Shikyubi BETWEEN sh.StartYmd AND sh.EndYmd ")
        '「ShainStatus」条件
        sql.Append("	AND (sh.ShainStatus = '1' OR sh.ShainStatus = '3') ")
        ' ss.Shikyubi < sh.NyushaYmd keeps employees paid before they joined. A NULL on either
        ' side makes the comparison not true, so employees without a pay-date row or a join date
        ' are excluded.
        sql.Append("	AND ss.Shikyubi < sh.NyushaYmd ")

        ' The range filters and their parameters follow the same paired pattern as in the other
        ' list queries.
        If conditions.JigyoshoCodeFrom > 0 Then
            sql.Append("	AND sh.JigyoshoCode >= @JigyoshoCodeFrom")
        End If
        If conditions.JigyoshoCodeTo > 0 Then
            sql.Append("	AND sh.JigyoshoCode <= @JigyoshoCodeTo")
        End If
        If conditions.BukaCodeFrom.Length > 0 Then
            sql.Append("	AND sh.BukaCode >= @BukaCodeFrom")
        End If
        If conditions.BukaCodeTo.Length > 0 Then
            sql.Append("	AND sh.BukaCode <= @BukaCodeTo")
        End If
        If conditions.ShainCodeFrom.Length > 0 Then
            sql.Append("	AND sh.ShainCode >= @ShainCodeFrom")
        End If
        If conditions.ShainCodeTo.Length > 0 Then
            sql.Append("	AND sh.ShainCode <= @ShainCodeTo")
        End If

        'パラメータ設定
        params.Add("@JimushoID", jimushoID) '事務所ID
        ' The parameters are the same as in SelectTaishokuListData, including the @Kai/@kai
        ' spelling in the SQL.
        params.Add("@NaibuID", naibuID) '内部ID
        params.Add("@Kai", conditions.SelectedKai) '回
        params.Add("@KoyouKbnID", conditions.KoyouKbnID) '雇用形態区分
        params.Add("@Shikyubi", conditions.Shikyubi) '支給日
        If conditions.JigyoshoCodeFrom > 0 Then
            params.Add("@JigyoshoCodeFrom", conditions.JigyoshoCodeFrom) '事業所コード
        End If
        If conditions.JigyoshoCodeTo > 0 Then
            params.Add("@JigyoshoCodeTo", conditions.JigyoshoCodeTo) '事業所コード
        End If
        If conditions.BukaCodeFrom.Length > 0 Then
            params.Add("@BukaCodeFrom", conditions.BukaCodeFrom) '部課コード
        End If
        If conditions.BukaCodeTo.Length > 0 Then
            params.Add("@BukaCodeTo", conditions.BukaCodeTo) '部課コード
        End If
        If conditions.ShainCodeFrom.Length > 0 Then
            params.Add("@ShainCodeFrom", conditions.ShainCodeFrom) '社員コード
        End If
        If conditions.ShainCodeTo.Length > 0 Then
            params.Add("@ShainCodeTo", conditions.ShainCodeTo) '社員コード
        End If

        If con Is Nothing Then
            ' GetNyushaMaeList provides the typed DataSet into which these rows are loaded.
            Return Me.ExecSelect(sql.ToString, params, AddressOf GetNyushaMaeList, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf GetNyushaMaeList, dataVersion)
        End If
    End Function

#Region "デフォルトDataSet生成メソッド"

    ''' <summary>
    ''' This factory returns a new NkyTashokuShainInfoData for each call to ExecSelect that uses it.
    ''' </summary>
    Private Function GetTaishokuList() As DataSet
        ' NkyTashokuShainInfoData is instantiated here and returned through its DataSet base type.
        Dim ds As New NkyTashokuShainInfoData
        ' CaseSensitive is set here in the same way as in the other factories.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' This factory returns a new NkyNyushaMaeShainInfoData with CaseSensitive set, matching
    ''' GetTaishokuList.
    ''' </summary>
    Private Function GetNyushaMaeList() As DataSet
        Dim ds As New NkyNyushaMaeShainInfoData
        ds.CaseSensitive = True
        Return ds
    End Function

#End Region

    ''' <summary>
    ''' カンマ区切りの値をIN句用のパラメータとして登録する
    ''' </summary>
    ''' <param name="params">パラメータコレクション</param>
    ''' <param name="prefix">パラメータ名の接頭辞</param>
    ''' <param name="values">カンマ区切りの値</param>
    ''' <returns>IN句に記述するパラメータ名の一覧</returns>
    Private Function AddInParameters(ByVal params As ParameterCollection, ByVal prefix As String, ByVal values As String) As String
        ' names collects the generated placeholder names in input order, and index numbers them
        ' from 0.
        Dim names As New List(Of String)
        Dim index As Integer = 0

        ' Treating Nothing as an empty string lets Split run. An empty string splits into one
        ' empty entry, so the IN list always gets at least one placeholder, whose value is an
        ' empty string.
        If values Is Nothing Then
            values = String.Empty
        End If

        ' Splitting is on commas only, so a value that itself contains a comma becomes two
        ' entries, even inside quotes.
        For Each value As String In values.Split(","c)
            Dim item As String = value.Trim()
            ' An entry wrapped in single quotes, at least two characters long, has the quotes
            ' removed. This accepts lists written as SQL literals as well as bare values.
            If item.Length >= 2 AndAlso item.StartsWith("'") AndAlso item.EndsWith("'") Then
                ' Doubled quotes inside are reduced to one. For example, 'B''2' becomes B'2, and a
                ' bare A01 is kept as is.
                item = item.Substring(1, item.Length - 2).Replace("''", "'")
            End If
            ' The names take the form @ + prefix + index, such as @KanriID0 and @KanriID1, so the
            ' prefix must not make a name equal to any fixed parameter of the same query.
            Dim name As String = "@" & prefix & index.ToString()
            ' Each value is bound as a parameter and never spliced into the SQL text; only the
            ' generated names are placed in the IN clause.
            params.Add(name, item)
            names.Add(name)
            index += 1
        Next

        ' Example: the input "'A01', 'B02'" with prefix KanriID adds @KanriID0 = A01 and @KanriID1
        ' = B02 and returns "@KanriID0, @KanriID1".
        Return String.Join(", ", names)
    End Function

End Class
