' Data access for two payroll setting tables, M_NkyKyuyoAmanoLayout and M_NkyKyuyoAmanoList, each
' served by a DacBase subclass that implements INkyDac. Every public method builds parameterized
' SQL, either by hand or through the DacBase helpers GetSelectSQL, GetDeleteSQL and GetInsertSQL,
' and then strips the %NENDO% token from it. It then runs the SQL through the base class. If con
' is Nothing the base class runs the statement by itself; otherwise it runs on the caller's
' connection and transaction, so a caller can put a delete and a re-insert in one transaction. No
' state is kept between calls: each call builds its own parameter collection and SQL text.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Reads, inserts and deletes rows of M_NkyKyuyoAmanoLayout, and joins them with the item layout
''' and item masters when the layout is displayed.
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyKyuyoAmanoLayoutDac
    Inherits DacBase
    Implements INkyDac

    ' ==========================================
    ' プロパティ
    ' ==========================================

    ''' <summary>
    ''' データセット名の取得
    ''' </summary>
    ''' <value>データセット名</value>
    ''' <returns>データセット名</returns>
    ''' <remarks>データセット名の取得</remarks>
    Public ReadOnly Property TypeDataSetId As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the typed dataset class NkyKyuyoAmanoLayoutData, which SelectInfo and both
            ' DeleteInfo overloads pass to the SQL generators.
            Return "NkyKyuyoAmanoLayoutData"
        End Get
    End Property

    ' ==========================================
    ' パブリック関数
    ' ==========================================

    ''' <summary>
    ''' データソースの取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">SQLコネクション</param>
    ''' <returns>データセット</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectInfo(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                              , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim sb As New StringBuilder
        Dim pc As New DacBase.ParameterCollection

        ' The same collection is handed to GetSelectSQL and to ExecSelect, so the parameter names
        ' used to build the SQL are also the ones whose values are bound.
        pc.Add("@JimushoID", JimushoID)
        pc.Add("@NaibuID", NaibuID)

        ' The table name passed here selects which table of the typed dataset the generated SELECT
        ' reads.
        sb.Append(GetSelectSQL(New NkyKyuyoAmanoLayoutData, pc, "M_NkyKyuyoAmanoLayout"))

        ' The appended ORDER BY sorts the rows by employment class, then item class, then item ID.
        sb.Append("ORDER BY KoyouKbnID, KoumokuKbn, KoumokuID")

        ' Removes the %NENDO% placeholder token that the generated SQL contains, so the statement
        ' runs against the table name without it.
        sb.Replace("%NENDO%", "")

        Dim strSQL As String = sb.ToString

        ' SQL実行
        If con Is Nothing Then
            ' With no connection given, the base class runs the query by itself and fills the
            ' dataset made by GetKyuyoAmanoLayoutDataSet.
            Return ExecSelect(strSQL, pc _
                              , AddressOf GetKyuyoAmanoLayoutDataSet _
                              , DataVersion)
        Else
            ' With a connection given, the query runs on con and joins the caller's transaction
            ' trans.
            Return ExecSelect(con, trans, strSQL, pc _
                              , AddressOf GetKyuyoAmanoLayoutDataSet _
                              , DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Factory passed by delegate to ExecSelect, which calls it to get the empty typed dataset to
    ''' fill. CaseSensitive = True makes string comparisons inside the dataset, such as
    ''' DataTable.Select filters, case-sensitive.
    ''' </summary>
    Private Function GetKyuyoAmanoLayoutDataSet() As DataSet

        Dim ds As DataSet = New NkyKyuyoAmanoLayoutData
        ds.CaseSensitive = True
        Return ds

    End Function

    ''' <summary>
    ''' レイアウト表示に必要なデータソースの取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">所属ID</param>
    ''' <param name="StartYmd">開始年月日</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">SQLトランザクション</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectLayoutData(ByVal JimushoID As String _
                                   , ByVal NaibuID As Integer _
                                   , ByVal StartYmd As String _
                                   , ByVal KoyouKbnID As Integer _
                                   , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                   , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                   , Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim pc As New DacBase.ParameterCollection

        ' SQL生成
        Dim sb As New StringBuilder
        ' One row is returned for each layout position of the given employment class whose item is
        ' valid on @StartYmd, together with its Amano item IDs when a mapping exists.
        sb.Append("SELECT ")
        sb.Append("	M_NkyKyuyoLayout.JimushoID, ")
        sb.Append("	M_NkyKyuyoLayout.NaibuID, ")
        sb.Append("	M_NkyKyuyoLayout.KoyouKbnID, ")
        ' When no Amano mapping row matches, the LEFT JOIN yields NULL, and these ISNULL calls put
        ' fixed placeholder strings in the period columns so that callers always get text.
        sb.Append(" ISNULL(M_NkyKyuyoAmanoLayout.StartYMD, '00000000') AS StartYMD, ")
        sb.Append(" ISNULL(M_NkyKyuyoAmanoLayout.EndYmd, '999999999') AS EndYmd, ")
        sb.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sb.Append("	TitleTBL.KoumokuKbn, ")
        sb.Append("	TitleTBL.KoumokuID, ")
        sb.Append("	TitleTBL.KoumokuName, ")
        sb.Append("	TitleTBL.KoumokuZokuseiCode, ")
        sb.Append("	TitleTBL.KintaiInputKbn, ")
        sb.Append("	M_NkyBasicInfo.JikanKbn, ")
        ' These five columns stay NULL for layout items with no Amano mapping valid on @StartYmd.
        sb.Append(" M_NkyKyuyoAmanoLayout.AmanoKoumokuID1, ")
        sb.Append(" M_NkyKyuyoAmanoLayout.AmanoKoumokuID2, ")
        sb.Append(" M_NkyKyuyoAmanoLayout.AmanoKoumokuID3, ")
        sb.Append(" M_NkyKyuyoAmanoLayout.AmanoKoumokuID4, ")
        sb.Append(" M_NkyKyuyoAmanoLayout.AmanoKoumokuID5 ")
        ' The INNER JOIN with the derived table TitleTBL drops any layout row whose item is not in
        ' the filtered item lists below.
        sb.Append("FROM M_NkyKyuyoLayout INNER JOIN  ")
        sb.Append("	(( ")
        sb.Append("	SELECT  ")
        sb.Append("		JimushoID, ")
        sb.Append("		NaibuID, ")
        sb.Append("		KoumokuID, ")
        sb.Append("		KoumokuKbn, ")
        sb.Append("		KoumokuName, ")
        sb.Append("		KoumokuZokuseiCode, ")
        sb.Append("		KintaiInputKbn ")
        sb.Append("	FROM M_NkyKyuyoKintai ")
        sb.Append("	WHERE JimushoID = @JimushoID ")
        sb.Append("		AND NaibuID = @NaibuID ")
        ' The first branch takes only items of class '1' from M_NkyKyuyoKintai that are valid on
        ' @StartYmd. BETWEEN includes both ends, so an item whose StartYmd or EndYmd equals
        ' @StartYmd is included.
        sb.Append("		AND KoumokuKbn = '1' ")
        sb.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sb.Append("		AND ISNULL(KoumokuZokuseiCode,'') <> '007' ")
        ' Items with attribute code '007' and items with this exact name are left out of the list.
        ' ISNULL turns NULL into an empty string so that such rows are not dropped by a NULL
        ' comparison.
        sb.Append("		AND ISNULL(KoumokuName,'') <> '45超残業' ")
        ' UNION, unlike UNION ALL, also removes rows that are exact duplicates across the two
        ' branches.
        sb.Append("	) UNION ( ")
        sb.Append("	SELECT  ")
        sb.Append("		JimushoID, ")
        sb.Append("		NaibuID, ")
        sb.Append("		KoumokuID, ")
        sb.Append("		KoumokuKbn, ")
        sb.Append("		KoumokuName, ")
        sb.Append("		KoumokuZokuseiCode, ")
        ' The column is aliased so that both branches of the UNION have the same column names, and
        ' callers read one KintaiInputKbn column whichever table the item came from.
        sb.Append("		YuukyuInputKbn AS KintaiInputKbn ")
        sb.Append("	FROM M_NkyKyuyoYuukyu ")
        sb.Append("	WHERE JimushoID = @JimushoID ")
        sb.Append("		AND NaibuID = @NaibuID ")
        sb.Append("		AND KoumokuKbn = '6' ")
        sb.Append("		AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        ' From M_NkyKyuyoYuukyu, only class '6' items are taken, and the listed attribute codes
        ' are left out. A NULL code becomes an empty string, so such items are kept.
        sb.Append("		AND ISNULL(KoumokuZokuseiCode,'') not in ('005','006','010','011','012') ")
        sb.Append("	) ) TitleTBL ")
        sb.Append("	ON M_NkyKyuyoLayout.JimushoID = TitleTBL.JimushoID ")
        sb.Append("		AND M_NkyKyuyoLayout.NaibuID = TitleTBL.NaibuID ")
        sb.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = TitleTBL.KoumokuKbn ")
        sb.Append("		AND M_NkyKyuyoLayout.KoumokuID = TitleTBL.KoumokuID ")
        ' This filter sits in the ON clause of an inner join, so it limits the result exactly as a
        ' WHERE condition would.
        sb.Append("	    AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")
        ' JikanKbn is taken from the basic-info row valid on @StartYmd. If no such row exists, the
        ' whole result is empty.
        sb.Append("	INNER JOIN M_NkyBasicInfo ")
        sb.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyBasicInfo.JimushoID ")
        sb.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyBasicInfo.NaibuID ")
        sb.Append("		AND @StartYmd BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd ")
        ' The match includes the period check, so Amano rows whose period does not cover @StartYmd
        ' are ignored but the layout row is kept. If two Amano periods both cover @StartYmd, the
        ' layout row appears twice.
        sb.Append("	LEFT JOIN M_NkyKyuyoAmanoLayout ")
        sb.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoAmanoLayout.JimushoID ")
        sb.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoAmanoLayout.NaibuID ")
        sb.Append("	    AND M_NkyKyuyoLayout.KoyouKbnID = M_NkyKyuyoAmanoLayout.KoyouKbnID ")
        sb.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoAmanoLayout.KoumokuKbn ")
        sb.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoAmanoLayout.KoumokuID ")
        sb.Append("		AND @StartYmd BETWEEN M_NkyKyuyoAmanoLayout.StartYmd AND M_NkyKyuyoAmanoLayout.EndYmd ")
        ' Rows come back in display order of the layout positions.
        sb.Append("ORDER BY M_NkyKyuyoLayout.KoumokuLayoutID ")

        Dim strSQL As String = sb.ToString

        ' @StartYmd is bound as a string and compared with BETWEEN, so its format must match the
        ' format of the stored StartYmd and EndYmd columns.
        pc.Add("@JimushoID", JimushoID)
        pc.Add("@NaibuID", NaibuID)
        pc.Add("@StartYmd", StartYmd)
        pc.Add("@KoyouKbnID", KoyouKbnID)

        ' SQL実行
        If con Is Nothing Then
            ' The result is filled into the single table made by GeDBTableInfo, not into the typed
            ' dataset used by SelectInfo.
            Return ExecSelect(strSQL, pc _
                              , AddressOf GeDBTableInfo _
                              , DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, pc _
                              , AddressOf GeDBTableInfo _
                              , DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Builds an untyped DataSet with one table named "AmanoLayout", into which SelectLayoutData is
    ''' read. Callers look up the rows by that name.
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("AmanoLayout")
        ds.CaseSensitive = True
        Return ds
    End Function


    ''' <summary>
    ''' レコードの挿入
    ''' </summary>
    ''' <param name="ds">挿入データセット</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <returns>挿入件数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' The time is taken once before the loop, so every row inserted in this call gets the same
        ' LastUpdateTime.
        Dim nnow As DateTime = DateTime.Now
        ' ループして明細表を更新する
        For Each drtgt As DataRow In ds.Tables("M_NkyKyuyoAmanoLayout").Rows

            ' The dataset must have a table named M_NkyKyuyoAmanoLayout with LastUpdateUserID and
            ' LastUpdateTime columns, or these assignments throw before anything is inserted.
            drtgt("LastUpdateUserID") = UserID
            drtgt("LastUpdateTime") = nnow
        Next

        ' SQL実行

        If con Is Nothing Then
            ' The dataset table and the database table have the same name here. The returned count
            ' comes straight from ExecInsert.
            Return MyBase.ExecInsert(ds, "M_NkyKyuyoAmanoLayout", "M_NkyKyuyoAmanoLayout", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyKyuyoAmanoLayout", "M_NkyKyuyoAmanoLayout", con, trans, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' レコードの削除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">SQLコネクション</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function DeleteInfo(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                              , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        '前準備
        Dim pc As New DacBase.ParameterCollection
        Dim delCount As Integer = 0

        pc.Add("@JimushoID", JimushoID)
        pc.Add("@NaibuID", NaibuID)

        ' Both @JimushoID and @NaibuID are passed to the generator, so the DELETE covers all rows
        ' of that office and affiliation across every employment class.
        Dim strSQL As String = GetDeleteSQL(New NkyKyuyoAmanoLayoutData, pc)

        ' ダミー年度の置換
        strSQL = strSQL.Replace("%NENDO%", "")

        If con Is Nothing Then
            ' delCount starts at 0 and takes a single result, so the count returned by ExecDelete
            ' is returned unchanged.
            delCount = delCount + ExecDelete(strSQL, pc, DataVersion)
        Else
            delCount = delCount + ExecDelete(con, trans, strSQL, pc, DataVersion)
        End If

        Return delCount

    End Function

    ''' <summary>
    ''' レコードの削除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="con">SQLコネクション</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function DeleteInfo(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , ByVal KoyouKbnID As Integer _
                              , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                              , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0) As Integer

        '前準備
        Dim pc As New DacBase.ParameterCollection
        Dim delCount As Integer = 0

        pc.Add("@JimushoID", JimushoID)
        pc.Add("@NaibuID", NaibuID)
        ' Differs from the other overload only in adding @KoyouKbnID, which limits the delete to
        ' one employment class. A caller can use it to replace one class's mapping without
        ' touching the others.
        pc.Add("@KoyouKbnID", KoyouKbnID)

        Dim strSQL As String = GetDeleteSQL(New NkyKyuyoAmanoLayoutData, pc)

        ' ダミー年度の置換
        strSQL = strSQL.Replace("%NENDO%", "")

        If con Is Nothing Then
            delCount = delCount + ExecDelete(strSQL, pc, DataVersion)
        Else
            delCount = delCount + ExecDelete(con, trans, strSQL, pc, DataVersion)
        End If

        Return delCount

    End Function

End Class

''' <summary>
''' アマノ設定管理テーブルアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.5.1")> _
Public Class NkyKyuyoAmanoListDac
    Inherits DacBase
    Implements INkyDac

    ' ==========================================
    ' プロパティ
    ' ==========================================

    ''' <summary>
    ''' データセット名の取得
    ''' </summary>
    ''' <value>データセット名</value>
    ''' <returns>データセット名</returns>
    ''' <remarks>データセット名の取得</remarks>
    Public ReadOnly Property TypeDataSetId As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the typed dataset class NkyKyuyoAmanoListData, used by SelectInfo and
            ' DeleteInfo of this class.
            Return "NkyKyuyoAmanoListData"
        End Get
    End Property

    ' ==========================================
    ' パブリック関数
    ' ==========================================

    ''' <summary>
    ''' データソースの取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">SQLコネクション</param>
    ''' <returns>データセット</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectInfo(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                              , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim sb As New StringBuilder
        Dim pc As New DacBase.ParameterCollection

        ' Only @JimushoID goes into the collection, so the generated SELECT is built and bound
        ' with the office ID alone.
        pc.Add("@JimushoID", JimushoID)

        sb.Append(GetSelectSQL(New NkyKyuyoAmanoListData, pc, "M_NkyKyuyoAmanoList"))

        ' Rows come back sorted by Amano item number within each office.
        sb.Append("ORDER BY JimushoID, AmanoKoumokuNumber")

        sb.Replace("%NENDO%", "")

        Dim strSQL As String = sb.ToString

        ' SQL実行
        If con Is Nothing Then
            Return ExecSelect(strSQL, pc _
                              , AddressOf GetKyuyoAmanoListDataSet _
                              , DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, pc _
                              , AddressOf GetKyuyoAmanoListDataSet _
                              , DataVersion)
        End If

    End Function

    Private Function GetKyuyoAmanoListDataSet() As DataSet

        Dim ds As DataSet = New NkyKyuyoAmanoListData
        ds.CaseSensitive = True
        Return ds

    End Function

    ''' <summary>
    ''' レコードの挿入
    ''' </summary>
    ''' <param name="ds">挿入データセット</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <returns>挿入件数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function InsertInfo(ByVal ds As DataSet _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               , Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' The same name is used to generate the INSERT, to read the column list and to find the
        ' source rows in ds.
        Dim TableName As String = "M_NkyKyuyoAmanoList"

        ' パラメータの生成
        Dim pc As New DacBase.ParameterCollection

        ' INSERT CommandTextの生成
        Dim strSQL As String = GetInsertSQL(ds, TableName)

        ' ダミー年度の置換
        strSQL = strSQL.Replace("%NENDO%", "")

        ' データセットに定義されているフィールド名のリストを取得
        ' 但し、該当するフィールドがパラメータにセットされていることを保証。
        Dim lst As ArrayList = GetColumnInfos(ds, False, TableName)
        ' Every name in lst carries an "@" prefix; the loops below strip it to find the matching
        ' DataRow column. The names are compared in upper case, so the case of the column names
        ' does not matter.
        For Each v_strParam As String In lst
            ' @LASTUPDATETIMEはとりあえず増やさない。
            If Not v_strParam.ToUpper = "@LASTUPDATETIME" Then
                ' One parameter is made per column before the row loop, and the same collection is
                ' reused for every row with only its values overwritten.
                pc.Add(v_strParam)
            End If
        Next

        ' One INSERT is run per row of the table, and the counts are added up. An empty table runs
        ' nothing and returns 0.
        Dim InsertCount As Integer = 0
        For Each drtgt As DataRow In ds.Tables(TableName).Rows
            ' パラメータに値のセット
            For Each v_strParam As String In lst
                If v_strParam.ToUpper = "@LASTUPDATEUSERID" Then
                    ' LastUpdateUserID always comes from the UserID argument, whatever value the
                    ' row holds.
                    pc(v_strParam).Value = UserID         ' 最終更新者
                ElseIf v_strParam.ToUpper = "@LASTUPDATETIME" Then
                    Continue For
                Else
                    ' Replace takes every "@" out of the name, and the rest must be a column of
                    ' the row or this line throws.
                    pc(v_strParam).Value = drtgt(v_strParam.Replace("@", ""))
                End If
            Next

            ' SQL実行
            If con Is Nothing Then
                ' Each row's INSERT is a separate execution. On the caller's transaction, a
                ' failure partway through can be rolled back with the rows before it.
                InsertCount = InsertCount + ExecInsert(strSQL, pc, DataVersion)
            Else
                InsertCount = InsertCount + ExecInsert(con, trans, strSQL, pc, DataVersion)
            End If
        Next

        Return InsertCount

    End Function

    ''' <summary>
    ''' レコードの削除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">SQLコネクション</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function DeleteInfo(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                              , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' パラメータ作成
        Dim pc As New DacBase.ParameterCollection
        ' Only the office ID is bound, so every Amano list row of that office is deleted, whatever
        ' NaibuID is passed.
        pc.Add("@JimushoID", JimushoID)

        ' レイアウト情報の削除
        Dim strSQL As String = GetDeleteSQL(New NkyKyuyoAmanoListData, pc)

        ' ダミー年度の置換
        strSQL = strSQL.Replace("%NENDO%", "")

        ' レイアウト情報の削除を実行
        Dim delCount As Integer = 0
        If con Is Nothing Then
            delCount = delCount + ExecDelete(strSQL, pc, DataVersion)
        Else
            delCount = delCount + ExecDelete(con, trans, strSQL, pc, DataVersion)
        End If

        Return delCount

    End Function

    ''' <summary>
    ''' CSV出力時の計算用にCSVファイルの列の最大を返す
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>挿入件数</returns>
    ''' <remarks></remarks>
    Public Function GetMaxCsvColumn(ByVal JimushoID As String _
                                , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                , Optional ByVal DataVersion As Integer = 0) As Integer

        Dim ret As Integer

        Try

            ' パラメータの生成
            Dim pc As New DacBase.ParameterCollection

            ' SQL生成
            Dim sb As New StringBuilder
            ' Returns the highest CSV column number set up for the office, for use when laying out
            ' the CSV output.
            sb.Append("SELECT MAX(AmanoFileColumn) ")
            sb.Append("FROM M_NkyKyuyoAmanoList ")
            sb.Append("WHERE JimushoID = @JimushoID ")

            Dim strSQL As String = sb.ToString

            pc.Add("@JimushoID", JimushoID)

            ' SQL実行
            If con Is Nothing Then
                ' The scalar is stored in an Integer, so the MAX value is converted on assignment.
                ret = ExecScalar(strSQL, pc, DataVersion)
            Else
                ret = ExecScalar(con, trans, strSQL, pc, DataVersion)
            End If

        Catch ex As Exception
            Throw ex

        End Try

        ' The value returned is the highest column number read above, not an insert count.
        Return ret

    End Function

End Class
