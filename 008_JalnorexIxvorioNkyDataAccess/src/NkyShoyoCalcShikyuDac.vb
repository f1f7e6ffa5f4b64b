' Reads, inserts, deletes and updates the rows of T_NkyShoyoCalcShikyu through the DacBase Exec
' helpers, working on one JimushoID and NaibuID pair at a time. Each public method takes one of
' two paths. With no connection it calls the helper overload that works on its own. With a
' connection it passes that connection and trans, so the work joins the caller's transaction.
' SelectInfo returns rows in a NkyShoyoMeisaiShikyuData built by GeDBTableInfo, and InsertInfo and
' UpdateInfo read rows back from that set's table T_NkyShoyoMeisaiShikyu. Delete clears a whole
' pair in one statement, while update goes row by row on a seven-column key.
Imports System
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data

''' <summary>
''' UpdateInfo has no Implements clause, so it can only be called through this class type, not
''' through INkyDac; the other three members are reachable through the interface.
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyShoyoCalcShikyuDac
    Inherits DacBase
    Implements INkyDac


#Region "プロパティ"

    ''' <summary>Dataset名を返します。</summary>
    ''' <value>Dataset名</value>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The name returned matches NkyShoyoMeisaiShikyuData, the class GeDBTableInfo creates
            ' for SelectInfo.
            Return "NkyShoyoMeisaiShikyuData"
        End Get
    End Property

#End Region

#Region "SELECT"

    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ＩＤ</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>所得資料給与支給済み明細DataSet</returns>
    ''' <remarks>所得資料給与支給済み明細テーブル情報を取得する</remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) _
                               As DataSet Implements INkyDac.SelectInfo

        ' Both filter values go in as SQL parameters rather than being spliced into the text, so
        ' quotes in JimushoID cannot change the statement.
        Dim cmnds As New DacBase.ParameterCollection
        Dim sbSql As New StringBuilder

        sbSql.Append("SELECT JimushoID ")
        sbSql.Append("      ,NaibuID ")
        sbSql.Append("      ,Tsuki ")
        sbSql.Append("      ,Kai ")
        sbSql.Append("      ,KanriID ")
        sbSql.Append("      ,KoyouKbnID ")
        sbSql.Append("      ,KoumokuLayoutID ")
        sbSql.Append("      ,KoumokuKbn ")
        sbSql.Append("      ,KoumokuID ")
        sbSql.Append("      ,KoumokuDisplayName ")
        sbSql.Append("      ,KoumokuSetteichi ")
        sbSql.Append("      ,KoumokuSetteichiKbn ")
        sbSql.Append("      ,KoumokuZokuseiCode ")
        sbSql.Append("      ,KoumokuKeisanKbn ")
        sbSql.Append("      ,KoumokuKeisanShiki ")
        sbSql.Append("      ,ShikyuHasuShori ")
        sbSql.Append("      ,TitlePrintKbn ")
        sbSql.Append("      ,KazeiTaisho ")
        sbSql.Append("      ,HikazeiTaisho ")
        sbSql.Append("      ,ChinginShukeiKbn ")
        sbSql.Append("      ,HoushuShukeiKbn ")
        sbSql.Append("      ,RowVersion ")
        sbSql.Append("      ,LastUpdateUserID ")
        sbSql.Append("      ,LastUpdateTime ")
        sbSql.Append("  FROM T_NkyShoyoCalcShikyu ")
        ' Only the first two of UpdateInfo's seven key columns filter here, so one call returns
        ' every Tsuki, Kai and item row of the pair.
        sbSql.Append("  WHERE JimushoID = @JimushoID ")
        sbSql.Append("  AND NaibuID = @NaibuID ")

        Dim sql As String = sbSql.ToString

        cmnds.Add("@JimushoID", JimushoID)
        cmnds.Add("@NaibuID", NaibuID)

        ' trans is passed on exactly as received, so a caller can share a connection without a
        ' transaction by leaving it Nothing.
        If con Is Nothing Then
            Return ExecSelect(sql, cmnds, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, cmnds, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Handed to ExecSelect through AddressOf; each call builds a new NkyShoyoMeisaiShikyuData, so
    ''' no DataSet is shared between selects.
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet

        Dim DataSet As New NkyShoyoMeisaiShikyuData
        ' Makes string comparisons inside the set, such as DataTable.Select filters and unique
        ' constraints, case-sensitive, so IDs that differ only in case stay distinct.
        DataSet.CaseSensitive = True
        Return DataSet

    End Function

#End Region

#Region "INSERT"

    ''' <summary>
    ''' 所得資料給与支給済み明細テーブルINSERT処理
    ''' </summary>
    ''' <param name="ds">所得資料給与支給済み明細DataSet</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ログインユーザー</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>所得資料給与支給済み明細のInsert処理を行う</remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        ' Stamps every row with userID and the client clock before inserting, whatever its
        ' RowState, and changes the caller's ds in place. If ds has no table of this name, Tables
        ' returns Nothing and the loop throws.
        For Each dr As DataRow In ds.Tables("T_NkyShoyoMeisaiShikyu").Rows
            dr("LastUpdateUserID") = userID
            dr("LastUpdateTime") = System.DateTime.Now
        Next

        ' The DataSet table name comes first and the database table name second; the two names
        ' differ, so they cannot be swapped.
        If con Is Nothing Then
            'オートコミットモードでINSERTする
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiShikyu", "T_NkyShoyoCalcShikyu" _
                                     , dataVersion)
        Else
            ' The insert timestamps here come from DateTime.Now on this machine, whereas
            ' UpdateInfo takes GETDATE() from the server.
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiShikyu", "T_NkyShoyoCalcShikyu" _
                                     , con, trans, dataVersion)
        End If

    End Function

#End Region

#Region "DELETE"

    ''' <summary>
    ''' 所得資料給与支給済み明細テーブルDELETE処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>所得資料給与支給済み明細テーブル情報削除処理を行う</remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Removes every row of the pair in one statement, e.g. JimushoID "A01" with NaibuID 7
        ' deletes all of its Tsuki, Kai and item rows together.
        Dim Cmnds As New DacBase.ParameterCollection
        Dim Sql As String = ""
        ' TABLOCKX takes an exclusive lock on the whole table. Inside trans that lock is held
        ' until the transaction ends, so other sessions needing locks on this table wait until
        ' then.
        Sql &= "DELETE FROM T_NkyShoyoCalcShikyu WITH (TABLOCKX) "
        Sql &= "  WHERE JimushoID = @JimushoID "
        Sql &= "  AND NaibuID = @NaibuID "
        '   パラメータの設定
        Cmnds.Add("@JimushoID")
        ' Parameters are declared by name first and given values afterwards, the same pattern
        ' UpdateInfo uses to reuse one collection across rows.
        Cmnds.Add("@NaibuID")

        Dim Count As Integer = 0
        ' パラメータに値を設定　WHERE条件
        Cmnds("@JimushoID").Value = JimushoID
        Cmnds("@NaibuID").Value = NaibuID

        '   更新処理
        If con Is Nothing Then
            ' Count starts at 0 and takes this single result, so the return value is exactly what
            ' ExecDelete reports.
            Count += ExecDelete(Sql, Cmnds, DataVersion)     ' 更新件数
        Else
            Count += ExecDelete(con, trans, Sql, Cmnds, DataVersion)     ' 更新件数
        End If

        Return Count

    End Function

#End Region

#Region "UPDATE"

    ''' <summary>
    ''' 所得資料給与支給済み明細テーブルUPDATE処理
    ''' </summary>
    ''' <param name="ds">所得資料給与支給済み明細DataSet</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserID">ログインユーザー</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>所得資料給与支給済み明細テーブルの更新処理を行う</remarks>
    Public Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer

        ' Sends every row of the DataSet table, whatever its RowState, and matches each one by
        ' seven key columns. A row in Deleted state would throw when its values are read in the
        ' loop.
        Dim cmnds As New DacBase.ParameterCollection
        Dim sbSql As New StringBuilder

        sbSql.Append("UPDATE T_NkyShoyoCalcShikyu")
        ' The key columns are set to the same values the WHERE clause matches, so this statement
        ' never moves a row to a new key.
        sbSql.Append("   SET JimushoID = @JimushoID")
        sbSql.Append("      ,NaibuID = @NaibuID")
        sbSql.Append("      ,Tsuki = @Tsuki")
        sbSql.Append("      ,Kai = @Kai")
        sbSql.Append("      ,KanriID = @KanriID")
        sbSql.Append("      ,KoyouKbnID = @KoyouKbnID")
        sbSql.Append("      ,KoumokuLayoutID = @KoumokuLayoutID")
        sbSql.Append("      ,KoumokuKbn = @KoumokuKbn")
        sbSql.Append("      ,KoumokuID = @KoumokuID")
        sbSql.Append("      ,KoumokuDisplayName = @KoumokuDisplayName")
        sbSql.Append("      ,KoumokuSetteichi = @KoumokuSetteichi")
        sbSql.Append("      ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn")
        sbSql.Append("      ,KoumokuZokuseiCode = @KoumokuZokuseiCode")
        sbSql.Append("      ,KoumokuKeisanKbn = @KoumokuKeisanKbn")
        sbSql.Append("      ,KoumokuKeisanShiki = @KoumokuKeisanShiki")
        sbSql.Append("      ,ShikyuHasuShori = @ShikyuHasuShori")
        sbSql.Append("      ,TitlePrintKbn = @TitlePrintKbn")
        sbSql.Append("      ,KazeiTaisho = @KazeiTaisho")
        sbSql.Append("      ,HikazeiTaisho = @HikazeiTaisho")
        sbSql.Append("      ,ChinginShukeiKbn = @ChinginShukeiKbn")
        sbSql.Append("      ,HoushuShukeiKbn = @HoushuShukeiKbn")
        sbSql.Append("      ,LastUpdateUserID = @LastUpdateUserID")
        ' The timestamp is taken from the database server clock, not from the client's.
        sbSql.Append("      ,LastUpdateTime =  GETDATE()")
        ' A row is identified by JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID and
        ' KoumokuLayoutID together; a DataRow matching none of them updates nothing.
        sbSql.Append("  WHERE JimushoID = @JimushoID ")
        sbSql.Append("        AND NaibuID = @NaibuID ")
        sbSql.Append("        AND Tsuki = @Tsuki ")
        sbSql.Append("        AND Kai = @Kai ")
        sbSql.Append("        AND KanriID = @KanriID ")
        sbSql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sbSql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        Dim sql As String = sbSql.ToString

        ' The collection is built once outside the loop, and each pass only reassigns Value, so
        ' every parameter must be set for every row before ExecUpdate runs.
        cmnds.Add("@JimushoID")
        cmnds.Add("@NaibuID")
        cmnds.Add("@Tsuki")
        cmnds.Add("@Kai")
        cmnds.Add("@KanriID")
        cmnds.Add("@KoyouKbnID")
        cmnds.Add("@KoumokuLayoutID")
        cmnds.Add("@KoumokuKbn")
        cmnds.Add("@KoumokuID")
        cmnds.Add("@KoumokuDisplayName")
        cmnds.Add("@KoumokuSetteichi")
        cmnds.Add("@KoumokuSetteichiKbn")
        cmnds.Add("@KoumokuZokuseiCode")
        cmnds.Add("@KoumokuKeisanKbn")
        cmnds.Add("@KoumokuKeisanShiki")
        cmnds.Add("@ShikyuHasuShori")
        cmnds.Add("@TitlePrintKbn")
        cmnds.Add("@KazeiTaisho")
        cmnds.Add("@HikazeiTaisho")
        cmnds.Add("@ChinginShukeiKbn")
        cmnds.Add("@HoushuShukeiKbn")
        cmnds.Add("@LastUpdateUserID")

        Dim Count As Integer = 0

        For Each dr As DataRow In ds.Tables("T_NkyShoyoMeisaiShikyu").Rows

            ' Values are copied as they are, DBNull included; a NULL key never satisfies "=" in
            ' the WHERE clause, so such a row matches nothing.
            cmnds("@JimushoID").Value = dr("JimushoID")
            cmnds("@NaibuID").Value = dr("NaibuID")
            cmnds("@Tsuki").Value = dr("Tsuki")
            cmnds("@Kai").Value = dr("Kai")
            cmnds("@KanriID").Value = dr("KanriID")
            cmnds("@KoyouKbnID").Value = dr("KoyouKbnID")
            cmnds("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            cmnds("@KoumokuKbn").Value = dr("KoumokuKbn")
            cmnds("@KoumokuID").Value = dr("KoumokuID")
            cmnds("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            cmnds("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            cmnds("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            cmnds("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            cmnds("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            cmnds("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            cmnds("@ShikyuHasuShori").Value = dr("ShikyuHasuShori")
            cmnds("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            cmnds("@KazeiTaisho").Value = dr("KazeiTaisho")
            cmnds("@HikazeiTaisho").Value = dr("HikazeiTaisho")
            cmnds("@ChinginShukeiKbn").Value = dr("ChinginShukeiKbn")
            cmnds("@HoushuShukeiKbn").Value = dr("HoushuShukeiKbn")
            cmnds("@LastUpdateUserID").Value = dr("LastUpdateUserID")

            ' This replaces the row's value assigned just above, so the stored user is always the
            ' UserID argument, e.g. a row holding "u1" saved with UserID "u2" is written as "u2".
            cmnds("@LastUpdateUserID").Value = UserID  ' ログインユーザー

            If con Is Nothing Then
                Count += ExecUpdate(sql, cmnds, DataVersion)
            Else
                Count += ExecUpdate(con, trans, sql, cmnds, DataVersion)
            End If

        Next

        ' The total is the sum of ExecUpdate's results over all DataRows; an empty table skips the
        ' loop and returns 0.
        Return Count

    End Function

#End Region

End Class
