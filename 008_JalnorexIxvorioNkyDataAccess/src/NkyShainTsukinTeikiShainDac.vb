' Reads, bulk-inserts and deletes M_NkyShainTsukinTeiki rows for one office ID and internal ID,
' and returns reads in an NkyShainTsukinTeikiData DataSet. The selects and the batch SQL builder
' all start from the SELECT...FROM text that the inherited GetSelectSQL builds from that typed
' DataSet and a parameter collection. Two of them then append a KanriID IN filter. Each data
' method opens a new connection when con is Nothing. Otherwise it runs on the caller's connection
' and transaction, so several calls can share one transaction.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 人事 社員_通勤定期者データアクセスオブジェクト
''' </summary>
''' <remarks></remarks>
Public Class NkyShainTsukinTeikiShainDac
    Inherits DacBase
    Implements INkyShainDac

    Implements INkyBatchSelectByKanriIdDac


    ''' <summary>
    ''' Passed to ExecSelect as a delegate so results land in a fresh typed DataSet. Setting
    ''' CaseSensitive to True makes string comparisons inside it, such as Select filters, Find and
    ''' constraints, tell upper and lower case apart.
    ''' </summary>
    Private Function GetNkyShainTsukinTeiki() As DataSet
        Dim ds As New NkyShainTsukinTeikiData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' One value serves both interfaces: the name of the typed DataSet class that the queries fill.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            Return "NkyShainTsukinTeikiData"
        End Get
    End Property

    ''' <summary>
    ''' Returns SQL text only. The two common parameters are registered by name with no values, and
    ''' the KanriID list is written into the text as literals rather than bound as parameters.
    ''' </summary>
    Public Function SelectSql(kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql

        '作成するSELECTのSQLはパラメータを利用する
        Dim param As New ParameterCollection


        '共通部分のパラメータ
        param.Add("@JimushoID")
        param.Add("@NaibuID")


        'SELECT文作成開始
        Dim sql As New Text.StringBuilder

        '汎用的にSELECT文を作成する
        'SELECT〜FROM区の作成
        Dim orgDs As DataSet = New NkyShainTsukinTeikiData
        sql.Append(Me.GetSelectSQL(orgDs, param, "M_NkyShainTsukinTeiki"))

        'WHERE区の作成
        Dim kanriIds As New List(Of String)
        ' Nothing is treated as an empty string, and splitting it gives one empty entry, so
        ' Integer.Parse throws a FormatException. The same happens for any blank or non-numeric
        ' item, such as the middle entry of "3,,4".
        For Each kanriIdValue As String In If(kanriId, "").Split(","c)
            ' Parsing and reformatting each item means only plain integers reach the SQL text. For
            ' "3, 07,12" the list becomes 3, 7 and 12.
            kanriIds.Add(Integer.Parse(kanriIdValue.Trim(), Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        ' The clause starts with AND, so it extends the condition already present in the generated
        ' text. With the example above it reads AND KanriID IN (3, 7, 12).
        sql.AppendFormat(" AND KanriID IN ({0})", String.Join(", ", kanriIds))
        Return sql.ToString


    End Function


    ''' <summary>
    ''' 通勤定期者情報を複数件取得します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <param name="KanriID">管理者ID</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        Dim sql As String
        ' Uses the same GetSelectSQL helper as SelectSql, but with values attached, for a single
        ' integer KanriID.
        Dim prm As New ParameterCollection

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@KanriID", KanriID)

        'SELECT文の作成
        Dim strSQL As New Text.StringBuilder()

        '汎用的にSELECT文を作成する
        'SELECT〜FROM区の作成
        Dim orgDs As DataSet = New NkyShainTsukinTeikiData
        strSQL.Append(Me.GetSelectSQL(orgDs, prm, "M_NkyShainTsukinTeiki"))
        sql = strSQL.ToString

        'データ取得
        If con Is Nothing Then
            '新規接続でSQLを実行
            Return ExecSelect(sql, prm, AddressOf GetNkyShainTsukinTeiki, DataVersion)

        Else
            '既存の接続（DBトランザクション）を利用してSQLを実行
            Return ExecSelect(con, trans, sql, prm, AddressOf GetNkyShainTsukinTeiki, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 通勤定期者情報を複数件取得します。
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        ' String overload: KanriID holds a comma-separated list. Each item is bound to its own
        ' numbered parameter instead of being parsed into the text as SelectSql does.
        Dim sql As String
        Dim prm As New ParameterCollection

        prm.Add("@JimushoID", jimushoID)
        prm.Add("@NaibuID", naibuID)

        'SELECT文の作成
        Dim strSQL As New Text.StringBuilder()

        '汎用的にSELECT文を作成する
        'SELECT〜FROM区の作成
        Dim orgDs As DataSet = New NkyShainTsukinTeikiData
        strSQL.Append(Me.GetSelectSQL(orgDs, prm, "M_NkyShainTsukinTeiki"))

        prm.Add("@KanriID", kanriID)
        Dim kanriIdNames As New List(Of String)
        For Each kanriIdValue As String In If(kanriID, "").Split(","c)
            ' Names come from the running count, so "5, 8" gives @KanriID0 = "5", @KanriID1 = "8"
            ' and IN (@KanriID0, @KanriID1). Items are trimmed but not checked, and Nothing or an
            ' empty string gives one parameter holding an empty string.
            Dim paramName As String = "@KanriID" & kanriIdNames.Count.ToString()
            prm.Add(paramName, kanriIdValue.Trim())
            kanriIdNames.Add(paramName)
        Next
        strSQL.AppendFormat(" AND KanriID IN ({0})", String.Join(", ", kanriIdNames))

        sql = strSQL.ToString

        'データ取得
        If con Is Nothing Then
            '新規接続でSQLを実行
            Return MyBase.ExecSelect(sql, prm, AddressOf GetNkyShainTsukinTeiki, dataVersion)

        Else
            '既存の接続（DBトランザクション）を利用してSQLを実行
            Return MyBase.ExecSelect(con, trans, sql, prm, AddressOf GetNkyShainTsukinTeiki, dataVersion)
        End If

    End Function


    ''' <summary>
    ''' 通勤定期者情報を複数件登録します。
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ds As DataSet, Optional con As System.Data.SqlClient.SqlConnection = Nothing, Optional trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional dataVersion As Integer = 0, Optional userId As String = "") As Integer Implements INkyShainDac.InsertInfo

        Dim dr As DataRow
        ' The table must be present in ds under this name. Every row is stamped with the caller's
        ' user ID and the application machine's local time before the whole table goes to the
        ' DataSet-based ExecInsert.
        For Each dr In ds.Tables("M_NkyShainTsukinTeiki").Rows
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainTsukinTeiki", "M_NkyShainTsukinTeiki", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainTsukinTeiki", "M_NkyShainTsukinTeiki", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 通勤定期者情報を複数件削除します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <param name="KanriID">管理者ID</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

        Dim prm As New ParameterCollection
        Dim sql As String = ""

        ' Removes every row matching the three keys, not a single record. The count returned is
        ' whatever ExecDelete returns.
        sql += "DELETE FROM M_NkyShainTsukinTeiki "
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID =@KanriID"

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@KanriID", KanriID)

        If con Is Nothing Then
            Return ExecDelete(sql, prm, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, prm, DataVersion)
        End If

    End Function

End Class
