' Reads, deletes and inserts rows of M_NkyShoyoKojo for one JimushoID and NaibuID pair through the
' DacBase Exec helpers. Each method runs on its own connection when con is Nothing, or joins a
' caller's connection and transaction when one is given. GetShoyoKojo supplies the empty typed
' DataSet that ExecSelect fills. TypeDataSetId is the key that result containers use to locate
' this table's DataSet.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

''' <summary>
''' 賞与用控除項目マスタアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.0.0")> _
Public Class NkyShoyoKojoDac
    Inherits DacBase
    Implements INkyDac

#Region "プロパティ"
    ''' <summary>
    ''' タイプデータセットID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This string must match the key that result objects use in FindDataset. Otherwise a
            ' caller's delete-insert or merge step finds nothing for this table.
            Return "NkyShoyoKojoData"
        End Get
    End Property
#End Region

#Region "データ取得"
    ''' <summary>
    ''' 賞与用控除項目マスタデータを取得します
    ''' </summary>
    ''' <param name="jimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部処理モードID</param>
    ''' <param name="con">コネクション　※省略可</param>
    ''' <param name="trans">トランザクション　※省略可</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo(ByVal jimushoID As String _
                                       , ByVal NaibuID As Integer _
                                       , Optional ByVal con As SqlConnection = Nothing _
                                       , Optional ByVal trans As SqlTransaction = Nothing _
                                       , Optional ByVal DataVersion As Integer = 0 _
                                    ) As DataSet Implements INkyDac.SelectInfo

        '条件作成
        Dim params As New DacBase.ParameterCollection
        ' Both keys are bound as parameters rather than concatenated into the SQL text.
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", NaibuID)

        'SQL作成
        Dim builder As StringBuilder = New StringBuilder
        ' RowVersion and the last-update columns are selected as well, so the returned rows carry
        ' them back for later writes.
        builder.Append("SELECT JimushoID ")
        builder.Append("      ,NaibuID ")
        builder.Append("      ,KoumokuKbn ")
        builder.Append("      ,KoumokuID ")
        builder.Append("      ,StartYmd ")
        builder.Append("      ,EndYmd ")
        builder.Append("      ,KoumokuName ")
        builder.Append("      ,KoumokuUseFlg ")
        builder.Append("      ,KoumokuZokuseiCode ")
        builder.Append("      ,TitlePrintKbn ")
        builder.Append("      ,KeisanShikiUseFlg ")
        builder.Append("      ,KeisanLevel ")
        builder.Append("      ,KojoHasuShori ")
        builder.Append("      ,HyojiJunjo ")
        builder.Append("      ,RowVersion ")
        builder.Append("      ,LastUpdateUserID ")
        builder.Append("      ,LastUpdateTime ")
        builder.Append("  FROM M_NkyShoyoKojo ")
        builder.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID)")
        ' Rows are ordered by KoumokuKbn, then KoumokuID, so callers get the items grouped by kind
        ' in a stable order.
        builder.Append("  ORDER BY KoumokuKbn,KoumokuID")
        Dim sql As String = builder.ToString()

        'DB接続して結果を返す
        If con Is Nothing Then
            'コネクション省略
            Return ExecSelect(sql, params, New DacBase.GetDataSet(AddressOf GetShoyoKojo), DataVersion)
        Else
            '指定のコネクション、トランザクションで実行
            Return ExecSelect(con, trans, sql, params, New DacBase.GetDataSet(AddressOf GetShoyoKojo), DataVersion)
        End If

    End Function


#End Region

#Region "データ更新"
    ''' <summary>
    ''' 指定のキー条件でデータを全件削除します
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部処理モードID</param>
    ''' <param name="con">コネクション　※省略可</param>
    ''' <param name="trans">トランザクション　※省略可</param>
    ''' <returns>成功件数</returns>
    ''' <remarks></remarks>
    Public Overloads Function DeleteInfo(ByVal JimushoID As String _
        , ByVal NaibuID As Integer _
        , Optional ByVal con As SqlConnection = Nothing _
        , Optional ByVal trans As SqlTransaction = Nothing _
        , Optional ByVal DataVersion As Integer = 0 _
    ) As Integer Implements INkyDac.DeleteInfo
        'パラメータ追加
        Dim params As New DacBase.ParameterCollection
        'SQL作成
        Dim sql As String = ""
        ' Every row for the pair is removed with no further condition. The method is meant to run
        ' before InsertInfo so that the inserted set replaces the old one.
        sql += "DELETE FROM M_NkyShoyoKojo "
        sql += "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        'DB接続して結果を返す
        If con Is Nothing Then
            'コネクション省略
            Return ExecDelete(sql, params, DataVersion)
        Else
            'トランザクションあり
            Return ExecDelete(con, trans, sql, params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データを登録します
    ''' </summary>
    ''' <param name="ds">[in]データセット</param>
    ''' <param name="con">コネクション　※省略可</param>
    ''' <param name="trans">トランザクション　※省略可</param>
    ''' <param name="dataVersion">データバージョン　0:最新　※省略=0</param>
    ''' <param name="userID">ユーザーID ※省略可</param>
    ''' <returns>0:成功</returns>
    ''' <remarks></remarks>
    Public Overloads Function InsertInfo(ByVal ds As DataSet _
        , Optional ByVal con As SqlConnection = Nothing _
        , Optional ByVal trans As SqlTransaction = Nothing _
        , Optional ByVal dataVersion As Integer = 0 _
        , Optional ByVal userID As String = "" _
                                        ) As Integer Implements INkyDac.InsertInfo

        '項目の更新
        For Each dr As DataRow In ds.Tables("M_NkyShoyoKojo").Rows
            ' Each row in the M_NkyShoyoKojo table is stamped with userID before insert, and the
            ' omitted-argument default stamps an empty string. The DataSet must contain a table
            ' with that name, because a name that is not found yields Nothing and the loop then
            ' fails.
            dr("LastUpdateUserID") = userID
            ' DateTime.Now is read once per row, so the timestamps can differ slightly across a
            ' large set.
            dr("LastUpdateTime") = DateTime.Now
        Next

        'DB接続して結果を返す
        If con Is Nothing Then
            'コネクション省略
            Return ExecInsert(ds, "M_NkyShoyoKojo", "M_NkyShoyoKojo", dataVersion)
        Else
            '指定のコネクション、トランザクションを使用
            Return ExecInsert(ds, "M_NkyShoyoKojo", "M_NkyShoyoKojo", con, trans, dataVersion)
        End If
    End Function


#End Region


#Region "DataRow->データモデル"
    ''' <summary>
    ''' DataRowを賞与用控除項目マスタデータにセット
    ''' </summary>
    ''' <returns>賞与用控除項目マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function GetShoyoKojo() As DataSet
        ' A fresh typed NkyShoyoKojoData is returned on each call, passed to ExecSelect through
        ' the GetDataSet delegate, so its schema shapes the filled result.
        Dim dt As New NkyShoyoKojoData
        ' CaseSensitive makes string comparisons inside this DataSet, such as Select filters,
        ' case-sensitive.
        dt.CaseSensitive = True
        Return dt
    End Function


#End Region

End Class
