' Reads, inserts and deletes the rows of M_NkyKyuyoGensenTokurei3 for one JimushoID whose StartYmd
' to EndYmd period contains a given StartYmd value, using the DacBase Exec helpers. SelectInfo and
' DeleteInfo build the same period filter and bind the same two parameters. SelectSql returns the
' select text without binding anything, for a batch caller to use. Each public method chooses
' between a base overload that works without a caller connection and one that runs on the supplied
' connection and transaction.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' One property satisfies both interfaces' TypeDataSetId, so the history and batch paths always
''' report the same DataSet type.
''' </summary>
Public Class NkyKyuyoGensenTokurei3HistoryDac
    Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
    Implements INkyHistoryDac, INkyBatchSelectDac

    ''' <summary>対象データセットID</summary>
    Public Overloads ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId, _
                                                                            INkyBatchSelectDac.TypeDataSetId
        Get
            ' Matches the typed class that GetNkyKyuyoGensenTokurei3 instantiates; rename both
            ' together.
            Return "NkyKyuyoGensenTokurei3Data"
        End Get
    End Property
#Region "public function"
    ''' <summary>
    ''' SQL文取得処理(SELECT)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Produces the same text as SelectInfo but binds nothing, so the caller must supply
        ' @JimushoID and @StartYmd; keep the two queries identical when editing either.
        Dim sql As New StringBuilder
        sql.Append("SELECT  JimushoID ")
        sql.Append("      , GyoID ")
        sql.Append("      , StartYmd ")
        sql.Append("      , EndYmd ")
        sql.Append("      , KazeiKyuyoShotoku ")
        sql.Append("      , Ritsu ")
        sql.Append("      , Kojo ")
        sql.Append("      , RowVersion ")
        sql.Append("      , LastUpdateUserID ")
        sql.Append("      , LastUpdateTime ")
        sql.Append("  FROM  M_NkyKyuyoGensenTokurei3 ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        ' BETWEEN includes both ends: for a row with StartYmd 10 and EndYmd 20, a parameter of 10,
        ' 15 or 20 matches and 21 does not.
        sql.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        ' Returns the office's lines in GyoID order.
        sql.Append("  ORDER BY GyoID ")

        Return sql.ToString()
    End Function
    ''' <summary>
    ''' 源泉特例テーブル取得処理(SELECT)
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
        sql.Append("SELECT  JimushoID ")
        sql.Append("      , GyoID ")
        sql.Append("      , StartYmd ")
        sql.Append("      , EndYmd ")
        sql.Append("      , KazeiKyuyoShotoku ")
        sql.Append("      , Ritsu ")
        sql.Append("      , Kojo ")
        sql.Append("      , RowVersion ")
        sql.Append("      , LastUpdateUserID ")
        sql.Append("      , LastUpdateTime ")
        sql.Append("  FROM  M_NkyKyuyoGensenTokurei3 ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        sql.Append("  ORDER BY GyoID ")
        Dim strSelectSql As String = sql.ToString()

        'パラメータ設定 ----------------------------------------------------------------

        params.Add("@JimushoID", JimushoID)
        ' These names must match the placeholders in the SQL above exactly.
        params.Add("@StartYmd", StartYmd)

        'Select処理を実行 -----------------------------------------------------------------------
        If con Is Nothing Then
            ' Without a caller connection, the base class runs the query itself and fills the
            ' DataSet made by the factory; DataVersion is passed through unchanged.
            Return ExecSelect(strSelectSql, params, AddressOf GetNkyKyuyoGensenTokurei3, DataVersion)
        Else
            ' Runs inside the caller's transaction, so the query sees changes already made in it.
            Return ExecSelect(con, trans, strSelectSql, params, AddressOf GetNkyKyuyoGensenTokurei3, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 源泉特例テーブル1行挿入処理(INSERT)
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        ' Stamps the audit columns on every row of the caller's DataSet, changing it in place; a
        ' missing table name makes the indexer return Nothing and the loop throw.
        For Each row As DataRow In ds.Tables("M_NkyKyuyoGensenTokurei3").Rows
            row.Item("LastUpdateUserID") = userId
            ' Read once per row, so the rows of one call can carry slightly different local times.
            row.Item("LastUpdateTime") = DateTime.Now
        Next

        'Insert処理を実行 ---------------------------------------------------------------------------------------
        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokurei3", "M_NkyKyuyoGensenTokurei3", dataVersion)
        Else
            ' Reusing the connection and transaction given to DeleteInfo lets a caller replace a
            ' period's rows as one unit of work.
            Return ExecInsert(ds, "M_NkyKyuyoGensenTokurei3", "M_NkyKyuyoGensenTokurei3", con, trans, dataVersion)
        End If

    End Function
    ''' <summary>
    ''' 源泉特例テーブル1行削除処理(DELETE)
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
        ' The filter matches every GyoID of the office whose period covers StartYmd, so one call
        ' removes the whole set of lines.
        strDeleteSql = strDeleteSql & "DELETE FROM M_NkyKyuyoGensenTokurei3 "
        strDeleteSql = strDeleteSql & "WHERE JimushoID = @JimushoID "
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
    Private Overloads Function GetNkyKyuyoGensenTokurei3() As DataSet
        ' Passed to ExecSelect as a factory, so each select fills a fresh typed DataSet.
        Dim ds As New NkyKyuyoGensenTokurei3Data()
        ' Makes string comparisons inside the DataSet, such as DataTable.Select filters, respect
        ' letter case.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

End Class
