' Reads, deletes and inserts the bonus "other" item rows in table M_NkyShoyoSonota for one
' JimushoID and NaibuID pair, implementing INkyDac over DacBase. Selection and deletion apply no
' date filter, so they cover every period row of the pair. Selection sorts by KoumokuKbn and then
' KoumokuID and returns the typed NkyShoyoSonotaData that GetNkyShoyoSonota creates. Insertion
' stamps LastUpdateUserID and LastUpdateTime on the caller's DataSet rows, then passes the whole
' DataSet to ExecInsert. When a connection is given it is passed on together with the transaction;
' otherwise the overloads without them are used.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
'''賞与_その他項目マスタDAC
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyShoyoSonotaDac
    Inherits DacBase
    Implements INkyDac
#Region "DataSet種類ID"
    ''' <summary>
    ''' DataSet種類ID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The identifier is the same as the name of the typed DataSet class that
            ' GetNkyShoyoSonota creates.
            Return "NkyShoyoSonotaData"
        End Get
    End Property
#End Region

#Region "賞与_その他項目取得"

    ''' <summary>
    ''' 賞与_その他項目取得処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>賞与_その他項目DataSet</returns>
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
        ' Compared with the payment item query, this column list has no KagenKbn, KazeiKbn,
        ' aggregation or calculation columns. It carries only the item name, usage, attribute,
        ' title printing and display order fields.
        strSql.Append("      ,TitlePrintKbn ")
        strSql.Append("      ,HyojiJunjo ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM M_NkyShoyoSonota ")
        strSql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' The sort groups all period rows of one item together, but it does not fix their order
        ' among themselves.
        strSql.Append(" ORDER BY KoumokuKbn,KoumokuID")

        ' SQL文の設定
        strSqlString = strSql.ToString()

        '賞与_その他項目マスタからデータを取得する。
        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        If con Is Nothing Then
            ' GetNkyShoyoSonota is passed as a delegate. The branch on con decides whether
            ' ExecSelect receives con and trans, so trans is not used when con is Nothing.
            Return ExecSelect(strSqlString, prms, AddressOf GetNkyShoyoSonota, DataVersion)
        Else
            Return ExecSelect(con, trans, strSqlString, prms, AddressOf GetNkyShoyoSonota, DataVersion)
        End If


    End Function
#End Region

#Region "賞与_その他項目DataSet取得処理(Private)"
    ''' <summary>
    '''賞与_その他項目DataSet取得処理
    ''' </summary>
    ''' <returns>賞与_その他項目DataSet</returns>
    Private Function GetNkyShoyoSonota() As DataSet
        Dim ds As New NkyShoyoSonotaData
        ' With CaseSensitive set, string comparisons inside this DataSet, such as filters, sorting
        ' and unique constraints, tell upper case from lower case.
        ds.CaseSensitive = True
        Return ds

    End Function
#End Region

#Region "賞与_その他項目削除処理"
    ''' <summary>
    '''賞与_その他項目削除処理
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
        strSql += "DELETE FROM M_NkyShoyoSonota "
        ' There is no period condition, so every row of the JimushoID and NaibuID pair is deleted.
        ' The values are bound as parameters.
        strSql += "WHERE (JimushoID =@JimushoID) AND (NaibuID = @NaibuID)  "

        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        ' The counter starts at zero and receives a single ExecDelete result, so the method
        ' returns that call's affected-row count.
        Dim iRowCnt As Integer = 0

        '賞与_その他項目の削除を行う。
        If con Is Nothing Then
            ' The overload without con and trans is used here, so trans is not used when con is
            ' Nothing.
            iRowCnt += ExecDelete(strSql, prms, DataVersion)
        Else
            iRowCnt += ExecDelete(con, trans, strSql, prms, DataVersion)
        End If

        Return iRowCnt
    End Function
#End Region

#Region "賞与_その他項目登録処理"
    ''' <summary>
    ''' 賞与_その他項目登録処理
    ''' </summary>
    ''' <param name="ds">賞与_その他項目DataSet</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                     Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                     Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal dataVersion As Integer = 0, _
                                     Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        '変数宣言
        Dim itemRow As DataRow = Nothing

        ' If the DataSet has no table named M_NkyShoyoSonota, the lookup returns Nothing and
        ' reading Rows throws a NullReferenceException. An empty table skips the loop. The changes
        ' are made in place on the caller's rows.
        For Each itemRow In ds.Tables("M_NkyShoyoSonota").Rows
            'ユーザーID、最終更新日時の設定
            itemRow("LastUpdateUserID") = userID
            ' DateTime.Now is read again for each row, so rows in one call can carry slightly
            ' different LastUpdateTime values.
            itemRow("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' The same name is given for both name arguments, and it matches the table stamped
            ' above. The method returns the count that ExecInsert returns.
            Return ExecInsert(ds, "M_NkyShoyoSonota", "M_NkyShoyoSonota", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShoyoSonota", "M_NkyShoyoSonota", con, trans, dataVersion)
        End If
    End Function
#End Region

End Class
