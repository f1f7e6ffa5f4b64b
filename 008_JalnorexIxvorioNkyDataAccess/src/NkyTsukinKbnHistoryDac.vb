' Reads, inserts and deletes rows of the M_NkyTsukinKbn table, where each TsukinKbnID row holds an
' office's settings for one StartYmd to EndYmd period. SelectSql and SelectSql2 only return SQL
' text for batch callers. SelectInfo, SelectAll and DeleteInfo run their statements through
' DacBase, with a connection and transaction when one is supplied. Both select methods fill a
' fresh typed dataset from GetNkyTsukinKbn. SelectInfo, SelectSql and DeleteInfo use the same
' period test, so a delete for a date removes exactly the rows a select for that date returns.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.Sql
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

''' <summary>
''' Serves both as a history accessor, keyed by office and date, and as a source of batch SQL, so
''' one TypeDataSetId answers both interfaces.
''' </summary>
Public Class NkyTsukinKbnHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac, INkyBatchSelectDac

#Region " 通勤区分履歴マスタデータセット名 "
    ''' <summary>
    ''' Names the typed dataset class that GetNkyTsukinKbn instantiates, so both must change
    ''' together.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyBatchSelectDac.TypeDataSetId, INkyHistoryDac.TypeDataSetId
        Get
            Return "NkyTsukinKbnData"
        End Get
    End Property
#End Region

#Region " 一括用 Select Sql文 "
    ''' <summary>
    ''' Select Sql文 (バッチ用)
    ''' </summary>
    ''' <returns>Select Sql文字列</returns>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Returns SQL only. Whoever runs it must bind both @JimushoID and @StartYmd, and the
        ' result columns match those SelectInfo fills.
        Dim sb As New StringBuilder
        'SQL文の組立
        sb.Append("SELECT  JimushoID ")
        sb.Append("      , TsukinKbnID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , TsukinKbnName ")
        sb.Append("      , TsukinKyoriKagen ")
        sb.Append("      , TsukinKyoriJyogen ")
        sb.Append("      , Hikazei ")
        sb.Append("      , HyojiJunjo ")
        sb.Append("      , TsukinKbnOldID ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyTsukinKbn ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        ' BETWEEN is inclusive at both ends. If dates compare as eight-digit strings, a row
        ' running 20230401 to 20240331 matches @StartYmd "20240331" but not "20240401".
        sb.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        sb.Append("  ORDER BY TsukinKbnID ")

        Return sb.ToString
    End Function
#End Region

#Region " 一括用 Select Sql文 "
    ''' <summary>
    ''' Select Sql文 (バッチ用)
    ''' </summary>
    ''' <returns>Select Sql文字列</returns>
    Public Function SelectSql2() As String
        ' Unlike SelectSql, this has no period filter and needs only @JimushoID. It returns every
        ' period, oldest StartYmd first and TsukinKbnID within each period.
        Dim sb As New StringBuilder
        'SQL文の組立
        sb.Append("SELECT  JimushoID ")
        sb.Append("      , TsukinKbnID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , TsukinKbnName ")
        sb.Append("      , TsukinKyoriKagen ")
        sb.Append("      , TsukinKyoriJyogen ")
        sb.Append("      , Hikazei ")
        sb.Append("      , HyojiJunjo ")
        sb.Append("      , TsukinKbnOldID ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyTsukinKbn ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  ORDER BY StartYmd , TsukinKbnID ")

        Return sb.ToString
    End Function
#End Region

#Region " 単一情報取得 "

    '取得情報の詳細は別紙Select処理条件を参照のこと
    Public Function SelectInfo( _
                ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
                ByVal StartYmd As String, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        'パラメーターセット
        Dim prmCol As New ParameterCollection
        ' Only these two parameters are bound, because the SQL below refers to no others.
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@StartYmd", StartYmd)

        'SQL文の組立
        Dim sb As New StringBuilder
        sb.Append("SELECT  JimushoID ")
        sb.Append("      , TsukinKbnID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , TsukinKbnName ")
        sb.Append("      , TsukinKyoriKagen ")
        sb.Append("      , TsukinKyoriJyogen ")
        sb.Append("      , Hikazei ")
        sb.Append("      , HyojiJunjo ")
        sb.Append("      , TsukinKbnOldID ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyTsukinKbn ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND (@StartYmd  BETWEEN StartYmd AND EndYmd) ")
        sb.Append("  ORDER BY TsukinKbnID ")

        ' The text is identical to SelectSql, so the single-office read and the batch read return
        ' the same rows for the same date.
        Dim sql As String = sb.ToString

        Dim intCnt As Integer = 0

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return ExecSelect(sql, prmCol, AddressOf GetNkyTsukinKbn, DataVersion)
        Else
            'トランザクション中
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyTsukinKbn, DataVersion)
        End If

    End Function
#End Region

#Region " 全件取得 "

    ''' <summary>
    ''' data全件取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    Function SelectAll(ByVal JimushoID As String, _
                       ByVal NaibuID As Integer, _
                       Optional ByVal con As SqlConnection = Nothing, _
                       Optional ByVal trans As SqlTransaction = Nothing, _
                       Optional ByVal DataVersion As Integer = 0) As DataSet

        'パラメーターセット
        Dim prmCol As New ParameterCollection
        ' Returns every period of every TsukinKbnID for the office. Only TsukinKbnID is sorted, so
        ' rows of one ID come together, but their periods have no defined order.
        prmCol.Add("@JimushoID", JimushoID)

        'SQL文の組立
        Dim sb As New StringBuilder

        sb.Append("SELECT  JimushoID ")
        sb.Append("      , TsukinKbnID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , TsukinKbnName ")
        sb.Append("      , TsukinKyoriKagen ")
        sb.Append("      , TsukinKyoriJyogen ")
        sb.Append("      , Hikazei ")
        sb.Append("      , HyojiJunjo ")
        sb.Append("      , TsukinKbnOldID ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyTsukinKbn ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  ORDER BY TsukinKbnID ")

        Dim sql As String = sb.ToString
        Dim intCnt As Integer = 0


        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return ExecSelect(sql, prmCol, AddressOf GetNkyTsukinKbn, DataVersion)
        Else
            'トランザクション中
            Return ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyTsukinKbn, DataVersion)
        End If

    End Function
#End Region

#Region " データ挿入 "
    Public Function InsertInfo( _
                ByVal ds As DataSet, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal dataVersion As Integer = 0, _
                Optional ByVal userId As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        '登録行すべてに登録者と登録時間を設定
        Dim drTsukin As DataRow
        ' Stamps each row of the dataset's M_NkyTsukinKbn table before inserting it. If the
        ' dataset has no table by that name, Tables returns Nothing and the loop fails before
        ' anything is written.
        For Each drTsukin In ds.Tables("M_NkyTsukinKbn").Rows
            drTsukin("LastUpdateUserID") = userId
            ' DateTime.Now is read once per row on the client, so rows in one call can carry
            ' slightly different times.
            drTsukin("LastUpdateTime") = DateTime.Now
        Next

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return Me.ExecInsert(ds, "M_NkyTsukinKbn", "M_NkyTsukinKbn", dataVersion)
        Else
            'トランザクション中
            Return Me.ExecInsert(ds, "M_NkyTsukinKbn", "M_NkyTsukinKbn", con, trans, dataVersion)
        End If

    End Function
#End Region

#Region " データ削除 "
    Public Function DeleteInfo( _
                    ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal StartYmd As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        'パラメーターセット
        Dim prmCol As New ParameterCollection
        ' Removes every TsukinKbnID row whose period covers StartYmd, not just one ID. Callers
        ' replacing a period therefore delete the whole set and insert it again.
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@StartYmd", StartYmd)

        Dim sql As String = ""
        sql = sql & " DELETE FROM M_NkyTsukinKbn "
        sql = sql & " WHERE (JimushoID = @JimushoID) "
        sql = sql & " AND (@StartYmd  BETWEEN StartYmd AND EndYmd) "

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return ExecDelete(sql, prmCol, DataVersion)
        Else
            'トラン中
            Return ExecDelete(con, trans, sql, prmCol, DataVersion)
        End If

    End Function
#End Region

#Region " Private Function "
    'データセット取得
    Private Function GetNkyTsukinKbn() As DataSet
        Dim ds As New NkyTsukinKbnData
        ' Makes string comparisons inside the returned dataset, such as Select filters and
        ' constraints, case sensitive.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

End Class
