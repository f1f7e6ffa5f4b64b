' Reads, bulk-inserts, deletes and row-by-row updates the attendance calculation rows in
' T_NkyKyuyoCalcKintai for one office (JimushoID) and client (NaibuID). It implements INkyDac so
' NkyKyuyoCalcInputSheetDac can drive it alongside the other category DACs, with TypeDataSetId
' naming the typed DataSet the coordinator slots results into. In memory the rows live in the
' DataTable "T_NkyKyuyoMeisaiKintai" of NkyKyuyoMeisaiKintaiData, while the SQL targets
' T_NkyKyuyoCalcKintai. Every method takes an optional connection and transaction: without one,
' the DacBase overloads without con and trans run the statement, and with one it joins the
' caller's transaction, which is how DeleteInfo and InsertInfo pair up as a replace.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Text

''' <summary>
''' 給与計算結果勤怠情報のデータアクセスオブジェクト
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("11.0.0")> _
Public Class NkyKyuyoCalcKintaiDac : Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットのタイプ名を返す
    ''' </summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This string must equal a case label in NkyKyuyoCalcInputSheetDac.SelectDataEach and
            ' the key its FindDataset lookups use; otherwise the data selected for this category
            ' is discarded.
            Return "NkyKyuyoMeisaiKintaiData"
        End Get
    End Property


    ''' <summary>
    ''' 給与計算結果勤怠情報を取得する
    ''' </summary>
    ''' <returns>給与計算結果勤怠情報データセット</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        Dim params As New ParameterCollection

        Dim sb As New StringBuilder

        ' RowVersion and the audit columns are read along with the item columns, and there is no
        ' ORDER BY, so row order is whatever SQL Server returns.
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,KoyouKbnID ")
        sb.Append("      ,KoumokuLayoutID ")
        sb.Append("      ,KoumokuKbn ")
        sb.Append("      ,KoumokuID ")
        sb.Append("      ,KoumokuDisplayName ")
        sb.Append("      ,KoumokuSetteichi ")
        sb.Append("      ,KoumokuSetteichiKbn ")
        sb.Append("      ,KoumokuZokuseiCode ")
        sb.Append("      ,KintaiInputKbn ")
        sb.Append("      ,KagenKbn ")
        sb.Append("      ,TitlePrintKbn ")
        sb.Append("      ,KoumokuKeisanShiki ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM T_NkyKyuyoCalcKintai ")
        ' Only office and client are filtered, so every Tsuki, Kai, KanriID and layout row for
        ' that client comes back.
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")

        Dim sql As String = sb.ToString()

        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            ' GeDBTableInfo is passed as a delegate that supplies the empty typed, case-sensitive
            ' NkyKyuyoMeisaiKintaiData for the result instead of a plain DataSet.
            Return Me.ExecSelect(sql, _
                                 params, _
                                 AddressOf GeDBTableInfo, _
                                 DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, _
                                params, _
                                AddressOf GeDBTableInfo, _
                                DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データアダプタに設定する
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As New Data.NkyKyuyoMeisaiKintaiData
        ' CaseSensitive makes string comparisons in the DataSet's tables, such as Select filters,
        ' sorting and unique constraints, case-sensitive.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 給与計算結果勤怠情報を登録する
    ''' </summary>
    ''' <param name="ds">給与計算結果勤怠情報データセット</param>
    ''' <returns>処理に成功した件数</returns>
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal dataVersion As Integer = 0, _
    Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        ' Each row is stamped with the caller's userID and the application server's local time
        ' before ExecInsert; a DataSet without this table makes ds.Tables return Nothing, and the
        ' loop then throws NullReferenceException.
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiKintai").Rows
            dr.Item("LastUpdateUserID") = userID
            dr.Item("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' The first name is the in-memory source DataTable, and the second is the database
            ' table the rows are written to.
            Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisaiKintai", "T_NkyKyuyoCalcKintai", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisaiKintai", "T_NkyKyuyoCalcKintai", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算結果勤怠情報を削除する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <returns>処理に成功した件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim params As New ParameterCollection
        Dim sql As String = ""

        ' TABLOCKX takes an exclusive lock on the whole table, and inside a transaction it is held
        ' until commit or rollback, so other sessions' locking access to T_NkyKyuyoCalcKintai
        ' waits meanwhile, for every office.
        sql &= "DELETE FROM T_NkyKyuyoCalcKintai WITH (TABLOCKX) "
        sql &= "  WHERE JimushoID = @JimushoID "
        sql &= "  AND NaibuID = @NaibuID "

        ' The parameters are created empty and their values are set afterwards; a single DELETE
        ' removes every row for the office and client, so effectedRecordCount receives one
        ' addition.
        params.Add("@JimushoID")
        params.Add("@NaibuID")

        Dim effectedRecordCount As Integer = 0
        params.Items("@JimushoID").Value = JimushoID
        params.Items("@NaibuID").Value = NaibuID

        If con Is Nothing Then
            effectedRecordCount += ExecDelete(sql, params, DataVersion)
        Else
            effectedRecordCount += ExecDelete(con, trans, sql, params, DataVersion)
        End If
        Return effectedRecordCount

    End Function

    ''' <summary>
    ''' 給与計算結果勤怠情報を更新する
    ''' </summary>
    ''' <param name="ds">給与計算結果勤怠情報データセット</param>
    ''' <returns>処理に成功した件数</returns>
    Public Function UpdateInfo(ByVal ds As DataSet, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0, _
        Optional ByVal UserID As String = "") As Integer

        ' UpdateInfo has no Implements clause, so code holding only an INkyDac cannot call it.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Rows are matched on seven key columns, JimushoID through KoumokuLayoutID, and RowVersion
        ' is neither compared nor changed by this statement.
        sql.Append("UPDATE T_NkyKyuyoCalcKintai ")
        sql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
        sql.Append("           ,KoumokuID = @KoumokuID ")
        sql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
        sql.Append("           ,KintaiInputKbn = @KintaiInputKbn ")
        sql.Append("           ,KagenKbn = @KagenKbn ")
        sql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
        sql.Append("           ,KoumokuKeisanShiki = @KoumokuKeisanShiki ")
        sql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
        ' GETDATE() uses the database server clock, whereas InsertInfo stamps DateTime.Now from
        ' the application side.
        sql.Append("           ,LastUpdateTime = GETDATE() ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("        AND NaibuID = @NaibuID ")
        sql.Append("        AND Tsuki = @Tsuki ")
        sql.Append("        AND Kai = @Kai ")
        sql.Append("        AND KanriID = @KanriID ")
        sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        Dim sqlstr As String = sql.ToString()

        ' The parameter set is built once and its values are overwritten for each row, so every
        ' row runs the same SQL text.
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@Tsuki")
        params.Add("@Kai")
        params.Add("@KanriID")
        params.Add("@KoyouKbnID")
        params.Add("@KoumokuLayoutID")
        params.Add("@KoumokuKbn")
        params.Add("@KoumokuID")
        params.Add("@KoumokuDisplayName")
        params.Add("@KoumokuSetteichi")
        params.Add("@KoumokuSetteichiKbn")
        params.Add("@KoumokuZokuseiCode")
        params.Add("@KintaiInputKbn")
        params.Add("@KagenKbn")
        params.Add("@TitlePrintKbn")
        params.Add("@KoumokuKeisanShiki")
        params.Add("@LastUpdateUserID")

        Dim effectedRecordCount As Integer = 0
        ' One UPDATE runs per row of T_NkyKyuyoMeisaiKintai, all on the same con and trans when
        ' they are given, and effectedRecordCount sums the value each ExecUpdate call returns.
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiKintai").Rows
            params.Items("@JimushoID").Value = row("JimushoID")
            params.Items("@NaibuID").Value = row("NaibuID")
            params.Items("@Tsuki").Value = row("Tsuki")
            params.Items("@Kai").Value = row("Kai")
            params.Items("@KanriID").Value = row("KanriID")
            params.Items("@KoyouKbnID").Value = row("KoyouKbnID")
            params.Items("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            params.Items("@KoumokuKbn").Value = row("KoumokuKbn")
            params.Items("@KoumokuID").Value = row("KoumokuID")
            params.Items("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            params.Items("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            params.Items("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            params.Items("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            params.Items("@KintaiInputKbn").Value = row("KintaiInputKbn")
            params.Items("@KagenKbn").Value = row("KagenKbn")
            params.Items("@TitlePrintKbn").Value = row("TitlePrintKbn")
            params.Items("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            ' LastUpdateUserID comes from the UserID argument, not from the row, so row values in
            ' that column are ignored, and an omitted UserID writes an empty string.
            params.Items("@LastUpdateUserID").Value = UserID


            If con Is Nothing Then
                effectedRecordCount += ExecUpdate(sqlstr, params, DataVersion)
            Else
                effectedRecordCount += ExecUpdate(con, trans, sqlstr, params, DataVersion)
            End If

        Next

        Return effectedRecordCount

    End Function


End Class
