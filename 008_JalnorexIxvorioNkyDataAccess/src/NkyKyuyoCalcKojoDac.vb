' Reads, inserts, deletes and updates the deduction item rows of the database table
' T_NkyKyuyoCalcKojo for one JimushoID and NaibuID pair. Rows travel in the typed
' NkyKyuyoMeisaiKojoData DataSet, whose table is named T_NkyKyuyoMeisaiKojo. Both SelectInfo
' overloads hand ExecSelect the GeDBTableInfo callback, which supplies that empty typed DataSet,
' so callers get rows in the same shape that InsertInfo and UpdateInfo later read. In every
' method, when con is Nothing the base-class overload without a connection is called. Otherwise
' con and trans are passed on, so several calls can share one transaction that the caller owns and
' ends, and DataVersion is forwarded untouched.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' 給与明細項目算出時控除用のDataAccessLayerクラス
''' </summary>
<Framework.Library.Attribute.ClassVersion("11.0.0")> Public Class NkyKyuyoCalcKojoDac : Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' DataSet タイプ Id
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Names the typed DataSet this class fills; it is the same NkyKyuyoMeisaiKojoData type
            ' that GeDBTableInfo creates.
            Return "NkyKyuyoMeisaiKojoData"
        End Get
    End Property

    ''' <summary>
    ''' 更新単位で存在するデータすべてを取得する
    ''' </summary>
    Public Function SelectInfo(
                ByVal JimushoID As String,
                ByVal NaibuID As Integer,
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        Dim BindParameter As New ParameterCollection

        Dim strSql As New StringBuilder

        ' The select list covers every key column, every column UpdateInfo writes, RowVersion and
        ' the two audit columns, so a fetched row can be passed straight back to UpdateInfo.
        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,Kai ")
        strSql.Append("      ,KanriID ")
        strSql.Append("      ,KoyouKbnID ")
        strSql.Append("      ,KoumokuLayoutID ")
        strSql.Append("      ,KoumokuKbn ")
        strSql.Append("      ,KoumokuID ")
        strSql.Append("      ,KoumokuDisplayName ")
        strSql.Append("      ,KoumokuSetteichi ")
        strSql.Append("      ,KoumokuSetteichiKbn ")
        strSql.Append("      ,KoumokuZokuseiCode ")
        strSql.Append("      ,KoumokuKeisanKbn ")
        strSql.Append("      ,KoumokuKeisanShiki ")
        strSql.Append("      ,KojoHasuShori ")
        strSql.Append("      ,TitlePrintKbn ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM T_NkyKyuyoCalcKojo ")
        ' Only JimushoID and NaibuID filter, so every Tsuki, Kai, KanriID, KoyouKbnID and
        ' KoumokuLayoutID combination stored for that pair is returned.
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("  AND NaibuID = @NaibuID ")

        Dim StrSelect As String = strSql.ToString

        ' The values are bound as parameters rather than concatenated into the SQL text, so quotes
        ' inside JimushoID cannot alter the statement.
        BindParameter.Add("@JimushoID", JimushoID)
        BindParameter.Add("@NaibuID", NaibuID)

        ' With a connection the query runs on con inside trans, so it also sees rows that earlier
        ' calls in the same transaction have written but not yet committed.
        If con Is Nothing Then
            Return Me.ExecSelect(StrSelect, _
                                 BindParameter, _
                                 AddressOf Me.GeDBTableInfo, _
                                 DataVersion)
        Else
            Return Me.ExecSelect(con, trans, _
                                 StrSelect, _
                                 BindParameter, _
                                 AddressOf Me.GeDBTableInfo, _
                                 DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 更新単位で存在するデータすべてを取得する(管理ID指定)
    ''' </summary>
    Public Function SelectInfo(
                ByVal JimushoID As String,
                ByVal NaibuID As Integer,
                ByVal KanriID As Integer,
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                Optional ByVal DataVersion As Integer = 0) As DataSet
        Dim BindParameter As New ParameterCollection

        Dim strSql As New StringBuilder

        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,Kai ")
        strSql.Append("      ,KanriID ")
        strSql.Append("      ,KoyouKbnID ")
        strSql.Append("      ,KoumokuLayoutID ")
        strSql.Append("      ,KoumokuKbn ")
        strSql.Append("      ,KoumokuID ")
        strSql.Append("      ,KoumokuDisplayName ")
        strSql.Append("      ,KoumokuSetteichi ")
        strSql.Append("      ,KoumokuSetteichiKbn ")
        strSql.Append("      ,KoumokuZokuseiCode ")
        strSql.Append("      ,KoumokuKeisanKbn ")
        strSql.Append("      ,KoumokuKeisanShiki ")
        strSql.Append("      ,KojoHasuShori ")
        strSql.Append("      ,TitlePrintKbn ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM T_NkyKyuyoCalcKojo ")
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("  AND NaibuID = @NaibuID ")
        ' Same query as the two-key overload, with KanriID added to narrow the result. This
        ' overload has no Implements clause, so it can only be called through the concrete class
        ' type.
        strSql.Append("  AND KanriID = @KanriID ")

        Dim StrSelect As String = strSql.ToString

        BindParameter.Add("@JimushoID", JimushoID)
        BindParameter.Add("@NaibuID", NaibuID)
        BindParameter.Add("@KanriID", KanriID)

        If con Is Nothing Then
            Return Me.ExecSelect(StrSelect, _
                                 BindParameter, _
                                 AddressOf Me.GeDBTableInfo, _
                                 DataVersion)
        Else
            Return Me.ExecSelect(con, trans, _
                                 StrSelect, _
                                 BindParameter, _
                                 AddressOf Me.GeDBTableInfo, _
                                 DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データベースから取得したデータテーブルのカラム情報を
    ''' 設定したデータセットを返す
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        ' ExecSelect receives this through the delegate. Setting CaseSensitive to True makes
        ' string comparisons inside the DataSet, such as DataTable.Select filters and unique
        ' constraints, distinguish upper and lower case.
        Dim ds As DataSet = New Nky.Data.NkyKyuyoMeisaiKojoData()
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' データを追加する
    ''' </summary>
    Public Function InsertInfo(
                ByVal ds As System.Data.DataSet,
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                Optional ByVal dataVersion As Integer = 0,
                Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        ' The audit columns are stamped on every row of the caller's DataSet, so the caller's rows
        ' change in place. The time comes from the application's clock, whereas UpdateInfo uses
        ' the server's GETDATE(). The DataSet must contain a table named T_NkyKyuyoMeisaiKojo,
        ' otherwise the indexer yields Nothing and the loop fails.
        Dim dr As DataRow
        For Each dr In ds.Tables("T_NkyKyuyoMeisaiKojo").Rows
            dr.Item("LastUpdateUserID") = userID
            dr.Item("LastUpdateTime") = Date.Now
        Next

        If con Is Nothing Then
            ' Rows are read from the DataSet table T_NkyKyuyoMeisaiKojo and written to the
            ' database table T_NkyKyuyoCalcKojo; because the two names differ, both are passed.
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiKojo", "T_NkyKyuyoCalcKojo", dataVersion)
        Else
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiKojo", "T_NkyKyuyoCalcKojo", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' データを削除する
    ''' </summary>
    Public Function DeleteInfo(
                ByVal JimushoID As String,
                ByVal NaibuID As Integer,
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim BindParameter As New ParameterCollection
        Dim StrSql As String = ""
        Dim RecCount As Integer
        ' TABLOCKX takes an exclusive lock on the whole table rather than only on the matching
        ' rows. Other sessions needing T_NkyKyuyoCalcKojo therefore wait until the delete
        ' finishes, or until trans ends when one is given.
        StrSql += "DELETE FROM T_NkyKyuyoCalcKojo WITH (TABLOCKX) "
        StrSql += "  WHERE JimushoID = @JimushoID "
        StrSql += "  AND NaibuID = @NaibuID "

        '入力バリデートチェック
        'この関数でチェックすべき入力項目はありません

        BindParameter.Add("@JimushoID")
        BindParameter.Add("@NaibuID")

        ' RecCount holds the affected-row count reported by the single ExecDelete call.
        RecCount = 0

        BindParameter.Item("@JimushoID").Value = JimushoID
        BindParameter.Item("@NaibuID").Value = NaibuID

        If con Is Nothing Then
            RecCount += ExecDelete(StrSql, BindParameter, DataVersion)
        Else
            RecCount += ExecDelete(con, trans, StrSql, BindParameter, DataVersion)
        End If

        Return RecCount
    End Function

    ''' <summary>
    ''' データを更新する
    ''' </summary>
    Public Function UpdateInfo(
                ByVal ds As System.Data.DataSet,
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                Optional ByVal DataVersion As Integer = 0,
                Optional ByVal UserID As String = "") As Integer

        ' One UPDATE text and one parameter set are built once and reused for every row; only the
        ' parameter values change on each pass of the loop.
        Dim bindParameter As New ParameterCollection
        Dim strSql As New StringBuilder
        strSql.Append("UPDATE T_NkyKyuyoCalcKojo ")
        strSql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
        strSql.Append("           ,KoumokuID = @KoumokuID ")
        strSql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
        strSql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
        strSql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
        strSql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
        strSql.Append("           ,KoumokuKeisanKbn = @KoumokuKeisanKbn ")
        strSql.Append("           ,KoumokuKeisanShiki = @KoumokuKeisanShiki ")
        strSql.Append("           ,KojoHasuShori = @KojoHasuShori ")
        strSql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
        strSql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
        ' The timestamp comes from the database server's clock, so any LastUpdateTime value in the
        ' DataSet row is ignored.
        strSql.Append("           ,LastUpdateTime = GETDATE() ")
        ' Rows are located by seven columns: JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID
        ' and KoumokuLayoutID. These columns are never changed by this statement, and RowVersion
        ' is neither compared nor set.
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("        AND NaibuID = @NaibuID ")
        strSql.Append("        AND Tsuki = @Tsuki ")
        strSql.Append("        AND Kai = @Kai ")
        strSql.Append("        AND KanriID = @KanriID ")
        strSql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        strSql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        Dim strUpdate As String = strSql.ToString

        bindParameter.Add("@JimushoID")
        bindParameter.Add("@NaibuID")
        bindParameter.Add("@Tsuki")
        bindParameter.Add("@Kai")
        bindParameter.Add("@KanriID")
        bindParameter.Add("@KoyouKbnID")
        bindParameter.Add("@KoumokuLayoutID")
        bindParameter.Add("@KoumokuKbn")
        bindParameter.Add("@KoumokuID")
        bindParameter.Add("@KoumokuDisplayName")
        bindParameter.Add("@KoumokuSetteichi")
        bindParameter.Add("@KoumokuSetteichiKbn")
        bindParameter.Add("@KoumokuZokuseiCode")
        bindParameter.Add("@KoumokuKeisanKbn")
        bindParameter.Add("@KoumokuKeisanShiki")
        bindParameter.Add("@KojoHasuShori")
        bindParameter.Add("@TitlePrintKbn")

        bindParameter.Add("@LastUpdateUserID")

        Dim RecCount As Integer = 0

        Dim dr As DataRow
        ' Every row of the DataSet table is sent as its own UPDATE, whatever its RowState, so
        ' unchanged rows are rewritten too. For example, three rows that each match one record
        ' give RecCount 3.
        For Each dr In ds.Tables("T_NkyKyuyoMeisaiKojo").Rows
            bindParameter.Item("@JimushoID").Value = dr("JimushoID")
            bindParameter.Item("@NaibuID").Value = dr("NaibuID")
            bindParameter.Item("@Tsuki").Value = dr("Tsuki")
            bindParameter.Item("@Kai").Value = dr("Kai")
            bindParameter.Item("@KanriID").Value = dr("KanriID")
            bindParameter.Item("@KoyouKbnID").Value = dr("KoyouKbnID")
            bindParameter.Item("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            bindParameter.Item("@KoumokuKbn").Value = dr("KoumokuKbn")
            bindParameter.Item("@KoumokuID").Value = dr("KoumokuID")
            bindParameter.Item("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            bindParameter.Item("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            bindParameter.Item("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            bindParameter.Item("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            bindParameter.Item("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            bindParameter.Item("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            bindParameter.Item("@KojoHasuShori").Value = dr("KojoHasuShori")
            bindParameter.Item("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            ' UserID is the same for every row; with the default empty string, an empty
            ' LastUpdateUserID is stored.
            bindParameter.Item("@LastUpdateUserID").Value = UserID
            ' With con, all row updates run inside trans, so the caller decides whether they
            ' commit together.
            If con Is Nothing Then
                RecCount += Me.ExecUpdate( _
                    strUpdate, _
                    bindParameter,
                    DataVersion)
            Else
                RecCount += Me.ExecUpdate( _
                    con, _
                    trans, _
                    strUpdate, _
                    bindParameter, _
                    DataVersion)
            End If
        Next

        ' The result is the sum of ExecUpdate's per-row results, not the number of rows in the
        ' DataSet.
        Return RecCount
    End Function
End Class
