' Reads, inserts and deletes rows of M_NkyKyuyoGensenTokureiKiso keyed by JimushoID and a validity
' period. Rows qualify when a supplied StartYmd value falls within their StartYmd to EndYmd range.
' SelectInfo fills an NkyKyuyoGensenTokureiKisoData through the private factory, and SelectSql
' hands the same query text, unbound, to batch callers. InsertInfo stamps audit columns before
' writing, and DeleteInfo removes every line whose period covers the date. Each public method runs
' either on its own through DacBase or on the caller's connection and transaction when one is
' given.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Implements both the history and batch-select interfaces over one table, with the single
''' TypeDataSetId answering for both.
''' </summary>
<ClassVersion("11.0.0")> Public Class NkyKyuyoGensenTokureiKisoHistoryDac
    Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
    Implements INkyHistoryDac, INkyBatchSelectDac

    ''' <summary>対象データセットID</summary>
    Public Overloads ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId, _
                                                                            INkyBatchSelectDac.TypeDataSetId
        Get
            ' Must name the same typed DataSet that GetNkyKyuyoGensenTokureiKiso creates.
            Return "NkyKyuyoGensenTokureiKisoData"
        End Get
    End Property
#Region "public function"
    ''' <summary>
    ''' 源泉特例基礎テーブル取得処理(SELECT)
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal StartYmd As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim params As New ParameterCollection ' パラメータ
        Dim sql As New StringBuilder
        ' Column list and filter must stay identical to SelectSql, because both paths read into
        ' the same typed DataSet.
        sql.Append("SELECT  JimushoID ")
        sql.Append("      , GyoID ")
        sql.Append("      , StartYmd ")
        sql.Append("      , EndYmd ")
        sql.Append("      , ShahoKojo ")
        sql.Append("      , Kojo ")
        sql.Append("      , RowVersion ")
        sql.Append("      , LastUpdateUserID ")
        sql.Append("      , LastUpdateTime ")
        sql.Append("  FROM  M_NkyKyuyoGensenTokureiKiso ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        ' Inclusive on both ends: a row spanning 10 to 20 is returned for 10, 15 or 20 but not for
        ' 9 or 21.
        sql.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        ' Callers receive the lines in GyoID order.
        sql.Append("  ORDER BY GyoID ")
        Dim strSelectSql As String = sql.ToString()

        'パラメータ設定 ----------------------------------------------------------------

        params.Add("@JimushoID", JimushoID)
        ' Binds exactly the two placeholders used in the query; NaibuID plays no part in it.
        params.Add("@StartYmd", StartYmd)

        ' SQL文でデータセットを取得 
        strSelectSql = sql.ToString()

        'Select処理を実行 -----------------------------------------------------------------------
        If con Is Nothing Then
            ' With no connection supplied, DacBase manages the connection itself and fills the
            ' DataSet created by GetNkyKyuyoGensenTokureiKiso.
            Return ExecSelect(strSelectSql, params, _
                              AddressOf GetNkyKyuyoGensenTokureiKiso, _
                              DataVersion)
        Else
            ' With a connection, the read joins the caller's transaction, so it reflects
            ' uncommitted work done earlier in that transaction.
            Return ExecSelect(con, trans, strSelectSql, params, _
                              AddressOf GetNkyKyuyoGensenTokureiKiso, _
                              DataVersion)
        End If

    End Function

    ''' <summary>
    ''' SQL文取得処理(SELECT)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Returns only text; whoever executes it must bind @JimushoID and @StartYmd with the same
        ' meaning as SelectInfo.
        Dim params As New ParameterCollection ' パラメータ
        Dim sql As New StringBuilder
        sql.Append("SELECT  JimushoID ")
        sql.Append("      , GyoID ")
        sql.Append("      , StartYmd ")
        sql.Append("      , EndYmd ")
        sql.Append("      , ShahoKojo ")
        sql.Append("      , Kojo ")
        sql.Append("      , RowVersion ")
        sql.Append("      , LastUpdateUserID ")
        sql.Append("      , LastUpdateTime ")
        sql.Append("  FROM  M_NkyKyuyoGensenTokureiKiso ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        sql.Append("  ORDER BY GyoID ")

        Return sql.ToString()
    End Function

    ''' <summary>
    ''' 源泉特例基礎テーブル1行挿入処理(INSERT)
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        ' Overwrites LastUpdateUserID and LastUpdateTime on every row in the named table of the
        ' caller's DataSet; with the default userId every row gets an empty string.
        For Each row As DataRow In ds.Tables("M_NkyKyuyoGensenTokureiKiso").Rows
            row.Item("LastUpdateUserID") = userId
            ' Evaluated per row, so timestamps within one insert may differ slightly.
            row.Item("LastUpdateTime") = DateTime.Now
        Next

        'Insert処理を実行 ---------------------------------------------------------------------------------------
        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokureiKiso", "M_NkyKyuyoGensenTokureiKiso", dataVersion)
        Else
            ' Sharing con and trans with a preceding DeleteInfo lets the delete and the re-insert
            ' commit or roll back together.
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokureiKiso", "M_NkyKyuyoGensenTokureiKiso", con, trans, dataVersion)
        End If

    End Function
    ''' <summary>
    ''' 源泉特例基礎テーブル1行削除処理(DELETE)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal StartYmd As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        Dim params As New ParameterCollection ' パラメータ
        Dim strDeleteSql As String = ""
        ' Deletes all GyoID lines of the office whose period covers StartYmd, not a single row, so
        ' a following insert can supply the full replacement set.
        strDeleteSql = strDeleteSql & "DELETE FROM M_NkyKyuyoGensenTokureiKiso "
        strDeleteSql = strDeleteSql & "WHERE (JimushoID = @JimushoID) "
        strDeleteSql = strDeleteSql & " AND @StartYmd BETWEEN StartYmd AND EndYmd"

        'パラメータ設定 ----------------------------------------------------------------
        params.Add("@JimushoID", JimushoID)
        params.Add("@StartYmd", StartYmd)

        'Delete処理を実行 -----------------------------------------------------------------------
        If con Is Nothing Then
            Return ExecDelete(strDeleteSql, params, DataVersion)
        Else
            Return ExecDelete(con, trans, strDeleteSql, params, DataVersion)
        End If

    End Function
#End Region
#Region "private function"
    ''' <summary>
    ''' データセット取得処理
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Private Function GetNkyKyuyoGensenTokureiKiso() As DataSet
        ' Given to ExecSelect as a delegate, so every select starts from a new, empty typed
        ' DataSet.
        Dim ds As New NkyKyuyoGensenTokureiKisoData()
        ' String comparisons in this DataSet's tables become case-sensitive, which affects Select
        ' and filtering on the returned data.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

End Class
