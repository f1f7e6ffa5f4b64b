' Reads, inserts and deletes the per-user rows of M_NkyUserSetteiMenuUser, keyed by office and
' UserID. SelectInfoUser finds the rows whose StartYmd to EndYmd range covers a given date.
' DeleteInfoUser clears every row of one user in one office. InsertInfo stamps and writes the
' first table of a dataset. Each method goes through DacBase, using the caller's connection and
' transaction when one is given.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

Public Class NkyUserSetteiMenuUserDac
    Inherits DacBase
    Implements INkyDac

#Region " データセット名 "
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId

        Get
            Return "NkyUserSetteiMenuUserData"

        End Get
    End Property
#End Region

    '==============================================================================================
    ' 機能  : 【NkyMenu】NkyUserSetteiMenuUser情報のSELECTを行う
    '          APによる処理
    ' 機能解説: 入力されたkeyに基づきdata検索を行う
    '
    ' @create:  2010/01/06
    '==============================================================================================
#Region " 単一メニュー情報取得 "
    Public Function SelectInfoUser(ByVal jimushoID As String, _
                                   ByVal userID As String, _
                                   ByVal FromJigyoNendo As String, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As DataSet

        'パラメーター設定
        Dim prmCol As New ParameterCollection

        'SQL文組立
        Dim selectSql As String = ""
        ' SELECT * ties the columns of the result to the table, so NkyUserSetteiMenuUserData has
        ' to match its layout.
        selectSql = selectSql & "SELECT * "
        selectSql = selectSql & "FROM M_NkyUserSetteiMenuUser "
        ' A row is returned only when office, user and period all match. BETWEEN includes both
        ' StartYmd and EndYmd.
        selectSql = selectSql & "where JimushoID = @JimushoID And UserID = @UserID And @FromJigyoNendo BETWEEN StartYmd AND EndYmd "
        selectSql = selectSql & "ORDER BY "
        selectSql = selectSql & "JimushoID"

        ' Keys are bound as parameters rather than concatenated into the text.
        prmCol.Add("@JimushoID", jimushoID)
        prmCol.Add("@UserID", userID)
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
        'データセット生成
        Dim ds As New NkyUserSetteiMenuUserData()
        ' Each query gets its own new dataset with case-sensitive string comparisons.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet Implements INkyDac.SelectInfo

    End Function

    Public Function DeleteInfoUser(ByVal jimushoID As String, ByVal userID As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer
        'パラメーター設定
        Dim prmCol As New ParameterCollection

        'SQL文組立
        Dim deleteSql As String = ""
        deleteSql = deleteSql & "DELETE FROM M_NkyUserSetteiMenuUser "
        ' No period condition is applied, so all of the user's rows for the office are removed at
        ' once.
        deleteSql = deleteSql & "WHERE JimushoID = @JimushoID And UserID = @UserID"

        prmCol.Add("@JimushoID", jimushoID)
        prmCol.Add("@UserID", userID)

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return Me.ExecDelete(deleteSql, prmCol, DataVersion)
        Else
            'トラン中
            Return Me.ExecDelete(con, trans, deleteSql, prmCol, DataVersion)
        End If
    End Function

    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

    End Function

    Public Function InsertInfo(ByVal ds As System.Data.DataSet, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
        '更新日時時間の取得
        Dim nowDate As DateTime = Now
        ' Only the user and time are stamped. StartYmd and EndYmd come from the caller's rows
        ' unchanged, so they must already cover the dates SelectInfoUser will be asked about.
        For Each dr As DataRow In ds.Tables(0).Rows
            dr("LastUpdateUserID") = UserID
            ' The time is taken once before the loop, so every row of one call gets the same
            ' value.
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
End Class
