' Maintains the dated history of M_NkyKyuyoGensenOtsuranKojo, with one Kojo value per GyoID for a
' JimushoID over a StartYmd-to-EndYmd period. DeleteInfo and SelectInfo both choose rows whose
' period contains the given date, so a read followed by a delete for the same date touches the
' same rows. InsertInfo stamps the audit columns and writes the rows. SelectSql returns the select
' text for batch callers that bind @JimushoID and @GyomuYmd themselves. Results land in the typed
' DataSet produced by GeDBTableInfo, which TypeDataSetId names.
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoGensenOtsuranKojoHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac
    Implements INkyBatchSelectDac

    ''' <summary>
    ''' Must match the class that GeDBTableInfo instantiates, since both interfaces report it.
    ''' </summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyKyuyoGensenOtsuranKojoData"
        End Get
    End Property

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

        strSQL += "DELETE FROM M_NkyKyuyoGensenOtsuranKojo "
        strSQL += "WHERE JimushoID = @JimushoID "
        ' BETWEEN is inclusive: a date equal to a row's StartYmd or EndYmd deletes that row. A
        ' date in no period deletes nothing and yields 0.
        strSQL += " AND @StartYmd BETWEEN StartYmd AND EndYmd"

        dbParams.Add("@JimushoID", JimushoID)
        dbParams.Add("@StartYmd", StartYmd)
        ' The function name holds the result; the count returned is ExecDelete's count.
        DeleteInfo = 0
        ' The transaction is used only when a connection is also given.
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
        ' Each row is stamped with the caller and the current local time before ExecInsert. A
        ' missing table of this exact name makes reading Rows throw.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoGensenOtsuranKojo").Rows
            dr.Item("LastUpdateUserID") = userID
            dr.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            ' The name is passed twice, once per ExecInsert argument, and both must follow a table
            ' rename.
            Return ExecInsert(ds, "M_NkyKyuyoGensenOtsuranKojo", "M_NkyKyuyoGensenOtsuranKojo", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoGensenOtsuranKojo", "M_NkyKyuyoGensenOtsuranKojo", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 検索用SQL取得
    ''' </summary>
    ''' <returns>検索用SQL</returns>
    ''' <remarks>検索用SQL</remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Same text as SelectInfo, returned unbound for batch use; the two copies must be edited
        ' together.
        Dim selectSqlText As New System.Text.StringBuilder
        selectSqlText.Append("SELECT JimushoID ")
        selectSqlText.Append("      ,GyoID ")
        selectSqlText.Append("      ,StartYmd ")
        selectSqlText.Append("      ,EndYmd ")
        selectSqlText.Append("      ,Kojo ")
        selectSqlText.Append("      ,RowVersion ")
        selectSqlText.Append("      ,LastUpdateUserID ")
        selectSqlText.Append("      ,LastUpdateTime ")
        selectSqlText.Append("FROM M_NkyKyuyoGensenOtsuranKojo ")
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
        selectSQL.Append("      ,Kojo ")
        selectSQL.Append("      ,RowVersion ")
        selectSQL.Append("      ,LastUpdateUserID ")
        selectSQL.Append("      ,LastUpdateTime ")
        selectSQL.Append("FROM M_NkyKyuyoGensenOtsuranKojo ")
        selectSQL.Append("  WHERE (JimushoID = @JimushoID) AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) ")
        ' GyoID ordering keeps the Kojo rows in a fixed sequence for the date.
        selectSQL.Append("  ORDER BY GyoID ")

        Dim strSQL As String = selectSQL.ToString()
        dbParams.Add("@JimushoID", JimushoID)
        ' The date is tested inclusively against each row's period, so a value equal to StartYmd
        ' or EndYmd matches.
        dbParams.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            ' GeDBTableInfo is passed by AddressOf, so ExecSelect can obtain the typed DataSet to
            ' fill.
            Return ExecSelect(strSQL, dbParams, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, dbParams, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    '取得情報をセット
    Private Function GeDBTableInfo() As DataSet
        ' A new empty DataSet is built on each call, with case-sensitive string comparisons.
        Dim ds As New NkyKyuyoGensenOtsuranKojoData
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
