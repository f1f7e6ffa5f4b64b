' Reads, inserts and deletes rows of table M_NkyShoyoShikyubi for one JimushoID and NaibuID pair.
' Rows are chosen by whether a business date, GyomuDate, falls inside their StartYmd-to-EndYmd
' period. SelectInfo and DeleteInfo use the identical range predicate, so the rows a select
' returns for a date are the rows a delete with that date removes. InsertInfo prepares one
' parameterised INSERT, rebinds its parameters for each DataTable row and adds up the per-row
' counts, with LastUpdateTime taken from the database clock. Each method passes con and trans to
' DacBase only when a connection is supplied, and SelectInfo returns a typed NkyShoyoShikyubiData.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 賞与支給日情報履歴Dacクラス
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyShoyoShikyubiHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac


#Region "DataSet種類ID"
    ''' <summary>
    ''' DataSet種類ID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' The identifier is the same as the name of the typed DataSet class that
            ' GetNkyShoyoShikyubiData creates.
            Return "NkyShoyoShikyubiData"
        End Get
    End Property
#End Region

#Region "賞与支給日情報取得処理"
    ''' <summary>
    ''' 賞与支給日情報取得処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>賞与支給日情報DataSet</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal GyomuDate As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New System.Text.StringBuilder
        ' SELECT部
        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,ShikyuKbnID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,Kai ")
        strSql.Append("      ,StartYmd ")
        strSql.Append("      ,EndYmd ")
        strSql.Append("      ,Shikyubi ")
        strSql.Append("      ,ShoyoName ")
        strSql.Append("      ,InputFlg ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM M_NkyShoyoShikyubi ")
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("  AND NaibuID = @NaibuID ")
        ' BETWEEN includes both ends, so a GyomuDate equal to StartYmd or EndYmd matches. The
        ' filter has no ShikyuKbnID, Tsuki or Kai condition, so every such row whose period
        ' contains the date is returned. There is no ORDER BY, so SQL does not fix the row order.
        strSql.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")

        ' SQL文の設定
        Dim strSqlString As String
        strSqlString = strSql.ToString()

        '賞与支給日マスタからデータを取得する。
        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@GyomuDate", GyomuDate)
        If con Is Nothing Then
            ' GetNkyShoyoShikyubiData is passed as a delegate, and each call to it creates a new
            ' NkyShoyoShikyubiData. Without a connection, trans is not used.
            Return ExecSelect(strSqlString, prms, AddressOf GetNkyShoyoShikyubiData, DataVersion)
        Else
            Return ExecSelect(con, trans, strSqlString, prms, AddressOf GetNkyShoyoShikyubiData, DataVersion)
        End If
    End Function
#End Region

#Region "賞与情報履歴登録処理"
    ''' <summary>
    ''' 賞与情報登録処理
    ''' </summary>
    ''' <param name="ds">賞与支給日情報DataSet</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                     Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                     Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal DataVersion As Integer = 0, _
                                     Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        '変数宣言
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New System.Text.StringBuilder
        Dim rowData As DataRow
        Dim iRowCnt As Integer = 0

        'INSERT文
        strSql.Append("INSERT INTO M_NkyShoyoShikyubi ")
        strSql.Append("           (JimushoID ")
        strSql.Append("           ,NaibuID ")
        strSql.Append("           ,ShikyuKbnID ")
        strSql.Append("           ,Tsuki ")
        strSql.Append("           ,Kai ")
        strSql.Append("           ,StartYmd ")
        strSql.Append("           ,EndYmd ")
        strSql.Append("           ,Shikyubi ")
        strSql.Append("           ,ShoyoName ")
        strSql.Append("           ,InputFlg ")
        strSql.Append("           ,LastUpdateUserID ")
        ' RowVersion is not in the column list, so its value comes from the table's own
        ' definition.
        strSql.Append("           ,LastUpdateTime) ")
        strSql.Append("     VALUES ")
        strSql.Append("           (@JimushoID ")
        strSql.Append("           ,@NaibuID ")
        strSql.Append("           ,@ShikyuKbnID ")
        strSql.Append("           ,@Tsuki ")
        strSql.Append("           ,@Kai ")
        strSql.Append("           ,@StartYmd ")
        strSql.Append("           ,@EndYmd ")
        strSql.Append("           ,@Shikyubi ")
        strSql.Append("           ,@ShoyoName ")
        strSql.Append("           ,@InputFlg ")
        strSql.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime is set by the database server through GETDATE(), whatever the DataSet
        ' rows hold.
        strSql.Append("           ,GETDATE()) ")

        ' SQL文の設定
        Dim strSqlString As String
        strSqlString = strSql.ToString()

        'コレクション名の設定
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@ShikyuKbnID")
        prms.Add("@Tsuki")
        prms.Add("@Kai")
        prms.Add("@StartYmd")
        prms.Add("@EndYmd")
        prms.Add("@Shikyubi")
        prms.Add("@ShoyoName")
        prms.Add("@InputFlg")
        prms.Add("@LastUpdateUserID")

        '変数の初期化
        iRowCnt = 0

        'ループ該当DataSetの中のDataTableの行数分行う。
        For Each rowData In ds.Tables("M_NkyShoyoShikyubi").Rows

            ' パラメータコレクションに値を設定する。
            prms("@JimushoID").Value = rowData("JimushoID")
            prms("@NaibuID").Value = rowData("NaibuID")
            prms("@ShikyuKbnID").Value = rowData("ShikyuKbnID")
            prms("@Tsuki").Value = rowData("Tsuki")
            prms("@Kai").Value = rowData("Kai")
            prms("@StartYmd").Value = rowData("StartYmd")
            prms("@EndYmd").Value = rowData("EndYmd")
            prms("@Shikyubi").Value = rowData("Shikyubi")
            prms("@ShoyoName").Value = rowData("ShoyoName")
            prms("@InputFlg").Value = rowData("InputFlg")
            ' Every row is written with the caller's UserID, whatever LastUpdateUserID value the
            ' row holds.
            prms("@LastUpdateUserID").Value = UserID

            'INSERTの実行
            If con Is Nothing Then
                ' Each row runs as its own statement and its count is added. For three rows that
                ' each insert one record, the method returns 3. If a later row throws, the earlier
                ' statements have already been run.
                iRowCnt += ExecInsert(strSqlString, prms, DataVersion)
            Else
                iRowCnt += ExecInsert(con, trans, strSqlString, prms, DataVersion)
            End If
        Next

        Return iRowCnt
    End Function
#End Region

#Region "賞与情報履歴削除処理"
    ''' <summary>
    ''' 賞与情報削除処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                              ByVal NaibuID As Integer, _
                              ByVal GyomuDate As String, _
                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                              Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        '変数宣言
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New System.Text.StringBuilder

        'DELETE文
        strSql.Append("DELETE FROM M_NkyShoyoShikyubi ")
        ' This is the same range predicate as SelectInfo. All rows of the pair whose period
        ' contains GyomuDate are removed, whatever their ShikyuKbnID, Tsuki or Kai.
        strSql.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuDate BETWEEN StartYmd AND EndYmd")

        ' SQL文の設定
        Dim strSqlString As String
        strSqlString = strSql.ToString()

        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@GyomuDate", GyomuDate)

        ' The counter starts at zero and receives only one ExecDelete result, so the method
        ' returns that call's affected-row count.
        Dim iRowCnt As Integer = 0

        '賞与支給日情報の削除を行う。
        If con Is Nothing Then
            ' The overload without con and trans is used here, so trans is not used when con is
            ' Nothing.
            iRowCnt += ExecDelete(strSqlString, prms, DataVersion)
        Else
            iRowCnt += ExecDelete(con, trans, strSqlString, prms, DataVersion)
        End If

        Return iRowCnt

    End Function
#End Region

#Region "賞与支給日情報取得処理(Private)"
    ''' <summary>
    ''' 賞与支給日情報取得処理
    ''' </summary>
    ''' <returns>賞与支給日情報DataSet</returns>
    Private Function GetNkyShoyoShikyubiData() As DataSet
        Dim ds As New NkyShoyoShikyubiData
        ' With CaseSensitive set, string comparisons inside this DataSet, such as filters, sorting
        ' and unique constraints, tell upper case from lower case.
        ds.CaseSensitive = True
        Return ds

    End Function
#End Region

End Class
