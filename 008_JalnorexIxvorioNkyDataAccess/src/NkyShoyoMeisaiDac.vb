' Reads, counts, inserts, updates and deletes bonus detail rows in T_NkyShoyoMeisai, building SQL
' on top of DacBase helpers. Each SelectInfo variant fills a parameter list, takes the base select
' text from GetSelectSQL, may narrow it with a KanriID list cleaned by ToIdList, and passes the
' result to ExecSelect with GetShoyoMeisaiDataSet as the factory for the typed result set. Most
' public methods take an optional connection and transaction. When the connection is Nothing, the
' DacBase overload without one is used; otherwise the call runs on the caller's connection and
' transaction. InsertInfo and UpdateInfo walk the rows of the T_NkyShoyoMeisai table in the passed
' DataSet and map each column to a parameter of the same name prefixed with @, while
' LastUpdateUserID is taken from the UserID argument.
Imports System.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 賞与明細テーブル(T_NkyShoyoMeisai)アクセスクラス
''' </summary>
Public Class NkyShoyoMeisaiDac
    Inherits DacBase
    Implements INkyDac, INkyShainMeisaiDeleteDac, INkyBatchSelectByKanriIdDac

#Region "INkyDac メンバ"

    ''' <summary>
    ''' Serves both INkyDac and INkyBatchSelectByKanriIdDac from one property, so both interfaces
    ''' report the same typed DataSet identifier.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            Return "NkyShoyoMeisaiData"
        End Get
    End Property

#End Region

    ''' <summary>
    ''' sql1
    ''' </summary>
    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql

        ' Builds the select text only, without running it; the two parameters are added by name
        ' and no values are set here.
        Dim paramList As ParameterCollection = New ParameterCollection

        paramList.Add("@JimushoID")
        paramList.Add("@NaibuID")

        'SQL文作成
        Dim sql As New StringBuilder

        ' The KanriID filter appended next begins with AND, so it relies on this text ending in a
        ' condition. kanriId goes through ToIdList so only integers reach the IN list, e.g. "3,
        ' '5'" becomes "3,5".
        sql.Append(GetSelectSQL(New NkyShoyoMeisaiData, paramList, "T_NkyShoyoMeisai"))

        '管理ID
        sql.AppendFormat(" AND KanriID IN ({0})", ToIdList(kanriId))

        Return sql.ToString
    End Function
''' <summary>
''' 賞与データ
''' </summary>
Public Overloads Function SelectInfo(ByVal JimushoID As String, _
       ByVal NaibuID As Integer, _
       Optional ByVal con As SqlClient.SqlConnection = Nothing, _
       Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
       Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

Dim paramList As ParameterCollection = New ParameterCollection
Dim sql As New StringBuilder

' Only JimushoID and NaibuID are given here, unlike SelectInfo2 to SelectInfo4, which also pass
' Tsuki and kai.
paramList.Add("@JimushoID", JimushoID)
paramList.Add("@NaibuID", NaibuID)

sql.Append(GetSelectSQL(New NkyShoyoMeisaiData, paramList, "T_NkyShoyoMeisai"))
sql.Append("ORDER BY JimushoID, NaibuID")

' A Nothing connection selects the DacBase overload without connection and transaction; otherwise
' the query runs on the caller's connection inside trans.
If con Is Nothing Then
' GetShoyoMeisaiDataSet is passed as a delegate so the rows land in a fresh, case-sensitive
' NkyShoyoMeisaiData instead of a plain DataSet.
Return ExecSelect(sql.ToString, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
Else
Return ExecSelect(con, trans, sql.ToString, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
End If

End Function
''' <summary>
''' 賞与データ２
''' </summary>
''' <returns>該当データ</returns>
Public Overloads Function SelectInfo2(ByVal JimushoID As String, _
 ByVal NaibuID As Integer, _
 ByVal tsuki As Integer, _
 ByVal kai As Integer, _
 ByVal kanriID As Integer, _
 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
 Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
 Optional ByVal DataVersion As Integer = 0) As DataSet

Dim paramList As ParameterCollection = New ParameterCollection

' Adds Tsuki, kai and a single integer KanriID. No text is appended after GetSelectSQL, so only
' the parameter list sets this variant apart from the others.
paramList.Add("@JimushoID", JimushoID)
paramList.Add("@NaibuID", NaibuID)
paramList.Add("@Tsuki", tsuki)
paramList.Add("@kai", kai)
paramList.Add("@KanriID", kanriID)

Dim sql As String
sql = GetSelectSQL(New NkyShoyoMeisaiData, paramList, "T_NkyShoyoMeisai")

If con Is Nothing Then
Return ExecSelect(sql, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
Else
Return ExecSelect(con, trans, sql, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
End If

End Function
''' <summary>
''' 賞与データ３
''' </summary>
Public Overloads Function SelectInfo3(ByVal JimushoID As String, _
 ByVal NaibuID As Integer, _
 ByVal tsuki As Integer, _
 ByVal kai As Integer, _
 ByVal KoyouKbnID As Integer, _
 ByVal KanriID As String, _
 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
 Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
 Optional ByVal DataVersion As Integer = 0) As DataSet

Dim paramList As ParameterCollection = New ParameterCollection
Dim sql As New StringBuilder

paramList.Add("@JimushoID", JimushoID)
paramList.Add("@NaibuID", NaibuID)
paramList.Add("@Tsuki", tsuki)
paramList.Add("@kai", kai)
' KoyouKbnID joins the parameters here, which SelectInfo2 and SelectInfo4 do not pass.
paramList.Add("@KoyouKbnID", KoyouKbnID)

sql.Append(GetSelectSQL(New NkyShoyoMeisaiData, paramList, "T_NkyShoyoMeisai"))

' An empty KanriID skips the IN clause, so rows for any KanriID that match the other parameters
' come back. A non-empty one is reduced by ToIdList to bare integers before it is placed in the
' SQL text.
If KanriID.Length > 0 Then
sql.Append("  AND KanriID in ( ").Append(ToIdList(KanriID)).Append(" )")
End If

Dim strSql As String = sql.ToString

If con Is Nothing Then
Return ExecSelect(strSql, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
Else
Return ExecSelect(con, trans, strSql, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
End If
End Function
''' <summary>
''' 賞与データ4
''' </summary>
Public Overloads Function SelectInfo4(ByVal JimushoID As String, _
 ByVal NaibuID As Integer, _
 ByVal tsuki As Integer, _
 ByVal kai As Integer, _
 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
 Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
 Optional ByVal DataVersion As Integer = 0) As DataSet

Dim paramList As ParameterCollection = New ParameterCollection
Dim sql As String

' Same parameter set as SelectInfo3 without KoyouKbnID, and no KanriID list is appended.
paramList.Add("@JimushoID", JimushoID)
paramList.Add("@NaibuID", NaibuID)
paramList.Add("@Tsuki", tsuki)
paramList.Add("@kai", kai)

sql = GetSelectSQL(New NkyShoyoMeisaiData, paramList, "T_NkyShoyoMeisai")

If con Is Nothing Then
Return ExecSelect(sql, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
Else
Return ExecSelect(con, trans, sql, paramList, AddressOf GetShoyoMeisaiDataSet, DataVersion)
End If
End Function
    ''' <summary>
    ''' SQL文作成
    ''' </summary>
    Public Function SelectInfo5(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriId As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal dataVersion As Integer = 0) As DataSet

        Dim paramList As ParameterCollection = New ParameterCollection

        paramList.Add("@JimushoID", jimushoID)
        paramList.Add("@NaibuID", naibuID)

        'SQL文作成
        Dim sql As New StringBuilder

        sql.Append(GetSelectSQL(New NkyShoyoMeisaiData, paramList, "T_NkyShoyoMeisai"))

        ' @KanriID is added to paramList only after GetSelectSQL has already been given the list.
        ' The filtering on KanriID comes from the ToIdList text appended on the next line.
        paramList.Add("@KanriID", kanriId)
        sql.AppendFormat(" AND KanriID IN ({0})", ToIdList(kanriId))

        Dim sqlStr As String = sql.ToString

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramList, AddressOf GetShoyoMeisaiDataSet, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramList, AddressOf GetShoyoMeisaiDataSet, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 管理IDの一覧を数値のみのカンマ区切り文字列にする
    ''' </summary>
    Private Shared Function ToIdList(ByVal ids As String) As String
        ' Nothing yields an empty string instead of a split on a null reference.
        If ids Is Nothing Then
            Return ""
        End If
        Dim list As New List(Of String)
        For Each part As String In ids.Split(","c)
            Dim value As Integer
            ' Each piece loses surrounding spaces and then single quotes. Pieces that do not parse
            ' are dropped, e.g. "12, '34', x ,56" splits into "12", " '34'", " x ", "56" and keeps
            ' 12, 34 and 56.
            If Integer.TryParse(part.Trim().Trim("'"c), value) Then
                list.Add(value.ToString())
            End If
        Next
        ' Values are re-rendered from the parsed integers, so "007" becomes "7", and the joined
        ' result has no spaces, e.g. "12,34,56".
        Return String.Join(",", list)
    End Function

''' <summary>
''' 賞与データ記録用関数
''' </summary>
Private Function GetShoyoMeisaiDataSet() As DataSet
Dim ds As New NkyShoyoMeisaiData
' CaseSensitive makes string comparisons inside the set, such as DataTable.Select filters and
' sorts, distinguish upper and lower case.
ds.CaseSensitive = True
Return ds
End Function

Public Overloads Function GetCountInfo(ByVal jimushoID As String, _
ByVal naibuID As Integer, _
ByVal kai As Integer, _
Optional ByVal con As SqlClient.SqlConnection = Nothing, _
Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
Optional ByVal DataVersion As Integer = 0) As Integer
Dim sql As New StringBuilder

sql.Append(" SELECT COUNT(*)")
sql.Append(" FROM T_NkyShoyoMeisai")
sql.Append(" WHERE JimushoID = @JimushoID")
sql.Append(vbTab & "  AND NaibuID = @NaibuID")
' Tsuki is fixed at 0 rather than passed in, so only rows with Tsuki 0 for the given Kai are
' counted. The tab characters are plain whitespace in the SQL.
sql.Append(vbTab & "  AND Tsuki = 0")
sql.Append("   AND Kai = @Kai")

Dim paramList As New ParameterCollection
paramList.Add("@JimushoID", jimushoID)
paramList.Add("@NaibuID", naibuID)
paramList.Add("@Kai", kai)


If con Is Nothing Then
Return NInt(ExecScalar(sql.ToString, paramList, DataVersion))
Else
Return NInt(ExecScalar(con, trans, sql.ToString, paramList, DataVersion))
End If

End Function

    ''' <summary>
    ''' 特定の社員の賞与明細データの件数を取得する
    ''' </summary>
    ''' <returns>賞与明細データの件数</returns>
    Public Function GetShoyoMeisaiCountByNaibuID(ByVal jimushoID As String, _
        ByVal naibuID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As Integer
        Dim sql As New StringBuilder

        ' Counts all of the employee's rows regardless of Tsuki, Kai or KanriID.
        sql.Append(" SELECT COUNT(*)")
        sql.Append(" FROM T_NkyShoyoMeisai")
        sql.Append(" WHERE JimushoID = @JimushoID")
        sql.Append(vbTab & "  AND NaibuID = @NaibuID")

        Dim paramList As New ParameterCollection
        paramList.Add("@JimushoID", jimushoID)
        paramList.Add("@NaibuID", naibuID)


        If con Is Nothing Then
            Return NInt(ExecScalar(sql.ToString, paramList, DataVersion))
        Else
            Return NInt(ExecScalar(con, trans, sql.ToString, paramList, DataVersion))
        End If
    End Function

''' <summary>
''' DataSetデータからデータを登録する
''' </summary>
''' <param name="ds">更新するデータを入れているデータセット</param>
''' <param name="con">SQLデータベース 接続オブジェクト</param>
''' <param name="trans">SQLトランザクション</param>
''' <param name="DataVersion">データバージョン（省略可、初期値0）</param>
''' <returns>影響があった行数</returns>
Public Overloads Function InsertInfo(ByVal ds As DataSet, _
						   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
						   Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
						   Optional ByVal DataVersion As Integer = 0,
						   Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
Dim sql As String
Dim paramList As ParameterCollection
Dim count As Integer

sql = GetInsertSQL(ds, "T_NkyShoyoMeisai")

paramList = New ParameterCollection
' GetColumnInfos returns @-prefixed parameter names, as the later Replace("@", "") on them shows.
Dim cols As ArrayList = GetColumnInfos(ds, False, "T_NkyShoyoMeisai")

' パラメータへの値の設定
For Each item As String In cols
' LastUpdateTime gets no parameter; upper-casing the name means any casing of that column is
' matched.
If Not item.ToUpper = "@LASTUPDATETIME" Then
	paramList.Add(item)
End If
Next

' The count starts at 0 and grows per row, so a table with no rows returns 0 without touching the
' database.
count = 0
For Each row As DataRow In ds.Tables("T_NkyShoyoMeisai").Rows
For Each item As String In cols
	' LastUpdateUserID comes from the UserID argument, not from the row. The empty LastUpdateTime
	' branch is required because no parameter exists under that name, so indexing paramList with
	' it would fail.
	If item.ToUpper = "@LASTUPDATEUSERID" Then
		paramList(item).Value = UserID
	ElseIf item.ToUpper = "@LASTUPDATETIME" Then
	Else
		' Parameter names map to row columns by dropping the @, e.g. @Kai reads row("Kai"), so
		' every reported column must exist in the table.
		paramList(item).Value = row(item.Replace("@", ""))
	End If
Next

If con Is Nothing Then
	' Each row runs its own insert, reusing one parameter collection whose values are overwritten
	' per row, and the per-row results are summed.
	count = count + ExecInsert(sql, paramList, DataVersion)
Else
	count = count + ExecInsert(con, trans, sql, paramList, DataVersion)
End If
Next

Return count

End Function

''' <summary>
''' データの登録
''' </summary>
Public Overloads Function InsertInfo2(ByVal ds As DataSet, _
					   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
					   Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
					   Optional ByVal DataVersion As Integer = 0,
					   Optional ByVal UserID As String = "") As Integer

For Each row As DataRow In ds.Tables("T_NkyShoyoMeisai").Rows
' The stamps are written into the caller's rows before the insert, so the passed DataSet keeps the
' new LastUpdateUserID and LastUpdateTime values afterward.
row("LastUpdateUserID") = UserID
row("LastUpdateTime") = DateTime.Now
Next

If con Is Nothing Then
' Unlike InsertInfo, the whole table goes to the DataSet-based ExecInsert in one call, with the
' table name passed twice.
Return ExecInsert(ds, "T_NkyShoyoMeisai", "T_NkyShoyoMeisai", DataVersion)
Else
Return ExecInsert(ds, "T_NkyShoyoMeisai", "T_NkyShoyoMeisai", con, trans, DataVersion)
End If
End Function

''' <summary>
''' データを削除する
''' </summary>
''' <param name="JimushoID">事務所ID</param>
''' <param name="NaibuID">社員内部ID</param>
''' <param name="con">SQLデータベース 接続オブジェクト</param>
''' <param name="trans">SQLトランザクション</param>
''' <param name="DataVersion">データバージョン（省略可、初期値0）</param>
''' <returns>影響があった行数</returns>
Public Overloads Function DeleteInfo(ByVal JimushoID As String, _
				ByVal NaibuID As Integer, _
						   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
						   Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
						   Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

Dim sql As String
Dim paramList As ParameterCollection

' 削除SQL
sql = ""
' Removes every bonus detail row of the employee, whatever its Tsuki, Kai or KanriID.
sql = sql & "DELETE FROM T_NkyShoyoMeisai "
sql = sql & "  WHERE JimushoID = @JimushoID "
sql = sql & "  AND NaibuID = @NaibuID "

' パラメータの設定
paramList = New ParameterCollection()
paramList.Add("@JimushoID")
paramList.Add("@NaibuID")

' The count starts at 0 and gets one ExecDelete result, so the return equals the rows that call
' affected.
Dim count As Integer = 0

paramList("@JimushoID").Value = JimushoID
paramList("@NaibuID").Value = NaibuID

If con Is Nothing Then
count = count + ExecDelete(sql, paramList, DataVersion)
Else
count = count + ExecDelete(con, trans, sql, paramList, DataVersion)
End If

Return count

End Function

''' <summary>
'''  賞与データの1レコードを削除
''' </summary>
Public Overloads Function DeleteInfo(ByVal JimushoID As String, _
						  ByVal NaibuID As Integer, _
						  ByVal KanriID As Integer, _
						  Optional ByVal con As SqlClient.SqlConnection = Nothing, _
						  Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
						  Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo


Dim sql As String
Dim paramList As ParameterCollection

' 削除SQL
sql = ""
sql = sql & "DELETE FROM T_NkyShoyoMeisai "
sql = sql & "  WHERE JimushoID = @JimushoID "
' KanriID is added to the employee key, so only rows with that KanriID are removed.
sql = sql & "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

' パラメータの設定
paramList = New ParameterCollection()
paramList.Add("@JimushoID")
paramList.Add("@NaibuID")
paramList.Add("@KanriID")

Dim count As Integer = 0

paramList("@JimushoID").Value = JimushoID
paramList("@NaibuID").Value = NaibuID
' All three values are set before the call; the SQL names exactly these three parameters.
paramList("@KanriID").Value = KanriID

If con Is Nothing Then
count = count + ExecDelete(sql, paramList, DataVersion)
Else
count = count + ExecDelete(con, trans, sql, paramList, DataVersion)
End If

Return count


End Function

''' <summary>
''' データを削除する3
''' </summary>
''' <param name="JimushoID">事務所ID</param>
''' <param name="NaibuID">社員内部ID</param>
''' <param name="Kai">回数</param>
''' <param name="KoyouKbnID">賞与雇用区分ID</param>
''' <param name="con">SQLデータベース 接続オブジェクト</param>
''' <param name="trans">SQLトランザクション</param>
''' <param name="DataVersion">データバージョン（省略可、初期値0）</param>
''' <returns>影響があった行数</returns>
Public Overloads Function DeleteInfo3(ByVal JimushoID As String, _
ByVal NaibuID As Integer, _
 ByVal Kai As Integer, _
ByVal KoyouKbnID As Integer, _
ByVal KanriID As String, _
Optional ByVal con As SqlClient.SqlConnection = Nothing, _
Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
Optional ByVal DataVersion As Integer = 0) As Integer

Dim sql As String
Dim paramList As ParameterCollection

' 削除SQL
sql = ""
sql = sql & "DELETE FROM T_NkyShoyoMeisai "
sql = sql & "  WHERE JimushoID = @JimushoID "
sql = sql & "  AND NaibuID = @NaibuID "
' Tsuki is not part of this condition, so matching rows are removed for every month value.
sql = sql & "  AND Kai = @Kai AND KoyouKbnID = @KoyouKbnID"

' An empty KanriID drops the IN condition, so every row of that Kai and KoyouKbnID for the
' employee is deleted.
If KanriID.Length > 0 Then
sql = sql & "  AND KanriID in ( " & ToIdList(KanriID) & " )"
End If

' パラメータの設定
paramList = New ParameterCollection()

' KanriID gets no parameter because its values are written into the SQL text through ToIdList.
paramList.Add("@JimushoID")
paramList.Add("@NaibuID")
paramList.Add("@Kai")
paramList.Add("@KoyouKbnID")

Dim count As Integer = 0

paramList("@JimushoID").Value = JimushoID
paramList("@NaibuID").Value = NaibuID
paramList("@Kai").Value = Kai
paramList("@KoyouKbnID").Value = KoyouKbnID

If con Is Nothing Then
count = count + ExecDelete(sql, paramList, DataVersion)
Else
count = count + ExecDelete(con, trans, sql, paramList, DataVersion)
End If

Return count

End Function

''' <summary>
''' DataSetデータからデータを更新する
''' </summary>
''' <param name="ds">更新するデータを入れているデータセット</param>
''' <param name="con">SQLデータベース 接続オブジェクト</param>
''' <param name="trans">SQLトランザクション</param>
''' <param name="DataVersion">データバージョン（省略可、初期値0）</param>
''' <returns>影響があった行数</returns>
Public Function UpdateInfo(ByVal ds As DataSet, _
				   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
				   Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
				   Optional ByVal DataVersion As Integer = 0,
				   Optional ByVal UserID As String = "") As Integer
Dim sql As String
Dim cols As ArrayList
Dim paramList As ParameterCollection
Dim count As Integer


' UpdateSQL文の取得
sql = GetUpdateSQL(ds, "T_NkyShoyoMeisai")
' Whereの設定
sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND Tsuki = @Tsuki AND Kai = @Kai AND KanriID = @KanriID "

' The WHERE parameters are filled only from the columns GetColumnInfos reports, so the table must
' carry JimushoID, NaibuID, Tsuki, Kai and KanriID for each row to find its target.
cols = GetColumnInfos(ds, False, "T_NkyShoyoMeisai")

' パラメータへの値の設定
paramList = New ParameterCollection
For Each item As String In cols
' As in InsertInfo, LastUpdateTime gets no parameter and is matched in any casing.
If Not item.ToUpper.Equals("@LASTUPDATETIME") Then
	paramList.Add(item)
End If
Next
' データの更新
count = 0
For Each row As DataRow In ds.Tables("T_NkyShoyoMeisai").Rows
For Each item As String In cols
	' LastUpdateUserID is taken from UserID for every row, and the empty LastUpdateTime branch
	' keeps the lookup away from a parameter that was never added.
	If item.ToUpper.Equals("@LASTUPDATEUSERID") Then
		paramList(item).Value = UserID
	ElseIf item.ToUpper.Equals("@LASTUPDATETIME") Then
	Else
		' Each remaining parameter reads the same-named row column without the @, so key columns
		' supply both the SET values and the WHERE values.
		paramList(item).Value = row(item.Replace("@", ""))
	End If
Next
If con Is Nothing Then
	' Rows are updated one statement at a time and the affected counts summed; a row whose key
	' matches nothing adds 0.
	count = count + ExecUpdate(sql, paramList, DataVersion)
Else
	count = count + ExecUpdate(con, trans, sql, paramList, DataVersion)
End If
Next
Return count


End Function


End Class
