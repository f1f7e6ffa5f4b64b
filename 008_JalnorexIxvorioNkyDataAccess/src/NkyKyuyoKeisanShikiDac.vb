' Reads, deletes and inserts rows of M_NkyKyuyoKeisanShiki, with reads and deletes filtered to one
' JimushoID and NaibuID pair. SelectSql hands batch callers the bare query text, and they must
' bind @JimushoID and @NaibuID themselves. SelectInfo builds the same text, binds both values, and
' has ExecSelect fill the case-sensitive typed DataSet that GetNkyKyuyoKeisanShikiData creates.
' DeleteInfo and InsertInfo go through ExecDelete and ExecInsert. Each of the three operations
' runs on its own when no connection is given, or on the caller's connection and transaction when
' one is passed.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Nky


''' -----------------------------------------------------------------------------
''' <summary>
''' 給与計算式マスタデータアクセスクラス
''' </summary>
''' -----------------------------------------------------------------------------
Public Class NkyKyuyoKeisanShikiDac

    Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
    Implements INkyDac
    Implements INkyBatchSelectDac


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' TypeDataSetId プロパティ
    ''' </summary>
    ''' <remarks>データアクセスのコンストラクタで指定する、DataSetを返すメソッドのIDを返す。</remarks>
    ''' -----------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            ' One property serves both INkyDac and INkyBatchSelectDac. The string equals the class
            ' name of the typed DataSet built in GetNkyKyuyoKeisanShikiData.
            Return "NkyKyuyoKeisanShikiData"
        End Get
    End Property

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 給与計算式マスタデータを抽出するSELECT文
    ''' </summary>
    ''' <returns>SELECT文</returns>
    ''' -----------------------------------------------------------------------------
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' The columns, table, filter and ORDER BY here are the same text SelectInfo builds. A
        ' change to one must be copied to the other, or batch reads and single reads return
        ' different column sets or orders.
        Dim sbSql As StringBuilder = New StringBuilder()

        sbSql.Append("SELECT JimushoID ")
        sbSql.Append("      ,NaibuID ")
        sbSql.Append("      ,KoyouKbnID ")
        sbSql.Append("      ,KoumokuKbn ")
        sbSql.Append("      ,KoumokuID ")
        sbSql.Append("      ,KeisanShikiID ")
        sbSql.Append("      ,StartYmd ")
        sbSql.Append("      ,EndYmd ")
        sbSql.Append("      ,ParameterEnzanshiKbn ")
        sbSql.Append("      ,ParameterKbn ")
        sbSql.Append("      ,ParameterKoteichi ")
        sbSql.Append("      ,ParameterKoumokuKbn ")
        sbSql.Append("      ,ParameterKoumokuID ")
        sbSql.Append("      ,RowVersion ")
        sbSql.Append("      ,LastUpdateUserID ")
        sbSql.Append("      ,LastUpdateTime ")
        sbSql.Append("  FROM M_NkyKyuyoKeisanShiki ")
        ' Only placeholders appear here and nothing is bound. Whoever executes this text must
        ' supply @JimushoID and @NaibuID, or SQL Server rejects the undeclared variables.
        sbSql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' Rows sort by four keys in turn. Every KoyouKbnID 1 row comes before any KoyouKbnID 2
        ' row, and within KoyouKbnID 2 a KoumokuKbn 1 row precedes a KoumokuKbn 3 row. Rows equal
        ' on all four keys but differing in StartYmd have no defined order.
        sbSql.Append(" ORDER BY KoyouKbnID, KoumokuKbn, KoumokuID, KeisanShikiID ")

        Return sbSql.ToString
    End Function


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 給与計算式マスタ情報を取得する
    ''' </summary>
    ''' <param name="JimushoID">[IN]JimushoID</param>
    ''' <param name="NaibuID">[IN]NaibuID</param>
    ''' <param name="DataVersion">[IN]DataVersion</param>
    ''' <returns>給与計算式マスタDataSet</returns>
    ''' -----------------------------------------------------------------------------
    Public Overloads Function SelectInfo( _
              ByVal JimushoID As String _
            , ByVal NaibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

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
        sbSql.Append("      ,ParameterEnzanshiKbn ")
        sbSql.Append("      ,ParameterKbn ")
        sbSql.Append("      ,ParameterKoteichi ")
        sbSql.Append("      ,ParameterKoumokuKbn ")
        sbSql.Append("      ,ParameterKoumokuID ")
        sbSql.Append("      ,RowVersion ")
        sbSql.Append("      ,LastUpdateUserID ")
        sbSql.Append("      ,LastUpdateTime ")
        sbSql.Append("  FROM M_NkyKyuyoKeisanShiki ")
        sbSql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sbSql.Append(" ORDER BY KoyouKbnID, KoumokuKbn, KoumokuID, KeisanShikiID ")

        Dim stSql As String = sbSql.ToString()

        ' The names must match the WHERE placeholders exactly, so the values travel as parameters
        ' rather than as SQL text.
        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)

        ' With no connection the standalone ExecSelect overload runs. Otherwise con is used
        ' together with trans, which may itself be Nothing. The delegate supplies the typed
        ' DataSet to fill, and DataVersion is passed through unchanged.
        If con Is Nothing Then
            Return ExecSelect(stSql, prmc, AddressOf GetNkyKyuyoKeisanShikiData, DataVersion)
        Else
            Return ExecSelect(con, trans, stSql, prmc, AddressOf GetNkyKyuyoKeisanShikiData, DataVersion)
        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 給与計算式マスタテーブルからレコードを削除
    ''' </summary>
    ''' <param name="JimushoID">[IN]JimushoID</param>
    ''' <param name="naibuID">内部用ID</param>
    ''' <returns>更新件数</returns>
    ''' -----------------------------------------------------------------------------
    Public Overloads Function DeleteInfo( _
        ByVal JimushoID As String _
        , ByVal NaibuID As Integer _
        , Optional ByVal con As SqlConnection = Nothing _
        , Optional ByVal trans As SqlTransaction = Nothing _
        , Optional ByVal DataVersion As Integer = 0 _
        ) As Integer Implements INkyDac.DeleteInfo

        ' Removes every row of the JimushoID and NaibuID pair in one statement, not a single
        ' formula. A pair holding five formula rows loses all five, and the result is whatever
        ' ExecDelete reports.
        Dim prmc As New ParameterCollection
        Dim stSql As String = ""

        stSql &= "DELETE FROM M_NkyKyuyoKeisanShiki "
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

    ''' <summary>
    ''' 給与計算式マスタテーブルへレコードを挿入する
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
        ' Rows are stamped in place in the caller's DataSet before the insert. If the DataSet has
        ' no table of this name, Tables returns Nothing and the loop throws. An omitted userID
        ' writes an empty string.
        For Each dr In ds.Tables("M_NkyKyuyoKeisanShiki").Rows
            dr("LastUpdateUserID") = userID
            ' DateTime.Now is read once per row in local time, so rows of one call can carry
            ' slightly different times.
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' Both name arguments receive the same table name. The connection branch mirrors
            ' SelectInfo and DeleteInfo.
            Return Me.ExecInsert(ds, "M_NkyKyuyoKeisanShiki", "M_NkyKyuyoKeisanShiki", dataVersion)
        Else
            Return Me.ExecInsert(ds, "M_NkyKyuyoKeisanShiki", "M_NkyKyuyoKeisanShiki", con, trans, dataVersion)
        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 給与計算式マスタデータのDataSetを返す
    ''' </summary>
    ''' <returns>給与計算式マスタのDataSet</returns>
    ''' <remarks>データアクセスのコンストラクタでDataSetを返すデリゲートとして使用される。</remarks>
    ''' -----------------------------------------------------------------------------
    Private Function GetNkyKyuyoKeisanShikiData() As DataSet
        Dim ds As New Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeisanShikiData
        ' With CaseSensitive True, string comparisons inside this DataSet treat "a" and "A" as
        ' different values. This covers Select filters, sorting and unique constraints.
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
