' Reads, inserts, deletes and updates the T_NkyKyuyoCalcTanka rows for one JimushoID and NaibuID
' pair on top of the DacBase helpers, exchanging data through the typed NkyKyuyoMeisaiTankaData
' DataSet, whose table is named T_NkyKyuyoMeisaiTanka. Each public method builds parameterised SQL
' or a column mapping and then chooses between two base overloads. When con is Nothing, the base
' class runs the statement on its own connection. Otherwise it runs on the caller's connection and
' transaction, so several calls, such as DeleteInfo followed by InsertInfo, can share one
' transaction. DataVersion is only passed through to the base calls.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

<Framework.Library.Attribute.ClassVersionAttribute("11.0.0")> _
Public Class NkyKyuyoCalcTankaDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' Names the typed DataSet class that GeDBTableInfo creates, so callers of INkyDac can tell
    ''' which DataSet shape this DAC reads and writes.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyKyuyoMeisaiTankaData"
        End Get
    End Property

    ''' <summary>
    ''' 情報の選択
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">２WAY用データバージョン（後日実装）</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>2016.03.09 新規作成</remarks>
    Public Function SelectInfo(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , Optional ByVal con As SqlConnection = Nothing _
                              , Optional ByVal trans As SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' The parameter names added below must match the @ placeholders in the SQL text exactly.
        Dim al As New DacBase.ParameterCollection
        Dim sql As New System.Text.StringBuilder

        '単価の取得
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuSetteichi ")
        sql.Append("      ,KoumokuSetteichiKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,KoumokuKeisanShiki ")
        sql.Append("      ,TankaHasuShoriTanni ")
        sql.Append("      ,TankaHasuShoriKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,Hikazei ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        ' Only JimushoID and NaibuID filter the query, so every Tsuki, Kai, KanriID, KoyouKbnID
        ' and KoumokuLayoutID row for that pair is returned, and an unmatched pair gives empty
        ' tables.
        sql.Append("  FROM T_NkyKyuyoCalcTanka ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")

        Dim strSql As String
        strSql = sql.ToString

        al.Add("@JimushoID", JimushoID)
        al.Add("@NaibuID", NaibuID)

        ' Passing con and trans runs the SELECT inside the caller's transaction, so it sees that
        ' transaction's own uncommitted inserts and deletes.
        If IsNothing(con) = True Then
            ' GeDBTableInfo is handed over as a delegate that supplies a new, empty typed DataSet
            ' for the result.
            Return Me.ExecSelect(strSql, al, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSql, al, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' DBテーブル項目情報の取得
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>2016.03.01 新規作成</remarks>
    Private Function GeDBTableInfo() As DataSet

        ' A new instance on every call keeps separate selects from sharing rows.
        Dim ds As New NkyKyuyoMeisaiTankaData
        ' Makes string comparisons inside the DataSet case-sensitive, such as Select filters and
        ' unique constraints, so keys differing only in letter case count as different.
        ds.CaseSensitive = True

        '戻り
        Return ds

    End Function

    ''' <summary>
    ''' 情報の挿入
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">２WAY用データバージョン（後日実装）</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <returns>Integer</returns>
    ''' <remarks>2016.03.01 新規作成</remarks>
    ''' <remarks>2016.03.07 機能リリース用改造</remarks>
    Public Function InsertInfo(ByVal ds As DataSet _
                              , Optional ByVal con As SqlConnection = Nothing _
                              , Optional ByVal trans As SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0 _
                              , Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' Stamps every row in place, so the caller's DataSet is changed too. If the DataSet has no
        ' T_NkyKyuyoMeisaiTanka table, Tables returns Nothing and this loop throws a
        ' NullReferenceException.
        Dim row As DataRow
        For Each row In ds.Tables("T_NkyKyuyoMeisaiTanka").Rows
            row("LastUpdateUserID") = UserID
            ' Uses the client's local clock, whereas UpdateInfo takes the time from the database
            ' server with GETDATE().
            row("LastUpdateTime") = DateTime.Now
        Next

        If IsNothing(con) = True Then
            ' The second argument names the DataSet table and the third names the database table,
            ' because the two names differ.
            Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisaiTanka", "T_NkyKyuyoCalcTanka", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisaiTanka", "T_NkyKyuyoCalcTanka", con, trans, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 情報の削除
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">２WAY用データバージョン（後日実装）</param>
    ''' <returns>Integer</returns>
    ''' <remarks>2016.03.01 新規作成</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , Optional ByVal con As SqlConnection = Nothing _
                              , Optional ByVal trans As SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim sql As String
        Dim al As DacBase.ParameterCollection
        Dim Count As Integer

        sql = ""
        ' TABLOCKX takes an exclusive lock on the whole table, not only the matched rows. Inside a
        ' caller's transaction, that lock stays until the transaction ends and blocks other
        ' readers and writers.
        sql = sql & "DELETE FROM T_NkyKyuyoCalcTanka WITH (TABLOCKX) "
        sql = sql & "  WHERE JimushoID = @JimushoID "
        sql = sql & "  AND NaibuID = @NaibuID "

        al = New DacBase.ParameterCollection
        al.Add("@JimushoID")
        al.Add("@NaibuID")

        ' Count adds up the single ExecDelete result, so it gives the row count the base helper
        ' reports.
        Count = 0

        al.Items("@JimushoID").Value = JimushoID
        al.Items("@NaibuID").Value = NaibuID
        If IsNothing(con) = True Then
            Count = Count + Me.ExecDelete(sql, al, DataVersion)
        Else
            Count = Count + Me.ExecDelete(con, trans, sql, al, DataVersion)
        End If

        Return Count

    End Function

    ''' <summary>
    ''' 情報の更新
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">２WAY用データバージョン（後日実装）</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <returns>Integer</returns>
    ''' <remarks>2016.03.01 新規作成</remarks>
    ''' <remarks>2016.03.07 機能リリース用改造</remarks>
    Public Function UpdateInfo(ByVal ds As DataSet _
                              , Optional ByVal con As SqlConnection = Nothing _
                              , Optional ByVal trans As SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0 _
                              , Optional ByVal UserID As String = "") As Integer

        Dim al As DacBase.ParameterCollection
        Dim row As DataRow
        Dim Count As Integer

        Dim sql As New System.Text.StringBuilder
        ' The seven key columns in the WHERE clause are never changed, because a row can only be
        ' found by its current key values.
        sql.Append("UPDATE T_NkyKyuyoCalcTanka ")
        sql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
        sql.Append("           ,KoumokuID = @KoumokuID ")
        sql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
        sql.Append("           ,KoumokuKeisanKbn = @KoumokuKeisanKbn ")
        sql.Append("           ,KoumokuKeisanShiki = @KoumokuKeisanShiki ")
        sql.Append("           ,TankaHasuShoriTanni = @TankaHasuShoriTanni ")
        sql.Append("           ,TankaHasuShoriKbn = @TankaHasuShoriKbn ")
        sql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
        sql.Append("           ,Hikazei = @Hikazei ")
        sql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
        ' GETDATE() stamps the database server's time, not a value from the row.
        sql.Append("           ,LastUpdateTime = GETDATE() ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("        AND NaibuID = @NaibuID ")
        sql.Append("        AND Tsuki = @Tsuki ")
        sql.Append("        AND Kai = @Kai ")
        sql.Append("        AND KanriID = @KanriID ")
        sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        Dim strSql As String
        strSql = sql.ToString

        ' The collection is built once and its values are overwritten for each row, so one
        ' statement text and parameter set serve the whole loop.
        al = New DacBase.ParameterCollection
        al.Add("@JimushoID")
        al.Add("@NaibuID")
        al.Add("@Tsuki")
        al.Add("@Kai")
        al.Add("@KanriID")
        al.Add("@KoyouKbnID")
        al.Add("@KoumokuLayoutID")
        al.Add("@KoumokuKbn")
        al.Add("@KoumokuID")
        al.Add("@KoumokuDisplayName")
        al.Add("@KoumokuSetteichi")
        al.Add("@KoumokuSetteichiKbn")
        al.Add("@KoumokuZokuseiCode")
        al.Add("@KoumokuKeisanKbn")
        al.Add("@KoumokuKeisanShiki")
        al.Add("@TankaHasuShoriTanni")
        al.Add("@TankaHasuShoriKbn")
        al.Add("@TitlePrintKbn")
        al.Add("@Hikazei")
        al.Add("@LastUpdateUserID")

        Count = 0

        ' Every row is sent whatever its RowState, including unchanged rows. Rows in the Deleted
        ' state throw when their fields are read here.
        For Each row In ds.Tables("T_NkyKyuyoMeisaiTanka").Rows

            ' The key values come from the row's current values. A row whose key columns were
            ' edited matches the record with the new key, not the original one.
            al.Items("@JimushoID").Value = row("JimushoID")
            al.Items("@NaibuID").Value = row("NaibuID")
            al.Items("@Tsuki").Value = row("Tsuki")
            al.Items("@Kai").Value = row("Kai")
            al.Items("@KanriID").Value = row("KanriID")
            al.Items("@KoyouKbnID").Value = row("KoyouKbnID")
            al.Items("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            al.Items("@KoumokuKbn").Value = row("KoumokuKbn")
            al.Items("@KoumokuID").Value = row("KoumokuID")
            al.Items("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            al.Items("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            al.Items("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            al.Items("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            al.Items("@KoumokuKeisanKbn").Value = row("KoumokuKeisanKbn")
            al.Items("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            al.Items("@TankaHasuShoriTanni").Value = row("TankaHasuShoriTanni")
            al.Items("@TankaHasuShoriKbn").Value = row("TankaHasuShoriKbn")
            al.Items("@TitlePrintKbn").Value = row("TitlePrintKbn")
            al.Items("@Hikazei").Value = row("Hikazei")
            ' Each row receives the same UserID, and an omitted UserID writes an empty string.
            al.Items("@LastUpdateUserID").Value = UserID

            ' With no connection, each row is updated separately, with no transaction binding the
            ' rows together.
            If IsNothing(con) = True Then
                Count = Count + Me.ExecUpdate(strSql, al, DataVersion)
            Else
                Count = Count + Me.ExecUpdate(con, trans, strSql, al, DataVersion)
            End If

        Next

        ' Count is the sum of the ExecUpdate results. For example, three rows that each match one
        ' record give 3.
        Return Count

    End Function
End Class
