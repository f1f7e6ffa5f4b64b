' Reads, adds, deletes and updates the resident tax rows of M_NkyShainJyuminzei for one office
' (JimushoID) and internal ID (NaibuID). SelectInfo and InsertInfo spell out the full column list
' by hand, so a new table column has to be added to the SELECT, to both halves of the INSERT and
' to the binding loop. BulkInsertInfo is a second insert path that hands the whole DataSet table
' to the base class instead of running one statement per row. UpdateShichosonCode changes one
' employee's municipality code and, in the same batch, sets a flag on the matching M_NkyShainInfo
' row. Each method takes an optional caller connection and transaction.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 年調社員住民税情報のテーブルの登録・更新・取得・削除
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")>
Public Class NkyShainJyuminzeiDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットＩＤ読み取り専用
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Returns the name of the typed DataSet class that GetShainJyuminzeiDataSet creates
            ' for query results.
            Return "NkyShainJyuminzeiData"
        End Get
    End Property


    ''' <summary>
    ''' 年調社員住民税情報テーブル取得メソッド
    ''' </summary>
    ''' <param name="JimushoID">事務所ＩＤ</param>
    ''' <param name="NaibuID">内部ログインＩＤ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String,
                               ByVal NaibuID As Int32,
                               Optional ByVal con As SqlClient.SqlConnection = Nothing,
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
                               Optional ByVal DataVersion As Integer = 0) As DataSet _
        Implements INkyDac.SelectInfo
        ' Fetches every resident tax row of one office and internal ID, across all KanriID values.
        ' There is no per-employee filter and no ORDER BY, so the row order is left to the
        ' database.
        Dim pc As New Framework.DataAccess.DacBase.ParameterCollection
        ' SQL作成
        Dim sbSql As New StringBuilder
        ' The columns fall into groups. First come the keys and the start and end dates. Next come
        ' the municipality and collection fields, each with an After6 counterpart. Then come the
        ' numbered amounts Jyuminzei1 to Jyuminzei13, which have a Kbn column for all except 1, 6
        ' and 7. Last are RowVersion and the audit columns.
        sbSql.Append("SELECT JimushoID ")
        sbSql.Append("      ,NaibuID ")
        sbSql.Append("      ,KanriID ")
        sbSql.Append("      ,StartYmd ")
        sbSql.Append("      ,EndYmd ")
        sbSql.Append("      ,ShichosonCode ")
        sbSql.Append("      ,JyuminzeiKojinCode ")
        sbSql.Append("      ,JyuminzeiChoshuKbn ")
        sbSql.Append("      ,ShichosonCodeChangeKbn ")
        sbSql.Append("      ,ShichosonCodeAfter6 ")
        sbSql.Append("      ,JyuminzeiKojinCodeAfter6 ")
        sbSql.Append("      ,JyuminzeiChoshuKbnAfter6 ")
        sbSql.Append("      ,Jyuminzei1 ")
        sbSql.Append("      ,Jyuminzei2 ")
        sbSql.Append("      ,Jyuminzei2Kbn ")
        sbSql.Append("      ,Jyuminzei3 ")
        sbSql.Append("      ,Jyuminzei3Kbn ")
        sbSql.Append("      ,Jyuminzei4 ")
        sbSql.Append("      ,Jyuminzei4Kbn ")
        sbSql.Append("      ,Jyuminzei5 ")
        sbSql.Append("      ,Jyuminzei5Kbn ")
        sbSql.Append("      ,Jyuminzei6 ")
        sbSql.Append("      ,Jyuminzei7 ")
        sbSql.Append("      ,Jyuminzei8 ")
        sbSql.Append("      ,Jyuminzei8Kbn ")
        sbSql.Append("      ,Jyuminzei9 ")
        sbSql.Append("      ,Jyuminzei9Kbn ")
        sbSql.Append("      ,Jyuminzei10 ")
        sbSql.Append("      ,Jyuminzei10Kbn ")
        sbSql.Append("      ,Jyuminzei11 ")
        sbSql.Append("      ,Jyuminzei11Kbn ")
        sbSql.Append("      ,Jyuminzei12 ")
        sbSql.Append("      ,Jyuminzei12Kbn ")
        sbSql.Append("      ,Jyuminzei13 ")
        sbSql.Append("      ,Jyuminzei13Kbn ")
        ' RowVersion is read here but is not in the INSERT column list of InsertInfo.
        sbSql.Append("      ,RowVersion ")
        sbSql.Append("      ,LastUpdateUserID ")
        sbSql.Append("      ,LastUpdateTime ")
        sbSql.Append("  FROM M_NkyShainJyuminzei ")
        sbSql.Append("  WHERE JimushoID = @JimushoID ")
        sbSql.Append("     AND NaibuID = @NaibuID ")

        Dim sql As String = sbSql.ToString

        ' Parameters are first created by name and then given values through Items; InsertInfo
        ' uses the same two steps so that one collection can be reused for many rows.
        pc.Add("@JimushoID")
        pc.Add("@NaibuID")

        pc.Items("@JimushoID").Value = JimushoID
        pc.Items("@NaibuID").Value = NaibuID

        ' SQL実行
        If con Is Nothing Then
            ' With no connection the base class runs the query itself; otherwise it runs on the
            ' caller's connection and transaction. GetShainJyuminzeiDataSet is passed as the
            ' factory for the result DataSet.
            Return MyBase.ExecSelect(sql, pc, AddressOf GetShainJyuminzeiDataSet, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sql, pc, AddressOf GetShainJyuminzeiDataSet, DataVersion)
        End If

    End Function

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    '''   データを取得するTableを返します。
    ''' </summary>
    ''' <returns>DataSetオブジェクト</returns>
    ''' --*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--
    Private Function GetShainJyuminzeiDataSet() As DataSet
        Dim ds As New NkyShainJyuminzeiData
        ' Makes string comparisons within the returned DataSet, such as filters, sorts and unique
        ' constraints, case-sensitive.
        ds.CaseSensitive = True
        Return ds
    End Function


    ''' <summary>
    ''' テーブルに行追加
    ''' </summary>
    ''' <param name="ds">登録するDataSet</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet,
                               Optional ByVal con As SqlClient.SqlConnection = Nothing,
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
                               Optional ByVal DataVersion As Integer = 0,
                               Optional ByVal UserId As String = "") As Int32 Implements INkyDac.InsertInfo
        ' Inserts one row per DataRow with a single parameterized statement and returns the sum of
        ' the counts ExecInsert reports. For example, three rows that each report 1 give 3. An
        ' empty table runs nothing and returns 0.
        Dim iResult As Integer
        Dim pc As New Framework.DataAccess.DacBase.ParameterCollection
        ' SQL文の定義
        Dim sbSql As New StringBuilder
        ' The column list and the VALUES list run in the same order: 37 columns against 36
        ' parameters plus GETDATE(). A column added to one list has to go into the other at the
        ' same position.
        sbSql.Append("INSERT INTO M_NkyShainJyuminzei ")
        sbSql.Append("	 (JimushoID ")
        sbSql.Append("      ,NaibuID ")
        sbSql.Append("      ,KanriID ")
        sbSql.Append("      ,StartYmd ")
        sbSql.Append("      ,EndYmd ")
        sbSql.Append("      ,ShichosonCode ")
        sbSql.Append("      ,JyuminzeiKojinCode ")
        sbSql.Append("      ,JyuminzeiChoshuKbn ")
        sbSql.Append("      ,ShichosonCodeChangeKbn ")
        sbSql.Append("      ,ShichosonCodeAfter6 ")
        sbSql.Append("      ,JyuminzeiKojinCodeAfter6 ")
        sbSql.Append("      ,JyuminzeiChoshuKbnAfter6 ")
        sbSql.Append("      ,Jyuminzei1 ")
        sbSql.Append("      ,Jyuminzei2 ")
        sbSql.Append("      ,Jyuminzei2Kbn ")
        sbSql.Append("      ,Jyuminzei3 ")
        sbSql.Append("      ,Jyuminzei3Kbn ")
        sbSql.Append("      ,Jyuminzei4 ")
        sbSql.Append("      ,Jyuminzei4Kbn ")
        sbSql.Append("      ,Jyuminzei5 ")
        sbSql.Append("      ,Jyuminzei5Kbn ")
        sbSql.Append("      ,Jyuminzei6 ")
        sbSql.Append("      ,Jyuminzei7 ")
        sbSql.Append("      ,Jyuminzei8 ")
        sbSql.Append("      ,Jyuminzei8Kbn ")
        sbSql.Append("      ,Jyuminzei9 ")
        sbSql.Append("      ,Jyuminzei9Kbn ")
        sbSql.Append("      ,Jyuminzei10 ")
        sbSql.Append("      ,Jyuminzei10Kbn ")
        sbSql.Append("      ,Jyuminzei11 ")
        sbSql.Append("      ,Jyuminzei11Kbn ")
        sbSql.Append("      ,Jyuminzei12 ")
        sbSql.Append("      ,Jyuminzei12Kbn ")
        sbSql.Append("      ,Jyuminzei13 ")
        sbSql.Append("      ,Jyuminzei13Kbn ")
        sbSql.Append("      ,LastUpdateUserID ")
        sbSql.Append("      ,LastUpdateTime) ")
        sbSql.Append("      VALUES( ")
        sbSql.Append("      @JimushoID ")
        sbSql.Append("      ,@NaibuID ")
        sbSql.Append("      ,@KanriID ")
        sbSql.Append("      ,@StartYmd ")
        sbSql.Append("      ,@EndYmd ")
        sbSql.Append("      ,@ShichosonCode ")
        sbSql.Append("      ,@JyuminzeiKojinCode ")
        sbSql.Append("      ,@JyuminzeiChoshuKbn ")
        sbSql.Append("      ,@ShichosonCodeChangeKbn ")
        sbSql.Append("      ,@ShichosonCodeAfter6 ")
        sbSql.Append("      ,@JyuminzeiKojinCodeAfter6 ")
        sbSql.Append("      ,@JyuminzeiChoshuKbnAfter6 ")
        sbSql.Append("      ,@Jyuminzei1 ")
        sbSql.Append("      ,@Jyuminzei2 ")
        sbSql.Append("      ,@Jyuminzei2Kbn ")
        sbSql.Append("      ,@Jyuminzei3 ")
        sbSql.Append("      ,@Jyuminzei3Kbn ")
        sbSql.Append("      ,@Jyuminzei4 ")
        sbSql.Append("      ,@Jyuminzei4Kbn ")
        sbSql.Append("      ,@Jyuminzei5 ")
        sbSql.Append("      ,@Jyuminzei5Kbn ")
        sbSql.Append("      ,@Jyuminzei6 ")
        sbSql.Append("      ,@Jyuminzei7 ")
        sbSql.Append("      ,@Jyuminzei8 ")
        sbSql.Append("      ,@Jyuminzei8Kbn ")
        sbSql.Append("      ,@Jyuminzei9 ")
        sbSql.Append("      ,@Jyuminzei9Kbn ")
        sbSql.Append("      ,@Jyuminzei10 ")
        sbSql.Append("      ,@Jyuminzei10Kbn ")
        sbSql.Append("      ,@Jyuminzei11 ")
        sbSql.Append("      ,@Jyuminzei11Kbn ")
        sbSql.Append("      ,@Jyuminzei12 ")
        sbSql.Append("      ,@Jyuminzei12Kbn ")
        sbSql.Append("      ,@Jyuminzei13 ")
        sbSql.Append("      ,@Jyuminzei13Kbn ")
        sbSql.Append("      ,@LastUpdateUserID ")
        ' LastUpdateTime comes from the database server's clock through GETDATE(), whereas
        ' BulkInsertInfo stamps rows with the client's DateTime.Now. The two insert paths
        ' therefore take their timestamps from different clocks.
        sbSql.Append("      ,GETDATE()) ")

        Dim sql As String = sbSql.ToString()

        ' The collection is built once, outside the loop. Each pass overwrites all 36 values, so
        ' nothing from the previous row carries over.
        pc.Add("@JimushoID")
        pc.Add("@NaibuID")
        pc.Add("@KanriID")
        pc.Add("@StartYmd")
        pc.Add("@EndYmd")
        pc.Add("@ShichosonCode")
        pc.Add("@JyuminzeiKojinCode")
        pc.Add("@JyuminzeiChoshuKbn")
        pc.Add("@ShichosonCodeChangeKbn")
        pc.Add("@ShichosonCodeAfter6")
        pc.Add("@JyuminzeiKojinCodeAfter6")
        pc.Add("@JyuminzeiChoshuKbnAfter6")
        pc.Add("@Jyuminzei1")
        pc.Add("@Jyuminzei2")
        pc.Add("@Jyuminzei2Kbn")
        pc.Add("@Jyuminzei3")
        pc.Add("@Jyuminzei3Kbn")
        pc.Add("@Jyuminzei4")
        pc.Add("@Jyuminzei4Kbn")
        pc.Add("@Jyuminzei5")
        pc.Add("@Jyuminzei5Kbn")
        pc.Add("@Jyuminzei6")
        pc.Add("@Jyuminzei7")
        pc.Add("@Jyuminzei8")
        pc.Add("@Jyuminzei8Kbn")
        pc.Add("@Jyuminzei9")
        pc.Add("@Jyuminzei9Kbn")
        pc.Add("@Jyuminzei10")
        pc.Add("@Jyuminzei10Kbn")
        pc.Add("@Jyuminzei11")
        pc.Add("@Jyuminzei11Kbn")
        pc.Add("@Jyuminzei12")
        pc.Add("@Jyuminzei12Kbn")
        pc.Add("@Jyuminzei13")
        pc.Add("@Jyuminzei13Kbn")
        pc.Add("@LastUpdateUserID")

        iResult = 0 ' 初期化
        ' Values are read by column name, so the DataSet must hold a table named
        ' M_NkyShainJyuminzei with every one of these columns, or the loop throws.
        For Each dr As DataRow In ds.Tables("M_NkyShainJyuminzei").Rows
            pc.Items("@JimushoID").Value = dr("JimushoID")
            pc.Items("@NaibuID").Value = dr("NaibuID")
            pc.Items("@KanriID").Value = dr("KanriID")
            pc.Items("@StartYmd").Value = dr("StartYmd")
            pc.Items("@EndYmd").Value = dr("EndYmd")
            pc.Items("@ShichosonCode").Value = dr("ShichosonCode")
            pc.Items("@JyuminzeiKojinCode").Value = dr("JyuminzeiKojinCode")
            pc.Items("@JyuminzeiChoshuKbn").Value = dr("JyuminzeiChoshuKbn")
            pc.Items("@ShichosonCodeChangeKbn").Value = dr("ShichosonCodeChangeKbn")
            pc.Items("@ShichosonCodeAfter6").Value = dr("ShichosonCodeAfter6")
            pc.Items("@JyuminzeiKojinCodeAfter6").Value = dr("JyuminzeiKojinCodeAfter6")
            pc.Items("@JyuminzeiChoshuKbnAfter6").Value = dr("JyuminzeiChoshuKbnAfter6")
            pc.Items("@Jyuminzei1").Value = dr("Jyuminzei1")
            pc.Items("@Jyuminzei2").Value = dr("Jyuminzei2")
            pc.Items("@Jyuminzei2Kbn").Value = dr("Jyuminzei2Kbn")
            pc.Items("@Jyuminzei3").Value = dr("Jyuminzei3")
            pc.Items("@Jyuminzei3Kbn").Value = dr("Jyuminzei3Kbn")
            pc.Items("@Jyuminzei4").Value = dr("Jyuminzei4")
            pc.Items("@Jyuminzei4Kbn").Value = dr("Jyuminzei4Kbn")
            pc.Items("@Jyuminzei5").Value = dr("Jyuminzei5")
            pc.Items("@Jyuminzei5Kbn").Value = dr("Jyuminzei5Kbn")
            pc.Items("@Jyuminzei6").Value = dr("Jyuminzei6")
            pc.Items("@Jyuminzei7").Value = dr("Jyuminzei7")
            pc.Items("@Jyuminzei8").Value = dr("Jyuminzei8")
            pc.Items("@Jyuminzei8Kbn").Value = dr("Jyuminzei8Kbn")
            pc.Items("@Jyuminzei9").Value = dr("Jyuminzei9")
            pc.Items("@Jyuminzei9Kbn").Value = dr("Jyuminzei9Kbn")
            pc.Items("@Jyuminzei10").Value = dr("Jyuminzei10")
            pc.Items("@Jyuminzei10Kbn").Value = dr("Jyuminzei10Kbn")
            pc.Items("@Jyuminzei11").Value = dr("Jyuminzei11")
            pc.Items("@Jyuminzei11Kbn").Value = dr("Jyuminzei11Kbn")
            pc.Items("@Jyuminzei12").Value = dr("Jyuminzei12")
            pc.Items("@Jyuminzei12Kbn").Value = dr("Jyuminzei12Kbn")
            pc.Items("@Jyuminzei13").Value = dr("Jyuminzei13")
            pc.Items("@Jyuminzei13Kbn").Value = dr("Jyuminzei13Kbn")
            ' Every row is stamped with the same UserId; the default empty string is written as it
            ' is.
            pc.Items("@LastUpdateUserID").Value = UserId


            ' Each row is a separate ExecInsert call. Passing con and trans keeps all of them in
            ' the caller's transaction, so a single rollback there can undo the whole set.
            If con Is Nothing Then
                iResult += ExecInsert(sql, pc, DataVersion)
            Else
                iResult += ExecInsert(con, trans, sql, pc, DataVersion)
            End If
        Next
        Return iResult

    End Function

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    '''  BulkCopyでDBにINSERTする
    ''' </summary>
    ''' <returns></returns>
    ''' --*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--
    Public Function BulkInsertInfo(ByVal ds As DataSet,
                                   Optional ByVal con As SqlClient.SqlConnection = Nothing,
                                   Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
                                   Optional ByVal dataVersion As Integer = 0,
                                   Optional ByVal userID As String = "") As Int32

        '更新者ID、更新日付追加
        For Each row As DataRow In ds.Tables("M_NkyShainJyuminzei").Rows
            ' Unlike InsertInfo, this path writes the audit values into the caller's DataSet rows
            ' before the base class inserts the whole table. DateTime.Now is read again for each
            ' row.
            row("LastUpdateUserID") = userID
            row("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' Both table-name arguments are M_NkyShainJyuminzei, and the method returns the count
            ' that ExecInsert reports.
            Return MyBase.ExecInsert(ds, "M_NkyShainJyuminzei", "M_NkyShainJyuminzei", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainJyuminzei", "M_NkyShainJyuminzei", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' テーブルの行を削除
    ''' </summary>
    ''' <param name="JimushoID">事務所ＩＤ</param>
    ''' <param name="NaibuID">内部ログインＩＤ</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String,
                               ByVal NaibuID As Int32,
                               Optional ByVal con As SqlClient.SqlConnection = Nothing,
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
                               Optional ByVal DataVersion As Integer = 0) As Int32 Implements INkyDac.DeleteInfo
        ' Deletes every row of the office and internal ID at once, for all KanriID values, which
        ' is the same set SelectInfo reads. iResult only passes through the single ExecDelete
        ' result.
        Dim iResult As Integer
        Dim pc As New Framework.DataAccess.DacBase.ParameterCollection
        ' SQL文の定義
        Dim DeleteSQL As String = ""
        DeleteSQL += "DELETE FROM M_NkyShainJyuminzei "
        DeleteSQL += "  WHERE JimushoID = @JimushoID "
        DeleteSQL += "  AND NaibuID = @NaibuID "

        pc.Add("@JimushoID")
        pc.Add("@NaibuID")

        iResult = 0 ' 初期化

        pc.Items("@JimushoID").Value = JimushoID
        pc.Items("@NaibuID").Value = NaibuID

        If con Is Nothing Then
            iResult += ExecDelete(DeleteSQL, pc, DataVersion)
        Else
            iResult += ExecDelete(con, trans, DeleteSQL, pc, DataVersion)
        End If

        Return iResult

    End Function

    ''' <summary>
    ''' 市区町村コード更新処理（市区町村コード変更時）
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="kanriId">管理ID</param>
    ''' <param name="shichosonCode">市区町村コード</param>
    ''' <param name="updateTime">更新時間</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns>更新件数</returns>
    ''' <remarks></remarks>
    Public Function UpdateShichosonCode(ByVal userContext As NkyUserContextData,
                                        ByVal kanriId As String,
                                        ByVal shichosonCode As String,
                                        ByVal updateTime As DateTime,
                                        Optional ByVal con As SqlClient.SqlConnection = Nothing,
                                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing) As Integer

        '更新処理
        Dim sbSql As New StringBuilder
        ' Sends two UPDATE statements as one batch that shares the parameters. The first sets the
        ' municipality code on the employee's resident tax rows, and the second sets
        ' NenchoRendoTaishoKbn to 1 on the same employee's M_NkyShainInfo row. kanriId is matched
        ' with =, as one ID, not as a comma-separated list.
        sbSql.Append("UPDATE M_NkyShainJyuminzei ")
        sbSql.Append("   SET ShichosonCode = @ShichosonCode, ")
        sbSql.Append("       LastUpdateUserID = @UserID, ")
        sbSql.Append("       LastUpdateTime = @UpdateTime ")
        sbSql.Append(" WHERE JimushoID = @JimushoID ")
        sbSql.Append("   AND NaibuID = @NaibuID ")
        sbSql.Append("   AND KanriID = @KanriID ")
        ' No separator is added between the statements; the previous fragment ends with a space,
        ' so the second UPDATE starts a new statement in the same batch.
        sbSql.Append("UPDATE M_NkyShainInfo ")
        sbSql.Append("   SET NenchoRendoTaishoKbn = 1, ")
        sbSql.Append("       LastUpdateUserID = @UserID, ")
        sbSql.Append("       LastUpdateTime = @UpdateTime ")
        sbSql.Append(" WHERE JimushoID = @JimushoID ")
        sbSql.Append("   AND NaibuID = @NaibuID ")
        sbSql.Append("   AND KanriID = @KanriID ")

        ' JimushoID and NaibuID come from the user context rather than from arguments, so the
        ' update is confined to that context's office and internal ID. Both tables receive the
        ' same user and the caller's updateTime, so their audit values match.
        Dim cParam As New Framework.DataAccess.DacBase.ParameterCollection
        cParam.Add("@Shichosoncode", shichosonCode)
        cParam.Add("@UserID", userContext.User.UserID)
        cParam.Add("@UpdateTime", updateTime)
        cParam.Add("@JimushoID", userContext.JimushoID)
        cParam.Add("@NaibuID", userContext.Komonsaki.NaibuID)
        cParam.Add("@KanriId", kanriId)

        If con Is Nothing Then
            ' The version passed is userContext.SubSystemVersion, not a DataVersion argument as in
            ' the other methods. The method returns whatever ExecUpdate reports for the
            ' two-statement batch.
            Return MyBase.ExecUpdate(sbSql.ToString, cParam, userContext.SubSystemVersion)
        Else
            Return MyBase.ExecUpdate(con, trans, sbSql.ToString, cParam, userContext.SubSystemVersion)
        End If

    End Function

End Class
