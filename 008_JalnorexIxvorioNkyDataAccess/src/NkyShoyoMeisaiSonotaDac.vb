' Two data-access classes built on DacBase handle SQL Server tables: one reads, inserts, updates
' and deletes T_NkyShoyoMeisaiSonota rows, and the other reads, deletes and inserts
' M_NkyShoyoShikyubi rows. Each method builds parameterized SQL text, fills a ParameterCollection
' and passes both to a DacBase Exec method. When con is Nothing, the overload without a connection
' runs. Otherwise the caller's connection and transaction are passed on, so several calls can run
' inside one transaction. Reads get their typed dataset from GeDBTableInfo through AddressOf.
' Writes read rows from a dataset table named after the database table and return the summed
' affected counts.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyShoyoMeisaiSonotaDac fulfils INkyDac (select, insert and delete by JimushoID and NaibuID) and
''' INkyShainMeisaiDeleteDac (delete narrowed by KanriID). It also adds narrower selects and
''' deletes, a dataset-driven insert and a row-by-row update, all against T_NkyShoyoMeisaiSonota.
''' </summary>
<ClassVersionAttribute("1.0.30")>
Public Class NkyShoyoMeisaiSonotaDac : Inherits Framework.DataAccess.DacBase : Implements INkyDac, INkyShainMeisaiDeleteDac

    ''' <summary>
    ''' 型付きデータセットのID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The ID is the same as the name of the typed dataset class that GeDBTableInfo
            ' creates, NkyShoyoMeisaiSonotaData, so the two are kept in step.
            Return "NkyShoyoMeisaiSonotaData"
        End Get
    End Property

#Region " 個人明細その他の情報を取得 "

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">バージョン</param>
    ''' <returns>個人明細その他情報データセット</returns>
    ''' <remarks>主キーを指定して、個人明細その他情報を取得する</remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' Here each parameter is added together with its value, because every value is known
        ' before the query runs. The write methods instead register names first and fill values
        ' for each row.
        Dim prmc As New ParameterCollection
        Dim sql As New StringBuilder

        ' This column list is the same one SelectInfo2 and SelectInfo3 use, so all three fill the
        ' same typed dataset table. RowVersion is read here, although the insert and update never
        ' write it.
        sql.Append("SELECT JimushoID")
        sql.Append("      ,NaibuID")
        sql.Append("      ,Tsuki")
        sql.Append("      ,Kai")
        sql.Append("      ,KanriID")
        sql.Append("      ,KoyouKbnID")
        sql.Append("      ,KoumokuLayoutID")
        sql.Append("      ,KoumokuKbn")
        sql.Append("      ,KoumokuID")
        sql.Append("      ,KoumokuDisplayName")
        sql.Append("      ,KoumokuSetteichi")
        sql.Append("      ,KoumokuSetteichiKbn")
        sql.Append("      ,KoumokuZokuseiCode")
        sql.Append("      ,TitlePrintKbn")
        sql.Append("      ,RowVersion")
        sql.Append("      ,LastUpdateUserID")
        sql.Append("      ,LastUpdateTime")

        sql.Append("  FROM T_NkyShoyoMeisaiSonota ")
        ' Only JimushoID and NaibuID are filtered, so every Tsuki, Kai, KanriID and item row of
        ' that pair comes back.
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")
        Dim sqlText As String = sql.ToString
        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)
        ' Without a connection, the DacBase overload runs the query by itself. With one, the
        ' caller's connection and trans are passed on as given, and trans may still be Nothing, so
        ' the read can run inside a transaction the caller already holds.
        If con Is Nothing Then
            Return Me.ExecSelect(sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        End If
    End Function
#End Region

#Region " 個人明細その他の情報を取得 "

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="kai"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">バージョン</param>
    ''' <returns>個人明細その他情報データセット</returns>
    ''' <remarks>主キーを指定して、個人明細その他情報を取得する</remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function SelectInfo2(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal kai As Integer, ByVal KanriID As Integer, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim prmc As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID")
        sql.Append("      ,NaibuID")
        sql.Append("      ,Tsuki")
        sql.Append("      ,Kai")
        sql.Append("      ,KanriID")
        sql.Append("      ,KoyouKbnID")
        sql.Append("      ,KoumokuLayoutID")
        sql.Append("      ,KoumokuKbn")
        sql.Append("      ,KoumokuID")
        sql.Append("      ,KoumokuDisplayName")
        sql.Append("      ,KoumokuSetteichi")
        sql.Append("      ,KoumokuSetteichiKbn")
        sql.Append("      ,KoumokuZokuseiCode")
        sql.Append("      ,TitlePrintKbn")
        sql.Append("      ,RowVersion")
        sql.Append("      ,LastUpdateUserID")
        sql.Append("      ,LastUpdateTime")

        sql.Append("  FROM T_NkyShoyoMeisaiSonota ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")
        ' Narrows SelectInfo to one Kai and one KanriID, both bound as integers. Unlike
        ' SelectInfo3, KanriID here is a single exact value, not a list.
        sql.Append("  AND kai = @kai ")
        sql.Append("  AND KanriID = @KanriID ")
        Dim sqlText As String = sql.ToString
        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)
        prmc.Add("@kai", kai)
        prmc.Add("@KanriID", KanriID)
        If con Is Nothing Then
            Return Me.ExecSelect(sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        End If
    End Function
#End Region

#Region " 個人明細その他の情報を取得 "

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="kai"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">バージョン</param>
    ''' <returns>個人明細その他情報データセット</returns>
    ''' <remarks>主キーを指定して、個人明細その他情報を取得する</remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function SelectInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal kai As Integer, _
                            ByVal KoyouKbnID As Integer, ByVal KanriID As String, _
                            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                            Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim prmc As New ParameterCollection
        Dim sql As New StringBuilder

        ' The same column list as SelectInfo; only the WHERE clause built below differs.
        sql.Append("SELECT JimushoID")
        sql.Append("      ,NaibuID")
        sql.Append("      ,Tsuki")
        sql.Append("      ,Kai")
        sql.Append("      ,KanriID")
        sql.Append("      ,KoyouKbnID")
        sql.Append("      ,KoumokuLayoutID")
        sql.Append("      ,KoumokuKbn")
        sql.Append("      ,KoumokuID")
        sql.Append("      ,KoumokuDisplayName")
        sql.Append("      ,KoumokuSetteichi")
        sql.Append("      ,KoumokuSetteichiKbn")
        sql.Append("      ,KoumokuZokuseiCode")
        sql.Append("      ,TitlePrintKbn")
        sql.Append("      ,RowVersion")
        sql.Append("      ,LastUpdateUserID")
        sql.Append("      ,LastUpdateTime")

        sql.Append("  FROM T_NkyShoyoMeisaiSonota ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")
        sql.Append("  AND kai = @kai ")
        sql.Append("  AND KoyouKbnID = @KoyouKbnID ")


        ' KanriID is a comma-separated list. An empty string skips the KanriID filter, so every
        ' KanriID for the given Kai and KoyouKbnID is returned. KanriID must not be Nothing,
        ' because its Length is read directly.
        If KanriID.Length > 0 Then
            ' Each list item becomes its own numbered parameter and is not spliced into the SQL
            ' text. For example, "12, 15" splits into "12" and " 15", giving "AND KanriID in (
            ' @KanriID0,@KanriID1 )" with the values "12" and "15" after Trim.
            Dim ids As String() = KanriID.Split(","c)
            sql.Append("  AND KanriID in ( ")
            For n As Integer = 0 To ids.Length - 1
                If n > 0 Then sql.Append(",")
                sql.Append("@KanriID" & n)
                ' Values are bound as trimmed strings, not as integers the way SelectInfo2 binds
                ' its single KanriID.
                prmc.Add("@KanriID" & n, ids(n).Trim())
            Next
            sql.Append(" )")
        End If
        ' The SQL text is final here, whether or not the IN list was appended. Only the fixed key
        ' parameters are still added below.
        Dim sqlText As String = sql.ToString
        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)
        prmc.Add("@kai", kai)
        prmc.Add("@KoyouKbnID", KoyouKbnID)
        If con Is Nothing Then
            Return Me.ExecSelect(sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        End If
    End Function
#End Region

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 各問い合わせ用のメソッドにデータベース情報を教える
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' 問い合わせ用Delegate関数。既にデータセットのスキーマー設定が入っている場合には、そのデータセットを返却する
    ''' </remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Private Function GeDBTableInfo() As DataSet

        ' Every call creates a new NkyShoyoMeisaiSonotaData, and the select methods pass this
        ' function to ExecSelect with AddressOf instead of passing a dataset instance.
        ' CaseSensitive = True makes string comparisons inside the dataset, such as Select filters
        ' and unique constraints, tell upper and lower case apart.
        Dim ds As New NkyShoyoMeisaiSonotaData()
        ds.CaseSensitive = True
        Return ds
    End Function

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を挿入
    ''' </summary>
    ''' <param name="ds">個人明細その他のデータセット</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion">データベース管理課が指定するデータバージョン</param>
    ''' <returns>int</returns>
    ''' <remarks>
    ''' データセットに定義されている情報に従い、insert文を発行します。
    ''' </remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        Dim prmc As New ParameterCollection
        Dim sql As New StringBuilder

        '実装時はテーブル宣言のINSERT分の箇所のみ書き換えて下さい。
        '以降は変更する必要はありません。
        sql.Append("INSERT INTO T_NkyShoyoMeisaiSonota ")
        ' Every selected column is written except RowVersion, which is not in the list.
        ' LastUpdateTime gets the server's GETDATE() instead of any value held in the row.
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
        sql.Append("           ,TitlePrintKbn ")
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
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")
        Dim sqlText As String = sql.ToString

        ' The names are registered once without values. The loop below overwrites each Value for
        ' every row, so the same SQL text and collection serve all rows.
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@Tsuki")
        prmc.Add("@Kai")
        prmc.Add("@KanriID")
        prmc.Add("@KoyouKbnID")
        prmc.Add("@KoumokuLayoutID")
        prmc.Add("@KoumokuKbn")
        prmc.Add("@KoumokuID")
        prmc.Add("@KoumokuDisplayName")
        prmc.Add("@KoumokuSetteichi")
        prmc.Add("@KoumokuSetteichiKbn")
        prmc.Add("@KoumokuZokuseiCode")
        prmc.Add("@TitlePrintKbn")
        prmc.Add("@LastUpdateUserID")

        '実装時は各フィールドをダイナミックセットして下さい。
        '行数分、ExecUpdateを発行する必要はある様なら、ここを改造して下さい。
        Dim cnt As Integer = 0
        Dim rowKihon As DataRow
        ' The dataset must hold a table named T_NkyShoyoMeisaiSonota. Each row in it, whatever its
        ' RowState, becomes one INSERT, and cnt sums the counts ExecInsert returns. A table with
        ' no rows returns 0 without any database call.
        For Each rowKihon In ds.Tables("T_NkyShoyoMeisaiSonota").Rows()
            ' Values are copied as the row stores them, so a DBNull column is passed through to
            ' the parameter unchanged.
            prmc("@JimushoID").Value = rowKihon("JimushoID")
            prmc("@NaibuID").Value = rowKihon("NaibuID")
            prmc("@Tsuki").Value = rowKihon("Tsuki")
            prmc("@Kai").Value = rowKihon("Kai")
            prmc("@KanriID").Value = rowKihon("KanriID")
            prmc("@KoyouKbnID").Value = rowKihon("KoyouKbnID")
            prmc("@KoumokuLayoutID").Value = rowKihon("KoumokuLayoutID")
            prmc("@KoumokuKbn").Value = rowKihon("KoumokuKbn")
            prmc("@KoumokuID").Value = rowKihon("KoumokuID")
            prmc("@KoumokuDisplayName").Value = rowKihon("KoumokuDisplayName")
            prmc("@KoumokuSetteichi").Value = rowKihon("KoumokuSetteichi")
            prmc("@KoumokuSetteichiKbn").Value = rowKihon("KoumokuSetteichiKbn")
            prmc("@KoumokuZokuseiCode").Value = rowKihon("KoumokuZokuseiCode")
            prmc("@TitlePrintKbn").Value = rowKihon("TitlePrintKbn")
            ' LastUpdateUserID is taken from the UserID argument, or from the row as it stands
            ' when no UserID is given.
            If String.IsNullOrEmpty(UserID) Then
                prmc("@LastUpdateUserID").Value = rowKihon("LastUpdateUserID")
            Else
                prmc("@LastUpdateUserID").Value = UserID
            End If

            ' The connection choice is made for each row. When con and trans are given, every row
            ' goes through the same transaction, so the caller can roll back a partial batch as a
            ' whole. Without them, each row is a separate DacBase call.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sqlText, prmc, DataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sqlText, prmc, DataVersion)
            End If
        Next
        ' The sum counts only the rows ExecInsert reports, one INSERT per dataset row.
        Return cnt
    End Function

#Region " 個人明細その他の情報を挿入 "
    ''' <summary>
    ''' Unlike InsertInfo, this stamps the caller's rows and hands the whole dataset to the DataSet
    ''' overload of ExecInsert, with no SQL built here. LastUpdateTime comes from the local clock
    ''' through DateTime.Now, not from the server's GETDATE().
    ''' </summary>
    Public Function InsertInfo2(ByVal ds As DataSet, _
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0, _
                Optional ByVal UserID As String = "") As Integer
        Dim row As DataRow
        ' Rows of the passed dataset are changed in place, so after the call they carry UserID and
        ' the local time even if the insert then fails. With the default UserID, every row gets an
        ' empty LastUpdateUserID.
        For Each row In ds.Tables("T_NkyShoyoMeisaiSonota").Rows
            '最終更新者ID
            row("LastUpdateUserID") = UserID
            '最終更新年月日
            row("LastUpdateTime") = DateTime.Now
        Next

        ' MyBase calls the DacBase implementation directly. The same table name,
        ' T_NkyShoyoMeisaiSonota, is passed for both name arguments.
        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiSonota", "T_NkyShoyoMeisaiSonota", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiSonota", "T_NkyShoyoMeisaiSonota", con, trans, DataVersion)
        End If

    End Function
#End Region

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を削除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">バージョン</param>
    ''' <returns>個人明細その他の情報を削除</returns>
    ''' <remarks>主キーを指定して、個人明細その他の情報を削除する</remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        ' Removes every row of the JimushoID and NaibuID pair across all Tsuki, Kai, KanriID and
        ' items. cnt only ever holds the result of the single ExecDelete call.
        Dim prmc As New ParameterCollection
        Dim sqlText As String = ""

        sqlText += "DELETE FROM T_NkyShoyoMeisaiSonota "
        sqlText += "  WHERE JimushoID = @JimushoID "
        sqlText += "  AND NaibuID = @NaibuID "

        ' Names are added first and values set afterwards, the same pattern the insert uses for
        ' each row, though here the statement runs only once.
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        Dim cnt As Integer = 0

        '値を設定し、実行
        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID
        If con Is Nothing Then
            cnt += Me.ExecDelete(sqlText, prmc, DataVersion)
        Else
            cnt += Me.ExecDelete(con, trans, sqlText, prmc, DataVersion)
        End If

        ' The returned count is whatever ExecDelete reports for this one statement; a pair with no
        ' rows gives that call's result for zero matches.
        Return cnt
    End Function

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を削除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">バージョン</param>
    ''' <returns>個人明細その他の情報を削除</returns>
    ''' <remarks>主キーを指定して、個人明細その他の情報を削除する</remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo
        ' This overload serves INkyShainMeisaiDeleteDac and narrows the delete to one KanriID
        ' bound as an integer, so other KanriIDs of the same pair stay in place.
        Dim prmc As New ParameterCollection
        Dim sqlText As String = ""

        sqlText += "DELETE FROM T_NkyShoyoMeisaiSonota "
        sqlText += "  WHERE JimushoID = @JimushoID "
        sqlText += "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@KanriID")
        Dim cnt As Integer = 0

        '値を設定し、実行
        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID
        prmc("@KanriID").Value = KanriID
        ' The connection choice works as in the other methods: the caller's con and trans let this
        ' delete join an open transaction.
        If con Is Nothing Then
            cnt += Me.ExecDelete(sqlText, prmc, DataVersion)
        Else
            cnt += Me.ExecDelete(con, trans, sqlText, prmc, DataVersion)
        End If

        Return cnt
    End Function

#Region " 個人明細その他の情報を削除 "

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を削除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Kai"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">バージョン</param>
    ''' <returns>個人明細その他の情報を削除</returns>
    ''' <remarks>主キーを指定して、個人明細その他の情報を削除する</remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function DeleteInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Kai As Integer, _
                                ByVal KoyouKbnID As Integer, ByVal KanriID As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As Integer

        Dim prmc As New ParameterCollection
        Dim sqlText As String = ""

        sqlText += "DELETE FROM T_NkyShoyoMeisaiSonota "
        sqlText += "  WHERE JimushoID = @JimushoID "
        sqlText += "  AND NaibuID = @NaibuID AND Kai =@Kai AND KoyouKbnID = @KoyouKbnID"

        ' The list handling is the same as in SelectInfo3: "4,9" deletes rows whose KanriID
        ' matches "4" or "9". An empty KanriID drops this filter and deletes every row for that
        ' JimushoID, NaibuID, Kai and KoyouKbnID. KanriID must not be Nothing, because Length is
        ' read.
        If KanriID.Length > 0 Then
            Dim ids As String() = KanriID.Split(","c)
            sqlText &= "  AND KanriID in ( "
            For n As Integer = 0 To ids.Length - 1
                If n > 0 Then sqlText &= ","
                sqlText &= "@KanriID" & n
                prmc.Add("@KanriID" & n, ids(n).Trim())
            Next
            sqlText &= " )"
        End If

        ' The fixed parameters are registered after the numbered ones and given their values
        ' below. The SQL string is already final at this point.
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@Kai")
        prmc.Add("@KoyouKbnID")
        Dim cnt As Integer = 0

        '値を設定し、実行
        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID
        prmc("@Kai").Value = Kai
        prmc("@KoyouKbnID").Value = KoyouKbnID
        ' One DELETE covers the whole list, so the returned count spans every matched KanriID.
        If con Is Nothing Then
            cnt += Me.ExecDelete(sqlText, prmc, DataVersion)
        Else
            cnt += Me.ExecDelete(con, trans, sqlText, prmc, DataVersion)
        End If

        Return cnt
    End Function
#End Region

    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 個人明細その他の情報を更新
    ''' </summary>
    ''' <param name="ds" mode="IN">更新対象データが格納されているデータセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データベース管理課が指定するデータバージョン</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' データセットに定義されている情報に従い、更新を行う
    ''' </remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function UpdateInfo(ByVal ds As DataSet, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer
        'SQL文構築
        Dim prmc As New ParameterCollection
        Dim sql As New StringBuilder
        ' Every column is set, including the seven that the WHERE also matches. Those columns are
        ' rewritten with the values they already hold, so this method cannot change them.
        sql.Append("UPDATE T_NkyShoyoMeisaiSonota")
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
        sql.Append("      ,TitlePrintKbn = @TitlePrintKbn")
        sql.Append("      ,LastUpdateUserID = @LastUpdateUserID")
        sql.Append("      ,LastUpdateTime =  GETDATE()")
        ' The target is found by JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID and
        ' KoumokuLayoutID, taken from the dataset row's current values. If no database row matches
        ' them, nothing is updated for that dataset row.
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("        AND NaibuID = @NaibuID ")
        sql.Append("        AND Tsuki = @Tsuki ")
        sql.Append("        AND Kai = @Kai ")
        sql.Append("        AND KanriID = @KanriID ")
        sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")
        Dim sqlText As String = sql.ToString

        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@Tsuki")
        prmc.Add("@Kai")
        prmc.Add("@KanriID")
        prmc.Add("@KoyouKbnID")
        prmc.Add("@KoumokuLayoutID")
        prmc.Add("@KoumokuKbn")
        prmc.Add("@KoumokuID")
        prmc.Add("@KoumokuDisplayName")
        prmc.Add("@KoumokuSetteichi")
        prmc.Add("@KoumokuSetteichiKbn")
        prmc.Add("@KoumokuZokuseiCode")
        prmc.Add("@TitlePrintKbn")
        prmc.Add("@LastUpdateUserID")

        '実装時は各フィールドをダイナミックセットして下さい。
        '行数分、ExecUpdateを発行する必要はある様なら、ここを改造して下さい。
        Dim cnt As Integer = 0
        Dim rowKihon As DataRow
        ' The dataset must contain T_NkyShoyoMeisaiSonota. Each row, whatever its RowState, is
        ' sent as its own UPDATE, and the counts are summed into cnt.
        For Each rowKihon In ds.Tables("T_NkyShoyoMeisaiSonota").Rows
            prmc("@JimushoID").Value = rowKihon("JimushoID")
            prmc("@NaibuID").Value = rowKihon("NaibuID")
            prmc("@Tsuki").Value = rowKihon("Tsuki")
            prmc("@Kai").Value = rowKihon("Kai")
            prmc("@KanriID").Value = rowKihon("KanriID")
            prmc("@KoyouKbnID").Value = rowKihon("KoyouKbnID")
            prmc("@KoumokuLayoutID").Value = rowKihon("KoumokuLayoutID")
            prmc("@KoumokuKbn").Value = rowKihon("KoumokuKbn")
            prmc("@KoumokuID").Value = rowKihon("KoumokuID")
            prmc("@KoumokuDisplayName").Value = rowKihon("KoumokuDisplayName")
            prmc("@KoumokuSetteichi").Value = rowKihon("KoumokuSetteichi")
            prmc("@KoumokuSetteichiKbn").Value = rowKihon("KoumokuSetteichiKbn")
            prmc("@KoumokuZokuseiCode").Value = rowKihon("KoumokuZokuseiCode")
            prmc("@TitlePrintKbn").Value = rowKihon("TitlePrintKbn")

            ' The value copied from the row is replaced by UserID on the next assignment. The
            ' stored LastUpdateUserID is therefore always the UserID argument, which is an empty
            ' string when none is passed, while LastUpdateTime comes from GETDATE().
            prmc("@LastUpdateUserID").Value = rowKihon("LastUpdateUserID")

            '改正タイムスタンプ対応
            prmc("@LastUpdateUserID").Value = UserID


            ' As in InsertInfo, passing con and trans runs every row's update in the caller's
            ' transaction. Without them, each row is a separate DacBase call.
            If con Is Nothing Then
                cnt += Me.ExecUpdate(sqlText, prmc, DataVersion)
            Else
                cnt += Me.ExecUpdate(con, trans, sqlText, prmc, DataVersion)
            End If
        Next
        ' A table with no rows returns 0 without any database call.
        Return cnt
    End Function

End Class

#Region " 勤務社員表 "

''' <summary>
''' 給与明細その他情報取得を行う。
''' </summary>
''' <remarks>
''' </remarks>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyShoyoShikyubiDac : Inherits Framework.DataAccess.DacBase : Implements INkyDac

    ''' <summary>
    ''' 型付きデータセットのID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The ID is the same as the name of the typed dataset NkyShoyoShikyubiData that
            ' GeDBTableInfo below creates, so the two change together. This class reads, deletes
            ' and inserts M_NkyShoyoShikyubi rows; it has no update method.
            Return "NkyShoyoShikyubiData"
        End Get
    End Property

    ''' <summary>
    '''  問い合わせ用のメソッドにデータベース情報を教える
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>問い合わせ用Delegate関数。既にデータセットのスキーマー設定が入っている場合には、そのデータセットを返却する</remarks>
    Private Function GeDBTableInfo() As DataSet
        ' This does the same job as in NkyShoyoMeisaiSonotaDac: each call builds a new
        ' case-sensitive typed dataset, and SelectInfo passes this function to ExecSelect with
        ' AddressOf.
        Dim ds As New NkyShoyoShikyubiData()
        ds.CaseSensitive = True
        Return ds
    End Function

#Region " Select "
    ''' <summary>
    ''' 給与情報を取得する。
    ''' キー項目を整数型で定義し、与えられたデータでExact matchさせて取得する。
    ''' </summary>
    ''' <param name="con">使用するコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    ''' <param name="DataVersion">指定したいバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        Dim prmc As New ParameterCollection
        Dim sql As New StringBuilder

        ' Reads M_NkyShoyoShikyubi, not the T_ table of the other class. ShikyuKbnID, StartYmd,
        ' EndYmd, Shikyubi, ShoyoName and InputFlg are columns of this table only.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,ShikyuKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyubi ")
        sql.Append("      ,ShoyoName ")
        sql.Append("      ,InputFlg ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShoyoShikyubi ")
        ' Every row of the JimushoID and NaibuID pair comes back, including all ShikyuKbnID, Tsuki
        ' and Kai values; the parentheses do not change the condition.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        Dim sqlText As String = sql.ToString
        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)
        ' The connection choice works as in the other class: con and trans are passed on when
        ' given, and otherwise DacBase runs the query without them.
        If con Is Nothing Then
            Return Me.ExecSelect(sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlText, prmc, AddressOf Me.GeDBTableInfo, DataVersion)
        End If
    End Function

#End Region

#Region " Delete "
    '''----------------------------------------------------------------------
    ''' <summary>
    ''' 給与情報を削除
    ''' </summary>
    ''' <param name="con">使用するコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    ''' <param name="DataVersion">指定したいバージョン</param>
    ''' <returns>削除件数</returns>
    ''' <remarks>
    ''' Primarykeyは１項目がデータセット独自のIDとし、他をカンマで区切りDBKEYとする。
    ''' </remarks>
    ''' <history>
    ''' </history>
    '''----------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, _
                           ByVal NaibuID As Integer, _
                           Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                           Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                           Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim prmc As New ParameterCollection
        Dim sqlText As String = ""

        ' Deletes every M_NkyShoyoShikyubi row for the pair in one statement and returns its
        ' count. This class has no narrower delete.
        sqlText += "DELETE FROM M_NkyShoyoShikyubi "
        sqlText += "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        Dim cnt As Integer = 0

        '値を設定し、実行
        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID

        If con Is Nothing Then
            cnt += Me.ExecDelete(sqlText, prmc, DataVersion)
        Else
            cnt += Me.ExecDelete(con, trans, sqlText, prmc, DataVersion)
        End If

        Return cnt
    End Function

#End Region

#Region " Insert "
    ''' <summary>
    ''' 勤務者情報を挿入する
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion">データベース管理課が指定するデータバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet _
        , Optional ByVal con As SqlClient.SqlConnection = Nothing _
        , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
        , Optional ByVal dataVersion As Integer = 0 _
        , Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

        'LastUpdateUserID,LastUpdateTimeセット
        Dim row As DataRow
        ' The dataset must contain a table named M_NkyShoyoShikyubi. Each of its rows is stamped
        ' in place with userId and the local DateTime.Now before the insert, so the caller's rows
        ' keep these values afterwards. The default userId leaves an empty LastUpdateUserID.
        For Each row In ds.Tables("M_NkyShoyoShikyubi").Rows
            row("LastUpdateUserID") = userId
            row("LastUpdateTime") = DateTime.Now
        Next
        ' Uses the DataSet overload of ExecInsert, passing M_NkyShoyoShikyubi for both name
        ' arguments, with con and trans added only when a connection is given.
        If con Is Nothing Then
            Return Me.ExecInsert(ds, "M_NkyShoyoShikyubi", "M_NkyShoyoShikyubi", dataVersion)
        Else
            Return Me.ExecInsert(ds, "M_NkyShoyoShikyubi", "M_NkyShoyoShikyubi", con, trans, dataVersion)
        End If
    End Function

#End Region

End Class
#End Region
