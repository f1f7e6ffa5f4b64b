' Keeps the dated history of M_NkyKyuyoGensenTokurei2, with one Kojo value per GyoID for a
' JimushoID over a StartYmd-to-EndYmd period. A single date, passed as StartYmd, selects the rows
' whose period contains it, both for reading in SelectInfo and for removal in DeleteInfo.
' InsertInfo stamps the audit columns and writes the rows. SelectSql hands the select text,
' unbound, to batch callers. Rows are read into the typed DataSet from GetNkyKyuyoGensenTokurei2.
' A supplied connection and transaction are used for every call.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoGensenTokurei2HistoryDac
    Inherits DacBase
    Implements INkyHistoryDac
    Implements INkyBatchSelectDac

    ''' <summary>
    ''' Must name the class that GetNkyKyuyoGensenTokurei2 creates, since both interfaces report
    ''' this value.
    ''' </summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyKyuyoGensenTokurei2Data"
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
        ' The date placeholder is @StartYmd; a batch caller must bind both it and @JimushoID by
        ' these names.
        sb.Append("SELECT  JimushoID ")
        sb.Append("      , GyoID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , Kojo ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyKyuyoGensenTokurei2 ")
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
        sb.Append("      , Kojo ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyKyuyoGensenTokurei2 ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        ' Ordered by GyoID. This duplicates SelectSql's text, and the two must change together.
        sb.Append("  ORDER BY GyoID ")

        Dim strSQL As String = sb.ToString
        dbParams.Add("@JimushoID", JimushoID)
        ' BETWEEN includes both bounds, so a date equal to StartYmd or EndYmd matches that row.
        dbParams.Add("@StartYmd", StartYmd)

        strSQL = sb.ToString
        If con Is Nothing Then
            ' GetNkyKyuyoGensenTokurei2 is passed by AddressOf, so ExecSelect can obtain the typed
            ' DataSet to fill.
            Return ExecSelect(strSQL, dbParams, AddressOf GetNkyKyuyoGensenTokurei2, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL, dbParams, AddressOf GetNkyKyuyoGensenTokurei2, DataVersion)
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
        ' Stamps each row with the caller and the local time before the insert. ds must contain a
        ' table of exactly this name, or reading Rows throws.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoGensenTokurei2").Rows
            dr.Item("LastUpdateUserID") = userId
            dr.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            ' The table name fills two ExecInsert arguments; a rename must update both.
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokurei2", "M_NkyKyuyoGensenTokurei2", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokurei2", "M_NkyKyuyoGensenTokurei2", con, trans, dataVersion)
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
        strSQL += "DELETE FROM M_NkyKyuyoGensenTokurei2 "
        strSQL += "WHERE (JimushoID = @JimushoID) "
        ' Any date inside a period, including either bound, deletes that whole row. A date in no
        ' period returns 0.
        strSQL += " AND @StartYmd BETWEEN StartYmd AND EndYmd"


        dbParams.Add("@JimushoID", JimushoID)
        dbParams.Add("@StartYmd", StartYmd)

        ' Without a connection, trans is not passed on; the count comes straight from ExecDelete.
        If con Is Nothing Then
            Return ExecDelete(strSQL, dbParams, DataVersion)
        Else
            Return ExecDelete(con, trans, strSQL, dbParams, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Returns a new empty typed DataSet on each call, with case-sensitive string comparisons in
    ''' its tables.
    ''' </summary>
    Private Function GetNkyKyuyoGensenTokurei2() As DataSet
        Dim ds As New NkyKyuyoGensenTokurei2Data
        ds.CaseSensitive = True
        Return ds
    End Function
End Class
