' Reads and writes rows of the M_NkyBasicInfo table, where one office ID and internal ID pair may
' hold several rows told apart by their StartYmd to EndYmd period. NkyBasicInfoDac handles
' whole-key reads, deletes and inserts through its interfaces, plus date-bounded lookups, a join
' by client ID, and flag or category updates. NkyBasicInfoHistoryDac does the same reads, deletes
' and inserts but narrows each one to the period that contains a given business date. Every method
' builds its SQL and a ParameterCollection and passes them to the inherited DacBase executors.
' When the caller supplies a connection, the overload taking that connection and transaction is
' used, so the work can join a transaction that is already open.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient

''' <summary>
''' NkyBasicInfoクラス：　基本情報
''' </summary>
''' <remarks></remarks>
Public Class NkyBasicInfoDac
    Inherits DacBase
    Implements INkyDac, INkyBatchSelectDac

#Region "DB項目定義"

    ''' <summary>
    ''' データセットID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>データセットIDを定義</remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            ' Both classes return this same ID, so callers get the same NkyBasicInfoData layout
            ' from either one.
            Return "NkyBasicInfoData"
        End Get
    End Property

#End Region

#Region "データ操作SQL定義"

    ''' <summary>
    ''' SELECTのSQL
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>データ取得のSELECT SQLを定義</remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql

        ' Only parameter names are registered here, with no values, so the generated text keeps
        ' @JimushoID and @NaibuID as placeholders for whoever runs the batch select to bind.
        Dim prams As New ParameterCollection

        prams.Add("@JimushoID") '事務所ID
        prams.Add("@NaibuID")   '内部ID

        Dim sql As New StringBuilder
        'SELECT文生成
        sql.Append(Me.GetSelectSQL(New NkyBasicInfoData(), prams, "M_NkyBasicInfo"))

        Return sql.ToString
    End Function

    ''' <summary>
    ''' データセットを戻す(完全一致)
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>データセット</returns>
    ''' <remarks>主キーの値に一致するレコードを戻す</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                                                     Optional ByVal con As SqlConnection = Nothing, _
                                                                     Optional ByVal trans As SqlTransaction = Nothing, _
                                                                     Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' The collection is filled before GetSelectSQL is called, so the generator sees both key
        ' parameters when it builds the statement.
        Dim prams As New ParameterCollection

        'パラメータ値設定
        prams.Add("@JimushoID", JimushoID) '事務所ID
        prams.Add("@NaibuID", NaibuID)     '内部ID

        Dim sql As New StringBuilder
        'SELECT文生成
        sql.Append(Me.GetSelectSQL(New NkyBasicInfoData(), prams, "M_NkyBasicInfo"))

        Dim sqlstr As String = sql.ToString

        ' With no connection, the executor overload without a connection is used; otherwise the
        ' statement runs on the caller's connection and inside its transaction. The same pattern
        ' appears in every method below.
        If (con Is Nothing) Then
            ' GeDBTableInfo is passed as a delegate, so the executor fills a fresh case-sensitive
            ' NkyBasicInfoData on each call.
            Return Me.ExecSelect(sqlstr, prams, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlstr, prams, AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' 社保改正対応用でデータセットを戻す(完全一致)
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks>主キーの値に一致するレコードを戻す</remarks>
    Public Function SelectInfoShahoRevision(ByVal jimushoID As String,
                                            ByVal naibuID As Integer,
                                            ByVal gyomuYmd As String,
                                            Optional ByVal con As SqlConnection = Nothing,
                                            Optional ByVal trans As SqlTransaction = Nothing,
                                            Optional ByVal dataVersion As Integer = 0) As DataSet

        ' The collection is still empty when GetSelectSQL runs below, so the filter comes only
        ' from the hand-written WHERE clause; the values are added after the text is built.
        Dim prams As New ParameterCollection
        Dim sql As New StringBuilder

        'SELECT文生成
        sql.Append(Me.GetSelectSQL(New NkyBasicInfoData, prams, "M_NkyBasicInfo"))
        sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
        ' BETWEEN is inclusive at both ends, so a business date equal to StartYmd or EndYmd still
        ' matches that period's row.
        sql.Append("    AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        Dim sqlstr As String = sql.ToString

        'パラメータ値設定
        prams.Add("@JimushoID", jimushoID)
        prams.Add("@NaibuID", naibuID)
        ' The caller passes gyomuYmd as a string, and it must use the same format as StartYmd and
        ' EndYmd for the BETWEEN comparison to pick the right period.
        prams.Add("@GyomuYmd", gyomuYmd)

        If (con Is Nothing) Then
            Return Me.ExecSelect(sqlstr, prams, AddressOf Me.GeDBTableInfo, dataVersion)

        Else
            Return Me.ExecSelect(con, trans, sqlstr, prams, AddressOf Me.GeDBTableInfo, dataVersion)

        End If
    End Function

    ''' <summary>
    ''' 顧問先IDでデータセットを戻す(完全一致)
    ''' </summary>
    ''' <returns>データセット</returns>
    Public Function SelectInfoWithKomonsakiID(ByVal jimushoID As String,
                                              ByVal komonsakiID As String,
                                              ByVal jigyoNen As Integer,
                                              Optional ByVal con As SqlConnection = Nothing,
                                              Optional ByVal trans As SqlTransaction = Nothing,
                                              Optional ByVal dataVersion As Integer = 0) As DataSet


        ' The SQL is written out in full here, not generated, because it joins the client table to
        ' find the internal ID.
        Dim prams As New ParameterCollection
        Dim sql As New StringBuilder

        'SELECT文生成
        sql.Append("  SELECT ")
        sql.Append("    basic.* ")
        sql.Append("  FROM ")
        sql.Append("    M_NkyBasicInfo AS basic ")
        ' The join on both office ID and internal ID maps a client ID to the basic-info rows of
        ' that same client in that office.
        sql.Append("    INNER JOIN M_CmmKomonsakiInfo AS kmn ")
        sql.Append("       ON kmn.JimushoID = basic.JimushoID ")
        sql.Append("      AND kmn.NaibuID   = basic.NaibuID ")
        sql.Append("  WHERE kmn.JimushoID            = @JimushoID ")
        sql.Append("    AND kmn.KomonsakiID          = @KomonsakiID ")
        ' Only the year part of FromJigyoNendo is compared, so the client row is chosen by
        ' fiscal-year start year alone.
        sql.Append("    AND YEAR(kmn.FromJigyoNendo) = @JigyoNen ")
        ' Of the matching rows, only the period that covers @Tekiyobi is returned.
        sql.Append("    AND @Tekiyobi BETWEEN basic.StartYmd ")
        sql.Append("                      AND basic.EndYmd ")

        Dim sqlstr As String = sql.ToString

        'パラメータ値設定
        prams.Add("@JimushoID", jimushoID)
        prams.Add("@KomonsakiID", komonsakiID)
        prams.Add("@JigyoNen", jigyoNen)
        ' The applicable date is the year followed by "0101", that is, January 1 of jigyoNen in
        ' yyyyMMdd form, so the period in force at the start of that year is selected.
        prams.Add("@Tekiyobi", jigyoNen.ToString() & "0101")

        If (con Is Nothing) Then
            Return Me.ExecSelect(sqlstr, prams, AddressOf Me.GeDBTableInfo, dataVersion)

        Else
            Return Me.ExecSelect(con, trans, sqlstr, prams, AddressOf Me.GeDBTableInfo, dataVersion)

        End If
    End Function

    ''' <summary>
    ''' 取込処理用保存時のデータセット取得
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks>tmpテーブル構成確認よう</remarks>
    Private Function GeDBTableInfo() As DataSet
        ' This is the factory that the ExecSelect calls receive; it returns an empty typed dataset
        ' for the results to be loaded into.
        Dim ds As New NkyBasicInfoData
        ' With CaseSensitive set, string comparisons inside this DataSet (Select, filters,
        ' sorting) distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' データセットを元に、削除を行う
    ''' </summary>
    ''' <returns>SQL実行結果</returns>
    ''' <remarks>データセットを元に、削除を行う</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String,
                               ByVal NaibuID As Integer,
                               Optional ByVal con As SqlConnection = Nothing,
                               Optional ByVal trans As SqlTransaction = Nothing,
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim sql As String = ""
        'DELETE文生成
        sql += "DELETE FROM M_NkyBasicInfo "
        ' Only the two key columns are filtered, so every period row for this office and internal
        ' ID is removed, not just one period.
        sql += "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        Dim prams As New ParameterCollection
        'パラメータ値設定
        prams.Add("@JimushoID")
        prams.Add("@NaibuID")

        Dim result As Integer = 0
        ' The values are assigned after the names are added, which has the same effect as the Add
        ' overload with a value used elsewhere.
        prams("@JimushoID").Value = JimushoID
        prams("@NaibuID").Value = NaibuID


        If (con Is Nothing) Then
            '削除実行
            result += Me.ExecDelete(sql, prams, DataVersion)
        Else
            '削除実行
            result += Me.ExecDelete(con, trans, sql, prams, DataVersion)
        End If

        ' Returns the count reported by the single ExecDelete call.
        Return result
    End Function

    ''' <summary>
    ''' データセットを元に、登録を行う
    ''' </summary>
    ''' <param name="ds">データセット (Framework.Data.DataSet)</param>
    ''' <returns>SQL実行結果</returns>
    ''' <remarks>データセットを元に、登録を行う</remarks>
    Public Function InsertInfo(ByVal ds As DataSet,
                               Optional ByVal con As SqlConnection = Nothing,
                               Optional ByVal trans As SqlTransaction = Nothing,
                               Optional ByVal DataVersion As Integer = 0,
                               Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo

        Dim prams As New ParameterCollection
        Dim sql As New StringBuilder
        'INSERT文生成
        Dim insertSQL As String = Me.GetInsertSQL(ds, "M_NkyBasicInfo")

        ' The column list holds parameter names that carry the "@" prefix; stripping that prefix
        ' later gives the DataRow column name.
        Dim cols As ArrayList = Me.GetColumnInfos(ds, False, "M_NkyBasicInfo")
        Dim param As String

        For Each param In cols
            ' LastUpdateTime is never added as a parameter, so its value is left to the generated
            ' INSERT or to the database. The comparison uses ToUpper so the case of the column
            ' name does not matter.
            If param.ToUpper <> "@LASTUPDATETIME" Then
                prams.Add(param)
            End If
        Next

        ' The result is the sum of the ExecInsert results over all rows, so a table with no rows
        ' returns 0.
        Dim result As Integer = 0
        Dim row As DataRow

        'データセット行数分、INSERTを呼ぶ
        For Each row In ds.Tables("M_NkyBasicInfo").Rows
            ' The same ParameterCollection is reused for each row, and every value is overwritten
            ' before each insert, so nothing carries over from the previous row.
            For Each param In cols
                If param.ToUpper = "@LASTUPDATEUSERID" Then
                    ' The last-updating user always comes from the UserId argument, not from the
                    ' row, so an empty default records an empty user ID.
                    prams(param).Value = UserId
                ElseIf param.ToUpper = "@LASTUPDATETIME" Then
                    '何もしない
                Else
                    ' For example, the parameter "@NaibuID" reads row("NaibuID"); a parameter with
                    ' no matching column in the row would raise an error here.
                    prams(param).Value = row(param.Replace("@", ""))
                End If
            Next

            If (con Is Nothing) Then
                result += Me.ExecInsert(insertSQL, prams, DataVersion)
            Else
                result += Me.ExecInsert(con, trans, insertSQL, prams, DataVersion)

            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' 汎用的なフラグ更新処理：基幹（ResetKomonsakiTableに該当する顧問先を入れてください。該当する顧問先が全て更新されます。）
    ''' </summary>
    ''' <param name="userContext">ユーザコンテクスト</param>
    ''' <param name="flgColumnName">更新するフラグ列名</param>
    ''' <param name="resetKomonsakiDs">該当する顧問先</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>更新レコード数</returns>
    Public Function GenericUpdateFlg(ByVal userContext As UserContextData, _
                                     ByVal flgColumnName As String, _
                                     ByVal resetKomonsakiDs As DataSet, _
                                     ByVal con As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim prams As New ParameterCollection
        Dim sql As StringBuilder
        ' With no rows to reset, the Exit Function branch runs, and the method returns 0, the
        ' default Integer value.
        If resetKomonsakiDs.Tables("ResetKomonsakiTable").Rows.Count > 0 Then

            sql = New StringBuilder
            ' Dropping any leftover copy first lets the CREATE below succeed when the method runs
            ' again on the same connection.
            sql.Append("IF OBJECT_ID('tempdb..#ResetKomonsakiTable') IS NOT NULL DROP TABLE #ResetKomonsakiTable")
            ' A # table is local to one SQL Server session, so the drop, create, fill and update
            ' must all run on the same con and trans; this is why this method has no overload
            ' without a connection.
            ExecScalar(con, trans, sql.ToString, New ParameterCollection, 0)

            sql = New StringBuilder
            sql.Append("CREATE TABLE #ResetKomonsakiTable ")
            sql.Append("( ")
            ' JimushoID uses a binary Japanese collation, so the join to the master table compares
            ' office IDs byte for byte.
            sql.Append("JimushoID VARCHAR(10) COLLATE Japanese_BIN NOT NULL, ")
            sql.Append("NaibuID INT NOT NULL, ")
            sql.Append("LastUpdateUserID VARCHAR(80), ")
            sql.Append("LastUpdateTime Datetime ")
            sql.Append(") ON [PRIMARY]")
            ExecScalar(con, trans, sql.ToString, New ParameterCollection, 0)
            ' The caller's ResetKomonsakiTable rows are copied into the temp table; the dataset
            ' must supply JimushoID, NaibuID and the last-update user and time, because the UPDATE
            ' copies those values.
            ExecInsert(resetKomonsakiDs, "ResetKomonsakiTable", "#ResetKomonsakiTable", con, trans, 0)

            Dim masterTableName As String = "M_NkyBasicInfo"


            sql = New StringBuilder
            sql.AppendFormat("UPDATE {0} ", masterTableName)
            ' The column name is put directly into the SQL text, while the flag value is always 1.
            sql.AppendFormat("SET {0} = 1, ", flgColumnName)
            sql.Append("          LastUpdateUserID = B.LastUpdateUserID, ")
            sql.Append("          LastUpdateTime = B.LastUpdateTime ")
            ' UPDATE with a FROM clause joins each master row to its temp row by key, so each row
            ' takes its own LastUpdateUserID and LastUpdateTime from the caller's data; master
            ' rows with no temp row are left unchanged.
            sql.Append("      FROM #ResetKomonsakiTable AS B ")
            ' The join has no period condition, so every period row of each listed client is
            ' flagged.
            sql.AppendFormat("WHERE {0}.JimushoID = B.JimushoID AND {0}.NaibuID = B.NaibuID", masterTableName)

            ' prams is still empty here because the statement has no parameters; the subsystem
            ' version from the user context is passed as the data version.
            Return MyBase.ExecUpdate(con, trans, sql.ToString, prams, userContext.SubSystemVersion)

        Else
            '該当なし
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' 汎用的なフラグ更新処理：すべての顧問先を更新します
    ''' </summary>
    ''' <returns>更新レコード数</returns>
    Public Function AllKomonsakiGenericUpdateFlg(ByVal userContext As UserContextData, _
                                     ByVal flgColumnName As String, _
                                     ByVal con As SqlConnection, ByVal trans As SqlTransaction) As Integer


        Dim sql As New StringBuilder
        Dim prams As New ParameterCollection


        'UPDATE文生成
        sql.Append("UPDATE M_NkyBasicInfo ")
        sql.AppendFormat(" SET {0} = 1, ", flgColumnName)
        sql.Append("     LastUpdateUserID = @LastUpdateUserID, ")
        sql.Append("     LastUpdateTime = @LastUpdateTime")
        ' Only the office ID is filtered, so every internal ID and every period row in the
        ' caller's office gets the flag set.
        sql.Append(" WHERE JimushoID = @JimushoID ")

        prams.Add("@JimushoID")
        prams.Add("@LastUpdateUserID")
        prams.Add("@LastUpdateTime")

        prams("@JimushoID").Value = userContext.JimushoID
        prams("@LastUpdateUserID").Value = userContext.User.UserID
        ' The timestamp comes from the application's clock through Now, while the other update
        ' methods use the server's GETDATE().
        prams("@LastUpdateTime").Value = Now

        Return ExecUpdate(con, trans, sql.ToString, prams, userContext.SubSystemVersion)

    End Function


    ''' <summary>
    ''' 適用の基本情報から特定適用事業所区分を取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>特定適用事業所区分</returns>
    Public Function GetTokuteiTekiyoJigyoshoKubun(userContext As NkyUserContextData) As Boolean

        Dim prams As New ParameterCollection
        prams.Add("@JimushoID", userContext.JimushoID)
        prams.Add("@NaibuID", userContext.Komonsaki.NaibuID)
        ' The business date is formatted as eight digits, year then month then day, to match the
        ' StartYmd and EndYmd comparison.
        prams.Add("@GyomuYmd", Format(userContext.GyomuDate, "yyyyMMdd"))

        Dim sql As String =
            "SELECT TokuteiTekiyoJigyoshoKbn " &
            " FROM M_NkyBasicInfo" &
            " WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID)" &
            " AND (@GyomuYmd BETWEEN StartYmd AND EndYmd)"

        ' This call takes no connection or transaction, so it reads outside any transaction the
        ' caller has open. The scalar result is turned into the returned Boolean by
        ' NullReplace.NBool.
        Return NullReplace.NBool(Me.ExecScalar(sql, prams, 0))
    End Function

    ''' <summary>
    ''' 行政区確認区分を更新
    ''' </summary>
    ''' <param name="userContext">ユーザコンテクスト</param>
    ''' <returns>更新件数</returns>
    Public Function UpdateGyoseikuCheckKbn(ByVal userContext As NkyUserContextData, ByVal gyoseikuCheckKbn As Boolean,
                                    Optional ByVal con As SqlConnection = Nothing,
                                    Optional ByVal trans As SqlTransaction = Nothing) As Integer
        ' The initial capacity of 260 characters only pre-sizes the buffer; the statement can
        ' still grow past it.
        Dim sql As New StringBuilder(260)
        sql.Append("UPDATE M_NkyBasicInfo ")
        sql.Append("   SET GyoseikuCheckKbn = @GyoseikuCheckKbn, ")
        sql.Append("       LastUpdateUserID = @UserID, ")
        ' The update time comes from the database server's clock, not from the application.
        sql.Append("       LastUpdateTime = GETDATE() ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        ' Only the period row in force on the user's business date is changed; other periods for
        ' the same client keep their value.
        sql.Append("   AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        Dim param As New ParameterCollection
        param.Add("@JimushoID", userContext.JimushoID)
        param.Add("@NaibuID", userContext.Komonsaki.NaibuID)
        param.Add("@GyomuYmd", Format(userContext.GyomuDate, "yyyyMMdd"))
        param.Add("@UserID", userContext.User.UserID)
        ' The Boolean is bound as a parameter, so the column receives it in whatever form the
        ' executor maps Boolean to.
        param.Add("@GyoseikuCheckKbn", gyoseikuCheckKbn)

        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, param, userContext.SubSystemVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, param, userContext.SubSystemVersion)
        End If

    End Function
    ''' <summary>
    ''' 簡易様式区分を更新
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>更新件数</returns>
    Public Function UpdateKaniYoshikiKbn(ByVal userContext As NkyUserContextData, ByVal kaniYoshikiKbn As String,
                                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing) As Integer
        Dim sql As New StringBuilder
        sql.Append("UPDATE M_NkyBasicInfo ")
        sql.Append("   SET KaniYoshikiKbn = @KaniYoshikiKbn, ")
        sql.Append("       LastUpdateUserID = @UserID, ")
        sql.Append("       LastUpdateTime = GETDATE() ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        ' As in the method above, the update is limited to the period that contains the business
        ' date.
        sql.Append("   AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        Dim param As New ParameterCollection
        param.Add("@JimushoID", userContext.JimushoID)
        param.Add("@NaibuID", userContext.Komonsaki.NaibuID)
        param.Add("@GyomuYmd", Format(userContext.GyomuDate, "yyyyMMdd"))
        param.Add("@UserID", userContext.User.UserID)
        ' The category is written exactly as the string the caller passes; no check on its value
        ' is made here.
        param.Add("@KaniYoshikiKbn", kaniYoshikiKbn)

        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, param, userContext.SubSystemVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, param, userContext.SubSystemVersion)
        End If

    End Function
#End Region

End Class

''' <summary>
''' NkyBasicInfoHistoryクラス：　基本情報（履歴）
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.5.0")> _
Public Class NkyBasicInfoHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

#Region "DB項目定義"

    ''' <summary>
    ''' データセットID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>データセットIDを定義</remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' The history class reads and writes the same M_NkyBasicInfo table and dataset type as
            ' the class above; it differs only in narrowing each operation to one period.
            Return "NkyBasicInfoData"
        End Get
    End Property

#End Region

#Region "データ操作SQL定義"

    ''' <summary>
    ''' データセットを戻す(完全一致)
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>データセット</returns>
    ''' <remarks>主キーの値に一致するレコードを戻す</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, _
                                                                     Optional ByVal con As SqlConnection = Nothing, _
                                                                     Optional ByVal trans As SqlTransaction = Nothing, _
                                                                     Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        Dim prams As New ParameterCollection

        'パラメータ値設定
        prams.Add("@JimushoID", JimushoID) '事務所ID
        ' Only the two key parameters are in the collection when GetSelectSQL runs, so the
        ' generated statement filters on them alone.
        prams.Add("@NaibuID", NaibuID)     '内部ID
        Dim sql As New StringBuilder
        'SELECT文生成
        sql.Append(Me.GetSelectSQL(New NkyBasicInfoData(), prams, "M_NkyBasicInfo"))
        ' This text starts with AND, so it relies on the generated statement already ending in a
        ' WHERE condition. It is added after generation so the date filter stays out of the
        ' generator's parameter handling.
        sql.Append(" AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) ")
        ' The date parameter is added only after the statement is generated, which keeps the
        ' generator from seeing it.
        prams.Add("@GyomuYmd", GyomuYmd)
        Dim sqlstr As String = sql.ToString


        If (con Is Nothing) Then
            Return Me.ExecSelect(sqlstr, prams, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlstr, prams, AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データセットを元に、削除を行う
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>SQL実行結果</returns>
    ''' <remarks>データセットを元に、削除を行う</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, _
                                                                     Optional ByVal con As SqlConnection = Nothing, _
                                                                     Optional ByVal trans As SqlTransaction = Nothing, _
                                                                     Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo


        Dim prams As New ParameterCollection

        Dim sql As String = ""
        sql += "DELETE FROM M_NkyBasicInfo "
        ' Unlike NkyBasicInfoDac.DeleteInfo, this removes only the period row that covers GyomuYmd
        ' and keeps the client's other periods.
        sql += "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd)  "
        prams.Add("@JimushoID", JimushoID)
        prams.Add("@NaibuID", NaibuID)
        prams.Add("@GyomuYmd", GyomuYmd)

        If (con Is Nothing) Then
            '履歴テーブルデータ削除
            Return Me.ExecDelete(sql, prams, DataVersion)
        Else
            '履歴テーブルデータ削除
            Return Me.ExecDelete(con, trans, sql, prams, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データセットを元に、登録を行う
    ''' </summary>
    ''' <param name="ds">データセット (Framework.Data.DataSet)</param>
    ''' <returns>SQL実行結果</returns>
    ''' <remarks>データセットを元に、登録を行う</remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                                                     Optional ByVal con As SqlConnection = Nothing, _
                                                                     Optional ByVal trans As SqlTransaction = Nothing, _
                                                                     Optional ByVal DataVersion As Integer = 0, _
                                                                      Optional ByVal UserId As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        Dim prams As New ParameterCollection
        Dim sql As New StringBuilder
        'INSERT文生成
        Dim insertSQL As String = Me.GetInsertSQL(ds, "M_NkyBasicInfo")

        Dim cols As ArrayList = Me.GetColumnInfos(ds, False, "M_NkyBasicInfo")
        Dim param As String

        For Each param In cols
            ' As in NkyBasicInfoDac.InsertInfo, LastUpdateTime is left out of the parameters, and
            ' LastUpdateUserID is taken from the UserId argument for each row.
            If param.ToUpper <> "@LASTUPDATETIME" Then
                prams.Add(param)
            End If
        Next


        Dim result As Integer = 0
        Dim row As DataRow

        'データセット行数分、INSERTを呼ぶ
        For Each row In ds.Tables("M_NkyBasicInfo").Rows
            For Each param In cols
                If param.ToUpper = "@LASTUPDATEUSERID" Then
                    prams(param).Value = UserId
                ElseIf param.ToUpper = "@LASTUPDATETIME" Then
                    '何もしない
                Else
                    ' The column name is the parameter name with "@" removed, so the dataset's
                    ' columns must line up with the generated INSERT columns.
                    prams(param).Value = row(param.Replace("@", ""))
                End If
            Next

            If (con Is Nothing) Then
                result += Me.ExecInsert(insertSQL, prams, DataVersion)
            Else
                result += Me.ExecInsert(con, trans, insertSQL, prams, DataVersion)

            End If
        Next

        ' The result is the total that ExecInsert reports over all rows, or 0 when the table is
        ' empty.
        Return result
    End Function

    ''' <summary>
    ''' 取込処理用保存時のデータセット取得
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks>tmpテーブル構成確認よう</remarks>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As New NkyBasicInfoData
        ' This matches the factory in NkyBasicInfoDac, so reads from both classes return datasets
        ' with the same case-sensitive settings.
        ds.CaseSensitive = True
        Return ds
    End Function

#End Region

End Class
