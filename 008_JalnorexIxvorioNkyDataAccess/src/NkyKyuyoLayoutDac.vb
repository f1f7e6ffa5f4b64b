''' <summary>
''' Reads, deletes and inserts the rows of M_NkyKyuyoLayout that belong to one JimushoID and NaibuID
''' pair, through the DacBase Exec helpers. Every public method has two paths. When no connection is
''' passed, the overload without one is used. Otherwise the caller's connection and transaction are
''' used, so DeleteInfo and InsertInfo can run inside one caller-held transaction. SelectInfo passes
''' GetNkyKyuyoLayout as a factory, so its result arrives in the typed NkyKyuyoLayoutData, whose
''' name TypeDataSetId returns. InsertInfo stamps the audit columns on every row before handing the
''' whole table to ExecInsert.
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("11.0.0")> _
Public Class NkyKyuyoLayoutDac : Inherits Framework.DataAccess.DacBase : Implements INkyDac

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' データセットＩＤ取得
    ''' </summary>
    ''' <value>データセットＩＤ</value>
    ''' <returns>データセットＩＤ</returns>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            'データセットＩＤを設定
            Return "NkyKyuyoLayoutData"
        End Get
    End Property

#End Region


#Region "給与項目別帳票連番"

#Region "給与項目別帳票連番を取得する"
    ''' <summary>
    ''' 給与項目別帳票連番を取得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="NaibuID">内部ＩＤ</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>給与項目別帳票連番情報</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As System.Data.DataSet Implements INkyDac.SelectInfo

        ' パラメータ情報
        Dim dpc As New DacBase.ParameterCollection
        '　ＳＱＬ文字列
        Dim sql As New System.Text.StringBuilder
        ' The columns are named one by one rather than with *, so a column added to the table
        ' stays out of the result until it is also listed here.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuHyojiNameKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoLayout ")
        ' Both keys are bound as parameters rather than joined into the SQL text, and a row must
        ' match both to be returned.
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID)  ")
        ' Rows come back ordered by KoyouKbnID and then KoumokuLayoutID, so a caller walking the
        ' rows in order sees them grouped by KoyouKbnID.
        sql.Append(" ORDER BY KoyouKbnID, KoumokuLayoutID ")

        ' パラメタ設定
        dpc.Add("@JimushoID", jimushoID)
        dpc.Add("@NaibuID", NaibuID)
        ' The branch depends only on con; a transaction passed without a connection is not used on
        ' this path.
        If con Is Nothing Then
            ' The AddressOf delegate tells ExecSelect which dataset to create, so the result is
            ' the typed layout dataset rather than a plain DataSet.
            Return ExecSelect(sql.ToString, dpc, AddressOf GetNkyKyuyoLayout, DataVersion)
        Else
            Return ExecSelect(con, trans, sql.ToString, dpc, AddressOf GetNkyKyuyoLayout, DataVersion)
        End If
    End Function
#End Region

#Region "給与項目帳票レイアウトデータセットを生成する"
    ''' <summary>
    ''' 給与項目帳票レイアウトデータセットを生成する
    ''' </summary>
    ''' <returns>給与項目帳票レイアウトデータセット</returns>
    ''' <remarks></remarks>
    Private Function GetNkyKyuyoLayout() As System.Data.DataSet
        'NkyKyuyoLayoutDataクラスを返す
        Dim ds As New Nky.Data.NkyKyuyoLayoutData
        ' Case-sensitive comparison applies to Select, filters and constraints on this dataset, so
        ' key values such as "a" and "A" are kept distinct instead of matching.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

#Region "給与項目別帳票連番を削除する"
    ''' <summary>
    ''' 給与項目別帳票連番を削除する
    ''' </summary>
    ''' <param name="JimushoID">事務所ＩＤ</param>
    ''' <param name="NaibuID">内部ＩＤ</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>削除件数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer Implements INkyDac.DeleteInfo

        ' パラメータ情報
        Dim dpc As New DacBase.ParameterCollection

        '　ＳＱＬ文字列
        Dim strSql As String = ""
        strSql &= "DELETE FROM M_NkyKyuyoLayout "
        ' Every row for the pair is removed, whatever its KoyouKbnID or date range; the returned
        ' count is the number of rows deleted, zero when none existed.
        strSql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        ' パラメタ設定
        dpc.Add("@JimushoID", JimushoID)
        dpc.Add("@NaibuID", NaibuID)

        ' Same connection rule as SelectInfo: pass con and trans to make this delete part of the
        ' caller's transaction, for example before InsertInfo rewrites the rows.
        If con Is Nothing Then
            '削除SQL発行
            '戻り値：　削除件数
            Return ExecDelete(strSql, dpc, DataVersion)
        Else
            '戻り値：　削除件数
            Return ExecDelete(con, trans, strSql, dpc, DataVersion)
        End If

    End Function
#End Region

#Region "インサートコマンド実行"
    ''' <summary>
    ''' インサートコマンド実行
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ユーザーID</param>
    ''' <returns>登録件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userID As String = "" _
                               ) As Integer Implements INkyDac.InsertInfo
        '行データ
        Dim dr As DataRow
        '最終更新者ＩＤ/最終更新時間の設定を行う
        For Each dr In ds.Tables("M_NkyKyuyoLayout").Rows
            ' Every row in the M_NkyKyuyoLayout table of ds is overwritten with the given userID,
            ' or with an empty string when none is given; the dataset must contain a table with
            ' that exact name.
            dr("LastUpdateUserID") = userID
            ' The client clock is read once per row, so rows from one call can differ slightly in
            ' LastUpdateTime.
            dr("LastUpdateTime") = System.DateTime.Now
        Next

        ' バージョン指定、コネクション渡しがない場合
        'データセットをＤＢへインサートする
        'データセットのテーブル名で指定されたＤＢテーブル名へInsert文で登録する
        '戻り値：　インサート件数
        If con Is Nothing Then
            ' The first name selects the table inside ds and the second names the target database
            ' table; both are M_NkyKyuyoLayout, so the dataset table must use the database table's
            ' name.
            Return ExecInsert(ds, "M_NkyKyuyoLayout", "M_NkyKyuyoLayout", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoLayout", "M_NkyKyuyoLayout", con, trans, dataVersion)
        End If
    End Function

#End Region

#End Region

End Class
