' Reads and writes rows of the T_NkyKyuyoMeisaiShikyu table through the inherited DacBase helpers
' ExecSelect, ExecInsert, ExecDelete and ExecUpdate. Each public method builds parameterized SQL
' and then takes one of two paths. With no connection it calls the helper overload that takes
' none. Otherwise it passes the caller's connection and transaction through, so the statement runs
' on them. The four select methods return the same 24-column projection, narrowed by more and more
' key columns, and each fills a case-sensitive NkyKyuyoMeisaiShikyuData made by GeDBTableInfo. The
' write methods take a DataSet whose T_NkyKyuyoMeisaiShikyu table supplies each row's values,
' while the method itself sets the last-update user and time.
Imports System.Data.SqlClient
Imports System.Text

Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersion("1.4.0")>
Public Class NkyKyuyoMeisaiShikyuDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac
    Implements INkyShainMeisaiDeleteDac

    ''' <summary>
    ''' The returned text is the class name of the typed DataSet that GeDBTableInfo instantiates, so
    ''' renaming that DataSet means changing both places together.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyKyuyoMeisaiShikyuData"
        End Get
    End Property

#Region "データ取得メソッド"


    ''' <summary>社員給与情報を取得する</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <returns>社員給与情報</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String _
                            , ByVal NaibuID As Integer _
                            , Optional ByVal con As SqlConnection = Nothing _
                            , Optional ByVal trans As SqlTransaction = Nothing _
                            , Optional ByVal DataVersion As Integer = 0 _
                            ) As DataSet Implements INkyDac.SelectInfo

        ' The WHERE clause matches every month, Kai and KanriID stored for the office and internal
        ' ID, so one call can return many rows. Values go in as parameters, so the text of
        ' JimushoID never becomes part of the SQL.
        Dim Params As New ParameterCollection
        Dim sb As New StringBuilder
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
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,KoumokuKeisanShiki ")
        sb.Append("      ,ShikyuHasuShori ")
        sb.Append("      ,TitlePrintKbn ")
        sb.Append("      ,KazeiTaisho ")
        sb.Append("      ,HikazeiTaisho ")
        sb.Append("      ,ChinginShukeiKbn ")
        sb.Append("      ,HoushuShukeiKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM T_NkyKyuyoMeisaiShikyu ")

        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")

        Dim Sql As String = sb.ToString()

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        ' When con is Nothing, the overload without connection arguments is used. When con is
        ' given, both con and trans go to ExecSelect unchanged, and trans may still be Nothing.
        ' The other methods choose their path the same way.
        If con Is Nothing Then
            ' AddressOf GeDBTableInfo hands ExecSelect a factory for the typed, case-sensitive
            ' DataSet rather than a ready instance. DataVersion is passed through untouched.
            Return ExecSelect(Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>社員給与情報を取得する</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">処理月</param>
    ''' <param name="KanriID">管理ID1</param>
    ''' <returns>社員給与情報</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo2(ByVal JimushoID As String _
                            , ByVal NaibuID As Integer _
                            , ByVal Tsuki As Integer _
                            , ByVal KanriID As Integer _
                            , Optional ByVal con As SqlConnection = Nothing _
                            , Optional ByVal trans As SqlTransaction = Nothing _
                            , Optional ByVal DataVersion As Integer = 0 _
                            ) As DataSet

        ' Returns the same columns as SelectInfo, narrowed to one processing month and one integer
        ' KanriID.
        Dim Params As New ParameterCollection
        Dim sb As New StringBuilder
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
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,KoumokuKeisanShiki ")
        sb.Append("      ,ShikyuHasuShori ")
        sb.Append("      ,TitlePrintKbn ")
        sb.Append("      ,KazeiTaisho ")
        sb.Append("      ,HikazeiTaisho ")
        sb.Append("      ,ChinginShukeiKbn ")
        sb.Append("      ,HoushuShukeiKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM T_NkyKyuyoMeisaiShikyu ")

        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        sb.Append("  AND Tsuki = @Tsuki ")
        sb.Append("  AND KanriID = @KanriID ")

        Dim Sql As String = sb.ToString()

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@Tsuki", Tsuki)
        Params.Add("@KanriID", KanriID)

        ' The same connection choice as SelectInfo. Only the SQL and the parameter set differ.
        If con Is Nothing Then
            Return ExecSelect(Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>社員給与情報を取得する</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">処理月</param>
    ''' <param name="KoyouKbnID">雇用区分ID</param>
    ''' <param name="KanriID">管理ID1</param>
    ''' <returns>社員給与情報</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo3(ByVal JimushoID As String _
                            , ByVal NaibuID As Integer _
                            , ByVal Tsuki As Integer _
                            , ByVal KoyouKbnID As Integer _
                            , ByVal KanriID As String _
                            , Optional ByVal con As SqlConnection = Nothing _
                            , Optional ByVal trans As SqlTransaction = Nothing _
                            , Optional ByVal DataVersion As Integer = 0 _
                            ) As DataSet

        ' Unlike SelectInfo2, this method takes KanriID as a comma-separated string of any length
        ' and also filters on the employment category KoyouKbnID.
        Dim Params As New ParameterCollection
        Dim sb As New StringBuilder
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
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,KoumokuKeisanShiki ")
        sb.Append("      ,ShikyuHasuShori ")
        sb.Append("      ,TitlePrintKbn ")
        sb.Append("      ,KazeiTaisho ")
        sb.Append("      ,HikazeiTaisho ")
        sb.Append("      ,ChinginShukeiKbn ")
        sb.Append("      ,HoushuShukeiKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM T_NkyKyuyoMeisaiShikyu ")

        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        sb.Append("  AND Tsuki = @Tsuki ")
        sb.Append("  AND KoyouKbnID = @KoyouKbnID ")
        ' An empty KanriID adds no KanriID condition at all, which widens the result to every
        ' KanriID for the month and category. KanriID must not be Nothing, because reading Length
        ' on Nothing throws a NullReferenceException.
        If KanriID.Length > 0 Then
            ' Example: the input "3, 7" splits into "3" and " 7". The loop below trims them and
            ' appends "AND KanriID in ( @KanriID0,@KanriID1 )". A doubled comma such as "3,,7"
            ' yields an empty middle item, which is bound as an empty string.
            Dim KanriIDList As String() = KanriID.Split(","c)
            sb.Append("  AND KanriID in ( ")
            For idx As Integer = 0 To KanriIDList.Length - 1
                If idx > 0 Then sb.Append(",")
                ' Numbering the placeholders by position gives each list item its own parameter,
                ' so the item values are bound rather than pasted into the SQL text.
                sb.Append("@KanriID").Append(idx.ToString())
                ' These parameters carry the trimmed strings, not integers, so the database
                ' converts them when comparing against KanriID.
                Params.Add("@KanriID" & idx.ToString(), KanriIDList(idx).Trim())
            Next
            sb.Append(" )")
        End If

        Dim Sql As String = sb.ToString()

        ' The KanriID parameters are already in the collection at this point. Order of addition
        ' does not matter, because every placeholder is matched by name.
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@Tsuki", Tsuki)
        Params.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>社員給与情報を取得する</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">処理月</param>
    ''' <returns>社員給与情報</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo4(ByVal JimushoID As String _
                            , ByVal NaibuID As Integer _
                            , ByVal Tsuki As Integer _
                            , Optional ByVal con As SqlConnection = Nothing _
                            , Optional ByVal trans As SqlTransaction = Nothing _
                            , Optional ByVal DataVersion As Integer = 0 _
                            ) As DataSet

        ' Filters on office, internal ID and month only, so rows for every KanriID and employment
        ' category in that month are returned.
        Dim Params As New ParameterCollection
        Dim sb As New StringBuilder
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
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,KoumokuKeisanShiki ")
        sb.Append("      ,ShikyuHasuShori ")
        sb.Append("      ,TitlePrintKbn ")
        sb.Append("      ,KazeiTaisho ")
        sb.Append("      ,HikazeiTaisho ")
        sb.Append("      ,ChinginShukeiKbn ")
        sb.Append("      ,HoushuShukeiKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM T_NkyKyuyoMeisaiShikyu ")

        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        sb.Append("  AND Tsuki = @Tsuki ")

        Dim Sql As String = sb.ToString()

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@Tsuki", Tsuki)

        If con Is Nothing Then
            Return ExecSelect(Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, Sql, Params, AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' DataSetをHINT付でインスタンス化する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet
        ' A new typed DataSet is created on every call, so results from separate selects never
        ' share one instance.
        Dim ds As New NkyKyuyoMeisaiShikyuData
        ' With CaseSensitive set, string comparisons inside this DataSet, such as Select filters
        ' and unique constraints, treat upper and lower case as different.
        ds.CaseSensitive = True
        Return ds
    End Function

#End Region

#Region "データ登録メソッド"

    ''' <summary>
    ''' 社員給与情報を登録する
    ''' </summary>
    ''' <param name="ds">更新データ</param>
    ''' <param name="DataVersion">同時実行制御(0:なし、1:あり)</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet _
                             , Optional ByVal con As SqlConnection = Nothing _
                             , Optional ByVal trans As SqlTransaction = Nothing _
                             , Optional ByVal DataVersion As Integer = 0 _
                             , Optional ByVal UserID As String = "" _
                             ) As Integer Implements INkyDac.InsertInfo

        ' Inserts every row of the DataSet's T_NkyKyuyoMeisaiShikyu table one statement at a time
        ' and returns the summed counts that ExecInsert reports.
        Dim Params As New ParameterCollection
        Dim sb As New StringBuilder
        ' RowVersion is not in the column list, so its value comes from the database rather than
        ' from the DataSet row.
        sb.Append("INSERT INTO T_NkyKyuyoMeisaiShikyu ")
        sb.Append("           (JimushoID ")
        sb.Append("           ,NaibuID ")
        sb.Append("           ,Tsuki ")
        sb.Append("           ,Kai ")
        sb.Append("           ,KanriID ")
        sb.Append("           ,KoyouKbnID ")
        sb.Append("           ,KoumokuLayoutID ")
        sb.Append("           ,KoumokuKbn ")
        sb.Append("           ,KoumokuID ")
        sb.Append("           ,KoumokuDisplayName ")
        sb.Append("           ,KoumokuSetteichi ")
        sb.Append("           ,KoumokuSetteichiKbn ")
        sb.Append("           ,KoumokuZokuseiCode ")
        sb.Append("           ,KoumokuKeisanKbn ")
        sb.Append("           ,KoumokuKeisanShiki ")
        sb.Append("           ,ShikyuHasuShori ")
        sb.Append("           ,TitlePrintKbn ")
        sb.Append("           ,KazeiTaisho ")
        sb.Append("           ,HikazeiTaisho ")
        sb.Append("           ,ChinginShukeiKbn ")
        sb.Append("           ,HoushuShukeiKbn ")
        sb.Append("           ,LastUpdateUserID ")
        sb.Append("           ,LastUpdateTime) ")
        sb.Append("     VALUES ")
        sb.Append("           (@JimushoID ")
        sb.Append("           ,@NaibuID ")
        sb.Append("           ,@Tsuki ")
        sb.Append("           ,@Kai ")
        sb.Append("           ,@KanriID ")
        sb.Append("           ,@KoyouKbnID ")
        sb.Append("           ,@KoumokuLayoutID ")
        sb.Append("           ,@KoumokuKbn ")
        sb.Append("           ,@KoumokuID ")
        sb.Append("           ,@KoumokuDisplayName ")
        sb.Append("           ,@KoumokuSetteichi ")
        sb.Append("           ,@KoumokuSetteichiKbn ")
        sb.Append("           ,@KoumokuZokuseiCode ")
        sb.Append("           ,@KoumokuKeisanKbn ")
        sb.Append("           ,@KoumokuKeisanShiki ")
        sb.Append("           ,@ShikyuHasuShori ")
        sb.Append("           ,@TitlePrintKbn ")
        sb.Append("           ,@KazeiTaisho ")
        sb.Append("           ,@HikazeiTaisho ")
        sb.Append("           ,@ChinginShukeiKbn ")
        sb.Append("           ,@HoushuShukeiKbn ")
        sb.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime takes the database server's clock at the moment of each insert. Any
        ' LastUpdateTime value in the row is ignored.
        sb.Append("           ,GETDATE()) ")

        Dim Sql As String = sb.ToString()

        ' The 22 parameters are created once, with names only. The loop below overwrites their
        ' values for each row before each execution.
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@Tsuki")
        Params.Add("@Kai")
        Params.Add("@KanriID")
        Params.Add("@KoyouKbnID")
        Params.Add("@KoumokuLayoutID")
        Params.Add("@KoumokuKbn")
        Params.Add("@KoumokuID")
        Params.Add("@KoumokuDisplayName")
        Params.Add("@KoumokuSetteichi")
        Params.Add("@KoumokuSetteichiKbn")
        Params.Add("@KoumokuZokuseiCode")
        Params.Add("@KoumokuKeisanKbn")
        Params.Add("@KoumokuKeisanShiki")
        Params.Add("@ShikyuHasuShori")
        Params.Add("@TitlePrintKbn")
        Params.Add("@KazeiTaisho")
        Params.Add("@HikazeiTaisho")
        Params.Add("@ChinginShukeiKbn")
        Params.Add("@HoushuShukeiKbn")
        Params.Add("@LastUpdateUserID")

        Dim RecordCount As Integer = 0
        ' The table must be named T_NkyKyuyoMeisaiShikyu in ds. Otherwise Tables returns Nothing
        ' and reading Rows throws. No rows are skipped by state, and reading a row in the Deleted
        ' state raises DeletedRowInaccessibleException.
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiShikyu").Rows
            Params("@JimushoID").Value = row("JimushoID")
            Params("@NaibuID").Value = row("NaibuID")
            Params("@Tsuki").Value = row("Tsuki")
            Params("@Kai").Value = row("Kai")
            Params("@KanriID").Value = row("KanriID")
            Params("@KoyouKbnID").Value = row("KoyouKbnID")
            Params("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            Params("@KoumokuKbn").Value = row("KoumokuKbn")
            Params("@KoumokuID").Value = row("KoumokuID")
            Params("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            Params("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            Params("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            Params("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            Params("@KoumokuKeisanKbn").Value = row("KoumokuKeisanKbn")
            Params("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            Params("@ShikyuHasuShori").Value = row("ShikyuHasuShori")
            Params("@TitlePrintKbn").Value = row("TitlePrintKbn")
            Params("@KazeiTaisho").Value = row("KazeiTaisho")
            Params("@HikazeiTaisho").Value = row("HikazeiTaisho")
            Params("@ChinginShukeiKbn").Value = row("ChinginShukeiKbn")
            Params("@HoushuShukeiKbn").Value = row("HoushuShukeiKbn")
            ' UserID replaces whatever LastUpdateUserID the row holds, and the default empty
            ' string is stored as is.
            Params("@LastUpdateUserID").Value = UserID
            If con Is Nothing Then
                ' Example: three rows that each report 1 return 3. An empty table never enters the
                ' loop and returns 0.
                RecordCount += ExecInsert(Sql, Params, DataVersion)
            Else
                RecordCount += ExecInsert(con, trans, Sql, Params, DataVersion)
            End If
        Next row
        Return RecordCount

    End Function

#End Region

#Region "データ登録メソッド2"
    ''' <summary>
    ''' Unlike InsertInfo, this method hands the whole DataSet to the DataSet-based ExecInsert
    ''' overload instead of issuing one SQL statement per row.
    ''' </summary>
    Public Function InsertInfo2(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer
        ' The caller's rows are modified in place, so after this call ds carries the new
        ' LastUpdateUserID and LastUpdateTime values.
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiShikyu").Rows
            row("LastUpdateUserID") = UserID
            ' DateTime.Now reads this machine's local clock, whereas InsertInfo and UpdateInfo use
            ' the server's GETDATE(). Times written by the two insert paths can therefore differ
            ' by the offset between the two clocks.
            row("LastUpdateTime") = DateTime.Now
        Next

        If (con Is Nothing) Then
            ' The table name is passed twice, and whatever ExecInsert returns goes straight back
            ' to the caller without further counting.
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiShikyu", "T_NkyKyuyoMeisaiShikyu", DataVersion)
        Else
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiShikyu", "T_NkyKyuyoMeisaiShikyu", con, trans, DataVersion)
        End If
    End Function
#End Region

#Region "データ削除メソッド"
    ''' <summary>
    ''' 社員給与情報を削除する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="DataVersion">同時実行制御(0:なし、1:あり)</param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String _
                             , ByVal NaibuID As Integer _
                             , Optional ByVal con As SqlConnection = Nothing _
                             , Optional ByVal trans As SqlTransaction = Nothing _
                             , Optional ByVal DataVersion As Integer = 0 _
                             ) As Integer Implements INkyDac.DeleteInfo

        ' Removes every row for the office and internal ID across all months, KanriID and
        ' employment categories, and returns the count reported by ExecDelete.
        Dim RecordCount As Integer = 0
        Dim Params As New ParameterCollection
        Dim Sql As String = ""

        'SQL作成
        Sql += "DELETE FROM T_NkyKyuyoMeisaiShikyu "
        ' Only JimushoID and NaibuID restrict the delete, so callers wanting a single month or
        ' KanriID must use the other overload or DeleteInfo3.
        Sql += "  WHERE JimushoID = @JimushoID "
        Sql += "  AND NaibuID = @NaibuID "

        'パラメーター設定
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")

        '件数カウント初期化
        RecordCount = 0
        '登録値の設定
        Params("@JimushoID").Value = JimushoID
        Params("@NaibuID").Value = NaibuID

        ' The count is added once to a total that starts at 0, so the result equals the single
        ' ExecDelete result.
        If con Is Nothing Then
            RecordCount += ExecDelete(Sql, Params, DataVersion)
        Else
            RecordCount += ExecDelete(con, trans, Sql, Params, DataVersion)
        End If

        Return RecordCount
    End Function

    ''' <summary>
    ''' This overload also requires KanriID to match, which limits the delete to one KanriID for the
    ''' office and internal ID across all months.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String _
                        , ByVal NaibuID As Integer _
                            , ByVal KanriID As Integer _
                        , Optional ByVal con As SqlConnection = Nothing _
                        , Optional ByVal trans As SqlTransaction = Nothing _
                        , Optional ByVal DataVersion As Integer = 0 _
                        ) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo

        Dim RecordCount As Integer = 0
        Dim Params As New ParameterCollection
        Dim Sql As String = ""

        'SQL作成
        Sql += "DELETE FROM T_NkyKyuyoMeisaiShikyu "
        Sql += "  WHERE JimushoID = @JimushoID "
        ' KanriID is compared as an integer parameter here, whereas DeleteInfo3 and SelectInfo3
        ' bind KanriID values as strings.
        Sql += "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

        'パラメーター設定
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@KanriID")

        '件数カウント初期化
        RecordCount = 0
        '登録値の設定
        Params("@JimushoID").Value = JimushoID
        Params("@NaibuID").Value = NaibuID
        Params("@KanriID").Value = KanriID

        If con Is Nothing Then
            RecordCount += ExecDelete(Sql, Params, DataVersion)
        Else
            RecordCount += ExecDelete(con, trans, Sql, Params, DataVersion)
        End If

        Return RecordCount
    End Function


    ''' <summary>
    ''' Deletes the same row set that SelectInfo3 returns for the same arguments, so a caller can
    ''' select and delete with one filter.
    ''' </summary>
    Public Function DeleteInfo3(ByVal JimushoID As String _
                              , ByVal NaibuID As Integer _
                              , ByVal Tsuki As Integer _
                              , ByVal KoyouKbnID As Integer _
                              , ByVal KanriID As String _
                              , Optional ByVal con As SqlConnection = Nothing _
                              , Optional ByVal trans As SqlTransaction = Nothing _
                              , Optional ByVal DataVersion As Integer = 0 _
                              ) As Integer

        Dim RecordCount As Integer = 0
        Dim Params As New ParameterCollection
        Dim Sql As String = ""

        'SQL作成
        Sql += "DELETE FROM T_NkyKyuyoMeisaiShikyu "
        Sql += "  WHERE JimushoID = @JimushoID "
        Sql += "  AND NaibuID = @NaibuID AND Tsuki =@Tsuki AND KoyouKbnID = @KoyouKbnID"
        ' An empty KanriID adds no KanriID condition. The delete then removes every row for the
        ' office, internal ID, month and employment category. As in SelectInfo3, KanriID must not
        ' be Nothing.
        If KanriID.Length > 0 Then
            Dim KanriIDList As String() = KanriID.Split(","c)
            Sql += "  AND KanriID in ( "
            For idx As Integer = 0 To KanriIDList.Length - 1
                If idx > 0 Then Sql += ","
                Sql += "@KanriID" & idx.ToString()
                ' Example: "3,7" produces placeholders @KanriID0 and @KanriID1 bound to "3" and
                ' "7", the same binding as in SelectInfo3.
                Params.Add("@KanriID" & idx.ToString(), KanriIDList(idx).Trim())
            Next
            Sql += " )"
        End If
        'パラメーター設定
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@Tsuki")
        Params.Add("@KoyouKbnID")

        '件数カウント初期化
        RecordCount = 0
        '登録値の設定
        Params("@JimushoID").Value = JimushoID
        Params("@NaibuID").Value = NaibuID
        Params("@Tsuki").Value = Tsuki
        Params("@KoyouKbnID").Value = KoyouKbnID
        If con Is Nothing Then
            RecordCount += ExecDelete(Sql, Params, DataVersion)
        Else
            RecordCount += ExecDelete(con, trans, Sql, Params, DataVersion)
        End If

        Return RecordCount
    End Function

#End Region

#Region "データ更新メソッド"
    ''' <summary>社員給与情報を更新する</summary>
    ''' <param name="ds">更新データ</param>
    ''' <param name="DataVersion">同時実行制御(0:なし、1:あり)</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <remarks></remarks>
    Public Function UpdateInfo(ByVal ds As DataSet _
                             , Optional ByVal con As SqlConnection = Nothing _
                             , Optional ByVal trans As SqlTransaction = Nothing _
                             , Optional ByVal DataVersion As Integer = 0 _
                             , Optional ByVal UserID As String = "" _
                             ) As Integer

        ' Rewrites the non-key columns of each DataSet row's matching record and returns the
        ' summed counts reported by ExecUpdate.
        Dim RecordCount As Integer = 0
        Dim Params As New ParameterCollection
        Dim sb As New StringBuilder
        sb.Append("UPDATE T_NkyKyuyoMeisaiShikyu ")
        ' Only 14 descriptive columns plus the last-update user and time are changed. The seven
        ' key columns in the WHERE clause are never written, so this method cannot move a record
        ' to a new key.
        sb.Append("     SET    KoumokuKbn = @KoumokuKbn ")
        sb.Append("           ,KoumokuID = @KoumokuID ")
        sb.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
        sb.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
        sb.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
        sb.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
        sb.Append("           ,KoumokuKeisanKbn = @KoumokuKeisanKbn ")
        sb.Append("           ,KoumokuKeisanShiki = @KoumokuKeisanShiki ")
        sb.Append("           ,ShikyuHasuShori = @ShikyuHasuShori ")
        sb.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
        sb.Append("           ,KazeiTaisho = @KazeiTaisho ")
        sb.Append("           ,HikazeiTaisho = @HikazeiTaisho ")
        sb.Append("           ,ChinginShukeiKbn = @ChinginShukeiKbn ")
        sb.Append("           ,HoushuShukeiKbn = @HoushuShukeiKbn ")
        sb.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
        sb.Append("           ,LastUpdateTime = GETDATE() ")
        ' A record is identified by all seven of JimushoID, NaibuID, Tsuki, Kai, KanriID,
        ' KoyouKbnID and KoumokuLayoutID. RowVersion is not compared in this SQL.
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("        AND NaibuID = @NaibuID ")
        sb.Append("        AND Tsuki = @Tsuki ")
        sb.Append("        AND Kai = @Kai ")
        sb.Append("        AND KanriID = @KanriID ")
        sb.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sb.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        Dim Sql As String = sb.ToString()

        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@Tsuki")
        Params.Add("@Kai")
        Params.Add("@KanriID")
        Params.Add("@KoyouKbnID")
        Params.Add("@KoumokuLayoutID")
        Params.Add("@KoumokuKbn")
        Params.Add("@KoumokuID")
        Params.Add("@KoumokuDisplayName")
        Params.Add("@KoumokuSetteichi")
        Params.Add("@KoumokuSetteichiKbn")
        Params.Add("@KoumokuZokuseiCode")
        Params.Add("@KoumokuKeisanKbn")
        Params.Add("@KoumokuKeisanShiki")
        Params.Add("@ShikyuHasuShori")
        Params.Add("@TitlePrintKbn")
        Params.Add("@KazeiTaisho")
        Params.Add("@HikazeiTaisho")
        Params.Add("@ChinginShukeiKbn")
        Params.Add("@HoushuShukeiKbn")
        Params.Add("@LastUpdateUserID")

        '件数カウント初期化
        RecordCount = 0
        ' Every row is sent whatever its RowState, so unchanged rows are rewritten too and get a
        ' fresh LastUpdateTime. Key values come from the current row version, so if a key was
        ' edited in the DataSet, the WHERE targets the edited values rather than the originally
        ' loaded ones.
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiShikyu").Rows
            '登録値の設定
            Params("@JimushoID").Value = row("JimushoID")
            Params("@NaibuID").Value = row("NaibuID")
            Params("@Tsuki").Value = row("Tsuki")
            Params("@Kai").Value = row("Kai")
            Params("@KanriID").Value = row("KanriID")
            Params("@KoyouKbnID").Value = row("KoyouKbnID")
            Params("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            Params("@KoumokuKbn").Value = row("KoumokuKbn")
            Params("@KoumokuID").Value = row("KoumokuID")
            Params("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            Params("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            Params("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            Params("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            Params("@KoumokuKeisanKbn").Value = row("KoumokuKeisanKbn")
            Params("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            Params("@ShikyuHasuShori").Value = row("ShikyuHasuShori")
            Params("@TitlePrintKbn").Value = row("TitlePrintKbn")
            Params("@KazeiTaisho").Value = row("KazeiTaisho")
            Params("@HikazeiTaisho").Value = row("HikazeiTaisho")
            Params("@ChinginShukeiKbn").Value = row("ChinginShukeiKbn")
            Params("@HoushuShukeiKbn").Value = row("HoushuShukeiKbn")
            ' As in InsertInfo, UserID overrides the row's own LastUpdateUserID for every row.
            Params("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                ' Example: two rows whose keys match one record each return 2. Any count
                ' ExecUpdate reports for a row whose keys match no record is added to the same
                ' total.
                RecordCount += ExecUpdate(Sql, Params, DataVersion)
            Else
                RecordCount += ExecUpdate(con, trans, Sql, Params, DataVersion)
            End If
        Next row
        Return RecordCount

    End Function

#End Region


End Class
