' Reads, counts, inserts, updates and deletes rows of T_NkyKyuyoMeisai, mostly by handing SQL text
' and a ParameterCollection to DacBase helpers. Each method with a con argument branches on it:
' when con is Nothing, the base overload without connection and transaction is used; otherwise the
' caller's pair is passed on. Select methods build their column list through GetSelectSQL with a
' fresh NkyKyuyoMeisaiData and fill datasets made by GetKyuyoMeisaiDataSet. Comma-separated
' kanriID lists are spliced into IN clauses only after ToSafeKanriIdList reduces them to integer
' literals.
Option Strict On
Option Explicit On

Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>給与明細データアクセスクラス</summary>
'''<remarks></remarks>
Public Class NkyKyuyoMeisaiDac
    Inherits DacBase
    Implements INkyDac, INkyShainMeisaiDeleteDac, INkyBatchSelectByKanriIdDac

    '''<summary>型付きデータセットID</summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyBatchSelectByKanriIdDac.TypeDataSetId, INkyDac.TypeDataSetId
        Get
            ' The same fixed name serves both interfaces that declare TypeDataSetId, and it
            ' matches the typed NkyKyuyoMeisaiData used by every select in this class.
            Return "NkyKyuyoMeisaiData"
        End Get
    End Property

    '''<summary>管理IDの一覧を数値のみのカンマ区切り文字列に整形する</summary>
    '''<param name="kanriId">カンマ区切りの管理ID</param>
    Private Shared Function ToSafeKanriIdList(ByVal kanriId As String) As String
        ' Nothing gives an empty string, which SelectSql and SelectInfo5 turn into IN (NULL).
        If kanriId Is Nothing Then
            Return ""
        End If
        Dim ids As New List(Of String)
        ' Example: "12, '34' ,x,,5" splits into '12', " '34' ", 'x', '' and '5'. After trimming
        ' spaces and then quotes, 'x' and '' fail TryParse and are dropped, giving '12,34,5'.
        For Each item As String In kanriId.Split(","c)
            Dim value As Integer
            If Integer.TryParse(item.Trim().Trim("'"c), value) Then
                ' Writing value.ToString() instead of item means only digits and a minus sign
                ' reach the SQL text. For example, ' 007' becomes 7, and 99999999999 is beyond
                ' Integer range, so it fails TryParse and is dropped.
                ids.Add(value.ToString())
            End If
        Next
        ' When no item parses, the result is an empty string rather than an error.
        Return String.Join(",", ids)
    End Function

    '''<summary>WHERE句の条件部に管理IDの指定がある全選択SQL生成処理</summary>
    '''<param name="kanriId">検索する管理ID</param>
    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        ' Only parameter names are added here. SelectSql returns text alone, so whoever executes
        ' it must bind the @JimushoID and @NaibuID values.
        Dim where = New ParameterCollection
        where.Add("@JimushoID")  '事務所ID
        where.Add("@NaibuID")    '内部ID

        Dim sql = New StringBuilder
        sql.Append(Me.GetSelectSQL(New NkyKyuyoMeisaiData, where, "T_NkyKyuyoMeisai"))

        ' This appends with AND, so the text from GetSelectSQL must already end in a WHERE
        ' clause built from the parameters above. KanriID is inlined as literal numbers, or NULL
        ' when none are valid, not passed as a parameter.
        Dim idList = ToSafeKanriIdList(kanriId)
        ' Example: "3, x" keeps only 3 and appends ' AND KanriID IN (3)'. "abc" keeps nothing and
        ' appends ' AND KanriID IN (NULL)', which matches no row because a comparison with NULL is
        ' never true.
        sql.AppendFormat(" AND KanriID IN ({0})", If(idList.Length > 0, idList, "NULL"))

        Return sql.ToString
    End Function

    '''<summary>給与明細表取得処理データセット用</summary>
    '''<param name="JimushoID">事務所ID</param>
    '''<param name="NaibuID">内部ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        ' Filters by JimushoID and NaibuID only, so rows for every Tsuki, kai and KanriID of that
        ' pair come back.
        Dim where As New ParameterCollection
        Dim sql As StringBuilder = New StringBuilder
        Dim sqlStr As String

        where.Add("@JimushoID", JimushoID)
        where.Add("@NaibuID", NaibuID)

        'データを取得するSQL文を作成する
        'SELECT句の作成
        sql.Append(Me.GetSelectSQL(New NkyKyuyoMeisaiData, where, "T_NkyKyuyoMeisai"))
        ' Rows are ordered by the two filter columns only, so rows sharing both values come back
        ' in no defined order.
        sql.Append("ORDER BY JimushoID, NaibuID")
        sqlStr = sql.ToString()

        'データベースへの接続処理
        If con Is Nothing Then
            ' GetKyuyoMeisaiDataSet is passed as the factory, so results land in a case-sensitive
            ' NkyKyuyoMeisaiData. DataVersion is forwarded unchanged.
            Return Me.ExecSelect(sqlStr, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlStr, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)
        End If

    End Function

    '''<summary>給与明細表取得処理データセット用</summary>
    '''<param name="JimushoID">事務所ID</param>
    '''<param name="NaibuID">内部ID</param>
    '''<param name="Tsuki">月</param>
    '''<param name="kai">回</param>
    '''<param name="KanriID">管理ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function SelectInfo2(ByVal JimushoID As String, ByVal NaibuID As Integer _
                        , ByVal Tsuki As Integer, ByVal kai As Integer, ByVal KanriID As Integer _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Narrows the result to one exact Tsuki, kai and single integer KanriID. No filter text is
        ' written here; the five names added to where are the whole filter input passed to
        ' GetSelectSQL and ExecSelect.
        Dim where As New ParameterCollection
        Dim sql As String

        where.Add("@JimushoID", JimushoID)
        where.Add("@NaibuID", NaibuID)
        where.Add("@Tsuki", Tsuki)
        where.Add("@kai", kai)
        where.Add("@KanriID", KanriID)

        'データを取得するSQL文を作成する
        'SELECT句の作成
        sql = Me.GetSelectSQL(New NkyKyuyoMeisaiData, where, "T_NkyKyuyoMeisai")

        'データベースへの接続処理
        If con Is Nothing Then
            Return Me.ExecSelect(sql, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)
        End If

    End Function

    '''<summary>給与明細表取得処理データセット用</summary>
    '''<param name="JimushoID">事務所ID</param>
    '''<param name="NaibuID">内部ID</param>
    '''<param name="Tsuki">月</param>
    '''<param name="KoyouKbnID">雇用区分ID</param>
    '''<param name="KanriID">管理ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function SelectInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer _
                        , ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        Dim where As New ParameterCollection
        Dim sql As StringBuilder = New StringBuilder
        Dim sqlStr As String

        where.Add("@JimushoID", JimushoID)
        where.Add("@NaibuID", NaibuID)
        where.Add("@Tsuki", Tsuki) '社員追加用 20160106
        where.Add("@KoyouKbnID", KoyouKbnID) '社員追加用 20160106 移植

        'データを取得するSQL文を作成する
        'SELECT句の作成
        sql.Append(Me.GetSelectSQL(New NkyKyuyoMeisaiData, where, "T_NkyKyuyoMeisai"))

        '社員追加用 20160106 移植
        If KanriID.Length > 0 Then
            ' A non-empty KanriID adds an IN list after the generated text; for example, '1, 2'
            ' gives '  AND KanriID in ( 1,2 )'. An empty string adds nothing, leaving every
            ' KanriID for that Tsuki and KoyouKbnID.
            sql.Append("  AND KanriID in ( ").Append(ToSafeKanriIdList(KanriID)).Append(" )")
        End If

        sqlStr = sql.ToString()

        'データベースへの接続処理
        If con Is Nothing Then
            Return Me.ExecSelect(sqlStr, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlStr, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)

        End If

    End Function

    ''' <summary>
    ''' Factory handed to ExecSelect by every select here, so each result is a new typed
    ''' NkyKyuyoMeisaiData rather than a plain DataSet.
    ''' </summary>
    Private Function GetKyuyoMeisaiDataSet() As DataSet
        Dim ds As NkyKyuyoMeisaiData

        ds = New NkyKyuyoMeisaiData
        ' With CaseSensitive set, string comparisons in DataTable.Select and filters on this set
        ' distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds

    End Function

    '''<summary>給与明細表取得処理データセット用</summary>
    '''<param name="JimushoID">事務所ID</param>
    '''<param name="NaibuID">内部ID</param>
    '''<param name="Tsuki">月</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function SelectInfo4(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Matches every kai for the given Tsuki, unlike GetCountInfo, which counts only Kai = 1.
        Dim where As New ParameterCollection
        Dim sql As String

        where.Add("@JimushoID", JimushoID)
        where.Add("@NaibuID", NaibuID)
        where.Add("@Tsuki", Tsuki)

        'データを取得するSQL文を作成する
        'SELECT句の作成
        sql = Me.GetSelectSQL(New NkyKyuyoMeisaiData, where, "T_NkyKyuyoMeisai")

        'データベースへの接続処理
        If con Is Nothing Then
            Return Me.ExecSelect(sql, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, where, AddressOf Me.GetKyuyoMeisaiDataSet, DataVersion)
        End If

    End Function

    '''<summary>給与明細表取得処理データセット用</summary>
    '''<param name="jimushoID">事務所ID</param>
    '''<param name="naibuID">内部ID</param>
    '''<param name="kanriID">管理ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function SelectInfo5(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet
        Dim where As New ParameterCollection
        where.Add("@JimushoID", jimushoID)
        where.Add("@NaibuID", naibuID)

        'データを取得するSQL文を作成する
        'SELECT句の作成
        Dim sql As New StringBuilder
        sql.Append(Me.GetSelectSQL(New NkyKyuyoMeisaiData, where, "T_NkyKyuyoMeisai"))

        where.Add("@KanriID", kanriID)
        ' Same IN list rule as SelectSql: '8,9' gives IN (8,9), and a list with no valid integer
        ' gives IN (NULL), which matches no row.
        Dim idList = ToSafeKanriIdList(kanriID)
        sql.AppendFormat(" AND KanriID IN ({0})", If(idList.Length > 0, idList, "NULL"))

        'データベースへの接続処理
        If con Is Nothing Then
            Return MyBase.ExecSelect(sql.ToString, where, AddressOf GetKyuyoMeisaiDataSet, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sql.ToString, where, AddressOf GetKyuyoMeisaiDataSet, dataVersion)
        End If
    End Function

    '''<summary>給与明細表件数取得処理</summary>
    '''<param name="jimushoID">事務所ID</param>
    '''<param name="naibuID">内部ID</param>
    '''<param name="tsuki">月</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function GetCountInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal tsuki As Integer _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer
        'データを取得するSQL文を作成する
        'SELECT句の作成
        Dim sql As New StringBuilder
        ' The filter is written out here rather than generated, so the three parameters below must
        ' match its @ names. Only rows with Kai = 1 for the month are counted.
        sql.Append(" SELECT COUNT(*)")
        sql.Append(" FROM T_NkyKyuyoMeisai")
        sql.Append(" WHERE JimushoID = @JimushoID")
        sql.Append("	  AND NaibuID = @NaibuID")
        sql.Append("   AND Tsuki = @Tsuki")
        sql.Append("	  AND Kai = 1")

        Dim where As New ParameterCollection
        where.Add("@JimushoID", jimushoID)
        where.Add("@NaibuID", naibuID)
        where.Add("@Tsuki", tsuki)

        'データベースへの接続処理
        If con Is Nothing Then
            ' ExecScalar's result goes through NullReplace.NInt to become the Integer return
            ' value.
            Return NullReplace.NInt(Me.ExecScalar(sql.ToString, where, DataVersion))
        Else
            Return NullReplace.NInt(Me.ExecScalar(con, trans, sql.ToString, where, DataVersion))
        End If


    End Function

    '''<summary>給与明細クリア件数取得処理</summary>
    '''<param name="jimushoID">事務所ID</param>
    '''<param name="naibuID">内部ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function GetKyuyoMeisaiCountByNaibuID(ByVal jimushoID As String, ByVal naibuID As Integer _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer
        'データを取得するSQL文を作成する
        'SELECT句の作成
        Dim sql As New StringBuilder
        ' Counts every row for the pair across all months and kai values, with no Tsuki or Kai
        ' filter.
        sql.Append(" SELECT COUNT(*)")
        sql.Append(" FROM T_NkyKyuyoMeisai")
        sql.Append(" WHERE JimushoID = @JimushoID")
        sql.Append("	  AND NaibuID = @NaibuID")

        Dim where As New ParameterCollection
        where.Add("@JimushoID", jimushoID)
        where.Add("@NaibuID", naibuID)

        'データベースへの接続処理
        If con Is Nothing Then
            Return NullReplace.NInt(Me.ExecScalar(sql.ToString, where, DataVersion))
        Else
            Return NullReplace.NInt(Me.ExecScalar(con, trans, sql.ToString, where, DataVersion))
        End If
    End Function

    '''<summary>給与明細表挿入処理</summary>
    '''<param name="ds">挿入するDataSet</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function InsertInfo(ByVal ds As DataSet _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
        Dim columns As ArrayList 'パラメータ化をおこなう列情報
        Dim i As Integer	'挿入した件数

        Dim insertSQL As String  'データ挿入SQL文

        Dim DBParamInsert As ParameterCollection    '挿入クエリのパラメータ管理
        Dim param As String         'パラメータ作成用
        Dim row As DataRow          'パラメータ設定用データセット
        Dim col As String           'パラメータ名設定用

        DBParamInsert = New ParameterCollection

        '挿入用SQL文の作成
        insertSQL = Me.GetInsertSQL(ds, "T_NkyKyuyoMeisai")
        'パラメータの設定
        columns = Me.GetColumnInfos(ds, False, "T_NkyKyuyoMeisai")
        ' LastUpdateTime gets no parameter. The check uses ToUpper, so the column is excluded
        ' whatever its casing.
        For Each param In columns
            If param.ToUpper <> "@LASTUPDATETIME" Then
                DBParamInsert.Add(param)
            End If
        Next

        'データの挿入処理実行
        i = 0
        ' One parameter collection is reused for all rows. Each pass sets every parameter in it
        ' before the insert, so no value carries over from the previous row. i sums the counts
        ' returned by ExecInsert.
        For Each row In ds.Tables("T_NkyKyuyoMeisai").Rows
            For Each col In columns
                If col.ToUpper = "@LASTUPDATEUSERID" Then
                    ' The UserID argument replaces whatever LastUpdateUserID the row holds; with
                    ' the default argument, that value is an empty string.
                    DBParamInsert(col).Value = UserID
                ElseIf col.ToUpper = "@LASTUPDATETIME" Then

                Else
                    ' The row column name comes from the parameter name with '@' removed; for
                    ' example, '@Tsuki' reads row("Tsuki"). Replace removes every '@', not only
                    ' the leading one.
                    DBParamInsert(col).Value = row(col.Replace("@", ""))
                End If
            Next
            If con Is Nothing Then
                i += Me.ExecInsert(insertSQL, DBParamInsert, DataVersion)
            Else
                i += Me.ExecInsert(con, trans, insertSQL, DBParamInsert, DataVersion)
            End If
        Next

        Return i
    End Function

    ''' <summary>
    ''' Unlike InsertInfo, this writes the user and time into the caller's rows first and then hands
    ''' the whole T_NkyKyuyoMeisai table to DacBase.ExecInsert, passing the table name twice. The
    ''' rows of ds are changed in place, so the caller sees the stamped values afterwards.
    ''' </summary>
    Public Function InsertInfo2(ByVal ds As DataSet _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisai").Rows
            row("LastUpdateUserID") = UserID
            ' DateTime.Now is read once per row, so rows in one call can carry slightly different
            ' times. The value is local time, not UTC.
            row("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisai", "T_NkyKyuyoMeisai", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisai", "T_NkyKyuyoMeisai", con, trans, DataVersion)
        End If
    End Function

    '''<summary>給与明細表削除処理</summary>
    '''<param name="JimushoID">事務所ID</param>
    '''<param name="NaibuID">内部ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        'データ削除SQL文
        Dim deleteSQL As String
        ' Deletes every row for the JimushoID and NaibuID pair across all months, kai and KanriID.
        ' deleteCount adds a single ExecDelete result to 0, so it equals that result.
        Dim DBParamDelete As ParameterCollection = New ParameterCollection
        Dim deleteCount As Integer

        '削除削除SQL文の作成
        deleteSQL = ""
        deleteSQL = deleteSQL & "DELETE FROM T_NkyKyuyoMeisai "
        deleteSQL = deleteSQL & "  WHERE JimushoID = @JimushoID " '事務所ID
        deleteSQL = deleteSQL & "  AND NaibuID = @NaibuID "
        DBParamDelete.Add("@JimushoID")
        DBParamDelete.Add("@NaibuID")

        'データの削除処理実行
        deleteCount = 0

        DBParamDelete("@JimushoID").Value = JimushoID
        DBParamDelete("@NaibuID").Value = NaibuID
        If con Is Nothing Then
            deleteCount = deleteCount + Me.ExecDelete(deleteSQL, DBParamDelete, DataVersion)
        Else
            deleteCount = deleteCount + Me.ExecDelete(con, trans, deleteSQL, DBParamDelete, DataVersion)
        End If

        Return deleteCount

    End Function

    '''<summary>給与明細表削除処理</summary>
    '''<param name="JimushoID">事務所ID</param>
    '''<param name="NaibuID">内部ID</param>
    '''<param name="KanriID">管理ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo
        'データ削除SQL文
        Dim deleteSQL As String
        ' This overload serves INkyShainMeisaiDeleteDac. The extra integer KanriID, bound as a
        ' parameter, limits the delete to one KanriID for the pair.
        Dim DBParamDelete As ParameterCollection = New ParameterCollection
        Dim deleteCount As Integer

        '削除削除SQL文の作成
        deleteSQL = ""
        deleteSQL = deleteSQL & "DELETE FROM T_NkyKyuyoMeisai "
        deleteSQL = deleteSQL & "  WHERE JimushoID = @JimushoID " '事務所ID
        deleteSQL = deleteSQL & "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

        DBParamDelete.Add("@JimushoID")
        DBParamDelete.Add("@NaibuID")
        DBParamDelete.Add("@KanriID")

        'データの削除処理実行
        deleteCount = 0
        DBParamDelete("@JimushoID").Value = JimushoID
        DBParamDelete("@NaibuID").Value = NaibuID
        DBParamDelete("@KanriID").Value = KanriID

        If con Is Nothing Then
            deleteCount = deleteCount + Me.ExecDelete(deleteSQL, DBParamDelete, DataVersion)
        Else
            deleteCount = deleteCount + Me.ExecDelete(con, trans, deleteSQL, DBParamDelete, DataVersion)
        End If

        Return deleteCount

    End Function

    '社員追加用　手修正
    '''<summary>給与明細表削除処理</summary>
    '''<param name="JimushoID">事務所ID</param>
    '''<param name="NaibuID">内部ID</param>
    '''<param name="Tsuki">月</param>
    '''<param name="KoyouKbnID">雇用区分ID</param>
    '''<param name="KanriID">管理ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function DeleteInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer
        'データ削除SQL文
        Dim deleteSQL As String
        ' Requires an exact Tsuki and KoyouKbnID. KanriID is optional; an empty string deletes
        ' every KanriID for that month and KoyouKbnID.
        Dim DBParamDelete As ParameterCollection = New ParameterCollection
        Dim deleteCount As Integer

        '削除削除SQL文の作成
        deleteSQL = ""
        deleteSQL = deleteSQL & "DELETE FROM T_NkyKyuyoMeisai "
        deleteSQL = deleteSQL & "  WHERE JimushoID = @JimushoID " '事務所ID
        deleteSQL = deleteSQL & "  AND NaibuID = @NaibuID AND Tsuki =@Tsuki AND KoyouKbnID = @KoyouKbnID"

        '社員追加用　移植
        If KanriID.Length > 0 Then
            ' The list is cleaned the same way as in SelectInfo3; for example, "4,'5'" becomes '
            ' AND KanriID in ( 4,5 )'. Only the four fixed conditions are bound as parameters.
            deleteSQL = deleteSQL & "  AND KanriID in ( " & ToSafeKanriIdList(KanriID) & " )"
        End If

        DBParamDelete.Add("@JimushoID")
        DBParamDelete.Add("@NaibuID")
        DBParamDelete.Add("@Tsuki")
        DBParamDelete.Add("@KoyouKbnID")

        'データの削除処理実行
        deleteCount = 0

        DBParamDelete("@JimushoID").Value = JimushoID
        DBParamDelete("@NaibuID").Value = NaibuID
        DBParamDelete("@Tsuki").Value = Tsuki
        DBParamDelete("@KoyouKbnID").Value = KoyouKbnID

        If con Is Nothing Then
            deleteCount = deleteCount + Me.ExecDelete(deleteSQL, DBParamDelete, DataVersion)
        Else
            deleteCount = deleteCount + Me.ExecDelete(con, trans, deleteSQL, DBParamDelete, DataVersion)
        End If


        Return deleteCount


    End Function

    '''<summary>給与明細表修正処理</summary>
    '''<param name="ds">挿入するDataSet</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function UpdateInfo(ByVal ds As DataSet _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer
        Dim columns As ArrayList 'パラメータ化をおこなう列情報
        Dim i As Integer	'挿入した件数

        Dim updateSQL As String  'データ更新SQL文

        Dim DBParamUpdate As ParameterCollection    '更新クエリのパラメータ管理
        Dim param As String         'パラメータ作成用
        Dim row As DataRow          'パラメータ設定用データセット
        Dim col As String           'パラメータ名設定用

        '更新用SQL文の作成
        updateSQL = Me.GetUpdateSQL(ds, "T_NkyKyuyoMeisai")
        ' This WHERE clause is appended to the GetUpdateSQL text. Its five key parameters get
        ' values only if GetColumnInfos returns those names, because the loop below fills only the
        ' columns it lists.
        updateSQL = updateSQL & "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND Tsuki = @Tsuki AND Kai = @Kai AND KanriID = @KanriID "
        'パラメータの設定
        columns = Me.GetColumnInfos(ds, False, "T_NkyKyuyoMeisai")
        DBParamUpdate = New ParameterCollection
        ' As in InsertInfo, LastUpdateTime gets no parameter and is skipped in the row loop.
        For Each param In columns
            If Not param.ToUpper.Equals("@LASTUPDATETIME") Then
                DBParamUpdate.Add(param)
            End If
        Next

        'データの挿入処理実行
        i = 0
        ' Each row issues its own UPDATE. Because row(...) reads current values, a row whose key
        ' columns were edited targets the record matching the new key values. i sums ExecUpdate's
        ' returned counts.
        For Each row In ds.Tables("T_NkyKyuyoMeisai").Rows
            For Each col In columns
                If col.ToUpper.Equals("@LASTUPDATEUSERID") Then
                    DBParamUpdate(col).Value = UserID
                ElseIf col.ToUpper.Equals("@LASTUPDATETIME") Then
                Else
                    DBParamUpdate(col).Value = row(col.Replace("@", ""))
                End If
            Next
            If con Is Nothing Then
                i += MyBase.ExecUpdate(updateSQL, DBParamUpdate, DataVersion)
            Else
                i += MyBase.ExecUpdate(con, trans, updateSQL, DBParamUpdate, DataVersion)
            End If
        Next

        Return i
    End Function

End Class
