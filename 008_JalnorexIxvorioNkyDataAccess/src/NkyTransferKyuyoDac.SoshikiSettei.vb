' Copies the rows of a set of master tables from one NaibuID to another within the same JimushoID,
' each method handling one table with a single INSERT ... SELECT that reads from and writes to
' that same table. Every method keeps only source rows whose EndYmd is on or after the GyomuDate
' passed in, and sets StartYmd to '00000000' when it is on or before that date. It stamps the
' caller's UserID and the server time and copies the other columns unchanged. The two Shikyubi
' methods also move Shikyubi forward a year and recompute InputFlg. The methods share no state:
' each builds its own SQL text and a new ParameterCollection, then hands both to ExecUpdate from
' DacBase, with the caller's connection and transaction when a connection is passed. The shown
' code needs no order among the methods, so a caller that wants to group the copies passes the
' same con and trans to each one.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports System.Text
Partial Public Class NkyTransferKyuyoDac
    Inherits DacBase

#Region "組織設定"

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateYakushoku(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        ' Builds one set-based statement. The INSERT column list and the SELECT list below are
        ' matched by position, not by name, so a column added to or moved in one list must be
        ' added or moved at the same place in the other. Each fragment ends with a space so the
        ' appended pieces do not run together into one token.
        SQL.Append("INSERT INTO M_NkyYakushoku ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        SQL.Append("           ,YakushokuID ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,YakushokuCode ")
        SQL.Append("           ,YakushokuName ")
        SQL.Append("           ,ZangyouKeisanFlg ")
        SQL.Append("           ,FushurouKeisanFlg ")
        SQL.Append("           ,YakushokuKbn ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        ' The copy differs from its source only in NaibuID, which comes from @NewNaibuID, and in
        ' StartYmd, LastUpdateUserID and LastUpdateTime. YakushokuID and every other column are
        ' carried over as they are, so the new rows keep the same IDs under the new NaibuID.
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append("      ,YakushokuID ")
        ' Sets the start of each copied row. A StartYmd before @GyomuDate, or equal to it, becomes
        ' the literal '00000000', and a later StartYmd is kept. A NULL StartYmd makes the
        ' comparison unknown, so the ELSE branch returns NULL.
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        SQL.Append("      ,YakushokuCode ")
        SQL.Append("      ,YakushokuName ")
        SQL.Append("      ,ZangyouKeisanFlg ")
        SQL.Append("      ,FushurouKeisanFlg ")
        SQL.Append("      ,YakushokuKbn ")
        SQL.Append("      ,@UserID ")
        ' SQL Server evaluates GETDATE() once for the statement, so every row inserted by one call
        ' gets the same LastUpdateTime, taken from the database server's clock and not the
        ' client's.
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyYakushoku ")
        ' Selects the source rows: the same JimushoID, the old NaibuID, and an EndYmd on or after
        ' @GyomuDate. A row ending exactly on that date is still copied, a row that ended earlier
        ' is left behind, and a NULL EndYmd fails the test and is skipped. If nothing matches, no
        ' rows are inserted, and the source rows are never changed here. Example with three rows:
        ' one ending before @GyomuDate is skipped, one spanning it is copied with StartYmd
        ' '00000000', and one starting after it is copied with its own StartYmd.
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        ' The whole statement is turned into a string once here and reused by whichever ExecUpdate
        ' branch runs below.
        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        ' Parameters are bound by name, so their order here does not matter, but each name must
        ' match a placeholder in the SQL text. The one @GyomuDate value serves both the CASE
        ' expression and the WHERE clause.
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            ' With no connection passed, the overload without connection and transaction runs, so
            ' a trans given without a con is not passed on. The Integer returned is whatever
            ' ExecUpdate returns, which the summary above calls the processed count.
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            ' With a connection passed, both con and trans go to ExecUpdate, with trans as given
            ' even when it is Nothing.
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateShichoson(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        ' Follows the same copy pattern as CreateYakushoku, here on M_NkyShichoson. Source and
        ' target are one table, so the SELECT reads only rows under @OldNaibuID while the new rows
        ' are written under @NewNaibuID.
        SQL.Append("INSERT INTO M_NkyShichoson ")
        SQL.Append("(JimushoID ")
        SQL.Append(",NaibuID ")
        SQL.Append(",ShichosonID ")
        SQL.Append(",StartYmd ")
        SQL.Append(",EndYmd ")
        SQL.Append(",ShichosonCode ")
        SQL.Append(",ShichosonName ")
        SQL.Append(",ShichosonNameFurigana ")
        SQL.Append(",KozaCode ")
        SQL.Append(",ShiteiCode ")
        SQL.Append(",LastUpdateUserID ")
        SQL.Append(",LastUpdateTime) ")
        SQL.Append("SELECT  JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        ' ShichosonID is copied unchanged, so after the call the same ShichosonID exists under
        ' both the old and the new NaibuID for this JimushoID.
        SQL.Append(" , ShichosonID ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append(" , EndYmd ")
        SQL.Append(" , ShichosonCode ")
        SQL.Append(" , ShichosonName ")
        SQL.Append(" , ShichosonNameFurigana ")
        SQL.Append(" , KozaCode ")
        ' KozaCode and ShiteiCode are carried over as stored. Apart from NaibuID, StartYmd and the
        ' two audit columns, no value is altered by the copy.
        SQL.Append(" , ShiteiCode ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM  M_NkyShichoson ")
        ' Calling this twice with the same NewNaibuID selects the same source rows again and
        ' inserts them again. Whether the second insert is accepted depends on the keys defined on
        ' M_NkyShichoson.
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            ' Both branches run the same text and parameters; they differ only in which ExecUpdate
            ' overload, and so which connection, is used.
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateFurikomiBank(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        SQL.Append("INSERT INTO  M_NkyFurikomiBank ")
        ' Here the target columns are written on three lines instead of one per line. The 18 names
        ' from JimushoID to LastUpdateTime must still line up one-for-one with the 18 expressions
        ' of the SELECT below.
        SQL.Append(" ( JimushoID  , NaibuID  , FurikomiBankID  , StartYmd  , EndYmd  , BankCode  , BankName  ")
        SQL.Append(", BankNameFurigana  , ShitenCode , ShitenName , ShitenNameFurigana  , KozaShubetsu  , KozaCode  ")
        SQL.Append("  , KomonsakiName  , KomonsakiNameFurigana  , FBCode  , LastUpdateUserID  , LastUpdateTime ) ")
        SQL.Append("SELECT  JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append(" , FurikomiBankID ")
        ' Among the bank data, only StartYmd is rewritten. KozaShubetsu, KozaCode, FBCode and the
        ' name and furigana columns pass through unchanged.
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append(" , EndYmd ")
        SQL.Append(" , BankCode ")
        SQL.Append(" , BankName ")
        SQL.Append(" , BankNameFurigana ")
        SQL.Append(" , ShitenCode ")
        SQL.Append(" , ShitenName ")
        SQL.Append(" , ShitenNameFurigana ")
        SQL.Append(" , KozaShubetsu ")
        SQL.Append(" , KozaCode ")
        SQL.Append(" , KomonsakiName ")
        SQL.Append(" , KomonsakiNameFurigana ")
        SQL.Append(" , FBCode ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM  M_NkyFurikomiBank ")
        ' The same EndYmd filter applies as in the other methods, so M_NkyFurikomiBank rows that
        ' ended before @GyomuDate do not appear under the new NaibuID.
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            ' A non-null con is the only test. A caller that supplies trans must also supply con
            ' for the copy to run through the second overload.
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateBankShiten(ByVal JimushoID As String, _
                                               ByVal OldNaibuID As Integer, _
                                               ByVal NewNaibuID As Integer, _
                                               ByVal GyomuDate As String, _
                                               ByVal UserID As String, _
                                               Optional ByVal con As SqlConnection = Nothing, _
                                               Optional ByVal trans As SqlTransaction = Nothing, _
                                               Optional ByVal DataVersion As Integer = 0 _
                                               ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        ' Copies M_NkyBankShiten rows. Unlike M_NkyFurikomiBank, this table also carries
        ' HyojiJunjo.
        SQL.Append("INSERT INTO M_NkyBankShiten ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        SQL.Append("           ,BankShitenID ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,BankCode ")
        SQL.Append("           ,BankName ")
        SQL.Append("           ,BankNameFurigana ")
        SQL.Append("           ,ShitenCode ")
        SQL.Append("           ,ShitenName ")
        SQL.Append("           ,ShitenNameFurigana ")
        SQL.Append("           ,HyojiJunjo ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append("      ,BankShitenID ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        SQL.Append("      ,BankCode ")
        SQL.Append("      ,BankName ")
        SQL.Append("      ,BankNameFurigana ")
        SQL.Append("      ,ShitenCode ")
        SQL.Append("      ,ShitenName ")
        SQL.Append("      ,ShitenNameFurigana ")
        ' HyojiJunjo is copied unchanged. Rows that ended before @GyomuDate are dropped, so the
        ' copied HyojiJunjo values can have gaps where those rows were.
        SQL.Append("      ,HyojiJunjo ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyBankShiten ")
        ' Selecting by JimushoID as well as NaibuID keeps the copy within one JimushoID even if
        ' NaibuID values repeat across JimushoIDs.
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateShiyouBank(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        ' One of the shorter copies: besides the ID and period columns, only BankCode and BankName
        ' are carried over. Its nine target columns are matched by nine SELECT expressions.
        SQL.Append("INSERT INTO  M_NkyShiyouBank ")
        SQL.Append(" ( JimushoID ")
        SQL.Append(" , NaibuID ")
        SQL.Append(" , ShiyouBankID ")
        SQL.Append(" , StartYmd ")
        SQL.Append(" , EndYmd ")
        SQL.Append(" , BankCode ")
        SQL.Append(" , BankName ")
        SQL.Append(" , LastUpdateUserID ")
        SQL.Append(" , LastUpdateTime ) ")
        SQL.Append("SELECT  JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append(" , ShiyouBankID ")
        ' Example of the StartYmd rule: a ShiyouBankID row that started before @GyomuDate and is
        ' still open gets '00000000', while a row scheduled to start after @GyomuDate keeps its
        ' start, so future entries stay in the future under the new NaibuID.
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append(" , EndYmd ")
        SQL.Append(" , BankCode ")
        SQL.Append(" , BankName ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM  M_NkyShiyouBank ")
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateCalender(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        SQL.Append("INSERT INTO M_NkyCalender ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        ' Tsuki is copied, not filtered. Every month row of the old NaibuID that passes the EndYmd
        ' test is copied, whatever its Tsuki value.
        SQL.Append("           ,Tsuki ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,KisanNissu ")
        SQL.Append("           ,KisanNissuKbn ")
        SQL.Append("           ,ShoteiRoudouNissu ")
        SQL.Append("           ,ShoteiRoudouJikan ")
        SQL.Append("           ,ShoteiRoudouJikanKbn ")
        SQL.Append("           ,ShoteiKyujitsuNissu ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append("      ,Tsuki ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        ' KisanNissu, ShoteiRoudouNissu, ShoteiRoudouJikan, ShoteiKyujitsuNissu and their Kbn
        ' columns are copied as stored. Nothing in this statement recomputes them for the new
        ' NaibuID.
        SQL.Append("      ,KisanNissu ")
        SQL.Append("      ,KisanNissuKbn ")
        SQL.Append("      ,ShoteiRoudouNissu ")
        SQL.Append("      ,ShoteiRoudouJikan ")
        SQL.Append("      ,ShoteiRoudouJikanKbn ")
        SQL.Append("      ,ShoteiKyujitsuNissu ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyCalender ")
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="jimushoID">ジムショコード</param>
    ''' <param name="oldNaibuID">変更前内部ID</param>
    ''' <param name="newNaibuID">変更後内部ID</param>
    ''' <param name="gyomuDate">基準年月</param>
    ''' <param name="userID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>処理件数</returns>
    Public Function CreateKoyouKbnCalender(ByVal jimushoID As String,
                                      ByVal oldNaibuID As Integer,
                                      ByVal newNaibuID As Integer,
                                      ByVal gyomuDate As String,
                                      ByVal userID As String,
                                      Optional ByVal con As SqlConnection = Nothing,
                                      Optional ByVal trans As SqlTransaction = Nothing,
                                      Optional ByVal dataVersion As Integer = 0) As Integer

        'パラメータコレクション
        Dim params As New ParameterCollection
        'SQL文
        Dim sql As New StringBuilder

        ' Works like CreateCalender with KoyouKbnID added as another copied column, so each
        ' KoyouKbnID and Tsuki row that passes the filter is duplicated under the new NaibuID. The
        ' parameter names differ from the other methods only in case, which Visual Basic treats as
        ' the same identifiers, and the SQL placeholders keep the same spelling.
        sql.Append("INSERT INTO M_NkyKoyouKbnCalender ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KisanNissu ")
        sql.Append("           ,KisanNissuKbn ")
        sql.Append("           ,ShoteiRoudouNissu ")
        sql.Append("           ,ShoteiRoudouJikan ")
        sql.Append("           ,ShoteiRoudouJikanKbn ")
        sql.Append("           ,ShoteiKyujitsuNissu ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KisanNissu ")
        sql.Append("      ,KisanNissuKbn ")
        sql.Append("      ,ShoteiRoudouNissu ")
        sql.Append("      ,ShoteiRoudouJikan ")
        sql.Append("      ,ShoteiRoudouJikanKbn ")
        sql.Append("      ,ShoteiKyujitsuNissu ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKoyouKbnCalender ")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        'SQL文の設定
        params.Add("@JimushoID", jimushoID)
        ' The Params of the other methods and params here are separate local collections. Each
        ' call starts from an empty collection, so no parameter carries over between calls.
        params.Add("@OldNaibuID", oldNaibuID)
        params.Add("@NewNaibuID", newNaibuID)
        params.Add("@GyomuDate", gyomuDate)
        params.Add("@UserID", userID)

        'SQL文実行
        If con Is Nothing Then
            ' No intermediate string is kept here. sql.ToString() is called only in the branch
            ' that runs, so the text is still produced once per call.
            Return ExecUpdate(sql.ToString(), params, dataVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString(), params, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateKyuyoShikyubi(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        SQL.Append("INSERT INTO M_NkyKyuyoShikyubi ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        ' ShikyuKbnID, Tsuki and Kai are copied unchanged, so each source row gives exactly one
        ' row with the same three values under the new NaibuID.
        SQL.Append("           ,ShikyuKbnID ")
        SQL.Append("           ,Tsuki ")
        SQL.Append("           ,Kai ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,Shikyubi ")
        SQL.Append("           ,InputFlg ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append("      ,ShikyuKbnID ")
        SQL.Append("      ,Tsuki ")
        SQL.Append("      ,Kai ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        ' Unlike most of the copies, Shikyubi is not carried over as stored. DATEADD moves it
        ' forward by one calendar year, keeping month and day. A leap-day value lands on the last
        ' day of February, and a NULL Shikyubi stays NULL. The shift applies to every copied row,
        ' including those whose StartYmd is kept.
        SQL.Append("      ,DATEADD(year, 1, Shikyubi) ")
        ' InputFlg is not read from the source but recomputed: 1 where Tsuki is 1 and 0 for any
        ' other Tsuki, including NULL, since NULL = 1 is not true. For example, source rows with
        ' Tsuki 1, 2 and 12 get InputFlg 1, 0 and 0.
        SQL.Append("      ,CASE WHEN Tsuki = 1 THEN 1 ELSE 0 END ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyKyuyoShikyubi ")
        ' Rows are chosen only by JimushoID, NaibuID and EndYmd against @GyomuDate. Shikyubi plays
        ' no part in selecting rows.
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateShoyoShikyubi(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        ' Mirrors CreateKyuyoShikyubi on M_NkyShoyoShikyubi, with ShoyoName as an extra column and
        ' a different rule for InputFlg.
        SQL.Append("INSERT INTO M_NkyShoyoShikyubi ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        SQL.Append("           ,ShikyuKbnID ")
        SQL.Append("           ,Tsuki ")
        SQL.Append("           ,Kai ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,Shikyubi ")
        SQL.Append("           ,ShoyoName ")
        SQL.Append("           ,InputFlg ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append("      ,ShikyuKbnID ")
        SQL.Append("      ,Tsuki ")
        SQL.Append("      ,Kai ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        ' Shikyubi moves one year forward exactly as in CreateKyuyoShikyubi, and ShoyoName is
        ' copied as stored.
        SQL.Append("      ,DATEADD(year, 1, Shikyubi) ")
        SQL.Append("      ,ShoyoName ")
        ' Here InputFlg follows Kai, not Tsuki: Kai 1 gives 1 and any other Kai gives 0. With
        ' source rows Kai 1 and Kai 2 in the same Tsuki, only the first is flagged. The two
        ' Shikyubi methods differ in this column, so take care when editing them together.
        SQL.Append("      ,CASE WHEN Kai = 1 THEN 1 ELSE 0 END ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyShoyoShikyubi ")
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateFreeMidashi(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        ' The narrowest copy in this region: eight target columns, of which only FreeMidashiName
        ' is carried over besides the ID and period columns.
        SQL.Append("INSERT INTO M_NkyFreeMidashi ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        SQL.Append("           ,FreeMidashiID ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,FreeMidashiName ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        ' FreeMidashiID is kept unchanged, and CreateFreeKoumoku copies its own FreeMidashiID the
        ' same way. Rows copied by both methods for one NaibuID therefore keep the FreeMidashiID
        ' values they had under the old one.
        SQL.Append("      ,FreeMidashiID ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        SQL.Append("      ,FreeMidashiName ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyFreeMidashi ")
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateFreeKoumoku(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        SQL.Append("INSERT INTO M_NkyFreeKoumoku ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        ' FreeMidashiID and FreeKoumokuID are both copied verbatim. The statement does not look at
        ' M_NkyFreeMidashi, so it copies these rows whether or not CreateFreeMidashi has run for
        ' the same NewNaibuID.
        SQL.Append("           ,FreeMidashiID ")
        SQL.Append("           ,FreeKoumokuID ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,FreeKoumokuCode ")
        SQL.Append("           ,FreeKoumokuName ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append("      ,FreeMidashiID ")
        SQL.Append("      ,FreeKoumokuID ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        SQL.Append("      ,FreeKoumokuCode ")
        SQL.Append("      ,FreeKoumokuName ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyFreeKoumoku ")
        ' Each table is filtered on its own EndYmd. A row here can be copied while the
        ' M_NkyFreeMidashi row with the same FreeMidashiID was left out by that method's filter,
        ' or the reverse.
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 組織作成 職務開始年月が基準より後の年月ー＞項目データをコピー
    ''' </summary>
    ''' <param name="JimushoID">ジムショコード</param>
    ''' <param name="OldNaibuID">変更前内部ID</param>
    ''' <param name="NewNaibuID">変更後内部ID</param>
    ''' <param name="GyomuDate">基準年月</param>
    ''' <param name="UserID">更新者ID</param>
    ''' <param name="con">データベース接続に使用するSqlConnection クラスのインスタンス</param>
    ''' <param name="trans">SqlTransactionクラスの新しいオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param> 
    ''' <returns>処理件数</returns>
    Public Overloads Function CreateKyuyoKintai(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) As Integer

        'パラメータコレクション
        Dim Params As New ParameterCollection
        'SQL文
        Dim SQL As New StringBuilder
        ' Seventeen target columns, matched one-for-one by seventeen SELECT expressions.
        ' KoumokuKbn and KoumokuID are copied unchanged, so each source item reappears under the
        ' new NaibuID with the same pair.
        SQL.Append("INSERT INTO M_NkyKyuyoKintai ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,NaibuID ")
        SQL.Append("           ,KoumokuKbn ")
        SQL.Append("           ,KoumokuID ")
        SQL.Append("           ,StartYmd ")
        SQL.Append("           ,EndYmd ")
        SQL.Append("           ,KoumokuName ")
        SQL.Append("           ,KoumokuUseFlg ")
        SQL.Append("           ,KoumokuZokuseiCode ")
        SQL.Append("           ,KintaiInputKbn ")
        SQL.Append("           ,KagenKbn ")
        SQL.Append("           ,TitlePrintKbn ")
        SQL.Append("           ,KeisanShikiUseFlg ")
        SQL.Append("           ,KeisanLevel ")
        SQL.Append("           ,HyojiJunjo ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,@NewNaibuID ")
        SQL.Append("      ,KoumokuKbn ")
        SQL.Append("      ,KoumokuID ")
        SQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        SQL.Append("      ,EndYmd ")
        SQL.Append("      ,KoumokuName ")
        SQL.Append("      ,KoumokuUseFlg ")
        SQL.Append("      ,KoumokuZokuseiCode ")
        SQL.Append("      ,KintaiInputKbn ")
        SQL.Append("      ,KagenKbn ")
        SQL.Append("      ,TitlePrintKbn ")
        SQL.Append("      ,KeisanShikiUseFlg ")
        ' KeisanShikiUseFlg, KeisanLevel and HyojiJunjo are copied as stored. Nothing in this
        ' statement recomputes them.
        SQL.Append("      ,KeisanLevel ")
        SQL.Append("      ,HyojiJunjo ")
        SQL.Append("      ,@UserID ")
        SQL.Append("      ,GETDATE() ")
        SQL.Append("  FROM M_NkyKyuyoKintai ")
        ' As in every method here, the source rows stay in place under @OldNaibuID. After the
        ' call, both NaibuIDs hold these rows for the rows that passed the filter.
        SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim Sql_Select_Base As String = SQL.ToString()

        'SQL文の設定
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@OldNaibuID", OldNaibuID)
        Params.Add("@NewNaibuID", NewNaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@UserID", UserID)

        'SQL文実行
        If con Is Nothing Then
            Return ExecUpdate(Sql_Select_Base, Params, DataVersion)
        Else
            ' When several of these methods share con and trans, their inserts go through the same
            ' connection. The methods themselves do not commit or roll back the transaction.
            Return ExecUpdate(con, trans, Sql_Select_Base, Params, DataVersion)
        End If
    End Function

#End Region

End Class
