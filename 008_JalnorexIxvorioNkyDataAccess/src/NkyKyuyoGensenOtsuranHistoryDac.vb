' Keeps the dated history of M_NkyKyuyoGensenOtsuran for one JimushoID, with each row holding
' ShahoKojo, Ritsu and Kasan for the period from StartYmd to EndYmd. DeleteInfo removes, and
' SelectInfo reads, the rows whose period contains a given date. Reads are ordered by GyoID and
' filled into the typed DataSet from GeDBTableInfo. InsertInfo stamps rows from a DataSet and
' writes them, and SelectSql exposes the select text with its placeholders unbound for batch use.
' With a connection argument, each call joins the caller's transaction.
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoGensenOtsuranHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac
    Implements INkyBatchSelectDac

    ''' <summary>
    ''' Names the typed DataSet that GeDBTableInfo creates, for callers of either interface; keep
    ''' the two in step.
    ''' </summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyKyuyoGensenOtsuranData"
        End Get
    End Property

    '取得情報をセット
    Private Function GeDBTableInfo() As DataSet
        ' This factory is handed to ExecSelect by AddressOf. Each call yields a fresh typed
        ' DataSet whose string comparisons are case-sensitive.
        Dim ds As New NkyKyuyoGensenOtsuranData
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

        strSQL += "DELETE FROM M_NkyKyuyoGensenOtsuran "
        strSQL += "WHERE JimushoID = @JimushoID "
        ' Inclusive range test. Passing any date inside a period, including its first or last day,
        ' removes that whole row, not only rows that start on that date.
        strSQL += " AND @StartYmd BETWEEN StartYmd AND EndYmd"

        dbParams.Add("@JimushoID", JimushoID)
        dbParams.Add("@StartYmd", StartYmd)
        ' The function name serves as the result variable. Starting at 0 and adding makes the
        ' returned count equal to what ExecDelete reports.
        DeleteInfo = 0
        ' Without a connection, trans is not passed on either.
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
        ' The audit columns are overwritten before the insert. ds must contain a table with
        ' exactly this name, or reading Rows throws.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoGensenOtsuran").Rows
            dr.Item("LastUpdateUserID") = userID
            ' Now is read per row, so the stamps in one call may differ by a few ticks.
            dr.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyKyuyoGensenOtsuran", "M_NkyKyuyoGensenOtsuran", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoGensenOtsuran", "M_NkyKyuyoGensenOtsuran", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 検索用SQL取得
    ''' </summary>
    ''' <returns>検索用SQL</returns>
    ''' <remarks>検索用SQL</remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Identical to the query in SelectInfo but returned unbound; the caller must supply
        ' @JimushoID and @GyomuYmd. A change to either copy belongs in the other.
        Dim selectSqlText As New System.Text.StringBuilder
        selectSqlText.Append("SELECT JimushoID ")
        selectSqlText.Append("      ,GyoID ")
        selectSqlText.Append("      ,StartYmd ")
        selectSqlText.Append("      ,EndYmd ")
        selectSqlText.Append("      ,ShahoKojo ")
        selectSqlText.Append("      ,Ritsu ")
        selectSqlText.Append("      ,Kasan ")
        selectSqlText.Append("      ,RowVersion ")
        selectSqlText.Append("      ,LastUpdateUserID ")
        selectSqlText.Append("      ,LastUpdateTime ")
        selectSqlText.Append("FROM  M_NkyKyuyoGensenOtsuran ")
        selectSqlText.Append("  WHERE (JimushoID = @JimushoID) AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) ")
        selectSqlText.Append("  ORDER BY GyoID ")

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
        selectSQL.Append("      ,ShahoKojo ")
        selectSQL.Append("      ,Ritsu ")
        selectSQL.Append("      ,Kasan ")
        selectSQL.Append("      ,RowVersion ")
        selectSQL.Append("      ,LastUpdateUserID ")
        selectSQL.Append("      ,LastUpdateTime ")
        selectSQL.Append("FROM  M_NkyKyuyoGensenOtsuran ")
        selectSQL.Append("  WHERE (JimushoID = @JimushoID) AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) ")
        ' Ordering by GyoID gives a fixed row sequence for a given office and date.
        selectSQL.Append("  ORDER BY GyoID ")

        Dim strSQL As String = selectSQL.ToString
        dbParams.Add("@JimushoID", JimushoID)
        ' GyomuYmd is compared inclusively with each row's period, so a value equal to EndYmd
        ' still finds that row.
        dbParams.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecSelect(strSQL, dbParams, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, dbParams, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function


End Class
