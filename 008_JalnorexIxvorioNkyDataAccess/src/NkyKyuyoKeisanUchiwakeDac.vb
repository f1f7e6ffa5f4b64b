' Reads, deletes and inserts rows of M_NkyKyuyoKeisanUchiwake, whose rows add UchiwakeName and
' ShikyuHasuShori to the formula parameter columns. Reads and deletes are filtered to one
' JimushoID and NaibuID pair. SelectSql gives batch callers the unbound query text, and SelectInfo
' repeats that text, binds both values and lets ExecSelect fill the typed DataSet from
' GetNkyKyuyoKeisanUchiwake. InsertInfo stamps LastUpdateUserID and LastUpdateTime on each row
' first. A Nothing connection runs each call standalone, and a given one shares the caller's
' transaction.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Nky

''' <summary>
''' Implements both the single-access INkyDac and the batch INkyBatchSelectDac contracts, with one
''' TypeDataSetId answering for both.
''' </summary>
Public Class NkyKyuyoKeisanUchiwakeDac

    Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
    Implements INkyDac
    Implements INkyBatchSelectDac


    ''' <summary>
    ''' TypeDataSetId プロパティ
    ''' </summary>
    ''' <remarks>データアクセスのコンストラクタで指定する、DataSetを返すメソッドのIDを返す。</remarks>
    Public ReadOnly Property TypeDataSetId() As String _
        Implements INkyBatchSelectDac.TypeDataSetId, INkyDac.TypeDataSetId
        Get
            ' The value matches the class name of the typed DataSet instantiated in
            ' GetNkyKyuyoKeisanUchiwake.
            Return "NkyKyuyoKeisanUchiwakeData"
        End Get
    End Property

    ''' <summary>
    ''' 給与計算内訳マスタデータを抽出するSELECT文
    ''' </summary>
    ''' <returns>SELECT文</returns>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Kept identical to the text in SelectInfo, so a column added here, for example next to
        ' ShikyuHasuShori, must be added there too.
        Dim sbSql As StringBuilder = New StringBuilder()

        sbSql.Append("SELECT JimushoID ")
        sbSql.Append("      ,NaibuID ")
        sbSql.Append("      ,KoyouKbnID ")
        sbSql.Append("      ,KoumokuKbn ")
        sbSql.Append("      ,KoumokuID ")
        sbSql.Append("      ,KeisanShikiID ")
        sbSql.Append("      ,StartYmd ")
        sbSql.Append("      ,EndYmd ")
        sbSql.Append("      ,UchiwakeName ")
        sbSql.Append("      ,ParameterEnzanshiKbn ")
        sbSql.Append("      ,ParameterKbn ")
        sbSql.Append("      ,ParameterKoteichi ")
        sbSql.Append("      ,ParameterKoumokuKbn ")
        sbSql.Append("      ,ParameterKoumokuID ")
        sbSql.Append("      ,ShikyuHasuShori ")
        sbSql.Append("      ,RowVersion ")
        sbSql.Append("      ,LastUpdateUserID ")
        sbSql.Append("      ,LastUpdateTime ")
        sbSql.Append("  FROM M_NkyKyuyoKeisanUchiwake ")
        ' Values for @JimushoID and @NaibuID are not set here. The batch caller binds them before
        ' execution.
        sbSql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' Rows sort by KoyouKbnID, then KoumokuKbn, KoumokuID and KeisanShikiID. Rows tying on all
        ' four, such as two StartYmd periods of one breakdown, come back in no defined order.
        sbSql.Append(" ORDER BY KoyouKbnID, KoumokuKbn, KoumokuID, KeisanShikiID ")

        Return sbSql.ToString
    End Function


    ''' <summary>
    ''' 給与計算内訳マスタデータをデータセットに取得する
    ''' </summary>
    ''' <param name="jimushoID">[IN]JimushoID</param>
    ''' <param name="NaibuID">[IN]NaibuID</param>
    ''' <param name="DataVersion">[IN]DataVersion</param>
    ''' <returns>給与計算内訳マスタのDataSet</returns>
    Public Shadows Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer, _
        Optional ByVal con As SqlConnection = Nothing, _
        Optional ByVal trans As SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As DataSet Implements INkyDac.SelectInfo

        ' Holds the two named values for the WHERE clause, so the identifiers never enter the SQL
        ' text.
        Dim prmc As New ParameterCollection
        Dim sbSql As StringBuilder = New StringBuilder()

        sbSql.Append("SELECT JimushoID ")
        sbSql.Append("      ,NaibuID ")
        sbSql.Append("      ,KoyouKbnID ")
        sbSql.Append("      ,KoumokuKbn ")
        sbSql.Append("      ,KoumokuID ")
        sbSql.Append("      ,KeisanShikiID ")
        sbSql.Append("      ,StartYmd ")
        sbSql.Append("      ,EndYmd ")
        sbSql.Append("      ,UchiwakeName ")
        sbSql.Append("      ,ParameterEnzanshiKbn ")
        sbSql.Append("      ,ParameterKbn ")
        sbSql.Append("      ,ParameterKoteichi ")
        sbSql.Append("      ,ParameterKoumokuKbn ")
        sbSql.Append("      ,ParameterKoumokuID ")
        sbSql.Append("      ,ShikyuHasuShori ")
        sbSql.Append("      ,RowVersion ")
        sbSql.Append("      ,LastUpdateUserID ")
        sbSql.Append("      ,LastUpdateTime ")
        sbSql.Append("  FROM M_NkyKyuyoKeisanUchiwake ")
        sbSql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sbSql.Append(" ORDER BY KoyouKbnID, KoumokuKbn, KoumokuID, KeisanShikiID ")

        Dim stSql As String = sbSql.ToString()

        prmc.Add("@JimushoID", jimushoID)
        prmc.Add("@NaibuID", NaibuID)


        ' The standalone overload is chosen only when con is Nothing. Otherwise con and trans are
        ' passed through together with the delegate that supplies the DataSet to fill.
        If con Is Nothing Then
            Return ExecSelect(stSql, prmc, AddressOf GetNkyKyuyoKeisanUchiwake, DataVersion)
        Else
            Return ExecSelect(con, trans, stSql, prmc, AddressOf GetNkyKyuyoKeisanUchiwake, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与計算内訳マスタデータのDataset を返す
    ''' </summary>
    ''' <returns>給与計算内訳マスタのDataSet</returns>
    Private Function GetNkyKyuyoKeisanUchiwake() As DataSet
        Dim ds As New Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeisanUchiwakeData
        ' Makes string comparisons within the DataSet case-sensitive, for filters, sorting and
        ' unique constraints alike.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 給与計算内訳マスタテーブルへレコードを挿入する
    ''' </summary>
    ''' <param name="ds">追加内容のデータセット</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">トランザクション制御</param>
    ''' <param name="dataVersion">処理対象のＤＢの選択</param>
    ''' <param name="userID">ログインユーザID</param>
    ''' <returns>処理件数</returns>
    Public Overloads Function InsertInfo(ByVal ds As DataSet, _
                            Optional ByVal con As SqlConnection = Nothing, _
                            Optional ByVal trans As SqlTransaction = Nothing, _
                            Optional ByVal dataVersion As Integer = 0, _
                            Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo
        Dim dr As DataRow
        ' Rows are changed in place in the caller's DataSet. A missing table of this name makes
        ' Tables return Nothing and the loop throw.
        For Each dr In ds.Tables("M_NkyKyuyoKeisanUchiwake").Rows
            dr("LastUpdateUserID") = userID
            ' Each row gets its own local DateTime.Now, and the default userID writes an empty
            ' string.
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' Passes the table name for both name arguments. An empty table still reaches
            ' ExecInsert.
            Return Me.ExecInsert(ds, "M_NkyKyuyoKeisanUchiwake", "M_NkyKyuyoKeisanUchiwake", dataVersion)
        Else
            Return Me.ExecInsert(ds, "M_NkyKyuyoKeisanUchiwake", "M_NkyKyuyoKeisanUchiwake", con, trans, dataVersion)
        End If

    End Function
    ''' <summary>
    ''' 給与計算内訳マスタテーブルから該当データを削除する
    ''' </summary>
    ''' <param name="JimushoID">[In]JimushoID </param>
    ''' <param name="NaibuID">[In]NaibuID </param>
    ''' <param name="con">[In]SQLコネクション</param>
    ''' <param name="trans">[In]トランザクション制御</param>
    ''' <param name="DataVersion">[In]DataVersion </param>
    ''' <returns>更新件数</returns>
    Public Overloads Function DeleteInfo(ByVal JimushoID As String _
                                , ByVal NaibuID As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer Implements INkyDac.DeleteInfo

        ' Deletes every breakdown row of the JimushoID and NaibuID pair, not one item. The count
        ' returned is whatever ExecDelete reports.
        Dim prmc As New ParameterCollection
        Dim stSql As String = ""

        stSql &= "DELETE FROM M_NkyKyuyoKeisanUchiwake "
        stSql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            '単独実行
            Return ExecDelete(stSql, prmc, DataVersion)
        Else
            'トランザクション実行
            Return ExecDelete(con, trans, stSql, prmc, DataVersion)
        End If

    End Function

End Class
