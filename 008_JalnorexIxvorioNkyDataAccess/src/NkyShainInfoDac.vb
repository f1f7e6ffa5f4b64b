' Reads and writes the employee payroll table M_NkyShainInfo through DacBase, in three classes.
' One class handles whole-office reads, deletes, inserts and flag updates; one keeps only rows
' whose StartYmd–EndYmd period holds a given date; one runs joined reads for entry screens. Most
' methods build SQL text and a ParameterCollection, then pick one of two DacBase overloads: one
' opens its own connection when con is Nothing, the other runs on the caller's connection and
' transaction. Select calls pass ExecSelect a factory delegate that makes the empty DataSet to be
' filled. UpdateInfo must keep its steps on one session, so it gets a connection before it touches
' a temporary table.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与社員情報Dacクラス
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyShainInfoDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The name returned through INkyDac matches the typed DataSet NkyShainInfoData that
            ' GeDBTableInfo creates for this class's reads.
            Return "NkyShainInfoData"
        End Get
    End Property

#Region "給与社員情報"

    ''' <summary>
    ''' Reads M_NkyShainInfo for one office and inner ID with no date condition, so every validity
    ''' period of each employee comes back. The statement is the text from GetSelectSQL alone, with
    ''' nothing appended.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        Dim Params As ParameterCollection = New ParameterCollection()
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        Dim sql As Text.StringBuilder = New Text.StringBuilder()
        sql.Append(Me.GetSelectSQL(New NkyShainInfoData, Params, "M_NkyShainInfo"))

        Dim sSql As String = sql.ToString()

        ' When con is Nothing, the base class handles the connection itself; otherwise the
        ' statement runs on the caller's connection and transaction, so it takes part in that
        ' transaction.
        If con Is Nothing Then
            Return ExecSelect(sSql, Params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sSql, Params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Same read as SelectInfo, optionally narrowed by a list of employee codes packed into one
    ''' string. An empty ShainCode leaves the result unfiltered. ShainCode must not be Nothing,
    ''' because its Length is read directly.
    ''' </summary>
    Public Function SelectInfo2(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal ShainCode As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        Dim Params As ParameterCollection = New ParameterCollection()
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        Dim sql As Text.StringBuilder = New Text.StringBuilder()
        sql.Append(Me.GetSelectSQL(New NkyShainInfoData, Params, "M_NkyShainInfo"))
        ' Example: "N'A1','B2'" splits into A1 and B2, giving parameters @ShainCode0 and
        ' @ShainCode1 and the clause AND ShainCode in ( @ShainCode0,@ShainCode1 ). The values
        ' travel only as parameters, never as SQL text. The clause starts with AND, so it relies
        ' on the generated statement already ending in a WHERE condition.
        If ShainCode.Length > 0 Then
            Dim shainParams As New List(Of String)
            Dim codes As List(Of String) = SplitShainCodeList(ShainCode)
            For idx As Integer = 0 To codes.Count - 1
                Dim paramName As String = "@ShainCode" & idx.ToString()
                Params.Add(paramName, codes(idx))
                shainParams.Add(paramName)
            Next
            sql.Append("  AND ShainCode in ( ").Append(String.Join(",", shainParams)).Append(" )")
        End If

        Dim sSql As String = sql.ToString()

        If con Is Nothing Then
            Return ExecSelect(sSql, Params, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sSql, Params, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' This is the factory passed to ExecSelect. It makes the typed NkyShainInfoData
    ''' case-sensitive, so string comparisons inside it, such as DataTable.Select and unique
    ''' constraints, tell "a" from "A".
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As DataSet = New NkyShainInfoData()
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Splits a comma-separated code list written as SQL literals into plain values. A single quote
    ''' opens or closes a literal, and a doubled quote inside one yields a single quote. An N or n
    ''' right before an opening quote is dropped, whitespace outside quotes is discarded, and commas
    ''' inside quotes are kept. Example: "N'A01', 'O''B' , C 2" gives A01, O'B and C2.
    ''' </summary>
    Private Shared Function SplitShainCodeList(ByVal list As String) As List(Of String)
        Dim codes As New List(Of String)
        Dim current As New StringBuilder()
        Dim inQuote As Boolean = False
        Dim i As Integer = 0
        While i < list.Length
            Dim ch As Char = list(i)
            ' Inside quotes every character is kept, including commas and spaces; only a quote can
            ' change the state.
            If inQuote Then
                If ch = "'"c Then
                    ' A doubled quote is an escaped quote: one quote is appended and the index
                    ' skips the second, so it is not read as the closing quote.
                    If i + 1 < list.Length AndAlso list(i + 1) = "'"c Then
                        current.Append("'"c)
                        i += 1
                    Else
                        inQuote = False
                    End If
                Else
                    current.Append(ch)
                End If
            ElseIf ch = "'"c Then
                inQuote = True
            ElseIf (ch = "N"c OrElse ch = "n"c) AndAlso current.Length = 0 AndAlso i + 1 < list.Length AndAlso list(i + 1) = "'"c Then
                ' Unicode文字列リテラルの接頭辞
            ElseIf ch = ","c Then
                ' A comma outside quotes ends the current code. Adjacent or trailing commas
                ' therefore produce empty codes; for example, "A,,B" gives A, an empty code, and
                ' B.
                codes.Add(current.ToString())
                current.Clear()
            ElseIf Not Char.IsWhiteSpace(ch) Then
                ' Characters outside quotes are kept unless they are whitespace, so "C 2" becomes
                ' C2. An N not followed by a quote, as in NA, is kept as well.
                current.Append(ch)
            End If
            i += 1
        End While
        ' The last code has no comma after it, so it is added here. The result therefore always
        ' holds at least one entry, which is a single empty string for empty input.
        codes.Add(current.ToString())
        Return codes
    End Function

    ''' <summary>
    ''' Deletes every period row of one office and inner ID in one statement and returns the count
    ''' given by ExecDelete.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim Params As ParameterCollection = New ParameterCollection()
        Dim apSql As String = ""
        apSql &= "DELETE FROM M_NkyShainInfo "
        apSql &= "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        ' The parameters are declared by name first and get their values through Items afterwards,
        ' so the keys used below must match these names exactly.
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")

        Dim cnt As Integer = 0

        Params.Items("@JimushoID").Value = JimushoID
        Params.Items("@NaibuID").Value = NaibuID
        If con Is Nothing Then
            cnt = cnt + ExecDelete(apSql, Params, DataVersion)
        Else
            cnt = cnt + ExecDelete(con, trans, apSql, Params, DataVersion)
        End If
        Return cnt
    End Function

    ''' <summary>
    ''' Stamps every row of the M_NkyShainInfo table in ds with userId and this process's local
    ''' time, then inserts that table into the database table of the same name. The stamps are
    ''' written into the caller's DataSet and remain there after the call.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet _
                        , Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing _
                        , Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing _
                        , Optional ByVal dataVersion As Integer = 0 _
                        , Optional ByVal userId As String = "") _
                        As Integer Implements INkyDac.InsertInfo
        For Each r As DataRow In ds.Tables("M_NkyShainInfo").Rows
            r("LastUpdateUserID") = userId
            r("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyShainInfo", "M_NkyShainInfo", dataVersion)

        Else
            Return ExecInsert(ds, "M_NkyShainInfo", "M_NkyShainInfo", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 社員数の取得	<br/>
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">SQLConnectionオブジェクト(If Null)</param>
    ''' <param name="trans">SQLTransactionオブジェクト(If Null)</param>
    ''' <param name="dataVersion">更新回数(
    ''' 競合時のエラー発生用)</param>
    ''' <returns>社員数</returns>
    Public Function SelectShainCountInfo(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                         Optional ByVal dataVersion As Integer = 0) As Integer
        ' COUNT(ShainCode) counts rows with a non-null ShainCode across all periods. An employee
        ' with three period rows therefore counts as 3, and an office with no rows yields 0.
        Dim params As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("SELECT COUNT(ShainCode) ")
        sql.Append("  FROM M_NkyShainInfo ")
        sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID")

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            Return ExecScalar(sql.ToString(), params, dataVersion)
        Else
            Return ExecScalar(con, trans, sql.ToString(), params, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' Replaces rows by key: rows in the database whose (JimushoID, NaibuID, KanriID, StartYmd)
    ''' appears in ds are deleted, then the ds table is inserted. Changed columns and new periods
    ''' both land without an UPDATE statement. Database rows whose keys are absent from ds are left
    ''' untouched.
    ''' </summary>
    Public Function UpdateInfo(ByVal ds As DataSet, _
                            Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                            Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                            Optional ByVal dataVersion As Integer = 0, _
                            Optional ByVal userID As String = "") As Integer
        ' The temp table below lives only in one session, so without the caller's connection
        ' every step runs on one connection of its own.
        If con Is Nothing Then
            ' The nested call receives a non-null connection, so it passes this check and runs
            ' every step on that connection without a transaction.
            Return OnOwnConnection(Function(ownCon) UpdateInfo(ds, ownCon, Nothing, dataVersion, userID))
        End If
        Dim sql As New System.Text.StringBuilder(2000)

        '実績日付（全日付キー）を取得するために、DeleteTableが必要
        Dim dsUpdate As New DataSet
        ' DefaultView.ToTable copies only the four key columns into a new table named deleteTable.
        ' Distinct is False, so duplicate keys are copied as they are; they only feed an EXISTS
        ' test, so they match the same rows.
        dsUpdate.Tables.Add(ds.Tables("M_NkyShainInfo").DefaultView.ToTable("deleteTable", False, "JimushoID", "NaibuID", "KanriID", "StartYmd"))

        ' Dropping any leftover #deleteNkyShainInfo first lets the method run again on the same
        ' session. SELECT INTO fails if the target table already exists.
        sql.Append("IF OBJECT_ID('tempdb..#deleteNkyShainInfo') IS NOT NULL DROP TABLE #deleteNkyShainInfo ")
        ExecScalar(con, trans, sql.ToString(), New ParameterCollection(), dataVersion)

        sql.Remove(0, sql.Length)
        ' TOP 0 copies the definitions of the four key columns from M_NkyShainInfo without any
        ' rows, so the temporary table's types match for the comparisons below.
        sql.Append("SELECT TOP 0 JimushoID, NaibuID, KanriID, StartYmd INTO #deleteNkyShainInfo FROM M_NkyShainInfo ")
        ExecScalar(con, trans, sql.ToString(), New ParameterCollection(), dataVersion)

        ' Fills the temporary table from deleteTable. This step must come after the CREATE above
        ' and before the DELETE that reads the table.
        ExecInsert(dsUpdate, "deleteTable", "#deleteNkyShainInfo", con, trans, 0)

        sql.Remove(0, sql.Length)
        ' Deletes each M_NkyShainInfo row whose four key columns all match a temporary row.
        ' Example: ds holds KanriID 7 with periods starting S1 and S2, and the database holds S0
        ' and S1. S1 is deleted and then reinserted, S2 is inserted new, and S0 is kept.
        sql.Append("DELETE FROM M_NkyShainInfo ")
        sql.Append("WHERE ")
        sql.Append("EXISTS ")
        sql.Append("( ")
        sql.Append(" SELECT * FROM #deleteNkyShainInfo ")
        sql.Append(" WHERE M_NkyShainInfo.JimushoID = #deleteNkyShainInfo.JimushoID ")
        sql.Append(" AND   M_NkyShainInfo.NaibuID = #deleteNkyShainInfo.NaibuID ")
        sql.Append(" AND   M_NkyShainInfo.KanriID = #deleteNkyShainInfo.KanriID ")
        sql.Append(" AND   M_NkyShainInfo.StartYmd = #deleteNkyShainInfo.StartYmd ")
        sql.Append(") ")
        ExecDelete(con, trans, sql.ToString(), New ParameterCollection(), dataVersion)

        ' The stamps are set after the key copy and go onto the caller's DataSet rows, so old keys
        ' and new ones are stamped alike before the insert.
        For Each dr As DataRow In ds.Tables("M_NkyShainInfo").Rows
            dr("LastUpdateUserID") = userID
            dr("LastUpdateTime") = Now()
        Next

        ' Only the insert's result is returned; the results of the temporary-table steps and of
        ' the delete are discarded.
        Return ExecInsert(ds, "M_NkyShainInfo", "M_NkyShainInfo", con, trans, dataVersion)
    End Function

    ''' <summary>
    ''' 事務所・内部IDとすべき部課コードを条件に指定された部署に所属する社員の年調連動対象区分を変更する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="bukaCodeArray">年調連動対象区分を設定する部課コードの配列</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SQLTransactionオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ユーザーID</param>
    Public Function UpdateNenchoRendoTaishoKbnByBukaCode(ByVal jimushoID As String,
                                                         ByVal naibuID As Integer,
                                                         ByVal bukaCodeArray As String(),
                                                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                                                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                                                         Optional ByVal dataVersion As Integer = 0,
                                                         Optional ByVal userID As String = "") As Integer
        ' A null or empty array returns 0 without touching the database, which also avoids
        ' building an empty IN () list.
        Dim res As Integer = 0
        If bukaCodeArray IsNot Nothing AndAlso 0 < bukaCodeArray.Length Then
            Dim ps As New ParameterCollection
            '更新条件設定
            ps.Add("@JimushoID", jimushoID)
            ps.Add("@NaibuID", naibuID)

            '更新項目設定
            ps.Add("@LastUpdateUserID", userID)
            ' The flag is set to True in all four of these update methods; none of them clears it.
            ps.Add("@NenchoRendoTaishoKbn", True)

            Dim bukaParams As New List(Of String)
            For idx As Integer = 0 To bukaCodeArray.Length - 1
                Dim paramName As String = "@BukaCode" & idx.ToString()
                ' Each code becomes its own parameter, @BukaCode0, @BukaCode1 and so on. A Nothing
                ' element is sent as an empty string, so it matches only a blank BukaCode.
                ' Example: {"10", Nothing} gives IN (@BukaCode0,@BukaCode1) with the values 10 and
                ' empty.
                ps.Add(paramName, If(bukaCodeArray(idx), ""))
                bukaParams.Add(paramName)
            Next

            ' LastUpdateTime comes from the server's GETDATE(), unlike InsertInfo and UpdateInfo,
            ' which use this process's clock. Every period row of a matching employee is updated,
            ' not only the current one.
            Dim sql As String = String.Format(
                "UPDATE [M_NkyShainInfo] " +
                "  SET [NenchoRendoTaishoKbn] = @NenchoRendoTaishoKbn " +
                "     ,[LastUpdateUserID] = @LastUpdateUserID " +
                "     ,[LastUpdateTime] = GETDATE() " +
                "WHERE [JimushoID] = @JimushoID " +
                "  AND [NaibuID] = @NaibuID " +
                "  AND [BukaCode] IN ({0})", String.Join(",", bukaParams))

            If con Is Nothing Then
                res = MyBase.ExecUpdate(sql, ps, dataVersion)
            Else
                res = MyBase.ExecUpdate(con, trans, sql, ps, dataVersion)
            End If
        End If

        Return res
    End Function

    ''' <summary>
    ''' 事務所・内部IDとすべき職位PKを条件に指定された役職に所属する社員の年調連動対象区分を変更する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="yakushokuIDArray">年調連動対象区分を設定する職位IDの配列</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SQLTransactionオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ユーザーID</param>
    Public Function UpdateNenchoRendoTaishoKbnByYakushokuID(ByVal jimushoID As String,
                                                            ByVal naibuID As Integer,
                                                            ByVal yakushokuIDArray As Integer(),
                                                            Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                                                            Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                                                            Optional ByVal dataVersion As Integer = 0,
                                                            Optional ByVal userID As String = "") As Integer
        ' The same guard applies: a null or empty array returns 0 and no statement is run.
        Dim res As Integer = 0
        If yakushokuIDArray IsNot Nothing AndAlso
           0 < yakushokuIDArray.Length Then
            Dim ps As New ParameterCollection
            '更新条件設定
            ps.Add("@JimushoID", jimushoID)
            ps.Add("@NaibuID", naibuID)

            '更新項目設定
            ps.Add("@LastUpdateUserID", userID)
            ps.Add("@NenchoRendoTaishoKbn", True)

            ' The integer IDs are written into the SQL text as literals rather than as parameters.
            ' Example: {3, 15} gives AND [YakushokuID] IN (3,15).
            Dim sql As String = String.Format(
                "UPDATE [M_NkyShainInfo] " +
                "  SET [NenchoRendoTaishoKbn] = @NenchoRendoTaishoKbn " +
                "     ,[LastUpdateUserID] = @LastUpdateUserID " +
                "     ,[LastUpdateTime] = GETDATE() " +
                "WHERE [JimushoID] = @JimushoID " +
                "  AND [NaibuID] = @NaibuID " +
                "  AND [YakushokuID] IN ({0})",
                String.Join(",", Array.ConvertAll(Of Integer, String)(yakushokuIDArray, Function(i As Integer) i.ToString())))

            If con Is Nothing Then
                res = MyBase.ExecUpdate(sql, ps, dataVersion)
            Else
                res = MyBase.ExecUpdate(con, trans, sql, ps, dataVersion)
            End If
        End If

        Return res
    End Function

    ''' <summary>
    ''' 事務所・内部IDとすべき市町村コードを条件に指定された住民税の適用市町村を持つ社員の年調連動対象区分を変更する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="shichosonCodeArray">年調連動対象区分を設定する市町村コード配列</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SQLTransactionオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ユーザーID</param>
    Public Function UpdateNenchoRendoTaishoKbnByShichosonCode(ByVal jimushoID As String,
                                                              ByVal naibuID As Integer,
                                                              ByVal shichosonCodeArray As String(),
                                                              Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                                                              Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                                                              Optional ByVal dataVersion As Integer = 0,
                                                              Optional ByVal userID As String = "") As Integer
        Dim res As Integer = 0
        ' A null or empty array returns 0 without any query.
        If shichosonCodeArray IsNot Nothing AndAlso 0 < shichosonCodeArray.Length Then
            Dim ps As New ParameterCollection
            '更新条件設定
            ps.Add("@JimushoID", jimushoID)
            ps.Add("@NaibuID", naibuID)

            '更新項目設定
            ps.Add("@LastUpdateUserID", userID)
            ps.Add("@NenchoRendoTaishoKbn", True)

            Dim shichosonParams As New List(Of String)
            For idx As Integer = 0 To shichosonCodeArray.Length - 1
                Dim paramName As String = "@ShichosonCode" & idx.ToString()
                ' A Nothing code is sent as an empty string, just as in the BukaCode variant.
                ps.Add(paramName, If(shichosonCodeArray(idx), ""))
                shichosonParams.Add(paramName)
            Next

            ' Employees are matched through M_NkyShainJyuminzei. Any KanriID in this office with a
            ' resident-tax row for one of the codes qualifies, whatever that row's StartYmd and
            ' EndYmd. All of that employee's M_NkyShainInfo rows are then updated. The subquery
            ' reuses @JimushoID and @NaibuID.
            Dim sql As String = String.Format(
                "UPDATE [M_NkyShainInfo] " +
                "  SET [NenchoRendoTaishoKbn] = @NenchoRendoTaishoKbn " +
                "     ,[LastUpdateUserID] = @LastUpdateUserID " +
                "     ,[LastUpdateTime] = GETDATE() " +
                "WHERE [JimushoID] = @JimushoID " +
                "  AND [NaibuID] = @NaibuID " +
                "  AND [KanriID] IN ( " +
                "  SELECT DISTINCT [KanriID] " +
                "    FROM [M_NkyShainJyuminzei] " +
                "   WHERE [JimushoID] = @JimushoID " +
                "     AND [NaibuID] = @NaibuID " +
                "     AND [ShichosonCode] IN ({0}))", String.Join(",", shichosonParams))

            If con Is Nothing Then
                res = MyBase.ExecUpdate(sql, ps, dataVersion)
            Else
                res = MyBase.ExecUpdate(con, trans, sql, ps, dataVersion)
            End If
        End If

        Return res
    End Function

    ''' <summary>
    ''' 事務所・内部IDとすべき管理IDを条件に指定された社員の年調連動対象区分を変更する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kanriIDArray">年調連動対象区分を設定する管理IDの配列</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SQLTransactionオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ユーザーID</param>
    Public Function UpdateNenchoRendoTaishoKbnByKanriID(ByVal jimushoID As String,
                                                        ByVal naibuID As Integer,
                                                        ByVal kanriIDArray As Integer(),
                                                        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                                                        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                                                        Optional ByVal dataVersion As Integer = 0,
                                                        Optional ByVal userID As String = "") As Integer
        Dim res As Integer = 0
        ' A null or empty array returns 0 without running the update.
        If kanriIDArray IsNot Nothing AndAlso 0 < kanriIDArray.Length Then
            Dim ps As New ParameterCollection
            '更新条件設定
            ps.Add("@JimushoID", jimushoID)
            ps.Add("@NaibuID", naibuID)

            '更新項目設定
            ps.Add("@LastUpdateUserID", userID)
            ps.Add("@NenchoRendoTaishoKbn", True)

            ' The KanriIDs are rendered as integer literals; for example, {7, 12} gives AND
            ' [KanriID] IN (7,12).
            Dim sql As String = String.Format(
                "UPDATE [M_NkyShainInfo] " +
                "  SET [NenchoRendoTaishoKbn] = @NenchoRendoTaishoKbn " +
                "     ,[LastUpdateUserID] = @LastUpdateUserID " +
                "     ,[LastUpdateTime] = GETDATE() " +
                "WHERE [JimushoID] = @JimushoID " +
                "  AND [NaibuID] = @NaibuID " +
                "  AND [KanriID] IN ({0})",
                String.Join(",", Array.ConvertAll(Of Integer, String)(kanriIDArray,
                                                                       Function(item As Integer)
                                                                           Return item.ToString
                                                                       End Function
                )))

            If con Is Nothing Then
                res = MyBase.ExecUpdate(sql, ps, dataVersion)
            Else
                res = MyBase.ExecUpdate(con, trans, sql, ps, dataVersion)
            End If
        End If

        Return res
    End Function
#End Region

End Class

''' <summary>
''' 給与社員情報Dacクラス
''' </summary>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyShainInfoHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' データセットID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' This is the same DataSet ID as NkyShainInfoDac, since both classes read into
            ' NkyShainInfoData.
            Return "NkyShainInfoData"
        End Get
    End Property

    ''' <summary>
    ''' Returns only rows whose period contains GyomuYmd, ordered by ShainCode. BETWEEN includes
    ''' both ends, so a row whose EndYmd equals GyomuYmd still qualifies.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim Params As ParameterCollection = New ParameterCollection()
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        Dim sql As Text.StringBuilder = New Text.StringBuilder()
        sql.Append(Me.GetSelectSQL(New NkyShainInfoData, Params, "M_NkyShainInfo"))
        ' This condition starts with AND, so it relies on the GetSelectSQL text ending in a WHERE
        ' clause. The ORDER BY has to follow it.
        sql.Append(vbTab & " AND @GyomuYmd  BETWEEN StartYmd AND EndYmd ")
        sql.Append("  ORDER BY ShainCode ASC ")

        Dim sSql As String = sql.ToString()

        ' @GyomuYmd is added only after GetSelectSQL has run, so that call never sees it, and the
        ' date is used only in the BETWEEN above. Parameters bind by name, so adding it here is
        ' still in time for execution.
        Params.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecSelect(sSql, Params, AddressOf GetNkyShainInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sSql, Params, AddressOf GetNkyShainInfo, DataVersion)
        End If
    End Function

    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, ByVal KanriID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        Dim Params As ParameterCollection = New ParameterCollection()
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@KanriID", KanriID)

        Dim sql As Text.StringBuilder = New Text.StringBuilder()
        sql.Append(Me.GetSelectSQL(New NkyShainInfoData, Params, "M_NkyShainInfo"))
        sql.Append(vbTab & " AND @GyomuYmd  BETWEEN StartYmd AND EndYmd ")
        sql.Append("  ORDER BY ShainCode ASC ")

        Dim sSql As String = sql.ToString()

        Params.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecSelect(sSql, Params, AddressOf GetNkyShainInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sSql, Params, AddressOf GetNkyShainInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' As in NkyShainInfoDac.InsertInfo, the caller's rows are stamped with UserId and this
    ''' process's local time before the insert.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet _
                                , Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing _
                                , Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing _
                                , Optional ByVal DataVersion As Integer = 0 _
                                , Optional ByVal UserId As String = "") _
                                As Integer Implements INkyHistoryDac.InsertInfo
        For Each r As DataRow In ds.Tables("M_NkyShainInfo").Rows
            r("LastUpdateUserID") = UserId
            r("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyShainInfo", "M_NkyShainInfo", DataVersion)

        Else
            Return ExecInsert(ds, "M_NkyShainInfo", "M_NkyShainInfo", con, trans, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Deletes only the period rows that cover GyomuYmd. For example, with periods S0–E0 and S1–E1
    ''' and GyomuYmd inside the second, only the second row is removed, and the first is left as it
    ''' is.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        Dim Params As ParameterCollection = New ParameterCollection()
        Dim apSql As String = ""
        apSql &= "DELETE FROM M_NkyShainInfo "
        apSql &= "      WHERE (JimushoID = @JimushoID) "
        apSql &= vbTab & vbTab & "AND (NaibuID = @NaibuID) "
        apSql &= "       AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd)"

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecDelete(apSql, Params, DataVersion)
        Else
            Return ExecDelete(con, trans, apSql, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Factory for the date-filtered reads above, returning a case-sensitive typed
    ''' NkyShainInfoData.
    ''' </summary>
    Private Function GetNkyShainInfo() As DataSet
        Dim ds As DataSet = New NkyShainInfoData()
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Factory for the joined read below: an untyped DataSet with one table, ShainInfo, made
    ''' case-sensitive through DataSetUtil.
    ''' </summary>
    Private Function GetSystemDataSet() As DataSet
        Dim ds As DataSet = New DataSet()
        ds.Tables.Add("ShainInfo")
        DataSetUtil.SetCaseSensitive(ds, True)
        Return ds
    End Function

    ''' <summary>
    ''' 社員住民税データの取得（社員、住民税通番、社員所属市町村を取得する）
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="con">SQLConnectionオブジェクト（Nothing可）</param>
    ''' <param name="trans">SQLTransactionオブジェクト（Nothing可）</param>
    ''' <param name="dataVersion">データバージョン（Nothing可）</param>
    ''' <returns>取得結果DataSet</returns>
    Public Function SelectInfoShainJyuminzeiGyoseikuData(ByVal jimushoID As String, _
                                                         ByVal naibuID As Integer, _
                                                         ByVal gyomuDate As String, _
                                                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                                         Optional ByVal dataVersion As Integer = 0) As DataSet

        ' Joins each employee row valid on gyomuDate to the resident-tax row valid on that date,
        ' then to the municipality row valid on that date. All three joins are inner, so an
        ' employee missing any of them is left out.
        Dim sSql As New Text.StringBuilder(800)
        sSql.Append("SELECT A.KanriID ")
        sSql.Append("     , A.ShainCode ")
        sSql.Append("     , A.ShainName ")
        sSql.Append("     , C.ShichosonCode ")
        sSql.Append("     , C.ShichosonName ")
        ' ReplaceCode is always NULL here. CONVERT gives the column a CHAR(6) type, so the result
        ' table carries a typed, empty column.
        sSql.Append("     , CONVERT(CHAR(6), NULL) AS ReplaceCode ")
        sSql.Append("  FROM M_NkyShainInfo AS A ")
        sSql.Append(" INNER JOIN M_NkyShainJyuminzei AS B ")
        sSql.Append("    ON A.JimushoID = B.JimushoID ")
        sSql.Append("   AND A.NaibuID = B.NaibuID ")
        sSql.Append("   AND A.KanriID = B.KanriID ")
        sSql.Append("   AND @GyomuDate BETWEEN B.StartYmd AND B.EndYmd ")
        sSql.Append(" INNER JOIN M_NkyShichoson AS C ")
        sSql.Append("    ON A.JimushoID = C.JimushoID ")
        sSql.Append("   AND A.NaibuID = C.NaibuID ")
        sSql.Append("   AND B.ShichosonCode = C.ShichosonCode ")
        sSql.Append("   AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        ' LIKE '%市%区%' keeps only municipality names that contain 市 with 区 somewhere after it.
        sSql.Append("   AND C.ShichosonName Like '%市%区%' ")
        sSql.Append(" WHERE A.JimushoID = @JimushoID ")
        sSql.Append("   AND A.NaibuID = @NaibuID ")
        sSql.Append("   AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")
        sSql.Append(" ORDER BY A.ShainCode ")

        Dim params As New ParameterCollection
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        ' Parameter names must match the SQL exactly, and this query uses @GyomuDate rather than
        ' @GyomuYmd, which the other methods of the class use.
        params.Add("@GyomuDate", gyomuDate)

        If con Is Nothing Then
            Return ExecSelect(sSql.ToString(), params, AddressOf GetSystemDataSet, dataVersion)
        Else
            Return ExecSelect(con, trans, sSql.ToString(), params, AddressOf GetSystemDataSet, dataVersion)
        End If
    End Function


End Class

''' <summary>
''' 給与社員情報入力Dacクラス
''' </summary>
<ClassVersionAttribute("10.1.0")> _
Public Class NkyShainInfoInputDac
    Inherits DacBase


#Region "給与社員情報入力(Jizen)"

    ''' <summary>
    ''' Lists employees valid on StartYmd, ordered by BukaCode and then ShainCode. Each row carries
    ''' the department name and the employee's pay date for the first payment round of the latest
    ''' month set for the office.
    ''' </summary>
    Public Function SelectShainInfoJizen(ByVal JimushoID As String, _
        ByVal NaibuID As Integer, ByVal StartYmd As String, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim Params As ParameterCollection = New ParameterCollection()

        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        sql.Append("       B.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi ")

        sql.Append("  FROM M_NkyShainInfo AS A ")
        ' The LEFT JOIN keeps employees with no department valid on StartYmd; their BukaName is
        ' NULL.
        sql.Append("  LEFT JOIN ")
        sql.Append(vbTab & "( ")
        sql.Append(vbTab & "SELECT JimushoID, ")
        sql.Append(vbTab & "       NaibuID, ")
        sql.Append(vbTab & "       BukaCode, ")
        sql.Append(vbTab & "       BukaName, ")
        sql.Append(vbTab & "       StartYmd, ")
        sql.Append(vbTab & "       EndYmd ")
        sql.Append(vbTab & "FROM M_NkyBuka ")
        sql.Append(vbTab & ") AS B ")
        sql.Append(vbTab & "ON A.JimushoID = B.JimushoID ")
        sql.Append("        AND A.NaibuID = B.NaibuID ")
        sql.Append("        AND A.BukaCode = B.BukaCode ")
        sql.Append("        AND @StartYmd BETWEEN B.StartYmd AND B.EndYmd ")
        ' C is joined on the office only, not on the employee. It takes the M_NkyKyuyoShikyubi row
        ' with ShikyuKbnID 0, Kai 1 and InputFlg '1' that is valid on StartYmd and has the largest
        ' Tsuki among such rows. Example: qualifying rows with Tsuki 4 and 5 leave only Tsuki 5.
        sql.Append("  LEFT JOIN M_NkyKyuyoShikyubi AS C ")
        sql.Append(vbTab & "ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND  @StartYmd BETWEEN C.StartYmd AND C.EndYmd ")
        sql.Append("       AND C.ShikyuKbnID = 0 ")
        ' The subquery filters by the parameters rather than by A's columns. The outer WHERE
        ' limits A to the same office, so the two agree.
        sql.Append("       AND C.Tsuki = (SELECT MAX(Tsuki) FROM M_NkyKyuyoShikyubi ")
        sql.Append("           WHERE JimushoID = @JimushoID ")
        sql.Append("           AND NaibuID = @NaibuID ")
        sql.Append("           AND ShikyuKbnID = 0 ")
        sql.Append("           AND Kai = 1 ")
        sql.Append("           AND InputFlg = '1' ")
        sql.Append("           AND @StartYmd BETWEEN StartYmd AND EndYmd) ")
        sql.Append("       AND C.Kai = 1 ")
        sql.Append("       AND C.InputFlg = '1' ")

        ' D supplies the employee's own pay date for that Tsuki and round. When C finds no row,
        ' C.Tsuki is NULL, so the equality fails and Shikyubi comes back NULL, while the employee
        ' row stays.
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ")
        sql.Append(vbTab & "ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")

        sql.Append("        AND C.Tsuki = D.Tsuki ")
        sql.Append("        AND  @StartYmd BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Kai = 1 ")

        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("        AND A.NaibuID = @NaibuID ")
        sql.Append("        AND @StartYmd BETWEEN A.StartYmd AND A.EndYmd ")
        sql.Append(" ORDER BY A.BukaCode, ")
        sql.Append("          A.ShainCode ")

        Dim sSql As String = sql.ToString()

        ' Parameters are matched by name, so adding them after the text is built, and in any
        ' order, still binds them.
        Params.Add("@StartYmd", StartYmd)
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return ExecSelect(sSql, Params, AddressOf GetShainInfoListJizen, DataVersion)
        Else
            Return ExecSelect(con, trans, sSql, Params, AddressOf GetShainInfoListJizen, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Factory that supplies a DataSet with one empty table named ShainInfoInputDataTbl.
    ''' </summary>
    Private Function GetShainInfoListJizen() As DataSet
        Dim ds As DataSet = New DataSet()
        ds.Tables.Add("ShainInfoInputDataTbl")
        Return ds
    End Function

#End Region

#Region "給与社員情報(KanriID用)"

    ''' <summary>
    ''' Returns the largest KanriID ever used in the office, across all periods, in the column
    ''' MaxKanriID. With no rows the aggregate still yields one row, whose MaxKanriID is NULL, so
    ''' callers must handle DBNull.
    ''' </summary>
    Public Function SelectNkyShainInfoForKanriID(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                                 Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                                 Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                                 Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim Params As ParameterCollection = New ParameterCollection()

        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT MAX(KanriID) AS MaxKanriID ")
        sql.Append("     FROM M_NkyShainInfo ")
        sql.Append("     WHERE JimushoID = @JimushoID ")
        sql.Append("         AND NaibuID = @NaibuID ")

        Dim sSql As String = sql.ToString()

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return ExecSelect(sSql, Params, AddressOf GetMaxKanriID, DataVersion)
        Else
            Return ExecSelect(con, trans, sSql, Params, AddressOf GetMaxKanriID, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Factory with one empty table named MaxKanriIDTbl.
    ''' </summary>
    Private Function GetMaxKanriID() As DataSet
        Dim ds As DataSet = New DataSet()
        ds.Tables.Add("MaxKanriIDTbl")
        Return ds
    End Function

#End Region

#Region "給与社員情報(CSV用)"
    ''' <summary>
    ''' This is this class's own GetNkyShainInfo: an untyped DataSet with the table NkyShainInfoTbl.
    ''' It is separate from the typed factory of the same name in NkyShainInfoHistoryDac.
    ''' </summary>
    Private Function GetNkyShainInfo() As DataSet
        Dim ds As DataSet = New DataSet()
        ds.Tables.Add("NkyShainInfoTbl")
        Return ds
    End Function

    ''' <summary>
    ''' Reads all period rows of the office through the GetSelectSQL text, sorted by ShainCode, and
    ''' fills the untyped DataSet above rather than NkyShainInfoData.
    ''' </summary>
    Public Function SelectNkyShainInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                       Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                       Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                       Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim Params As ParameterCollection = New ParameterCollection()
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        Dim sql As Text.StringBuilder = New Text.StringBuilder()
        sql.Append(Me.GetSelectSQL(New NkyShainInfoData, Params, "M_NkyShainInfo"))
        ' This is appended after the GetSelectSQL text, so the ORDER BY ends the statement.
        sql.Append("  ORDER BY ShainCode ")

        Dim sSql As String = sql.ToString()

        If con Is Nothing Then
            Return ExecSelect(sSql, Params, AddressOf GetNkyShainInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sSql, Params, AddressOf GetNkyShainInfo, DataVersion)
        End If
    End Function
#End Region

End Class
