' Reads, inserts and deletes the dated history of M_NkyKyuyoGensenTokurei1, where each row holds
' ShahoKojo, Ritsu and Kasan per GyoID for a JimushoID over a StartYmd-to-EndYmd period.
' SelectInfo and DeleteInfo both select rows whose period contains the date passed as StartYmd.
' Reads are ordered by GyoID and filled into the typed DataSet from GetNkyKyuyoGensenTokurei1.
' SelectSql gives the same select text unbound for batch callers. Given a connection, every call
' runs on it with the caller's transaction; otherwise the DacBase overload without one is used.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoGensenTokurei1HistoryDac
    Inherits DacBase
    Implements INkyHistoryDac
    Implements INkyBatchSelectDac

    ''' <summary>
    ''' Names the typed DataSet class built by GetNkyKyuyoGensenTokurei1; keep the two in step.
    ''' </summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyKyuyoGensenTokurei1Data"
        End Get
    End Property

    ''' <summary>
    ''' 過去履歴検索用SQL
    ''' </summary>
    ''' <returns>過去履歴検索用SQL</returns>
    ''' <remarks>検索用SQL</remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        Dim dbParams As New DacBase.ParameterCollection

        Dim sb As New System.Text.StringBuilder
        ' Unlike some sibling history queries, the date placeholder here is @StartYmd, so a batch
        ' caller binding by name must use that name.
        sb.Append("SELECT  JimushoID ")
        sb.Append("      , GyoID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , ShahoKojo ")
        sb.Append("      , Ritsu ")
        sb.Append("      , Kasan ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyKyuyoGensenTokurei1 ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        sb.Append("  ORDER BY GyoID ")

        Return sb.ToString
    End Function

    ''' <summary>
    ''' 過去履歴検索
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>検索結果</returns>
    ''' <remarks>過去履歴検索</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim dbParams As New DacBase.ParameterCollection

        Dim sb As New System.Text.StringBuilder
        sb.Append("SELECT  JimushoID ")
        sb.Append("      , GyoID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , ShahoKojo ")
        sb.Append("      , Ritsu ")
        sb.Append("      , Kasan ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyKyuyoGensenTokurei1 ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        ' The result is sorted by GyoID, and the text matches SelectSql, which must be edited
        ' alongside it.
        sb.Append("  ORDER BY GyoID ")

        Dim strSQL As String = sb.ToString
        dbParams.Add("@JimushoID", JimushoID)
        ' The value is tested inclusively against each row's period, so a date equal to a row's
        ' EndYmd still returns that row.
        dbParams.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            ' The factory is passed by AddressOf, so ExecSelect can obtain the typed DataSet to
            ' fill.
            Return ExecSelect(strSQL, dbParams, AddressOf GetNkyKyuyoGensenTokurei1, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, dbParams, AddressOf GetNkyKyuyoGensenTokurei1, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 過去履歴登録
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="userId">ユーザーID</param>
    ''' <returns>処理件数</returns>
    ''' <remarks>過去履歴登録</remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        ' Overwrites the audit columns of each row before the insert. ds needs a table named
        ' exactly like this, or reading Rows throws.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoGensenTokurei1").Rows
            dr.Item("LastUpdateUserID") = userId
            ' Now is read per row, so the stamps in one call may differ slightly.
            dr.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            ' Table name passed twice to ExecInsert; both must follow a rename.
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokurei1", "M_NkyKyuyoGensenTokurei1", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokurei1", "M_NkyKyuyoGensenTokurei1", con, trans, dataVersion)
        End If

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

        Dim dbParams As New DacBase.ParameterCollection
        Dim strSQL As String = ""

        strSQL += "DELETE FROM M_NkyKyuyoGensenTokurei1 "
        strSQL += "WHERE JimushoID = @JimushoID "
        ' Inclusive range: any date inside a period, including its bounds, removes that whole row.
        ' A date in no period deletes 0 rows.
        strSQL += " AND @StartYmd BETWEEN StartYmd AND EndYmd"

        dbParams.Add("@JimushoID", JimushoID)
        dbParams.Add("@StartYmd", StartYmd)
        ' ExecDelete's count is returned directly. trans is forwarded only with con.
        If con Is Nothing Then
            Return ExecDelete(strSQL, dbParams, DataVersion)
        Else
            Return ExecDelete(con, trans, strSQL, dbParams, DataVersion)

        End If

    End Function

    ''' <summary>
    ''' Each call yields a fresh typed DataSet with case-sensitive string comparison.
    ''' </summary>
    Private Function GetNkyKyuyoGensenTokurei1() As DataSet
        Dim ds As New NkyKyuyoGensenTokurei1Data
        ds.CaseSensitive = True
        Return ds
    End Function
End Class
