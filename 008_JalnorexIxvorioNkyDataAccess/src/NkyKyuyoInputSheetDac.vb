' Reads payroll input-sheet data from SQL Server for one JimushoID/NaibuID pair and returns each
' result as a DataSet. Every public method follows the same path. It appends SQL text to a
' StringBuilder, adds the @-named values to a DacBase.ParameterCollection, then passes both to
' ExecSelect with a private method that supplies the DataSet shape. The methods share no fields,
' so they can be called in any order; callers combine them, for example column titles from
' SelectTitleData with the per-employee pivot rows from SelectMeisaiData. Nearly every join
' matches JimushoID and NaibuID and takes the master row whose StartYmd–EndYmd range contains a
' given date string.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' The class declares no fields, and each method creates its own StringBuilder and parameter
''' collection, so an instance keeps nothing between calls and one instance can serve any number of
''' queries.
''' </summary>
<ClassVersion("10.2.0")>
Public Class NkyKyuyoInputSheetDac
    Inherits DacBase

    ''' <summary>
    ''' タイトルデータを取得する処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="StartYmd">税額表/月変リスト適用開始年月日</param>
    ''' <param name="KoyouKbnID">紐付く雇用区分ID</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectTitleData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal StartYmd As String,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Each @ name appended to the SQL below must be added here with the same spelling, because
        ' the SQL text and this collection are passed to ExecSelect together.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        ' Each result row describes one layout column: its layout slot, item category and ID, name
        ' and attribute code, KintaiInputKbn and KagenKbn, plus JikanKbn from the basic-info row
        ' valid at @StartYmd.
        sql.Append("SELECT ")
        sql.Append("	M_NkyKyuyoLayout.JimushoID, ")
        sql.Append("	M_NkyKyuyoLayout.NaibuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	TitleTBL.KoumokuKbn, ")
        sql.Append("	TitleTBL.KoumokuID, ")
        sql.Append("	TitleTBL.KoumokuName, ")
        sql.Append("	TitleTBL.KoumokuZokuseiCode, ")
        sql.Append("	TitleTBL.KintaiInputKbn,  ")
        sql.Append("	M_NkyBasicInfo.JikanKbn,  ")
        sql.Append("	TitleTBL.KagenKbn ")
        sql.Append("FROM M_NkyKyuyoLayout INNER JOIN  ")

        ' TitleTBL merges four item masters into one shape, so a single join to M_NkyKyuyoLayout
        ' covers all of them. UNION needs the same column count and order in every branch, which
        ' is why missing columns are filled with NULL AS placeholders; result column names come
        ' from the first branch. UNION also drops rows that are identical across all eight
        ' columns.
        sql.Append("	(( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        sql.Append("		KoumokuZokuseiCode, ")
        sql.Append("		KintaiInputKbn, ")
        sql.Append("		NULL AS KagenKbn ")
        sql.Append("	FROM M_NkyKyuyoKintai ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        ' Only KoumokuKbn '1' rows of this master that are valid on @StartYmd are taken, and
        ' attribute code '007' is left out. ISNULL turns a NULL code into an empty string, so such
        ' rows are kept; a bare NULL <> '007' would evaluate to UNKNOWN and drop them.
        sql.Append("		AND KoumokuKbn = '1' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("		AND ISNULL(KoumokuZokuseiCode,'') <> '007' ")
        sql.Append("	) UNION ( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        sql.Append("		KoumokuZokuseiCode, ")
        ' This master has no KintaiInputKbn column, so its YuukyuInputKbn fills that position, and
        ' callers read both under the single name KintaiInputKbn.
        sql.Append("		YuukyuInputKbn AS KintaiInputKbn, ")
        sql.Append("		NULL AS KagenKbn ")
        sql.Append("	FROM M_NkyKyuyoYuukyu ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        sql.Append("		AND KoumokuKbn = '6' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        ' Same NULL-safe pattern as the first branch, here excluding five attribute codes; a row
        ' with a NULL code survives because ISNULL maps it to an empty string, which is not in the
        ' list.
        sql.Append("		AND ISNULL(KoumokuZokuseiCode,'') not in ('005','006','010','011','012') ")
        sql.Append("	) UNION ( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        sql.Append("		KoumokuZokuseiCode, ")
        sql.Append("		NULL AS KintaiInputKbn, ")
        ' KagenKbn is taken only from this branch; every other branch contributes NULL in that
        ' position.
        sql.Append("		KagenKbn ")
        sql.Append("	FROM M_NkyKyuyoShikyu ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        sql.Append("		AND KoumokuKbn = '3' ")
        ' Besides the KoumokuKbn and date tests, rows must have KoteigakuHendouKbn '1'; items with
        ' any other value of that flag get no title column.
        sql.Append("		AND KoteigakuHendouKbn = '1' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("	) UNION ( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        sql.Append("		KoumokuZokuseiCode, ")
        sql.Append("		NULL AS KintaiInputKbn, ")
        sql.Append("		NULL AS KagenKbn ")
        sql.Append("	FROM M_NkyKyuyoKojo ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        sql.Append("		AND KoumokuKbn = '4' ")
        ' Same KoteigakuHendouKbn '1' restriction as the previous branch; this branch contributes
        ' NULL for both KintaiInputKbn and KagenKbn.
        sql.Append("		AND KoteigakuHendouKbn = '1' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("	) ) TitleTBL ")
        ' A layout row is kept only when a TitleTBL row matches all four keys and the layout's
        ' KoyouKbnID equals the caller's. Layout rows for other employment categories drop out,
        ' and so do item rows absent from the layout. M_NkyKyuyoLayout itself gets no date
        ' condition in this query.
        sql.Append("	ON M_NkyKyuyoLayout.JimushoID = TitleTBL.JimushoID ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = TitleTBL.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = TitleTBL.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = TitleTBL.KoumokuID ")
        sql.Append("	    AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")
        ' Because this is an INNER JOIN, every row disappears when no M_NkyBasicInfo row covers
        ' @StartYmd for the pair. An empty DataSet can therefore mean missing basic info rather
        ' than missing layout. Two covering basic-info rows would repeat each layout row.
        sql.Append("	INNER JOIN M_NkyBasicInfo ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyBasicInfo.JimushoID ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyBasicInfo.NaibuID ")
        sql.Append("		AND @StartYmd BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd ")
        ' Rows come out in ascending KoumokuLayoutID, the same order in which SelectMeisaiData
        ' numbers its KoumokuSetteichi slots.
        sql.Append("ORDER BY M_NkyKyuyoLayout.KoumokuLayoutID ")

        Dim sqlCommand As String = sql.ToString()

        ' @StartYmd appears several times in the SQL but is added once, since a named parameter
        ' binds every occurrence of its name.
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@StartYmd", StartYmd)
        param.Add("@KoyouKbnID", KoyouKbnID)

        ' The branch only chooses which ExecSelect call receives the query. With no connection,
        ' the call gets the SQL, parameters, shape delegate and DataVersion; otherwise con and
        ' trans are passed in front of them. DataVersion defaults to 0, because Nothing assigned
        ' to an Integer is 0.
        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 明細データを取得する処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="conditions">入力条件データ</param>
    ''' <param name="jigyoStartYmd">事業所期間開始年月日</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectMeisaiData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal conditions As NkyInputSheetParametersData,
        ByVal jigyoStartYmd As String,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Builds one row per employee with up to 90 item values pivoted into numbered columns, so
        ' a grid can show each employee on a single line. The WHERE clause grows with the optional
        ' range filters in conditions, and the ORDER BY is picked from
        ' conditions.ShainHyojiJunKbn.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT ")
        sql.Append("	M_NkyShainInfo.JimushoID,")
        sql.Append("	M_NkyShainInfo.NaibuID,")
        sql.Append("	M_NkyShainInfo.KanriID,")
        ' MeisaiKanriID is NULL when the employee has no T_NkyKyuyoMeisai header for month @Tsuki,
        ' Kai 1, so a NULL here marks an employee with nothing stored for that month; LockFlg and
        ' JidoTaishogaiFlg are then NULL as well.
        sql.Append("	MeisaiTbl.KanriID AS MeisaiKanriID,")
        sql.Append("	MeisaiTbl.LockFlg,")
        sql.Append("	MeisaiTbl.JidoTaishogaiFlg,")
        ' Each code and name comes twice: the Meisai* copy stored on the detail header, and the
        ' current value from M_NkyShainInfo with its name from M_NkyJigyosho or M_NkyBuka valid on
        ' @StartYmd. The stored and current values therefore arrive side by side.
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
        sql.Append("	M_NkyShainInfo.ShainName,")

        '明細データをレイアウト表の分だけ集計する
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 101 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi1,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 102 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi2,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 103 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi3,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 104 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi4,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 105 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi5,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 106 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi6,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 107 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi7,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 108 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi8,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 109 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi9,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 110 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi10,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 111 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi11,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 112 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi12,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 113 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi13,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 114 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi14,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 115 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi15,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 116 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi16,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 117 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi17,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 118 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi18,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 119 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi19,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 120 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi20,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 121 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi21,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 122 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi22,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 123 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi23,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 124 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi24,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 125 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi25,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 126 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi26,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 127 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi27,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 128 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi28,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 129 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi29,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 130 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi30,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 131 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi31,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 132 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi32,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 133 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi33,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 134 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi34,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 135 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi35,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 136 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi36,")
        ' The second block starts here, with layout ID 201 mapping to slot 37. Adding an ID to one
        ' block shifts every later slot number, and the change must be repeated in the KoumokuKbn
        ' and KoumokuID lists below.
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 201 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi37,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 202 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi38,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 203 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi39,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 204 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi40,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 205 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi41,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 206 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi42,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 207 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi43,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 208 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi44,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 209 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi45,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 210 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi46,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 211 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi47,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 212 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi48,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 213 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi49,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 214 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi50,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 215 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi51,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 216 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi52,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 217 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi53,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 218 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi54,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 219 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi55,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 220 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi56,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 221 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi57,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 222 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi58,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 223 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi59,")
        ' Third block: layout ID 301 maps to slot 60 and 329 maps to slot 88.
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 301 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi60,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 302 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi61,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 303 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi62,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 304 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi63,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 305 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi64,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 306 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi65,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 307 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi66,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 308 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi67,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 309 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi68,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 310 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi69,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 311 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi70,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 312 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi71,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 313 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi72,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 314 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi73,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 315 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi74,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 316 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi75,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 317 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi76,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 318 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi77,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 319 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi78,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 320 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi79,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 321 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi80,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 322 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi81,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 323 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi82,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 324 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi83,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 325 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi84,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 326 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi85,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 327 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi86,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 328 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi87,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 329 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi88,")
        ' The last two slots, 89 and 90, take layout IDs 401 and 402, giving 90 KoumokuSetteichi
        ' columns in total (36 + 23 + 29 + 2).
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 401 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi89,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 402 THEN MeisaiTbl.KoumokuSetteichi END ) AS KoumokuSetteichi90,")
        ' The KoumokuKbn columns repeat the exact ID-to-slot mapping of the value columns, so
        ' KoumokuKbnN and KoumokuSetteichiN describe the same item, and the three lists must
        ' change together.
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 101 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn1,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 102 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn2,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 103 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn3,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 104 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn4,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 105 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn5,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 106 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn6,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 107 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn7,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 108 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn8,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 109 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn9,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 110 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn10,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 111 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn11,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 112 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn12,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 113 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn13,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 114 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn14,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 115 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn15,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 116 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn16,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 117 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn17,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 118 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn18,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 119 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn19,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 120 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn20,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 121 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn21,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 122 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn22,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 123 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn23,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 124 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn24,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 125 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn25,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 126 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn26,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 127 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn27,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 128 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn28,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 129 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn29,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 130 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn30,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 131 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn31,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 132 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn32,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 133 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn33,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 134 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn34,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 135 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn35,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 136 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn36,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 201 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn37,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 202 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn38,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 203 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn39,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 204 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn40,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 205 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn41,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 206 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn42,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 207 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn43,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 208 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn44,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 209 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn45,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 210 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn46,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 211 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn47,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 212 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn48,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 213 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn49,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 214 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn50,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 215 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn51,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 216 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn52,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 217 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn53,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 218 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn54,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 219 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn55,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 220 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn56,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 221 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn57,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 222 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn58,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 223 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn59,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 301 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn60,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 302 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn61,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 303 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn62,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 304 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn63,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 305 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn64,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 306 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn65,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 307 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn66,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 308 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn67,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 309 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn68,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 310 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn69,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 311 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn70,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 312 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn71,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 313 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn72,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 314 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn73,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 315 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn74,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 316 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn75,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 317 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn76,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 318 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn77,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 319 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn78,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 320 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn79,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 321 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn80,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 322 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn81,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 323 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn82,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 324 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn83,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 325 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn84,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 326 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn85,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 327 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn86,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 328 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn87,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 329 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn88,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 401 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn89,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 402 THEN MeisaiTbl.KoumokuKbn END ) AS KoumokuKbn90,")
        ' KoumokuID slots use the same mapping again. For an employee with no detail item rows,
        ' all 270 pivot columns are NULL.
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 101 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID1,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 102 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID2,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 103 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID3,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 104 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID4,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 105 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID5,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 106 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID6,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 107 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID7,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 108 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID8,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 109 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID9,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 110 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID10,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 111 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID11,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 112 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID12,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 113 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID13,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 114 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID14,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 115 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID15,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 116 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID16,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 117 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID17,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 118 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID18,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 119 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID19,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 120 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID20,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 121 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID21,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 122 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID22,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 123 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID23,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 124 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID24,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 125 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID25,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 126 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID26,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 127 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID27,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 128 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID28,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 129 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID29,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 130 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID30,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 131 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID31,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 132 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID32,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 133 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID33,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 134 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID34,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 135 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID35,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 136 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID36,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 201 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID37,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 202 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID38,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 203 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID39,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 204 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID40,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 205 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID41,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 206 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID42,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 207 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID43,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 208 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID44,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 209 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID45,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 210 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID46,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 211 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID47,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 212 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID48,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 213 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID49,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 214 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID50,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 215 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID51,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 216 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID52,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 217 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID53,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 218 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID54,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 219 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID55,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 220 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID56,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 221 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID57,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 222 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID58,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 223 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID59,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 301 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID60,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 302 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID61,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 303 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID62,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 304 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID63,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 305 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID64,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 306 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID65,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 307 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID66,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 308 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID67,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 309 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID68,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 310 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID69,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 311 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID70,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 312 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID71,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 313 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID72,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 314 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID73,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 315 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID74,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 316 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID75,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 317 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID76,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 318 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID77,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 319 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID78,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 320 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID79,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 321 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID80,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 322 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID81,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 323 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID82,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 324 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID83,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 325 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID84,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 326 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID85,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 327 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID86,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 328 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID87,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 329 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID88,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 401 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID89,")
        sql.Append("	MAX(CASE WHEN MeisaiTbl.KoumokuLayoutID = 402 THEN MeisaiTbl.KoumokuID END ) AS KoumokuID90,")

        ' UmuFlg is the constant 0 on every row; nothing in this query sets any other value.
        sql.Append("	0 AS UmuFlg ")
        sql.Append("	")
        ' M_NkyShainInfo drives the query and every other table is left-joined. An employee
        ' passing the WHERE clause therefore appears even with no matching M_NkyJigyosho,
        ' M_NkyBuka, detail or payment-date row.
        sql.Append("FROM M_NkyShainInfo ")
        ' The date range sits in the ON clause, so a master row not valid on @StartYmd only yields
        ' a NULL JigyoshoName and does not remove the employee; M_NkyBuka below follows the same
        ' rule.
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
        ' MeisaiTbl flattens each stored detail header with its item rows, one row per item, and
        ' repeats header fields such as LockFlg on every item row. The outer GROUP BY folds them
        ' back into one row per employee.
        sql.Append("	LEFT JOIN ")
        sql.Append("		( SELECT T_NkyKyuyoMeisai.JimushoID,")
        sql.Append("			T_NkyKyuyoMeisai.NaibuID,")
        sql.Append("			T_NkyKyuyoMeisai.Tsuki,")
        sql.Append("			T_NkyKyuyoMeisai.Kai,")
        sql.Append("			T_NkyKyuyoMeisai.KanriID,")
        sql.Append("			T_NkyKyuyoMeisai.LockFlg,")
        sql.Append("			T_NkyKyuyoMeisai.JidoTaishogaiFlg,")
        sql.Append("			T_NkyKyuyoMeisai.JigyoshoCode,")
        sql.Append("			T_NkyKyuyoMeisai.JigyoshoName,")
        sql.Append("			T_NkyKyuyoMeisai.BukaCode,")
        sql.Append("			T_NkyKyuyoMeisai.BukaName,")
        sql.Append("			T_NkyKyuyoMeisai.ShainCode,")
        sql.Append("			T_NkyKyuyoMeisai.ShainName,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuLayoutID,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuKbn,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuID,")
        sql.Append("			MeisaiKoumokuTbl.KoumokuSetteichi")
        sql.Append("  		FROM T_NkyKyuyoMeisai LEFT JOIN ")
        ' Item rows come from three detail tables only. The surrounding LEFT JOIN keeps a header
        ' that has no item rows as one row with NULL item columns; every pivot slot is then NULL
        ' while the header columns are still filled.
        sql.Append("			((SELECT ")
        sql.Append("				T_NkyKyuyoMeisaiKintai.JimushoID,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.NaibuID,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.Tsuki,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.Kai,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.KanriID,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.KoumokuLayoutID,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.KoumokuKbn,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.KoumokuID,")
        sql.Append("				T_NkyKyuyoMeisaiKintai.KoumokuSetteichi")
        sql.Append("			FROM T_NkyKyuyoMeisaiKintai")
        sql.Append("			) UNION (")
        sql.Append("			SELECT ")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.JimushoID,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.NaibuID,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.Tsuki,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.Kai,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.KanriID,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.KoumokuLayoutID,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.KoumokuKbn,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.KoumokuID,")
        sql.Append("				T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi")
        sql.Append("			FROM T_NkyKyuyoMeisaiShikyu")
        sql.Append("			) UNION (")
        sql.Append("			SELECT ")
        sql.Append("				T_NkyKyuyoMeisaiKojo.JimushoID,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.NaibuID,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.Tsuki,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.Kai,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.KanriID,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.KoumokuLayoutID,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.KoumokuKbn,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.KoumokuID,")
        sql.Append("				T_NkyKyuyoMeisaiKojo.KoumokuSetteichi")
        sql.Append("			FROM T_NkyKyuyoMeisaiKojo")
        sql.Append("			) ) MeisaiKoumokuTbl")
        ' Items attach to a header only when all five keys match, including Tsuki and Kai, so item
        ' rows of other months or rounds stay separate.
        sql.Append("		ON T_NkyKyuyoMeisai.JimushoID = MeisaiKoumokuTbl.JimushoID ")
        sql.Append("			AND T_NkyKyuyoMeisai.NaibuID = MeisaiKoumokuTbl.NaibuID ")
        sql.Append("			AND T_NkyKyuyoMeisai.Tsuki = MeisaiKoumokuTbl.Tsuki ")
        sql.Append("			AND T_NkyKyuyoMeisai.Kai = MeisaiKoumokuTbl.Kai ")
        sql.Append("			AND T_NkyKyuyoMeisai.KanriID = MeisaiKoumokuTbl.KanriID ) MeisaiTbl ")
        ' Kai = 1 and Tsuki = @Tsuki sit in the ON clause rather than WHERE. An employee without a
        ' header for that month keeps a row of NULL detail columns instead of being filtered out.
        sql.Append("	ON M_NkyShainInfo.JimushoID = MeisaiTbl.JimushoID ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = MeisaiTbl.NaibuID ")
        sql.Append("		AND M_NkyShainInfo.KanriID = MeisaiTbl.KanriID ")
        sql.Append("	    AND MeisaiTbl.Kai = 1")
        sql.Append("	    AND MeisaiTbl.Tsuki = @Tsuki")
        ' Provides Shikyubi for the display orders '2' and '3'. The row must match KanriID, Tsuki
        ' @Tsuki and Kai 1, and must cover @StartYmd.
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS M_NkyShainKyuyoShikyubi ")
        sql.Append("	ON M_NkyShainInfo.JimushoID = M_NkyShainKyuyoShikyubi.JimushoID ")
        sql.Append("        AND M_NkyShainInfo.NaibuID = M_NkyShainKyuyoShikyubi.NaibuID ")
        sql.Append("        AND M_NkyShainInfo.KanriID = M_NkyShainKyuyoShikyubi.KanriID ")
        sql.Append("        AND @StartYmd BETWEEN M_NkyShainKyuyoShikyubi.StartYmd AND M_NkyShainKyuyoShikyubi.EndYmd ")
        sql.Append("        AND M_NkyShainKyuyoShikyubi.Tsuki = @Tsuki ")
        sql.Append("        AND M_NkyShainKyuyoShikyubi.Kai = 1 ")

        ' Supplies KyuyoShimebi and KyuyoShiharaiKbn for the retirement test below. When no
        ' basic-info row covers @StartYmd, those columns are NULL, and only the branches that do
        ' not test them can keep a retired employee.
        sql.Append(" LEFT JOIN M_NkyBasicInfo ")
        sql.Append("     ON M_NkyShainInfo.JimushoID = M_NkyBasicInfo.JimushoID ")
        sql.Append("     AND M_NkyShainInfo.NaibuID = M_NkyBasicInfo.NaibuID ")
        sql.Append("     AND @StartYmd BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd ")

        ' Fixed filters are the pair and the employment category from conditions.KoyouKbnID. The
        ' optional range filters follow, then the date and status tests.
        sql.Append(" WHERE M_NkyShainInfo.JimushoID = @JimushoID")
        sql.Append("	AND M_NkyShainInfo.NaibuID = @NaibuID")
        sql.Append("	AND M_NkyShainInfo.KoyouKbnID = @KoyouKbnID")

        '入力条件分岐
        If 0 < conditions.JigyoshoCodeFrom Then '事業所
            ' JigyoshoCode bounds are numbers, and a value of 0 or less means no bound. Bounds are
            ' inclusive, so From = To = 3 keeps only JigyoshoCode 3.
            sql.Append("	AND M_NkyShainInfo.JigyoshoCode >= @JigyoshoCodeFrom")
        End If
        If 0 < conditions.JigyoshoCodeTo Then '事業所
            sql.Append("	AND M_NkyShainInfo.JigyoshoCode <= @JigyoshoCodeTo")
        End If
        ' String bounds apply only when non-empty, and they compare as text under the database
        ' collation. With BukaCodeFrom '2', a code '10' is excluded, because '10' sorts before
        ' '2'.
        If 0 < conditions.BukaCodeFrom.Length Then '部課
            sql.Append("	AND M_NkyShainInfo.BukaCode >= @BukaCodeFrom")
        End If
        If 0 < conditions.BukaCodeTo.Length Then '部課
            sql.Append("	AND M_NkyShainInfo.BukaCode <= @BukaCodeTo")
        End If
        If 0 < conditions.ShainCodeFrom.Length Then '社員
            sql.Append("	AND M_NkyShainInfo.ShainCode >= @ShainCodeFrom")
        End If
        If 0 < conditions.ShainCodeTo.Length Then '社員
            sql.Append("	AND M_NkyShainInfo.ShainCode <= @ShainCodeTo")
        End If

        ' The employee-master row must be the one valid on @StartYmd; an employee whose history
        ' has no row covering that date is absent.
        sql.Append("	AND @StartYmd BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd")
        ' ShainStatus '1' passes this clause outright. Status '3' passes only when NyushaYmd is
        ' NULL or its yyyymm is not later than the first six characters of @StartYmd; style 112
        ' gives yyyymmdd and LEFT 6 keeps yyyymm. Example: NyushaYmd 2024-05-10 becomes '202405',
        ' which passes for @StartYmd '20240525' but not for '20240425'. No other status passes.
        sql.Append("	AND (ShainStatus = '1' ")
        sql.Append("	    OR (ShainStatus = '3' ")
        sql.Append("	        AND (NyushaYmd IS NULL ")
        sql.Append("             OR LEFT(CONVERT(VARCHAR, NyushaYmd, 112), 6) <= LEFT(@StartYmd, 6) ))) ")
        ' A retired employee stays listed while @SelectedTsuki is not past a cut-off month.
        ' DATEADD(mm, DATEDIFF(mm, 0, d) + n, 0) gives the first day of the n-th month after d,
        ' and LEFT(..., 112), 6) turns it into yyyymm, so text comparison orders months correctly.
        ' With TaishokuYmd 2024-03-20, the basic cut-off (n = 1) is '202404'. A NULL TaishokuYmd
        ' passes outright.
        sql.Append("	AND (TaishokuYmd IS NULL ")
        sql.Append("	    OR @SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 1 , 0), 112), 6) ")
        ' n = 2, giving '202405' in the example, applies only when KyuyoShiharaiKbn is '1'.
        sql.Append("	    OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("     AND M_NkyBasicInfo.KyuyoShiharaiKbn = '1' )")
        ' This is also n = 2, but for KyuyoShiharaiKbn '0', and only when KyuyoShimebi is less
        ' than the retirement day of the month. With KyuyoShimebi 15 and TaishokuYmd 2024-03-20,
        ' 15 < 20 holds, so months up to '202405' pass.
        sql.Append("	    OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("     AND M_NkyBasicInfo.KyuyoShimebi < DATEPART(dd, M_NkyShainInfo.TaishokuYmd)  AND M_NkyBasicInfo.KyuyoShiharaiKbn = '0' )")
        ' n = 3 ('202406' in the example) needs both KyuyoShimebi below the retirement day and
        ' KyuyoShiharaiKbn '1'. Because the cases are joined by OR, the latest cut-off whose
        ' conditions hold decides.
        sql.Append("	    OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 3 , 0), 112), 6) ")
        sql.Append("     AND M_NkyBasicInfo.KyuyoShimebi < DATEPART(dd, M_NkyShainInfo.TaishokuYmd)  AND M_NkyBasicInfo.KyuyoShiharaiKbn = '1' ))")
        sql.Append("	")
        ' Every non-aggregated column of the SELECT must be listed here. The MAX pivot expressions
        ' collapse MeisaiTbl's item rows into one row per distinct combination of these values.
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
        ' Shikyubi is grouped but not selected, so the ORDER BY for orders '2' and '3' may use it;
        ' in a grouped query SQL Server accepts only grouped or aggregated columns in ORDER BY. An
        ' employee matching two payment-date rows would yield two output rows.
        sql.Append("	M_NkyShainKyuyoShikyubi.Shikyubi")

        Dim sqlCommand As String
        ' Select Case True runs the first Case whose test is True. Equals is called on
        ' ShainHyojiJunKbn, so that property must not be Nothing, or a NullReferenceException is
        ' raised before the query runs.
        Select Case True
            Case conditions.ShainHyojiJunKbn.Equals("0")
                sql.Append("  ORDER BY M_NkyShainInfo.BukaCode ASC, M_NkyShainInfo.ShainCode ASC")
            Case conditions.ShainHyojiJunKbn.Equals("1")
                sql.Append("  ORDER BY M_NkyShainInfo.ShainCode ASC")
            Case conditions.ShainHyojiJunKbn.Equals("2")
                sql.Append("  ORDER BY M_NkyShainKyuyoShikyubi.Shikyubi ASC, M_NkyShainInfo.BukaCode ASC, M_NkyShainInfo.ShainCode ASC")
            Case conditions.ShainHyojiJunKbn.Equals("3")
                sql.Append("  ORDER BY M_NkyShainKyuyoShikyubi.Shikyubi ASC, M_NkyShainInfo.ShainCode ASC")
            ' Any other value, including an empty string, falls back to the order used for '0':
            ' BukaCode, then ShainCode.
            Case Else
                sql.Append("  ORDER BY M_NkyShainInfo.BukaCode ASC, M_NkyShainInfo.ShainCode ASC")
        End Select
        sqlCommand = sql.ToString()

        ' @StartYmd receives conditions.Shikyubi rather than a separate start date, so every
        ' master validity test in this query is made against the payment date string.
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        ' Two month forms are bound. @Tsuki is the bare month number matched against Tsuki
        ' columns, while @SelectedTsuki below is a yyyymm string used for the retirement cut-offs.
        param.Add("@Tsuki", conditions.SelectedTsuki)
        param.Add("@KoyouKbnID", conditions.KoyouKbnID)
        param.Add("@StartYmd", conditions.Shikyubi)
        ' These blocks repeat the tests that appended the optional filters. Each appended @ name
        ' gets a value only when both tests agree, so the two sets of conditions must change
        ' together.
        If 0 < conditions.JigyoshoCodeFrom Then '事業所
            param.Add("@JigyoshoCodeFrom", conditions.JigyoshoCodeFrom)
        End If
        If 0 < conditions.JigyoshoCodeTo Then '事業所
            param.Add("@JigyoshoCodeTo", conditions.JigyoshoCodeTo)
        End If
        If 0 < conditions.BukaCodeFrom.Length Then '部課
            param.Add("@BukaCodeFrom", conditions.BukaCodeFrom)
        End If
        If 0 < conditions.BukaCodeTo.Length Then '部課
            param.Add("@BukaCodeTo", conditions.BukaCodeTo)
        End If
        If 0 < conditions.ShainCodeFrom.Length Then '社員
            param.Add("@ShainCodeFrom", conditions.ShainCodeFrom)
        End If
        If 0 < conditions.ShainCodeTo.Length Then '社員
            param.Add("@ShainCodeTo", conditions.ShainCodeTo)
        End If

        ' The year comes from the first four characters of jigyoStartYmd, and {0:00} zero-pads the
        ' month. With jigyoStartYmd '20240401', SelectedTsuki 5 gives '202405' and SelectedTsuki
        ' 12 gives '202412'. The same year is used for every month. A jigyoStartYmd shorter than
        ' four characters makes Substring throw ArgumentOutOfRangeException.
        param.Add("@SelectedTsuki", jigyoStartYmd.Substring(0, 4) & String.Format("{0:00}", conditions.SelectedTsuki))


        ' Same choice between the two ExecSelect calls as in SelectTitleData, with GeDBTableInfo
        ' as the shape.
        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員給与データを取得する処理
    ''' </summary>
    ''' <param name="jimushoID">事業所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="gyomuYmd">業務年月日</param>
    ''' <param name="shikyubi">給与計算データを取得対象社員</param>
    ''' <param name="shainCode">給与計算データを取得対象社員</param>
    ''' <param name="tsuki">給与計算データを取得対象社員</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">SQLトランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>給与明細データ群</returns>
    Public Function SelectShainKyuyoData(
        ByVal jimushoID As String,
        ByVal naibuID As Integer,
        ByVal gyomuYmd As String,
        ByVal shikyubi As String,
        ByVal shainCode As String,
        ByVal tsuki As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal dataVersion As Integer = Nothing
    ) As DataSet

        ' Looks up one employee by ShainCode, applying the status and retirement rules of
        ' SelectMeisaiData but no KoyouKbnID filter. Reports whether a detail header exists for
        ' month tsuki, Kai 1, together with its lock flag.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT T_NkyKyuyoMeisai.KanriID as MeisaiKanriID, ")
        sql.Append("M_NkyShainInfo.KanriID as KanriID, ")
        ' The master's KoyouKbnID is returned twice, as KoyouKbnID and KoyoukbnShain, next to
        ' KoyoukbnKyuyo from the stored header, so master and stored categories arrive side by
        ' side. KoyoukbnKyuyo is NULL when no header exists.
        sql.Append("M_NkyShainInfo.KoyouKbnID as KoyouKbnID ,")
        sql.Append("M_NkyShainInfo.KoyouKbnID as KoyoukbnShain, ")
        sql.Append("T_NkyKyuyoMeisai.KoyouKbnID as KoyoukbnKyuyo, ")
        sql.Append("T_NkyKyuyoMeisai.LockFlg as LockFlg ")
        sql.Append("FROM M_NkyShainInfo ")
        ' Tsuki and Kai are in the ON clause, so an employee without a header for that month still
        ' returns one row, with NULL MeisaiKanriID and LockFlg.
        sql.Append("	    LEFT JOIN T_NkyKyuyoMeisai ")
        sql.Append("	    ON M_NkyShainInfo.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
        sql.Append("	    AND M_NkyShainInfo.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
        sql.Append("	    AND M_NkyShainInfo.KanriID = T_NkyKyuyoMeisai.KanriID ")
        sql.Append("	    AND T_NkyKyuyoMeisai.Tsuki = @Tsuki ")
        sql.Append("	    AND T_NkyKyuyoMeisai.Kai = 1 ")
        ' Basic info is chosen by @GyomuYmd here, not by the payment date; its KyuyoShimebi and
        ' KyuyoShiharaiKbn feed the retirement cut-offs below.
        sql.Append("     LEFT JOIN M_NkyBasicInfo ")
        sql.Append("     ON M_NkyShainInfo.JimushoID = M_NkyBasicInfo.JimushoID ")
        sql.Append("     AND M_NkyShainInfo.NaibuID = M_NkyBasicInfo.NaibuID ")
        sql.Append("     AND @GyomuYmd BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd ")

        sql.Append("WHERE M_NkyShainInfo.JimushoID = @JimushoID")
        sql.Append("	AND M_NkyShainInfo.NaibuID = @NaibuID")
        ' The master row is the one valid on gyomuYmd, while the joining-month test just below
        ' compares against @Shikyubi, so two different dates take part in the filter.
        sql.Append("	AND @GyomuYmd BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd ")
        sql.Append("	AND (ShainStatus = '1' ")
        sql.Append("	    OR (ShainStatus = '3' ")
        sql.Append("	        AND (NyushaYmd IS NULL ")
        ' Example: NyushaYmd 2024-06-01 gives '202406', so a status '3' employee passes for
        ' shikyubi '20240625' and is excluded for '20240525'.
        sql.Append("	            OR LEFT(CONVERT(VARCHAR, NyushaYmd, 112), 6) <= LEFT(@Shikyubi, 6) ))) ")
        ' Same cut-off chain as SelectMeisaiData: 1, 2 or 3 months after the retirement month,
        ' depending on KyuyoShiharaiKbn and on whether KyuyoShimebi is before the retirement day.
        sql.Append("	AND ( TaishokuYmd IS NULL ")
        sql.Append("	    OR @SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 1 , 0), 112), 6) ")
        sql.Append("	    OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("     AND M_NkyBasicInfo.KyuyoShiharaiKbn = '1' )")
        sql.Append("	    OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("     AND M_NkyBasicInfo.KyuyoShimebi < DATEPART(dd, M_NkyShainInfo.TaishokuYmd)  AND M_NkyBasicInfo.KyuyoShiharaiKbn = '0' )")
        sql.Append("	    OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,TaishokuYmd) + 3 , 0), 112), 6)  ")
        sql.Append("     AND M_NkyBasicInfo.KyuyoShimebi < DATEPART(dd, M_NkyShainInfo.TaishokuYmd)  AND M_NkyBasicInfo.KyuyoShiharaiKbn = '1' ))")
        ' ShainCode is matched exactly. Only master rows valid on gyomuYmd reach this test, so
        ' earlier or later history rows of the same code are excluded.
        sql.Append("	 AND M_NkyShainInfo.ShainCode = @ShainCode ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)
        param.Add("@GyomuYmd", gyomuYmd)
        param.Add("@Shikyubi", shikyubi)
        param.Add("@ShainCode", shainCode)
        param.Add("@Tsuki", tsuki)
        ' The year comes from gyomuYmd and the month from tsuki: gyomuYmd '20241015' with tsuki 3
        ' gives '202403'. gyomuYmd must have at least four characters for Substring.
        param.Add("@SelectedTsuki", gyomuYmd.Substring(0, 4) & String.Format("{0:00}", tsuki))

        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, dataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与明細データを取得する処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="ZennenNaibuID">前年度内部ID</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectKyuyoMeisaiData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal Tsuki As Integer,
        ByVal Shikyubi As String,
        ByVal KanriID As Integer,
        ByVal ZennenNaibuID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Collects one employee's calculation context at payment date Shikyubi: master and name
        ' lookups, basic-info settings, working-time figures, insurance and dependant values, and
        ' rates from the previous month's detail header. KanriID selects the employee, and most
        ' dated masters are chosen with Shikyubi.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        '給与明細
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
        ' NULL when the employee has no payment-date row for @Tsuki, Kai 1, covering @Shikyubi.
        sql.Append("	M_NkyShainKyuyoShikyubi.Shikyubi, ")
        sql.Append("	M_NkyShainInfo.Birthday, ")
        sql.Append("	M_NkyBasicInfo.HokenChoshuKbn, ")
        sql.Append("	M_NkyShainInfo.ShiharaiKbn, ")
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosu, ")
        ' CalenderInputKbn on the basic-info row decides the source of all four working-time
        ' figures. '0' takes them from M_NkyBasicInfo, using M_NkyCalender for ShoteiRoudouNissu.
        ' Any other value, including NULL, takes them from M_NkyKoyouKbn and
        ' M_NkyKoyouKbnCalender.
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyBasicInfo.NichiShoteiRoudouJikan ELSE M_NkyKoyouKbn.NichiShoteiRoudouJikan END AS NichiShoteiRoudouJikan, ")
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyCalender.ShoteiRoudouNissu ELSE M_NkyKoyouKbnCalender.ShoteiRoudouNissu END AS ShoteiRoudouNissu, ")
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyBasicInfo.TsukiShoteiRoudouJikan ELSE M_NkyKoyouKbn.TsukiShoteiRoudouJikan END AS TsukiShoteiRoudouJikan, ")
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyBasicInfo.TsukiShoteiRoudouNissu ELSE M_NkyKoyouKbn.TsukiShoteiRoudouNissu END AS TsukiShoteiRoudouNissu, ")
        ' A missing rate becomes 0 instead of NULL, so an employee with no previous-month header
        ' still gets numeric rates.
        sql.Append("	CASE WHEN T_NkyKyuyoMeisai.ZenWarimashiRitsu1 IS NULL THEN 0 ELSE T_NkyKyuyoMeisai.ZenWarimashiRitsu1 END AS ZenWarimashiRitsu1, ")
        sql.Append("	CASE WHEN T_NkyKyuyoMeisai.WarimashiRitsu IS NULL THEN 0 ELSE T_NkyKyuyoMeisai.WarimashiRitsu END AS WarimashiRitsu, ")
        sql.Append("	CASE WHEN M_NkyKyuyoTanka.WarimashiRitsu IS NULL THEN 0 ELSE M_NkyKyuyoTanka.WarimashiRitsu END AS WarimashiRitsu, ")
        sql.Append("	M_NkyBasicInfo.JikanKbn, ")
        sql.Append("	M_NkyBasicInfo.YuukyuFurikaeTanniKbn, ")
        sql.Append("	M_NkyShainInfo.ZennenKanriID, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoKbn, ")
        sql.Append("	M_NkyShainInfo.YuukyuKoushinTsuki, ")
        sql.Append("	M_NkyShainInfo.YuukyuMinusKbn, ")
        sql.Append("	M_NkyShainInfo.ZenkaiYuukyuFuyoNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuKasanNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissuKei, ")
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoKbn, ")
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoNissu, ")
        sql.Append("	M_NkyBasicInfo.YuukyuKanzanJikan, ")
        sql.Append("	M_NkyShainInfo.NyushaYmd, ")
        sql.Append("	M_NkyShainInfo.YuukyuKoushinKaishiNen, ")
        sql.Append("	M_NkyBasicInfo.YuukyuKurikoshiKbn, ")
        sql.Append("	M_NkyBasicInfo.YuukyuKurikoshiNissu, ")
        sql.Append("	M_NkyBasicInfo.YuukyuFuyoGendoNissuKei, ")
        sql.Append("	M_NkyShainKanyuRireki.HihokenshaKbn AS KoyoHokenKbn, ")
        ' RodoHokenKbn uses the M_NkyShainHoken YakushokuKbn, and falls back to the position's
        ' YakushokuKbn only when that value is '0'; a missing value counts as '2'. Examples: no
        ' M_NkyShainHoken row gives '2'; employee value '0' with position value '1' gives '1';
        ' employee value '0' with no position row gives '2'.
        sql.Append("	CASE WHEN ISNULL(M_NkyShainHoken.YakushokuKbn, '2') = '0' THEN ")
        sql.Append("	          ISNULL(M_NkyYakushoku.YakushokuKbn, '2') ")
        sql.Append("	     ELSE ISNULL(M_NkyShainHoken.YakushokuKbn, '2') END AS RodoHokenKbn, ")
        sql.Append("	M_NkyShainHoken.RousaiTaishoshaKbn AS RosaiHokenKbn, ")
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosuKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKojoKbn, ")
        sql.Append("	M_NkyBasicInfo.KaniYoshikiKbn ")
        ' Each LEFT JOIN lookup leaves NULL columns when no row matches, so only the INNER JOIN to
        ' M_NkyBasicInfo can remove the employee. Most of these lookups also require the row valid
        ' on @Shikyubi.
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
        sql.Append("	LEFT JOIN M_NkyShainKyuyoShikyubi ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainKyuyoShikyubi.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainKyuyoShikyubi.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainKyuyoShikyubi.KanriID ")
        sql.Append("		AND M_NkyShainKyuyoShikyubi.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoShikyubi.Kai = 1 ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoShikyubi.StartYmd AND M_NkyShainKyuyoShikyubi.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainHoken ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHoken.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHoken.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHoken.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainKanyuRireki ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainKanyuRireki.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainKanyuRireki.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainKanyuRireki.KanriID ")
        ' Only the M_NkyShainKanyuRireki row with HokenShubetsu 5 joins, and its HihokenshaKbn is
        ' returned as KoyoHokenKbn.
        sql.Append("		AND M_NkyShainKanyuRireki.HokenShubetsu = 5 ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKanyuRireki.StartYmd AND M_NkyShainKanyuRireki.EndYmd  ")
        ' Because this is an INNER JOIN, the DataSet comes back with no rows when no basic-info
        ' row is valid on @Shikyubi, even for an existing employee.
        sql.Append("	INNER JOIN M_NkyBasicInfo ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBasicInfo.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBasicInfo.NaibuID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainFuyoNinzu ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainFuyoNinzu.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainFuyoNinzu.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainFuyoNinzu.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainFuyoNinzu.StartYmd AND M_NkyShainFuyoNinzu.EndYmd  ")
        ' The calendar row is picked by month @Tsuki as well as by date, and is read only when
        ' CalenderInputKbn is '0'.
        sql.Append("	LEFT JOIN M_NkyCalender ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyCalender.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyCalender.NaibuID  ")
        sql.Append("		AND M_NkyCalender.Tsuki = @Tsuki ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyCalender.StartYmd AND M_NkyCalender.EndYmd  ")
        ' This is the previous-month header. NaibuID, Tsuki and the KanriID match come from the
        ' @MeisaiYo* parameters set below according to Tsuki, and Kai is fixed at 1.
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisai ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = T_NkyKyuyoMeisai.JimushoID  ")
        sql.Append("		AND T_NkyKyuyoMeisai.NaibuID = @MeisaiYoNaibuID ")
        sql.Append("		AND T_NkyKyuyoMeisai.Tsuki = @MeisaiYoTsuki ")
        sql.Append("		AND T_NkyKyuyoMeisai.Kai = 1 ")
        ' For Tsuki 1, the header of month 12 under ZennenNaibuID is matched through the
        ' employee's ZennenKanriID column; for other months, the current KanriID is used. The SQL
        ' here and the parameters added below must follow the same branch.
        If (Tsuki = 1) Then
            sql.Append("		AND M_NkyShainInfo.ZennenKanriID = T_NkyKyuyoMeisai.KanriID ")
        Else
            sql.Append("		AND T_NkyKyuyoMeisai.KanriID = @MeisaiYoKanriID ")
        End If
        sql.Append("	LEFT JOIN M_NkyKyuyoTanka ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyKyuyoTanka.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyKyuyoTanka.NaibuID ")
        ' This tanka row is restricted to KoumokuKbn '2' and attribute code '007', valid on
        ' @Shikyubi. It supplies the second WarimashiRitsu column, with NULL turned into 0.
        sql.Append("		AND M_NkyKyuyoTanka.KoumokuKbn = '2' ")
        sql.Append("		AND M_NkyKyuyoTanka.KoumokuZokuseiCode = '007' ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoTanka.StartYmd AND M_NkyKyuyoTanka.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyKoyouKbnCalender ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyKoyouKbnCalender.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyKoyouKbnCalender.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KoyouKbnID = M_NkyKoyouKbnCalender.KoyouKbnID  ")
        sql.Append("		AND @Tsuki = M_NkyKoyouKbnCalender.Tsuki  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKoyouKbnCalender.StartYmd AND M_NkyKoyouKbnCalender.EndYmd  ")
        ' Joined on the three keys only, with no date range, unlike the other lookups in this
        ' query.
        sql.Append("	LEFT JOIN M_NkyShainHaigusha ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHaigusha.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHaigusha.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHaigusha.KanriID  ")
        ' KanriID picks the employee, and the date test picks the master row valid on @Shikyubi,
        ' so the result has one row per such master row.
        sql.Append("WHERE	M_NkyShainInfo.JimushoID = @JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = @NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = @KanriID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd  ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@Tsuki", Tsuki)
        param.Add("@Shikyubi", Shikyubi)
        param.Add("@KanriID", KanriID)
        ' Example: Tsuki 1 binds @MeisaiYoTsuki 12 and @MeisaiYoNaibuID = ZennenNaibuID, with no
        ' @MeisaiYoKanriID because the SQL joins on ZennenKanriID instead. Tsuki 7 binds 6, the
        ' current NaibuID and KanriID.
        If (Tsuki = 1) Then
            param.Add("@MeisaiYoTsuki", 12)
            param.Add("@MeisaiYoNaibuID", ZennenNaibuID)
        Else
            param.Add("@MeisaiYoTsuki", Tsuki - 1)
            param.Add("@MeisaiYoKanriID", KanriID)
            param.Add("@MeisaiYoNaibuID", NaibuID)
        End If


        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算用勤怠データを取得する処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectKyuyoKintaiData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal Shikyubi As String,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Lists the layout columns of KoumokuKbn '1' for one employment category, each joined to
        ' its M_NkyKyuyoKintai definition. Both the layout row and the definition must be valid on
        ' Shikyubi.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoKintai.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyKyuyoKintai.KintaiInputKbn, ")
        sql.Append("	M_NkyKyuyoKintai.KagenKbn, ")
        sql.Append("	M_NkyKyuyoKintai.TitlePrintKbn ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        ' INNER JOIN: a layout entry whose item has no definition covering @Shikyubi is dropped,
        ' and two covering definitions would list the entry twice.
        sql.Append("	INNER JOIN M_NkyKyuyoKintai ")
        sql.Append("	ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoKintai.JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoKintai.NaibuID ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoKintai.KoumokuKbn ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoKintai.KoumokuID ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoKintai.StartYmd AND M_NkyKyuyoKintai.EndYmd  ")
        ' Unlike SelectTitleData, this query requires the layout row itself to be valid on
        ' @Shikyubi.
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        ' KoumokuKbn and KoyouKbnID are tested on the layout table; the definition shares the same
        ' KoumokuKbn through the join key.
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '1' ")
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")

        ' The SQL has no ORDER BY, so SQL Server returns these rows in no guaranteed order.
        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@Shikyubi", Shikyubi)
        param.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与明細用勤怠データの取得処理
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="ZennenNaibuID">前年度内部ID</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectKyuyoKintaiYuukyuData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal Tsuki As Integer,
        ByVal Shikyubi As String,
        ByVal KanriID As Integer,
        ByVal ZenKanriID As Integer,
        ByVal ZennenNaibuID As Integer,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Returns the layout columns of KoumokuKbn '6' with their M_NkyKyuyoYuukyu definitions.
        ' Every row also carries two stored item values and two header values from the previous
        ' month's detail for the same employee.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        ' These three values point at the previous month's detail: its NaibuID, its month and its
        ' KanriID.
        Dim komonsakiNaibuID As Integer
        Dim komonsakiTsuki As Integer
        Dim managerID As Integer
        ' Example: Tsuki 1 reads month 12 under ZennenNaibuID and ZenKanriID, while Tsuki 4 reads
        ' month 3 under the current NaibuID and KanriID.
        If (Tsuki = 1) Then
            komonsakiNaibuID = ZennenNaibuID
            komonsakiTsuki = 12
            managerID = ZenKanriID
        Else
            komonsakiNaibuID = NaibuID
            komonsakiTsuki = Tsuki - 1
            managerID = KanriID
        End If

        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoYuukyu.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyKyuyoYuukyu.YuukyuInputKbn, ")
        sql.Append("	M_NkyKyuyoYuukyu.KagenKbn, ")
        sql.Append("	M_NkyKyuyoYuukyu.TitlePrintKbn, ")
        ' A and B are the same detail table joined twice with different attribute codes ('005' and
        ' '006'), so the two values arrive as separate columns on one row rather than as two rows.
        sql.Append("	A.KoumokuSetteichi as AKoumokuSetteichi, ")
        sql.Append("	B.KoumokuSetteichi as BKoumokuSetteichi, ")
        sql.Append("	T_NkyKyuyoMeisai.ZenYuukyuFurikaeZanJikan, ")
        sql.Append("	T_NkyKyuyoMeisai.YuukyuFurikaeZanJikan ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoYuukyu ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoYuukyu.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoYuukyu.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoYuukyu.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoYuukyu.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoYuukyu.StartYmd AND M_NkyKyuyoYuukyu.EndYmd  ")
        ' A is matched by JimushoID and the fixed previous-month parameters only, not by the
        ' layout item, so every layout row carries the same AKoumokuSetteichi. The value is NULL
        ' when that item row was not stored.
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisaiKintai A ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = A.JimushoID  ")
        sql.Append("		AND A.NaibuID = @komonsakiNaibuID ")
        sql.Append("		AND A.Tsuki = @Tsuki ")
        sql.Append("		AND A.Kai = 1 ")
        sql.Append("		AND A.KanriID = @managerID ")
        sql.Append("		AND A.KoumokuKbn = '6' ")
        sql.Append("		AND A.KoumokuZokuseiCode = '005' ")
        ' B mirrors A, with attribute code '006' and the same previous-month keys.
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisaiKintai B ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = B.JimushoID  ")
        sql.Append("		AND B.NaibuID = @komonsakiNaibuID ")
        sql.Append("		AND B.Tsuki = @Tsuki ")
        sql.Append("		AND B.Kai = 1 ")
        sql.Append("		AND B.KanriID = @managerID ")
        sql.Append("		AND B.KoumokuKbn = '6' ")
        sql.Append("		AND B.KoumokuZokuseiCode = '006' ")
        ' The previous-month header supplies ZenYuukyuFurikaeZanJikan and YuukyuFurikaeZanJikan.
        ' Both are identical on every layout row and are NULL when no header exists.
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisai ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = T_NkyKyuyoMeisai.JimushoID  ")
        sql.Append("		AND T_NkyKyuyoMeisai.NaibuID = @komonsakiNaibuID ")
        sql.Append("		AND T_NkyKyuyoMeisai.Tsuki = @Tsuki ")
        sql.Append("		AND T_NkyKyuyoMeisai.Kai = 1 ")
        sql.Append("		AND T_NkyKyuyoMeisai.KanriID = @managerID ")

        ' The layout filter uses the current NaibuID and @Shikyubi, so the listed columns are
        ' those valid now, even in January when the values come from under ZennenNaibuID.
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '6' ")
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@komonsakiNaibuID", komonsakiNaibuID)
        ' @Tsuki is bound to the previous month (komonsakiTsuki), not to the Tsuki argument,
        ' because only the A, B and header joins use it; @managerID likewise carries ZenKanriID in
        ' January and KanriID otherwise.
        param.Add("@Tsuki", komonsakiTsuki)
        param.Add("@KanriID", KanriID)
        param.Add("@managerID", managerID)
        param.Add("@Shikyubi", Shikyubi)
        param.Add("@KoyouKbnID", KoyouKbnID)


        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算用単価データの取得処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectKyuyoTankaData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal Tsuki As Integer,
        ByVal Shikyubi As String,
        ByVal KanriID As Integer,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Lists KoumokuKbn '2' layout columns for one employment category, with the item
        ' definition and the employee's own setting for month Tsuki, Kai 1. Both joins are INNER,
        ' so an item appears only when the employee has a M_NkyShainKyuyoTanka row for it.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoTanka.KoumokuZokuseiCode, ")
        ' KoumokuKeisanKbn comes from the per-employee row, while TankaHasuShoriTanni,
        ' TankaHasuShoriKbn and Hikazei come from the shared M_NkyKyuyoTanka definition.
        sql.Append("	M_NkyShainKyuyoTanka.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyKyuyoTanka.TankaHasuShoriTanni, ")
        sql.Append("	M_NkyKyuyoTanka.TankaHasuShoriKbn, ")
        sql.Append("	'1', ")
        sql.Append("	M_NkyKyuyoTanka.Hikazei ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoTanka ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoTanka.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoTanka.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoTanka.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoTanka.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoTanka.StartYmd AND M_NkyKyuyoTanka.EndYmd  ")
        ' Employee rows are matched by the item keys plus KanriID, Tsuki and Kai 1, and must also
        ' cover @Shikyubi.
        sql.Append("	INNER JOIN M_NkyShainKyuyoTanka ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyShainKyuyoTanka.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyShainKyuyoTanka.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyShainKyuyoTanka.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyShainKyuyoTanka.KoumokuID ")
        sql.Append("		AND M_NkyShainKyuyoTanka.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoTanka.Kai = 1 ")
        sql.Append("		AND M_NkyShainKyuyoTanka.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoTanka.StartYmd AND M_NkyShainKyuyoTanka.EndYmd ")
        ' Layout filter: the current pair, valid on @Shikyubi, KoumokuKbn '2', and the caller's
        ' KoyouKbnID.
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '2' ")
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@Tsuki", Tsuki)
        param.Add("@Shikyubi", Shikyubi)
        param.Add("@KanriID", KanriID)
        param.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算用支給額データの取得処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectKyuyoShikyuData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal Tsuki As Integer,
        ByVal Shikyubi As String,
        ByVal KanriID As Integer,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Same structure as SelectKyuyoTankaData, for KoumokuKbn '3': item definitions from
        ' M_NkyKyuyoShikyu, and per-employee settings from M_NkyShainKyuyoShikyu for month Tsuki,
        ' Kai 1.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoShikyu.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainKyuyoShikyu.KoumokuKeisanKbn, ")
        ' ShikyuHasuShori, TitlePrintKbn and the two Shukei flags come from the shared definition;
        ' only KoumokuKeisanKbn comes from the employee row.
        sql.Append("	M_NkyKyuyoShikyu.ShikyuHasuShori, ")
        sql.Append("	M_NkyKyuyoShikyu.TitlePrintKbn, ")
        sql.Append("	M_NkyKyuyoShikyu.ChinginShukeiKbn, ")
        sql.Append("	M_NkyKyuyoShikyu.HoushuShukeiKbn ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoShikyu ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoShikyu.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoShikyu.StartYmd AND M_NkyKyuyoShikyu.EndYmd  ")
        ' INNER JOIN: an item without an employee setting for this KanriID and month is left out
        ' entirely.
        sql.Append("	INNER JOIN M_NkyShainKyuyoShikyu ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyShainKyuyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyShainKyuyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyShainKyuyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyShainKyuyoShikyu.KoumokuID ")
        sql.Append("		AND M_NkyShainKyuyoShikyu.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoShikyu.Kai = 1 ")
        sql.Append("		AND M_NkyShainKyuyoShikyu.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoShikyu.StartYmd AND M_NkyShainKyuyoShikyu.EndYmd  ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '3' ")
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@Tsuki", Tsuki)
        param.Add("@Shikyubi", Shikyubi)
        param.Add("@KanriID", KanriID)
        param.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算用控除額データの取得処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectKyuyoKojoData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal Tsuki As Integer,
        ByVal Shikyubi As String,
        ByVal KanriID As Integer,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Same pattern for KoumokuKbn '4', pairing M_NkyKyuyoKojo with M_NkyShainKyuyoKojo.
        ' KojoHasuShori and TitlePrintKbn come from the definition, and KoumokuKeisanKbn from the
        ' employee row.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoKojo.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainKyuyoKojo.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyKyuyoKojo.KojoHasuShori, ")
        sql.Append("	M_NkyKyuyoKojo.TitlePrintKbn ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoKojo ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoKojo.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoKojo.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoKojo.StartYmd AND M_NkyKyuyoKojo.EndYmd  ")
        ' An item needs an employee row for @KanriID, month @Tsuki and Kai 1 that covers
        ' @Shikyubi; without one, the item is absent.
        sql.Append("	INNER JOIN M_NkyShainKyuyoKojo ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyShainKyuyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyShainKyuyoKojo.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyShainKyuyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyShainKyuyoKojo.KoumokuID ")
        sql.Append("		AND M_NkyShainKyuyoKojo.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoKojo.Kai = 1 ")
        sql.Append("		AND M_NkyShainKyuyoKojo.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoKojo.StartYmd AND M_NkyShainKyuyoKojo.EndYmd  ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        ' KoumokuKbn '4' on the layout table decides which items this method returns.
        sql.Append("        	AND M_NkyKyuyoLayout.KoumokuKbn = '4' ")
        sql.Append("	        AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@Tsuki", Tsuki)
        param.Add("@Shikyubi", Shikyubi)
        param.Add("@KanriID", KanriID)
        param.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算用その他データの取得処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <returns>取得データセット</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectKyuyoSonotaData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal Shikyubi As String,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Lists KoumokuKbn '5' layout columns with their M_NkyKyuyoSonota definitions. No
        ' per-employee table is joined, so the result depends only on the pair, the date and the
        ' employment category.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoSonota.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyKyuyoSonota.TitlePrintKbn ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        ' The definition must share JimushoID, NaibuID, KoumokuKbn and KoumokuID with the layout
        ' row and must cover @Shikyubi.
        sql.Append("	INNER JOIN M_NkyKyuyoSonota ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoSonota.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoSonota.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoSonota.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoSonota.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoSonota.StartYmd AND M_NkyKyuyoSonota.EndYmd  ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("        	AND M_NkyKyuyoLayout.KoumokuKbn = '5' ")
        sql.Append("	        AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@Shikyubi", Shikyubi)
        param.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 便宜上のテーブル定義を設定する関数
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet

        ' Every query method except SelectTaishokuListData and SelectNyushaMaeListData passes this
        ' method by address to ExecSelect; those two pass their own typed DataSets. Each
        ' invocation returns a new DataSet.
        Dim result As New DataSet()
        ' Adds one table named PrintDataTbl, with no columns defined here.
        result.Tables.Add("PrintDataTbl")
        ' CaseSensitive True makes string comparisons inside this DataSet case-sensitive, for
        ' example in DataTable.Select filters and constraints.
        result.CaseSensitive = True

        Return result

    End Function

    ''' <summary>
    ''' 退職予定者取得
    ''' </summary>
    ''' <param name="jimushoID">事業所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="conditions">入力条件データ</param>
    ''' <param name="jigyoStartYmd">事業所期間開始年月日</param>
    ''' <returns>退職予定者</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectTaishokuListData(
        ByVal jimushoID As String,
        ByVal naibuID As Integer,
        ByVal conditions As NkyInputSheetParametersData,
        ByVal jigyoStartYmd As String,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal dataVersion As Integer = Nothing
    ) As DataSet

        ' Returns the KanriID of employees whose retirement date falls inside the window tested
        ' below for payment month SelectedTsuki, each with the number of detail headers stored for
        ' that month. The same optional range filters as SelectMeisaiData are appended. Results go
        ' into the typed NkyTashokuShainInfoData shape.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        '給与明細
        sql.Append("SELECT ")
        sql.Append("	sh.KanriID ")
        ' ISNULL turns a missing count into 0, so MeisaiCount 0 marks an employee with no header
        ' for @Tsuki, Kai 1.
        sql.Append("	, ISNULL(me.MeisaiCount, 0) AS MeisaiCount ")
        sql.Append("FROM ")
        sql.Append("	M_NkyShainInfo AS sh ")
        sql.Append("	LEFT JOIN ")
        ' The subquery is restricted to the pair before grouping and groups by the full key
        ' including KanriID and Kai, so COUNT gives headers per employee, month and round.
        sql.Append("		(SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, COUNT(KanriID) AS MeisaiCount ")
        sql.Append("		 FROM ")
        sql.Append("			T_NkyKyuyoMeisai ")
        sql.Append("		 WHERE ")
        sql.Append("			JimushoID = @JimushoID ")
        sql.Append("			AND NaibuID = @NaibuID ")
        sql.Append("		 GROUP BY ")
        sql.Append("			JimushoID, NaibuID, Tsuki, Kai, KanriID ")
        sql.Append("		) AS me ON ")
        sql.Append("		sh.JimushoID = me.JimushoID ")
        sql.Append("		AND sh.NaibuID = me.NaibuID ")
        sql.Append("		AND sh.KanriID = me.KanriID ")
        sql.Append("		AND me.Tsuki = @Tsuki ")
        sql.Append("		AND me.Kai = 1 ")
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
        ' sk is a LEFT JOIN, but the WHERE clause compares sk.Shikyubi, and a comparison with NULL
        ' is never true. Employees without a payment-date row for @Tsuki covering @Shikyubi are
        ' therefore excluded.
        sql.Append("	LEFT JOIN M_NkyShainKyuyoShikyubi AS sk ON ")
        sql.Append("		sh.JimushoID = sk.JimushoID ")
        sql.Append("		AND sh.NaibuID = sk.NaibuID ")
        sql.Append("		AND sh.KanriID = sk.KanriID ")
        sql.Append("		AND sk.Tsuki = @Tsuki ")
        sql.Append("		AND sk.Kai = 1 ")
        sql.Append("		AND @Shikyubi BETWEEN sk.StartYmd AND sk.EndYmd ")
        ' Supplies KyuyoShimebi and KyuyoShiharaiKbn for the later cut-off cases; a missing row
        ' leaves them NULL, and those cases then fail.
        sql.Append(" LEFT JOIN M_NkyBasicInfo AS bi ON")
        sql.Append("     sh.JimushoID = bi.JimushoID ")
        sql.Append("     AND sh.NaibuID = bi.NaibuID ")
        sql.Append("     AND @Shikyubi BETWEEN bi.StartYmd AND bi.EndYmd ")
        sql.Append("WHERE ")
        sql.Append("	sh.JimushoID = @JimushoID ")
        sql.Append("	AND sh.NaibuID = @NaibuID ")
        sql.Append("	AND sh.KoyouKbnID = @KoyouKbnID ")
        sql.Append("	AND @Shikyubi BETWEEN sh.StartYmd AND sh.EndYmd ")
        ' Both status '1' and status '3' qualify here, without the joining-month test of
        ' SelectMeisaiData.
        sql.Append("	AND (sh.ShainStatus = '1' OR sh.ShainStatus = '3') ")
        ' First case: retirement in the same yyyymm as the payment date and strictly before it.
        ' Example: TaishokuYmd 2024-05-10 with Shikyubi 2024-05-25 qualifies, while TaishokuYmd
        ' 2024-05-25 does not, since the dates are equal.
        sql.Append("	AND ((LEFT(CONVERT(VARCHAR, sh.TaishokuYmd, 112), 6) = LEFT(CONVERT(VARCHAR, sk.Shikyubi, 112), 6) AND sh.TaishokuYmd < sk.Shikyubi) ")
        ' The remaining cases need retirement in an earlier month than the payment date. Here
        ' DATEADD adds n months to the retirement date itself before yyyymm is taken: TaishokuYmd
        ' 2024-01-31 plus one month is 2024-02-29, giving '202402', so @SelectedTsuki up to
        ' '202402' qualifies.
        sql.Append("		OR (LEFT(CONVERT(VARCHAR, sh.TaishokuYmd, 112), 6) < LEFT(CONVERT(VARCHAR, sk.Shikyubi, 112), 6) AND ")
        sql.Append("		@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(m, 1 , sh.TaishokuYmd), 112), 6)) ")
        ' n = 2 with KyuyoShiharaiKbn '1'; for the same example, the cut-off is '202403'.
        sql.Append("		OR (LEFT(CONVERT(VARCHAR, sh.TaishokuYmd, 112), 6) < LEFT(CONVERT(VARCHAR, sk.Shikyubi, 112), 6) AND ")
        sql.Append("		@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(m, 2 , sh.TaishokuYmd), 112), 6) ")
        sql.Append("     AND bi.KyuyoShiharaiKbn = '1' )")
        ' n = 2 again, for KyuyoShiharaiKbn '0', and only when KyuyoShimebi is less than the
        ' retirement day. TaishokuYmd 2024-01-31 with KyuyoShimebi 20 qualifies up to '202403'.
        sql.Append("		OR (LEFT(CONVERT(VARCHAR, sh.TaishokuYmd, 112), 6) < LEFT(CONVERT(VARCHAR, sk.Shikyubi, 112), 6) AND ")
        sql.Append("		@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(m, 2 , sh.TaishokuYmd), 112), 6) ")
        sql.Append("     AND bi.KyuyoShimebi < DATEPART(dd, sh.TaishokuYmd)  AND bi.KyuyoShiharaiKbn = '0' )")
        ' n = 3 needs both KyuyoShimebi below the retirement day and KyuyoShiharaiKbn '1'. A NULL
        ' TaishokuYmd fails every case, so employees without a retirement date never appear.
        sql.Append("		OR (LEFT(CONVERT(VARCHAR, sh.TaishokuYmd, 112), 6) < LEFT(CONVERT(VARCHAR, sk.Shikyubi, 112), 6) AND ")
        sql.Append("	    @SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, 3, sh.TaishokuYmd), 112), 6)  ")
        sql.Append("     AND bi.KyuyoShimebi < DATEPART(dd, sh.TaishokuYmd)  AND bi.KyuyoShiharaiKbn = '1' ))")

        '入力条件分岐
        If 0 < conditions.JigyoshoCodeFrom Then '事業所
            ' The optional range filters are appended after the closing parenthesis of the
            ' retirement test, so they are ANDed with it. They work as in SelectMeisaiData:
            ' numeric JigyoshoCode bounds above 0, non-empty string bounds, all inclusive.
            sql.Append("	AND sh.JigyoshoCode >= @JigyoshoCodeFrom")
        End If
        If 0 < conditions.JigyoshoCodeTo Then '事業所
            sql.Append("	AND sh.JigyoshoCode <= @JigyoshoCodeTo")
        End If
        If 0 < conditions.BukaCodeFrom.Length Then '部課
            sql.Append("	AND sh.BukaCode >= @BukaCodeFrom")
        End If
        If 0 < conditions.BukaCodeTo.Length Then '部課
            sql.Append("	AND sh.BukaCode <= @BukaCodeTo")
        End If
        If 0 < conditions.ShainCodeFrom.Length Then '社員
            sql.Append("	AND sh.ShainCode >= @ShainCodeFrom")
        End If
        If 0 < conditions.ShainCodeTo.Length Then '社員
            sql.Append("	AND sh.ShainCode <= @ShainCodeTo")
        End If

        ' The parameter additions mirror the appended filters test for test; @Shikyubi and @Tsuki
        ' both come from conditions rather than from separate arguments.
        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)
        param.Add("@Tsuki", conditions.SelectedTsuki)
        param.Add("@KoyouKbnID", conditions.KoyouKbnID)
        param.Add("@Shikyubi", conditions.Shikyubi)
        If 0 < conditions.JigyoshoCodeFrom Then '事業所
            param.Add("@JigyoshoCodeFrom", conditions.JigyoshoCodeFrom)
        End If
        If 0 < conditions.JigyoshoCodeTo Then '事業所
            param.Add("@JigyoshoCodeTo", conditions.JigyoshoCodeTo)
        End If
        If 0 < conditions.BukaCodeFrom.Length Then '部課
            param.Add("@BukaCodeFrom", conditions.BukaCodeFrom)
        End If
        If 0 < conditions.BukaCodeTo.Length Then '部課
            param.Add("@BukaCodeTo", conditions.BukaCodeTo)
        End If
        If 0 < conditions.ShainCodeFrom.Length Then '社員
            param.Add("@ShainCodeFrom", conditions.ShainCodeFrom)
        End If
        If 0 < conditions.ShainCodeTo.Length Then '社員
            param.Add("@ShainCodeTo", conditions.ShainCodeTo)
        End If
        ' Built as in SelectMeisaiData, with the year from jigyoStartYmd and a zero-padded month:
        ' '20240401' and 11 give '202411'.
        param.Add("@SelectedTsuki", jigyoStartYmd.Substring(0, 4) & String.Format("{0:00}", conditions.SelectedTsuki))

        If con Is Nothing Then
            ' GetTaishokuList is passed instead of GeDBTableInfo, so the rows go into the
            ' NkyTashokuShainInfoData shape.
            Return ExecSelect(sql.ToString(), param, AddressOf GetTaishokuList, dataVersion)
        Else
            Return ExecSelect(con, trans, sql.ToString(), param, AddressOf GetTaishokuList, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 入社前者取得
    ''' </summary>
    ''' <param name="jimushoID">事業所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="conditions">入力条件データ</param>
    ''' <param name="jigyoStartYmd">事業所期間開始年月日</param>
    ''' <returns>入社前者</returns>
    '''<remarks>
    ''' </remarks>
    Public Function SelectNyushaMaeListData(
        ByVal jimushoID As String,
        ByVal naibuID As Integer,
        ByVal conditions As NkyInputSheetParametersData,
        ByVal jigyoStartYmd As String,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal dataVersion As Integer = Nothing
    ) As DataSet

        ' Returns the KanriID of status '1' or '3' employees whose payment date for month @Tsuki
        ' comes before their joining date, each with its count of stored detail headers for that
        ' month. Filters and parameters follow SelectTaishokuListData.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        '給与明細
        sql.Append("SELECT ")
        sql.Append("	sh.KanriID ")
        sql.Append("	, ISNULL(me.MeisaiCount, 0) AS MeisaiCount ")
        sql.Append("FROM ")
        sql.Append("	M_NkyShainInfo AS sh ")
        sql.Append("	LEFT JOIN ")
        sql.Append("		(SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, COUNT(KanriID) AS MeisaiCount ")
        sql.Append("		 FROM ")
        sql.Append("			T_NkyKyuyoMeisai ")
        sql.Append("		 WHERE ")
        sql.Append("			JimushoID = @JimushoID ")
        sql.Append("			AND NaibuID = @NaibuID ")
        sql.Append("		 GROUP BY ")
        sql.Append("			JimushoID, NaibuID, Tsuki, Kai, KanriID ")
        sql.Append("		) AS me ON ")
        sql.Append("		sh.JimushoID = me.JimushoID ")
        sql.Append("		AND sh.NaibuID = me.NaibuID ")
        sql.Append("		AND sh.KanriID = me.KanriID ")
        sql.Append("		AND me.Tsuki = @Tsuki ")
        sql.Append("		AND me.Kai = 1 ")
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
        ' As in SelectTaishokuListData, the later WHERE test on sk.Shikyubi makes this LEFT JOIN
        ' act as an inner one: no payment-date row means no result row.
        sql.Append("	LEFT JOIN M_NkyShainKyuyoShikyubi AS sk ON ")
        sql.Append("		sh.JimushoID = sk.JimushoID ")
        sql.Append("		AND sh.NaibuID = sk.NaibuID ")
        sql.Append("		AND sh.KanriID = sk.KanriID ")
        sql.Append("		AND sk.Tsuki = @Tsuki ")
        sql.Append("		AND sk.Kai = 1 ")
        sql.Append("		AND @Shikyubi BETWEEN sk.StartYmd AND sk.EndYmd ")
        sql.Append("WHERE ")
        sql.Append("	sh.JimushoID = @JimushoID ")
        sql.Append("	AND sh.NaibuID = @NaibuID ")
        sql.Append("	AND sh.KoyouKbnID = @KoyouKbnID ")
        sql.Append("	AND @Shikyubi BETWEEN sh.StartYmd AND sh.EndYmd ")
        sql.Append("	AND (sh.ShainStatus = '1' OR sh.ShainStatus = '3') ")
        ' The payment date must be strictly earlier: Shikyubi 2024-04-25 with NyushaYmd 2024-05-01
        ' qualifies, while equal dates do not. A NULL NyushaYmd is excluded. Unlike the retirement
        ' list, no basic-info table is joined.
        sql.Append("	AND sk.Shikyubi < sh.NyushaYmd")

        '入力条件分岐
        If 0 < conditions.JigyoshoCodeFrom Then '事業所
            sql.Append("	AND sh.JigyoshoCode >= @JigyoshoCodeFrom")
        End If
        If 0 < conditions.JigyoshoCodeTo Then '事業所
            sql.Append("	AND sh.JigyoshoCode <= @JigyoshoCodeTo")
        End If
        If 0 < conditions.BukaCodeFrom.Length Then '部課
            sql.Append("	AND sh.BukaCode >= @BukaCodeFrom")
        End If
        If 0 < conditions.BukaCodeTo.Length Then '部課
            sql.Append("	AND sh.BukaCode <= @BukaCodeTo")
        End If
        If 0 < conditions.ShainCodeFrom.Length Then '社員
            sql.Append("	AND sh.ShainCode >= @ShainCodeFrom")
        End If
        If 0 < conditions.ShainCodeTo.Length Then '社員
            sql.Append("	AND sh.ShainCode <= @ShainCodeTo")
        End If

        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)
        param.Add("@Tsuki", conditions.SelectedTsuki)
        param.Add("@KoyouKbnID", conditions.KoyouKbnID)
        param.Add("@Shikyubi", conditions.Shikyubi)
        If 0 < conditions.JigyoshoCodeFrom Then '事業所
            param.Add("@JigyoshoCodeFrom", conditions.JigyoshoCodeFrom)
        End If
        If 0 < conditions.JigyoshoCodeTo Then '事業所
            param.Add("@JigyoshoCodeTo", conditions.JigyoshoCodeTo)
        End If
        If 0 < conditions.BukaCodeFrom.Length Then '部課
            param.Add("@BukaCodeFrom", conditions.BukaCodeFrom)
        End If
        If 0 < conditions.BukaCodeTo.Length Then '部課
            param.Add("@BukaCodeTo", conditions.BukaCodeTo)
        End If
        If 0 < conditions.ShainCodeFrom.Length Then '社員
            param.Add("@ShainCodeFrom", conditions.ShainCodeFrom)
        End If
        If 0 < conditions.ShainCodeTo.Length Then '社員
            param.Add("@ShainCodeTo", conditions.ShainCodeTo)
        End If
        param.Add("@SelectedTsuki", jigyoStartYmd.Substring(0, 4) & String.Format("{0:00}", conditions.SelectedTsuki))

        If con Is Nothing Then
            ' GetNyushaMaeList supplies the NkyNyushaMaeShainInfoData shape for the result.
            Return ExecSelect(sql.ToString(), param, AddressOf GetNyushaMaeList, dataVersion)
        Else
            Return ExecSelect(con, trans, sql.ToString(), param, AddressOf GetNyushaMaeList, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 退職者データの構造をデータセットで返す処理
    ''' </summary>
    ''' <returns>退職者データ</returns>
    '''<remarks></remarks>
    Private Function GetTaishokuList() As DataSet
        ' Creates a new typed DataSet on each call, with case-sensitive comparisons; its tables
        ' and columns come from the NkyTashokuShainInfoData class.
        Dim retDs As New NkyTashokuShainInfoData
        retDs.CaseSensitive = True
        '返却
        Return retDs
    End Function

    ''' <summary>
    ''' 入社前者データの構造をデータセットで返す処理
    ''' </summary>
    ''' <returns>入社前者データ</returns>
    '''<remarks></remarks>
    Private Function GetNyushaMaeList() As DataSet
        ' Same as GetTaishokuList, but with the NkyNyushaMaeShainInfoData typed shape.
        Dim retDs As New NkyNyushaMaeShainInfoData
        retDs.CaseSensitive = True
        '返却
        Return retDs
    End Function

    ''' <summary>
    ''' AMANOデータ列設定データを取得する処理
    ''' </summary>
    ''' <param name="JimushoID">構成企業事業所ID</param>
    ''' <param name="NaibuID">人事用内部ID</param>
    ''' <param name="StartYmd">給与計算用支給日</param>
    ''' <param name="KoyouKbnID">紐付く雇用区分ID</param>
    ''' <returns>取得データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectAmanoLayoutData(
        ByVal JimushoID As String,
        ByVal NaibuID As Integer,
        ByVal StartYmd As String,
        ByVal KoyouKbnID As Integer,
        Optional ByVal con As SqlConnection = Nothing,
        Optional ByVal trans As SqlTransaction = Nothing,
        Optional ByVal DataVersion As Integer = Nothing
    ) As DataSet

        ' Lists layout columns of KoumokuKbn '1' and '6' for one employment category that have at
        ' least one of five column mappings in M_NkyKyuyoAmanoLayout, and resolves each mapped ID
        ' to its AmanoFileColumn value. Rows are ordered by KoumokuLayoutID, as in
        ' SelectTitleData.
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()
        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("SELECT ")
        sql.Append("	M_NkyKyuyoLayout.JimushoID, ")
        sql.Append("	M_NkyKyuyoLayout.NaibuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoyouKbnID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	TitleTBL.KoumokuKbn, ")
        sql.Append("	TitleTBL.KoumokuID, ")
        sql.Append("	TitleTBL.KoumokuName, ")
        sql.Append("	TitleTBL.KoumokuZokuseiCode, ")
        sql.Append("	TitleTBL.KintaiInputKbn, ")
        sql.Append("	M_NkyBasicInfo.JikanKbn, ")

        ' Each correlated subquery returns AmanoFileColumn for one mapping slot, matched on
        ' JimushoID and that slot's ID only, and yields NULL when the slot is empty or unmatched.
        ' A scalar subquery that finds more than one row makes SQL Server raise an error, so each
        ' JimushoID and AmanoKoumokuID pair in the list must be unique.
        sql.Append(" (SELECT AmanoFileColumn FROM M_NkyKyuyoAmanoList LIST ")
        sql.Append("  WHERE M_NkyKyuyoAmanoLayout.JimushoID = List.JimushoID AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID1 = LIST.AmanoKoumokuID) AmanoFileColumn1, ")
        sql.Append(" (SELECT AmanoFileColumn FROM M_NkyKyuyoAmanoList LIST ")
        sql.Append("  WHERE M_NkyKyuyoAmanoLayout.JimushoID = List.JimushoID AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID2 = LIST.AmanoKoumokuID) AmanoFileColumn2, ")
        sql.Append(" (SELECT AmanoFileColumn FROM M_NkyKyuyoAmanoList LIST ")
        sql.Append("  WHERE M_NkyKyuyoAmanoLayout.JimushoID = List.JimushoID AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID3 = LIST.AmanoKoumokuID) AmanoFileColumn3, ")
        sql.Append(" (SELECT AmanoFileColumn FROM M_NkyKyuyoAmanoList LIST ")
        sql.Append("  WHERE M_NkyKyuyoAmanoLayout.JimushoID = List.JimushoID AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID4 = LIST.AmanoKoumokuID) AmanoFileColumn4, ")
        sql.Append(" (SELECT AmanoFileColumn FROM M_NkyKyuyoAmanoList LIST ")
        sql.Append("  WHERE M_NkyKyuyoAmanoLayout.JimushoID = List.JimushoID AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID5 = LIST.AmanoKoumokuID) AmanoFileColumn5 ")

        sql.Append("FROM M_NkyKyuyoLayout INNER JOIN  ")

        ' Only two item masters feed TitleTBL here, so the result has no items of KoumokuKbn '3'
        ' or '4'. No KagenKbn placeholder is needed, because that column is not selected.
        sql.Append("	(( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        sql.Append("		KoumokuZokuseiCode, ")
        sql.Append("		KintaiInputKbn ")
        sql.Append("	FROM M_NkyKyuyoKintai ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        sql.Append("		AND KoumokuKbn = '1' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        ' Same exclusions as in SelectTitleData, plus one item name excluded by the literal on the
        ' next line; a NULL name is kept through ISNULL.
        sql.Append("		AND ISNULL(KoumokuZokuseiCode,'') <> '007' ")
        sql.Append("		AND ISNULL(KoumokuName,'') <> '45超残業' ")
        sql.Append("	) UNION ( ")
        sql.Append("	SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuName, ")
        sql.Append("		KoumokuZokuseiCode, ")
        sql.Append("		YuukyuInputKbn AS KintaiInputKbn ")
        sql.Append("	FROM M_NkyKyuyoYuukyu ")
        sql.Append("	WHERE JimushoID = @JimushoID ")
        sql.Append("		AND NaibuID = @NaibuID ")
        sql.Append("		AND KoumokuKbn = '6' ")
        sql.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("		AND ISNULL(KoumokuZokuseiCode,'') not in ('005','006','010','011','012') ")
        sql.Append("	) ) TitleTBL ")
        sql.Append("	ON M_NkyKyuyoLayout.JimushoID = TitleTBL.JimushoID ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = TitleTBL.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = TitleTBL.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = TitleTBL.KoumokuID ")
        sql.Append("	    AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")
        sql.Append("	INNER JOIN M_NkyBasicInfo ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyBasicInfo.JimushoID ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyBasicInfo.NaibuID ")
        sql.Append("		AND @StartYmd BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd ")
        ' The mapping row is optional at this stage because of the LEFT JOIN. It must share
        ' KoyouKbnID and the item keys and must cover @StartYmd.
        sql.Append("	LEFT JOIN M_NkyKyuyoAmanoLayout ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoAmanoLayout.JimushoID ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoAmanoLayout.NaibuID ")
        sql.Append("	    AND M_NkyKyuyoLayout.KoyouKbnID = M_NkyKyuyoAmanoLayout.KoyouKbnID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoAmanoLayout.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoAmanoLayout.KoumokuID ")
        sql.Append("		AND @StartYmd BETWEEN M_NkyKyuyoAmanoLayout.StartYmd AND M_NkyKyuyoAmanoLayout.EndYmd ")

        ' A layout row without a mapping row gets NULL in all five IDs and fails this test, so
        ' only mapped items remain. A mapping row with every slot NULL is dropped the same way.
        sql.Append("WHERE NOT (M_NkyKyuyoAmanoLayout.AmanoKoumokuID1 IS NULL ")
        sql.Append("       AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID2 IS NULL ")
        sql.Append("       AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID3 IS NULL ")
        sql.Append("       AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID4 IS NULL ")
        sql.Append("       AND M_NkyKyuyoAmanoLayout.AmanoKoumokuID5 IS NULL )")

        sql.Append("ORDER BY M_NkyKyuyoLayout.KoumokuLayoutID ")

        Dim sqlCommand As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@StartYmd", StartYmd)
        param.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlCommand, param, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

End Class
