' Reads, inserts, updates and deletes rows of T_NkyKyuyoMeisaiKojo through the DacBase helpers
' ExecSelect, ExecInsert, ExecUpdate and ExecDelete. Each method builds parameterized SQL in a
' ParameterCollection and then calls one of two helper overloads. When con is Nothing it uses the
' overload with no connection; otherwise it passes con and trans together. Selects fill a new
' case-sensitive typed dataset made by GeDBTableInfo. A comma-separated KanriID string is expanded
' into numbered parameters by BuildKanriIDParams. Row-based insert and update walk the caller's
' T_NkyKyuyoMeisaiKojo table and sum the per-row counts.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase

''' <summary>
''' 給与明細テーブル控除DACクラス
''' </summary>
<ClassVersion("1.0.23")> _
Public Class NkyKyuyoMeisaiKojoDac
       Inherits Framework.DataAccess.DacBase
       Implements INkyDac, INkyShainMeisaiDeleteDac

       ''' <summary>
       ''' Returns the name of the typed dataset class that GeDBTableInfo instantiates, so the two
       ''' match.
       ''' </summary>
       Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
           Get
               Return "NkyKyuyoMeisaiKojoData"
           End Get
       End Property

#Region "SelectInfo(事務所ID,内部ID)"
       ''' <summary>
       ''' 給与明細テーブル控除情報を取得する
       ''' </summary>
       ''' <param name="JimushoID">事務所IDキー</param>
       ''' <param name="NaibuID">内部IDキー</param>
       ''' <param name="con">Connection</param>
       ''' <param name="trans">Transaction情報</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>給与明細テーブル控除情報</returns>
       Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
               Optional ByVal con As SqlConnection = Nothing, _
               Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

           ' The selected column list is the same in all three named selects and includes
           ' RowVersion and LastUpdateTime, which InsertInfo does not take from the row.
           Dim param As New ParameterCollection
           Dim sql As New System.Text.StringBuilder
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
           sql.Append("      ,KojoHasuShori ")
           sql.Append("      ,TitlePrintKbn ")
           sql.Append("      ,RowVersion ")
           sql.Append("      ,LastUpdateUserID ")
           sql.Append("      ,LastUpdateTime ")
           sql.Append("  FROM T_NkyKyuyoMeisaiKojo ")
           ' Only the office and internal ID are filtered, so the result holds every month, Kai
           ' and KanriID row for that pair.
           sql.Append("  WHERE JimushoID = @JimushoID ")
           sql.Append("  AND NaibuID = @NaibuID ")
           Dim cmdTxt As String = sql.ToString

           'キーの設定
           param.Add("@JimushoID", JimushoID)
           param.Add("@NaibuID", NaibuID)

           'データセットの取得
           If con Is Nothing Then
               ' The transaction is passed only together with a connection; with con Nothing,
               ' trans is ignored. GeDBTableInfo is handed over as the factory for the dataset
               ' that receives the rows.
               Return ExecSelect(cmdTxt, param, AddressOf GeDBTableInfo, DataVersion)
           Else
               Return ExecSelect(con, trans, cmdTxt, param, AddressOf GeDBTableInfo, DataVersion)
           End If

       End Function
#End Region

#Region "SelectInfo2"
       ''' <summary>
       ''' 給与明細テーブル控除情報を取得する
       ''' </summary>
       ''' <param name="JimushoID">事務所IDキー</param>
       ''' <param name="NaibuID">内部IDキー</param>
       ''' <param name="Tsuki">月キー</param>
       ''' <param name="KanriID">管理IDキー</param>
       ''' <param name="con">Connection</param>
       ''' <param name="trans">Transaction情報</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>給与明細テーブル控除情報</returns>
       Public Function SelectInfo2(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KanriID As Integer, _
               Optional ByVal con As SqlConnection = Nothing, _
               Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

           ' Same columns as SelectInfo, narrowed to one month and one KanriID, which here is an
           ' Integer compared by equality rather than the string list used by SelectInfo3.
           Dim param As New ParameterCollection
           Dim sql As New System.Text.StringBuilder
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
           sql.Append("      ,KojoHasuShori ")
           sql.Append("      ,TitlePrintKbn ")
           sql.Append("      ,RowVersion ")
           sql.Append("      ,LastUpdateUserID ")
           sql.Append("      ,LastUpdateTime ")
           sql.Append("  FROM T_NkyKyuyoMeisaiKojo ")
           sql.Append("  WHERE JimushoID = @JimushoID ")
           sql.Append("  AND NaibuID = @NaibuID ")
           sql.Append("  AND Tsuki = @Tsuki ")
           sql.Append("  AND KanriID = @KanriID ")
           Dim cmdTxt As String = sql.ToString
           'キーの設定
           param.Add("@JimushoID", JimushoID)
           param.Add("@NaibuID", NaibuID)
           param.Add("@Tsuki", Tsuki)
           param.Add("@KanriID", KanriID)

           'データセットの取得
           If con Is Nothing Then
               Return ExecSelect(cmdTxt, param, AddressOf GeDBTableInfo, DataVersion)
           Else
               Return ExecSelect(con, trans, cmdTxt, param, AddressOf GeDBTableInfo, DataVersion)
           End If
       End Function
#End Region

#Region "SelectInfo3"
       ''' <summary>
       ''' 給与明細テーブル控除情報を取得する
       ''' </summary>
       ''' <param name="JimushoID">事務所IDキー</param>
       ''' <param name="NaibuID">内部IDキー</param>
       ''' <param name="Tsuki">月キー</param>
       ''' <param name="KoyouKbnID">雇用区分IDキー</param>
       ''' <param name="KanriID">管理IDキー</param>
       ''' <param name="con">Connection</param>
       ''' <param name="trans">Transaction情報</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>給与明細テーブル控除情報</returns>
       Public Function SelectInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String, _
               Optional ByVal con As SqlConnection = Nothing, _
               Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

           ' Unlike SelectInfo2, KanriID here is a comma-separated string and KoyouKbnID is an
           ' extra filter, so several KanriIDs can be read for one month and employment type in
           ' one query.
           Dim param As New ParameterCollection
           Dim sql As New System.Text.StringBuilder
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
           sql.Append("      ,KojoHasuShori ")
           sql.Append("      ,TitlePrintKbn ")
           sql.Append("      ,RowVersion ")
           sql.Append("      ,LastUpdateUserID ")
           sql.Append("      ,LastUpdateTime ")
           sql.Append("  FROM T_NkyKyuyoMeisaiKojo ")
           sql.Append("  WHERE JimushoID = @JimushoID ")
           sql.Append("  AND NaibuID = @NaibuID ")
           sql.Append("  AND Tsuki = @Tsuki ")
           sql.Append("  AND KoyouKbnID = @KoyouKbnID ")
           ' An empty KanriID drops the KanriID condition entirely, so every KanriID for that
           ' month and KoyouKbnID is returned. Because .Length is read first, KanriID must not be
           ' Nothing.
           If KanriID.Length > 0 Then
               ' BuildKanriIDParams adds the list values into param as a side effect. For example,
               ' "3,5" appends "AND KanriID in ( @KanriIDList0,@KanriIDList1 )", and both values
               ' must travel in the same collection passed to ExecSelect.
               sql.Append("  AND KanriID in ( ").Append(BuildKanriIDParams(KanriID, param)).Append(" )")
           End If
           Dim cmdTxt As String = sql.ToString
           'キーの設定
           param.Add("@JimushoID", JimushoID)
           param.Add("@NaibuID", NaibuID)
           param.Add("@Tsuki", Tsuki)
           param.Add("@KoyouKbnID", KoyouKbnID)

           'データセットの取得
           If con Is Nothing Then
               Return ExecSelect(cmdTxt, param, AddressOf GeDBTableInfo, DataVersion)
           Else
               Return ExecSelect(con, trans, cmdTxt, param, AddressOf GeDBTableInfo, DataVersion)
           End If
       End Function
#End Region

#Region "共通"
       ''' <summary>
       ''' DBテーブル情報取得
       ''' </summary>
       Private Function GeDBTableInfo() As DataSet
           ' Used as the dataset factory by every select in this class; the typed dataset supplies
           ' the table schema the rows are loaded into.
           Dim ds As DataSet = New NkyKyuyoMeisaiKojoData
           ' CaseSensitive makes string comparisons in this dataset's tables (Select filters,
           ' sorting, unique constraints) distinguish upper and lower case.
           ds.CaseSensitive = True
           Return ds
       End Function

       ''' <summary>
       ''' 管理IDリストの各要素をパラメータとして登録し、IN句用のパラメータ名リストを返す
       ''' </summary>
       ''' <param name="KanriID">管理IDリスト(カンマ区切り)</param>
       ''' <param name="param">パラメータコレクション</param>
       ''' <returns>カンマ区切りのパラメータ名</returns>
       Private Function BuildKanriIDParams(ByVal KanriID As String, ByVal param As ParameterCollection) As String
           ' Nothing or empty adds no parameters and returns an empty string. SelectInfo3 and
           ' DeleteInfo3 check the length before calling, so only the list-based SelectInfo
           ' reaches this branch, and it substitutes NULL.
           If String.IsNullOrEmpty(KanriID) Then
               Return ""
           End If
           Dim names As New List(Of String)
           Dim idx As Integer = 0
           ' Worked example: "1, '2',3" splits into "1", " '2'" and "3". These bind as
           ' @KanriIDList0="1", @KanriIDList1="2" and @KanriIDList2="3", and the function returns
           ' "@KanriIDList0,@KanriIDList1,@KanriIDList2".
           For Each item As String In KanriID.Split(","c)
               ' Spaces are trimmed before single quotes, so " 'A' " becomes A but "' A'" keeps
               ' its inner space. An empty item such as the middle of "1,,2" is bound as an empty
               ' string. All values are bound as strings, and SQL Server converts them against the
               ' KanriID column.
               Dim value As String = item.Trim().Trim("'"c)
               ' Numbering restarts at 0 on each call, so this must run at most once per
               ' ParameterCollection to keep the names unique; each caller calls it once.
               Dim name As String = "@KanriIDList" & idx.ToString()
               param.Add(name, value)
               names.Add(name)
               idx += 1
           Next
           ' Joined with commas and no spaces, ready to sit directly inside an IN ( ... ) clause.
           Return String.Join(",", names)
       End Function
#End Region

#Region "INkyDac"
       ''' <summary>
       ''' 給与明細テーブル情報を取得する
       ''' </summary>
       ''' <param name="jimushoID">事務所ID</param>
       ''' <param name="naibuID">内部ID</param>
       ''' <param name="kanriID">管理ID(索引)</param>
       ''' <param name="con">データベース接続オブジェクト</param>
       ''' <param name="trans">トランザクションオブジェクト</param>
       ''' <param name="dataVersion">データバージョン</param>
       ''' <returns>給与明細テーブル情報</returns>
       Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal dataVersion As Integer = 0) As DataSet
           ' Unlike the hand-written selects, the base text here comes from GetSelectSQL using the
           ' typed dataset and the table name. It is then narrowed by a KanriID list.
           Dim cmdTxt As String
           Dim param As New Framework.DataAccess.DacBase.ParameterCollection

           '検索キーセット
           param.Add("@JimushoID", jimushoID)
           param.Add("@NaibuID", naibuID)

           ' @JimushoID and @NaibuID are already in param when GetSelectSQL receives it. Since the
           ' text appended afterwards begins with AND, the SQL returned here has to end in a WHERE
           ' condition for the statement to parse.
           Dim sql As New StringBuilder(GetSelectSQL(New NkyKyuyoMeisaiKojoData, param, "T_NkyKyuyoMeisaiKojo"))
           param.Add("@KanriID", kanriID)
           ' kanriID is a comma-separated list here; each item is bound as its own @KanriIDList
           ' parameter. An empty list gives IN (NULL), which matches no row.
           Dim kanriIDParams As String = BuildKanriIDParams(kanriID, param)
           ' Example: kanriID "10,20" gives " AND KanriID IN (@KanriIDList0,@KanriIDList1)". The
           ' empty case is the opposite of SelectInfo3, where an empty list removes the filter
           ' instead of matching nothing.
           sql.AppendFormat(" AND KanriID IN ({0})", If(kanriIDParams.Length > 0, kanriIDParams, "NULL"))
           cmdTxt = sql.ToString

           If con Is Nothing Then
               Return ExecSelect(cmdTxt, param, AddressOf GeDBTableInfo, dataVersion)
           Else
               Return ExecSelect(con, trans, cmdTxt, param, AddressOf GeDBTableInfo, dataVersion)
           End If
       End Function

       ''' <summary>
       ''' 給与明細テーブル情報を登録する
       ''' </summary>
       ''' <param name="ds">テーブル情報のデータセット</param>
       ''' <param name="con">データベース接続オブジェクト</param>
       ''' <param name="trans">トランザクションオブジェクト</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>処理件数</returns>
       Public Function InsertInfo(ByVal ds As DataSet, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0, _
                                  Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
           ' Inserts one row per DataRow with a separate command each time; the return value is
           ' the sum of the counts ExecInsert reports.
           Dim cmdTxt As String
           Dim Count As Integer
           Dim param As New ParameterCollection

           Dim sql As New System.Text.StringBuilder
           sql.Append("INSERT INTO T_NkyKyuyoMeisaiKojo ")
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
           sql.Append("           ,KojoHasuShori ")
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
           sql.Append("           ,@KoumokuKeisanKbn ")
           sql.Append("           ,@KoumokuKeisanShiki ")
           sql.Append("           ,@KojoHasuShori ")
           sql.Append("           ,@TitlePrintKbn ")
           sql.Append("           ,@LastUpdateUserID ")
           ' LastUpdateTime is set from the database server's clock, not from the row, and
           ' RowVersion is not in the column list at all.
           sql.Append("           ,GETDATE()) ")
           cmdTxt = sql.ToString

           ' Parameters are declared by name only, once, and the loop overwrites their values for
           ' each row, so the same command text and collection serve every insert.
           param.Add("@JimushoID")
           param.Add("@NaibuID")
           param.Add("@Tsuki")
           param.Add("@Kai")
           param.Add("@KanriID")
           param.Add("@KoyouKbnID")
           param.Add("@KoumokuLayoutID")
           param.Add("@KoumokuKbn")
           param.Add("@KoumokuID")
           param.Add("@KoumokuDisplayName")
           param.Add("@KoumokuSetteichi")
           param.Add("@KoumokuSetteichiKbn")
           param.Add("@KoumokuZokuseiCode")
           param.Add("@KoumokuKeisanKbn")
           param.Add("@KoumokuKeisanShiki")
           param.Add("@KojoHasuShori")
           param.Add("@TitlePrintKbn")
           param.Add("@LastUpdateUserID")

           Count = 0
           ' The dataset must contain a table named T_NkyKyuyoMeisaiKojo, because ds.Tables
           ' returns Nothing for an unknown name. An empty table returns 0. Rows already inserted
           ' before a failing row are not undone here; keeping the batch atomic depends on the
           ' transaction the caller supplies.
           For Each Row As DataRow In ds.Tables("T_NkyKyuyoMeisaiKojo").Rows
               '検索キーセット
               param("@JimushoID").Value = Row("JimushoID")
               param("@NaibuID").Value = Row("NaibuID")
               param("@Tsuki").Value = Row("Tsuki")
               param("@Kai").Value = Row("Kai")
               param("@KanriID").Value = Row("KanriID")
               param("@KoyouKbnID").Value = Row("KoyouKbnID")
               param("@KoumokuLayoutID").Value = Row("KoumokuLayoutID")
               param("@KoumokuKbn").Value = Row("KoumokuKbn")
               param("@KoumokuID").Value = Row("KoumokuID")
               param("@KoumokuDisplayName").Value = Row("KoumokuDisplayName")
               param("@KoumokuSetteichi").Value = Row("KoumokuSetteichi")
               param("@KoumokuSetteichiKbn").Value = Row("KoumokuSetteichiKbn")
               param("@KoumokuZokuseiCode").Value = Row("KoumokuZokuseiCode")
               param("@KoumokuKeisanKbn").Value = Row("KoumokuKeisanKbn")
               param("@KoumokuKeisanShiki").Value = Row("KoumokuKeisanShiki")
               param("@KojoHasuShori").Value = Row("KojoHasuShori")
               param("@TitlePrintKbn").Value = Row("TitlePrintKbn")
               ' The user ID comes from the argument, not the row, and defaults to an empty string
               ' when omitted.
               param("@LastUpdateUserID").Value = UserID

               If con Is Nothing Then
                   ' Each row's result is added to Count, so the total reflects every executed
                   ' insert.
                   Count = Count + ExecInsert(cmdTxt, param, DataVersion)
               Else
                   Count = Count + ExecInsert(con, trans, cmdTxt, param, DataVersion)
               End If

           Next
           Return Count
       End Function

       ''' <summary>
       ''' 給与明細テーブル情報を登録する
       ''' </summary>
       ''' <param name="ds">テーブル情報のデータセット</param>
       ''' <param name="con">データベース接続オブジェクト</param>
       ''' <param name="trans">トランザクションオブジェクト</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>処理件数</returns>
       Public Function InsertInfo2(ByVal ds As DataSet, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0, _
                                  Optional ByVal UserID As String = "") As Integer

           ' Writes LastUpdateUserID and LastUpdateTime back into the caller's DataRows, which
           ' changes the caller's data. DateTime.Now is the application machine's clock, whereas
           ' InsertInfo and UpdateInfo use the server's GETDATE().
           For Each Row As DataRow In ds.Tables("T_NkyKyuyoMeisaiKojo").Rows
               ' 更新ID
               Row!LastUpdateUserID = UserID
               ' 更新日時
               Row!LastUpdateTime = DateTime.Now
           Next

           If con Is Nothing Then
               ' The whole dataset goes to the base ExecInsert in one call, with the same table
               ' name given for both table-name arguments, and its result is returned unchanged.
               Return ExecInsert(ds, "T_NkyKyuyoMeisaiKojo", "T_NkyKyuyoMeisaiKojo", DataVersion)
           Else
               Return ExecInsert(ds, "T_NkyKyuyoMeisaiKojo", "T_NkyKyuyoMeisaiKojo", con, trans, DataVersion)
           End If
       End Function

       ''' <summary>
       ''' 給与明細テーブル情報を削除する
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="con">データベース接続オブジェクト</param>
       ''' <param name="trans">トランザクションオブジェクト</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>処理件数</returns>
       Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

           ' Removes every row for the office and internal ID across all months, Kai values and
           ' KanriIDs, and returns the count from a single ExecDelete call.
           Dim cmdTxt As String
           Dim Count As Integer
           Dim param As New ParameterCollection

           cmdTxt = ""
           cmdTxt &= "DELETE FROM T_NkyKyuyoMeisaiKojo "
           cmdTxt &= "  WHERE JimushoID = @JimushoID "
           cmdTxt &= "  AND NaibuID = @NaibuID "
           param.Add("@JimushoID")
           param.Add("@NaibuID")
           Count = 0
           '検索キーセット
           param("@JimushoID").Value = JimushoID
           param("@NaibuID").Value = NaibuID
           If con Is Nothing Then
               Count = Count + ExecDelete(cmdTxt, param, DataVersion)
           Else
               Count = Count + ExecDelete(con, trans, cmdTxt, param, DataVersion)
           End If

           Return Count
       End Function
       ''' <summary>
       ''' 給与明細テーブル情報を削除する
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="KanriID">管理ID</param>
       ''' <param name="con">データベース接続オブジェクト</param>
       ''' <param name="trans">トランザクションオブジェクト</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>処理件数</returns>
       Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo

           ' This overload satisfies INkyShainMeisaiDeleteDac and narrows the delete to one
           ' Integer KanriID compared by equality.
           Dim cmdTxt As String
           Dim Count As Integer
           Dim param As New ParameterCollection

           cmdTxt = ""
           cmdTxt &= "DELETE FROM T_NkyKyuyoMeisaiKojo "
           cmdTxt &= "  WHERE JimushoID = @JimushoID "
           cmdTxt &= "  AND NaibuID = @NaibuID AND KanriID =@KanriID"
           param.Add("@JimushoID")
           param.Add("@NaibuID")
           param.Add("@KanriID")
           Count = 0
           '検索キーセット
           param("@JimushoID").Value = JimushoID
           param("@NaibuID").Value = NaibuID
           param("@KanriID").Value = KanriID
           If con Is Nothing Then
               Count = Count + ExecDelete(cmdTxt, param, DataVersion)
           Else
               Count = Count + ExecDelete(con, trans, cmdTxt, param, DataVersion)
           End If

           Return Count
       End Function

#Region "DeleteInfo3"
       ''' <summary>
       ''' 給与明細テーブル控除情報を削除する
       ''' </summary>
       ''' <param name="JimushoID">事務所IDキー</param>
       ''' <param name="NaibuID">内部IDキー</param>
       ''' <param name="Tsuki">月キー</param>
       ''' <param name="KoyouKbnID">雇用区分IDキー</param>
       ''' <param name="KanriID">管理IDリスト(Index)</param>
       ''' <param name="con">Connection</param>
       ''' <param name="trans">Transaction情報</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>処理件数</returns>
       Public Function DeleteInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String, _
               Optional ByVal con As SqlConnection = Nothing, _
               Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

           ' Deletes rows for one month and KoyouKbnID, optionally limited to a comma-separated
           ' KanriID list expanded by BuildKanriIDParams.
           Dim cmdTxt As String
           Dim Count As Integer
           Dim param As New ParameterCollection

           cmdTxt = ""
           cmdTxt &= "DELETE FROM T_NkyKyuyoMeisaiKojo "
           cmdTxt &= "  WHERE JimushoID = @JimushoID "
           cmdTxt &= "  AND NaibuID = @NaibuID AND Tsuki =@Tsuki AND KoyouKbnID = @KoyouKbnID"
           ' With an empty KanriID no KanriID condition is added, so every row for that month and
           ' KoyouKbnID of the office and internal ID is deleted. KanriID must not be Nothing
           ' because its length is read.
           If KanriID.Length > 0 Then
               ' The @KanriIDList parameters enter param here, before the key parameters are added
               ' below. Their names never collide with @JimushoID, @NaibuID, @Tsuki or
               ' @KoyouKbnID, so the order is harmless.
               cmdTxt &= "  AND KanriID in ( " & BuildKanriIDParams(KanriID, param) & " )"
           End If

           param.Add("@JimushoID")
           param.Add("@NaibuID")
           param.Add("@Tsuki")
           param.Add("@KoyouKbnID")
           Count = 0
           '検索キーセット
           param("@JimushoID").Value = JimushoID
           param("@NaibuID").Value = NaibuID
           param("@Tsuki").Value = Tsuki
           param("@KoyouKbnID").Value = KoyouKbnID

           If con Is Nothing Then
               Count = Count + ExecDelete(cmdTxt, param, DataVersion)
           Else
               Count = Count + ExecDelete(con, trans, cmdTxt, param, DataVersion)
           End If
           Return Count
       End Function
#End Region

       ''' <summary>
       ''' 給与明細テーブル情報を更新する
       ''' </summary>
       ''' <param name="ds">更新データ</param>
       ''' <param name="con">データベース接続オブジェクト</param>
       ''' <param name="trans">トランザクションオブジェクト</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>処理件数</returns>
       Public Function UpdateInfo(ByVal ds As DataSet,
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0, _
                                  Optional ByVal UserID As String = "") As Integer
           ' Updates one database row per DataRow, identified by the seven key columns, and sums
           ' the counts ExecUpdate reports.
           Dim cmdTxt As String
           Dim Count As Integer
           Dim param As New ParameterCollection

           Dim sql As New System.Text.StringBuilder
           sql.Append("UPDATE T_NkyKyuyoMeisaiKojo ")
           sql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
           sql.Append("           ,KoumokuID = @KoumokuID ")
           sql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
           sql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
           sql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
           sql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
           sql.Append("           ,KoumokuKeisanKbn = @KoumokuKeisanKbn ")
           sql.Append("           ,KoumokuKeisanShiki = @KoumokuKeisanShiki ")
           sql.Append("           ,KojoHasuShori = @KojoHasuShori ")
           sql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
           sql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
           sql.Append("           ,LastUpdateTime = GETDATE() ")
           ' The seven key columns appear only in WHERE, so this method cannot change a row's
           ' keys. RowVersion is neither set nor compared.
           sql.Append("  WHERE JimushoID = @JimushoID ")
           sql.Append("        AND NaibuID = @NaibuID ")
           sql.Append("        AND Tsuki = @Tsuki ")
           sql.Append("        AND Kai = @Kai ")
           sql.Append("        AND KanriID = @KanriID ")
           sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
           sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")
           cmdTxt = sql.ToString

           param.Add("@JimushoID")
           param.Add("@NaibuID")
           param.Add("@Tsuki")
           param.Add("@Kai")
           param.Add("@KanriID")
           param.Add("@KoyouKbnID")
           param.Add("@KoumokuLayoutID")
           param.Add("@KoumokuKbn")
           param.Add("@KoumokuID")
           param.Add("@KoumokuDisplayName")
           param.Add("@KoumokuSetteichi")
           param.Add("@KoumokuSetteichiKbn")
           param.Add("@KoumokuZokuseiCode")
           param.Add("@KoumokuKeisanKbn")
           param.Add("@KoumokuKeisanShiki")
           param.Add("@KojoHasuShori")
           param.Add("@TitlePrintKbn")
           param.Add("@LastUpdateUserID")

           Count = 0
           ' The dataset must contain a T_NkyKyuyoMeisaiKojo table; if it has no rows, 0 is
           ' returned. Each DataRow produces one UPDATE with its own key values.
           For Each Row As DataRow In ds.Tables("T_NkyKyuyoMeisaiKojo").Rows
               '検索キーセット
               param("@JimushoID").Value = Row("JimushoID")
               param("@NaibuID").Value = Row("NaibuID")
               param("@Tsuki").Value = Row("Tsuki")
               param("@Kai").Value = Row("Kai")
               param("@KanriID").Value = Row("KanriID")
               param("@KoyouKbnID").Value = Row("KoyouKbnID")
               param("@KoumokuLayoutID").Value = Row("KoumokuLayoutID")
               param("@KoumokuKbn").Value = Row("KoumokuKbn")
               param("@KoumokuID").Value = Row("KoumokuID")
               param("@KoumokuDisplayName").Value = Row("KoumokuDisplayName")
               param("@KoumokuSetteichi").Value = Row("KoumokuSetteichi")
               param("@KoumokuSetteichiKbn").Value = Row("KoumokuSetteichiKbn")
               param("@KoumokuZokuseiCode").Value = Row("KoumokuZokuseiCode")
               param("@KoumokuKeisanKbn").Value = Row("KoumokuKeisanKbn")
               param("@KoumokuKeisanShiki").Value = Row("KoumokuKeisanShiki")
               param("@KojoHasuShori").Value = Row("KojoHasuShori")
               param("@TitlePrintKbn").Value = Row("TitlePrintKbn")
               ' As in InsertInfo, the updating user comes from the argument for every row, and
               ' LastUpdateTime is set by GETDATE() in the SQL.
               param("@LastUpdateUserID").Value = UserID

               If con Is Nothing Then
                   Count = Count + ExecUpdate(cmdTxt, param, DataVersion)
               Else
                   Count = Count + ExecUpdate(con, trans, cmdTxt, param, DataVersion)
               End If

           Next
           Return Count
       End Function

#End Region

   End Class
