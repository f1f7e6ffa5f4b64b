' Reads, inserts and deletes M_NkyYakushoku rows, whose scope is one JimushoID and NaibuID pair.
' SelectSql gives batch callers the same query text that SelectInfo runs. InsertInfo sends one
' parameterized INSERT per row of the dataset and totals the per-row results. DeleteInfo removes
' the whole pair's set, so the rows a select returns, a delete removes, and an insert can rebuild.
' Each method runs through DacBase, inside the caller's transaction when a connection is supplied.
Imports System.Text
Imports System.Data.Sql
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

''' <summary>
''' One TypeDataSetId satisfies both the per-office accessor and the batch-query interface.
''' </summary>
Public Class NkyYakushokuDac
    Inherits DacBase
    Implements INkyDac, INkyBatchSelectDac

#Region " 役職データセット名 "
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyYakushokuData"
        End Get
    End Property
#End Region

#Region " 一括用 Select Sql文 "
    ''' <summary>
    ''' Select Sql文 (バッチ用)
    ''' </summary>
    ''' <returns>Select Sql文字列</returns>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Returns text only. Batch callers must bind @JimushoID and @NaibuID themselves, and the
        ' columns match what SelectInfo fills.
        Dim sb As New StringBuilder
        'SQL文の組立
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,YakushokuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,YakushokuCode ")
        sb.Append("      ,YakushokuName ")
        sb.Append("      ,ZangyouKeisanFlg ")
        sb.Append("      ,FushurouKeisanFlg ")
        sb.Append("      ,YakushokuKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyYakushoku ")
        sb.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        Return sb.ToString
    End Function
#End Region

#Region " 単一情報取得 "

    '取得情報の詳細は別紙Select処理条件を参照のこと
    Public Function SelectInfo( _
                ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        'パラメーターセット
        Dim prmCol As New ParameterCollection
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)

        'SQL文の組立
        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,YakushokuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,YakushokuCode ")
        sb.Append("      ,YakushokuName ")
        sb.Append("      ,ZangyouKeisanFlg ")
        sb.Append("      ,FushurouKeisanFlg ")
        sb.Append("      ,YakushokuKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyYakushoku ")
        ' With no ORDER BY, the rows come back in whatever order the database chooses, so callers
        ' must not depend on it.
        sb.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")


        Dim sql As String = sb.ToString

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return Me.ExecSelect(sql, prmCol, AddressOf GetNkyYakushoku, DataVersion)
        Else
            'トランザクション中
            Return Me.ExecSelect(con, trans, sql, prmCol, AddressOf GetNkyYakushoku, DataVersion)
        End If

    End Function
#End Region

#Region " データ挿入 "
    Public Function InsertInfo( _
                ByVal ds As DataSet, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0, _
                Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo

        'パラメーターセット
        Dim param As New ParameterCollection

        'SQL文の組立
        Dim sb As New StringBuilder

        ' Unlike the dataset-based inserts of other accessors, this builds its own INSERT and runs
        ' it row by row, which lets LastUpdateTime be set by the server.
        sb.Append("INSERT INTO M_NkyYakushoku ")
        sb.Append("           (JimushoID ")
        sb.Append("           ,NaibuID ")
        sb.Append("           ,YakushokuID ")
        sb.Append("           ,StartYmd ")
        sb.Append("           ,EndYmd ")
        sb.Append("           ,YakushokuCode ")
        sb.Append("           ,YakushokuName ")
        sb.Append("           ,ZangyouKeisanFlg ")
        sb.Append("           ,FushurouKeisanFlg ")
        sb.Append("           ,YakushokuKbn ")
        sb.Append("           ,LastUpdateUserID ")
        sb.Append("           ,LastUpdateTime) ")
        sb.Append("     VALUES ")
        sb.Append("           (@JimushoID ")
        sb.Append("           ,@NaibuID ")
        sb.Append("           ,@YakushokuID ")
        sb.Append("           ,@StartYmd ")
        sb.Append("           ,@EndYmd ")
        sb.Append("           ,@YakushokuCode ")
        sb.Append("           ,@YakushokuName ")
        sb.Append("           ,@ZangyouKeisanFlg ")
        sb.Append("           ,@FushurouKeisanFlg ")
        sb.Append("           ,@YakushokuKbn ")
        sb.Append("           ,@LastUpdateUserID ")
        ' GETDATE() is evaluated per statement, so each row gets the server time at its own
        ' insert.
        sb.Append("           ,GETDATE()) ")

        Dim sql As String = sb.ToString

        ' Parameters are registered once by name without values, and the loop below overwrites
        ' their values for each row before executing.
        param.Add("@JimushoID")
        param.Add("@NaibuID")
        param.Add("@YakushokuID")
        param.Add("@StartYmd")
        param.Add("@EndYmd")
        param.Add("@YakushokuCode")
        param.Add("@YakushokuName")
        param.Add("@ZangyouKeisanFlg")
        param.Add("@FushurouKeisanFlg")
        param.Add("@YakushokuKbn")
        param.Add("@LastUpdateUserID")

        Dim ret As Integer = 0
        ' If the dataset has no M_NkyYakushoku table, Tables returns Nothing and the loop fails.
        ' An empty table runs no statement and returns 0. RowVersion is not in the column list, so
        ' any value in the row is not sent.
        For Each dr As DataRow In ds.Tables("M_NkyYakushoku").Rows
            param("@JimushoID").Value = dr("JimushoID")
            param("@NaibuID").Value = dr("NaibuID")
            param("@YakushokuID").Value = dr("YakushokuID")
            param("@StartYmd").Value = dr("StartYmd")
            param("@EndYmd").Value = dr("EndYmd")
            param("@YakushokuCode").Value = dr("YakushokuCode")
            param("@YakushokuName").Value = dr("YakushokuName")
            param("@ZangyouKeisanFlg").Value = dr("ZangyouKeisanFlg")
            param("@FushurouKeisanFlg").Value = dr("FushurouKeisanFlg")
            param("@YakushokuKbn").Value = dr("YakushokuKbn")
            ' The user comes from the argument rather than the row, so every inserted row records
            ' the same user.
            param("@LastUpdateUserID").Value = UserId

            '-----SQL実行-----
            If con Is Nothing Then
                '通常
                ret = ret + ExecInsert(sql, param, DataVersion)
            Else
                'トランザクション中
                ret = ret + ExecInsert(con, trans, sql, param, DataVersion)
            End If
        Next

        ' The result is the sum of each ExecInsert result. For example, three rows that each
        ' report 1 give 3.
        Return ret

    End Function
#End Region

#Region " データ削除 "
    Public Function DeleteInfo( _
                    ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        'パラメーターセット
        Dim param As New ParameterCollection

        Dim sql As String = ""
        sql = sql & "DELETE FROM M_NkyYakushoku "
        ' Deletes every row of the office and NaibuID pair, the same scope that SelectInfo reads.
        sql = sql & "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return Me.ExecDelete(sql, param, DataVersion)
        Else
            'トラン中
            Return Me.ExecDelete(con, trans, sql, param, DataVersion)
        End If

    End Function
#End Region

#Region " 取得用"
    Private Function GetNkyYakushoku() As DataSet
        'データセット生成
        Dim Data As New NkyYakushokuData
        ' Each query gets a new NkyYakushokuData instance whose string comparisons are case
        ' sensitive.
        Data.CaseSensitive = True
        Return Data
    End Function
#End Region

End Class
