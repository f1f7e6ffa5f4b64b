' Keeps the history rows of M_NkyKyuyoShikyubi, which carry JimushoID, NaibuID, ShikyuKbnID, Tsuki
' and Kai and are each valid from StartYmd to EndYmd. SelectInfo and DeleteInfo take a business
' date and match every row whose period contains it, so one call covers all months and rounds in
' force on that date. InsertInfo prepares one parameterized INSERT, rebinds it for each row of the
' caller's set and sums the helper's counts. GetStdDataSet supplies the empty case-sensitive
' NkyKyuyoShikyubiData that ExecSelect fills.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Util
Imports System.Text

''' <summary>
''' 給与支給日（履歴型）のDB操作をするクラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoShikyubiHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' INkyHistoryBusから返ってくるデータセットのフルテーブル名
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Name of the typed DataSet that SelectInfo returns.
            Return "NkyKyuyoShikyubiData"
        End Get
    End Property

    ''' <summary>
    ''' M_NkyKyuyoShikyubi選択
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">内部コード</param>
    ''' <param name="GyomuDate">業務検索日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>履歴基準日の内部コード該当レコードの１月～１２月の回、支給日締日を取得する
    ''' </remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer, _
                        ByVal GyomuDate As String, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = 0 _
                        ) As DataSet Implements INkyHistoryDac.SelectInfo

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection

        Dim sql As StringBuilder = New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,ShikyuKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyubi ")
        sql.Append("      ,InputFlg ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoShikyubi ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")
        ' BETWEEN includes both ends, so a row matches when GyomuDate equals its StartYmd, its
        ' EndYmd or any value between them in the columns' ordering. If the stored periods of
        ' several rows overlap that date, all of those rows are returned.
        sql.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")

        Dim sqlStr As String = sql.ToString()

        '　パラメータ設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@GyomuDate", GyomuDate)

        ' Without a connection the helper overload without a connection is used; otherwise con and
        ' trans are passed through unchanged.
        If con Is Nothing Then
            ' GetStdDataSet is passed as a delegate so the helper receives a fresh typed set to
            ' load the results into.
            Return ExecSelect(sqlStr, param, AddressOf GetStdDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, param, AddressOf GetStdDataSet, DataVersion)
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
                                    Optional ByVal UserID As String = "" _
                                    ) As Integer Implements INkyHistoryDac.InsertInfo
        Dim cnt As Integer       'カウンタ

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection

        Dim sql As StringBuilder = New StringBuilder

        ' RowVersion is left out of the column list, so its value comes from the table definition,
        ' and LastUpdateTime is taken from the server's GETDATE().
        sql.Append("INSERT INTO M_NkyKyuyoShikyubi ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,ShikyuKbnID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,Shikyubi ")
        sql.Append("           ,InputFlg ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@ShikyuKbnID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@StartYmd ")
        sql.Append("           ,@EndYmd ")
        sql.Append("           ,@Shikyubi ")
        sql.Append("           ,@InputFlg ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        ' The statement text and the parameters below are built once and reused for every row.
        ' Each loop pass sets all ten values, so nothing carries over from the previous row.
        Dim strInsert As String = sql.ToString()

        '固定部分のパラメータの作成
        param.Add("@JimushoID")
        param.Add("@NaibuID")
        param.Add("@ShikyuKbnID")
        param.Add("@Tsuki")
        param.Add("@Kai")
        param.Add("@StartYmd")
        param.Add("@EndYmd")
        param.Add("@Shikyubi")
        param.Add("@InputFlg")
        param.Add("@LastUpdateUserID")

        'カウンタ初期化
        cnt = 0

        ' The set must contain a table named M_NkyKyuyoShikyubi, or the lookup returns Nothing and
        ' the loop throws. With no rows the method returns 0 without calling the database.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoShikyubi").Rows

            param.Items("@JimushoID").Value = dr("JimushoID")
            param.Items("@NaibuID").Value = dr("NaibuID")
            param.Items("@ShikyuKbnID").Value = dr("ShikyuKbnID")
            param.Items("@Tsuki").Value = dr("Tsuki")
            param.Items("@Kai").Value = dr("Kai")
            param.Items("@StartYmd").Value = dr("StartYmd")
            param.Items("@EndYmd").Value = dr("EndYmd")
            param.Items("@Shikyubi").Value = dr("Shikyubi")
            ' InputFlg is copied from the row as given, and no default is applied here.
            param.Items("@InputFlg").Value = dr("InputFlg")
            ' The caller's UserID replaces any LastUpdateUserID the row holds.
            param.Items("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                ' Each row's count is added, so twelve rows that each insert one record return 12.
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
                               ByVal GyomuDate As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim cnt As Integer       'カウンタ

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection

        Dim sql As StringBuilder = New StringBuilder

        sql.Append("DELETE FROM M_NkyKyuyoShikyubi ")
        ' Uses the same date-in-period test as SelectInfo, so it removes every row whose period
        ' covers GyomuDate across all ShikyuKbnID, Tsuki and Kai values of the pair, not just one
        ' month.
        sql.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuDate BETWEEN StartYmd AND EndYmd")

        Dim strDelete As String = sql.ToString()

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@GyomuDate", GyomuDate)

        'カウンタ初期化
        cnt = 0

        ' cnt starts at zero and receives a single ExecDelete result, so the method returns
        ' exactly what the helper reports.
        If con Is Nothing Then
            cnt += ExecDelete(strDelete, param, DataVersion)
        Else
            cnt += ExecDelete(con, trans, strDelete, param, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' M_NkyKyuyoShikyubiテーブルアクセス用データセット取得
    ''' </summary>
    ''' <returns>NkyKyuyoShikyubiData</returns>
    Private Function GetStdDataSet() As DataSet
        Dim ds As New Data.NkyKyuyoShikyubiData
        ' Turns on case-sensitive string comparisons for filters, sorting and constraints inside
        ' the returned set.
        CType(ds, DataSet).CaseSensitive = True
        Return ds
    End Function

End Class
