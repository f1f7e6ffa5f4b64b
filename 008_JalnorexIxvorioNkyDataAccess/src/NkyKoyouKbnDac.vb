' Reads, deletes and inserts M_NkyKoyouKbn rows for one JimushoID and NaibuID through DacBase.
' Reads return the typed NkyKoyouKbnData built by GeDBTableInfo, ordered by KoyouKbnID. The delete
' removes all of the office's rows. The insert stamps the update user and time before writing.
' Each method opens its own connection when con is Nothing, or otherwise uses the caller's
' connection and transaction.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' NkyKoyouKbnDac テーブルのCRUDを行うDataAccess層クラス
''' </summary>
''' <remarks></remarks>
Public Class NkyKoyouKbnDac
    Inherits DacBase
    Implements INkyDac
    Implements INkyBatchSelectDac


    ''' <summary>データセット名取得用プロパティ</summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            ' Callers that merge results into a larger DataSet use this name to find the target
            ' part.
            Return "NkyKoyouKbnData"
        End Get
    End Property


    ''' <summary>
    ''' SELECT句作成
    ''' </summary>
    ''' <returns>SELECT句</returns>
    ''' <remarks></remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Only the statement text is returned, so the runner must bind @JimushoID and @NaibuID.
        ' The text is the same as the one SelectInfo builds.
        Dim sql As New StringBuilder
        sql.Append("SELECT")
        sql.Append("    JimushoID, NaibuID, KoyouKbnID, StartYmd, EndYmd, KoyouKbnName, ")
        sql.Append("    NichiShoteiRoudouJikan, ShoteiRoudouInputKbn, TsukiShoteiRoudouNissu, TsukiShoteiRoudouNissuKbn, ")
        sql.Append("    TsukiShoteiRoudouJikan, TsukiShoteiRoudouJikanKbn, RowVersion, LastUpdateUserID, LastUpdateTime ")
        sql.Append("FROM  M_NkyKoyouKbn ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append(" ORDER BY KoyouKbnID ")

        Return sql.ToString()
    End Function

    ''' <summary>
    ''' M_NkyKoyouKbn からデータを取得する。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                                ) As DataSet Implements INkyDac.SelectInfo

        ' Only the two key parameters are needed, because the statement has no other placeholders.
        Dim params As New DacBase.ParameterCollection

        Dim sql As New StringBuilder
        sql.Append("SELECT")
        sql.Append("    JimushoID, NaibuID, KoyouKbnID, StartYmd, EndYmd, KoyouKbnName, ")
        sql.Append("    NichiShoteiRoudouJikan, ShoteiRoudouInputKbn, TsukiShoteiRoudouNissu, TsukiShoteiRoudouNissuKbn, ")
        sql.Append("    TsukiShoteiRoudouJikan, TsukiShoteiRoudouJikanKbn, RowVersion, LastUpdateUserID, LastUpdateTime ")
        sql.Append("FROM  M_NkyKoyouKbn ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' Rows come back in KoyouKbnID order, not grouped by StartYmd/EndYmd.
        sql.Append(" ORDER BY KoyouKbnID ")


        Dim strSql As String = sql.ToString

        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        ' With no connection, the overload that opens its own is used. Otherwise the caller's
        ' connection and transaction are used.
        If con Is Nothing Then
            'コネクションを作成する場合
            Return ExecSelect(strSql, params, AddressOf GeDBTableInfo, DataVersion)
        Else
            'コネクションを引き継ぐ場合
            Return ExecSelect(con, trans, strSql, params, AddressOf GeDBTableInfo _
                              , DataVersion)
        End If

    End Function

    ''' <summary>
    ''' M_NkyKoyouKbn から指定されたデータを物理削除する。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer Implements INkyDac.DeleteInfo

        Dim params As New DacBase.ParameterCollection
        Dim sql As String = ""

        ' Deletes every row for the office and NaibuID, across all KoyouKbnID values and date
        ' spans, and returns the count reported by ExecDelete.
        sql += "DELETE FROM M_NkyKoyouKbn "
        sql += "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        params.Add("@JimushoID", JimushoID)        '検索条件(事務所ID)
        params.Add("@NaibuID", NaibuID)        '検索条件(内部ID)

        If con Is Nothing Then
            'コネクションを作成する場合
            Return ExecDelete(sql, params, DataVersion)
        Else
            'コネクションを引き継ぐ場合
            Return ExecDelete(con, trans, sql, params, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' Insert処理
    ''' </summary>
    ''' <param name="ds">Insert対象DataSet</param>
    ''' <param name="con">SQL接続インスタンス(省略可能)</param>
    ''' <param name="trans">Transaction(省略可能)</param>
    ''' <param name="dataVersion">適用バージョン(省略時：0)</param>
    ''' <param name="userID">ログインユーザID</param>
    ''' <returns>戻り値 実行件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                              Optional ByVal dataVersion As Integer = 0, _
                              Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        'ユーザID、更新日時はDac内で持つ
        Dim dr As DataRow
        ' The caller's LastUpdateUserID and LastUpdateTime values are overwritten with userID and
        ' the current local time. The DataSet must contain a table named M_NkyKoyouKbn, or this
        ' loop throws.
        For Each dr In ds.Tables("M_NkyKoyouKbn").Rows
            dr("LastUpdateUserID") = userID
            dr("LastUpdateTime") = DateTime.Now
        Next

        ' The table name is passed to ExecInsert twice, once for each name argument it takes.
        If con Is Nothing Then
            'コネクションを作成する場合
            Return MyBase.ExecInsert(ds, "M_NkyKoyouKbn", "M_NkyKoyouKbn", dataVersion)
        Else
            'コネクションを引き継ぐ場合
            Return MyBase.ExecInsert(ds, "M_NkyKoyouKbn", "M_NkyKoyouKbn", con, trans, dataVersion)
        End If

    End Function


    ''' <summary>
    ''' DBから取得するデータセットの型情報を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet
        ' A case-sensitive DataSet makes filters and constraints on its string columns distinguish
        ' upper and lower case.
        Dim ds As New NkyKoyouKbnData
        ds.CaseSensitive = True                  '大文字・小文字を区別する
        Return ds
    End Function

End Class
