' Reads, inserts, updates and deletes rows of table T_NkyShoyoMeisaiShikyu, one row per item
' (Koumoku) of a record identified by JimushoID and NaibuID and narrowed by Tsuki, Kai, KanriID,
' KoyouKbnID and KoumokuLayoutID. Every method builds a parameterized SQL string, fills a
' DacBase.ParameterCollection and hands both to the matching DacBase Exec method. The
' connection-taking overload is used only when the caller supplies con, so a caller's transaction
' is joined only by passing con together with trans. The select methods return the typed
' NkyShoyoMeisaiShikyuData by passing GeDBTableInfo as a callback. Insert and update walk the
' DataSet table named T_NkyShoyoMeisaiShikyu and reuse one parameter collection for every row.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

    ''' <summary>
    ''' 賞与明細支給データのDacクラス
    ''' </summary>
<ClassVersion("1.0.30")> _
    Public Class NkyShoyoMeisaiShikyuDac : Inherits DacBase : Implements INkyDac : Implements INkyShainMeisaiDeleteDac

        ''' <summary>
        ''' タイプデータセットID
        ''' </summary>
        Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
            Get
                ' Returns the same name as the typed DataSet class created in GeDBTableInfo, so
                ' the identifier and the schema used by the select methods agree.
                Return "NkyShoyoMeisaiShikyuData"
            End Get
        End Property

        ''' <summary>
        ''' 賞与明細支給データを全件取得する
        ''' </summary>
        ''' <param name="JimushoID">事務所ID</param>
        ''' <param name="NaibuID">内部ID</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>データセット</returns>
        Public Function SelectInfo( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
        ) As System.Data.DataSet Implements INkyDac.SelectInfo

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim sql As New System.Text.StringBuilder()
            ' The column list is identical in all three select methods; a column added to the
            ' table must be added here, in SelectInfo2 and SelectInfo3, and in the typed DataSet,
            ' or it will not be read.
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
            sql.Append("      ,ShikyuHasuShori ")
            sql.Append("      ,TitlePrintKbn ")
            sql.Append("      ,KazeiTaisho ")
            sql.Append("      ,HikazeiTaisho ")
            sql.Append("      ,ChinginShukeiKbn ")
            sql.Append("      ,HoushuShukeiKbn ")
            sql.Append("      ,RowVersion ")
            sql.Append("      ,LastUpdateUserID ")
            sql.Append("      ,LastUpdateTime ")
            sql.Append("  FROM T_NkyShoyoMeisaiShikyu ")
            ' Filters only on JimushoID and NaibuID, so every Tsuki, Kai, KanriID and layout
            ' stored for that pair is returned in one result.
            sql.Append("  WHERE JimushoID = @JimushoID ")
            sql.Append("  AND NaibuID = @NaibuID ")

            Dim strSql As String = sql.ToString()

            'パラメータコレクションに追加
            args.Add("@JimushoID", JimushoID)
            ' Values travel as parameters rather than being spliced into the SQL text, so a
            ' JimushoID containing quotes cannot alter the statement.
            args.Add("@NaibuID", NaibuID)

            'SQL実行
            If con Is Nothing Then
                ' GeDBTableInfo is passed as a delegate, not called here; DacBase receives it
                ' along with DataVersion, and the second branch differs only in handing over the
                ' caller's connection and transaction.
                Return ExecSelect(strSql, args, AddressOf Me.GeDBTableInfo, DataVersion)
            Else
                Return ExecSelect(con, trans, strSql, args, AddressOf Me.GeDBTableInfo, DataVersion)
            End If

        End Function
        ''' <summary>
        ''' 賞与明細支給データを取得する
        ''' </summary>
        ''' <param name="JimushoID">事務所ID</param>
        ''' <param name="NaibuID">内部ID</param>
        ''' <param name="kai">開始回</param>
        ''' <param name="KanriID">管理ID</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>データセット</returns>
        Public Function SelectInfo2( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            ByVal kai As Integer, _
            ByVal KanriID As Integer, _
            Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
        ) As System.Data.DataSet

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim sql As New System.Text.StringBuilder()
            ' Same column list as SelectInfo; only the WHERE clause differs.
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
            sql.Append("      ,ShikyuHasuShori ")
            sql.Append("      ,TitlePrintKbn ")
            sql.Append("      ,KazeiTaisho ")
            sql.Append("      ,HikazeiTaisho ")
            sql.Append("      ,ChinginShukeiKbn ")
            sql.Append("      ,HoushuShukeiKbn ")
            sql.Append("      ,RowVersion ")
            sql.Append("      ,LastUpdateUserID ")
            sql.Append("      ,LastUpdateTime ")
            sql.Append("  FROM T_NkyShoyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID ")
            sql.Append("  AND NaibuID = @NaibuID ")
            ' Narrows SelectInfo's filter to one Kai and one KanriID; here KanriID is an Integer,
            ' unlike the comma-separated string taken by SelectInfo3.
            sql.Append("  AND kai = @kai ")
            sql.Append("  AND KanriID = @KanriID ")

            Dim strSql As String = sql.ToString()

            'パラメータコレクションに追加
            args.Add("@JimushoID", JimushoID)
            args.Add("@NaibuID", NaibuID)
            ' Every placeholder in the SQL has a matching named entry here, so the order in which
            ' the parameters are added does not matter.
            args.Add("@kai", kai)
            args.Add("@KanriID", KanriID)
            'SQL実行
            If con Is Nothing Then
                Return ExecSelect(strSql, args, AddressOf Me.GeDBTableInfo, DataVersion)
            Else
                Return ExecSelect(con, trans, strSql, args, AddressOf Me.GeDBTableInfo, DataVersion)
            End If

        End Function
        ''' <summary>
        ''' 賞与明細支給データを取得する
        ''' </summary>
        ''' <param name="JimushoID">事務所ID</param>
        ''' <param name="NaibuID">内部ID</param>
        ''' <param name="kai">開始回</param>
        ''' <param name="KoyouKbnID">雇用区分ID</param>
        ''' <param name="KanriID">管理ID</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>データセット</returns>
        Public Function SelectInfo3( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            ByVal kai As Integer, _
            ByVal KoyouKbnID As Integer, _
            ByVal KanriID As String, _
            Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
        ) As System.Data.DataSet

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim sql As New System.Text.StringBuilder()
            ' Same column list as the other select methods; only the WHERE clause built below
            ' differs.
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
            sql.Append("      ,ShikyuHasuShori ")
            sql.Append("      ,TitlePrintKbn ")
            sql.Append("      ,KazeiTaisho ")
            sql.Append("      ,HikazeiTaisho ")
            sql.Append("      ,ChinginShukeiKbn ")
            sql.Append("      ,HoushuShukeiKbn ")
            sql.Append("      ,RowVersion ")
            sql.Append("      ,LastUpdateUserID ")
            sql.Append("      ,LastUpdateTime ")
            sql.Append("  FROM T_NkyShoyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID ")
            sql.Append("  AND NaibuID = @NaibuID ")
            sql.Append("  AND kai = @kai ")
            sql.Append("  AND KoyouKbnID = @KoyouKbnID ")
            ' An empty KanriID adds no KanriID condition at all, so the result covers every
            ' KanriID for the given JimushoID, NaibuID, Kai and KoyouKbnID; the argument must not
            ' be Nothing, since its Length is read.
            If KanriID.Length > 0 Then
                ' Each comma-separated piece becomes its own parameter. For example, "3, 5" splits
                ' into "3" and " 5", which yields "AND KanriID in ( @KanriID0,@KanriID1 )" with
                ' the values "3" and "5" after trimming.
                Dim kanriIDs As String() = KanriID.Split(","c)
                sql.Append("  AND KanriID in ( ")
                For idx As Integer = 0 To kanriIDs.Length - 1
                    If idx > 0 Then
                        sql.Append(",")
                    End If
                    ' The numeric suffix from the loop index keeps the parameter names unique. A
                    ' trailing comma, as in "3,", still produces a second parameter, @KanriID1,
                    ' holding an empty string.
                    sql.Append("@KanriID" & idx.ToString())
                    ' The values are bound as strings, not converted to numbers, and are added to
                    ' args before the fixed parameters below.
                    args.Add("@KanriID" & idx.ToString(), kanriIDs(idx).Trim())
                Next
                sql.Append(" )")
            End If
            ' The SQL text is final only after the optional IN list is closed, so the string is
            ' taken here rather than before the loop.
            Dim strSql As String = sql.ToString()

            'パラメータコレクションに追加
            args.Add("@JimushoID", JimushoID)
            args.Add("@NaibuID", NaibuID)
            args.Add("@kai", kai)
            args.Add("@KoyouKbnID", KoyouKbnID)
            'SQL実行
            If con Is Nothing Then
                ' The same DacBase call as in the other selects; the dynamically named @KanriIDn
                ' parameters go along in the same collection.
                Return ExecSelect(strSql, args, AddressOf Me.GeDBTableInfo, DataVersion)
            Else
                Return ExecSelect(con, trans, strSql, args, AddressOf Me.GeDBTableInfo, DataVersion)
            End If

        End Function


        ''' <summary>
        '''  データセットスキーマの取得
        ''' </summary>
        Private Function GeDBTableInfo() As DataSet
            ' Builds a fresh, empty typed DataSet on each call; DacBase receives this method as a
            ' callback from every select, so each result gets its own instance.
            Dim DataSet As New NkyShoyoMeisaiShikyuData
            ' Makes string comparisons inside the returned DataSet, such as Select filters and
            ' lookups, distinguish upper and lower case.
            DataSet.CaseSensitive = True
            Return DataSet
        End Function

        ''' <summary>
        ''' 挿入処理
        ''' </summary>
        ''' <param name="ds">賞与明細支給データセット</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>処理されたレコード数</returns>
        Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                                   Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                   Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0, _
                                   Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim sql As New StringBuilder()
            ' Inserts one row per DataRow; RowVersion is absent from the column list, so whatever
            ' value the row holds for it is not sent.
            sql.Append("INSERT INTO T_NkyShoyoMeisaiShikyu ")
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
            sql.Append("           ,KoumokuKeisanKbn ")
            sql.Append("           ,KoumokuKeisanShiki ")
            sql.Append("           ,ShikyuHasuShori ")
            sql.Append("           ,TitlePrintKbn ")
            sql.Append("           ,KazeiTaisho ")
            sql.Append("           ,HikazeiTaisho ")
            sql.Append("           ,ChinginShukeiKbn ")
            sql.Append("           ,HoushuShukeiKbn ")
            ' LastUpdateUserID comes from the UserID argument, not from the row, and
            ' LastUpdateTime is left to the database.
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
            sql.Append("           ,@KoumokuKeisanKbn ")
            sql.Append("           ,@KoumokuKeisanShiki ")
            sql.Append("           ,@ShikyuHasuShori ")
            sql.Append("           ,@TitlePrintKbn ")
            sql.Append("           ,@KazeiTaisho ")
            sql.Append("           ,@HikazeiTaisho ")
            sql.Append("           ,@ChinginShukeiKbn ")
            sql.Append("           ,@HoushuShukeiKbn ")
            sql.Append("           ,@LastUpdateUserID ")
            ' GETDATE() stamps the time on the database server's clock, whereas InsertInfo2 uses
            ' the local DateTime.Now.
            sql.Append("           ,GETDATE()) ")

            Dim strSql As String = sql.ToString()

            'パラメータコレクションに追加
            args.Add("@JimushoID")
            args.Add("@NaibuID")
            args.Add("@Tsuki")
            args.Add("@Kai")
            args.Add("@KanriID")
            args.Add("@KoyouKbnID")
            args.Add("@KoumokuLayoutID")
            args.Add("@KoumokuKbn")
            args.Add("@KoumokuID")
            args.Add("@KoumokuDisplayName")
            args.Add("@KoumokuSetteichi")
            args.Add("@KoumokuSetteichiKbn")
            args.Add("@KoumokuZokuseiCode")
            args.Add("@KoumokuKeisanKbn")
            args.Add("@KoumokuKeisanShiki")
            args.Add("@ShikyuHasuShori")
            args.Add("@TitlePrintKbn")
            args.Add("@KazeiTaisho")
            args.Add("@HikazeiTaisho")
            args.Add("@ChinginShukeiKbn")
            args.Add("@HoushuShukeiKbn")
            args.Add("@LastUpdateUserID")
            ' Accumulates the count returned by each ExecInsert; with no rows in the table it
            ' stays 0 and no SQL is run.
            Dim ret As Integer = 0
            Dim r As DataRow
            ' The DataSet must contain a table named exactly T_NkyShoyoMeisaiShikyu; every row in
            ' it is inserted, regardless of its RowState.
            For Each r In ds.Tables("T_NkyShoyoMeisaiShikyu").Rows
                args.Items("@JimushoID").Value = r("JimushoID")
                args.Items("@NaibuID").Value = r("NaibuID")
                args.Items("@Tsuki").Value = r("Tsuki")
                args.Items("@Kai").Value = r("Kai")
                args.Items("@KanriID").Value = r("KanriID")
                args.Items("@KoyouKbnID").Value = r("KoyouKbnID")
                args.Items("@KoumokuLayoutID").Value = r("KoumokuLayoutID")
                args.Items("@KoumokuKbn").Value = r("KoumokuKbn")
                args.Items("@KoumokuID").Value = r("KoumokuID")
                args.Items("@KoumokuDisplayName").Value = r("KoumokuDisplayName")
                args.Items("@KoumokuSetteichi").Value = r("KoumokuSetteichi")
                args.Items("@KoumokuSetteichiKbn").Value = r("KoumokuSetteichiKbn")
                args.Items("@KoumokuZokuseiCode").Value = r("KoumokuZokuseiCode")
                args.Items("@KoumokuKeisanKbn").Value = r("KoumokuKeisanKbn")
                args.Items("@KoumokuKeisanShiki").Value = r("KoumokuKeisanShiki")
                args.Items("@ShikyuHasuShori").Value = r("ShikyuHasuShori")
                args.Items("@TitlePrintKbn").Value = r("TitlePrintKbn")
                args.Items("@KazeiTaisho").Value = r("KazeiTaisho")
                args.Items("@HikazeiTaisho").Value = r("HikazeiTaisho")
                args.Items("@ChinginShukeiKbn").Value = r("ChinginShukeiKbn")
                args.Items("@HoushuShukeiKbn").Value = r("HoushuShukeiKbn")
                ' Every inserted row gets the same UserID; left at its default, the empty string
                ' is what gets stored.
                args.Items("@LastUpdateUserID").Value = UserID
                'SQL実行
                If con Is Nothing Then
                    ' Each row is a separate call. Passing con and trans groups the rows under the
                    ' caller's transaction; the first branch does not pass one in.
                    ret += ExecInsert(strSql, args, DataVersion)                            'Insert処理実行
                Else
                    ret += ExecInsert(con, trans, strSql, args, DataVersion)                'Insert処理実行
                End If
            Next

            ' The sum over all rows. For example, three rows each reporting 1 return 3.
            Return ret

        End Function

        ''' <summary>
        ''' 挿入処理
        ''' </summary>
        ''' <param name="ds">賞与明細支給データセット</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>処理されたレコード数</returns>
        Public Function InsertInfo2(ByVal ds As System.Data.DataSet, _
                                   Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                   Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0, _
                                   Optional ByVal UserID As String = "") As Integer

            '更新者と現在日時を格納
            Dim r As DataRow
            ' Stamps every row of the caller's DataSet before inserting, so these values remain in
            ' the caller's rows after the call returns.
            For Each r In ds.Tables("T_NkyShoyoMeisaiShikyu").Rows
                ' Overwrites any LastUpdateUserID already in the row with the UserID argument,
                ' which defaults to an empty string.
                r("LastUpdateUserID") = UserID
                ' Uses the local machine's clock, unlike InsertInfo and UpdateInfo, which use
                ' GETDATE() on the server.
                r("LastUpdateTime") = DateTime.Now
            Next

            If con Is Nothing Then
                ' The DataSet and table name go to DacBase in one call, with no SQL built here, so
                ' which columns are written is decided in DacBase, not in this class.
                Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiShikyu", "T_NkyShoyoMeisaiShikyu", DataVersion)
            Else
                Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiShikyu", "T_NkyShoyoMeisaiShikyu", con, trans, DataVersion)
            End If
        End Function
#Region "削除"
        ''' <summary>
        ''' 賞与明細支給データを削除する
        ''' </summary>
        ''' <param name="JimushoID">事務所ID</param>
        ''' <param name="NaibuID">内部ID</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>処理されたレコード数</returns>
        Public Function DeleteInfo(ByVal JimushoID As String, _
                         ByVal NaibuID As Integer, _
                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                         Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim StrSql As String = ""
            ' Removes every row for the JimushoID and NaibuID pair, across all Tsuki, Kai, KanriID
            ' and layouts.
            StrSql += "DELETE FROM T_NkyShoyoMeisaiShikyu "
            StrSql += "  WHERE JimushoID = @JimushoID "
            StrSql += "  AND NaibuID = @NaibuID "

            'パラメータコレクションに追加
            args.Add("@JimushoID")
            args.Add("@NaibuID")

            Dim ret As Integer = 0

            ' One statement runs with these two values, so ret simply holds the single value
            ' returned by ExecDelete.
            args.Items("@JimushoID").Value = JimushoID
            args.Items("@NaibuID").Value = NaibuID
            'SQL実行
            If con Is Nothing Then
                ' Deleting a pair that has no rows runs without error and returns whatever DacBase
                ' reports for zero affected rows.
                ret += ExecDelete(StrSql, args, DataVersion)
            Else
                ret += ExecDelete(con, trans, StrSql, args, DataVersion)
            End If

            ' The value returned by the single ExecDelete call, passed back unchanged.
            Return ret

        End Function
        ''' <summary>
        ''' 賞与明細支給データを削除する
        ''' </summary>
        ''' <param name="JimushoID">事務所ID</param>
        ''' <param name="NaibuID">内部ID</param>
        ''' <param name="KanriID">管理ID</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>処理されたレコード数</returns>
        Public Function DeleteInfo( _
                         ByVal JimushoID As String, _
                         ByVal NaibuID As Integer, _
                         ByVal KanriID As Integer, _
                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                         Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim StrSql As String = ""
            ' This overload satisfies INkyShainMeisaiDeleteDac and narrows the delete to one
            ' KanriID, leaving rows for other KanriID values of the same pair in place.
            StrSql += "DELETE FROM T_NkyShoyoMeisaiShikyu "
            StrSql += "  WHERE JimushoID = @JimushoID "
            StrSql += "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

            'パラメータコレクションに追加
            args.Add("@JimushoID")
            args.Add("@NaibuID")
            args.Add("@KanriID")

            Dim ret As Integer = 0

            args.Items("@JimushoID").Value = JimushoID
            args.Items("@NaibuID").Value = NaibuID
            ' KanriID is bound as an Integer here, while DeleteInfo3 binds the KanriID values as
            ' strings.
            args.Items("@KanriID").Value = KanriID
            'SQL実行
            If con Is Nothing Then
                ret += ExecDelete(StrSql, args, DataVersion)
            Else
                ret += ExecDelete(con, trans, StrSql, args, DataVersion)
            End If

            Return ret

        End Function
        ''' <summary>
        ''' 賞与明細支給データを削除する
        ''' </summary>
        ''' <param name="JimushoID">事務所ID</param>
        ''' <param name="NaibuID">内部ID</param>
        ''' <param name="Kai">開始回</param>
        ''' <param name="KoyouKbnID">雇用区分ID</param>
        ''' <param name="KanriID">管理ID複数対応</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>処理されたレコード数</returns>
        Public Function DeleteInfo3( _
                         ByVal JimushoID As String, _
                         ByVal NaibuID As Integer, _
                         ByVal Kai As Integer, _
                         ByVal KoyouKbnID As Integer, _
                         ByVal KanriID As String, _
                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                         Optional ByVal DataVersion As Integer = 0) As Integer

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim StrSql As String = ""
            ' Removes the rows for one Kai and KoyouKbnID, optionally limited further by the
            ' KanriID list built below.
            StrSql += "DELETE FROM T_NkyShoyoMeisaiShikyu "
            StrSql += "  WHERE JimushoID = @JimushoID "
            StrSql += "  AND NaibuID = @NaibuID AND Kai =@Kai  AND KoyouKbnID = @KoyouKbnID"
            ' An empty KanriID adds no KanriID condition, so every KanriID for that Kai and
            ' KoyouKbnID is deleted; a list such as "3, 5" becomes "AND KanriID in (
            ' @KanriID0,@KanriID1 )", exactly as in SelectInfo3.
            If KanriID.Length > 0 Then
                Dim kanriIDs As String() = KanriID.Split(","c)
                StrSql += "  AND KanriID in ( "
                For idx As Integer = 0 To kanriIDs.Length - 1
                    If idx > 0 Then
                        StrSql += ","
                    End If
                    StrSql += "@KanriID" & idx.ToString()
                    ' Each piece is trimmed and bound as its own string parameter, created with
                    ' its value already set.
                    args.Add("@KanriID" & idx.ToString(), kanriIDs(idx).Trim())
                Next
                StrSql += " )"
            End If

            'パラメータコレクションに追加
            args.Add("@JimushoID")
            args.Add("@NaibuID")
            args.Add("@Kai")
            args.Add("@KoyouKbnID")

            Dim ret As Integer = 0

            args.Items("@JimushoID").Value = JimushoID
            args.Items("@NaibuID").Value = NaibuID
            args.Items("@Kai").Value = Kai
            args.Items("@KoyouKbnID").Value = KoyouKbnID
            'SQL実行
            If con Is Nothing Then
                ' One statement covers all selected KanriID values, so a single ExecDelete call
                ' returns the whole count.
                ret += ExecDelete(StrSql, args, DataVersion)
            Else
                ret += ExecDelete(con, trans, StrSql, args, DataVersion)
            End If

            Return ret

        End Function
#End Region

        ''' <summary>
        ''' 更新処理
        ''' </summary>
        ''' <param name="ds">賞与明細支給データセット</param>
        ''' <param name="con">コネクション</param>
        ''' <param name="trans">トランザクション</param>
        ''' <param name="DataVersion">データバージョン</param>
        ''' <returns>処理されたレコード数</returns>
        Public Function UpdateInfo(ByVal ds As System.Data.DataSet, _
                                   Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                   Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0, _
                                   Optional ByVal UserID As String = "") As Integer

            '引数格納用コレクションクラスのインスタンス作成
            Dim args As New DacBase.ParameterCollection

            'SQL生成
            Dim sql As New StringBuilder()
            ' Rewrites every data column of the row found by the seven key columns in the WHERE
            ' clause.
            sql.Append("UPDATE T_NkyShoyoMeisaiShikyu")
            ' The key columns also appear in SET, but with the same parameters used in WHERE, so
            ' they are rewritten with their existing values. Editing a key in the DataRow makes
            ' the statement target a different stored row rather than rename the current one.
            sql.Append("   SET JimushoID = @JimushoID")
            sql.Append("      ,NaibuID = @NaibuID")
            sql.Append("      ,Tsuki = @Tsuki")
            sql.Append("      ,Kai = @Kai")
            sql.Append("      ,KanriID = @KanriID")
            sql.Append("      ,KoyouKbnID = @KoyouKbnID")
            sql.Append("      ,KoumokuLayoutID = @KoumokuLayoutID")
            sql.Append("      ,KoumokuKbn = @KoumokuKbn")
            sql.Append("      ,KoumokuID = @KoumokuID")
            sql.Append("      ,KoumokuDisplayName = @KoumokuDisplayName")
            sql.Append("      ,KoumokuSetteichi = @KoumokuSetteichi")
            sql.Append("      ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn")
            sql.Append("      ,KoumokuZokuseiCode = @KoumokuZokuseiCode")
            sql.Append("      ,KoumokuKeisanKbn = @KoumokuKeisanKbn")
            sql.Append("      ,KoumokuKeisanShiki = @KoumokuKeisanShiki")
            sql.Append("      ,ShikyuHasuShori = @ShikyuHasuShori")
            sql.Append("      ,TitlePrintKbn = @TitlePrintKbn")
            sql.Append("      ,KazeiTaisho = @KazeiTaisho")
            sql.Append("      ,HikazeiTaisho = @HikazeiTaisho")
            sql.Append("      ,ChinginShukeiKbn = @ChinginShukeiKbn")
            sql.Append("      ,HoushuShukeiKbn = @HoushuShukeiKbn")
            sql.Append("      ,LastUpdateUserID = @LastUpdateUserID")
            sql.Append("      ,LastUpdateTime =  GETDATE()")
            ' The match uses the current values of the DataRow's key columns; if no stored row
            ' matches, the update affects nothing for that DataRow.
            sql.Append("  WHERE JimushoID = @JimushoID ")
            sql.Append("        AND NaibuID = @NaibuID ")
            sql.Append("        AND Tsuki = @Tsuki ")
            sql.Append("        AND Kai = @Kai ")
            sql.Append("        AND KanriID = @KanriID ")
            sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
            sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

            Dim strSql As String = sql.ToString()

            'パラメータコレクションに追加
            args.Add("@JimushoID")
            args.Add("@NaibuID")
            args.Add("@Tsuki")
            args.Add("@Kai")
            args.Add("@KanriID")
            args.Add("@KoyouKbnID")
            args.Add("@KoumokuLayoutID")
            args.Add("@KoumokuKbn")
            args.Add("@KoumokuID")
            args.Add("@KoumokuDisplayName")
            args.Add("@KoumokuSetteichi")
            args.Add("@KoumokuSetteichiKbn")
            args.Add("@KoumokuZokuseiCode")
            args.Add("@KoumokuKeisanKbn")
            args.Add("@KoumokuKeisanShiki")
            args.Add("@ShikyuHasuShori")
            args.Add("@TitlePrintKbn")
            args.Add("@KazeiTaisho")
            args.Add("@HikazeiTaisho")
            args.Add("@ChinginShukeiKbn")
            args.Add("@HoushuShukeiKbn")
            args.Add("@LastUpdateUserID")

            Dim ret As Integer = 0

            Dim r As DataRow
            ' Every row of the named table is updated, whatever its RowState, and the table must
            ' exist in the DataSet.
            For Each r In ds.Tables("T_NkyShoyoMeisaiShikyu").Rows
                args.Items("@JimushoID").Value = r("JimushoID")
                args.Items("@NaibuID").Value = r("NaibuID")
                args.Items("@Tsuki").Value = r("Tsuki")
                args.Items("@Kai").Value = r("Kai")
                args.Items("@KanriID").Value = r("KanriID")
                args.Items("@KoyouKbnID").Value = r("KoyouKbnID")
                args.Items("@KoumokuLayoutID").Value = r("KoumokuLayoutID")
                args.Items("@KoumokuKbn").Value = r("KoumokuKbn")
                args.Items("@KoumokuID").Value = r("KoumokuID")
                args.Items("@KoumokuDisplayName").Value = r("KoumokuDisplayName")
                args.Items("@KoumokuSetteichi").Value = r("KoumokuSetteichi")
                args.Items("@KoumokuSetteichiKbn").Value = r("KoumokuSetteichiKbn")
                args.Items("@KoumokuZokuseiCode").Value = r("KoumokuZokuseiCode")
                args.Items("@KoumokuKeisanKbn").Value = r("KoumokuKeisanKbn")
                args.Items("@KoumokuKeisanShiki").Value = r("KoumokuKeisanShiki")
                args.Items("@ShikyuHasuShori").Value = r("ShikyuHasuShori")
                args.Items("@TitlePrintKbn").Value = r("TitlePrintKbn")
                args.Items("@KazeiTaisho").Value = r("KazeiTaisho")
                args.Items("@HikazeiTaisho").Value = r("HikazeiTaisho")
                args.Items("@ChinginShukeiKbn").Value = r("ChinginShukeiKbn")
                args.Items("@HoushuShukeiKbn").Value = r("HoushuShukeiKbn")
                args.Items("@LastUpdateUserID").Value = r("LastUpdateUserID")
                ' This assignment comes after the row's own value, so the UserID argument is the
                ' value actually sent for LastUpdateUserID.
                args.Items("@LastUpdateUserID").Value = UserID
                'SQL実行
                If con Is Nothing Then
                    ' One UPDATE per DataRow; with no rows in the table, no statement runs and 0
                    ' is returned.
                    ret += ExecUpdate(strSql, args, DataVersion)                            'Update処理実行
                Else
                    ret += ExecUpdate(con, trans, strSql, args, DataVersion)                'Update処理実行
                End If
            Next

            ' The sum of the counts returned for each row, so DataRows that matched no stored row
            ' add whatever DacBase reports for them.
            Return ret

        End Function

    End Class
