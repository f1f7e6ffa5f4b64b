' Builds and runs the parameterized SELECT statements behind a Tanka output list, with each public
' method filling one DataSet through the base class's ExecSelect. SelectKoyoukbn lists the
' KoyouKbn rows valid on a date. SelectSyainInfo lists M_NkyShainInfo rows, narrowed by optional
' KoyouKbn, range or explicit KanriID filters. SelectTankaInfo, SelectSikyuInfo and SelectKojoInfo
' fetch the nonzero amounts and layout display names for one KanriID and Tsuki. Every query keeps
' only rows whose StartYmd to EndYmd period contains the supplied date string, on the main table
' and on each joined table. A method uses the caller's connection and transaction when con is
' given, and otherwise the ExecSelect overload without them; a private factory method supplies the
' empty DataSet with one named table that ExecSelect receives.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.18")>
Public Class NkyTankaOutputDac
    Inherits DacBase

    ''' <summary>
    ''' 勤怠一覧作成条件の選択項目表示区分
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="tsuki"></param>
    ''' <param name="gyomuDate"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectKoyoukbn(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal tsuki As String, ByVal gyomuDate As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing) As DataSet
        ' Returns the KoyouKbn choices of one JimushoID and NaibuID that are valid on gyomuDate
        ' and have a non-blank name, sorted by KoyouKbnID.
        Dim sqlParameter As New DacBase.ParameterCollection
        Dim sbuSetSql As New StringBuilder

        '選択SQL
        sbuSetSql.Append("SELECT ")
        ' DISTINCT folds rows that repeat all four selected columns into one. For example, two
        ' M_NkyKoyouKbn rows with the same KoyouKbnID and name, both valid on gyomuDate, produce a
        ' single choice.
        sbuSetSql.Append("	   DISTINCT M_NkyKoyouKbn.JimushoID, ")
        sbuSetSql.Append("	   M_NkyKoyouKbn.NaibuID, ")
        sbuSetSql.Append("	   M_NkyKoyouKbn.KoyouKbnID, ")
        sbuSetSql.Append("	   M_NkyKoyouKbn.KoyouKbnName ")
        sbuSetSql.Append("FROM ")
        sbuSetSql.Append("	   M_NkyKoyouKbn ")
        sbuSetSql.Append("WHERE")
        sbuSetSql.Append("	   M_NkyKoyouKbn.JimushoID = @JimushoID AND ")
        sbuSetSql.Append("	   M_NkyKoyouKbn.NaibuID = @NaibuID AND ")
        ' BETWEEN includes both ends, so a row whose StartYmd or EndYmd equals gyomuDate still
        ' counts as valid.
        sbuSetSql.Append("	   @GyomuDate BETWEEN M_NkyKoyouKbn.StartYmd AND M_NkyKoyouKbn.EndYmd AND")
        ' Names that are null, empty or only spaces are dropped. RTRIM turns a name of only spaces
        ' into an empty string, which the != '' test then rejects.
        sbuSetSql.Append("	   M_NkyKoyouKbn.KoyouKbnName  IS NOT NULL AND")
        sbuSetSql.Append("	   RTRIM(M_NkyKoyouKbn.KoyouKbnName) != '' ")
        sbuSetSql.Append("ORDER BY M_NkyKoyouKbn.KoyouKbnID")

        Dim sql As String = sbuSetSql.ToString

        ' Each name added here must match a placeholder in the SQL text exactly; a misspelt name
        ' leaves that placeholder without a value.
        sqlParameter.Add("@JimushoID", jimushoID)
        sqlParameter.Add("@NaibuID", naibuID)
        sqlParameter.Add("@GyomuDate", gyomuDate)

        ' With no connection, the overload without con and trans runs. Otherwise the query joins
        ' the caller's connection and transaction.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, sqlParameter, AddressOf GetKoyoukbnDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, sqlParameter, AddressOf GetKoyoukbnDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 一覧作成区分
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetKoyoukbnDataSet() As DataSet
        ' Supplies ExecSelect with an empty DataSet holding a single table named Koyoukbn.
        Dim ds As New DataSet
        ds.Tables.Add("Koyoukbn")
        Return ds
    End Function

    ''' <summary>
    ''' 勤怠一覧作成条件の表示データが選択されているデータを抽出
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks> 
    Public Function SelectSyainInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal koyouKbnID As String, ByVal comData As NkyCommonSelectCustomInfo, ByVal koyouKbnVal As String, ByVal tkiyohi As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing) As DataSet
        ' Builds the employee list valid on tkiyohi in three steps: the base query, then the
        ' optional filter clauses, then the parameters. Each filter clause is added under the same
        ' condition as its parameter, so the text and the parameter collection always match.
        Dim sqlParameter As New DacBase.ParameterCollection
        Dim sbuSetSql As New StringBuilder
        ' The explicit KanriID terms are joined with OR. Because AND binds tighter than OR, these
        ' parentheses keep the OR group from escaping the JimushoID, NaibuID and date filters
        ' before it.
        Dim sqlWhere As String = " AND ( "
        Dim sqlWhereEnd As String = " )"
        ' Collects the OR-joined KanriID comparisons built in the individual-selection loop below.
        Dim kanriIdSqlWhere As New StringBuilder

        '選択SQL
        sbuSetSql.Append(" SELECT  ")
        sbuSetSql.Append(" 	M_NkyShainInfo.KanriID, ")
        sbuSetSql.Append(" 	M_NkyShainInfo.BukaCode, ")
        sbuSetSql.Append(" 	M_NkyBuka.BukaName, ")
        sbuSetSql.Append(" 	M_NkyShainInfo.ShainCode, ")
        sbuSetSql.Append(" 	M_NkyShainInfo.ShainName, ")
        sbuSetSql.Append(" 	M_NkyShainInfo.KoyouKbnID, ")
        sbuSetSql.Append(" 	M_NkyKoyouKbn.KoyouKbnName  ")
        sbuSetSql.Append(" FROM  ")
        sbuSetSql.Append(" 	M_NkyShainInfo  ")
        ' LEFT JOINs keep an employee who has no matching department or category row; BukaName
        ' or KoyouKbnName is then null. The category join keeps only the category row valid
        ' on tkiyohi.
        sbuSetSql.Append("  LEFT JOIN M_NkyBuka ON   ")
        sbuSetSql.Append("  	M_NkyShainInfo.JimushoID = M_NkyBuka.JimushoID AND ")
        sbuSetSql.Append("  	M_NkyShainInfo.NaibuID = M_NkyBuka.NaibuID AND ")
        sbuSetSql.Append(" 	M_NkyShainInfo.BukaCode = M_NkyBuka.BukaCode AND ")
        sbuSetSql.Append("  	@Tkiyohi BETWEEN M_NkyBuka.StartYmd AND M_NkyBuka.EndYmd  ")
        sbuSetSql.Append("  LEFT JOIN M_NkyKoyouKbn ON   ")
        sbuSetSql.Append(" 	M_NkyShainInfo.JimushoID = M_NkyKoyouKbn.JimushoID AND ")
        sbuSetSql.Append("  	M_NkyShainInfo.NaibuID = M_NkyKoyouKbn.NaibuID AND ")
        sbuSetSql.Append("  	M_NkyShainInfo.koyouKbnID = M_NkyKoyouKbn.koyouKbnID AND ")
        sbuSetSql.Append("  	@Tkiyohi BETWEEN M_NkyKoyouKbn.StartYmd AND M_NkyKoyouKbn.EndYmd  ")
        ' These base filters always apply. The optional clauses below are each appended with a
        ' leading AND.
        sbuSetSql.Append("  WHERE  ")
        sbuSetSql.Append("  	M_NkyShainInfo.JimushoID = @JimushoID AND ")
        sbuSetSql.Append("  	M_NkyShainInfo.NaibuID = @NaibuID AND ")
        sbuSetSql.Append("  	@Tkiyohi BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd ")

        ' 勤怠一覧作成条件の選択項目表示区分が「すべて」以外がされているなら、WHERE句作成
        If Not "すべて".Equals(koyouKbnVal) Then
            sbuSetSql.Append("AND M_NkyShainInfo.KoyouKbnID = @KoyouKbnID ")
        End If

        ' comData must not be Nothing, since its Kobetsu is read here unconditionally. Because
        ' Kobetsu holds one value, the range mode here and the individual mode below never both
        ' apply; any other value adds neither filter.
        If "範囲指定".Equals(comData.Kobetsu) Then
            ' A bound is skipped only when its text is exactly String.Empty. A Nothing bound does
            ' not equal String.Empty, so its clause and parameter are still added. Lower and upper
            ' bounds are independent, so a From value with an empty To value gives an open-ended
            ' range.
            If Not String.Empty.Equals(comData.JigyoshoFrom) Then
                sbuSetSql.Append("AND M_NkyShainInfo.JigyoshoCode >= @JigyoshoCodeFrom ")
            End If
            If Not String.Empty.Equals(comData.JigyoshoTo) Then
                sbuSetSql.Append("AND M_NkyShainInfo.JigyoshoCode <= @JigyoshoCodeTo ")
            End If
            If Not String.Empty.Equals(comData.BukaCodeFrom) Then
                sbuSetSql.Append("AND M_NkyShainInfo.BukaCode >= @BukaCodeFrom ")
            End If
            If Not String.Empty.Equals(comData.BukaCodeTo) Then
                sbuSetSql.Append("AND M_NkyShainInfo.BukaCode <= @BukaCodeTo ")
            End If
            If Not String.Empty.Equals(comData.ShainFrom) Then
                sbuSetSql.Append("AND M_NkyShainInfo.ShainCode>= @ShainCodeFrom ")
            End If
            If Not String.Empty.Equals(comData.ShainTo) Then
                sbuSetSql.Append("AND M_NkyShainInfo.ShainCode<= @ShainCodeTo ")
            End If
        End If

        ' A Nothing SelectList skips this block entirely.
        If "個別指定".Equals(comData.Kobetsu) AndAlso comData.SelectList IsNot Nothing Then
            ' The last element gets no trailing OR. For a SelectList of three IDs, the text is
            ' M_NkyShainInfo.KanriID=@KanriID0 OR M_NkyShainInfo.KanriID=@KanriID1 OR
            ' M_NkyShainInfo.KANRIID=@KanriID2.
            For i As Integer = 0 To comData.SelectList.Length - 1
                If (i = comData.SelectList.Length - 1) Then
                    '「KanriID」カラム変数名
                    kanriIdSqlWhere.Append("M_NkyShainInfo.KANRIID=@KanriID" & i)
                Else
                    '「KanriID」カラム変数名
                    kanriIdSqlWhere.Append("M_NkyShainInfo.KanriID=@KanriID" & i & " OR ")
                End If
                ' The parameter name uses the same @KanriID prefix and loop index as the text
                ' built above, and its value is the element at that index.
                sqlParameter.Add("@KanriID" & NullReplace.NStr(i), comData.SelectList(i))
            Next
            ' WHERE節にKanriIDを追加
            sbuSetSql.Append(sqlWhere & kanriIdSqlWhere.ToString() & sqlWhereEnd)
        End If

        ' Rows come out grouped by KoyouKbnID, then BukaCode, then ShainCode.
        sbuSetSql.Append("  ORDER BY  ")
        sbuSetSql.Append("  	M_NkyShainInfo.KoyouKbnID, ")
        sbuSetSql.Append(" 	M_NkyShainInfo.BukaCode , ")
        sbuSetSql.Append("  	M_NkyShainInfo.ShainCode  ")
        Dim sql As String = sbuSetSql.ToString
        sqlParameter.Add("@JimushoID", jimushoID)
        sqlParameter.Add("@NaibuID", naibuID)
        sqlParameter.Add("@Tkiyohi", tkiyohi)

        ' This condition must stay identical to the one that appended the KoyouKbnID clause, so
        ' that the parameter exists exactly when the SQL references it.
        If Not "すべて".Equals(koyouKbnVal) Then
            sqlParameter.Add("@KoyouKbnID", koyouKbnID)
        End If

        ' These checks mirror the range clauses above one for one. Changing one side without the
        ' other leaves a placeholder without a value, or adds a value that is never used.
        If "範囲指定".Equals(comData.Kobetsu) Then
            If Not String.Empty.Equals(comData.JigyoshoFrom) Then
                sqlParameter.Add("@JigyoshoCodeFrom", comData.JigyoshoFrom)
            End If
            If Not String.Empty.Equals(comData.JigyoshoTo) Then
                sqlParameter.Add("@JigyoshoCodeTo", comData.JigyoshoTo)
            End If
            If Not String.Empty.Equals(comData.BukaCodeFrom) Then
                sqlParameter.Add("@BukaCodeFrom", comData.BukaCodeFrom)
            End If
            If Not String.Empty.Equals(comData.BukaCodeTo) Then
                sqlParameter.Add("@BukaCodeTo", comData.BukaCodeTo)
            End If
            If Not String.Empty.Equals(comData.ShainFrom) Then
                sqlParameter.Add("@ShainCodeFrom", comData.ShainFrom)
            End If
            If Not String.Empty.Equals(comData.ShainTo) Then
                sqlParameter.Add("@ShainCodeTo", comData.ShainTo)
            End If
        End If

        ' Same connection choice as in SelectKoyoukbn; the SyainInfo factory supplies the target
        ' DataSet in both branches.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, sqlParameter, AddressOf GetSelectSyainInfoDateSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, sqlParameter, AddressOf GetSelectSyainInfoDateSet)
        End If
    End Function

    ''' <summary>
    ''' 社員情報　データセット
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSelectSyainInfoDateSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("SyainInfo")
        Return ds
    End Function

    ''' <summary>
    ''' 出力単価情報一覧を取得します(START)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectTankaInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, ByVal tsuki As Integer, ByVal tkiyohi As String, ByVal koyouKbnID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = Nothing) As DataSet
        ' Returns the nonzero Tanka amounts of one KanriID for month Tsuki, each paired with the
        ' display name from the layout row of the given KoyouKbnID.
        Dim sqlParameter As New DacBase.ParameterCollection
        Dim sbuSetSql As New StringBuilder

        Dim sql As String
        '選択
        sbuSetSql.Append(" SELECT M_NkyShainKyuyoTanka.Tanka, ")
        sbuSetSql.Append("  M_NkyKyuyoLayout.KoumokuDisplayName  ")
        sbuSetSql.Append("  	FROM M_NkyShainKyuyoTanka  ")
        ' An INNER JOIN, so a Tanka row with no layout row valid on tkiyohi for the same
        ' JimushoID, NaibuID, KoumokuID and KoumokuKbn is left out of the result.
        sbuSetSql.Append("  		INNER JOIN M_NkyKyuyoLayout  ")
        sbuSetSql.Append("  		ON  M_NkyShainKyuyoTanka.JimushoID = M_NkyKyuyoLayout.JimushoID AND ")
        sbuSetSql.Append(" 			 M_NkyShainKyuyoTanka.NaibuID = M_NkyKyuyoLayout.NaibuID AND ")
        sbuSetSql.Append(" 			 M_NkyShainKyuyoTanka.KoumokuID = M_NkyKyuyoLayout.KoumokuID AND ")
        sbuSetSql.Append("  			 M_NkyShainKyuyoTanka.KoumokuKbn = M_NkyKyuyoLayout.KoumokuKbn AND ")
        sbuSetSql.Append(" 			(@Tkiyohi  BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd)  ")
        sbuSetSql.Append("  		WHERE M_NkyShainKyuyoTanka.JimushoID = @JimushoID   AND ")
        sbuSetSql.Append(" 			M_NkyShainKyuyoTanka.NaibuID = @NaibuID  AND ")
        sbuSetSql.Append(" 			M_NkyShainKyuyoTanka.KanriID = @KanriID  AND ")
        sbuSetSql.Append("  			M_NkyShainKyuyoTanka.Tsuki =@Tsuki   AND ")
        ' Kai, KoumokuKbn and KoumokuKeisanKbn are compared with fixed string codes, so only rows
        ' carrying exactly these codes are listed.
        sbuSetSql.Append("  			M_NkyShainKyuyoTanka.Kai = '1' AND ")
        sbuSetSql.Append(" 			M_NkyShainKyuyoTanka.KoumokuKbn = '2' AND ")
        sbuSetSql.Append(" 			M_NkyShainKyuyoTanka.KoumokuKeisanKbn = '1' AND ")
        ' Rows whose Tanka is zero are never listed.
        sbuSetSql.Append(" 			M_NkyShainKyuyoTanka.Tanka <> 0   AND ")
        sbuSetSql.Append(" 			(@Tkiyohi BETWEEN M_NkyShainKyuyoTanka.StartYmd AND ")
        sbuSetSql.Append(" 			M_NkyShainKyuyoTanka.EndYmd) AND ")
        ' The KoyouKbnID filter applies to the layout table, so it decides which layout definition
        ' supplies the display names. Rows without a display name are dropped.
        sbuSetSql.Append(" 			M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID AND ")
        sbuSetSql.Append(" 			M_NkyKyuyoLayout.KoumokuDisplayName IS NOT NULL ")
        ' Items come out in KoumokuID order.
        sbuSetSql.Append(" 	ORDER BY M_NkyShainKyuyoTanka.KoumokuID  ")
        sql = sbuSetSql.ToString
        sqlParameter.Add("@JimushoID", jimushoID)
        sqlParameter.Add("@NaibuID", naibuID)
        sqlParameter.Add("@KanriID", kanriID)
        sqlParameter.Add("@Tsuki", tsuki)
        sqlParameter.Add("@Tkiyohi", tkiyohi)
        sqlParameter.Add("@KoyouKbnID", koyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sql, sqlParameter, AddressOf GetSelectTankaInfoDateSet, dataVersion)
        Else
            Return ExecSelect(con, trans, sql, sqlParameter, AddressOf GetSelectTankaInfoDateSet)
        End If
    End Function

    ''' <summary>
    ''' 出力単価情報一覧 データセット
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSelectTankaInfoDateSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("TankaInfo")
        Return ds
    End Function

    ''' <summary>
    ''' 出力単価情報一覧を取得します(END)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectSikyuInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal tsuki As Integer, ByVal kanriID As String, ByVal tkiyohi As String, ByVal koyouKbnID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = Nothing) As DataSet
        ' Returns the nonzero Shikyu amounts of one KanriID for month Tsuki, with their layout
        ' display names. Each row must also have a M_NkyKyuyoShikyu master row valid on tkiyohi,
        ' because that master's KoumokuZokuseiCode drives the filters below.
        Dim sqlParameter As New DacBase.ParameterCollection
        Dim sbuSetSql As New StringBuilder

        Dim sql As String
        '選択
        sbuSetSql.Append(" SELECT  ")
        sbuSetSql.Append(" 	M_NkyShainKyuyoShikyu.Shikyu, ")
        sbuSetSql.Append(" 	M_NkyKyuyoLayout.KoumokuDisplayName  ")
        sbuSetSql.Append(" FROM M_NkyShainKyuyoShikyu  ")
        sbuSetSql.Append(" 	INNER JOIN M_NkyKyuyoLayout ON    ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.JimushoID = M_NkyKyuyoLayout.JimushoID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.NaibuID = M_NkyKyuyoLayout.NaibuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.KoumokuID = M_NkyKyuyoLayout.KoumokuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.KoumokuKbn = M_NkyKyuyoLayout.KoumokuKbn AND ")
        sbuSetSql.Append(" 		(@Tkiyohi BETWEEN M_NkyKyuyoLayout.StartYmd AND	M_NkyKyuyoLayout.EndYmd)  ")
        ' A second INNER JOIN, so an item with no M_NkyKyuyoShikyu row valid on tkiyohi is dropped
        ' even if its layout row exists.
        sbuSetSql.Append(" 	INNER JOIN M_NkyKyuyoShikyu ON ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.JimushoID = M_NkyKyuyoShikyu.JimushoID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.NaibuID = M_NkyKyuyoShikyu.NaibuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.KoumokuID = M_NkyKyuyoShikyu.KoumokuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.KoumokuKbn = M_NkyKyuyoShikyu.KoumokuKbn AND ")
        sbuSetSql.Append(" 		(@Tkiyohi BETWEEN M_NkyKyuyoShikyu.StartYmd AND	M_NkyKyuyoShikyu.EndYmd)  ")
        sbuSetSql.Append(" WHERE M_NkyShainKyuyoShikyu.JimushoID = @JimushoID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.NaibuID = @NaibuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.KanriID = @KanriID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.Tsuki = @Tsuki AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.Kai = '1' AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.KoumokuKbn = '3' AND ")
        ' A row passes if its own KoumokuKeisanKbn is '1' or its master's KoumokuZokuseiCode is
        ' '001'. For example, a row with KoumokuKeisanKbn '2' is kept only when the master code is
        ' '001'.
        sbuSetSql.Append(" 		(M_NkyShainKyuyoShikyu.KoumokuKeisanKbn = '1' OR M_NkyKyuyoShikyu.KoumokuZokuseiCode = '001') AND ")
        ' NOT IN yields unknown for a null code, which would drop the row, so IS NULL keeps rows
        ' whose master has no code. A row with code '002' or '003' is excluded even when its
        ' KoumokuKeisanKbn is '1'.
        sbuSetSql.Append(" 		(M_NkyKyuyoShikyu.KoumokuZokuseiCode IS NULL OR M_NkyKyuyoShikyu.KoumokuZokuseiCode  NOT IN ('002', '003')) AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoShikyu.Shikyu <> 0 AND ")
        sbuSetSql.Append(" 		(@Tkiyohi BETWEEN M_NkyShainKyuyoShikyu.StartYmd AND M_NkyShainKyuyoShikyu.EndYmd) AND ")
        sbuSetSql.Append(" 		M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID AND ")
        sbuSetSql.Append(" 		M_NkyKyuyoLayout.KoumokuDisplayName IS NOT NULL ")
        sbuSetSql.Append(" ORDER BY  ")
        sbuSetSql.Append(" 	M_NkyShainKyuyoShikyu.KoumokuID  ")
        sql = sbuSetSql.ToString
        sqlParameter.Add("@JimushoID", jimushoID)
        sqlParameter.Add("@NaibuID", naibuID)
        sqlParameter.Add("@KanriID", kanriID)
        sqlParameter.Add("@Tsuki", tsuki)
        sqlParameter.Add("@Tkiyohi", tkiyohi)
        sqlParameter.Add("@KoyouKbnID", koyouKbnID)

        ' Same connection choice as the other queries.
        If con Is Nothing Then
            Return ExecSelect(sql, sqlParameter, AddressOf GetSelectTankaInfoDateSet, dataVersion)
        Else
            Return ExecSelect(con, trans, sql, sqlParameter, AddressOf GetSelectTankaInfoDateSet)
        End If
    End Function

    Private Function GetSelectSikyuInfoDateSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("SikyuInfo")
        Return ds
    End Function

    ''' <summary>
    ''' 出力控除情報一覧を取得します(START)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectKojoInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal tsuki As Integer, ByVal kanriID As String, ByVal tkiyohi As String, ByVal koyouKbnID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = Nothing) As DataSet
        ' Returns the nonzero Kojo amounts of one KanriID for month Tsuki, with their layout
        ' display names, joined to the M_NkyKyuyoKojo master row valid on tkiyohi in the same way
        ' as SelectSikyuInfo.
        Dim sqlParameter As New DacBase.ParameterCollection
        Dim sbuSetSql As New StringBuilder

        Dim sql As String
        '選択
        sbuSetSql.Append(" SELECT  ")
        sbuSetSql.Append(" 	M_NkyShainKyuyoKojo.Kojo,  ")
        sbuSetSql.Append(" 	M_NkyKyuyoLayout.KoumokuDisplayName  ")
        sbuSetSql.Append(" FROM M_NkyShainKyuyoKojo  ")
        sbuSetSql.Append(" 	INNER JOIN M_NkyKyuyoLayout ON    ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.JimushoID = M_NkyKyuyoLayout.JimushoID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.NaibuID = M_NkyKyuyoLayout.NaibuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.KoumokuID = M_NkyKyuyoLayout.KoumokuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.KoumokuKbn = M_NkyKyuyoLayout.KoumokuKbn AND ")
        sbuSetSql.Append(" 		(@Tkiyohi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd)  ")
        sbuSetSql.Append(" 	INNER JOIN M_NkyKyuyoKojo ON ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.JimushoID = M_NkyKyuyoKojo.JimushoID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.NaibuID = M_NkyKyuyoKojo.NaibuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.KoumokuID = M_NkyKyuyoKojo.KoumokuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.KoumokuKbn = M_NkyKyuyoKojo.KoumokuKbn AND ")
        sbuSetSql.Append(" 		(@Tkiyohi BETWEEN M_NkyKyuyoKojo.StartYmd AND M_NkyKyuyoKojo.EndYmd)  ")
        sbuSetSql.Append(" 	WHERE M_NkyShainKyuyoKojo.JimushoID = @JimushoID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.NaibuID = @NaibuID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.KanriID = @KanriID AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.Tsuki = @Tsuki AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.Kai = '1' AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.KoumokuKbn = '4' AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.KoumokuKeisanKbn = '1' AND ")
        ' Rows whose master code is any of the eight listed codes are excluded. The IS NULL test
        ' keeps rows with no code, which NOT IN alone would drop.
        sbuSetSql.Append(" 		(M_NkyKyuyoKojo.KoumokuZokuseiCode IS NULL OR M_NkyKyuyoKojo.KoumokuZokuseiCode NOT IN ('001', '002', '003', '004', '005', '006', '007', '008')) AND ")
        ' Rows whose Kojo is zero are never listed.
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.Kojo <> 0 AND ")
        sbuSetSql.Append(" 		(@Tkiyohi BETWEEN M_NkyShainKyuyoKojo.StartYmd AND ")
        sbuSetSql.Append(" 		M_NkyShainKyuyoKojo.EndYmd) AND ")
        sbuSetSql.Append(" 		M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID AND ")
        sbuSetSql.Append(" 		M_NkyKyuyoLayout.KoumokuDisplayName IS NOT NULL ")
        sbuSetSql.Append(" ORDER BY M_NkyShainKyuyoKojo.KoumokuID  ")
        sql = sbuSetSql.ToString
        sqlParameter.Add("@JimushoID", jimushoID)
        sqlParameter.Add("@NaibuID", naibuID)
        sqlParameter.Add("@KanriID", kanriID)
        sqlParameter.Add("@Tsuki", tsuki)
        sqlParameter.Add("@Tkiyohi", tkiyohi)
        sqlParameter.Add("@KoyouKbnID", koyouKbnID)

        ' Same connection choice as the other queries.
        If con Is Nothing Then
            Return ExecSelect(sql, sqlParameter, AddressOf GetSelectKojoInfoDateSet, dataVersion)
        Else
            Return ExecSelect(con, trans, sql, sqlParameter, AddressOf GetSelectKojoInfoDateSet)
        End If
    End Function

    ''' <summary>
    ''' 出力控除情報一覧
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSelectKojoInfoDateSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("SikyuInfo")
        Return ds
    End Function
End Class
