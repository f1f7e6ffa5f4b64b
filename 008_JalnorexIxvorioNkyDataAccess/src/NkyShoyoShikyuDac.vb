' Reads, deletes and inserts the bonus payment item rows for one JimushoID and NaibuID pair in
' table M_NkyShoyoShikyu, implementing INkyDac on top of DacBase. Selection and deletion filter on
' JimushoID and NaibuID only, so they act on every period row of that pair together. Insertion
' first stamps LastUpdateUserID and LastUpdateTime on the caller's DataSet rows, then passes the
' whole DataSet to ExecInsert. Each public method picks a DacBase overload by whether a connection
' was passed, and passes con and trans on unchanged. SelectInfo returns the typed
' NkyShoyoShikyuData that the private factory GetDataInfo creates.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 賞与_支給項目マスタDAC
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyShoyoShikyuDac
    Inherits DacBase
    Implements INkyDac

#Region "DataSet種類ID"
    ''' <summary>
    ''' DataSet種類ID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The identifier is the same as the name of the typed DataSet class that GetDataInfo
            ' creates, NkyShoyoShikyuData.
            Return "NkyShoyoShikyuData"
        End Get
    End Property
#End Region

#Region "賞与_支給項目情報削除処理"
    ''' <summary>
    '''賞与_支給項目情報削除処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        '変数宣言
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As String
        strSql = ""
        strSql += "DELETE FROM M_NkyShoyoShikyu "
        ' There is no StartYmd or EndYmd condition, so every row for the JimushoID and NaibuID
        ' pair is removed, whatever its period. Both values are bound as parameters rather than
        ' joined into the SQL text.
        strSql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID "

        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        ' The counter starts at zero and only one ExecDelete result is added to it, so the value
        ' returned is the affected-row count of that single call.
        Dim iRowCnt As Integer = 0

        '賞与_支給項目情報の削除を行う。
        If con Is Nothing Then
            ' The overload without con and trans is chosen here, so a trans passed while con is
            ' Nothing is not used.
            iRowCnt += ExecDelete(strSql, prms, DataVersion)
        Else
            ' With a connection, con and trans are passed on exactly as given, and trans may still
            ' be Nothing.
            iRowCnt += ExecDelete(con, trans, strSql, prms, DataVersion)
        End If

        Return iRowCnt
    End Function
#End Region

#Region "賞与_支給項目情報登録処理"
    ''' <summary>
    ''' 賞与_支給項目情報登録処理
    ''' </summary>
    ''' <param name="ds">賞与_支給項目情報DataSet</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' The time is read once, before the loop, so every row written in one call gets the same
        ' LastUpdateTime value.
        Dim datetimeNow As DateTime = System.DateTime.Now
        Dim itemRow As DataRow = Nothing

        ' If the DataSet has no table named M_NkyShoyoShikyu, the lookup returns Nothing and
        ' reading Rows throws a NullReferenceException. An empty table simply skips the loop. The
        ' stamping changes the caller's DataSet in place.
        For Each itemRow In ds.Tables("M_NkyShoyoShikyu").Rows
            'ユーザーID、最終更新日時の設定
            itemRow("LastUpdateUserID") = UserID
            itemRow("LastUpdateTime") = datetimeNow
        Next

        If con Is Nothing Then
            ' The same name is given for both name arguments, and it matches the table the loop
            ' just stamped. The method returns the count that ExecInsert returns.
            Return ExecInsert(ds, "M_NkyShoyoShikyu", "M_NkyShoyoShikyu", DataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShoyoShikyu", "M_NkyShoyoShikyu", con, trans, DataVersion)
        End If
    End Function
#End Region

#Region "賞与_支給項目情報取得処理"
    ''' <summary>
    ''' 賞与_支給項目情報取得処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>賞与_支給項目情報DataSet</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New System.Text.StringBuilder
        Dim strSqlString As String
        ' SELECT部
        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,KoumokuKbn ")
        strSql.Append("      ,KoumokuID ")
        strSql.Append("      ,StartYmd ")
        strSql.Append("      ,EndYmd ")
        strSql.Append("      ,KoumokuName ")
        strSql.Append("      ,KoumokuUseFlg ")
        strSql.Append("      ,KoumokuZokuseiCode ")
        strSql.Append("      ,KagenKbn ")
        strSql.Append("      ,KazeiKbn ")
        strSql.Append("      ,ChinginShukeiKbn ")
        strSql.Append("      ,HoushuShukeiKbn ")
        strSql.Append("      ,TitlePrintKbn ")
        strSql.Append("      ,KeisanShikiUseFlg ")
        strSql.Append("      ,KeisanTableUseFlg ")
        strSql.Append("      ,KeisanLevel ")
        strSql.Append("      ,ShikyuHasuShori ")
        strSql.Append("      ,HyojiJunjo ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM  M_NkyShoyoShikyu ")
        strSql.Append("WHERE  JimushoID = @JimushoID AND NaibuID = @NaibuID ")
        ' Rows come back sorted by KoumokuKbn and then KoumokuID. Period rows of the same item
        ' therefore sit together, but this clause does not fix their order among themselves.
        strSql.Append(" ORDER BY KoumokuKbn,KoumokuID")

        ' SQL文の設定
        strSqlString = strSql.ToString()

        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        If con Is Nothing Then
            ' GetDataInfo is passed as a delegate, which is how the typed NkyShoyoShikyuData
            ' reaches ExecSelect. This method returns whatever DataSet ExecSelect returns.
            Return ExecSelect(strSqlString, prms, AddressOf GetDataInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSqlString, prms, AddressOf GetDataInfo, DataVersion)
        End If
    End Function
#End Region

#Region "賞与支給項目情報取得処理(Private)"
    ''' <summary>
    ''' 賞与支給項目情報取得処理
    ''' </summary>
    ''' <returns>賞与支給項目情報DataSet</returns>
    Private Function GetDataInfo() As DataSet
        Dim ds As New NkyShoyoShikyuData
        ' With CaseSensitive set, string comparisons inside this DataSet tell upper case from
        ' lower case. This covers Select filters, sorting and unique constraints.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

End Class
