' Keeps M_NkyShainShoyoShikyubi rows for a JimushoID and NaibuID pair: SelectInfo, InsertInfo and
' DeleteInfo follow the INkyDac contract, while UpdateInfo replaces rows by key. UpdateInfo builds
' a temporary key table, deletes the matching database rows through it, drops it and then inserts
' the dataset's rows, so these steps must run in that order on one connection. InsertInfo sends
' one parameterised INSERT per row with a server time stamp. UpdateInfo instead stamps rows with
' the client's Now and passes the whole table to the DacBase dataset insert.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' Reads and writes M_NkyShainShoyoShikyubi by JimushoID and NaibuID. When con is Nothing, each
''' statement goes through the DacBase overload that takes no con or trans; UpdateInfo, whose
''' temp table needs one session, opens one connection of its own instead.
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShainShoyoShikyubiDac
    Inherits DacBase
    Implements INkyDac

#Region "変数定義"
#End Region


#Region "INkyDac プロパティ"
    ''' <summary>
    ''' TypeDataSetIdを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the typed dataset class that GetNkyShainShoyoShikyubiData creates;
            ' NkyShainShoyoShikyubiShainDac returns the same id.
            Return "NkyShainShoyoShikyubiData"
        End Get
    End Property
#End Region


    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        'パラメータクラス生成
        Dim prmCollection As New DacBase.ParameterCollection

        'SQL生成
        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyubi ")
        sql.Append("      ,ShikyubiKbn ")
        sql.Append("      ,InputFlg ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("      ,Genzeigaku ")
        sql.Append("  FROM M_NkyShainShoyoShikyubi ")
        ' There is no KanriID filter here, so every KanriID, Tsuki and Kai of the pair comes back,
        ' sorted by Tsuki and then Kai.
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append("  ORDER BY Tsuki, Kai ")
        Dim dataSql As String = sql.ToString()

        ' パラメータ-追加
        prmCollection.Add("@JimushoID", jimushoID)
        prmCollection.Add("@NaibuID", NaibuID)

        'SQL実行
        If con Is Nothing Then
            ' GetNkyShainShoyoShikyubiData supplies the typed, case-sensitive dataset the rows are
            ' returned in.
            Return ExecSelect(dataSql, prmCollection, New GetDataSet(AddressOf GetNkyShainShoyoShikyubiData), DataVersion)
        Else
            Return ExecSelect(con, trans, dataSql, prmCollection, New GetDataSet(AddressOf GetNkyShainShoyoShikyubiData), DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 入力された賞与支給日を保存する
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
        'パラメータクラス生成
        Dim prmCollection As New DacBase.ParameterCollection

        'SQL生成
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainShoyoShikyubi ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,Shikyubi ")
        sql.Append("           ,ShikyubiKbn ")
        sql.Append("           ,InputFlg ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime ")
        sql.Append("           ,Genzeigaku) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@KanriID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@StartYmd ")
        sql.Append("           ,@EndYmd ")
        sql.Append("           ,@Shikyubi ")
        sql.Append("           ,@ShikyubiKbn ")
        sql.Append("           ,@InputFlg ")
        sql.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime takes GETDATE() on the server here, while UpdateInfo stamps the client's
        ' Now, so the two write paths record time from different clocks.
        sql.Append("           ,GETDATE()")
        sql.Append("           ,@Genzeigaku) ")

        Dim dataSql As String = sql.ToString()

        ' パラメータ-追加
        prmCollection.Add("@JimushoID")
        ' The parameters are declared by name once and their values are overwritten for each row
        ' in the loop, which reuses the same SQL text.
        prmCollection.Add("@NaibuID")
        prmCollection.Add("@KanriID")
        prmCollection.Add("@Tsuki")
        prmCollection.Add("@Kai")
        prmCollection.Add("@StartYmd")
        prmCollection.Add("@EndYmd")
        prmCollection.Add("@Shikyubi")
        prmCollection.Add("@ShikyubiKbn")
        prmCollection.Add("@InputFlg")
        prmCollection.Add("@LastUpdateUserID")
        prmCollection.Add("@Genzeigaku")

        Dim sum As Integer = 0
        ' ds must hold a table named M_NkyShainShoyoShikyubi, or Tables returns Nothing and the
        ' loop throws; each row is sent as a separate INSERT.
        For Each row As DataRow In ds.Tables("M_NkyShainShoyoShikyubi").Rows
            prmCollection("@JimushoID").Value = row("JimushoID")
            prmCollection("@NaibuID").Value = row("NaibuID")
            prmCollection("@KanriID").Value = row("KanriID")
            prmCollection("@Tsuki").Value = row("Tsuki")
            prmCollection("@Kai").Value = row("Kai")
            prmCollection("@StartYmd").Value = row("StartYmd")
            prmCollection("@EndYmd").Value = row("EndYmd")
            prmCollection("@Shikyubi").Value = row("Shikyubi")
            prmCollection("@ShikyubiKbn").Value = row("ShikyubiKbn")
            prmCollection("@InputFlg").Value = row("InputFlg")
            ' LastUpdateUserID comes from the UserID argument, not the row, and is the empty
            ' string when the caller passes none.
            prmCollection("@LastUpdateUserID").Value = UserID
            prmCollection("@Genzeigaku").Value = row("Genzeigaku")

            If con Is Nothing Then
                ' sum totals the per-row results, e.g. two rows reporting 1 each return 2; an
                ' empty table returns 0 with no statement run.
                sum += ExecInsert(dataSql, prmCollection, DataVersion)
            Else
                sum += ExecInsert(con, trans, dataSql, prmCollection, DataVersion)
            End If
        Next

        Return sum
    End Function

    ''' <summary>
    ''' 事業所IDと内部IDを指定して、削除を行う
    ''' </summary>
    ''' <param name="JimushoID">削除対象の事業所ID</param>
    ''' <param name="NaibuID">削除対象の内部ID</param>
    ''' <returns>削除成功した数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim prmCollection As New DacBase.ParameterCollection
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyShainShoyoShikyubi " '社員別賞与支給日の削除
        ' Clears every KanriID, Tsuki and Kai of the pair; the delete narrowed to one KanriID is
        ' in NkyShainShoyoShikyubiShainDac.
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

        prmCollection.Add("@JimushoID", JimushoID)
        prmCollection.Add("@NaibuID", NaibuID)

        ' sumCount starts at 0 and receives exactly one ExecDelete result, so the method returns
        ' that count unchanged.
        Dim sumCount As Integer = 0
        'SQL実行
        If con Is Nothing Then
            sumCount += ExecDelete(sql, prmCollection, DataVersion)
        Else
            sumCount += ExecDelete(con, trans, sql, prmCollection, DataVersion)
        End If
        Return sumCount
    End Function


    ''' <summary>
    ''' 賞与支給日情報を更新する
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer
        ' The temp table below lives only in one session, so without the caller's connection
        ' every step runs on one connection of its own.
        If con Is Nothing Then
            ' The lambda re-enters UpdateInfo with ownCon and trans set to Nothing, so the second
            ' pass skips this branch as long as ownCon is not Nothing, and every statement below
            ' shares that connection.
            Return OnOwnConnection(Function(ownCon) UpdateInfo(ds, ownCon, Nothing, dataVersion, userID))
        End If
        '一時テーブル作成SQL
        Dim createSql As New StringBuilder(2000)
        ' SELECT TOP 0 ... INTO copies the six key columns' types from the real table into a new
        ' session-scoped table with no rows. This fails if a table with that name already exists
        ' on the connection; the DROP further down removes it on the normal path.
        createSql.Append("SELECT TOP 0 JimushoID, NaibuID, KanriID, Tsuki, Kai, StartYmd ")
        createSql.Append("INTO #deleteNkyShainShoyoShikyubi ")
        createSql.Append("FROM M_NkyShainShoyoShikyubi ")

        '削除対象キーのテーブル作成
        Dim createTrans As New DataSet
        ' Keys are taken from DefaultView, so a RowFilter or RowStateFilter on it narrows which
        ' keys are deleted, while the final insert takes the whole table. By default, rows in the
        ' Deleted state are left out, and distinct is False, so duplicate keys are copied as they
        ' are. The temp table is created next and these key rows are written into it, in that
        ' order.
        createTrans.Tables.Add(ds.Tables("M_NkyShainShoyoShikyubi").DefaultView.ToTable("deleteTable", False, "JimushoID", "NaibuID", "KanriID", "Tsuki", "Kai", "StartYmd"))

        '一時テーブル作成
        ExecScalar(con, trans, createSql.ToString, New DacBase.ParameterCollection, dataVersion)

        '削除対象キーを一時テーブルに保存
        ExecInsert(createTrans, "deleteTable", "#deleteNkyShainShoyoShikyubi", con, trans, 0)

        'テーブル内のデータを削除するSQL生成
        Dim deleteSql As New StringBuilder()
        ' A stored row is deleted only when all six columns (JimushoID, NaibuID, KanriID, Tsuki,
        ' Kai and StartYmd) equal some temp row. For example, a dataset row with KanriID 2, Tsuki
        ' 12 and Kai 1 removes the stored row with those values and the same pair and StartYmd,
        ' but not one with Kai 2. A NULL in any key column never compares equal, so such rows
        ' stay.
        deleteSql.Append("DELETE FROM M_NkyShainShoyoShikyubi ")
        deleteSql.Append("WHERE ")
        deleteSql.Append("EXISTS ")
        deleteSql.Append("( ")
        deleteSql.Append(" SELECT * FROM #deleteNkyShainShoyoShikyubi ")
        deleteSql.Append(" WHERE M_NkyShainShoyoShikyubi.JimushoID = #deleteNkyShainShoyoShikyubi.JimushoID ")
        deleteSql.Append(" AND   M_NkyShainShoyoShikyubi.NaibuID = #deleteNkyShainShoyoShikyubi.NaibuID ")
        deleteSql.Append(" AND   M_NkyShainShoyoShikyubi.KanriID = #deleteNkyShainShoyoShikyubi.KanriID ")
        deleteSql.Append(" AND   M_NkyShainShoyoShikyubi.Tsuki = #deleteNkyShainShoyoShikyubi.Tsuki ")
        deleteSql.Append(" AND   M_NkyShainShoyoShikyubi.Kai = #deleteNkyShainShoyoShikyubi.Kai ")
        deleteSql.Append(" AND   M_NkyShainShoyoShikyubi.StartYmd = #deleteNkyShainShoyoShikyubi.StartYmd ")
        deleteSql.Append(") ")
        ' The delete runs before the final insert, so keys sent again replace their stored rows
        ' instead of being added a second time.
        ExecDelete(con, trans, deleteSql.ToString, New DacBase.ParameterCollection, dataVersion)

        '一時テーブル削除
        ExecScalar(con, trans, "DROP TABLE #deleteNkyShainShoyoShikyubi ", New DacBase.ParameterCollection, dataVersion)

        '更新日時、更新者を設定
        For Each insRow As DataRow In ds.Tables("M_NkyShainShoyoShikyubi").Rows
            ' Every row of the caller's dataset is stamped in place and keeps the new
            ' LastUpdateUserID and Now values after the call; the table is then inserted whole,
            ' and the method returns that insert's result.
            insRow.Item("LastUpdateUserID") = userID
            insRow.Item("LastUpdateTime") = Now
        Next

        'データをインサート
        Return ExecInsert(ds, "M_NkyShainShoyoShikyubi", "M_NkyShainShoyoShikyubi", con, trans, dataVersion)
    End Function

#Region "　データセットを取得する関数群(タブ別) "
    ''' <summary>
    ''' データセットを取得するデリゲートメソッド
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNkyShainShoyoShikyubiData() As DataSet
        Dim ds As New NkyShainShoyoShikyubiData
        ' CaseSensitive = True makes string comparisons in the returned dataset distinguish case.
        ds.CaseSensitive = True
        Return ds
    End Function

#End Region

End Class
