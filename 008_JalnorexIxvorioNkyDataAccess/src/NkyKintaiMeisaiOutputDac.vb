' Reads the data behind a work-attendance detail output with three parameterised SELECT queries.
' The first returns the employment categories found in one month's pay detail rows. The second
' returns up to 24 item names from the pay layout. The third returns up to 24 recorded item values
' for one KanriID. Each public function builds its SQL, binds named parameters and runs
' ExecSelect, either on its own terms or on the caller's connection and transaction. A private
' factory paired with each query names the result table, and the class keeps no state between
' calls, so the queries can be called in any order.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data.SqlClient

''' <summary>
'''NkyテーブルにSelect処理を行うDac
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.47")> _
Public Class NkyKintaiMeisaiOutputDac
    Inherits DacBase




    ''' <summary>雇用区分Dacの「Select」処理</summary>
    ''' 
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">Version</param>
    ''' <returns>雇用区分マスタの「DataSet」</returns>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update></update>
    ''' <History>2013/03/20 Create</History>
    Public Function SelectKoyoukbn(ByVal JimushoID As String, _
                                  ByVal NaibuID As Integer, _
                                  ByVal Tsuki As String, _
                                  ByVal GyomuDate As String, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0) _
                                   As DataSet

        'パラメータコレクションクラスインスタンスの生成
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()

        ' Build SQL statement
        Dim sql As StringBuilder = New StringBuilder

        ' DISTINCT collapses repeated detail rows for the same office, NaibuID and month, so each
        ' KoyouKbnID and name pair is listed once.
        sql.Append("SELECT DISTINCT T_NkyKyuyoMeisai.JimushoID AS JimushoID ")
        sql.Append("      ,T_NkyKyuyoMeisai.NaibuID AS NaibuID ")
        sql.Append("      ,T_NkyKyuyoMeisai.KoyouKbnID AS KoyouKbnID ")
        sql.Append("      ,M_NkyKoyouKbn.KoyouKbnName AS KoyouKbnName ")
        sql.Append("  FROM T_NkyKyuyoMeisai ")
        ' The join matches on KoyouKbnID alone, so the master's own JimushoID and NaibuID
        ' conditions below are what keep other offices' master rows with the same KoyouKbnID from
        ' adding rows that DISTINCT could not merge when their names differ.
        sql.Append("  INNER JOIN M_NkyKoyouKbn ON T_NkyKyuyoMeisai.KoyouKbnID = M_NkyKoyouKbn.KoyouKbnID ")
        sql.Append("  WHERE T_NkyKyuyoMeisai.JimushoID = @JimushoID ")
        sql.Append("  AND T_NkyKyuyoMeisai.NaibuID = @NaibuID ")
        sql.Append("  AND T_NkyKyuyoMeisai.Tsuki = @Tsuki ")
        sql.Append("  AND M_NkyKoyouKbn.JimushoID = @JimushoID ")
        sql.Append("  AND M_NkyKoyouKbn.NaibuID = @NaibuID ")
        ' Only master rows whose validity range contains the business date count, and BETWEEN
        ' includes both ends. With StartYmd "20130101" and EndYmd "20131231", a GyomuDate of
        ' "20131231" still matches. The result DAC passes the date as yyyyMMdd text.
        sql.Append("  AND @GyomuDate BETWEEN M_NkyKoyouKbn.StartYmd AND M_NkyKoyouKbn.EndYmd ")
        ' Sorting by KoyouKbnID gives the category list a stable order from call to call.
        sql.Append("  ORDER BY T_NkyKyuyoMeisai.KoyouKbnID ASC")

        Dim sqlStr As String = sql.ToString()

        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        ' @JimushoID and @NaibuID each occur twice in the SQL but are bound once, because every
        ' occurrence of a named parameter takes the same value.
        param.Add("@NaibuID", NaibuID)
        param.Add("@Tsuki", Tsuki)
        ' GyomuDate is bound as a string, so the comparison with StartYmd and EndYmd relies on the
        ' caller formatting it the same way as those columns.
        param.Add("@GyomuDate", GyomuDate)

        ' With no connection the overload without one is used. Otherwise the query runs on con and
        ' trans, so it can join a transaction the caller holds. The result DAC always passes
        ' Nothing for both.
        If con Is Nothing Then
            'SQLの実行
            Return Me.ExecSelect(sqlStr, _
                                 param, _
                                 New GetDataSet(AddressOf GetKoyoukbnDataSet), _
                                 DataVersion)
        Else
            'SQLの実行
            Return Me.ExecSelect(con, _
                                 trans, _
                                 sqlStr, _
                                 param, _
                                 New GetDataSet(AddressOf GetKoyoukbnDataSet), _
                                 DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 雇用区分テーブルのカラムを結果として返す
    ''' </summary>
    ''' <returns>雇用区分テーブルのカラム情報</returns>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update></update>
    ''' <History>2013/03/20 Create</History>
    Private Function GetKoyoukbnDataSet() As DataSet

        ' 新しいデータセットの生成
        Dim dataSet As New DataSet

        ' The factory supplies a DataSet with one table named KoyoukbnTbl. DataSet.Merge matches
        ' tables by name, so renaming it changes which table in the result data receives these
        ' rows.
        dataSet.Tables.Add("KoyoukbnTbl")

        Return dataSet

    End Function

    ''' <summary>項目名マスタ、月単位更新DACのSelect処理</summary>
    ''' 
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KoyouKbnID">雇用区分ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">Version</param>
    ''' <returns>項目名マスタの「DataSet」</returns>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update></update>
    ''' <History>2013/03/20 Create</History>
    Public Function SelectTitleNames(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal KoyouKbnID As String, _
                                ByVal GyomuDate As String, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) _
                                 As DataSet

        'パラメータコレクションクラスインスタンスの生成
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()

        ' Build SQL statement
        Dim sql As StringBuilder = New StringBuilder

        ' TOP 24 is applied after the ORDER BY on KoumokuLayoutID, so only the first 24 layout
        ' positions come back and any later ones are dropped without error.
        sql.Append(" SELECT TOP 24   ")
        sql.Append(" KintaiYukyuu.KoumokuName, ")
        sql.Append(" M_NkyKyuyoLayout.KoyouKbnID ")
        sql.Append(" FROM     M_NkyKyuyoLayout  ")
        sql.Append(" 	INNER JOIN  ")
        ' The derived table gathers item names from both item masters, limited to the office, the
        ' NaibuID and rows valid on the business date.
        sql.Append(" 		(SELECT ")
        sql.Append(" 			M_NkyKyuyoKintai.JimushoID, ")
        sql.Append(" 			M_NkyKyuyoKintai.NaibuID, ")
        sql.Append(" 			M_NkyKyuyoKintai.KoumokuID, ")
        sql.Append(" 			M_NkyKyuyoKintai.KoumokuName, ")
        sql.Append(" 			M_NkyKyuyoKintai.KoumokuKbn ")
        sql.Append(" 		FROM ")
        sql.Append(" 			M_NkyKyuyoKintai ")
        sql.Append(" 		WHERE ")
        sql.Append(" 			M_NkyKyuyoKintai.JimushoID = @JimushoID ")
        sql.Append(" 		AND M_NkyKyuyoKintai.NaibuID = @NaibuID ")
        sql.Append(" 		AND	@GyomuDate BETWEEN M_NkyKyuyoKintai.StartYmd AND M_NkyKyuyoKintai.EndYmd  ")
        ' UNION, unlike UNION ALL, drops rows that are identical in all five columns, so an item
        ' present with the same values in both masters yields one name.
        sql.Append(" 		UNION ")
        sql.Append(" 		SELECT ")
        sql.Append(" 			M_NkyKyuyoYuukyu.JimushoID, ")
        sql.Append(" 			M_NkyKyuyoYuukyu.NaibuID, ")
        sql.Append(" 			M_NkyKyuyoYuukyu.KoumokuID, ")
        sql.Append(" 			M_NkyKyuyoYuukyu.KoumokuName, ")
        sql.Append(" 			M_NkyKyuyoYuukyu.KoumokuKbn ")
        sql.Append(" 		FROM ")
        sql.Append(" 			M_NkyKyuyoYuukyu ")
        sql.Append(" 		WHERE ")
        sql.Append(" 			M_NkyKyuyoYuukyu.JimushoID = @JimushoID ")
        sql.Append(" 		AND M_NkyKyuyoYuukyu.NaibuID = @NaibuID  ")
        sql.Append(" 		AND	@GyomuDate BETWEEN M_NkyKyuyoYuukyu.StartYmd AND M_NkyKyuyoYuukyu.EndYmd  ")
        sql.Append(" 	) KintaiYukyuu ")
        ' A name attaches to a layout row only when the office, NaibuID, KoumokuID and KoumokuKbn
        ' all agree. Because this is an inner join, layout rows with no name in either master are
        ' left out.
        sql.Append(" 	ON      ")
        sql.Append(" 	M_NkyKyuyoLayout.JimushoID = KintaiYukyuu.JimushoID AND      ")
        sql.Append(" 	M_NkyKyuyoLayout.NaibuID = KintaiYukyuu.NaibuID AND      ")
        sql.Append(" 	M_NkyKyuyoLayout.KoumokuID = KintaiYukyuu.KoumokuID AND ")
        sql.Append(" 	M_NkyKyuyoLayout.KoumokuKbn = KintaiYukyuu.KoumokuKbn ")
        sql.Append(" WHERE      ")
        sql.Append(" 	M_NkyKyuyoLayout.JimushoID = @JimushoID AND      ")
        sql.Append(" 	M_NkyKyuyoLayout.NaibuID = @NaibuID AND ")
        sql.Append("     M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID AND ")
        sql.Append("     @GyomuDate BETWEEN M_NkyKyuyoLayout.StartYmd AND ")
        sql.Append("     M_NkyKyuyoLayout.EndYmd AND ")
        ' Only layout rows whose KoumokuKbn is the text '1' or '6' qualify. The same filter
        ' appears in the value query.
        sql.Append("     M_NkyKyuyoLayout.KoumokuKbn IN ('1' , '6') ")
        sql.Append(" ORDER BY      ")
        ' Layout order decides both the row order and which rows survive the TOP 24 cap.
        sql.Append(" 	M_NkyKyuyoLayout.KoumokuLayoutID ASC ")

        Dim sqlStr As String = sql.ToString()

        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        ' KoyouKbnID filters only the layout table; the item masters are selected by office,
        ' NaibuID and date alone.
        param.Add("@KoyouKbnID", KoyouKbnID)
        param.Add("@GyomuDate", GyomuDate)

        ' Same connection choice as the category query; the result DAC passes Nothing here too.
        If con Is Nothing Then
            'SQLの実行
            Return Me.ExecSelect(sqlStr, _
                                 param, _
                                 New GetDataSet(AddressOf GetTitleNamesDataSet), _
                                 DataVersion)
        Else
            'SQLの実行
            Return Me.ExecSelect(con, _
                                 trans, _
                                 sqlStr, _
                                 param, _
                                 New GetDataSet(AddressOf GetTitleNamesDataSet), _
                                 DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 項目名テーブルのカラムを結果として返す
    ''' </summary>
    ''' <returns>項目名マスタテーブルのカラム情報</returns>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update></update>
    ''' <History>2013/03/20 Create</History>
    Private Function GetTitleNamesDataSet() As DataSet

        ' 新しいデータセットの生成
        Dim dataSet As New DataSet

        ' Names the single result table TitleNamesTbl, the name that Merge into the result data
        ' matches on.
        dataSet.Tables.Add("TitleNamesTbl")

        Return dataSet

    End Function

    ''' <summary>月単位更新DACのSelect処理</summary>
    ''' 
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KoyouKbnID">雇用区分ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="Tsuki">月</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">Version</param>
    ''' <returns>月単位更新の「DataSet」</returns>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update></update>
    ''' <History>2013/03/20 Create</History>
    Public Function SelectShain(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal KoyouKbnID As String, _
                                ByVal GyomuDate As String, _
                                ByVal Tsuki As String, _
                                ByVal KanriID As String, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) _
                                 As DataSet

        'パラメータコレクションクラスインスタンスの生成
        Dim param As DacBase.ParameterCollection = New DacBase.ParameterCollection()

        ' Build SQL statement
        Dim sql As StringBuilder = New StringBuilder

        ' Uses the same layout filters, TOP 24 cap and KoumokuLayoutID order as the name query,
        ' but it joins values rather than names.
        sql.Append(" SELECT TOP 24     ")
        sql.Append(" T_NkyKyuyoMeisaiKintai.KoumokuSetteichi, ")
        sql.Append(" M_NkyKyuyoLayout.KoyouKbnID, ")
        sql.Append(" M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append(" M_NkyKyuyoLayout.KoumokuID, ")
        ' KanriID is echoed back as a column, so every row carries the requested ID even when no
        ' detail value exists for it.
        sql.Append(" @KanriID AS KanriID ")
        sql.Append(" FROM     M_NkyKyuyoLayout  ")
        ' LEFT OUTER JOIN keeps every qualifying layout row. Where no matching detail row exists,
        ' KoumokuSetteichi comes back NULL.
        sql.Append(" 	LEFT OUTER JOIN T_NkyKyuyoMeisaiKintai ON ")
        sql.Append(" 		M_NkyKyuyoLayout.JimushoID = T_NkyKyuyoMeisaiKintai.JimushoID AND      ")
        sql.Append(" 		M_NkyKyuyoLayout.NaibuID = T_NkyKyuyoMeisaiKintai.NaibuID AND      ")
        sql.Append(" 		M_NkyKyuyoLayout.KoumokuID = T_NkyKyuyoMeisaiKintai.KoumokuID AND ")
        sql.Append(" 		M_NkyKyuyoLayout.KoumokuKbn = T_NkyKyuyoMeisaiKintai.KoumokuKbn AND ")
        ' The KanriID, KoyouKbnID and Tsuki conditions sit in the ON clause. In the WHERE clause
        ' they would discard layout rows without a value and turn this into an inner join.
        sql.Append(" 		T_NkyKyuyoMeisaiKintai.KanriID = @KanriID AND ")
        sql.Append(" 		T_NkyKyuyoMeisaiKintai.KoyouKbnID = @KoyouKbnID AND ")
        sql.Append(" 		T_NkyKyuyoMeisaiKintai.Tsuki = @Tsuki ")
        sql.Append(" WHERE      ")
        sql.Append(" 	M_NkyKyuyoLayout.JimushoID = @JimushoID AND      ")
        sql.Append(" 	M_NkyKyuyoLayout.NaibuID = @NaibuID AND ")
        sql.Append("     M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID AND ")
        sql.Append("     @GyomuDate BETWEEN M_NkyKyuyoLayout.StartYmd AND ")
        sql.Append("     M_NkyKyuyoLayout.EndYmd AND ")
        sql.Append("     M_NkyKyuyoLayout.KoumokuKbn IN ('1' , '6')  ")
        sql.Append(" ORDER BY      ")
        sql.Append(" 	M_NkyKyuyoLayout.KoumokuLayoutID ASC ")

        Dim sqlStr As String = sql.ToString()

        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        ' Six parameters are bound. @KoyouKbnID is used both in the join and in the layout filter,
        ' so both sides see the same category.
        param.Add("@NaibuID", NaibuID)
        param.Add("@KoyouKbnID", KoyouKbnID)
        param.Add("@GyomuDate", GyomuDate)
        param.Add("@Tsuki", Tsuki)
        param.Add("@KanriID", KanriID)

        ' Same connection choice as the other queries; the rows end up in a table named by
        ' GetShainDataSet.
        If con Is Nothing Then
            'SQLの実行
            Return Me.ExecSelect(sqlStr, _
                                 param, _
                                 New GetDataSet(AddressOf GetShainDataSet), _
                                 DataVersion)
        Else
            'SQLの実行
            Return Me.ExecSelect(con, _
                                 trans, _
                                 sqlStr, _
                                 param, _
                                 New GetDataSet(AddressOf GetShainDataSet), _
                                 DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報テーブルのカラムを結果として返す
    ''' </summary>
    ''' <returns>社員情報テーブルのカラム情報</returns>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update></update>
    ''' <History>2013/03/20 Create</History>
    Private Function GetShainDataSet() As DataSet

        ' 新しいデータセットの生成
        Dim dataSet As New DataSet

        ' Names the single result table ShainTbl, which Merge into ShainProperty matches on.
        dataSet.Tables.Add("ShainTbl")

        Return dataSet

    End Function

End Class
