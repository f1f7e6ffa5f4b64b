' Reads payroll master settings as they stand on one given date and returns each result as a
' DataSet: item rows from M_NkyKyuyoKintai, M_NkyKyuyoShikyu and M_NkyKyuyoKojo, their calculation
' formulas from M_NkyKyuyoKeisanShiki, rank rows from M_NkyKyuyoKeisanTable and breakdown rows
' from M_NkyKyuyoKeisanUchiwake. Each public Select method builds a fixed SQL string, binds
' @JimushoID, @NaibuID and @GyoumuDate (and @KoumokuKbn where the query needs it), and passes the
' SQL, the parameters and a private one-table DataSet factory to the inherited ExecSelect. No
' state is shared between calls, so the methods can be called in any order.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' Every public method takes the same parameter list and ends the same way: DataVersion goes
''' straight to ExecSelect from DacBase, and the optional con/trans pair decides which ExecSelect
''' overload is used. Each method has its own private factory, so each query gets a DataSet with a
''' distinct table name.
''' </summary>
<ClassVersion("1.0.32")>
Public Class NkyKintaiShikyuKojoKeisanOutputDac
    Inherits DacBase

    ''' <summary>
    ''' 【勤怠】勤怠情報を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectKintaiInfoData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Returns one row per M_NkyKyuyoKintai item for the given JimushoID and NaibuID whose
        ' validity period covers TekiyoYMD and whose KoumokuName is set. The query reads one table
        ' and has no joins, so its row count is the number of item versions that pass the filters.
        Dim params As New ParameterCollection
        Dim Sql As New StringBuilder

        ' StartYmd and EndYmd are returned alongside the item keys, so a caller can see which
        ' dated version of each item matched the requested date.
        Sql.Append(" SELECT ")
        Sql.Append("     JimushoID, ")
        Sql.Append("     NaibuID, ")
        Sql.Append("     KoumokuKbn, ")
        Sql.Append("     KoumokuID, ")
        Sql.Append("     StartYmd, ")
        Sql.Append("     EndYmd, ")
        Sql.Append("     KoumokuName, ")
        Sql.Append("     KoumokuUseFlg, ")
        ' When no KoumokuZokuseiCode is stored, a three-character code is derived from the display
        ' order: HyojiJunjo 7 gives 100 + 7 = 107, returned as '107'. The sum fits three
        ' characters while HyojiJunjo stays between 0 and 899. If HyojiJunjo is also NULL, the
        ' addition and the CONVERT both yield NULL.
        Sql.Append("     CASE  ")
        Sql.Append("        WHEN KoumokuZokuseiCode IS NULL  ")
        Sql.Append("           THEN CONVERT(char(3), 100 + HyojiJunjo) ")
        Sql.Append("        ELSE  ")
        Sql.Append("           KoumokuZokuseiCode ")
        Sql.Append("     END AS KoumokuZokuseiCode, ")
        ' The column list differs from the Shikyu and Kojo info queries: KintaiInputKbn appears
        ' only here, and the tax and rounding columns are absent. Callers that read columns by
        ' name depend on this exact set.
        Sql.Append("     KintaiInputKbn, ")
        Sql.Append("     KagenKbn, ")
        Sql.Append("     TitlePrintKbn, ")
        Sql.Append("     KeisanShikiUseFlg, ")
        Sql.Append("     KeisanLevel, ")
        Sql.Append("     HyojiJunjo ")
        Sql.Append(" FROM M_NkyKyuyoKintai A ")
        Sql.Append(" WHERE ")
        Sql.Append("     JimushoID = @JimushoID ")
        Sql.Append(" AND NaibuID = @NaibuID ")
        ' Only NULL names are excluded. An empty string still passes this test because it is not
        ' NULL.
        Sql.Append(" AND KoumokuName is not null ")
        ' BETWEEN is inclusive at both ends, so a version whose StartYmd or EndYmd equals the date
        ' still matches. If two versions of the same item both cover the date, both rows come
        ' back.
        Sql.Append(" AND @GyoumuDate BETWEEN StartYmd AND EndYmd ")
        ' Sorts by the same derived expression as the selected KoumokuZokuseiCode column, so an
        ' item without a stored code sorts as if its code were 100 + HyojiJunjo. Keep the two
        ' expressions identical when editing, or the displayed code and the row order will
        ' disagree.
        Sql.Append(" ORDER BY  ")
        Sql.Append(" CASE  ")
        Sql.Append(" WHEN KoumokuZokuseiCode IS NULL  ")
        Sql.Append("     THEN CONVERT(char(3), 100 + HyojiJunjo) ")
        Sql.Append(" ELSE  ")
        Sql.Append("     KoumokuZokuseiCode ")
        Sql.Append(" END  ")

        ' The SQL text is complete at this point. All caller-supplied values enter only through
        ' the named parameters bound below.
        Dim sqlStr As String = Sql.ToString

        ' Parameter names must match the @ placeholders in the SQL text exactly. TekiyoYMD is
        ' bound under the name @GyoumuDate, and NaibuID is bound as an Integer while JimushoID is
        ' bound as a String.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' Without a connection the overload that takes no connection is used. When con is given,
        ' trans is passed along with it as it stands, even if it is Nothing.
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetKintaiInfoDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetKintaiInfoDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectKintaiInfoData. Each call creates a new DataSet holding a
    ''' single empty table named KintaiInfoTbl, so no DataSet instance is shared between queries.
    ''' </summary>
    Private Function GetKintaiInfoDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KintaiInfoTbl")
        Return ds
    End Function

    ''' <summary>
    ''' 【勤怠】勤怠計算を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectKintaiKeisanData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Builds one wide row per employment-category row in M_NkyKoyouKbn and per
        ' M_NkyKyuyoKintai item. Up to five formula rows, numbered by KeisanshikiID 1 to 5, are
        ' laid side by side, each with the name of the item it references. A row is returned only
        ' when its first formula slot holds a fixed value or an item reference.
        Dim params As New ParameterCollection

        Dim Sql As New StringBuilder
        ' The column names carry a slot suffix 1 to 5 (for example ParameterKoteichi3 comes from
        ' slot 3). Callers can therefore read slot n by building the column name, and each slot
        ' has the same eight columns.
        Sql.Append("SELECT ")
        Sql.Append("K.JimushoID AS JimushoID, ")
        Sql.Append("K.NaibuID AS NaibuID, ")
        Sql.Append("K.KoyouKbnID AS KoyouKbnID, ")
        Sql.Append("K.KoyouKbnName AS KoyouKbnName, ")
        Sql.Append("A.KoumokuKbn AS KoumokuKbn, ")
        Sql.Append("A.KoumokuID AS KoumokuID, ")
        Sql.Append("A.KoumokuName AS KoumokuName, ")
        ' Same derived-code rule as in SelectKintaiInfoData, applied to the item alias A. If A is
        ' absent for a category, HyojiJunjo is NULL and so is the derived code.
        Sql.Append("CASE ")
        Sql.Append("  WHEN A.KoumokuZokuseiCode IS NULL ")
        Sql.Append("     THEN CONVERT(char(3), 100 + A.HyojiJunjo)")
        Sql.Append("  ELSE ")
        Sql.Append("     A.KoumokuZokuseiCode")
        Sql.Append("  END AS KoumokuZokuseiCode,")
        Sql.Append("A.KeisanshikiUseFlg AS KeisanshikiUseFlg, ")
        ' Each B alias is a separate pass over M_NkyKyuyoKeisanShiki that is fixed to one
        ' KeisanshikiID. A slot with no formula row therefore returns NULL in all eight of its
        ' columns instead of dropping the row.
        Sql.Append("B1.KeisanShikiID AS KeisanShikiID1, ")
        Sql.Append("B1.ParameterEnzanshiKbn AS ParameterEnzanshiKbn1, ")
        Sql.Append("B1.ParameterKbn AS ParameterKbn1, ")
        Sql.Append("B1.ParameterKoteichi AS ParameterKoteichi1, ")
        Sql.Append("B1.ParameterKoumokuKbn AS ParameterKoumokuKbn1, ")
        Sql.Append("B1.ParameterKoumokuID AS ParameterKoumokuID1, ")
        ' The referenced item's KoumokuZokuseiCode is returned as stored, without the HyojiJunjo
        ' fallback used for the main item. It can therefore be NULL even when the referenced item
        ' exists.
        Sql.Append("V1.KoumokuName AS ParameterKoumokuName1, ")
        Sql.Append("V1.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode1, ")
        Sql.Append("B2.KeisanShikiID AS KeisanShikiID2, ")
        Sql.Append("B2.ParameterEnzanshiKbn AS ParameterEnzanshiKbn2, ")
        Sql.Append("B2.ParameterKbn AS ParameterKbn2, ")
        Sql.Append("B2.ParameterKoteichi AS ParameterKoteichi2, ")
        Sql.Append("B2.ParameterKoumokuKbn AS ParameterKoumokuKbn2, ")
        Sql.Append("B2.ParameterKoumokuID AS ParameterKoumokuID2, ")
        Sql.Append("V2.KoumokuName AS ParameterKoumokuName2, ")
        Sql.Append("V2.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode2, ")
        Sql.Append("B3.KeisanShikiID AS KeisanShikiID3, ")
        Sql.Append("B3.ParameterEnzanshiKbn AS ParameterEnzanshiKbn3, ")
        Sql.Append("B3.ParameterKbn AS ParameterKbn3, ")
        Sql.Append("B3.ParameterKoteichi AS ParameterKoteichi3, ")
        Sql.Append("B3.ParameterKoumokuKbn AS ParameterKoumokuKbn3, ")
        Sql.Append("B3.ParameterKoumokuID AS ParameterKoumokuID3, ")
        Sql.Append("V3.KoumokuName AS ParameterKoumokuName3, ")
        Sql.Append("V3.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode3, ")
        Sql.Append("B4.KeisanShikiID AS KeisanShikiID4, ")
        Sql.Append("B4.ParameterEnzanshiKbn AS ParameterEnzanshiKbn4, ")
        Sql.Append("B4.ParameterKbn AS ParameterKbn4, ")
        Sql.Append("B4.ParameterKoteichi AS ParameterKoteichi4, ")
        Sql.Append("B4.ParameterKoumokuKbn AS ParameterKoumokuKbn4, ")
        Sql.Append("B4.ParameterKoumokuID AS ParameterKoumokuID4, ")
        Sql.Append("V4.KoumokuName AS ParameterKoumokuName4, ")
        Sql.Append("V4.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode4, ")
        Sql.Append("B5.KeisanShikiID AS KeisanShikiID5, ")
        Sql.Append("B5.ParameterEnzanshiKbn AS ParameterEnzanshiKbn5, ")
        Sql.Append("B5.ParameterKbn AS ParameterKbn5, ")
        Sql.Append("B5.ParameterKoteichi AS ParameterKoteichi5, ")
        Sql.Append("B5.ParameterKoumokuKbn AS ParameterKoumokuKbn5, ")
        Sql.Append("B5.ParameterKoumokuID AS ParameterKoumokuID5, ")
        Sql.Append("V5.KoumokuName AS ParameterKoumokuName5, ")
        Sql.Append("V5.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode5 ")
        ' Categories drive the query. A is joined on JimushoID and NaibuID only, so every item
        ' that is valid on the date pairs with every category of the same office: 3 categories and
        ' 10 items give 30 candidate rows before the WHERE clause.
        Sql.Append("FROM  ")
        Sql.Append("  M_NkyKoyouKbn K ")
        Sql.Append("  LEFT OUTER JOIN  M_NkyKyuyoKintai A ")
        Sql.Append("    ON  K.JimushoID = A.JimushoID ")
        Sql.Append("    AND K.NaibuID = A.NaibuID ")
        Sql.Append("    AND @GyoumuDate BETWEEN A.StartYmd AND A.EndYmd ")
        ' This condition sits in the ON clause of a LEFT JOIN, so an unnamed item is left
        ' unmatched instead of removing the category row. The slot-1 test in the WHERE clause then
        ' drops such rows.
        Sql.Append("    AND A.KoumokuName IS NOT NULL ")
        ' Slot 1 is keyed by the item's KoumokuID, the category's KoyouKbnID, the @KoumokuKbn
        ' value and the literal KeisanshikiID 1, and the formula row must be valid on the same
        ' date. If more than one formula row matches, the output holds one row per match.
        Sql.Append("    LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B1 ")
        Sql.Append("    ON  A.JimushoID = B1.JimushoID ")
        Sql.Append("    AND A.NaibuID = B1.NaibuID ")
        Sql.Append("    AND A.KoumokuID = B1.KoumokuID  ")
        Sql.Append("    AND B1.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("    AND B1.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("    AND B1.KeisanshikiID = 1 ")
        Sql.Append("    AND @GyoumuDate BETWEEN B1.StartYmd AND B1.EndYmd ")
        ' The referenced item's name and code come from V_NkyKyuyoKoumoku, looked up by the slot's
        ' ParameterKoumokuKbn and ParameterKoumokuID. Unlike the Shikyu and Kojo formula queries,
        ' this lookup has no KoyouKbnID or UchiwakeKoumokuKbn condition.
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V1 ")
        Sql.Append("    ON B1.JimushoID = V1.JimushoID ")
        Sql.Append("    AND B1.NaibuID = V1.NaibuID ")
        Sql.Append("    AND B1.ParameterKoumokuKbn = V1.KoumokuKbn ")
        Sql.Append("    AND B1.ParameterKoumokuID = V1.KoumokuID ")
        Sql.Append("    AND @GyoumuDate BETWEEN V1.StartYmd AND V1.EndYmd ")
        ' Slots 2 to 5 repeat the slot-1 join pattern with KeisanshikiID 2 to 5. Any change to the
        ' join keys must be made in all five B joins and all five V joins, or the slots will be
        ' matched under different rules.
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B2 ")
        Sql.Append("    ON A.JimushoID = B2.JimushoID ")
        Sql.Append("    AND A.NaibuID = B2.NaibuID ")
        Sql.Append("    AND A.KoumokuID = B2.KoumokuID  ")
        Sql.Append("    AND B2.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("    AND B2.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("    AND B2.KeisanshikiID = 2 ")
        Sql.Append("    AND @GyoumuDate BETWEEN B2.StartYmd AND B2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V2 ")
        Sql.Append("    ON B2.JimushoID = V2.JimushoID ")
        Sql.Append("    AND B2.NaibuID = V2.NaibuID ")
        Sql.Append("    AND B2.ParameterKoumokuKbn = V2.KoumokuKbn ")
        Sql.Append("    AND B2.ParameterKoumokuID = V2.KoumokuID ")
        Sql.Append("    AND @GyoumuDate BETWEEN V2.StartYmd AND V2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B3 ")
        Sql.Append("    ON A.JimushoID = B3.JimushoID ")
        Sql.Append("    AND A.NaibuID = B3.NaibuID ")
        Sql.Append("    AND A.KoumokuID = B3.KoumokuID  ")
        Sql.Append("    AND B3.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("    AND B3.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("    AND B3.KeisanshikiID = 3 ")
        Sql.Append("    AND @GyoumuDate BETWEEN B3.StartYmd AND B3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V3 ")
        Sql.Append("    ON B3.JimushoID = V3.JimushoID ")
        Sql.Append("    AND B3.NaibuID = V3.NaibuID ")
        Sql.Append("    AND B3.ParameterKoumokuKbn = V3.KoumokuKbn ")
        Sql.Append("    AND B3.ParameterKoumokuID = V3.KoumokuID ")
        Sql.Append("    AND @GyoumuDate BETWEEN V3.StartYmd AND V3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B4 ")
        Sql.Append("    ON A.JimushoID = B4.JimushoID ")
        Sql.Append("    AND A.NaibuID = B4.NaibuID ")
        Sql.Append("    AND A.KoumokuID = B4.KoumokuID  ")
        Sql.Append("    AND B4.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("    AND B4.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("    AND B4.KeisanshikiID = 4 ")
        Sql.Append("    AND @GyoumuDate BETWEEN B4.StartYmd AND B4.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V4 ")
        Sql.Append("    ON B4.JimushoID = V4.JimushoID ")
        Sql.Append("    AND B4.NaibuID = V4.NaibuID ")
        Sql.Append("    AND B4.ParameterKoumokuKbn = V4.KoumokuKbn ")
        Sql.Append("    AND B4.ParameterKoumokuID = V4.KoumokuID ")
        Sql.Append("    AND @GyoumuDate BETWEEN V4.StartYmd AND V4.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B5 ")
        Sql.Append("    ON A.JimushoID = B5.JimushoID ")
        Sql.Append("    AND A.NaibuID = B5.NaibuID ")
        Sql.Append("    AND A.KoumokuID = B5.KoumokuID  ")
        Sql.Append("    AND B5.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("    AND B5.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("    AND B5.KeisanshikiID = 5 ")
        Sql.Append("    AND @GyoumuDate BETWEEN B5.StartYmd AND B5.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V5 ")
        Sql.Append("    ON B5.JimushoID = V5.JimushoID ")
        Sql.Append("    AND B5.NaibuID = V5.NaibuID ")
        Sql.Append("    AND B5.ParameterKoumokuKbn = V5.KoumokuKbn ")
        Sql.Append("    AND B5.ParameterKoumokuID = V5.KoumokuID ")
        Sql.Append("    AND @GyoumuDate BETWEEN V5.StartYmd AND V5.EndYmd ")
        ' Category rows are restricted to the requested office and NaibuID and to the version
        ' valid on the date. The K date check sits here and not in a join, because K is the
        ' driving table.
        Sql.Append("WHERE  ")
        Sql.Append("  K.JimushoID = @JimushoID ")
        Sql.Append("AND K.NaibuID = @NaibuID ")
        Sql.Append("AND @GyoumuDate BETWEEN K.StartYmd AND K.EndYmd ")
        ' LEN returns NULL for a NULL name, and SQL Server's LEN ignores trailing spaces.
        ' Categories whose name is NULL, empty or only spaces ('  ' gives 0) are therefore
        ' excluded.
        Sql.Append("AND LEN(K.KoyouKbnName) > 0 ")
        ' Testing B1 columns in WHERE makes the LEFT JOINs to A and B1 behave as inner joins. A
        ' category without a matching item, or an item without a slot-1 formula holding a fixed
        ' value or an item reference, yields no row.
        Sql.Append("AND ( B1.ParameterKoteichi IS NOT NULL ")
        Sql.Append("  OR B1.ParameterKoumokuID IS NOT NULL ) ")
        ' Rows are grouped by category first and then ordered by the item's derived code, matching
        ' the item order of SelectKintaiInfoData within each category.
        Sql.Append("ORDER BY ")
        Sql.Append("  K.KoyouKbnID, ")
        Sql.Append("	CASE ")
        Sql.Append("	WHEN A.KoumokuZokuseiCode IS NULL ")
        Sql.Append("   THEN CONVERT(char(3), 100 + A.HyojiJunjo)")
        Sql.Append("	ELSE ")
        Sql.Append("   A.KoumokuZokuseiCode")
        Sql.Append("	END ")

        Dim sqlStr As String = Sql.ToString

        ' Four parameters are bound because the formula joins use @KoumokuKbn in addition to the
        ' three filters shared with the info queries.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' "1" limits every formula slot to M_NkyKyuyoKeisanShiki rows with KoumokuKbn "1". The
        ' Shikyu and Kojo queries bind "3" and "4" here instead. The item table itself is not
        ' filtered on KoumokuKbn.
        params.Add("@KoumokuKbn", "1")
        ' The connection choice follows the same rule as in SelectKintaiInfoData.
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetKintaiKeisanDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetKintaiKeisanDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectKintaiKeisanData. Each call creates a new DataSet holding one
    ''' empty table named KintaiKeisanTbl.
    ''' </summary>
    Private Function GetKintaiKeisanDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KintaiKeisanTbl")
        Return ds
    End Function

    ''' <summary>
    ''' 【支給】支給情報を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectShikyuInfoData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Returns the named M_NkyKyuyoShikyu items for the given JimushoID and NaibuID whose
        ' validity period covers TekiyoYMD, ordered by the derived code. The filters and ordering
        ' match SelectKintaiInfoData; only the table and the column list differ.
        Dim params As New ParameterCollection

        Dim Sql As New StringBuilder

        ' StartYmd and EndYmd show which dated version of each item matched.
        Sql.Append(" SELECT ")
        Sql.Append("       JimushoID, ")
        Sql.Append("       NaibuID, ")
        Sql.Append("       KoumokuKbn, ")
        Sql.Append("       KoumokuID, ")
        Sql.Append("       StartYmd, ")
        Sql.Append("       EndYmd, ")
        Sql.Append("       KoumokuName, ")
        Sql.Append("       KoumokuUseFlg, ")
        ' HyojiJunjo 12 with no stored code gives '112'. The three-character result holds while
        ' HyojiJunjo stays between 0 and 899, and a NULL HyojiJunjo gives NULL.
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             KoumokuZokuseiCode ")
        Sql.Append("         END AS KoumokuZokuseiCode, ")
        ' This column list includes KazeiKbn, the aggregation, overtime and unit-price flags,
        ' KeisanTableUseFlg and ShikyuHasuShori, none of which the Kintai query returns. Callers
        ' that read by column name rely on this set.
        Sql.Append("       KagenKbn, ")
        Sql.Append("       KazeiKbn, ")
        Sql.Append("       KoteiHendouKbn, ")
        Sql.Append("       KoteigakuHendouKbn, ")
        Sql.Append("       ChinginShukeiKbn, ")
        Sql.Append("       HoushuShukeiKbn, ")
        Sql.Append("       ZangyouFushurouKbn, ")
        Sql.Append("       ZangyouTankaKbn, ")
        Sql.Append("       FushurouTankaKbn, ")
        Sql.Append("       TitlePrintKbn, ")
        Sql.Append("       KeisanShikiUseFlg, ")
        Sql.Append("       KeisanTableUseFlg, ")
        Sql.Append("       KeisanLevel, ")
        Sql.Append("       ShikyuHasuShori, ")
        Sql.Append("       HyojiJunjo ")
        ' This is the table whose KoumokuName and HyojiJunjo the Shikyu formula and rank-table
        ' queries join as A and S1.
        Sql.Append(" FROM M_NkyKyuyoShikyu ")
        Sql.Append(" WHERE JimushoID = @JimushoID ")
        Sql.Append(" AND NaibuID = @NaibuID ")
        ' An empty-string name is not NULL, so it passes this filter.
        Sql.Append(" AND KoumokuName is not null ")
        ' The date check is inclusive at both ends. Overlapping versions of one item would each be
        ' returned.
        Sql.Append(" AND @GyoumuDate BETWEEN StartYmd AND EndYmd ")
        ' This must stay identical to the selected CASE expression so the displayed code and the
        ' row order agree.
        Sql.Append(" ORDER BY  ")
        Sql.Append("         CASE  ")
        Sql.Append("         WHEN KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             KoumokuZokuseiCode ")
        Sql.Append("         END  ")

        Dim sqlStr As String = Sql.ToString

        ' Only three parameters are bound, because this query has no @KoumokuKbn placeholder.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' With con set, trans is passed through as given.
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetShikyuInfoDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetShikyuInfoDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectShikyuInfoData. Each call creates a new DataSet with one empty
    ''' table named ShikyuInfoTbl.
    ''' </summary>
    Private Function GetShikyuInfoDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("ShikyuInfoTbl")
        Return ds
    End Function


    ''' <summary>
    ''' 【支給】支給計算を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectShikyuKeisanData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Builds one row per employment category and M_NkyKyuyoShikyu item, with formula slots 1
        ' to 5 from M_NkyKyuyoKeisanShiki side by side. The structure matches
        ' SelectKintaiKeisanData, except that the referenced-item lookups are further restricted
        ' by KoyouKbnID and UchiwakeKoumokuKbn.
        Dim params As New ParameterCollection
        Dim Sql As New StringBuilder

        ' The column names and slot suffixes match the other formula queries, so callers can read
        ' all three result sets the same way.
        Sql.Append("SELECT ")
        Sql.Append("K.JimushoID AS JimushoID, ")
        Sql.Append("K.NaibuID AS NaibuID, ")
        Sql.Append("K.KoyouKbnID AS KoyouKbnID, ")
        Sql.Append("K.KoyouKbnName AS KoyouKbnName, ")
        Sql.Append("A.KoumokuKbn AS KoumokuKbn, ")
        Sql.Append("A.KoumokuID AS KoumokuID, ")
        Sql.Append("A.KoumokuName AS KoumokuName, ")
        ' The same derived code as SelectShikyuInfoData, so item order here agrees with the info
        ' query.
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN A.KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + A.HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             A.KoumokuZokuseiCode ")
        Sql.Append("         END AS KoumokuZokuseiCode, ")
        Sql.Append("A.KeisanshikiUseFlg AS KeisanshikiUseFlg, ")
        Sql.Append("B1.KeisanShikiID AS KeisanShikiID1, ")
        Sql.Append("B1.ParameterEnzanshiKbn AS ParameterEnzanshiKbn1, ")
        Sql.Append("B1.ParameterKbn AS ParameterKbn1, ")
        Sql.Append("B1.ParameterKoteichi AS ParameterKoteichi1, ")
        Sql.Append("B1.ParameterKoumokuKbn AS ParameterKoumokuKbn1, ")
        Sql.Append("B1.ParameterKoumokuID AS ParameterKoumokuID1, ")
        Sql.Append("V1.KoumokuName AS ParameterKoumokuName1, ")
        ' The stored code of the referenced item is returned unchanged, so it can be NULL.
        Sql.Append("V1.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode1, ")

        Sql.Append("B2.KeisanShikiID AS KeisanShikiID2, ")
        Sql.Append("B2.ParameterEnzanshiKbn AS ParameterEnzanshiKbn2, ")
        Sql.Append("B2.ParameterKbn AS ParameterKbn2, ")
        Sql.Append("B2.ParameterKoteichi AS ParameterKoteichi2, ")
        Sql.Append("B2.ParameterKoumokuKbn AS ParameterKoumokuKbn2, ")
        Sql.Append("B2.ParameterKoumokuID AS ParameterKoumokuID2, ")
        Sql.Append("V2.KoumokuName AS ParameterKoumokuName2, ")
        Sql.Append("V2.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode2, ")

        Sql.Append("B3.KeisanShikiID AS KeisanShikiID3, ")
        Sql.Append("B3.ParameterEnzanshiKbn AS ParameterEnzanshiKbn3, ")
        Sql.Append("B3.ParameterKbn AS ParameterKbn3, ")
        Sql.Append("B3.ParameterKoteichi AS ParameterKoteichi3, ")
        Sql.Append("B3.ParameterKoumokuKbn AS ParameterKoumokuKbn3, ")
        Sql.Append("B3.ParameterKoumokuID AS ParameterKoumokuID3, ")
        Sql.Append("V3.KoumokuName AS ParameterKoumokuName3, ")
        Sql.Append("V3.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode3, ")

        Sql.Append("B4.KeisanShikiID AS KeisanShikiID4, ")
        Sql.Append("B4.ParameterEnzanshiKbn AS ParameterEnzanshiKbn4, ")
        Sql.Append("B4.ParameterKbn AS ParameterKbn4, ")
        Sql.Append("B4.ParameterKoteichi AS ParameterKoteichi4, ")
        Sql.Append("B4.ParameterKoumokuKbn AS ParameterKoumokuKbn4, ")
        Sql.Append("B4.ParameterKoumokuID AS ParameterKoumokuID4, ")
        Sql.Append("V4.KoumokuName AS ParameterKoumokuName4, ")
        Sql.Append("V4.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode4, ")

        Sql.Append("B5.KeisanShikiID AS KeisanShikiID5, ")
        Sql.Append("B5.ParameterEnzanshiKbn AS ParameterEnzanshiKbn5, ")
        Sql.Append("B5.ParameterKbn AS ParameterKbn5, ")
        Sql.Append("B5.ParameterKoteichi AS ParameterKoteichi5, ")
        Sql.Append("B5.ParameterKoumokuKbn AS ParameterKoumokuKbn5, ")
        Sql.Append("B5.ParameterKoumokuID AS ParameterKoumokuID5, ")
        Sql.Append("V5.KoumokuName AS ParameterKoumokuName5, ")
        Sql.Append("V5.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode5 ")

        ' M_NkyKoyouKbn drives the query. Every Shikyu item that is valid on the date pairs with
        ' every category of the same office: 4 categories and 20 items give 80 candidates.
        Sql.Append("FROM M_NkyKoyouKbn K ")
        ' Unlike the Kintai version, this join has no KoumokuName condition. An item with a NULL
        ' name can therefore appear if it has a slot-1 formula for the category.
        Sql.Append("	LEFT OUTER JOIN M_NkyKyuyoShikyu A ")
        Sql.Append("		ON K.JimushoID = A.JimushoID ")
        Sql.Append("		AND K.NaibuID = A.NaibuID ")
        Sql.Append("		AND @GyoumuDate BETWEEN A.StartYmd AND A.EndYmd ")
        ' Slot 1 is the formula row with KeisanshikiID 1 for this item, category and @KoumokuKbn
        ' that is valid on the date. Several matching rows would multiply the output rows.
        Sql.Append("	LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B1 ")
        Sql.Append("		ON A.JimushoID = B1.JimushoID ")
        Sql.Append("		AND A.NaibuID = B1.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B1.KoumokuID  ")
        Sql.Append("		AND B1.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B1.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B1.KeisanshikiID = 1 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B1.StartYmd AND B1.EndYmd ")
        ' Name and code of the item referenced by slot 1, valid on the same date.
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V1 ")
        Sql.Append("		ON B1.JimushoID = V1.JimushoID ")
        Sql.Append("		AND B1.NaibuID = V1.NaibuID ")
        Sql.Append("		AND B1.ParameterKoumokuKbn = V1.KoumokuKbn ")
        Sql.Append("		AND B1.ParameterKoumokuID = V1.KoumokuID ")
        ' A referenced item qualifies if its KoyouKbnID is '0' or equals this row's category. If
        ' the view holds both a '0' row and a category row for the same item, the output row is
        ' duplicated.
        Sql.Append("		AND (V1.KoyouKbnID = '0' OR V1.KoyouKbnID = K.KoyouKbnID) ")
        ' Only referenced items whose UchiwakeKoumokuKbn is '0' or '3' are named here. The '3'
        ' matches the @KoumokuKbn bound by this method, and the Kojo version uses '4' in both
        ' places. A reference filtered out here still shows its ID, with a NULL name.
        Sql.Append("     AND (V1.UchiwakeKoumokuKbn = '0' OR V1.UchiwakeKoumokuKbn = '3') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V1.StartYmd AND V1.EndYmd ")
        ' Slots 2 to 5 repeat the B/V pattern with KeisanshikiID 2 to 5 and the same KoyouKbnID
        ' and UchiwakeKoumokuKbn conditions. Keep all five in step when editing.
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B2 ")
        Sql.Append("		ON A.JimushoID = B2.JimushoID ")
        Sql.Append("		AND A.NaibuID = B2.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B2.KoumokuID  ")
        Sql.Append("		AND B2.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B2.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B2.KeisanshikiID = 2 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B2.StartYmd AND B2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V2 ")
        Sql.Append("		ON B2.JimushoID = V2.JimushoID ")
        Sql.Append("		AND B2.NaibuID = V2.NaibuID ")
        Sql.Append("		AND B2.ParameterKoumokuKbn = V2.KoumokuKbn ")
        Sql.Append("		AND B2.ParameterKoumokuID = V2.KoumokuID ")
        Sql.Append("		AND (V2.KoyouKbnID = '0' OR V2.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V2.UchiwakeKoumokuKbn = '0' OR V2.UchiwakeKoumokuKbn = '3') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V2.StartYmd AND V2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B3 ")
        Sql.Append("		ON A.JimushoID = B3.JimushoID ")
        Sql.Append("		AND A.NaibuID = B3.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B3.KoumokuID  ")
        Sql.Append("		AND B3.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B3.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B3.KeisanshikiID = 3 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B3.StartYmd AND B3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V3 ")
        Sql.Append("		ON B3.JimushoID = V3.JimushoID ")
        Sql.Append("		AND B3.NaibuID = V3.NaibuID ")
        Sql.Append("		AND B3.ParameterKoumokuKbn = V3.KoumokuKbn ")
        Sql.Append("		AND B3.ParameterKoumokuID = V3.KoumokuID ")
        Sql.Append("		AND (V3.KoyouKbnID = '0' OR V3.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V3.UchiwakeKoumokuKbn = '0' OR V3.UchiwakeKoumokuKbn = '3') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V3.StartYmd AND V3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B4 ")
        Sql.Append("		ON A.JimushoID = B4.JimushoID ")
        Sql.Append("		AND A.NaibuID = B4.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B4.KoumokuID  ")
        Sql.Append("		AND B4.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B4.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B4.KeisanshikiID = 4 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B4.StartYmd AND B4.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V4 ")
        Sql.Append("		ON B4.JimushoID = V4.JimushoID ")
        Sql.Append("		AND B4.NaibuID = V4.NaibuID ")
        Sql.Append("		AND B4.ParameterKoumokuKbn = V4.KoumokuKbn ")
        Sql.Append("		AND B4.ParameterKoumokuID = V4.KoumokuID ")
        Sql.Append("		AND (V4.KoyouKbnID = '0' OR V4.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V4.UchiwakeKoumokuKbn = '0' OR V4.UchiwakeKoumokuKbn = '3') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V4.StartYmd AND V4.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B5 ")
        Sql.Append("		ON A.JimushoID = B5.JimushoID ")
        Sql.Append("		AND A.NaibuID = B5.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B5.KoumokuID  ")
        Sql.Append("		AND B5.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B5.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B5.KeisanshikiID = 5 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B5.StartYmd AND B5.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V5 ")
        Sql.Append("		ON B5.JimushoID = V5.JimushoID ")
        Sql.Append("		AND B5.NaibuID = V5.NaibuID ")
        Sql.Append("		AND B5.ParameterKoumokuKbn = V5.KoumokuKbn ")
        Sql.Append("		AND B5.ParameterKoumokuID = V5.KoumokuID ")
        Sql.Append("		AND (V5.KoyouKbnID = '0' OR V5.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V5.UchiwakeKoumokuKbn = '0' OR V5.UchiwakeKoumokuKbn = '3') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V5.StartYmd AND V5.EndYmd ")
        ' The category filters are the same as in the Kintai formula query. The date check on K
        ' comes after the slot-1 test here, which does not change the result.
        Sql.Append("WHERE  ")
        Sql.Append("	K.JimushoID = @JimushoID ")
        Sql.Append("AND K.NaibuID = @NaibuID ")
        ' NULL, empty or space-only category names are excluded, because SQL Server's LEN ignores
        ' trailing spaces.
        Sql.Append("AND LEN(K.KoyouKbnName) > 0 ")
        ' Requiring slot-1 data in WHERE turns the LEFT JOINs to A and B1 into inner joins. An
        ' item with no first formula row, or whose first row has neither a fixed value nor an item
        ' reference, is not returned.
        Sql.Append("AND ( B1.ParameterKoteichi IS NOT NULL ")
        Sql.Append("	OR B1.ParameterKoumokuID IS NOT NULL ) ")
        Sql.Append("AND @GyoumuDate BETWEEN K.StartYmd AND K.EndYmd ")
        ' Rows are grouped by category first and then ordered by the item's derived code.
        Sql.Append("ORDER BY ")
        Sql.Append("	K.KoyouKbnID, ")
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN A.KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + A.HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             A.KoumokuZokuseiCode ")
        Sql.Append("         END ")

        Dim sqlStr As String = Sql.ToString

        ' The @KoumokuKbn placeholder appears in every B join, so leaving this parameter out would
        ' make the query fail.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' "3" selects Shikyu formula rows in the shared M_NkyKyuyoKeisanShiki table. The same
        ' value is used by SelectShikyuKeisanUchiwakeData and matches the '3' in the
        ' UchiwakeKoumokuKbn filter above.
        params.Add("@KoumokuKbn", "3")
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetShikyuKeisanDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetShikyuKeisanDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectShikyuKeisanData. Each call creates a new DataSet with one
    ''' empty table named ShikyuKeisanTbl.
    ''' </summary>
    Private Function GetShikyuKeisanDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("ShikyuKeisanTbl")
        Return ds
    End Function


    ''' <summary>
    ''' 【支給】支給計算表を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectShikyuKeisanHyoData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Returns the rank rows of M_NkyKyuyoKeisanTable for each employment category. Each row
        ' carries the Shikyu item's name and code, the rank bounds, and up to four formula entries
        ' (KeisanShikiID 1 to 4) that share the same item and RankID. Only entry 1 has its
        ' parameter item's name looked up.
        Dim params As New ParameterCollection
        Dim Sql As New StringBuilder

        ' The column layout mirrors the formula queries, with RankID, RankKagen and RankJyogen
        ' added and only four slots, so code that reads slots by suffix must stop at 4 here.
        Sql.Append(" SELECT  ")
        Sql.Append("     K.JimushoID AS JimushoID, ")
        Sql.Append("     K.NaibuID AS NaibuID, ")
        Sql.Append("     K.KoyouKbnID AS KoyouKbnID, ")
        Sql.Append("     K.KoyouKbnName AS KoyouKbnName, ")
        Sql.Append("     A1.KoumokuKbn AS KoumokuKbn, ")
        Sql.Append("     A1.KoumokuID AS KoumokuID, ")
        ' The item name and code come from M_NkyKyuyoShikyu (S1), not from the rank table. If S1
        ' has no matching version, both are NULL.
        Sql.Append("     S1.KoumokuName AS KoumokuName, ")
        ' The same derived-code rule as the Shikyu info query, applied to S1. HyojiJunjo 3 with no
        ' stored code gives '103'.
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN S1.KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + S1.HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             S1.KoumokuZokuseiCode ")
        Sql.Append("       END AS KoumokuZokuseiCode, ")
        ' The rank bounds of entry 1. The WHERE clause requires at least one of them to be set.
        Sql.Append("     A1.RankID AS RankID, ")
        Sql.Append("     A1.RankKagen AS RankKagen, ")
        Sql.Append("     A1.RankJyogen AS RankJyogen, ")
        Sql.Append("     A1.KeisanShikiID AS KeisanShikiID1, ")
        Sql.Append("     A1.ParameterEnzanshiKbn AS ParameterEnzanshiKbn1, ")
        Sql.Append("     A1.ParameterKbn AS ParameterKbn1, ")
        Sql.Append("     A1.ParameterKoteichi AS ParameterKoteichi1,  ")
        Sql.Append("     A1.ParameterKoumokuKbn AS ParameterKoumokuKbn1, ")
        Sql.Append("     A1.ParameterKoumokuID AS ParameterKoumokuID1, ")
        ' Slot 1's parameter name and code come from M_NkyKyuyoKintai (KT), with the same
        ' HyojiJunjo fallback. Unlike the formula queries, the code here is never NULL while KT
        ' matches and HyojiJunjo is in range.
        Sql.Append("     KT.KoumokuName AS ParameterKoumokuName1, ")
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN KT.KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + KT.HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             KT.KoumokuZokuseiCode ")
        Sql.Append("       END AS ParameterKoumokuZokuseiCode1, ")
        ' Slots 2 to 4 also return their own KoumokuKbn, KoumokuID and RankID, which equal entry
        ' 1's item and rank whenever the slot matched, because of the join keys.
        Sql.Append("     A2.KoumokuKbn AS KoumokuKbn2, ")
        Sql.Append("     A2.KoumokuID AS KoumokuID2, ")
        Sql.Append("     A2.RankID AS RankID2, ")
        Sql.Append("     A2.KeisanShikiID AS KeisanShikiID2, ")
        Sql.Append("     A2.ParameterEnzanshiKbn AS ParameterEnzanshiKbn2, ")
        Sql.Append("     A2.ParameterKbn AS ParameterKbn2, ")
        Sql.Append("     A2.ParameterKoteichi AS ParameterKoteichi2, ")
        Sql.Append("     A2.ParameterKoumokuKbn AS ParameterKoumokuKbn2, ")
        Sql.Append("     A2.ParameterKoumokuID AS ParameterKoumokuID2, ")
        ' Slots 2 to 4 return empty string literals for the parameter name and code, because only
        ' slot 1 is joined to a lookup table. These columns are empty strings, not NULL, even when
        ' the slot has a parameter item.
        Sql.Append("     '' AS ParameterKoumokuName2, ")
        Sql.Append("     '' AS ParameterKoumokuZokuseiCode2, ")
        Sql.Append("     A3.KoumokuKbn AS KoumokuKbn3, ")
        Sql.Append("     A3.KoumokuID AS KoumokuID3, ")
        Sql.Append("     A3.RankID AS RankID3, ")
        Sql.Append("     A3.KeisanShikiID AS KeisanShikiID3, ")
        Sql.Append("     A3.ParameterEnzanshiKbn AS ParameterEnzanshiKbn3, ")
        Sql.Append("     A3.ParameterKbn AS ParameterKbn3, ")
        Sql.Append("     A3.ParameterKoteichi AS ParameterKoteichi3, ")
        Sql.Append("     A3.ParameterKoumokuKbn AS ParameterKoumokuKbn3, ")
        Sql.Append("     A3.ParameterKoumokuID AS ParameterKoumokuID3, ")
        Sql.Append("     '' AS ParameterKoumokuName3, ")
        Sql.Append("     '' AS ParameterKoumokuZokuseiCode3, ")
        Sql.Append("     A4.KoumokuKbn AS KoumokuKbn4, ")
        Sql.Append("     A4.KoumokuID AS KoumokuID4, ")
        Sql.Append("     A4.RankID AS RankID4, ")
        Sql.Append("     A4.KeisanShikiID AS KeisanShikiID4, ")
        Sql.Append("     A4.ParameterEnzanshiKbn AS ParameterEnzanshiKbn4, ")
        Sql.Append("     A4.ParameterKbn AS ParameterKbn4, ")
        Sql.Append("     A4.ParameterKoteichi AS ParameterKoteichi4, ")
        Sql.Append("     A4.ParameterKoumokuKbn AS ParameterKoumokuKbn4, ")
        Sql.Append("     A4.ParameterKoumokuID AS ParameterKoumokuID4, ")
        Sql.Append("     '' AS ParameterKoumokuName4, ")
        Sql.Append("     '' AS ParameterKoumokuZokuseiCode4 ")
        ' M_NkyKoyouKbn drives the query, and each rank row is tied to a category through
        ' K.KoyouKbnID.
        Sql.Append(" FROM  ")
        Sql.Append("     M_NkyKoyouKbn K ")
        Sql.Append("     LEFT OUTER JOIN  ")
        ' The A1 join does not fix KeisanShikiID, so every dated rank row of the category matches
        ' here. The WHERE clause then keeps only KeisanShikiID 1.
        Sql.Append("         M_NkyKyuyoKeisanTable A1 ")
        Sql.Append("         ON K.JimushoID = A1.JimushoID ")
        Sql.Append("         AND K.NaibuID = A1.NaibuID ")
        Sql.Append("         AND K.KoyouKbnID = A1.KoyouKbnID ")
        Sql.Append("         AND @GyoumuDate BETWEEN A1.StartYmd AND A1.EndYmd ")
        Sql.Append("     LEFT OUTER JOIN  ")
        ' S1 is matched on both KoumokuKbn and KoumokuID, so the rank row's KoumokuKbn must equal
        ' the Shikyu item's KoumokuKbn for the name to be found.
        Sql.Append("     M_NkyKyuyoShikyu S1 ")
        Sql.Append("         ON A1.JimushoID = S1.JimushoID ")
        Sql.Append("         AND A1.NaibuID = S1.NaibuID ")
        Sql.Append("         AND A1.KoumokuKbn = S1.KoumokuKbn ")
        Sql.Append("         AND A1.KoumokuID = S1.KoumokuID ")
        Sql.Append("         AND @GyoumuDate BETWEEN S1.StartYmd AND S1.EndYmd ")
        Sql.Append("     LEFT OUTER JOIN  ")
        ' The parameter item is looked up only in M_NkyKyuyoKintai. A slot-1 parameter that points
        ' to an item in another table returns a NULL name and code.
        Sql.Append("         M_NkyKyuyoKintai KT  ")
        Sql.Append("         ON A1.JimushoID = KT.JimushoID ")
        Sql.Append("         AND A1.NaibuID = KT.NaibuID ")
        Sql.Append("         AND A1.ParameterKoumokuKbn = KT.KoumokuKbn ")
        Sql.Append("         AND A1.ParameterKoumokuID = KT.KoumokuID ")
        Sql.Append("         AND @GyoumuDate BETWEEN KT.StartYmd AND KT.EndYmd ")
        Sql.Append("     LEFT OUTER JOIN ")
        ' Slots 2 to 4 are matched to entry 1 by item and RankID, with their own KeisanshikiID,
        ' and must belong to the same category and be valid on the date. These joins do not check
        ' KoumokuKbn.
        Sql.Append("         M_NkyKyuyoKeisanTable A2 ")
        Sql.Append("         ON A1.JimushoID = A2.JimushoID ")
        Sql.Append("         AND A1.NaibuID = A2.NaibuID ")
        Sql.Append("         AND A1.KoumokuID = A2.KoumokuID ")
        Sql.Append("         AND A1.RankID = A2.RankID ")
        Sql.Append("         AND A2.KeisanshikiID = 2 ")
        Sql.Append("         AND A2.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("         AND @GyoumuDate BETWEEN A2.StartYmd AND A2.EndYmd ")
        Sql.Append("     LEFT OUTER JOIN ")
        Sql.Append("         M_NkyKyuyoKeisanTable A3 ")
        Sql.Append("         ON A1.JimushoID = A3.JimushoID ")
        Sql.Append("         AND A1.NaibuID = A3.NaibuID ")
        Sql.Append("         AND A1.KoumokuID = A3.KoumokuID ")
        Sql.Append("         AND A1.RankID = A3.RankID ")
        Sql.Append("         AND A3.KeisanshikiID = 3 ")
        Sql.Append("         AND A3.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("         AND @GyoumuDate BETWEEN A3.StartYmd AND A3.EndYmd ")
        Sql.Append("     LEFT OUTER JOIN ")
        Sql.Append("         M_NkyKyuyoKeisanTable A4 ")
        Sql.Append("         ON A1.JimushoID = A4.JimushoID ")
        Sql.Append("         AND A1.NaibuID = A4.NaibuID ")
        Sql.Append("         AND A1.KoumokuID = A4.KoumokuID ")
        Sql.Append("         AND A1.RankID = A4.RankID ")
        Sql.Append("         AND A4.KeisanshikiID = 4 ")
        Sql.Append("         AND A4.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("         AND @GyoumuDate BETWEEN A4.StartYmd AND A4.EndYmd ")
        ' K must be the category version valid on the date. Unlike the other category queries,
        ' category names are not tested for length here.
        Sql.Append("     WHERE K.JimushoID = @JimushoID ")
        Sql.Append("         AND K.NaibuID = @NaibuID ")
        Sql.Append("         AND @GyoumuDate BETWEEN K.StartYmd AND K.EndYmd ")
        ' Testing A1 in WHERE makes the LEFT JOIN to A1 an inner join. Categories without rank
        ' rows are dropped, and only KeisanShikiID 1 rows act as the base of each output row.
        Sql.Append("         AND A1.KeisanShikiID = 1 ")
        ' A rank row is kept if it has a lower bound, an upper bound or both. For example,
        ' RankKagen 0 with RankJyogen NULL is kept, and a row where both are NULL is dropped.
        Sql.Append("         AND (A1.RankKagen IS NOT NULL OR A1.RankJyogen IS NOT NULL) ")
        ' Rows are ordered by category, then by the Shikyu item's derived code, then by RankID, so
        ' the ranks of one item come out together in RankID order.
        Sql.Append("     ORDER BY K.KoyouKbnID, ")
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN S1.KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + S1.HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             S1.KoumokuZokuseiCode ")
        Sql.Append("       END, ")
        Sql.Append("     A1.RankID ")

        Dim sqlStr As String = Sql.ToString

        ' Only three parameters are bound, because no join in this query uses @KoumokuKbn.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetShikyuKeisanHyoDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetShikyuKeisanHyoDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectShikyuKeisanHyoData. Each call creates a new DataSet with one
    ''' empty table named ShikyuKeisanHyoTbl.
    ''' </summary>
    Private Function GetShikyuKeisanHyoDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("ShikyuKeisanHyoTbl")
        Return ds
    End Function


    ''' <summary>
    ''' 【支給】支給計算内訳を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectShikyuKeisanUchiwakeData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Returns the named breakdown rows of M_NkyKyuyoKeisanUchiwake for Shikyu items
        ' (KoumokuKbn "3"), one row per category and base breakdown. The row has formula entries 1
        ' to 5 side by side, each with the name of the item it references.
        Dim params As New ParameterCollection

        Dim Sql As New StringBuilder
        ' The column layout matches the formula queries, with UchiwakeName added and the base
        ' KeisanShikiID returned a second time under its unsuffixed name.
        Sql.Append("SELECT ")

        Sql.Append("K.JimushoID AS JimushoID, ")
        Sql.Append("K.NaibuID AS NaibuID, ")
        Sql.Append("K.KoyouKbnID AS KoyouKbnID, ")
        Sql.Append("K.KoyouKbnName AS KoyouKbnName, ")
        Sql.Append("A1.KoumokuKbn AS KoumokuKbn, ")
        Sql.Append("A1.KoumokuID AS KoumokuID, ")
        ' Because A1 is joined with KeisanShikiID = 1, both KeisanShikiID and KeisanShikiID1 hold
        ' 1 in every returned row.
        Sql.Append("A1.KeisanShikiID AS KeisanShikiID, ")
        Sql.Append("A1.UchiwakeName AS UchiwakeName, ")
        Sql.Append("A1.KeisanShikiID AS KeisanShikiID1, ")
        Sql.Append("A1.ParameterEnzanshiKbn AS ParameterEnzanshiKbn1, ")
        Sql.Append("A1.ParameterKbn AS ParameterKbn1, ")
        Sql.Append("A1.ParameterKoteichi AS ParameterKoteichi1, ")
        Sql.Append("A1.ParameterKoumokuKbn AS ParameterKoumokuKbn1, ")
        Sql.Append("A1.ParameterKoumokuID AS ParameterKoumokuID1, ")
        Sql.Append("V1.KoumokuName AS ParameterKoumokuName1, ")
        Sql.Append("V1.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode1, ")

        Sql.Append("A2.KeisanShikiID AS KeisanShikiID2, ")
        Sql.Append("A2.ParameterEnzanshiKbn AS ParameterEnzanshiKbn2, ")
        Sql.Append("A2.ParameterKbn AS ParameterKbn2, ")
        Sql.Append("A2.ParameterKoteichi AS ParameterKoteichi2, ")
        Sql.Append("A2.ParameterKoumokuKbn AS ParameterKoumokuKbn2, ")
        Sql.Append("A2.ParameterKoumokuID AS ParameterKoumokuID2, ")
        Sql.Append("V2.KoumokuName AS ParameterKoumokuName2, ")
        Sql.Append("V2.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode2, ")

        Sql.Append("A3.KeisanShikiID AS KeisanShikiID3, ")
        Sql.Append("A3.ParameterEnzanshiKbn AS ParameterEnzanshiKbn3, ")
        Sql.Append("A3.ParameterKbn AS ParameterKbn3, ")
        Sql.Append("A3.ParameterKoteichi AS ParameterKoteichi3, ")
        Sql.Append("A3.ParameterKoumokuKbn AS ParameterKoumokuKbn3, ")
        Sql.Append("A3.ParameterKoumokuID AS ParameterKoumokuID3, ")
        Sql.Append("V3.KoumokuName AS ParameterKoumokuName3, ")
        Sql.Append("V3.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode3, ")

        Sql.Append("A4.KeisanShikiID AS KeisanShikiID4, ")
        Sql.Append("A4.ParameterEnzanshiKbn AS ParameterEnzanshiKbn4, ")
        Sql.Append("A4.ParameterKbn AS ParameterKbn4, ")
        Sql.Append("A4.ParameterKoteichi AS ParameterKoteichi4, ")
        Sql.Append("A4.ParameterKoumokuKbn AS ParameterKoumokuKbn4, ")
        Sql.Append("A4.ParameterKoumokuID AS ParameterKoumokuID4, ")
        Sql.Append("V4.KoumokuName AS ParameterKoumokuName4, ")
        Sql.Append("V4.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode4, ")

        Sql.Append("A5.KeisanShikiID AS KeisanShikiID5, ")
        Sql.Append("A5.ParameterEnzanshiKbn AS ParameterEnzanshiKbn5, ")
        Sql.Append("A5.ParameterKbn AS ParameterKbn5, ")
        Sql.Append("A5.ParameterKoteichi AS ParameterKoteichi5, ")
        Sql.Append("A5.ParameterKoumokuKbn AS ParameterKoumokuKbn5, ")
        Sql.Append("A5.ParameterKoumokuID AS ParameterKoumokuID5, ")
        Sql.Append("V5.KoumokuName AS ParameterKoumokuName5, ")
        Sql.Append("V5.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode5 ")
        ' Breakdown rows are joined directly to the category by KoyouKbnID. No item-table join is
        ' made, so neither a KoumokuName nor a derived code is returned.
        Sql.Append("FROM ")
        Sql.Append("	M_NkyKoyouKbn K ")
        ' An INNER JOIN with KeisanShikiID 1 and @KoumokuKbn in its conditions means a category
        ' appears only where it has a first breakdown entry for this KoumokuKbn that is valid on
        ' the date.
        Sql.Append("	INNER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A1 ")
        Sql.Append("		ON K.JimushoID = A1.JimushoID ")
        Sql.Append("		AND K.NaibuID = A1.NaibuID ")
        Sql.Append("		AND K.KoyouKbnID = A1.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A1.KeisanShikiID = 1 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A1.StartYmd AND A1.EndYmd ")
        ' The referenced item is looked up with K's office keys and the slot-1 parameter,
        ' accepting KoyouKbnID '0' or the category's own. There is no UchiwakeKoumokuKbn condition
        ' here, unlike SelectShikyuKeisanData. A '0' row and a category row for the same item
        ' would duplicate the output.
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V1 ")
        Sql.Append("		ON K.JimushoID = V1.JimushoID ")
        Sql.Append("		AND K.NaibuID = V1.NaibuID ")
        Sql.Append("		AND A1.ParameterKoumokuKbn = V1.KoumokuKbn ")
        Sql.Append("		AND A1.ParameterKoumokuID = V1.KoumokuID ")
        Sql.Append("		AND (V1.KoyouKbnID = '0' OR V1.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V1.StartYmd AND V1.EndYmd ")
        ' Entries 2 to 5 are matched to entry 1 only by category and KoumokuID, plus their own
        ' KeisanShikiID and the date. If an item has more than one breakdown row in a slot, every
        ' combination is returned.
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A2 ")
        Sql.Append("		ON K.JimushoID = A2.JimushoID ")
        Sql.Append("		AND K.NaibuID = A2.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A2.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A2.KoumokuID ")
        Sql.Append("		AND A2.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A2.KeisanShikiID = 2 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A2.StartYmd AND A2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V2 ")
        Sql.Append("		ON K.JimushoID = V2.JimushoID ")
        Sql.Append("		AND K.NaibuID = V2.NaibuID ")
        Sql.Append("		AND A2.ParameterKoumokuKbn = V2.KoumokuKbn ")
        Sql.Append("		AND A2.ParameterKoumokuID = V2.KoumokuID ")
        Sql.Append("		AND (V2.KoyouKbnID = '0' OR V2.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V2.StartYmd AND V2.EndYmd ")
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A3 ")
        Sql.Append("		ON K.JimushoID = A3.JimushoID ")
        Sql.Append("		AND K.NaibuID = A3.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A3.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A3.KoumokuID ")
        Sql.Append("		AND A3.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A3.KeisanShikiID = 3 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A3.StartYmd AND A3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V3 ")
        Sql.Append("		ON K.JimushoID = V3.JimushoID ")
        Sql.Append("		AND K.NaibuID = V3.NaibuID ")
        Sql.Append("		AND A3.ParameterKoumokuKbn = V3.KoumokuKbn ")
        Sql.Append("		AND A3.ParameterKoumokuID = V3.KoumokuID ")
        Sql.Append("		AND (V3.KoyouKbnID = '0' OR V3.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V3.StartYmd AND V3.EndYmd ")
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A4 ")
        Sql.Append("		ON K.JimushoID = A4.JimushoID ")
        Sql.Append("		AND K.NaibuID = A4.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A4.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A4.KoumokuID ")
        Sql.Append("		AND A4.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A4.KeisanShikiID = 4 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A4.StartYmd AND A4.EndYmd ")
        ' V4 takes its office keys from A4 rather than from K. When A4 matched, these equal K's
        ' values. When A4 is missing, the NULL parameter columns leave V4 unmatched either way.
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V4 ")
        Sql.Append("		ON A4.JimushoID = V4.JimushoID ")
        Sql.Append("		AND A4.NaibuID = V4.NaibuID ")
        Sql.Append("		AND A4.ParameterKoumokuKbn = V4.KoumokuKbn ")
        Sql.Append("		AND A4.ParameterKoumokuID = V4.KoumokuID ")
        Sql.Append("		AND (V4.KoyouKbnID = '0' OR V4.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V4.StartYmd AND V4.EndYmd ")
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A5 ")
        Sql.Append("		ON K.JimushoID = A5.JimushoID ")
        Sql.Append("		AND K.NaibuID = A5.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A5.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A5.KoumokuID ")
        Sql.Append("		AND A5.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A5.KeisanShikiID = 5 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A5.StartYmd AND A5.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V5 ")
        Sql.Append("		ON K.JimushoID = V5.JimushoID ")
        Sql.Append("		AND K.NaibuID = V5.NaibuID ")
        Sql.Append("		AND A5.ParameterKoumokuKbn = V5.KoumokuKbn ")
        Sql.Append("		AND A5.ParameterKoumokuID = V5.KoumokuID ")
        Sql.Append("		AND (V5.KoyouKbnID = '0' OR V5.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V5.StartYmd AND V5.EndYmd ")
        ' Categories are limited to the office and NaibuID, the version valid on the date, and a
        ' name with LEN above zero. NULL, empty or space-only names are excluded.
        Sql.Append("WHERE ")
        Sql.Append("	K.JimushoID = @JimushoID ")
        Sql.Append("AND K.NaibuID = @NaibuID ")
        Sql.Append("AND LEN(K.KoyouKbnName) > 0 ")
        Sql.Append("AND @GyoumuDate BETWEEN K.StartYmd AND K.EndYmd ")
        ' Only base entries with a UchiwakeName are returned. An empty-string name is not NULL and
        ' still passes.
        Sql.Append("AND A1.UchiwakeName IS NOT NULL ")
        ' Rows are ordered by category and then by item ID. Rows that share both values come back
        ' in an order the query does not fix.
        Sql.Append("ORDER BY K.KoyouKbnID, A1.KoumokuID ")

        Dim sqlStr As String = Sql.ToString
        ' All four placeholders in the SQL must be bound. @KoumokuKbn is used by all five
        ' breakdown joins.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' "3" matches the value used by SelectShikyuKeisanData, so the breakdowns and the formulas
        ' returned for Shikyu items refer to the same KoumokuKbn.
        params.Add("@KoumokuKbn", "3")
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetShikyuKeisanUchiwakeDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetShikyuKeisanUchiwakeDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectShikyuKeisanUchiwakeData. Each call creates a new DataSet with
    ''' one empty table named ShikyuKeisanUchiwakeTbl.
    ''' </summary>
    Private Function GetShikyuKeisanUchiwakeDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("ShikyuKeisanUchiwakeTbl")
        Return ds
    End Function



    ''' <summary>
    ''' 【控除】控除情報を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectKojoInfoData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Returns the named M_NkyKyuyoKojo items for the given JimushoID and NaibuID whose
        ' validity period covers TekiyoYMD, ordered by the derived code. The filters and ordering
        ' match the Kintai and Shikyu info queries.
        Dim params As New ParameterCollection
        Dim Sql As New StringBuilder

        Sql.Append(" SELECT ")
        Sql.Append("       JimushoID, ")
        Sql.Append("       NaibuID, ")
        Sql.Append("       KoumokuKbn, ")
        Sql.Append("       KoumokuID, ")
        Sql.Append("       StartYmd, ")
        Sql.Append("       EndYmd, ")
        Sql.Append("       KoumokuName, ")
        Sql.Append("       KoumokuUseFlg, ")
        ' HyojiJunjo 40 with no stored code gives '140'. The result fits the three characters for
        ' HyojiJunjo between 0 and 899, and a NULL HyojiJunjo gives NULL.
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             KoumokuZokuseiCode ")
        Sql.Append("         END AS KoumokuZokuseiCode, ")
        ' This column set includes KojoHasuShori and the fixed/variable flags, but not the tax or
        ' aggregation columns returned for Shikyu items.
        Sql.Append("       KoteiHendouKbn, ")
        Sql.Append("       KoteigakuHendouKbn, ")
        Sql.Append("       TitlePrintKbn, ")
        Sql.Append("       KeisanShikiUseFlg, ")
        Sql.Append("       KeisanLevel, ")
        Sql.Append("       KojoHasuShori, ")
        Sql.Append("       HyojiJunjo ")
        ' The alias A is qualified in the WHERE clause but not in the select list. Both forms
        ' refer to the same single table here.
        Sql.Append(" FROM M_NkyKyuyoKojo A ")
        Sql.Append(" WHERE A.JimushoID = @JimushoID ")
        Sql.Append(" AND A.NaibuID = @NaibuID ")
        Sql.Append(" AND A.KoumokuName is not null ")
        ' Inclusive date check. Overlapping versions of one item would each produce a row.
        Sql.Append(" AND @GyoumuDate BETWEEN A.StartYmd AND A.EndYmd ")
        ' This must stay identical to the selected CASE expression so the displayed code and the
        ' row order agree.
        Sql.Append(" ORDER BY  ")
        Sql.Append(" CASE  ")
        Sql.Append(" WHEN KoumokuZokuseiCode IS NULL  ")
        Sql.Append("     THEN CONVERT(char(3), 100 + HyojiJunjo) ")
        Sql.Append(" ELSE  ")
        Sql.Append("     KoumokuZokuseiCode ")
        Sql.Append(" END  ")

        Dim sqlStr As String = Sql.ToString

        ' Only three parameters are bound, because the query has no @KoumokuKbn placeholder.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' With con set, trans is passed through as given, whether or not it is Nothing.
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetKojoInfoDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetKojoInfoDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectKojoInfoData. Each call creates a new DataSet with one empty
    ''' table named KojoInfoTbl.
    ''' </summary>
    Private Function GetKojoInfoDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KojoInfoTbl")
        Return ds
    End Function


    ''' <summary>
    ''' 【控除】控除計算を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectKojoKeisanData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Builds one row per employment category and M_NkyKyuyoKojo item, with formula slots 1 to
        ' 5 side by side. The structure is the same as SelectShikyuKeisanData, with @KoumokuKbn
        ' and the UchiwakeKoumokuKbn filter both using 4 instead of 3.
        Dim params As New ParameterCollection

        Dim Sql As New StringBuilder
        Sql.Append("SELECT ")
        Sql.Append("K.JimushoID AS JimushoID, ")
        Sql.Append("K.NaibuID AS NaibuID, ")
        Sql.Append("K.KoyouKbnID AS KoyouKbnID, ")
        Sql.Append("K.KoyouKbnName AS KoyouKbnName, ")
        Sql.Append("A.KoumokuKbn AS KoumokuKbn, ")
        Sql.Append("A.KoumokuID AS KoumokuID, ")
        Sql.Append("A.KoumokuName AS KoumokuName, ")
        ' The same derived code as SelectKojoInfoData, so item order within a category matches the
        ' info query.
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN A.KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + A.HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             A.KoumokuZokuseiCode ")
        Sql.Append("         END AS KoumokuZokuseiCode, ")
        Sql.Append("A.KeisanshikiUseFlg AS KeisanshikiUseFlg, ")
        Sql.Append("B1.KeisanShikiID AS KeisanShikiID1, ")
        Sql.Append("B1.ParameterEnzanshiKbn AS ParameterEnzanshiKbn1, ")
        Sql.Append("B1.ParameterKbn AS ParameterKbn1, ")
        Sql.Append("B1.ParameterKoteichi AS ParameterKoteichi1, ")
        Sql.Append("B1.ParameterKoumokuKbn AS ParameterKoumokuKbn1, ")
        Sql.Append("B1.ParameterKoumokuID AS ParameterKoumokuID1, ")
        Sql.Append("V1.KoumokuName AS ParameterKoumokuName1, ")
        ' The referenced item's code is returned as stored and can be NULL.
        Sql.Append("V1.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode1, ")
        Sql.Append("B2.KeisanShikiID AS KeisanShikiID2, ")
        Sql.Append("B2.ParameterEnzanshiKbn AS ParameterEnzanshiKbn2, ")
        Sql.Append("B2.ParameterKbn AS ParameterKbn2, ")
        Sql.Append("B2.ParameterKoteichi AS ParameterKoteichi2, ")
        Sql.Append("B2.ParameterKoumokuKbn AS ParameterKoumokuKbn2, ")
        Sql.Append("B2.ParameterKoumokuID AS ParameterKoumokuID2, ")
        Sql.Append("V2.KoumokuName AS ParameterKoumokuName2, ")
        Sql.Append("V2.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode2, ")
        Sql.Append("B3.KeisanShikiID AS KeisanShikiID3, ")
        Sql.Append("B3.ParameterEnzanshiKbn AS ParameterEnzanshiKbn3, ")
        Sql.Append("B3.ParameterKbn AS ParameterKbn3, ")
        Sql.Append("B3.ParameterKoteichi AS ParameterKoteichi3, ")
        Sql.Append("B3.ParameterKoumokuKbn AS ParameterKoumokuKbn3, ")
        Sql.Append("B3.ParameterKoumokuID AS ParameterKoumokuID3, ")
        Sql.Append("V3.KoumokuName AS ParameterKoumokuName3, ")
        Sql.Append("V3.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode3, ")
        Sql.Append("B4.KeisanShikiID AS KeisanShikiID4, ")
        Sql.Append("B4.ParameterEnzanshiKbn AS ParameterEnzanshiKbn4, ")
        Sql.Append("B4.ParameterKbn AS ParameterKbn4, ")
        Sql.Append("B4.ParameterKoteichi AS ParameterKoteichi4, ")
        Sql.Append("B4.ParameterKoumokuKbn AS ParameterKoumokuKbn4, ")
        Sql.Append("B4.ParameterKoumokuID AS ParameterKoumokuID4, ")
        Sql.Append("V4.KoumokuName AS ParameterKoumokuName4, ")
        Sql.Append("V4.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode4, ")
        Sql.Append("B5.KeisanShikiID AS KeisanShikiID5, ")
        Sql.Append("B5.ParameterEnzanshiKbn AS ParameterEnzanshiKbn5, ")
        Sql.Append("B5.ParameterKbn AS ParameterKbn5, ")
        Sql.Append("B5.ParameterKoteichi AS ParameterKoteichi5, ")
        Sql.Append("B5.ParameterKoumokuKbn AS ParameterKoumokuKbn5, ")
        Sql.Append("B5.ParameterKoumokuID AS ParameterKoumokuID5, ")
        Sql.Append("V5.KoumokuName AS ParameterKoumokuName5, ")
        Sql.Append("V5.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode5 ")
        ' Every Kojo item that is valid on the date pairs with every category of the same office
        ' before the slot-1 filter. For example, 2 categories and 15 items give 30 candidates.
        Sql.Append("FROM M_NkyKoyouKbn K ")
        ' As in the Shikyu version, this join has no KoumokuName condition. A Kojo item with a
        ' NULL name can appear if it has a slot-1 formula.
        Sql.Append("	LEFT OUTER JOIN M_NkyKyuyoKojo A ")
        Sql.Append("		ON K.JimushoID = A.JimushoID ")
        Sql.Append("		AND K.NaibuID = A.NaibuID ")
        Sql.Append("		AND @GyoumuDate BETWEEN A.StartYmd AND A.EndYmd ")
        ' Slot 1 is the KeisanshikiID 1 formula for this item, category and @KoumokuKbn, valid on
        ' the date. Duplicate matches multiply the output rows.
        Sql.Append("	LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B1 ")
        Sql.Append("		ON A.JimushoID = B1.JimushoID ")
        Sql.Append("		AND A.NaibuID = B1.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B1.KoumokuID  ")
        Sql.Append("		AND B1.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B1.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B1.KeisanshikiID = 1 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B1.StartYmd AND B1.EndYmd ")
        ' The referenced item's name and code, valid on the date, restricted by the KoyouKbnID and
        ' UchiwakeKoumokuKbn conditions below.
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V1 ")
        Sql.Append("		ON B1.JimushoID = V1.JimushoID ")
        Sql.Append("		AND B1.NaibuID = V1.NaibuID ")
        Sql.Append("		AND B1.ParameterKoumokuKbn = V1.KoumokuKbn ")
        Sql.Append("		AND B1.ParameterKoumokuID = V1.KoumokuID ")
        ' KoyouKbnID '0' or the row's own category both qualify. If the view holds both for one
        ' item, the output row is duplicated.
        Sql.Append("		AND (V1.KoyouKbnID = '0' OR V1.KoyouKbnID = K.KoyouKbnID) ")
        ' Only referenced items with UchiwakeKoumokuKbn '0' or '4' are named. The '4' matches the
        ' @KoumokuKbn bound by this method. A filtered-out reference keeps its ID but has a NULL
        ' name.
        Sql.Append("     AND (V1.UchiwakeKoumokuKbn = '0' OR V1.UchiwakeKoumokuKbn = '4') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V1.StartYmd AND V1.EndYmd ")
        ' Slots 2 to 5 repeat the pattern with KeisanshikiID 2 to 5. Any change must be applied to
        ' all five B joins and all five V joins.
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B2 ")
        Sql.Append("		ON A.JimushoID = B2.JimushoID ")
        Sql.Append("		AND A.NaibuID = B2.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B2.KoumokuID  ")
        Sql.Append("		AND B2.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B2.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B2.KeisanshikiID = 2 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B2.StartYmd AND B2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V2 ")
        Sql.Append("		ON B2.JimushoID = V2.JimushoID ")
        Sql.Append("		AND B2.NaibuID = V2.NaibuID ")
        Sql.Append("		AND B2.ParameterKoumokuKbn = V2.KoumokuKbn ")
        Sql.Append("		AND B2.ParameterKoumokuID = V2.KoumokuID ")
        Sql.Append("		AND (V2.KoyouKbnID = '0' OR V2.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V2.UchiwakeKoumokuKbn = '0' OR V2.UchiwakeKoumokuKbn = '4') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V2.StartYmd AND V2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B3 ")
        Sql.Append("		ON A.JimushoID = B3.JimushoID ")
        Sql.Append("		AND A.NaibuID = B3.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B3.KoumokuID  ")
        Sql.Append("		AND B3.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B3.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B3.KeisanshikiID = 3 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B3.StartYmd AND B3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V3 ")
        Sql.Append("		ON B3.JimushoID = V3.JimushoID ")
        Sql.Append("		AND B3.NaibuID = V3.NaibuID ")
        Sql.Append("		AND B3.ParameterKoumokuKbn = V3.KoumokuKbn ")
        Sql.Append("		AND B3.ParameterKoumokuID = V3.KoumokuID ")
        Sql.Append("		AND (V3.KoyouKbnID = '0' OR V3.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V3.UchiwakeKoumokuKbn = '0' OR V3.UchiwakeKoumokuKbn = '4') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V3.StartYmd AND V3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B4 ")
        Sql.Append("		ON A.JimushoID = B4.JimushoID ")
        Sql.Append("		AND A.NaibuID = B4.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B4.KoumokuID  ")
        Sql.Append("		AND B4.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B4.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B4.KeisanshikiID = 4 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B4.StartYmd AND B4.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V4 ")
        Sql.Append("		ON B4.JimushoID = V4.JimushoID ")
        Sql.Append("		AND B4.NaibuID = V4.NaibuID ")
        Sql.Append("		AND B4.ParameterKoumokuKbn = V4.KoumokuKbn ")
        Sql.Append("		AND B4.ParameterKoumokuID = V4.KoumokuID ")
        Sql.Append("		AND (V4.KoyouKbnID = '0' OR V4.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V4.UchiwakeKoumokuKbn = '0' OR V4.UchiwakeKoumokuKbn = '4') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V4.StartYmd AND V4.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN M_NkyKyuyoKeisanShiki B5 ")
        Sql.Append("		ON A.JimushoID = B5.JimushoID ")
        Sql.Append("		AND A.NaibuID = B5.NaibuID ")
        Sql.Append("		AND A.KoumokuID = B5.KoumokuID  ")
        Sql.Append("		AND B5.KoyouKbnID = K.KoyouKbnID ")
        Sql.Append("		AND B5.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND B5.KeisanshikiID = 5 ")
        Sql.Append("		AND @GyoumuDate BETWEEN B5.StartYmd AND B5.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V5 ")
        Sql.Append("		ON B5.JimushoID = V5.JimushoID ")
        Sql.Append("		AND B5.NaibuID = V5.NaibuID ")
        Sql.Append("		AND B5.ParameterKoumokuKbn = V5.KoumokuKbn ")
        Sql.Append("		AND B5.ParameterKoumokuID = V5.KoumokuID ")
        Sql.Append("		AND (V5.KoyouKbnID = '0' OR V5.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("     AND (V5.UchiwakeKoumokuKbn = '0' OR V5.UchiwakeKoumokuKbn = '4') ")
        Sql.Append("		AND @GyoumuDate BETWEEN V5.StartYmd AND V5.EndYmd ")
        ' The category filters and the slot-1 requirement are the same as in
        ' SelectShikyuKeisanData.
        Sql.Append("WHERE  ")
        Sql.Append("	K.JimushoID = @JimushoID ")
        Sql.Append("AND K.NaibuID = @NaibuID ")
        ' NULL, empty or space-only category names are excluded.
        Sql.Append("AND LEN(K.KoyouKbnName) > 0 ")
        ' The slot-1 test turns the LEFT JOINs to A and B1 into inner joins. An item without a
        ' first formula holding a fixed value or an item reference yields no row.
        Sql.Append("AND ( B1.ParameterKoteichi IS NOT NULL ")
        Sql.Append("	OR B1.ParameterKoumokuID IS NOT NULL ) ")
        Sql.Append("AND @GyoumuDate BETWEEN K.StartYmd AND K.EndYmd ")
        ' Rows are grouped by category and then ordered by the Kojo item's derived code.
        Sql.Append("ORDER BY ")
        Sql.Append("	K.KoyouKbnID, ")
        Sql.Append("       CASE  ")
        Sql.Append("         WHEN A.KoumokuZokuseiCode IS NULL  ")
        Sql.Append("             THEN CONVERT(char(3), 100 + A.HyojiJunjo) ")
        Sql.Append("         ELSE  ")
        Sql.Append("             A.KoumokuZokuseiCode ")
        Sql.Append("         END ")

        Dim sqlStr As String = Sql.ToString

        ' @KoumokuKbn must be bound, because every B join refers to it.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' "4" selects Kojo formula rows in M_NkyKyuyoKeisanShiki. SelectKojoKeisanUchiwakeData
        ' uses the same value, and it matches the '4' in the UchiwakeKoumokuKbn filter.
        params.Add("@KoumokuKbn", "4")
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetKojoKeisanDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetKojoKeisanDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectKojoKeisanData. Each call creates a new DataSet with one empty
    ''' table named KojoKeisanTbl.
    ''' </summary>
    Private Function GetKojoKeisanDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KojoKeisanTbl")
        Return ds
    End Function


    ''' <summary>
    ''' 【控除】控除計算内訳を検索する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="TekiyoYMD">適用年月日</param>
    ''' <param name="commonSelectCustomInfo">検索条件</param>
    ''' <param name="con">SqlConnection(Option)</param>
    ''' <param name="trans">SqlTransaction(Option)</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectKojoKeisanUchiwakeData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Returns the named breakdown rows of M_NkyKyuyoKeisanUchiwake for Kojo items (KoumokuKbn
        ' "4"). The query text is the same as SelectShikyuKeisanUchiwakeData except for the bound
        ' KoumokuKbn value, so a change to one usually belongs in both.
        Dim params As New ParameterCollection

        Dim Sql As New StringBuilder
        ' The output has the same columns as the Shikyu breakdown query, so callers can use one
        ' reader for both results.
        Sql.Append("SELECT ")

        Sql.Append("K.JimushoID AS JimushoID, ")
        Sql.Append("K.NaibuID AS NaibuID, ")
        Sql.Append("K.KoyouKbnID AS KoyouKbnID, ")
        Sql.Append("K.KoyouKbnName AS KoyouKbnName, ")
        Sql.Append("A1.KoumokuKbn AS KoumokuKbn, ")
        Sql.Append("A1.KoumokuID AS KoumokuID, ")
        ' KeisanShikiID and KeisanShikiID1 both come from A1 and are 1 in every row, because of
        ' the join condition on A1.
        Sql.Append("A1.KeisanShikiID AS KeisanShikiID, ")
        Sql.Append("A1.UchiwakeName AS UchiwakeName, ")
        Sql.Append("A1.KeisanShikiID AS KeisanShikiID1, ")
        Sql.Append("A1.ParameterEnzanshiKbn AS ParameterEnzanshiKbn1, ")
        Sql.Append("A1.ParameterKbn AS ParameterKbn1, ")
        Sql.Append("A1.ParameterKoteichi AS ParameterKoteichi1, ")
        Sql.Append("A1.ParameterKoumokuKbn AS ParameterKoumokuKbn1, ")
        Sql.Append("A1.ParameterKoumokuID AS ParameterKoumokuID1, ")
        Sql.Append("V1.KoumokuName AS ParameterKoumokuName1, ")
        Sql.Append("V1.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode1, ")

        Sql.Append("A2.KeisanShikiID AS KeisanShikiID2, ")
        Sql.Append("A2.ParameterEnzanshiKbn AS ParameterEnzanshiKbn2, ")
        Sql.Append("A2.ParameterKbn AS ParameterKbn2, ")
        Sql.Append("A2.ParameterKoteichi AS ParameterKoteichi2, ")
        Sql.Append("A2.ParameterKoumokuKbn AS ParameterKoumokuKbn2, ")
        Sql.Append("A2.ParameterKoumokuID AS ParameterKoumokuID2, ")
        Sql.Append("V2.KoumokuName AS ParameterKoumokuName2, ")
        Sql.Append("V2.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode2, ")

        Sql.Append("A3.KeisanShikiID AS KeisanShikiID3, ")
        Sql.Append("A3.ParameterEnzanshiKbn AS ParameterEnzanshiKbn3, ")
        Sql.Append("A3.ParameterKbn AS ParameterKbn3, ")
        Sql.Append("A3.ParameterKoteichi AS ParameterKoteichi3, ")
        Sql.Append("A3.ParameterKoumokuKbn AS ParameterKoumokuKbn3, ")
        Sql.Append("A3.ParameterKoumokuID AS ParameterKoumokuID3, ")
        Sql.Append("V3.KoumokuName AS ParameterKoumokuName3, ")
        Sql.Append("V3.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode3, ")

        Sql.Append("A4.KeisanShikiID AS KeisanShikiID4, ")
        Sql.Append("A4.ParameterEnzanshiKbn AS ParameterEnzanshiKbn4, ")
        Sql.Append("A4.ParameterKbn AS ParameterKbn4, ")
        Sql.Append("A4.ParameterKoteichi AS ParameterKoteichi4, ")
        Sql.Append("A4.ParameterKoumokuKbn AS ParameterKoumokuKbn4, ")
        Sql.Append("A4.ParameterKoumokuID AS ParameterKoumokuID4, ")
        Sql.Append("V4.KoumokuName AS ParameterKoumokuName4, ")
        Sql.Append("V4.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode4, ")

        Sql.Append("A5.KeisanShikiID AS KeisanShikiID5, ")
        Sql.Append("A5.ParameterEnzanshiKbn AS ParameterEnzanshiKbn5, ")
        Sql.Append("A5.ParameterKbn AS ParameterKbn5, ")
        Sql.Append("A5.ParameterKoteichi AS ParameterKoteichi5, ")
        Sql.Append("A5.ParameterKoumokuKbn AS ParameterKoumokuKbn5, ")
        Sql.Append("A5.ParameterKoumokuID AS ParameterKoumokuID5, ")
        Sql.Append("V5.KoumokuName AS ParameterKoumokuName5, ")
        Sql.Append("V5.KoumokuZokuseiCode AS ParameterKoumokuZokuseiCode5 ")
        ' Categories and breakdown rows are joined directly. No Kojo item-table join is made, so
        ' item names and derived codes are not part of this result.
        Sql.Append("FROM ")
        Sql.Append("	M_NkyKoyouKbn K ")
        ' The INNER JOIN keeps only categories that have a first breakdown entry (KeisanShikiID 1)
        ' for this KoumokuKbn that is valid on the date.
        Sql.Append("	INNER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A1 ")
        Sql.Append("		ON K.JimushoID = A1.JimushoID ")
        Sql.Append("		AND K.NaibuID = A1.NaibuID ")
        Sql.Append("		AND K.KoyouKbnID = A1.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A1.KeisanShikiID = 1 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A1.StartYmd AND A1.EndYmd ")
        ' The referenced item is accepted with KoyouKbnID '0' or the category's own, and no
        ' UchiwakeKoumokuKbn condition applies here. A '0' row and a category row for one item
        ' would duplicate the output.
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V1 ")
        Sql.Append("		ON K.JimushoID = V1.JimushoID ")
        Sql.Append("		AND K.NaibuID = V1.NaibuID ")
        Sql.Append("		AND A1.ParameterKoumokuKbn = V1.KoumokuKbn ")
        Sql.Append("		AND A1.ParameterKoumokuID = V1.KoumokuID ")
        Sql.Append("		AND (V1.KoyouKbnID = '0' OR V1.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V1.StartYmd AND V1.EndYmd ")
        ' Entries 2 to 5 are matched to entry 1 by category and KoumokuID only. Several breakdown
        ' rows for one item in the same slot produce one output row per combination.
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A2 ")
        Sql.Append("		ON K.JimushoID = A2.JimushoID ")
        Sql.Append("		AND K.NaibuID = A2.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A2.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A2.KoumokuID ")
        Sql.Append("		AND A2.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A2.KeisanShikiID = 2 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A2.StartYmd AND A2.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V2 ")
        Sql.Append("		ON K.JimushoID = V2.JimushoID ")
        Sql.Append("		AND K.NaibuID = V2.NaibuID ")
        Sql.Append("		AND A2.ParameterKoumokuKbn = V2.KoumokuKbn ")
        Sql.Append("		AND A2.ParameterKoumokuID = V2.KoumokuID ")
        Sql.Append("		AND (V2.KoyouKbnID = '0' OR V2.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V2.StartYmd AND V2.EndYmd ")
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A3 ")
        Sql.Append("		ON K.JimushoID = A3.JimushoID ")
        Sql.Append("		AND K.NaibuID = A3.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A3.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A3.KoumokuID ")
        Sql.Append("		AND A3.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A3.KeisanShikiID = 3 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A3.StartYmd AND A3.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V3 ")
        Sql.Append("		ON K.JimushoID = V3.JimushoID ")
        Sql.Append("		AND K.NaibuID = V3.NaibuID ")
        Sql.Append("		AND A3.ParameterKoumokuKbn = V3.KoumokuKbn ")
        Sql.Append("		AND A3.ParameterKoumokuID = V3.KoumokuID ")
        Sql.Append("		AND (V3.KoyouKbnID = '0' OR V3.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V3.StartYmd AND V3.EndYmd ")
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A4 ")
        Sql.Append("		ON K.JimushoID = A4.JimushoID ")
        Sql.Append("		AND K.NaibuID = A4.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A4.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A4.KoumokuID ")
        Sql.Append("		AND A4.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A4.KeisanShikiID = 4 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A4.StartYmd AND A4.EndYmd ")
        ' V4 is keyed by A4's office columns, which equal K's whenever A4 matched. A missing A4
        ' leaves V4 unmatched either way.
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V4 ")
        Sql.Append("		ON A4.JimushoID = V4.JimushoID ")
        Sql.Append("		AND A4.NaibuID = V4.NaibuID ")
        Sql.Append("		AND A4.ParameterKoumokuKbn = V4.KoumokuKbn ")
        Sql.Append("		AND A4.ParameterKoumokuID = V4.KoumokuID ")
        Sql.Append("		AND (V4.KoyouKbnID = '0' OR V4.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V4.StartYmd AND V4.EndYmd ")
        Sql.Append("	LEFT OUTER JOIN  ")
        Sql.Append("	M_NkyKyuyoKeisanUchiwake A5 ")
        Sql.Append("		ON K.JimushoID = A5.JimushoID ")
        Sql.Append("		AND K.NaibuID = A5.NaibuID ")
        Sql.Append("		AND A1.KoyouKbnID = A5.KoyouKbnID ")
        Sql.Append("		AND A1.KoumokuID = A5.KoumokuID ")
        Sql.Append("		AND A5.KoumokuKbn = @KoumokuKbn ")
        Sql.Append("		AND A5.KeisanShikiID = 5 ")
        Sql.Append("		AND @GyoumuDate BETWEEN A5.StartYmd AND A5.EndYmd ")
        Sql.Append("  LEFT OUTER JOIN V_NkyKyuyoKoumoku V5 ")
        Sql.Append("		ON K.JimushoID = V5.JimushoID ")
        Sql.Append("		AND K.NaibuID = V5.NaibuID ")
        Sql.Append("		AND A5.ParameterKoumokuKbn = V5.KoumokuKbn ")
        Sql.Append("		AND A5.ParameterKoumokuID = V5.KoumokuID ")
        Sql.Append("		AND (V5.KoyouKbnID = '0' OR V5.KoyouKbnID = K.KoyouKbnID) ")
        Sql.Append("		AND @GyoumuDate BETWEEN V5.StartYmd AND V5.EndYmd ")
        ' Categories must belong to the office and NaibuID, be valid on the date, and have a name
        ' with LEN above zero, which excludes NULL, empty and space-only names.
        Sql.Append("WHERE ")
        Sql.Append("	K.JimushoID = @JimushoID ")
        Sql.Append("AND K.NaibuID = @NaibuID ")
        Sql.Append("AND LEN(K.KoyouKbnName) > 0 ")
        Sql.Append("AND @GyoumuDate BETWEEN K.StartYmd AND K.EndYmd ")
        ' Only base entries with a non-NULL UchiwakeName are returned. An empty-string name still
        ' passes.
        Sql.Append("AND A1.UchiwakeName IS NOT NULL ")
        ' Rows are ordered by category and item ID. Ties between rows with the same item come back
        ' in an order the query does not fix.
        Sql.Append("ORDER BY K.KoyouKbnID, A1.KoumokuID ")

        Dim sqlStr As String = Sql.ToString
        ' All four placeholders must be bound. @KoumokuKbn is used by each of the five breakdown
        ' joins.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyoumuDate", TekiyoYMD)
        ' "4" ties these breakdowns to the same KoumokuKbn as the formulas returned by
        ' SelectKojoKeisanData.
        params.Add("@KoumokuKbn", "4")
        If con Is Nothing Then
            Return ExecSelect(sqlStr, params, AddressOf GetKojoKeisanUchiwakeDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, params, AddressOf GetKojoKeisanUchiwakeDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Passed to ExecSelect by SelectKojoKeisanUchiwakeData. Each call creates a new DataSet with
    ''' one empty table named KojoKeisanUchiwakeTbl.
    ''' </summary>
    Private Function GetKojoKeisanUchiwakeDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KojoKeisanUchiwakeTbl")
        Return ds
    End Function

End Class
