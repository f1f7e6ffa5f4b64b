' Reads, inserts and deletes M_NkyCalender rows for one office ID, internal ID and start date,
' implementing the history DAC interface. It reports the same dataset ID as NkyCalenderDac, so
' both classes resolve to the NkyCalenderData a caller holds, but its statements use their own
' column set (Month, KisanDay, ShoteiRoudouDay and others). Each method runs on a caller's
' connection and transaction when given one, and otherwise uses the DacBase overload without a
' connection. Running DeleteInfo and then InsertInfo on one transaction replaces the rows for a
' start date.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 日付カレンダーテーブルのデータアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")>
Public Class NkyCalenderHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac


    ''' <summary>
    ''' データセットIDを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセット名</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Same string as NkyCalenderDac.TypeDataSetId, so a caller's FindDataset returns the
            ' same typed dataset whichever of the two classes asks.
            Return "NkyCalenderData"
        End Get
    End Property
#Region "メソッド"
    ''' <summary>
    ''' 情報を検索
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo(JimushoID As String _
                                        , NaibuID As Integer _
                                        , StartYmd As String _
                                        , Optional con As SqlClient.SqlConnection = Nothing _
                                        , Optional trans As SqlClient.SqlTransaction = Nothing _
                                        , Optional DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        ' パラメータ用変数
        Dim prms As New DacBase.ParameterCollection
        '変数定義
        Dim strSql As New StringBuilder()

        ' The column list here differs from NkyCalenderDac: it names Month, KisanDay,
        ' ShoteiRoudouDay, ShoteiRoudouTime and ShoteiKyujitsuDay and has no Kbn columns.
        strSql.Append("SELECT JimushoID, NaibuID, Month, StartYmd, EndYmd, KisanDay, ShoteiRoudouDay, ShoteiRoudouTime, ")
        strSql.Append(" ShoteiKyujitsuDay, RowVersion, LastUpdateUserID, LastUpdateTime ")
        strSql.Append("FROM  M_NkyCalender ")
        strSql.Append("WHERE (JimushoID = @JimushoID) ")
        strSql.Append("AND (NaibuID = @NaibuID) ")
        ' StartYmd is a third key beyond NkyCalenderDac's filter, so only rows for that one start
        ' date are returned.
        strSql.Append("AND (StartYmd = @StartYmd) ")

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            ' GetCmmNkyBasicInfo supplies the empty case-sensitive NkyCalenderData that ExecSelect
            ' is given.
            Return ExecSelect(strSql.ToString(), prms, AddressOf GetCmmNkyBasicInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSql.ToString(), prms, AddressOf GetCmmNkyBasicInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' INSERTデータ[カレンダーテーブル（履歴）]
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ds As System.Data.DataSet, Optional con As System.Data.SqlClient.SqlConnection = Nothing, Optional trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional DataVersion As Integer = 0, Optional UserId As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        ' パラメータ用変数
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New StringBuilder()
        Dim count As Integer = 0

        strSql.Append("INSERT INTO M_NkyCalender ")
        strSql.Append("   (JimushoID, NaibuID, StartYmd, ")
        strSql.Append("Month, EndYmd, KisanDay, ShoteiRoudouDay, ShoteiRoudouTime, ShoteiKyujitsuDay, LastUpdateUserID, LastUpdateTime) ")
        strSql.Append("VALUES    ( @JimushoID, @NaibuID, @StartYmd, ")
        ' LastUpdateTime comes from GETDATE(), the database server's clock, so unlike
        ' NkyCalenderDac.InsertInfo nothing is stamped into the dataset rows. RowVersion is not
        ' supplied here.
        strSql.Append("@Month, @EndYmd, @KisanDay, @ShoteiRoudouDay, @ShoteiRoudouTime, @ShoteiKyujitsuDay, @LastUpdateUserID, GETDATE()) ")

        Dim str = strSql.ToString
        ' The parameters are declared once without values. The same collection and SQL text are
        ' reused for every row, and only the values are overwritten on each pass.
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@StartYmd")
        prms.Add("@Month")
        prms.Add("@EndYmd")
        prms.Add("@KisanDay")
        prms.Add("@ShoteiRoudouDay")
        prms.Add("@ShoteiRoudouTime")
        prms.Add("@ShoteiKyujitsuDay")
        prms.Add("@LastUpdateUserID")

        count = 0

        ' Each row is inserted by its own statement. An empty table inserts nothing and returns 0,
        ' and a dataset without an M_NkyCalender table throws here before any insert.
        For Each row As System.Data.DataRow In ds.Tables("M_NkyCalender").Rows
            '---作成--
            prms("@JimushoID").Value = row("JimushoID")
            prms("@NaibuID").Value = row("NaibuID")
            prms("@StartYmd").Value = row("StartYmd")
            prms("@Month").Value = row("Month")
            prms("@EndYmd").Value = row("EndYmd")
            prms("@KisanDay").Value = row("KisanDay")
            prms("@ShoteiRoudouDay").Value = row("ShoteiRoudouDay")
            prms("@ShoteiRoudouTime").Value = row("ShoteiRoudouTime")
            prms("@ShoteiKyujitsuDay").Value = row("ShoteiKyujitsuDay")
            ' The user ID comes from the argument, so any LastUpdateUserID already in the row is
            ' ignored and every row gets the same value.
            prms("@LastUpdateUserID").Value = UserId
            If con Is Nothing Then
                ' count sums the per-row results; for example, three rows each reporting 1 give 3.
                count = count + ExecInsert(str, prms, DataVersion)
            Else
                count = count + ExecInsert(con, trans, str, prms, DataVersion)
            End If
        Next

        Return count

    End Function

    ''' <summary>
    ''' DELETEデータ[カレンダーテーブル（履歴）]
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="StartYmd"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(JimushoID As String _
                               , NaibuID As Integer _
                               , StartYmd As String _
                               , Optional con As System.Data.SqlClient.SqlConnection = Nothing _
                               , Optional trans As System.Data.SqlClient.SqlTransaction = Nothing _
                               , Optional DataVersion As Integer = 0) As Integer _
                        Implements INkyHistoryDac.DeleteInfo
        ' パラメータ用変数
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As String
        strSql = ""
        strSql += "DELETE FROM M_NkyCalender "
        strSql += "WHERE (JimushoID = @JimushoID) "
        strSql += "AND (NaibuID = @NaibuID) "
        ' All three keys must match, so rows for other start dates of the same office and internal
        ' ID are kept. This is narrower than NkyCalenderDac.DeleteInfo, which removes every start
        ' date.
        strSql += "AND (StartYmd = @StartYmd) "

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            Return ExecDelete(strSql, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, strSql, prms, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' データセット取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCmmNkyBasicInfo() As DataSet

        Dim ds As New NkyCalenderData
        ' Case-sensitive, like the dataset NkyCalenderDac creates, so string comparisons within it
        ' distinguish letter case.
        ds.CaseSensitive = True
        Return ds

    End Function

#End Region

End Class
