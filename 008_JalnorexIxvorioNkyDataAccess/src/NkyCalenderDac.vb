' Reads, deletes and reinserts calendar rows in M_NkyCalender keyed by office ID and internal ID,
' using the typed NkyCalenderData dataset. SelectInfo and SelectSql build the same column list and
' filter: the first runs it with bound parameters, and the second only returns the text for a
' batch caller to bind. Each public data method takes an optional connection and transaction.
' Without them it calls the DacBase overload that takes no connection; with them it runs on the
' caller's transaction. DeleteInfo clears all rows for the key pair, and InsertInfo stamps the
' user and time on each row before inserting the dataset's table.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' M_NkyCalenderのデータアクセスクラス
''' </summary>
''' <remarks></remarks>
Public Class NkyCalenderDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac
    Implements INkyBatchSelectDac

#Region "定数"
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Both implemented interfaces share this ID. Callers pass it to FindDataset to locate the
    ''' NkyCalenderData instance this class reads into and inserts from.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyCalenderData"
        End Get
    End Property
#End Region

#Region "メソッド"
    ''' <summary>
    ''' 本処理で使用するsqlを連結し返却します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        '変数定義
        Dim strSql As New StringBuilder()

        '----- 取得するカラムを指定 -----
        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,StartYmd ")
        strSql.Append("      ,EndYmd ")
        strSql.Append("      ,KisanNissu ")
        strSql.Append("      ,KisanNissuKbn ")
        strSql.Append("      ,ShoteiRoudouNissu ")
        strSql.Append("      ,ShoteiRoudouJikan ")
        strSql.Append("      ,ShoteiRoudouJikanKbn ")
        strSql.Append("      ,ShoteiKyujitsuNissu ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")

        '----- テーブル指定 -----
        strSql.Append("  FROM M_NkyCalender ")

        '----- 条件指定 -----
        strSql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        ' The text carries @JimushoID and @NaibuID placeholders but no values. Whoever runs it
        ' must bind both, and its column list has to stay identical to the one in SelectInfo.
        Return strSql.ToString()

    End Function

    ''' <summary>
    ''' 情報を検索
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo(JimushoID As String _
                                        , NaibuID As Integer _
                                        , Optional con As SqlClient.SqlConnection = Nothing _
                                        , Optional trans As SqlClient.SqlTransaction = Nothing _
                                        , Optional DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo


        ' パラメータ用変数
        Dim prms As New DacBase.ParameterCollection
        ' The query below repeats SelectSql's column list and filter instead of calling it, so any
        ' column change has to be made in both methods.
        Dim strSql As New StringBuilder()

        '----- 取得するカラムを指定 -----
        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,StartYmd ")
        strSql.Append("      ,EndYmd ")
        strSql.Append("      ,KisanNissu ")
        strSql.Append("      ,KisanNissuKbn ")
        strSql.Append("      ,ShoteiRoudouNissu ")
        strSql.Append("      ,ShoteiRoudouJikan ")
        strSql.Append("      ,ShoteiRoudouJikanKbn ")
        strSql.Append("      ,ShoteiKyujitsuNissu ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")

        '----- テーブル指定 -----
        strSql.Append("  FROM M_NkyCalender ")

        '----- 条件指定 -----
        strSql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            ' ExecSelect is handed GeDBTableInfo, the method that creates the empty case-sensitive
            ' NkyCalenderData for this table.
            Return ExecSelect(strSql.ToString(), prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            ' Passing the caller's transaction lets this read see changes that transaction has
            ' made but not yet committed, such as a delete run earlier on it.
            Return ExecSelect(con _
                              , trans _
                              , strSql.ToString() _
                              , prms _
                              , AddressOf GeDBTableInfo _
                              , DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データセット取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet

        Dim ds As New NkyCalenderData
        ' CaseSensitive makes string comparisons inside the dataset, such as Select filters and
        ' unique constraints, treat upper and lower case as different.
        ds.CaseSensitive = True
        Return ds

    End Function
    ''' <summary>
    ''' 情報を削除
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(JimushoID As String _
                                , NaibuID As Integer _
                                , Optional con As SqlClient.SqlConnection = Nothing _
                                , Optional trans As SqlClient.SqlTransaction = Nothing _
                                , Optional DataVersion As Integer = 0) As Integer _
                                        Implements INkyDac.DeleteInfo
        ' パラメータ用変数
        Dim prms As New DacBase.ParameterCollection
        ' A one-element array holds the single statement, and count adds only one ExecDelete
        ' result, so the method returns exactly what that one call returns.
        Dim strSql(0) As String
        strSql(0) = ""
        strSql(0) += "DELETE FROM M_NkyCalender "
        strSql(0) += "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "
        ' The parameters are declared first and given values below. The filter has no month or
        ' date term, so every calendar row for the office and internal ID is removed.
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        Dim count As Integer = 0
        '---削除--
        prms("@JimushoID").Value = JimushoID
        prms("@NaibuID").Value = NaibuID
        If con Is Nothing Then
            count += ExecDelete(strSql(0), prms, DataVersion)
        Else
            count += ExecDelete(con, trans, strSql(0), prms, DataVersion)
        End If
        Return count
    End Function

    ''' <summary>
    ''' 情報を登録
    ''' </summary>
    ''' <param name="ds">情報を保持するデータセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function InsertInfo(ds As DataSet _
                                        , Optional con As SqlClient.SqlConnection = Nothing _
                                        , Optional trans As SqlClient.SqlTransaction = Nothing _
                                        , Optional dataVersion As Integer = 0 _
                                        , Optional userId As String = "") As Integer _
                                        Implements INkyDac.InsertInfo

        'LastUpdateTimeをサーバー日時ではなく、APサーバー日時に統一する
        'M_NkyCalenderは仮締めボタン押下時に全件削除→同じデータをインサート
        'SVとAP間のタイムラグにより日付不一致が起きる場合があるため修正
        For Each row As DataRow In ds.Tables("M_NkyCalender").Rows
            ' The dataset must contain a table named M_NkyCalender; if it is absent, Tables
            ' returns Nothing and the loop throws before anything is inserted. The values are
            ' written into the caller's own rows, so the dataset that was passed in keeps the new
            ' user and time afterwards.
            row.Item("LastUpdateUserID") = userId
            ' Date.Now is read once per row, so rows in one call can get timestamps that differ
            ' slightly, while userId is the same for every row.
            row.Item("LastUpdateTime") = Date.Now
        Next

        If con Is Nothing Then
            ' The source table in the dataset and the destination table have the same name; this
            ' overload is used when no connection was supplied.
            Return ExecInsert(ds, "M_NkyCalender", "M_NkyCalender", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyCalender", "M_NkyCalender", con, trans, dataVersion)
        End If

    End Function
#End Region

End Class
