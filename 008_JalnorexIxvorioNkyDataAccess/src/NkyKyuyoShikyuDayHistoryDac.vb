' Keeps the dated history rows of M_NkyKyuyoShikyuDay, each identified by JimushoID, NaibuID and
' the StartYmd that opens its period. SelectInfo and DeleteInfo match that StartYmd exactly
' instead of testing a date against the period, so callers must know the start value of the period
' they want. InsertInfo prepares one parameterized INSERT and one parameter collection, rebinds
' the values for each row of the caller's set, and adds up the counts the helper returns.
' GetCmmNkyBasicInfo supplies the empty case-sensitive NkyKyuyoShikyuDayData that ExecSelect
' fills.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Util
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与処理支給日（履歴型）のDB操作をするクラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoShikyuDayHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' INkyHistoryBusから返ってくるデータセットのフルテーブル名
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Name of the typed DataSet that SelectInfo returns.
            Return "NkyKyuyoShikyuDayData"
        End Get
    End Property

    '***********************************************************************
    ' 関数名 : Select
    ' 機 能 : SELECT関数
    ' 処理説明 : テーブルからレコードを選択する
    '***********************************************************************
    ''' <summary>
    ''' M_NkyKyuyoShikyuDay選択
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">内部コード</param>
    ''' <param name="StartYmd">履歴開始年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>履歴開始年月の該当レコードを選択する
    ''' </remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer, _
                        ByVal StartYmd As String, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = 0 _
                        ) As DataSet Implements INkyHistoryDac.SelectInfo

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection

        Dim sql As StringBuilder = New StringBuilder

        sql.Append("SELECT JimushoID, NaibuID, KyuyoMonth, StartYmd, EndYmd, ShikyuDay, RowVersion, LastUpdateUserID, LastUpdateTime ")
        sql.Append("FROM  M_NkyKyuyoShikyuDay ")
        sql.Append("WHERE (JimushoID = @JimushoID) ")
        sql.Append("AND (NaibuID = @NaibuID) ")
        ' This is an exact match on StartYmd, not a range test: a date that falls inside a period
        ' but is not its start returns no rows.
        sql.Append("AND (StartYmd = @StartYmd) ")

        Dim sqlStr As String = sql.ToString()

        '　パラメータ設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@StartYmd", StartYmd)

        ' Without a connection the helper overload without a connection runs the query; otherwise
        ' con and trans are passed through unchanged.
        If con Is Nothing Then
            Return ExecSelect(sqlStr, param, AddressOf GetCmmNkyBasicInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, param, AddressOf GetCmmNkyBasicInfo, DataVersion)
        End If

    End Function

    '***********************************************************************
    ' 関数名 : Insert
    ' 機 能 : INSERT関数
    ' 処理説明 : テーブルにレコードを挿入する
    '***********************************************************************
    ''' <summary>
    '''  INSERT関数
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="DataVersion">データ版数</param>
    ''' <param name="UserId">操作ユーザーID</param>
    ''' <returns>処理レコード件数</returns>
    ''' <remarks>テーブルにレコードを挿入する</remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0, _
                                    Optional ByVal UserId As String = "" _
                                    ) As Integer Implements INkyHistoryDac.InsertInfo
        Dim cnt As Integer       'カウンタ

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection

        Dim sql As StringBuilder = New StringBuilder

        ' RowVersion is not in the column list, so the insert leaves its value to the table's own
        ' definition.
        sql.Append("INSERT INTO M_NkyKyuyoShikyuDay ")
        sql.Append("   (JimushoID, NaibuID, StartYmd, ")
        sql.Append("KyuyoMonth, EndYmd, ShikyuDay, LastUpdateUserID, LastUpdateTime) ")
        sql.Append("VALUES    ( @JimushoID, @NaibuID, @StartYmd, ")
        ' LastUpdateTime comes from the database server's GETDATE(), not from the row or the
        ' application clock.
        sql.Append("@KyuyoMonth, @EndYmd, @ShikyuDay, @LastUpdateUserID, GETDATE()) ")

        ' The statement text and the parameters below are built once and reused. The parameters
        ' are declared without values, and each loop pass overwrites every value, so nothing from
        ' an earlier row carries into the next.
        Dim strInsert As String = sql.ToString()

        '固定部分のパラメータの作成
        param.Add("@JimushoID")
        param.Add("@NaibuID")
        param.Add("@StartYmd")
        param.Add("@KyuyoMonth")
        param.Add("@EndYmd")
        param.Add("@ShikyuDay")
        param.Add("@LastUpdateUserID")

        'カウンタ初期化
        cnt = 0

        ' The set must hold a table named M_NkyKyuyoShikyuDay, or this lookup returns Nothing and
        ' the loop throws. An empty table runs no insert and returns 0.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoShikyuDay").Rows

            param.Items("@JimushoID").Value = dr("JimushoID")
            param.Items("@NaibuID").Value = dr("NaibuID")
            param.Items("@StartYmd").Value = dr("StartYmd")
            param.Items("@KyuyoMonth").Value = dr("KyuyoMonth")
            param.Items("@EndYmd").Value = dr("EndYmd")
            param.Items("@ShikyuDay").Value = dr("ShikyuDay")
            ' The operator's UserId is written for every row; the row's own LastUpdateUserID
            ' column is not read.
            param.Items("@LastUpdateUserID").Value = UserId

            If con Is Nothing Then
                ' The connection choice is repeated for each row and each row's count is added to
                ' cnt, so three rows that each insert one record return 3.
                cnt += ExecInsert(strInsert, param, DataVersion)
            Else
                cnt += ExecInsert(con, trans, strInsert, param, DataVersion)
            End If

        Next dr

        Return cnt
    End Function

    '***********************************************************************
    ' 関数名 : Delete
    ' 機 能 : DELETE関数
    ' 処理説明 : テーブルからレコードを削除する
    '***********************************************************************
    ''' <summary>
    '''  DELETE関数
    ''' </summary>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="DataVersion">データ版数</param>
    ''' <returns>処理レコード件数</returns>
    ''' <remarks>テーブルから該当レコードを削除する</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal StartYmd As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection
        Dim sqlStr As String = ""

        sqlStr = sqlStr & "DELETE FROM M_NkyKyuyoShikyuDay "
        sqlStr = sqlStr & "WHERE (JimushoID = @JimushoID) "
        sqlStr = sqlStr & "AND (NaibuID = @NaibuID) "
        ' Uses the same exact StartYmd key as SelectInfo, so it removes only the rows whose period
        ' opens at that value for the pair.
        sqlStr = sqlStr & "AND (StartYmd = @StartYmd) "

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            ' The count is what ExecDelete reports; when no row has that StartYmd, the statement
            ' removes nothing.
            Return ExecDelete(sqlStr, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlStr, param, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' M_NkyKyuyoShikyuDayテーブルに対応するデータセットを返却する
    ''' </summary>
    ''' <returns>M_NkyKyuyoShikyuDayテーブルに対応するデータセット</returns>
    Private Function GetCmmNkyBasicInfo() As DataSet
        Dim ds As New NkyKyuyoShikyuDayData
        ' Turns on case-sensitive string comparisons for filters, sorting and constraints inside
        ' the returned set.
        CType(ds, DataSet).CaseSensitive = True
        Return ds
    End Function

End Class
