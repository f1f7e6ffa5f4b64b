' Reads, inserts and deletes the office-wide rows of M_NkyUserSetteiMenu. SelectInfo finds the
' rows whose StartYmd to EndYmd range covers a given date. InsertInfo forces every inserted row to
' a range wide enough to match any eight-digit date. DeleteInfo clears all of an office's rows.
' Each method runs through DacBase, inside the caller's transaction when a connection is passed.
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.Sql
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

Public Class NkyUserSetteiMenuDac
    Inherits DacBase

#Region " データセット名 "
    Public ReadOnly Property TypeDataSetId() As String
        Get
            Return "NkyUserSetteiMenuData"
        End Get
    End Property

#End Region

#Region " 単一情報取得 "
    Public Function SelectInfo( _
                ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
                ByVal FromJigyoNendo As String, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0) As DataSet

        'パラメーター設定
        Dim prmCol As New ParameterCollection

        'SQL文組立
        Dim selectSql As String = ""
        ' SELECT * returns whatever columns the table has, so the typed NkyUserSetteiMenuData must
        ' keep up with the table layout.
        selectSql = selectSql & "SELECT * "
        selectSql = selectSql & "FROM M_NkyUserSetteiMenu "
        ' BETWEEN is inclusive, so a date equal to StartYmd or EndYmd matches.
        selectSql = selectSql & "where JimushoID = @JimushoID And @FromJigyoNendo BETWEEN StartYmd AND EndYmd "
        selectSql = selectSql & "ORDER BY "
        selectSql = selectSql & "JimushoID"

        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@FromJigyoNendo", FromJigyoNendo)

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return ExecSelect(selectSql, prmCol, AddressOf GetNkyUserSetteiMenuSet, DataVersion)
        Else
            'トラン中
            Return ExecSelect(con, trans, selectSql, prmCol, AddressOf GetNkyUserSetteiMenuSet, DataVersion)
        End If

    End Function

#End Region

#Region " Private Function "
    Private Function GetNkyUserSetteiMenuSet() As DataSet
        Dim ds As New NkyUserSetteiMenuData()
        ' ExecSelect calls this through AddressOf to get a new, case-sensitive dataset for each
        ' query.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

#Region " データ挿入 "
    Public Function InsertInfo( _
                ByVal ds As DataSet, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0, _
                Optional ByVal UserID As String = "") As Integer

        '更新日時時間の取得
        Dim nowDate As DateTime = Now
        ' Only the first table of ds is stamped, and its TableName is passed to ExecInsert for
        ' both table arguments.
        For Each dr As DataRow In ds.Tables(0).Rows
            ' Any range the caller set is overwritten. "00000000" to "99999999" covers every
            ' eight-digit value, so SelectInfo finds these rows for any such FromJigyoNendo.
            dr("StartYmd") = "00000000"
            dr("EndYmd") = "99999999"
            dr("LastUpdateUserID") = UserID
            ' nowDate is read once above, so all rows of one call share the same LastUpdateTime.
            dr("LastUpdateTime") = nowDate
        Next

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return Me.ExecInsert(ds, ds.Tables(0).TableName, ds.Tables(0).TableName, DataVersion)
        Else
            'トランザクション中
            Return Me.ExecInsert(ds, ds.Tables(0).TableName, ds.Tables(0).TableName, con, trans, DataVersion)
        End If

    End Function
#End Region

#Region " データ削除 "
    Public Function DeleteInfo( _
                 ByVal JimushoID As String, _
                 ByVal NaibuID As Integer, _
                  Optional ByVal con As SqlConnection = Nothing, _
                  Optional ByVal trans As SqlTransaction = Nothing, _
                  Optional ByVal DataVersion As Integer = 0) As Integer

        'パラメーター設定
        Dim prmCol As New ParameterCollection

        'SQL文組立
        Dim deleteSql As String = ""
        deleteSql = deleteSql & "DELETE FROM M_NkyUserSetteiMenu "
        ' The WHERE clause has no period condition, so every row of the office is deleted.
        deleteSql = deleteSql & "WHERE (JimushoID = @JimushoID) "

        prmCol.Add("@JimushoID", JimushoID)

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return Me.ExecDelete(deleteSql, prmCol, DataVersion)
        Else
            'トラン中
            Return Me.ExecDelete(con, trans, deleteSql, prmCol, DataVersion)
        End If

    End Function
#End Region

End Class
