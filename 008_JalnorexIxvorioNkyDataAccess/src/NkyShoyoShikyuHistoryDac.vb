' Selects, deletes and inserts bonus payment item rows in table M_NkyShoyoShikyu through
' INkyHistoryDac, over DacBase. Selection and deletion choose the rows whose StartYmd-to-EndYmd
' period contains the given value, so the parameter named StartYmd acts as a reference point
' rather than as a key. Insertion stamps the caller's DataSet and hands it to ExecInsert. Results
' are returned as the typed NkyShoyoShikyuData that GetDataInfo creates.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
'''賞与_支給項目履歴マスタDAC
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyShoyoShikyuHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' Each call creates a new NkyShoyoShikyuData with case-sensitive string comparison. SelectInfo
    ''' passes it to ExecSelect as a delegate.
    ''' </summary>
    Private Function GetDataInfo() As DataSet
        Dim ds As New NkyShoyoShikyuData
        ds.CaseSensitive = True
        Return ds
    End Function

    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        '変数宣言
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As String
        strSql = ""
        strSql += "DELETE FROM M_NkyShoyoShikyu "
        ' BETWEEN includes both ends, so a value equal to a row's StartYmd or EndYmd still
        ' matches. Every item row whose period contains the value is deleted, not only rows that
        ' start at it.
        strSql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @StartYmd  BETWEEN StartYmd AND EndYmd "

        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@StartYmd", StartYmd)
        Dim iRowCnt As Integer = 0

        '賞与支給項目情報の削除を行う。
        If con Is Nothing Then
            ' The overload without con and trans is used here, so trans is not used when con is
            ' Nothing.
            iRowCnt += ExecDelete(strSql, prms, DataVersion)
        Else
            iRowCnt += ExecDelete(con, trans, strSql, prms, DataVersion)

        End If

        ' The return value is the affected-row count of the single ExecDelete call.
        Return iRowCnt
    End Function

    Public Function InsertInfo(ByVal ds As System.Data.DataSet, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        Dim itemRow As DataRow = Nothing

        For Each itemRow In ds.Tables("M_NkyShoyoShikyu").Rows
            'ユーザーID、最終更新日時の設定
            itemRow("LastUpdateUserID") = userID
            ' DateTime.Now is read again for each row, so rows in one call can get slightly
            ' different LastUpdateTime values.
            itemRow("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' The same name is given for both name arguments, and it matches the table that was
            ' stamped above.
            Return ExecInsert(ds, "M_NkyShoyoShikyu", "M_NkyShoyoShikyu", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShoyoShikyu", "M_NkyShoyoShikyu", con, trans, dataVersion)
        End If
    End Function

    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet Implements INkyHistoryDac.SelectInfo
        Dim prms As New DacBase.ParameterCollection
        Dim strSql As New System.Text.StringBuilder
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
        ' This is the same range predicate DeleteInfo uses, so at the same moment this returns
        ' exactly the rows that DeleteInfo would remove for the same arguments.
        strSql.Append("WHERE  JimushoID = @JimushoID AND NaibuID = @NaibuID AND @StartYmd  BETWEEN StartYmd AND EndYmd ")
        strSql.Append(" ORDER BY KoumokuKbn,KoumokuID")

        ' SQL文の設定
        Dim strSqlString As String
        strSqlString = strSql.ToString()

        '賞与支給項目マスタからデータを取得する。
        ' パラメータコレクションに値を設定する。
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@StartYmd", StartYmd)
        If con Is Nothing Then
            ' When a connection is given, ExecSelect receives con and trans as given. The result
            ' is the DataSet that ExecSelect returns.
            Return ExecSelect(strSqlString, prms, AddressOf GetDataInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSqlString, prms, AddressOf GetDataInfo, DataVersion)
        End If
    End Function

    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' The identifier is the same one NkyShoyoShikyuDac returns, because both classes
            ' create NkyShoyoShikyuData.
            Return "NkyShoyoShikyuData"
        End Get
    End Property
End Class
