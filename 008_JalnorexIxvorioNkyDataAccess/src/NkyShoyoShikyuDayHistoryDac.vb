' Reads, inserts and deletes rows of table M_NkyShoyoShikyuDay, identified by JimushoID, NaibuID
' and an exact StartYmd, implementing INkyHistoryDac over DacBase. SelectInfo and DeleteInfo
' compare StartYmd with equality. A value that falls inside a period but is not equal to that
' period's start therefore finds nothing, unlike the range lookups in the other history classes.
' InsertInfo builds one parameterised INSERT, runs it once for each DataTable row and adds up the
' counts, while the database sets LastUpdateTime with GETDATE(). Each method passes con and trans
' to DacBase only when a connection is given.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

''' <summary>
''' 賞与支給項目(日)履歴マスタDAC
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyShoyoShikyuDayHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

#Region "DataSet種類ID"
    ''' <summary>
    ''' DataSet種類ID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' The identifier is the same as the name of the typed DataSet class that
            ' GetCmmNkyBasicInfo creates, NkyShoyoShikyuDayData.
            Return "NkyShoyoShikyuDayData"
        End Get
    End Property
#End Region

#Region "賞与支給項目(日)履歴取得処理"
    ''' <summary>
    ''' 賞与支給項目(日)履歴取得処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">適用開始年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>賞与支給項目(日)履歴情報DataSet</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal StartYmd As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New System.Text.StringBuilder

        ' SELECT部
        strSql.Append("SELECT JimushoID, NaibuID, ShoyoKai, StartYmd, EndYmd, ShikyuDay, ShoyoName, RowVersion, LastUpdateUserID, LastUpdateTime ")
        strSql.Append("FROM  M_NkyShoyoShikyuDay ")
        strSql.Append("WHERE (JimushoID = @JimushoID) ")
        strSql.Append("AND (NaibuID = @NaibuID) ")
        ' Because StartYmd is compared with equality, a history row is found only by the exact
        ' start value it was stored with. There is no ORDER BY, so SQL does not guarantee any row
        ' order.
        strSql.Append("AND (StartYmd = @StartYmd) ")

        ' SQL文の設定
        Dim strSqlString As String
        strSqlString = strSql.ToString()

        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@StartYmd", StartYmd)
        If con Is Nothing Then
            ' GetCmmNkyBasicInfo is passed as a delegate, and each call to it creates a new
            ' NkyShoyoShikyuDayData. The branch on con picks the matching ExecSelect overload, and
            ' trans is used only when con is given.
            Return ExecSelect(strSqlString, prms, AddressOf GetCmmNkyBasicInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSqlString, prms, AddressOf GetCmmNkyBasicInfo, DataVersion)
        End If
    End Function
#End Region

#Region "賞与支給項目(日)履歴追加処理"
    ''' <summary>
    '''賞与支給項目(日)履歴登録処理
    ''' </summary>
    ''' <param name="ds">賞与支給項目(日)履歴情報DataSet</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserId As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        '変数宣言
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New System.Text.StringBuilder
        Dim rowData As DataRow
        Dim iRowCnt As Integer = 0

        'INSERT文
        strSql.Append("INSERT INTO M_NkyShoyoShikyuDay ")
        strSql.Append("   (JimushoID, NaibuID, StartYmd, ")
        ' RowVersion is not in the column list, so its value comes from the table's own definition
        ' and not from the DataSet.
        strSql.Append("ShoyoKai, EndYmd, ShikyuDay, ShoyoName, LastUpdateUserID, LastUpdateTime) ")
        strSql.Append("VALUES    ( @JimushoID, @NaibuID, @StartYmd, ")
        ' LastUpdateTime comes from the database server's clock through GETDATE(). Any
        ' LastUpdateTime value held in the DataSet rows is ignored.
        strSql.Append("@ShoyoKai, @EndYmd, @ShikyuDay, @ShoyoName, @LastUpdateUserID, GETDATE()) ")

        'コレクション名の設定
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@StartYmd")
        prms.Add("@ShoyoKai")
        prms.Add("@EndYmd")
        prms.Add("@ShikyuDay")
        prms.Add("@ShoyoName")
        prms.Add("@LastUpdateUserID")

        ' SQL文の設定
        Dim strSqlString As String
        strSqlString = strSql.ToString()

        '変数の初期化
        iRowCnt = 0

        'ループ該当DataSetの中のDataTableの行数分行う。
        For Each rowData In ds.Tables("M_NkyShoyoShikyuDay").Rows

            ' パラメータコレクションに値を設定する。
            prms("@JimushoID").Value = rowData("JimushoID")
            prms("@NaibuID").Value = rowData("NaibuID")
            prms("@StartYmd").Value = rowData("StartYmd")
            prms("@ShoyoKai").Value = rowData("ShoyoKai")
            prms("@EndYmd").Value = rowData("EndYmd")
            prms("@ShikyuDay").Value = rowData("ShikyuDay")
            prms("@ShoyoName").Value = rowData("ShoyoName")
            ' Every row is written with the caller's UserId, whatever LastUpdateUserID value the
            ' row itself holds.
            prms("@LastUpdateUserID").Value = UserId

            'INSERTの実行
            If con Is Nothing Then
                ' Each row is a separate statement. With two rows that each insert one record,
                ' iRowCnt goes from 0 to 1 and then to 2. If a later row throws, the statements
                ' for earlier rows have already been run.
                iRowCnt += ExecInsert(strSqlString, prms, DataVersion)
            Else
                iRowCnt += ExecInsert(con, trans, strSqlString, prms, DataVersion)
            End If
        Next

        Return iRowCnt
    End Function
#End Region

#Region "賞与支給項目(日)履歴削除処理"
    ''' <summary>
    ''' 賞与支給項目(日)履歴削除処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">適用開始年月日（キー項目）</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                              ByVal NaibuID As Integer, _
                              ByVal StartYmd As String, _
                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                              Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        '変数宣言
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As String
        strSql = ""
        strSql += "DELETE FROM M_NkyShoyoShikyuDay "
        strSql += "WHERE (JimushoID = @JimushoID) "
        strSql += "AND (NaibuID = @NaibuID) "
        ' Equality on StartYmd limits the delete to rows that start exactly at that value. Rows
        ' whose period merely contains it are left in place.
        strSql += "AND (StartYmd = @StartYmd) "

        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@StartYmd", StartYmd)

        '賞与支給項目(日)情報履歴の削除を行う。
        If con Is Nothing Then
            ' The count from ExecDelete is returned directly, with no accumulator. Without a
            ' connection, trans is not used.
            Return ExecDelete(strSql, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, strSql, prms, DataVersion)
        End If

    End Function
#End Region

#Region "賞与支給項目(日)履歴取得処理(Private)"
    ''' <summary>
    ''' 賞与支給項目(日)履歴取得処理
    ''' </summary>
    ''' <returns>賞与支給項目(日)履歴DataSet</returns>
    Private Function GetCmmNkyBasicInfo() As DataSet
        Dim ds As New NkyShoyoShikyuDayData
        ' With CaseSensitive set, string comparisons inside this DataSet, such as filters, sorting
        ' and unique constraints, tell upper case from lower case.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

End Class
