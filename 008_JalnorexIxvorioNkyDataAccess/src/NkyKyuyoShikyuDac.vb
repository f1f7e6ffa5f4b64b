' Reads, deletes and inserts the M_NkyKyuyoShikyu rows that belong to one JimushoID and NaibuID
' pair, and returns them in the typed NkyKyuyoShikyuData set. SelectInfo and DeleteInfo bind the
' pair as SQL parameters and pass the statement to the DacBase helpers, picking the overload with
' or without the caller's connection and transaction. SelectInfo also passes GetNkyKyuyoShikyu so
' the helper gets an empty case-sensitive typed set to fill. SelectSql gives batch callers the
' same SELECT text unbound, and they supply the parameters themselves. InsertInfo stamps the audit
' columns on every row of the caller's set, then hands the whole set to ExecInsert.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Util
Imports System.Text.StringBuilder
Imports Jalnorex.Ixvorio.Nky.Data

'***********************************************************************
' クラス名：NkyKyuyoShikyuDac
'
' クラス説明：給与支給をDBアクセスするためのクラス
'***********************************************************************
Public Class NkyKyuyoShikyuDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac, INkyBatchSelectDac

    ''' <summary>
    ''' DataSetのフルテーブル名
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyBatchSelectDac.TypeDataSetId, INkyDac.TypeDataSetId
        Get
            ' Name of the typed DataSet this class fills. Both interfaces report it through this
            ' one property, so the two cannot disagree.
            Return "NkyKyuyoShikyuData"
        End Get
    End Property

    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        Dim sql As New System.Text.StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KagenKbn ")
        sql.Append("      ,KazeiKbn ")
        sql.Append("      ,KoteiHendouKbn ")
        sql.Append("      ,KoteigakuHendouKbn ")
        sql.Append("      ,ChinginShukeiKbn ")
        sql.Append("      ,HoushuShukeiKbn ")
        sql.Append("      ,ZangyouFushurouKbn ")
        sql.Append("      ,ZangyouTankaKbn ")
        sql.Append("      ,FushurouTankaKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanTableUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,ShikyuHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoShikyu ")
        ' Both keys must match, so one call returns every item row of a single JimushoID and
        ' NaibuID pair, and a pair with no match yields no rows.
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' Rows come back grouped by KoumokuKbn and then ordered by KoumokuID within each group,
        ' not by HyojiJunjo.
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")

        Return sql.ToString
    End Function

    ''' <summary>
    ''' M_NkyKyuyoShikyu レコード選択関数
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>M_NkyKyuyoShikyuの該当レコードを選択する</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = 0 _
                        ) As DataSet Implements INkyDac.SelectInfo

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection
        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KagenKbn ")
        sql.Append("      ,KazeiKbn ")
        sql.Append("      ,KoteiHendouKbn ")
        sql.Append("      ,KoteigakuHendouKbn ")
        sql.Append("      ,ChinginShukeiKbn ")
        sql.Append("      ,HoushuShukeiKbn ")
        sql.Append("      ,ZangyouFushurouKbn ")
        sql.Append("      ,ZangyouTankaKbn ")
        sql.Append("      ,FushurouTankaKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanTableUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,ShikyuHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoShikyu ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")

        ' The column list, filter and ordering must stay identical to SelectSql, which batch
        ' callers use instead of this method.
        Dim sqlStr As String = sql.ToString()

        'パラメータ設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        ' With no connection the helper overload without a connection is used; when con is given,
        ' trans is passed as is and may be Nothing.
        If con Is Nothing Then
            ' GetNkyKyuyoShikyu is passed as a delegate so the helper receives a fresh
            ' NkyKyuyoShikyuData to load the results into.
            Return ExecSelect(sqlStr, param, AddressOf GetNkyKyuyoShikyu, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlStr, param, AddressOf GetNkyKyuyoShikyu, DataVersion)
        End If

    End Function

    '***********************************************************************
    ' 関数名 : GetNkyKyuyoShikyu
    ' 機 能 : NkyKyuyoShikyuDataを返却する
    ' 処理説明 : NkyKyuyoShikyuDataを返却する
    '***********************************************************************
    ''' <summary>
    ''' M_NkyKyuyoShikyuテーブルアクセス用データセット取得
    ''' </summary>
    ''' <returns>NkyKyuyoShikyuData</returns>
    Private Function GetNkyKyuyoShikyu() As DataSet
        Dim ds As New NkyKyuyoShikyuData
        ' Makes string comparisons inside the set, such as Select filters, sorting and unique
        ' constraints, distinguish upper and lower case.
        CType(ds, DataSet).CaseSensitive = True
        Return ds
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
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim param As New Framework.DataAccess.DacBase.ParameterCollection
        Dim sqlStr As String = ""

        ' No item key is in the filter, so every row of the JimushoID and NaibuID pair is removed,
        ' whatever its KoumokuKbn, KoumokuID or dates.
        sqlStr = sqlStr & "DELETE FROM M_NkyKyuyoShikyu "
        sqlStr = sqlStr & "     WHERE "
        sqlStr = sqlStr & "(JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)


        If con Is Nothing Then
            ' The returned count is whatever ExecDelete reports for the statement.
            Return ExecDelete(sqlStr, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlStr, param, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データ登録関数
    ''' </summary>
    ''' <param name="ds">処理対象データセット</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="dataVersion">データ版数</param>
    ''' <param name="userID">更新ユーザID</param>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo


        ' The set must hold a table named M_NkyKyuyoShikyu; if it does not, the Tables lookup
        ' returns Nothing and the loop throws. Rows are changed in place, so the caller's set
        ' keeps the stamped values after the call.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoShikyu").Rows
            ' The same userID goes on every row and overwrites whatever the row held; the default
            ' empty string is written unchanged.
            dr("LastUpdateUserID") = userID
            ' The time comes from the application machine's clock and is read once per row, so
            ' rows in one call can carry slightly different times.
            dr("LastUpdateTime") = Date.Now
        Next

        If con Is Nothing Then
            ' The whole set is passed with the table name used for both name arguments, and the
            ' result is the count ExecInsert returns.
            Return ExecInsert(ds, "M_NkyKyuyoShikyu", "M_NkyKyuyoShikyu", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoShikyu", "M_NkyKyuyoShikyu", con, trans, dataVersion)
        End If

    End Function

End Class
