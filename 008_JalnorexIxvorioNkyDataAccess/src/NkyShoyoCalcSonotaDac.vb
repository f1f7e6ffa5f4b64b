' Runs the same select, insert, delete and update cycle as NkyShoyoCalcShikyuDac, but over
' T_NkyShoyoCalcSonota and the table T_NkyShoyoMeisaiSonota inside NkyShoyoMeisaiSonotaData. Its
' rows lack the seven columns from KoumokuKeisanKbn through HoushuShukeiKbn, so the SELECT list,
' SET list and parameters are shorter, while the filter and key columns are the same. Each method
' either runs on its own or joins the caller's connection and trans. Delete clears a JimushoID and
' NaibuID pair, and update walks the rows one at a time.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Of the four data methods, UpdateInfo alone is not tied to INkyDac, so interface callers cannot
''' reach it.
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyShoyoCalcSonotaDac
    Inherits DacBase
    Implements INkyDac

#Region "プロパティ"
    ''' <summary>Dataset名を返します。</summary>
    ''' <value>Dataset名</value>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Must match the typed set built by GeDBTableInfo, NkyShoyoMeisaiSonotaData.
            Return "NkyShoyoMeisaiSonotaData"
        End Get
    End Property
#End Region

#Region "SELECT"

    ''' <summary>
    ''' 所得資料給与その他明細テーブル情報取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>所得資料給与その他明細DataSet</returns>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) _
                               As DataSet Implements INkyDac.SelectInfo

        ' Fetches all rows of one JimushoID and NaibuID pair with parameterised SQL, whatever
        ' their Tsuki, Kai or item.
        Dim cmnds As New DacBase.ParameterCollection
        Dim sbSql As New StringBuilder

        ' Each column fragment lacks a trailing space, but each begins with spaces or a comma, so
        ' the joined text still parses.
        sbSql.Append("SELECT JimushoID")
        sbSql.Append("      ,NaibuID")
        sbSql.Append("      ,Tsuki")
        sbSql.Append("      ,Kai")
        sbSql.Append("      ,KanriID")
        sbSql.Append("      ,KoyouKbnID")
        sbSql.Append("      ,KoumokuLayoutID")
        sbSql.Append("      ,KoumokuKbn")
        sbSql.Append("      ,KoumokuID")
        sbSql.Append("      ,KoumokuDisplayName")
        sbSql.Append("      ,KoumokuSetteichi")
        sbSql.Append("      ,KoumokuSetteichiKbn")
        sbSql.Append("      ,KoumokuZokuseiCode")
        sbSql.Append("      ,TitlePrintKbn")
        sbSql.Append("      ,RowVersion")
        sbSql.Append("      ,LastUpdateUserID")
        sbSql.Append("      ,LastUpdateTime")
        sbSql.Append("  FROM T_NkyShoyoCalcSonota ")
        sbSql.Append("  WHERE JimushoID = @JimushoID ")
        sbSql.Append("  AND NaibuID = @NaibuID ")

        Dim sql As String = sbSql.ToString

        cmnds.Add("@JimushoID", JimushoID)
        cmnds.Add("@NaibuID", NaibuID)

        ' Without con, the helper runs on its own; with con, both con and trans are passed through
        ' to it.
        If con Is Nothing Then
            Return ExecSelect(sql, cmnds, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, cmnds, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' ExecSelect receives this through AddressOf, so every select gets a new, empty set instance.
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet

        Dim DataSet As New NkyShoyoMeisaiSonotaData
        ' String matching in the returned set, for Select filters and constraints, is
        ' case-sensitive.
        DataSet.CaseSensitive = True
        Return DataSet

    End Function

#End Region

#Region "INSERT"

    ''' <summary>
    ''' 所得資料給与その他明細テーブルINSERT処理
    ''' </summary>
    ''' <param name="ds">所得資料給与その他明細DataSet</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ログインユーザー</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>所得資料給与その他明細テーブルにInsertする</remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        ' Overwrites LastUpdateUserID and LastUpdateTime on every row of the caller's ds before
        ' the insert. A missing T_NkyShoyoMeisaiSonota table makes Tables return Nothing, so the
        ' loop throws.
        For Each dr As DataRow In ds.Tables("T_NkyShoyoMeisaiSonota").Rows
            dr("LastUpdateUserID") = userID
            dr("LastUpdateTime") = System.DateTime.Now
        Next

        ' The in-memory table T_NkyShoyoMeisaiSonota and the database table T_NkyShoyoCalcSonota
        ' have different names, and both are passed to the helper.
        If con Is Nothing Then
            'オートコミットモードでINSERTする
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiSonota", "T_NkyShoyoCalcSonota" _
                                     , dataVersion)
        Else
            ' Same call, run inside the caller's connection and transaction.
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiSonota", "T_NkyShoyoCalcSonota" _
                                     , con, trans, dataVersion)
        End If

    End Function

#End Region

#Region "DELETE"

    ''' <summary>
    ''' 所得資料給与その他明細テーブル削除処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>更新件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Deletes the whole pair in one statement rather than row by row; there is no per-row key
        ' here.
        Dim Cmnds As New DacBase.ParameterCollection
        Dim Sql As String = ""
        ' The exclusive table lock blocks other sessions that need locks on T_NkyShoyoCalcSonota,
        ' and when run inside trans it lasts until that transaction ends.
        Sql &= "DELETE FROM T_NkyShoyoCalcSonota WITH (TABLOCKX) "
        Sql &= "  WHERE JimushoID = @JimushoID "
        Sql &= "  AND NaibuID = @NaibuID "
        '   パラメータの設定
        Cmnds.Add("@JimushoID")
        Cmnds.Add("@NaibuID")

        ' The return value equals the single ExecDelete result.
        Dim Count As Integer = 0
        ' パラメータに値を設定　WHERE条件
        Cmnds("@JimushoID").Value = JimushoID
        Cmnds("@NaibuID").Value = NaibuID

        '   更新処理
        If con Is Nothing Then
            Count += ExecDelete(Sql, Cmnds, DataVersion)     ' 更新件数
        Else
            Count += ExecDelete(con, trans, Sql, Cmnds, DataVersion)     ' 更新件数
        End If

        Return Count

    End Function

#End Region

#Region "UPDATE"

    ''' <summary>
    ''' 所得資料給与その他明細テーブル更新処理
    ''' </summary>
    ''' <param name="ds">所得資料給与その他明細DataSet</param>
    ''' <param name="con">共有接続</param>
    ''' <param name="trans">共有トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserID">ログインユーザー</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>所得資料給与その他明細テーブルにデータ更新処理を行う</remarks>
    Public Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer

        ' Writes each DataRow back by its seven-column key, keeping the key values unchanged. The
        ' row's stored user is replaced by UserID, and LastUpdateTime is set by the server.
        Dim cmnds As New DacBase.ParameterCollection
        Dim sbSql As New StringBuilder

        sbSql.Append("UPDATE T_NkyShoyoCalcSonota")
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
        sbSql.Append("      ,TitlePrintKbn = @TitlePrintKbn")
        sbSql.Append("      ,LastUpdateUserID = @LastUpdateUserID")
        ' GETDATE() uses the server clock, while InsertInfo uses DateTime.Now on the client.
        sbSql.Append("      ,LastUpdateTime =  GETDATE()")
        ' Tsuki, Kai, KanriID, KoyouKbnID and KoumokuLayoutID must all match along with the pair,
        ' e.g. two rows differing only in Kai are updated separately.
        sbSql.Append("  WHERE JimushoID = @JimushoID ")
        sbSql.Append("        AND NaibuID = @NaibuID ")
        sbSql.Append("        AND Tsuki = @Tsuki ")
        sbSql.Append("        AND Kai = @Kai ")
        sbSql.Append("        AND KanriID = @KanriID ")
        sbSql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sbSql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        Dim sql As String = sbSql.ToString

        ' Parameters are added once and reused; the loop must assign all fifteen before each
        ' ExecUpdate.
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
        cmnds.Add("@TitlePrintKbn")
        cmnds.Add("@LastUpdateUserID")

        Dim Count As Integer = 0

        For Each dr As DataRow In ds.Tables("T_NkyShoyoMeisaiSonota").Rows

            ' A DBNull key value becomes SQL NULL, which the "=" tests never match, so that row
            ' updates nothing.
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
            cmnds("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            cmnds("@LastUpdateUserID").Value = dr("LastUpdateUserID")

            ' The assignment above is always overwritten, so the UserID argument decides the
            ' stored LastUpdateUserID.
            cmnds("@LastUpdateUserID").Value = UserID  ' ログインユーザー

            If con Is Nothing Then
                Count += ExecUpdate(sql, cmnds, DataVersion)
            Else
                Count += ExecUpdate(con, trans, sql, cmnds, DataVersion)
            End If

        Next

        ' The result is the sum of ExecUpdate results over the rows, which is 0 for an empty
        ' table.
        Return Count

    End Function

#End Region

End Class
