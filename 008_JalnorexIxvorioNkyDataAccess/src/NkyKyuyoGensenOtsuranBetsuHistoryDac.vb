' Reads, deletes and inserts the dated history rows of M_NkyKyuyoGensenOtsuranBetsu for one
' JimushoID, where each row covers the period from StartYmd to EndYmd. SelectInfo and DeleteInfo
' pick the rows whose period contains a given date. SelectSql returns the same select text
' unbound, so a batch caller can supply @JimushoID and @GyomuYmd itself. Reads are filled into the
' typed DataSet built by GeDBTableInfo. When a connection is passed, each method runs on it and
' the caller's transaction; otherwise it uses the DacBase overload that takes neither.
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoGensenOtsuranBetsuHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac
    Implements INkyBatchSelectDac

    ''' <summary>
    ''' One value serves both interfaces. It must name the typed DataSet class that GeDBTableInfo
    ''' creates, so the two change together.
    ''' </summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyKyuyoGensenOtsuranBetsuData"
        End Get
    End Property

    '取得情報をセット
    Private Function GeDBTableInfo() As DataSet
        ' ExecSelect receives this as a delegate and gets a new, empty typed DataSet on each call;
        ' CaseSensitive makes string comparisons in its tables, such as Select filters and unique
        ' constraints, respect case.
        Dim ds As New NkyKyuyoGensenOtsuranBetsuData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 過去履歴削除
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>処理件数</returns>
    ''' <remarks>過去履歴削除</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim dbParams As New Framework.DataAccess.DacBase.ParameterCollection
        Dim strSQL As String = ""

        strSQL += "DELETE FROM M_NkyKyuyoGensenOtsuranBetsu "
        ' BETWEEN includes both ends, so a row is removed when the given date equals its StartYmd
        ' or EndYmd or lies between them. A date outside every period of the office deletes
        ' nothing and returns 0.
        strSQL += "WHERE JimushoID = @JimushoID AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) "

        dbParams.Add("@JimushoID", JimushoID)
        ' The StartYmd argument is bound under the name @GyomuYmd, which is the placeholder the
        ' DELETE text uses; the two names must stay identical.
        dbParams.Add("@GyomuYmd", StartYmd)
        DeleteInfo = 0
        ' trans is forwarded only together with con, so a transaction passed without a connection
        ' is not used.
        If con Is Nothing Then
            DeleteInfo += ExecDelete(strSQL, dbParams, DataVersion)
        Else
            DeleteInfo += ExecDelete(con, trans, strSQL, dbParams, DataVersion)
        End If

        Return DeleteInfo

    End Function

    ''' <summary>
    ''' 過去履歴登録
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="userID">ユーザーID</param>
    ''' <returns>処理件数</returns>
    ''' <remarks>過去履歴登録</remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        ' Stamps each row before the insert, so the written audit values come from here rather
        ' than from the incoming rows. ds must hold a table with exactly this name: Tables returns
        ' Nothing otherwise, and reading Rows then throws.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoGensenOtsuranBetsu").Rows
            dr.Item("LastUpdateUserID") = userID
            ' Now is read once per row, so the stamps within one call can differ slightly.
            dr.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            ' The table name is passed twice to ExecInsert; if the table is renamed, both
            ' arguments change together.
            Return ExecInsert(ds, "M_NkyKyuyoGensenOtsuranBetsu", "M_NkyKyuyoGensenOtsuranBetsu", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoGensenOtsuranBetsu", "M_NkyKyuyoGensenOtsuranBetsu", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 検索用SQL取得
    ''' </summary>
    ''' <returns>検索用SQL</returns>
    ''' <remarks>検索用SQL</remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Same text as SelectInfo builds, returned without parameters. The query has no ORDER BY,
        ' so row order is left to the server.
        Dim selectSqlText As New System.Text.StringBuilder
        selectSqlText.Append("SELECT JimushoID ")
        selectSqlText.Append("      ,GyoID ")
        selectSqlText.Append("      ,StartYmd ")
        selectSqlText.Append("      ,EndYmd ")
        selectSqlText.Append("      ,ShahoKojoKagen ")
        selectSqlText.Append("      ,ShahoKojoJyogen ")
        selectSqlText.Append("      ,Gensen ")
        selectSqlText.Append("      ,RowVersion ")
        selectSqlText.Append("      ,LastUpdateUserID ")
        selectSqlText.Append("      ,LastUpdateTime ")
        selectSqlText.Append("FROM  M_NkyKyuyoGensenOtsuranBetsu ")
        selectSqlText.Append("  WHERE (JimushoID = @JimushoID) AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) ")

        Return selectSqlText.ToString()

    End Function

    ''' <summary>
    ''' 過去履歴検索
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">処理日付</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>検索結果</returns>
    ''' <remarks>過去履歴検索</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim dbParams As New Framework.DataAccess.DacBase.ParameterCollection

        Dim selectSQL As New System.Text.StringBuilder
        selectSQL.Append("SELECT JimushoID ")
        selectSQL.Append("      ,GyoID ")
        selectSQL.Append("      ,StartYmd ")
        selectSQL.Append("      ,EndYmd ")
        selectSQL.Append("      ,ShahoKojoKagen ")
        selectSQL.Append("      ,ShahoKojoJyogen ")
        selectSQL.Append("      ,Gensen ")
        selectSQL.Append("      ,RowVersion ")
        selectSQL.Append("      ,LastUpdateUserID ")
        selectSQL.Append("      ,LastUpdateTime ")
        selectSQL.Append("FROM  M_NkyKyuyoGensenOtsuranBetsu ")
        ' Same filter as DeleteInfo, so the rows read for a date are exactly the rows DeleteInfo
        ' would remove for that date.
        selectSQL.Append("  WHERE (JimushoID = @JimushoID) AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) ")

        Dim strSQL As String = selectSQL.ToString
        dbParams.Add("@JimushoID", JimushoID)
        dbParams.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecSelect(strSQL, dbParams, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, dbParams, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function


End Class
