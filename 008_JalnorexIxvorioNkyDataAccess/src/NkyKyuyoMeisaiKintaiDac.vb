' Reads, inserts, updates and deletes rows of the T_NkyKyuyoMeisaiKintai table through the DacBase
' helpers, always scoped by JimushoID and NaibuID. Every method that runs SQL takes an optional
' connection and transaction. When con is Nothing, the DacBase overload without a connection is
' used. Otherwise the statement runs on con within trans, so several calls can share the caller's
' transaction. Selects build their result through GeDBTableInfo, returning the typed
' NkyKyuyoMeisaiKintaiData set whose T_NkyKyuyoMeisaiKintai table InsertInfo and UpdateInfo read
' row by row. KanriID lists arrive as comma-separated text, go through ParseKanriIdList, and are
' then either rendered back as integer literals or bound as numbered parameters.
Imports System.Globalization
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <remarks>給与明細勤怠のDacクラス</remarks>
Public Class NkyKyuyoMeisaiKintaiDac
    Inherits DacBase
    Implements INkyDac, INkyShainMeisaiDeleteDac, INkyBatchSelectByKanriIdDac

    ''' <summary>テーブルデータセットID</summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            ' Matches the typed DataSet class NkyKyuyoMeisaiKintaiData, which GeDBTableInfo
            ' instantiates for the selects; the one value serves both INkyDac and
            ' INkyBatchSelectByKanriIdDac.
            Return "NkyKyuyoMeisaiKintaiData"
        End Get
    End Property

#Region "SelectSql"
    ''' <summary>
    ''' Returns SQL text instead of running it. The two key names are registered without values only
    ''' so GetSelectSQL can build its statement, and the KanriID list is inlined as integer literals
    ''' rather than bound.
    ''' </summary>
    Public Overloads Function SelectSql(kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        Dim ht As New DacBase.ParameterCollection
        ht.Add("@JimushoID")
        ht.Add("@NaibuID")
        ' The appended clause starts with AND, so it relies on the generated text ending in a
        ' WHERE condition. Since FormatKanriIdList re-renders parsed integers, only digits, minus
        ' signs and commas reach the SQL; for "3, 7,12" the clause is " AND KanriID IN (3,7,12)".
        Return New StringBuilder().Append(GetSelectSQL(New NkyKyuyoMeisaiKintaiData, ht, "T_NkyKyuyoMeisaiKintai")) _
            .AppendFormat(" AND KanriID IN ({0})", FormatKanriIdList(kanriId)) _
            .ToString()
    End Function

    ''' <summary>
    ''' Splits on commas, trims each piece and parses it as an invariant-culture integer, so " 3, 7
    ''' ,12" gives {3, 7, 12}. Any piece that is not an integer makes Integer.Parse throw, including
    ''' the empty piece from an empty string or a trailing comma. A Nothing argument throws on
    ''' Split. The result is never empty and keeps duplicates and input order.
    ''' </summary>
    Private Shared Function ParseKanriIdList(ByVal kanriId As String) As Integer()
        Dim items As String() = kanriId.Split(","c)
        ' VB array bounds are inclusive, so items.Length - 1 sizes the array to exactly one slot
        ' per piece.
        Dim ids(items.Length - 1) As Integer
        For i As Integer = 0 To items.Length - 1
            ids(i) = Integer.Parse(items(i).Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture)
        Next
        Return ids
    End Function

    ''' <summary>
    ''' Normalises the list text by parsing it and joining the numbers again, e.g. "+4, 09" becomes
    ''' "4,9"; it throws on the same input as ParseKanriIdList.
    ''' </summary>
    Private Shared Function FormatKanriIdList(ByVal kanriId As String) As String
        Dim ids As Integer() = ParseKanriIdList(kanriId)
        Return String.Join(",", Array.ConvertAll(ids, Function(id) id.ToString(CultureInfo.InvariantCulture)))
    End Function

    Private Shared Function AddKanriIdParameters(ByVal ht As DacBase.ParameterCollection, ByVal kanriId As String) As String
        Dim ids As Integer() = ParseKanriIdList(kanriId)
        Dim names(ids.Length - 1) As String
        For i As Integer = 0 To ids.Length - 1
            names(i) = "@KanriIDList" & i.ToString(CultureInfo.InvariantCulture)
            ht.Add(names(i), ids(i))
        Next
        Return String.Join(",", names)
    End Function
#End Region

#Region "SelectInfo"
    ''' <summary>
    ''' データをSELECT実行
    ''' </summary>
    ''' <param name="JimushoID">処理対象の事務所ID</param>
    ''' <returns>取得データ</returns>
    ''' <remarks>なにもカラム条件を持たない取得処理</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' Returns all rows of one JimushoID and NaibuID across every month, Kai and KanriID, with
        ' RowVersion and the audit columns included in the column list.
        Dim ht As New DacBase.ParameterCollection
        Dim str As New System.Text.StringBuilder
        str.Append("SELECT JimushoID ")
        str.Append("      ,NaibuID ")
        str.Append("      ,Tsuki ")
        str.Append("      ,Kai ")
        str.Append("      ,KanriID ")
        str.Append("      ,KoyouKbnID ")
        str.Append("      ,KoumokuLayoutID ")
        str.Append("      ,KoumokuKbn ")
        str.Append("      ,KoumokuID ")
        str.Append("      ,KoumokuDisplayName ")
        str.Append("      ,KoumokuSetteichi ")
        str.Append("      ,KoumokuSetteichiKbn ")
        str.Append("      ,KoumokuZokuseiCode ")
        str.Append("      ,KintaiInputKbn ")
        str.Append("      ,KagenKbn ")
        str.Append("      ,TitlePrintKbn ")
        str.Append("      ,KoumokuKeisanShiki ")
        str.Append("      ,RowVersion ")
        str.Append("      ,LastUpdateUserID ")
        str.Append("      ,LastUpdateTime ")
        str.Append("  FROM T_NkyKyuyoMeisaiKintai ")
        str.Append("  WHERE JimushoID = @JimushoID ")
        str.Append("  AND NaibuID = @NaibuID ")


        ht.Add("@JimushoID", JimushoID)
        ht.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            ' AddressOf GeDBTableInfo hands over a factory, so every DataSet it produces is a new
            ' case-sensitive NkyKyuyoMeisaiKintaiData instance.
            Return ExecSelect(str.ToString, ht, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, str.ToString, ht, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' データをSELECT実行
    ''' </summary>
    ''' <param name="JimushoID">処理対象の事務所ID</param>
    ''' <returns>取得データ</returns>
    Public Function SelectInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Narrows the SelectInfo query to one month (Tsuki) and one KoyouKbnID. KanriID is a
        ' comma-separated list; an empty string drops the KanriID condition, so every KanriID for
        ' that month and class is returned. KanriID must not be Nothing, since its Length is read.
        Dim ht As New DacBase.ParameterCollection
        Dim str As New System.Text.StringBuilder
        str.Append("SELECT JimushoID ")
        str.Append("      ,NaibuID ")
        str.Append("      ,Tsuki ")
        str.Append("      ,Kai ")
        str.Append("      ,KanriID ")
        str.Append("      ,KoyouKbnID ")
        str.Append("      ,KoumokuLayoutID ")
        str.Append("      ,KoumokuKbn ")
        str.Append("      ,KoumokuID ")
        str.Append("      ,KoumokuDisplayName ")
        str.Append("      ,KoumokuSetteichi ")
        str.Append("      ,KoumokuSetteichiKbn ")
        str.Append("      ,KoumokuZokuseiCode ")
        str.Append("      ,KintaiInputKbn ")
        str.Append("      ,KagenKbn ")
        str.Append("      ,TitlePrintKbn ")
        str.Append("      ,KoumokuKeisanShiki ")
        str.Append("      ,RowVersion ")
        str.Append("      ,LastUpdateUserID ")
        str.Append("      ,LastUpdateTime ")
        str.Append("  FROM T_NkyKyuyoMeisaiKintai ")
        str.Append("  WHERE JimushoID = @JimushoID ")
        str.Append("  AND NaibuID = @NaibuID ")
        str.Append("  AND Tsuki = @Tsuki ")
        str.Append("  AND KoyouKbnID = @KoyouKbnID ")
        If KanriID.Length > 0 Then
            ' The IN list uses numbered parameters added to ht here, before the fixed ones; e.g.
            ' "5,8" yields "AND KanriID in ( @KanriIDList0,@KanriIDList1 )". A non-integer entry
            ' throws before any query runs.
            str.Append("  AND KanriID in ( ").Append(AddKanriIdParameters(ht, KanriID)).Append(" )")
        End If


        ht.Add("@JimushoID", JimushoID)
        ht.Add("@NaibuID", NaibuID)
        ht.Add("@Tsuki", Tsuki)
        ht.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(str.ToString, ht, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, str.ToString, ht, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' Factory for the result DataSet. CaseSensitive = True makes string comparisons inside the
    ''' set, such as DataTable.Select filters, sorting and unique constraints, distinguish upper and
    ''' lower case.
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As DataSet = New NkyKyuyoMeisaiKintaiData()
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

    ''' <summary>
    ''' Returns rows of one JimushoID and NaibuID limited to a KanriID list. Unlike SelectInfo3
    ''' there is no empty check, so an empty kanriID throws from Integer.Parse instead of returning
    ''' all KanriIDs.
    ''' </summary>
    Public Function SelectInfo4(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = Nothing) As DataSet


        Dim parameterCollection As New DacBase.ParameterCollection
        ' Here the key values are set before GetSelectSQL is called, and the appended AND clause
        ' again assumes the generated text ends in a WHERE condition.
        parameterCollection.Add("@JimushoID", jimushoID)
        parameterCollection.Add("@NaibuID", naibuID)
        Dim sql = New StringBuilder() _
            .Append(GetSelectSQL(New NkyKyuyoMeisaiKintaiData, parameterCollection, "T_NkyKyuyoMeisaiKintai"))
        parameterCollection.Add("@KanriID", kanriID)
        ' For "2,6" this appends " AND KanriID IN (@KanriIDList0,@KanriIDList1)" and binds 2 and 6
        ' to those names.
        sql.AppendFormat(" AND KanriID IN ({0})", AddKanriIdParameters(parameterCollection, kanriID))

        If con Is Nothing Then
            Return ExecSelect(sql.ToString, parameterCollection, AddressOf GeDBTableInfo, dataVersion)
        Else
            Return ExecSelect(con, trans, sql.ToString, parameterCollection, AddressOf GeDBTableInfo, dataVersion)
        End If


    End Function

#Region "InsertInfo"

    ''' <summary>
    ''' データをINSERT実行する。
    ''' </summary>
    ''' <param name="ds">更新データを含んだデータセット</param>
    ''' <param name="DataVersion">使用する排他制御バージョン</param>
    ''' <param name="UserID">更新ユーザID</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>データセットからデータを抽出しINSERTする</remarks>
    Public Overloads Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' Builds the INSERT text and its parameter names once, then, for each row of the
        ' T_NkyKyuyoMeisaiKintai table, overwrites the values and executes. It returns the sum of
        ' ExecInsert results. An empty table returns 0 without a database call, and a set lacking
        ' that table fails when Rows is read.
        Dim ht As New DacBase.ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("INSERT INTO T_NkyKyuyoMeisaiKintai ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuLayoutID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,KintaiInputKbn ")
        sql.Append("           ,KagenKbn ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,KoumokuKeisanShiki ")
        ' RowVersion is not inserted, and LastUpdateTime comes from GETDATE() on the database
        ' server, so neither of those row values is read.
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@KanriID ")
        sql.Append("           ,@KoyouKbnID ")
        sql.Append("           ,@KoumokuLayoutID ")
        sql.Append("           ,@KoumokuKbn ")
        sql.Append("           ,@KoumokuID ")
        sql.Append("           ,@KoumokuDisplayName ")
        sql.Append("           ,@KoumokuSetteichi ")
        sql.Append("           ,@KoumokuSetteichiKbn ")
        sql.Append("           ,@KoumokuZokuseiCode ")
        sql.Append("           ,@KintaiInputKbn ")
        sql.Append("           ,@KagenKbn ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@KoumokuKeisanShiki ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        ht.Add("@JimushoID")
        ht.Add("@NaibuID")
        ht.Add("@Tsuki")
        ht.Add("@Kai")
        ht.Add("@KanriID")
        ht.Add("@KoyouKbnID")
        ht.Add("@KoumokuLayoutID")
        ht.Add("@KoumokuKbn")
        ht.Add("@KoumokuID")
        ht.Add("@KoumokuDisplayName")
        ht.Add("@KoumokuSetteichi")
        ht.Add("@KoumokuSetteichiKbn")
        ht.Add("@KoumokuZokuseiCode")
        ht.Add("@KintaiInputKbn")
        ht.Add("@KagenKbn")
        ht.Add("@TitlePrintKbn")
        ht.Add("@KoumokuKeisanShiki")
        ht.Add("@LastUpdateUserID")

        Dim CreateCount As Integer = 0
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiKintai").Rows

            ht("@JimushoID").Value = dr("JimushoID")
            ht("@NaibuID").Value = dr("NaibuID")
            ht("@Tsuki").Value = dr("Tsuki")
            ht("@Kai").Value = dr("Kai")
            ht("@KanriID").Value = dr("KanriID")
            ht("@KoyouKbnID").Value = dr("KoyouKbnID")
            ht("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            ht("@KoumokuKbn").Value = dr("KoumokuKbn")
            ht("@KoumokuID").Value = dr("KoumokuID")
            ht("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            ht("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            ht("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            ht("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            ht("@KintaiInputKbn").Value = dr("KintaiInputKbn")
            ht("@KagenKbn").Value = dr("KagenKbn")
            ht("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            ht("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            ' The audit user is UserID for every row; the row's own LastUpdateUserID is not read.
            ht("@LastUpdateUserID").Value = UserID

            ' Each row is a separate ExecInsert call; passing con and trans keeps all of them
            ' inside the caller's transaction.
            If con Is Nothing Then
                CreateCount += ExecInsert(sql.ToString, ht, DataVersion)
            Else
                CreateCount += ExecInsert(con, trans, sql.ToString, ht, DataVersion)
            End If
        Next

        Return CreateCount

    End Function
    ''' <summary>
    ''' データをINSERT実行する。データ行列版
    ''' </summary>
    ''' <param name="ds">更新データを含んだデータセット</param>
    ''' <param name="DataVersion">使用する排他制御バージョン</param>
    ''' <param name="UserID">更新ユーザID</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>データセットからデータを抽出しINSERTする</remarks>
    Public Overloads Function InsertInfo2(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer


        ' Stamps the audit columns on every row in memory using the local clock of this process
        ' (DateTime.Now), not GETDATE() as in InsertInfo, then passes the whole set to ExecInsert.
        ' Setting these values turns Unchanged rows into Modified ones, while Added rows stay
        ' Added.
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiKintai").Rows

            dr("LastUpdateUserID") = UserID
            dr("LastUpdateTime") = DateTime.Now

        Next

        If con Is Nothing Then
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiKintai", "T_NkyKyuyoMeisaiKintai", DataVersion)
        Else
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiKintai", "T_NkyKyuyoMeisaiKintai", con, trans, DataVersion)
        End If

    End Function


#End Region
#Region "DeleteInfo"

    ''' <summary>
    ''' データをDELETE実行する。
    ''' </summary>
    ''' <returns>削除件数</returns>
    Public Overloads Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Deletes every row of one JimushoID and NaibuID, across all months, Kai and KanriIDs, and
        ' returns the count reported by the single ExecDelete call.
        Dim ht As New DacBase.ParameterCollection
        Dim sql As String = ""


        sql += "DELETE FROM T_NkyKyuyoMeisaiKintai "
        sql += "  WHERE JimushoID = @JimushoID "
        sql += "  AND NaibuID = @NaibuID "

        ht.Add("@JimushoID")
        ht.Add("@NaibuID")

        Dim DeleteCount As Integer = 0

        ht("@JimushoID").Value = JimushoID
        ht("@NaibuID").Value = NaibuID

        If con Is Nothing Then
            DeleteCount += ExecDelete(sql, ht, DataVersion)
        Else
            DeleteCount += ExecDelete(con, trans, sql, ht, DataVersion)
        End If


        Return DeleteCount
    End Function
    ''' <summary>
    ''' データをDELETE実行する。
    ''' </summary>
    ''' <param name="KanriID">管理ID(1社員1行)</param>
    ''' <returns>削除件数</returns>
    Public Overloads Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo

        ' Removes only the rows of one KanriID within the JimushoID and NaibuID. KanriID is a
        ' single integer bound directly, so no list parsing takes place.
        Dim ht As New DacBase.ParameterCollection
        Dim sql As String = ""


        sql += "DELETE FROM T_NkyKyuyoMeisaiKintai "
        sql += "  WHERE JimushoID = @JimushoID "
        sql += "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

        ht.Add("@JimushoID")
        ht.Add("@NaibuID")
        ht.Add("@KanriID")


        Dim DeleteCount As Integer = 0

        ht("@JimushoID").Value = JimushoID
        ht("@NaibuID").Value = NaibuID
        ht("@KanriID").Value = KanriID

        If con Is Nothing Then
            DeleteCount += ExecDelete(sql, ht, DataVersion)
        Else
            DeleteCount += ExecDelete(con, trans, sql, ht, DataVersion)
        End If


        Return DeleteCount
    End Function


    ''' <summary>
    ''' データをDELETE実行する。
    ''' </summary>
    ''' <param name="KanriID">管理ID(1社員1行)</param>
    ''' <returns>削除件数</returns>
    Public Overloads Function DeleteInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

        ' Uses the same filter as SelectInfo3: one month and one KoyouKbnID, optionally narrowed
        ' by a KanriID list. An empty KanriID removes the KanriID condition, so every KanriID for
        ' that month and class is deleted. A Nothing KanriID throws on Length, and a bad entry
        ' throws before anything is deleted.
        Dim ht As New DacBase.ParameterCollection
        Dim sql As String = ""


        sql += "DELETE FROM T_NkyKyuyoMeisaiKintai "
        sql += "  WHERE JimushoID = @JimushoID "
        sql += "  AND NaibuID = @NaibuID AND Tsuki =@Tsuki AND KoyouKbnID = @KoyouKbnID"
        If KanriID.Length > 0 Then
            ' For "4,9" the statement ends "AND KanriID in ( @KanriIDList0,@KanriIDList1 )" with 4
            ' and 9 bound. These are added to ht before the four fixed names below, and their
            ' numbered names do not clash with them.
            sql += "  AND KanriID in ( " + AddKanriIdParameters(ht, KanriID) + " )"
        End If
        ht.Add("@JimushoID")
        ht.Add("@NaibuID")
        ht.Add("@Tsuki")
        ht.Add("@KoyouKbnID")

        Dim DeleteCount As Integer = 0

        ht("@JimushoID").Value = JimushoID
        ht("@NaibuID").Value = NaibuID
        ht("@Tsuki").Value = Tsuki
        ht("@KoyouKbnID").Value = KoyouKbnID

        If con Is Nothing Then
            DeleteCount += ExecDelete(sql, ht, DataVersion)
        Else
            DeleteCount += ExecDelete(con, trans, sql, ht, DataVersion)
        End If


        Return DeleteCount
    End Function

#End Region

#Region "UpdateInfo"
    ''' <summary>
    ''' データをUPDATE実行する。
    ''' </summary>
    ''' <param name="ds">更新データを含んだデータセット</param>
    ''' <param name="DataVersion">使用する排他制御バージョン</param>
    ''' <param name="UserID">更新ユーザID</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>データセットからデータを抽出しUPDATEする</remarks>
    Public Overloads Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer

        ' Executes one UPDATE per row of the T_NkyKyuyoMeisaiKintai table. It matches on seven
        ' columns (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID and KoumokuLayoutID) and
        ' overwrites the remaining item columns. Those key columns are never changed, and a row
        ' whose key matches no record updates nothing.
        Dim ht As New DacBase.ParameterCollection
        Dim sql As New System.Text.StringBuilder


        sql.Append("UPDATE T_NkyKyuyoMeisaiKintai ")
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
        ' LastUpdateTime uses the database server clock; RowVersion appears in neither the SET
        ' list nor the WHERE clause of this text.
        sql.Append("           ,LastUpdateTime = GETDATE() ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("        AND NaibuID = @NaibuID ")
        sql.Append("        AND Tsuki = @Tsuki ")
        sql.Append("        AND Kai = @Kai ")
        sql.Append("        AND KanriID = @KanriID ")
        sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        ht.Add("@JimushoID")
        ht.Add("@NaibuID")
        ht.Add("@Tsuki")
        ht.Add("@Kai")
        ht.Add("@KanriID")
        ht.Add("@KoyouKbnID")
        ht.Add("@KoumokuLayoutID")
        ht.Add("@KoumokuKbn")
        ht.Add("@KoumokuID")
        ht.Add("@KoumokuDisplayName")
        ht.Add("@KoumokuSetteichi")
        ht.Add("@KoumokuSetteichiKbn")
        ht.Add("@KoumokuZokuseiCode")
        ht.Add("@KintaiInputKbn")
        ht.Add("@KagenKbn")
        ht.Add("@TitlePrintKbn")
        ht.Add("@KoumokuKeisanShiki")
        ht.Add("@LastUpdateUserID")


        Dim UpdateCount As Integer = 0
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiKintai").Rows

            ht("@JimushoID").Value = dr("JimushoID")
            ht("@NaibuID").Value = dr("NaibuID")
            ht("@Tsuki").Value = dr("Tsuki")
            ht("@Kai").Value = dr("Kai")
            ht("@KanriID").Value = dr("KanriID")
            ht("@KoyouKbnID").Value = dr("KoyouKbnID")
            ht("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            ht("@KoumokuKbn").Value = dr("KoumokuKbn")
            ht("@KoumokuID").Value = dr("KoumokuID")
            ht("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            ht("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            ht("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            ht("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            ht("@KintaiInputKbn").Value = dr("KintaiInputKbn")
            ht("@KagenKbn").Value = dr("KagenKbn")
            ht("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            ht("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            ' Same audit rule as InsertInfo: UserID replaces the row's LastUpdateUserID for every
            ' row.
            ht("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                UpdateCount += ExecUpdate(sql.ToString, ht, DataVersion)
            Else
                UpdateCount += ExecUpdate(con, trans, sql.ToString, ht, DataVersion)
            End If
        Next


        ' The total is the sum of per-row ExecUpdate results; an empty table returns 0 without a
        ' database call.
        Return UpdateCount

    End Function


#End Region

End Class
