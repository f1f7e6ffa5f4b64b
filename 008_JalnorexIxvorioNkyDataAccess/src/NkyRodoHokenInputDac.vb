' Reads, inserts and deletes rows of T_NkyRodoHokenSantei keyed by JimushoID and NaibuID, and runs
' grouped count-and-sum queries over T_NkyKyuyoMeisai and T_NkyShoyoMeisai. Every public method
' builds its SQL text and a ParameterCollection, then hands both to the inherited ExecSelect,
' ExecInsert or ExecDelete. When con is Nothing, the overload without a connection is called.
' Otherwise the caller's connection and transaction are passed through, so several calls can share
' one transaction. Each SELECT names a private function that builds a DataSet holding one empty
' table, and that function decides the table name the query is bound to.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

''' -----------------------------------------------------------------------------
''' Project	 : NkyRodoHokenInputDac
''' Class	 : NkyRodoHokenInputDac
''' -----------------------------------------------------------------------------
''' <summary>
''' [クラスの機能]
''' NkyRodoHokenInputデータアクセス
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
<ClassVersion("11.3.0")> _
Public Class NkyRodoHokenInputDac
    Inherits DacBase
    Implements INkyDac

#Region " プロパティ "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' DataSetID取得プロパティ
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Reports the data class name NkyRodoHokenSanteiData, the same type SelectInfo passes
            ' to GetSelectSQL, rather than the table name T_NkyRodoHokenSantei used in the SQL and
            ' the DataSet.
            Return "NkyRodoHokenSanteiData"
        End Get
    End Property

#End Region

#Region " メソッド "

#Region " SELECT処理 "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo(jimushoID As String, _
                               naibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        Dim sqlCmd As StringBuilder
        Dim prmCol As ParameterCollection
        sqlCmd = New StringBuilder
        prmCol = New Framework.DataAccess.DacBase.ParameterCollection

        ' The key values go into prmCol before GetSelectSQL runs, because that base method
        ' receives the filled collection along with the data class and table name.
        prmCol.Add("@JimushoID", jimushoID)
        prmCol.Add("@NaibuID", naibuID)

        ' GetSelectSQL builds the SELECT for T_NkyRodoHokenSantei from a fresh
        ' NkyRodoHokenSanteiData instance and the two key parameters; the ORDER BY clause below is
        ' appended to whatever text it returns.
        sqlCmd.Append(Me.GetSelectSQL(New NkyRodoHokenSanteiData, prmCol, "T_NkyRodoHokenSantei"))
        sqlCmd.Append("ORDER BY JimushoID, NaibuID")
        Dim sql As String = sqlCmd.ToString
        ' Without a connection the base class runs the query on its own. With one, the query goes
        ' through the caller's connection and trans, which may itself be Nothing.
        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenSantei, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenSantei, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback passed by AddressOf to ExecSelect. It returns a new DataSet whose only table is
    ''' named T_NkyRodoHokenSantei, matching the table the SQL reads.
    ''' </summary>
    Private Function GetNkyRodoHokenSantei() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("T_NkyRodoHokenSantei")
        Return ds
    End Function

#End Region

#Region " INSERT処理 "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' INSERT処理
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <remarks>
    ''' INSERT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
        Dim prmCol As DacBase.ParameterCollection
        Dim sqlCmd As String
        Dim columns As ArrayList
        Dim column As String
        Dim rowCnt As Integer

        ' One ParameterCollection is built once and reused for every row; only the parameter
        ' values change from row to row.
        prmCol = New DacBase.ParameterCollection
        ' GetInsertSQL derives the INSERT statement from ds and the table name, so the columns
        ' present in ds decide what is written.
        sqlCmd = GetInsertSQL(ds, "T_NkyRodoHokenSantei")
        ' The column list holds parameter names with an @ prefix. This is why the loops below
        ' compare against @-names and strip the @ to reach the DataRow column.
        columns = GetColumnInfos(ds, False, "T_NkyRodoHokenSantei")

        'パラメータ登録
        For Each column In columns
            ' The test is made on upper case, so @LastUpdateTime in any casing is kept out of the
            ' collection and gets no value bound from this code.
            If column.ToUpper <> "@LASTUPDATETIME" Then
                prmCol.Add(column)
            End If
        Next

        ' rowCnt adds up what ExecInsert returns for each row. An empty table leaves it at 0 and
        ' runs no statement.
        rowCnt = 0

        ' The table is looked up by name. A DataSet without T_NkyRodoHokenSantei makes the indexer
        ' return Nothing, and .Rows then throws.
        For Each dr As DataRow In ds.Tables("T_NkyRodoHokenSantei").Rows
            For Each column In columns
                ' Every row gets the same UserID for the last-update user, whatever the row itself
                ' holds in that column.
                If column.ToUpper = "@LASTUPDATEUSERID" Then
                    prmCol(column).Value = UserID
                ElseIf column.ToUpper = "@LASTUPDATETIME" Then
                    'SQLに任せる
                Else
                    ' Replace removes every @ in the name. The DataRow indexer throws if the table
                    ' has no column of that name, and a DBNull in the row is passed on as the
                    ' parameter value.
                    prmCol(column).Value = dr(column.Replace("@", ""))
                End If
            Next

            ' Each row is inserted by its own call. With con set, all rows go through the caller's
            ' transaction, so rows already inserted stay subject to that transaction if a later
            ' row fails.
            If con Is Nothing Then
                rowCnt += ExecInsert(sqlCmd, prmCol, DataVersion)
            Else
                rowCnt += ExecInsert(con, trans, sqlCmd, prmCol, DataVersion)
            End If
        Next

        ' The total is the sum of the per-row results reported by ExecInsert, not a count of rows
        ' in the table.
        Return rowCnt
    End Function

#End Region

#Region " DELETE処理 "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' DELETE処理
    ''' </summary>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' DELETE処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function DeleteInfo(jimushoID As String, _
                               naibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        ' Removes every T_NkyRodoHokenSantei row whose JimushoID and NaibuID both match. The
        ' return value is whatever ExecDelete reports.
        Dim prmCol As New ParameterCollection
        Dim sqlCmd As String = ""
        sqlCmd &= "DELETE FROM T_NkyRodoHokenSantei "
        ' Both conditions are bound as parameters below. Nothing else narrows the delete, so all
        ' rows for the key pair are removed at once.
        sqlCmd &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        prmCol.Add("@JimushoID", jimushoID)
        prmCol.Add("@NaibuID", naibuID)

        ' Passing con and trans lets a caller delete a key's rows and then write new ones with
        ' InsertInfo inside one transaction.
        If con Is Nothing Then
            Return ExecDelete(sqlCmd, prmCol, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlCmd, prmCol, DataVersion)
        End If
    End Function

#End Region


    ' 2010.01.22 注意 ↓
    ' 下記以降の処理は、画面の仕様上の日付での抽出を行っているため、
    ' URを適用しようとするとおかしくなってしまう恐れがあります。
    ' URを適用する場合は確認をお願いします。

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="ZennenNaibuID">(累計額)実在庁内部ID</param>
    ''' <param name="zennenFromTsuki">(累計額)年度開始月</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo3(ByVal JimushoID As String, _
                                ByVal ZennenNaibuID As Integer, _
                                ByVal zennenFromTsuki As Integer, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Counts rows and sums ChinginShukeiTaisho in T_NkyKyuyoMeisai for one JimushoID and the
        ' NaibuID passed as ZennenNaibuID. It covers Tsuki from zennenFromTsuki through 12, with
        ' Kai 1.
        Dim prmCol As New ParameterCollection

        Dim sqlCmd_GetNkyRodoHokenSantei As New StringBuilder
        sqlCmd_GetNkyRodoHokenSantei.Append("SELECT ")
        sqlCmd_GetNkyRodoHokenSantei.Append(" Tsuki , ")
        sqlCmd_GetNkyRodoHokenSantei.Append("	Kai , ")
        sqlCmd_GetNkyRodoHokenSantei.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHokenSantei.Append("	SUM(ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHokenSantei.Append("	RodoHokenKbn ")
        sqlCmd_GetNkyRodoHokenSantei.Append("FROM T_NkyKyuyoMeisai ")
        sqlCmd_GetNkyRodoHokenSantei.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
        ' With zennenFromTsuki 4, the range is Tsuki 4 to 12. A value above 12 makes BETWEEN empty
        ' and the table has no rows. SelectInfo5 reads the other end, Tsuki 1 to tonenToTsuki.
        sqlCmd_GetNkyRodoHokenSantei.Append("	  AND Tsuki BETWEEN @ZennenFromTsuki AND 12 AND Kai = 1 ")
        ' Only rows with RosaiHokenKbn 1 and a positive ChinginShukeiTaisho are counted, so rows
        ' with zero or negative amounts affect neither Count nor the sum.
        sqlCmd_GetNkyRodoHokenSantei.Append("	  AND RosaiHokenKbn = 1 AND 0 < ChinginShukeiTaisho ")
        ' Gives one output row per distinct Tsuki, Kai and RodoHokenKbn. Since Kai is fixed at 1,
        ' this amounts to one row per Tsuki and RodoHokenKbn pair.
        sqlCmd_GetNkyRodoHokenSantei.Append("group by  Tsuki , ")
        sqlCmd_GetNkyRodoHokenSantei.Append("          Kai , ")
        sqlCmd_GetNkyRodoHokenSantei.Append("	         RodoHokenKbn ")

        Dim sql As String = sqlCmd_GetNkyRodoHokenSantei.ToString
        prmCol.Add("@JimushoID", JimushoID)
        ' The @NaibuID placeholder receives ZennenNaibuID here, so the caller chooses which
        ' NaibuID the range is read from.
        prmCol.Add("@NaibuID", ZennenNaibuID)
        prmCol.Add("@ZennenFromTsuki", zennenFromTsuki)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput3, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput3, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo3. Each SELECT in this class uses its own table name, here
    ''' NkyRodoHokenInputTbl3.
    ''' </summary>
    Private Function GetNkyRodoHokenInput3() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl3")
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="FromLastJigyoNendo">開始業務日付</param>
    ''' <param name="ToLastJigyoNendo">終了業務日付</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo4(ByVal JimushoID As String, _
                                ByVal ZennenNaibuID As Integer, _
                                ByVal FromLastJigyoNendo As String, _
                                ByVal ToLastJigyoNendo As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Same aggregate as SelectInfo3, but it reads T_NkyShoyoMeisai and filters by Shikyubi
        ' between two string bounds instead of by a Tsuki range.
        Dim prmCol As New ParameterCollection
        Dim sqlCmd_GetNkyRodoHoke2 As New StringBuilder
        sqlCmd_GetNkyRodoHoke2.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke2.Append("	Tsuki , ")
        sqlCmd_GetNkyRodoHoke2.Append("	Kai , ")
        sqlCmd_GetNkyRodoHoke2.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHoke2.Append("	SUM(ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke2.Append("	RodoHokenKbn ")
        sqlCmd_GetNkyRodoHoke2.Append("FROM T_NkyShoyoMeisai ")
        sqlCmd_GetNkyRodoHoke2.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
        ' Both bounds are inclusive. They are bound as parameters and compared with Shikyubi in
        ' SQL, so they must be values the server can compare with that column.
        sqlCmd_GetNkyRodoHoke2.Append("	  AND Shikyubi BETWEEN @FromLastJigyoNendo AND @ToLastJigyoNendo ")
        ' Only rows with Tsuki 0 are read. Every output row therefore has Tsuki 0, and grouping
        ' splits them only by Kai and RodoHokenKbn.
        sqlCmd_GetNkyRodoHoke2.Append("	  AND Tsuki = 0 ")
        ' Unlike the T_NkyKyuyoMeisai queries, no positive-amount condition applies, so rows with
        ' a ChinginShukeiTaisho of 0 still add to Count.
        sqlCmd_GetNkyRodoHoke2.Append("   AND RosaiHokenKbn = 1 ")
        sqlCmd_GetNkyRodoHoke2.Append("group by Tsuki, ")
        sqlCmd_GetNkyRodoHoke2.Append("         Kai, ")
        sqlCmd_GetNkyRodoHoke2.Append("         RodoHokenKbn ")

        Dim sql As String = sqlCmd_GetNkyRodoHoke2.ToString
        prmCol.Add("@JimushoID", JimushoID)
        ' As in SelectInfo3, ZennenNaibuID fills @NaibuID.
        prmCol.Add("@NaibuID", ZennenNaibuID)
        prmCol.Add("@FromLastJigyoNendo", FromLastJigyoNendo)
        prmCol.Add("@ToLastJigyoNendo", ToLastJigyoNendo)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput4, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput4, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo4, which gives the result table the name NkyRodoHokenInputTbl4.
    ''' </summary>
    Private Function GetNkyRodoHokenInput4() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl4")
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="tonenToTsuki">(当年)年度開始月</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo5(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal tonenToTsuki As Integer, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Mirror of SelectInfo3 for the low end of Tsuki. It reads T_NkyKyuyoMeisai rows with
        ' Tsuki from 1 through tonenToTsuki, using the caller's own NaibuID.
        Dim prmCol As New ParameterCollection

        Dim sqlCmd_GetNkyRodoHoke3 As New StringBuilder
        sqlCmd_GetNkyRodoHoke3.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke3.Append(" Tsuki , ")
        sqlCmd_GetNkyRodoHoke3.Append(" Kai , ")
        sqlCmd_GetNkyRodoHoke3.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHoke3.Append("	SUM(ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke3.Append("	RodoHokenKbn ")
        sqlCmd_GetNkyRodoHoke3.Append("FROM T_NkyKyuyoMeisai ")
        sqlCmd_GetNkyRodoHoke3.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
        ' With tonenToTsuki 3, only Tsuki 1 to 3 are read, and 0 or less yields no rows. Together
        ' with SelectInfo3 at zennenFromTsuki 4, each Tsuki value from 1 to 12 falls in exactly
        ' one of the two ranges.
        sqlCmd_GetNkyRodoHoke3.Append("	  AND Tsuki BETWEEN 1 AND @TonenToTsuki AND Kai = 1 ")
        ' Same RosaiHokenKbn and positive-amount filter as SelectInfo3, so the two results are
        ' filtered alike.
        sqlCmd_GetNkyRodoHoke3.Append("	  AND RosaiHokenKbn = 1 AND 0 < ChinginShukeiTaisho ")
        sqlCmd_GetNkyRodoHoke3.Append("group by Tsuki, ")
        sqlCmd_GetNkyRodoHoke3.Append("         Kai, ")
        sqlCmd_GetNkyRodoHoke3.Append("         RodoHokenKbn ")

        Dim sql As String = sqlCmd_GetNkyRodoHoke3.ToString
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)
        prmCol.Add("@TonenToTsuki", tonenToTsuki)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput5, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput5, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo5, which gives the result table the name NkyRodoHokenInputTbl5.
    ''' </summary>
    Private Function GetNkyRodoHokenInput5() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl5")
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="FromJigyoNendo">開始業務日付</param>
    ''' <param name="ToJigyoNendo">終了業務日付</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo6(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal FromJigyoNendo As String, _
                                ByVal ToJigyoNendo As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Counterpart of SelectInfo4 that takes NaibuID directly and the Shikyubi bounds from
        ' FromJigyoNendo and ToJigyoNendo. The SQL shape is otherwise identical.
        Dim prmCol As New ParameterCollection

        Dim sqlCmd_GetNkyRodoHoke4 As New StringBuilder
        sqlCmd_GetNkyRodoHoke4.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke4.Append("	Tsuki , ")
        sqlCmd_GetNkyRodoHoke4.Append("	Kai , ")
        sqlCmd_GetNkyRodoHoke4.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHoke4.Append("	SUM(ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke4.Append("	RodoHokenKbn ")
        sqlCmd_GetNkyRodoHoke4.Append("FROM T_NkyShoyoMeisai ")
        sqlCmd_GetNkyRodoHoke4.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
        ' The range is inclusive. If FromJigyoNendo is later than ToJigyoNendo, BETWEEN matches
        ' nothing and an empty table comes back.
        sqlCmd_GetNkyRodoHoke4.Append("	  AND Shikyubi BETWEEN @FromJigyoNendo AND @ToJigyoNendo ")
        sqlCmd_GetNkyRodoHoke4.Append("	  AND Tsuki = 0 ")
        ' There is no amount condition here, so negative ChinginShukeiTaisho values lower the sum,
        ' and zero values still add to Count.
        sqlCmd_GetNkyRodoHoke4.Append("   AND RosaiHokenKbn = 1 ")
        sqlCmd_GetNkyRodoHoke4.Append("group by Tsuki, ")
        sqlCmd_GetNkyRodoHoke4.Append("         Kai, ")
        sqlCmd_GetNkyRodoHoke4.Append("         RodoHokenKbn ")

        Dim sql As String = sqlCmd_GetNkyRodoHoke4.ToString
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)
        prmCol.Add("@FromJigyoNendo", FromJigyoNendo)
        prmCol.Add("@ToJigyoNendo", ToJigyoNendo)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput6, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput6, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo6, which gives the result table the name NkyRodoHokenInputTbl6.
    ''' </summary>
    Private Function GetNkyRodoHokenInput6() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl6")
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="FromLastJigyoNendo">開始業務日付</param>
    ''' <param name="ZennenNaibuID">(累計額)実在庁内部ID</param>
    ''' <param name="zennenFromTsuki">(累計額)年度開始月</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo7(ByVal GyomuDate As String, _
                                ByVal JimushoID As String, _
                                ByVal ZennenNaibuID As Integer, _
                                ByVal FromLastJigyoNendo As String, _
                                ByVal zennenFromTsuki As Integer, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Extends SelectInfo3 with master-table joins. It reads the same T_NkyKyuyoMeisai Tsuki
        ' range, but filters on KoyoHokenKbn instead of RosaiHokenKbn, gates rows on
        ' KoyouShutokuYmd and splits results by a computed Sei64Kbn flag.
        Dim prmCol As New ParameterCollection

        Dim sqlCmd_GetNkyRodoHoke5 As New StringBuilder
        sqlCmd_GetNkyRodoHoke5.Append("SELECT ")
        ' The outer query groups the rows of derived table Z, so Count is one per A row that
        ' survived every join and filter inside Z.
        sqlCmd_GetNkyRodoHoke5.Append("	Z.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke5.Append("	Z.Kai  AS  Kai , ")
        sqlCmd_GetNkyRodoHoke5.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHoke5.Append("	SUM(Z.ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke5.Append("	Z.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke5.Append("	Z.Sei64Kbn AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke5.Append("FROM( ")
        sqlCmd_GetNkyRodoHoke5.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke5.Append("	A.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke5.Append("	A.Kai  AS  Kai , ")
        ' KanriID is carried into Z under the alias KairiID, but it is neither grouped nor summed,
        ' so it has no effect on the output.
        sqlCmd_GetNkyRodoHoke5.Append("	A.kanriID AS KairiID , ")
        sqlCmd_GetNkyRodoHoke5.Append("	A.ChinginShukeiTaisho AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke5.Append(" A.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke5.Append("	B.Sei64Kbn AS  Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke5.Append("FROM T_NkyKyuyoMeisai A ")
        sqlCmd_GetNkyRodoHoke5.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke5.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				KanriID , ")
        ' Sei64Kbn is 1 when Birthday plus 64 years, less one day, falls strictly before
        ' @FromLastJigyoNendo. Otherwise it is 0, including for a NULL Birthday, whose comparison
        ' is unknown. A shifted day equal to the parameter also gives 0.
        sqlCmd_GetNkyRodoHoke5.Append("	CASE WHEN DATEADD(day, -1, DATEADD(year, 64, Birthday)) < @FromLastJigyoNendo THEN 1 ")
        sqlCmd_GetNkyRodoHoke5.Append("           ELSE 0 END AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke5.Append("				FROM M_NkyShainInfo ")
        ' Only the M_NkyShainInfo version whose StartYmd to EndYmd span contains @GyomuDate is
        ' joined. An A row with no such version is dropped by the INNER JOIN, and two overlapping
        ' versions would count it twice.
        sqlCmd_GetNkyRodoHoke5.Append("				WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) B ")
        sqlCmd_GetNkyRodoHoke5.Append("ON A.JimushoID = B.JimushoID ")
        sqlCmd_GetNkyRodoHoke5.Append("AND A.NaibuID = B.NaibuID ")
        sqlCmd_GetNkyRodoHoke5.Append("AND A.KanriID = B.KanriID ")
        ' The LEFT JOIN keeps A rows that have no current M_NkyShainHoken version. Their
        ' KoyouShutokuYmd is NULL, so they pass the date gate below.
        sqlCmd_GetNkyRodoHoke5.Append("LEFT JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke5.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				KanriID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				YakushokuKbn, ")
        sqlCmd_GetNkyRodoHoke5.Append("				KoyouShutokuYmd, ")
        sqlCmd_GetNkyRodoHoke5.Append("				KoyouSoshitsuYmd ")
        sqlCmd_GetNkyRodoHoke5.Append("				FROM M_NkyShainHoken ")
        ' YakushokuKbn and KoyouSoshitsuYmd are selected into E, but only KoyouShutokuYmd is used
        ' later in this query.
        sqlCmd_GetNkyRodoHoke5.Append("				WHERE @GyomuDate BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd) E ")
        sqlCmd_GetNkyRodoHoke5.Append("ON  A.JimushoID = E.JimushoID ")
        sqlCmd_GetNkyRodoHoke5.Append("AND A.NaibuID = E.NaibuID ")
        sqlCmd_GetNkyRodoHoke5.Append("AND A.KanriID = E.KanriID ")
        ' F is joined on JimushoID and NaibuID only and supplies KyuyoShimebi, KyuyoShiharaiKbn
        ' and KyuyoShiharaibi. A rows are lost when no F version covers @GyomuDate, and repeated
        ' when more than one does.
        sqlCmd_GetNkyRodoHoke5.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke5.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				KyuyoShimebi, ")
        sqlCmd_GetNkyRodoHoke5.Append("				KyuyoShiharaiKbn, ")
        sqlCmd_GetNkyRodoHoke5.Append("				KyuyoShiharaibi FROM M_NkyBasicInfo ")
        sqlCmd_GetNkyRodoHoke5.Append("				WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) F ")
        sqlCmd_GetNkyRodoHoke5.Append("ON  A.JimushoID = F.JimushoID ")
        sqlCmd_GetNkyRodoHoke5.Append("AND A.NaibuID = F.NaibuID ")
        ' G supplies a Shikyubi per JimushoID and NaibuID from the M_NkyKyuyoShikyubi row with
        ' ShikyuKbnID 0, Tsuki 1 and Kai 1 valid on @GyomuDate. Its month selects the branch of
        ' the date gate.
        sqlCmd_GetNkyRodoHoke5.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke5.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				Shikyubi FROM M_NkyKyuyoShikyubi ")
        sqlCmd_GetNkyRodoHoke5.Append("				WHERE ShikyuKbnID = 0 ")
        sqlCmd_GetNkyRodoHoke5.Append("				AND Tsuki = 1 ")
        sqlCmd_GetNkyRodoHoke5.Append("				AND Kai = 1 ")
        sqlCmd_GetNkyRodoHoke5.Append("				AND @GyomuDate BETWEEN StartYmd AND EndYmd) G ")
        sqlCmd_GetNkyRodoHoke5.Append("ON  A.JimushoID = G.JimushoID ")
        sqlCmd_GetNkyRodoHoke5.Append("AND A.NaibuID = G.NaibuID ")
        sqlCmd_GetNkyRodoHoke5.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke5.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke5.Append("				FromJigyoNendo FROM M_CmmKomonsakiShoriKbn ")
        ' H has no date filter and contributes FromJigyoNendo for SubSystemID 'Nky'. Only its year
        ' is used, in the first branch of the date gate.
        sqlCmd_GetNkyRodoHoke5.Append("				WHERE SubSystemID = 'Nky' ) H ")
        sqlCmd_GetNkyRodoHoke5.Append("ON  A.JimushoID = H.JimushoID ")
        sqlCmd_GetNkyRodoHoke5.Append("AND A.NaibuID = H.NaibuID ")
        ' @NaibuID is bound from ZennenNaibuID, as in SelectInfo3.
        sqlCmd_GetNkyRodoHoke5.Append("WHERE A.JimushoID = @JimushoID AND A.NaibuID = @NaibuID ")
        ' The Tsuki range matches SelectInfo3, so zennenFromTsuki 4 reads Tsuki 4 through 12 with
        ' Kai 1.
        sqlCmd_GetNkyRodoHoke5.Append("	  AND A.Tsuki BETWEEN @ZennenFromTsuki AND '12' AND A.Kai = '1' ")
        ' Date gate: a row passes when E has no KoyouShutokuYmd, or when one of two branches
        ' holds. The branch depends on whether G's Shikyubi is in month 2 with a KyuyoShiharaibi
        ' of 1 to 29.
        sqlCmd_GetNkyRodoHoke5.Append("   AND (E.KoyouShutokuYmd IS NULL OR ")
        ' First branch. A NULL KyuyoShiharaibi becomes 0 through ISNULL, fails the 1 to 29 test,
        ' and so leads to the second branch.
        sqlCmd_GetNkyRodoHoke5.Append("        (MONTH(G.Shikyubi) = 2 AND ISNULL(F.KyuyoShiharaibi, 0) BETWEEN 1 AND 29 ")
        ' KoyouShutokuYmd is turned into a yyyymmdd integer (year times 10000, plus month times
        ' 100, plus day), so two dates compare as plain numbers.
        sqlCmd_GetNkyRodoHoke5.Append("         AND DATEPART(yyyy, E.KoyouShutokuYmd) * 10000 + DATEPART(mm, E.KoyouShutokuYmd) * 100 + DATEPART(dd, E.KoyouShutokuYmd) ")
        sqlCmd_GetNkyRodoHoke5.Append("                 <= DATEPART(yyyy, H.FromJigyoNendo) * 10000 ")
        ' The limit puts the year of H.FromJigyoNendo in front of A.Tsuki as the month. Year Y
        ' with Tsuki 5 and KyuyoShimebi 20 gives Y*10000 + 520.
        sqlCmd_GetNkyRodoHoke5.Append("                     +  A.Tsuki * 100 ")
        ' A NULL KyuyoShimebi falls back to the day of A.Shikyubi for the day part of the limit.
        sqlCmd_GetNkyRodoHoke5.Append("                     + ISNULL(F.KyuyoShimebi, DATEPART(dd, A.Shikyubi))) ")
        ' The second branch is the exact negation of the first condition, then split by
        ' KyuyoShiharaiKbn. A KyuyoShiharaiKbn other than '0' or '1', or a NULL G.Shikyubi, fails
        ' both branches unless KoyouShutokuYmd is NULL.
        sqlCmd_GetNkyRodoHoke5.Append("        OR (NOT (MONTH(G.Shikyubi) = 2 AND ISNULL(F.KyuyoShiharaibi, 0) BETWEEN 1 AND 29) AND ")
        ' KyuyoShiharaiKbn '0' builds the limit from the year of A.Shikyubi, month A.Tsuki, and
        ' day KyuyoShimebi (or the Shikyubi day).
        sqlCmd_GetNkyRodoHoke5.Append("         (F.KyuyoShiharaiKbn = '0' ")
        sqlCmd_GetNkyRodoHoke5.Append("             AND DATEPART(yyyy, E.KoyouShutokuYmd) * 10000 + DATEPART(mm, E.KoyouShutokuYmd) * 100 + DATEPART(dd, E.KoyouShutokuYmd) ")
        sqlCmd_GetNkyRodoHoke5.Append("                 <= DATEPART(yyyy, A.Shikyubi) * 10000 ")
        sqlCmd_GetNkyRodoHoke5.Append("                     + A.Tsuki * 100 ")
        sqlCmd_GetNkyRodoHoke5.Append("                     + ISNULL(F.KyuyoShimebi, DATEPART(dd, A.Shikyubi)) ")
        ' KyuyoShiharaiKbn '1' builds the limit from the month before A.Tsuki, wrapping into the
        ' previous year when Tsuki is 1.
        sqlCmd_GetNkyRodoHoke5.Append("          OR F.KyuyoShiharaiKbn = '1' ")
        sqlCmd_GetNkyRodoHoke5.Append("             AND DATEPART(yyyy, E.KoyouShutokuYmd) * 10000 + DATEPART(mm, E.KoyouShutokuYmd) * 100 + DATEPART(dd, E.KoyouShutokuYmd) ")
        ' For Tsuki 1, the year is that of A.Shikyubi minus one and the month is 12. For Tsuki 5,
        ' the year is unchanged and the month is 4, so year Y gives Y*10000 + 400 + the day.
        sqlCmd_GetNkyRodoHoke5.Append("                 <= DATEPART(yyyy, CASE WHEN A.Tsuki <> 1 THEN A.Shikyubi ELSE DATEADD(yyyy, -1, A.Shikyubi) END) * 10000 ")
        sqlCmd_GetNkyRodoHoke5.Append("                     + (CASE WHEN A.Tsuki <> 1 THEN A.Tsuki - 1 ELSE 12 END) * 100 ")
        sqlCmd_GetNkyRodoHoke5.Append("                     + ISNULL(F.KyuyoShimebi, DATEPART(dd, A.Shikyubi))))) ")
        ' Only rows with KoyoHokenKbn 1 and a positive ChinginShukeiTaisho enter Z; RosaiHokenKbn
        ' is not checked in this query.
        sqlCmd_GetNkyRodoHoke5.Append("	  AND A.KoyoHokenKbn = 1 ")
        sqlCmd_GetNkyRodoHoke5.Append("	  AND 0 < A.ChinginShukeiTaisho ) AS Z ")
        ' Grouping adds Sei64Kbn, so each Tsuki, Kai and RodoHokenKbn combination can appear
        ' twice, once for each flag value.
        sqlCmd_GetNkyRodoHoke5.Append("group by  Z.Tsuki , ")
        sqlCmd_GetNkyRodoHoke5.Append("		     Z.Kai ,")
        sqlCmd_GetNkyRodoHoke5.Append("		     Z.RodoHokenKbn ,")
        sqlCmd_GetNkyRodoHoke5.Append("		     Z.Sei64Kbn ")


        Dim sql As String = sqlCmd_GetNkyRodoHoke5.ToString
        ' @FromLastJigyoNendo is used only by the Sei64Kbn test here. @GyomuDate selects the valid
        ' master versions in B, E, F and G.
        prmCol.Add("@FromLastJigyoNendo", FromLastJigyoNendo)
        prmCol.Add("@GyomuDate", GyomuDate)
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", ZennenNaibuID)
        prmCol.Add("@ZennenFromTsuki", zennenFromTsuki)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput7, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput7, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo7, which gives the result table the name NkyRodoHokenInputTbl7.
    ''' </summary>
    Private Function GetNkyRodoHokenInput7() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl7")
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="FromLastJigyoNendo">開始業務日付</param>
    ''' <param name="ToLastJigyoNendo">終了業務日付</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo8(ByVal GyomuDate As String, _
                                ByVal JimushoID As String, _
                                ByVal ZennenNaibuID As Integer, _
                                ByVal FromLastJigyoNendo As String, _
                                ByVal ToLastJigyoNendo As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Extends SelectInfo4 the way SelectInfo7 extends SelectInfo3. It reads T_NkyShoyoMeisai
        ' rows with Tsuki 0 in a Shikyubi range, joins the current M_NkyShainInfo and
        ' M_NkyShainHoken versions, filters on KoyoHokenKbn and splits by Sei64Kbn.
        Dim prmCol As New ParameterCollection

        Dim sqlCmd_GetNkyRodoHoke6 As New StringBuilder
        sqlCmd_GetNkyRodoHoke6.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke6.Append("	Z.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke6.Append("	Z.Kai  AS  Kai , ")
        sqlCmd_GetNkyRodoHoke6.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHoke6.Append("	SUM(Z.ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke6.Append("	Z.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke6.Append("	Z.Sei64Kbn AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke6.Append("FROM( ")
        sqlCmd_GetNkyRodoHoke6.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke6.Append("	A.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke6.Append("	A.Kai  AS  Kai , ")
        sqlCmd_GetNkyRodoHoke6.Append("	A.kanriID AS KairiID , ")
        sqlCmd_GetNkyRodoHoke6.Append("	A.ChinginShukeiTaisho AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke6.Append("	A.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke6.Append("	B.Sei64Kbn AS  Sei64Kbn  ")
        sqlCmd_GetNkyRodoHoke6.Append("FROM T_NkyShoyoMeisai A ")
        sqlCmd_GetNkyRodoHoke6.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke6.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke6.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke6.Append("				KanriID , ")
        ' Same Sei64Kbn rule as SelectInfo7. Here @FromLastJigyoNendo is also the lower Shikyubi
        ' bound, so the flag and the range share one date.
        sqlCmd_GetNkyRodoHoke6.Append("	CASE WHEN DATEADD(day, -1, DATEADD(year, 64, Birthday)) < @FromLastJigyoNendo THEN 1 ")
        sqlCmd_GetNkyRodoHoke6.Append("           ELSE 0 END AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke6.Append("				FROM M_NkyShainInfo ")
        sqlCmd_GetNkyRodoHoke6.Append("				WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) B ")
        sqlCmd_GetNkyRodoHoke6.Append("ON A.JimushoID = B.JimushoID ")
        sqlCmd_GetNkyRodoHoke6.Append("AND A.NaibuID = B.NaibuID ")
        sqlCmd_GetNkyRodoHoke6.Append("AND A.KanriID = B.KanriID ")
        ' There are no F, G or H joins here, because the date gate below needs only E and A.
        sqlCmd_GetNkyRodoHoke6.Append("LEFT JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke6.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke6.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke6.Append("				KanriID, ")
        sqlCmd_GetNkyRodoHoke6.Append("				YakushokuKbn, ")
        sqlCmd_GetNkyRodoHoke6.Append("				KoyouShutokuYmd, ")
        sqlCmd_GetNkyRodoHoke6.Append("				KoyouSoshitsuYmd ")
        sqlCmd_GetNkyRodoHoke6.Append("				FROM M_NkyShainHoken ")
        sqlCmd_GetNkyRodoHoke6.Append("				WHERE @GyomuDate BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd) E ")
        sqlCmd_GetNkyRodoHoke6.Append("ON  A.JimushoID = E.JimushoID ")
        sqlCmd_GetNkyRodoHoke6.Append("AND A.NaibuID = E.NaibuID ")
        sqlCmd_GetNkyRodoHoke6.Append("AND A.KanriID = E.KanriID ")
        ' @NaibuID comes from ZennenNaibuID, as in SelectInfo4.
        sqlCmd_GetNkyRodoHoke6.Append("WHERE A.JimushoID = @JimushoID AND A.NaibuID = @NaibuID ")
        ' Inclusive on both ends; a lower bound later than the upper one yields an empty table.
        sqlCmd_GetNkyRodoHoke6.Append("	  AND A.Shikyubi BETWEEN @FromLastJigyoNendo AND @ToLastJigyoNendo ")
        sqlCmd_GetNkyRodoHoke6.Append("	  AND A.Tsuki = '0' ")
        ' Month-level gate: a row passes when KoyouShutokuYmd is NULL or its year*100+month does
        ' not exceed that of Shikyubi. Month 7 of year Y gives Y*100+7, so any day in the same
        ' month passes.
        sqlCmd_GetNkyRodoHoke6.Append("	  AND (E.KoyouShutokuYmd IS NULL OR DATEPART(yyyy,E.KoyouShutokuYmd)*100 + DATEPART(mm,E.KoyouShutokuYmd) <= DATEPART(yyyy,A.Shikyubi)*100 + DATEPART(mm,A.Shikyubi)) ")
        ' No positive-amount condition applies to these rows, unlike SelectInfo7.
        sqlCmd_GetNkyRodoHoke6.Append("	  AND A.KoyoHokenKbn = 1) AS Z ")
        ' Gives one row per Tsuki, Kai, RodoHokenKbn and Sei64Kbn, with Tsuki always 0 because of
        ' the filter above.
        sqlCmd_GetNkyRodoHoke6.Append("group by  Z.Tsuki, ")
        sqlCmd_GetNkyRodoHoke6.Append("		     Z.Kai, ")
        sqlCmd_GetNkyRodoHoke6.Append("		     Z.RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke6.Append("		     Z.Sei64Kbn ")

        Dim sql As String = sqlCmd_GetNkyRodoHoke6.ToString
        prmCol.Add("@FromLastJigyoNendo", FromLastJigyoNendo)
        prmCol.Add("@GyomuDate", GyomuDate)
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", ZennenNaibuID)
        prmCol.Add("@ToLastJigyoNendo", ToLastJigyoNendo)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput8, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput8, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo8, which gives the result table the name NkyRodoHokenInputTbl8.
    ''' </summary>
    Private Function GetNkyRodoHokenInput8() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl8")
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="FromLastJigyoNendo">開始業務日付</param>
    ''' <param name="tonenToTsuki">(当年)年度開始月</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo9(ByVal GyomuDate As String, _
                                ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal FromLastJigyoNendo As String, _
                                ByVal tonenToTsuki As Integer, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Counterpart of SelectInfo7 for Tsuki 1 through tonenToTsuki on the caller's own NaibuID.
        ' The joins, the date gate and the Sei64Kbn rule use the same SQL text.
        Dim prmCol As New ParameterCollection

        Dim sqlCmd_GetNkyRodoHoke7 As New StringBuilder
        sqlCmd_GetNkyRodoHoke7.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke7.Append("	Z.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke7.Append("	Z.Kai  AS  Kai , ")
        sqlCmd_GetNkyRodoHoke7.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHoke7.Append("	SUM(Z.ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke7.Append("	Z.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke7.Append("	Z.Sei64Kbn AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke7.Append("FROM( ")
        sqlCmd_GetNkyRodoHoke7.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke7.Append("	A.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke7.Append("	A.Kai  AS  Kai , ")
        sqlCmd_GetNkyRodoHoke7.Append("	A.kanriID AS KairiID , ")
        sqlCmd_GetNkyRodoHoke7.Append("	A.ChinginShukeiTaisho AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke7.Append("	A.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke7.Append("	B.Sei64Kbn AS  Sei64Kbn  ")
        sqlCmd_GetNkyRodoHoke7.Append("FROM T_NkyKyuyoMeisai A ")
        sqlCmd_GetNkyRodoHoke7.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke7.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				KanriID , ")
        ' Sei64Kbn still compares against @FromLastJigyoNendo rather than any date tied to
        ' tonenToTsuki. SelectInfo7 and SelectInfo9 therefore give the same flag for an
        ' M_NkyShainInfo row when passed the same value.
        sqlCmd_GetNkyRodoHoke7.Append("	CASE WHEN DATEADD(day, -1, DATEADD(year, 64, Birthday)) < @FromLastJigyoNendo THEN 1 ")
        sqlCmd_GetNkyRodoHoke7.Append("           ELSE 0 END AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke7.Append("				FROM M_NkyShainInfo ")
        sqlCmd_GetNkyRodoHoke7.Append("				WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) B ")
        sqlCmd_GetNkyRodoHoke7.Append("ON A.JimushoID = B.JimushoID ")
        sqlCmd_GetNkyRodoHoke7.Append("AND A.NaibuID = B.NaibuID ")
        sqlCmd_GetNkyRodoHoke7.Append("AND A.KanriID = B.KanriID ")
        sqlCmd_GetNkyRodoHoke7.Append("LEFT JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke7.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				KanriID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				YakushokuKbn, ")
        sqlCmd_GetNkyRodoHoke7.Append("				KoyouShutokuYmd, ")
        sqlCmd_GetNkyRodoHoke7.Append("				KoyouSoshitsuYmd ")
        sqlCmd_GetNkyRodoHoke7.Append("				FROM M_NkyShainHoken ")
        sqlCmd_GetNkyRodoHoke7.Append("				WHERE @GyomuDate BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd) E ")
        sqlCmd_GetNkyRodoHoke7.Append("ON  A.JimushoID = E.JimushoID ")
        sqlCmd_GetNkyRodoHoke7.Append("AND A.NaibuID = E.NaibuID ")
        sqlCmd_GetNkyRodoHoke7.Append("AND A.KanriID = E.KanriID ")
        sqlCmd_GetNkyRodoHoke7.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke7.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				KyuyoShimebi, ")
        sqlCmd_GetNkyRodoHoke7.Append("				KyuyoShiharaiKbn, ")
        sqlCmd_GetNkyRodoHoke7.Append("				KyuyoShiharaibi FROM M_NkyBasicInfo ")
        sqlCmd_GetNkyRodoHoke7.Append("				WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) F ")
        sqlCmd_GetNkyRodoHoke7.Append("ON  A.JimushoID = F.JimushoID ")
        sqlCmd_GetNkyRodoHoke7.Append("AND A.NaibuID = F.NaibuID ")
        sqlCmd_GetNkyRodoHoke7.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke7.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				Shikyubi FROM M_NkyKyuyoShikyubi ")
        sqlCmd_GetNkyRodoHoke7.Append("				WHERE ShikyuKbnID = 0 ")
        sqlCmd_GetNkyRodoHoke7.Append("				AND Tsuki = 1 ")
        sqlCmd_GetNkyRodoHoke7.Append("				AND Kai = 1 ")
        sqlCmd_GetNkyRodoHoke7.Append("				AND @GyomuDate BETWEEN StartYmd AND EndYmd) G ")
        sqlCmd_GetNkyRodoHoke7.Append("ON  A.JimushoID = G.JimushoID ")
        sqlCmd_GetNkyRodoHoke7.Append("AND A.NaibuID = G.NaibuID ")
        sqlCmd_GetNkyRodoHoke7.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke7.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke7.Append("				FromJigyoNendo FROM M_CmmKomonsakiShoriKbn ")
        sqlCmd_GetNkyRodoHoke7.Append("				WHERE SubSystemID = 'Nky' ) H ")
        sqlCmd_GetNkyRodoHoke7.Append("ON  A.JimushoID = H.JimushoID ")
        sqlCmd_GetNkyRodoHoke7.Append("AND A.NaibuID = H.NaibuID ")
        sqlCmd_GetNkyRodoHoke7.Append("WHERE A.JimushoID = @JimushoID AND A.NaibuID = @NaibuID ")
        ' With tonenToTsuki 3, only Tsuki 1 to 3 are read. Paired with SelectInfo7 at
        ' zennenFromTsuki 4, the two queries together span Tsuki 1 to 12.
        sqlCmd_GetNkyRodoHoke7.Append("	  AND A.Tsuki BETWEEN '1' AND @TonenToTsuki AND A.Kai = '1' ")
        ' Same date gate as SelectInfo7. In the KyuyoShiharaiKbn '1' branch, Tsuki 1 rows are
        ' compared against month 12 of the year before A.Shikyubi.
        sqlCmd_GetNkyRodoHoke7.Append("   AND (E.KoyouShutokuYmd IS NULL OR ")
        sqlCmd_GetNkyRodoHoke7.Append("        (MONTH(G.Shikyubi) = 2 AND ISNULL(F.KyuyoShiharaibi, 0) BETWEEN 1 AND 29 ")
        sqlCmd_GetNkyRodoHoke7.Append("         AND DATEPART(yyyy, E.KoyouShutokuYmd) * 10000 + DATEPART(mm, E.KoyouShutokuYmd) * 100 + DATEPART(dd, E.KoyouShutokuYmd) ")
        sqlCmd_GetNkyRodoHoke7.Append("                 <= DATEPART(yyyy, H.FromJigyoNendo) * 10000 ")
        sqlCmd_GetNkyRodoHoke7.Append("                     + A.Tsuki * 100 ")
        sqlCmd_GetNkyRodoHoke7.Append("                     + ISNULL(F.KyuyoShimebi, DATEPART(dd, A.Shikyubi))) ")
        sqlCmd_GetNkyRodoHoke7.Append("        OR (NOT (MONTH(G.Shikyubi) = 2 AND ISNULL(F.KyuyoShiharaibi, 0) BETWEEN 1 AND 29) AND ")
        sqlCmd_GetNkyRodoHoke7.Append("         (F.KyuyoShiharaiKbn = '0' ")
        sqlCmd_GetNkyRodoHoke7.Append("             AND DATEPART(yyyy, E.KoyouShutokuYmd) * 10000 + DATEPART(mm, E.KoyouShutokuYmd) * 100 + DATEPART(dd, E.KoyouShutokuYmd) ")
        sqlCmd_GetNkyRodoHoke7.Append("                 <= DATEPART(yyyy, A.Shikyubi) * 10000 ")
        sqlCmd_GetNkyRodoHoke7.Append("                     +  A.Tsuki * 100 ")
        sqlCmd_GetNkyRodoHoke7.Append("                     + ISNULL(F.KyuyoShimebi, DATEPART(dd, A.Shikyubi)) ")
        sqlCmd_GetNkyRodoHoke7.Append("          OR F.KyuyoShiharaiKbn = '1' ")
        sqlCmd_GetNkyRodoHoke7.Append("             AND DATEPART(yyyy, E.KoyouShutokuYmd) * 10000 + DATEPART(mm, E.KoyouShutokuYmd) * 100 + DATEPART(dd, E.KoyouShutokuYmd) ")
        sqlCmd_GetNkyRodoHoke7.Append("                 <= DATEPART(yyyy, CASE WHEN A.Tsuki <> 1 THEN A.Shikyubi ELSE DATEADD(yyyy, -1, A.Shikyubi) END) * 10000 ")
        sqlCmd_GetNkyRodoHoke7.Append("                     + (CASE WHEN A.Tsuki <> 1 THEN A.Tsuki - 1 ELSE 12 END) * 100 ")
        sqlCmd_GetNkyRodoHoke7.Append("                     + ISNULL(F.KyuyoShimebi, DATEPART(dd, A.Shikyubi))))) ")
        ' Rows need KoyoHokenKbn 1 and a positive amount, matching SelectInfo7.
        sqlCmd_GetNkyRodoHoke7.Append("	  AND A.KoyoHokenKbn = 1 ")
        sqlCmd_GetNkyRodoHoke7.Append("	  AND 0 < A.ChinginShukeiTaisho ) AS Z ")
        sqlCmd_GetNkyRodoHoke7.Append("group by  Z.Tsuki, ")
        sqlCmd_GetNkyRodoHoke7.Append("		     Z.Kai, ")
        sqlCmd_GetNkyRodoHoke7.Append("		     Z.RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke7.Append("		     Z.Sei64Kbn ")

        Dim sql As String = sqlCmd_GetNkyRodoHoke7.ToString
        prmCol.Add("@FromLastJigyoNendo", FromLastJigyoNendo)
        prmCol.Add("@GyomuDate", GyomuDate)
        prmCol.Add("@JimushoID", JimushoID)
        ' Here @NaibuID receives NaibuID as given, not a ZennenNaibuID.
        prmCol.Add("@NaibuID", NaibuID)
        prmCol.Add("@TonenToTsuki", tonenToTsuki)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput9, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput9, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo9, which gives the result table the name NkyRodoHokenInputTbl9.
    ''' </summary>
    Private Function GetNkyRodoHokenInput9() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl9")
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="FromLastJigyoNendo">開始業務日付</param>
    ''' <param name="FromJigyoNendo">開始業務日付</param>
    ''' <param name="ToJigyoNendo">終了業務日付</param>
    ''' <param name="con">トランザクションコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">テーブルバージョン</param>
    ''' <remarks>
    ''' SELECT処理を行う。
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo10(ByVal GyomuDate As String, _
                                 ByVal JimushoID As String, _
                                 ByVal NaibuID As Integer, _
                                 ByVal FromLastJigyoNendo As String, _
                                 ByVal FromJigyoNendo As String, _
                                 ByVal ToJigyoNendo As String, _
                                 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                 Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Counterpart of SelectInfo8 for the Shikyubi range FromJigyoNendo to ToJigyoNendo and the
        ' caller's NaibuID. Sei64Kbn is still judged against FromLastJigyoNendo.
        Dim prmCol As New ParameterCollection

        Dim sqlCmd_GetNkyRodoHoke8 As New StringBuilder
        sqlCmd_GetNkyRodoHoke8.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke8.Append("	Z.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke8.Append("	Z.Kai  AS  Kai , ")
        sqlCmd_GetNkyRodoHoke8.Append("	COUNT(*) AS Count , ")
        sqlCmd_GetNkyRodoHoke8.Append("	SUM(Z.ChinginShukeiTaisho) AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke8.Append("	Z.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke8.Append("	Z.Sei64Kbn AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke8.Append("FROM( ")
        sqlCmd_GetNkyRodoHoke8.Append("SELECT ")
        sqlCmd_GetNkyRodoHoke8.Append("	A.Tsuki  AS  Tsuki , ")
        sqlCmd_GetNkyRodoHoke8.Append("	A.Kai  AS  Kai , ")
        sqlCmd_GetNkyRodoHoke8.Append("	A.kanriID AS KairiID , ")
        sqlCmd_GetNkyRodoHoke8.Append("	A.ChinginShukeiTaisho AS ChinginShukeiTaisho , ")
        sqlCmd_GetNkyRodoHoke8.Append("	A.RodoHokenKbn AS RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke8.Append("	B.Sei64Kbn AS  Sei64Kbn  ")
        sqlCmd_GetNkyRodoHoke8.Append("FROM T_NkyShoyoMeisai A ")
        sqlCmd_GetNkyRodoHoke8.Append("INNER JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke8.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke8.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke8.Append("				KanriID , ")
        ' FromLastJigyoNendo is bound only for this test; the Shikyubi range below uses the other
        ' two date parameters.
        sqlCmd_GetNkyRodoHoke8.Append("	CASE WHEN DATEADD(day, -1, DATEADD(year, 64, Birthday)) < @FromLastJigyoNendo THEN 1 ")
        sqlCmd_GetNkyRodoHoke8.Append("           ELSE 0 END AS Sei64Kbn ")
        sqlCmd_GetNkyRodoHoke8.Append("				FROM M_NkyShainInfo ")
        sqlCmd_GetNkyRodoHoke8.Append("				WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) B ")
        sqlCmd_GetNkyRodoHoke8.Append("ON A.JimushoID = B.JimushoID ")
        sqlCmd_GetNkyRodoHoke8.Append("AND A.NaibuID = B.NaibuID ")
        sqlCmd_GetNkyRodoHoke8.Append("AND A.KanriID = B.KanriID ")
        sqlCmd_GetNkyRodoHoke8.Append("LEFT JOIN (SELECT ")
        sqlCmd_GetNkyRodoHoke8.Append("				JimushoID, ")
        sqlCmd_GetNkyRodoHoke8.Append("				NaibuID, ")
        sqlCmd_GetNkyRodoHoke8.Append("				KanriID, ")
        sqlCmd_GetNkyRodoHoke8.Append("				YakushokuKbn, ")
        sqlCmd_GetNkyRodoHoke8.Append("				KoyouShutokuYmd, ")
        sqlCmd_GetNkyRodoHoke8.Append("				KoyouSoshitsuYmd ")
        sqlCmd_GetNkyRodoHoke8.Append("			    FROM M_NkyShainHoken ")
        sqlCmd_GetNkyRodoHoke8.Append("				WHERE @GyomuDate BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd) E ")
        sqlCmd_GetNkyRodoHoke8.Append("ON  A.JimushoID = E.JimushoID ")
        sqlCmd_GetNkyRodoHoke8.Append("AND A.NaibuID = E.NaibuID ")
        sqlCmd_GetNkyRodoHoke8.Append("AND A.KanriID = E.KanriID ")
        sqlCmd_GetNkyRodoHoke8.Append("WHERE A.JimushoID = @JimushoID AND A.NaibuID = @NaibuID ")
        ' Inclusive on both ends; a From later than To gives an empty result.
        sqlCmd_GetNkyRodoHoke8.Append("	  AND A.Shikyubi BETWEEN @FromJigyoNendo AND @ToJigyoNendo ")
        sqlCmd_GetNkyRodoHoke8.Append("	  AND A.Tsuki = '0' ")
        ' Same month-level gate as SelectInfo8. A NULL KoyouShutokuYmd passes; otherwise its
        ' year*100+month must not exceed that of A.Shikyubi.
        sqlCmd_GetNkyRodoHoke8.Append("	  AND (E.KoyouShutokuYmd IS NULL OR DATEPART(yyyy,E.KoyouShutokuYmd)*100 + DATEPART(mm,E.KoyouShutokuYmd) <= DATEPART(yyyy,A.Shikyubi)*100 + DATEPART(mm,A.Shikyubi)) ")
        ' KoyoHokenKbn 1 is the only type filter, and rows with a zero amount still add to Count.
        sqlCmd_GetNkyRodoHoke8.Append("	  AND A.KoyoHokenKbn = 1 ) AS Z ")
        sqlCmd_GetNkyRodoHoke8.Append("group by  Z.Tsuki, ")
        sqlCmd_GetNkyRodoHoke8.Append("          Z.Kai, ")
        sqlCmd_GetNkyRodoHoke8.Append("          Z.RodoHokenKbn, ")
        sqlCmd_GetNkyRodoHoke8.Append("          Z.Sei64Kbn ")

        Dim sql As String = sqlCmd_GetNkyRodoHoke8.ToString


        ' This method binds six parameters, the most of any method here, because the flag date and
        ' the two range dates are separate values.
        prmCol.Add("@FromLastJigyoNendo", FromLastJigyoNendo)
        prmCol.Add("@GyomuDate", GyomuDate)
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)
        prmCol.Add("@FromJigyoNendo", FromJigyoNendo)
        prmCol.Add("@ToJigyoNendo", ToJigyoNendo)

        If con Is Nothing Then
            Return ExecSelect(sql, prmCol, AddressOf GetNkyRodoHokenInput10, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyRodoHokenInput10, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Callback for SelectInfo10, which gives the result table the name NkyRodoHokenInputTbl10.
    ''' </summary>
    Private Function GetNkyRodoHokenInput10() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("NkyRodoHokenInputTbl10")
        Return ds
    End Function
#End Region

End Class
