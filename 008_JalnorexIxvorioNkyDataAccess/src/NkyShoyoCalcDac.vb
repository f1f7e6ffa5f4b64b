' Reads, bulk-inserts, deletes and updates the bonus calculation rows for one office and internal
' ID. In memory these rows use the bonus statement DataSet shape (NkyShoyoMeisaiData), but they
' are stored in the physical table T_NkyShoyoCalc. Reads reuse the base class's SQL generator for
' the statement table and then rename the table in the SQL text, and inserts map the DataSet table
' T_NkyShoyoMeisai onto T_NkyShoyoCalc. Every database method takes an optional connection and
' transaction and picks the matching base-class overload, which lets the input sheet DAC run a
' delete and an insert inside one transaction.
Imports Jalnorex.Ixvorio.Framework
Imports System.Text
Imports System.Data.SqlClient
Imports DA = Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyShoyoCalcDacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.0.0")> _
Public Class NkyShoyoCalcDac
    Inherits DA.DacBase
    Implements INkyDac

#Region "メンバー定数宣言"

#End Region
#Region "メンバー変数定義"

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' データセットID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Returns the statement DataSet's ID rather than a calc-specific one, so
            ' NkyShoyoCalcInputSheetDac stores this DAC's result in its NkyShoyoMeisaiData slot
            ' and looks up that same slot when writing back.
            Return NkyShoyoMeisaiData.ID
        End Get
    End Property

#End Region

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">DBコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>条件に一致したレコードをDataSetに格納して引き渡し</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        ' Parameters get their values when they are added, because the query runs only once;
        ' UpdateInfo instead declares them empty and refills them for every row.
        Dim prms As New DA.DacBase.ParameterCollection

        prms.Add("@JimushoID", JimushoID)       ' 事務所ID
        prms.Add("@NaibuID", NaibuID)           ' 内部ID

        ' GetSelectSQL receives an empty NkyShoyoMeisaiData, the two key parameters and the
        ' statement table name, and returns SQL text that names that table. The String.Replace
        ' below swaps every occurrence of that name in the text, not only the one in the FROM
        ' clause.
        Dim SQL As String = GetSelectSQL(New NkyShoyoMeisaiData, prms, "T_NkyShoyoMeisai") ' 賞与明細表テーブル
        ' 実際の参照テーブルが賞与計算テーブルなので「T_NkyShoyoMeisai」を「T_NkyShoyoCalc」に置き換え
        SQL = SQL.Replace("T_NkyShoyoMeisai", "T_NkyShoyoCalc")

        ' With no connection given, the overload without connection and transaction is used;
        ' otherwise the query runs on the caller's connection inside trans. GetShoyoCalcDataSet is
        ' passed as the factory for the DataSet to be filled, and DataVersion is passed through
        ' unchanged.
        If con Is Nothing Then
            Return DA.DacBase.ExecSelect(SQL, prms, AddressOf GetShoyoCalcDataSet, DataVersion)
        Else
            Return DA.DacBase.ExecSelect(con, trans, SQL, prms, AddressOf GetShoyoCalcDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与明細表DataSet取得処理(賞与計算表用)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetShoyoCalcDataSet() As DataSet

        ' 賞与明細DataSet
        Dim table As New NkyShoyoMeisaiData

        ' CaseSensitive makes string comparisons inside this DataSet (Select, row filters, unique
        ' constraints) distinguish upper and lower case, so values that differ only in case are
        ' not treated as equal.
        table.CaseSensitive = True

        Return table

    End Function

    ''' <summary>
    ''' 情報追加
    ''' </summary>
    ''' <param name="ds">対象DataSet</param>
    ''' <param name="con">DBコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">UserID</param>
    ''' <returns>影響のあったレコード数</returns>
    ''' <remarks>DataSetの内容を新規登録</remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo
        ' Looks the table up by the statement name, not T_NkyShoyoCalc. DataTableCollection
        ' returns Nothing for a missing name, so a DataSet without this table fails here with a
        ' NullReferenceException before anything is written.
        For Each row As DataRow In ds.Tables("T_NkyShoyoMeisai").Rows
            ' Overwrites the audit columns on each row of the caller's own DataSet, so the caller
            ' sees the new values afterwards. DateTime.Now is read once per row, so rows in a
            ' large set can carry slightly different times.
            row("LastUpdateUserID") = userID
            row("LastUpdateTime") = DateTime.Now
        Next

        ' ExecInsert takes the DataSet table name and the destination table name separately, which
        ' is how rows shaped as T_NkyShoyoMeisai end up in T_NkyShoyoCalc. Its count is returned
        ' as is.
        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisai", "T_NkyShoyoCalc", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisai", "T_NkyShoyoCalc", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 情報削除
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">DBコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>影響のあったレコード数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Parameters are declared first without values and filled a few lines below; the statement
        ' runs only once, so this split does not change the result.
        Dim prms As New DA.DacBase.ParameterCollection

        Dim sql As String = ""
        ' Removes every row for the office and internal ID, across all months (Tsuki), rounds
        ' (Kai) and KanriID values. The TABLOCKX hint takes an exclusive lock on the whole table;
        ' when this runs inside trans, the lock is held until the transaction ends, so other
        ' sessions cannot read or write T_NkyShoyoCalc until then.
        sql &= "DELETE FROM T_NkyShoyoCalc WITH (TABLOCKX) "
        ' WHERE
        sql &= "  WHERE JimushoID = @JimushoID "
        sql &= "  AND NaibuID = @NaibuID "

        prms.Add("@JimushoID")    ' 事務所ID
        prms.Add("@NaibuID")      ' 内部ID

        Dim result As Integer = 0

        ' Example: JimushoID "A01" with NaibuID 5 deletes all rows having that pair, and result
        ' becomes the number of rows removed, or 0 if none matched.
        prms("@JimushoID").Value = JimushoID
        prms("@NaibuID").Value = NaibuID

        ' Same overload choice as in SelectInfo. result starts at 0 and receives a single call, so
        ' it equals that call's return value.
        If con Is Nothing Then
            result += ExecDelete(sql, prms, DataVersion)
        Else
            result += ExecDelete(con, trans, sql, prms, DataVersion)
        End If

        '影響のあったレコード数を返す
        Return result

    End Function

    ''' <summary>
    ''' 情報更新
    ''' </summary>
    ''' <param name="ds">更新情報のDataSet</param>
    ''' <param name="con">DBコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <returns>影響のあったレコード数</returns>
    ''' <remarks></remarks>
    Public Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, _
                    Optional ByVal UserID As String = "") As Integer

        ' One parameter collection and one SQL text are built once and reused for every row; only
        ' the parameter values change from row to row.
        Dim prms As New DA.DacBase.ParameterCollection

        Dim sql As New StringBuilder

        sql.Append("UPDATE T_NkyShoyoCalc")
        ' The five key columns also appear in the SET list, assigned the same parameters used in
        ' WHERE, so a matched row keeps its key unchanged.
        sql.Append("   SET JimushoID = @JimushoID")
        sql.Append("      ,NaibuID = @NaibuID")
        sql.Append("      ,Tsuki = @Tsuki")
        sql.Append("      ,Kai = @Kai")
        sql.Append("      ,KanriID = @KanriID")
        sql.Append("      ,ShainCode = @ShainCode")
        sql.Append("      ,ShainName = @ShainName")
        sql.Append("      ,ShainNameFurigana = @ShainNameFurigana")
        sql.Append("      ,KoyouKbnID = @KoyouKbnID")
        sql.Append("      ,KoyouKbnName = @KoyouKbnName")
        sql.Append("      ,BukaCode = @BukaCode")
        sql.Append("      ,BukaName = @BukaName")
        sql.Append("      ,YakushokuID = @YakushokuID")
        sql.Append("      ,YakushokuName = @YakushokuName")
        sql.Append("      ,JigyoshoCode = @JigyoshoCode")
        sql.Append("      ,JigyoshoName = @JigyoshoName")
        sql.Append("      ,Shikyubi = @Shikyubi")
        sql.Append("      ,ShoyoName = @ShoyoName")
        sql.Append("      ,Birthday = @Birthday")
        sql.Append("      ,ShiharaiKbn = @ShiharaiKbn")
        sql.Append("      ,KoyoHokenKbn = @KoyoHokenKbn ")
        sql.Append("      ,RodoHokenKbn = @RodoHokenKbn ")
        sql.Append("      ,RosaiHokenKbn = @RosaiHokenKbn ")
        sql.Append("      ,TotalShikyu = @TotalShikyu")
        sql.Append("      ,KazeiTaisho = @KazeiTaisho")
        sql.Append("      ,HikazeiTaisho = @HikazeiTaisho")
        sql.Append("      ,ChinginShukeiTaisho = @ChinginShukeiTaisho")
        sql.Append("      ,HoushuShukeiTaisho = @HoushuShukeiTaisho")
        sql.Append("      ,Fuyosu = @Fuyosu")
        sql.Append("      ,ShahoKei = @ShahoKei")
        sql.Append("      ,KojoGokei = @KojoGokei")
        sql.Append("      ,Chosei = @Chosei")
        sql.Append("      ,KojoSokei = @KojoSokei")
        sql.Append("      ,SashihikiShikyu = @SashihikiShikyu")
        sql.Append("      ,NenTotalShikyu = @NenTotalShikyu")
        sql.Append("      ,ShotokuSanshutsuKbn = @ShotokuSanshutsuKbn")
        sql.Append("      ,ShotokuZeiRitsu = @ShotokuZeiRitsu")
        sql.Append("      ,Kojo = @Kojo")
        sql.Append("      ,Comment = @Comment")
        sql.Append("      ,JidoTaishogaiFlg = @JidoTaishogaiFlg")
        sql.Append("      ,LockFlg = @LockFlg")
        sql.Append("      ,MeisaiMakingKbn = @MeisaiMakingKbn")
        sql.Append("      ,ShoyoMeisaiYobiFieldBit = @ShoyoMeisaiYobiFieldBit")
        sql.Append("      ,ShoyoMeisaiYobiFieldInt = @ShoyoMeisaiYobiFieldInt")
        sql.Append("      ,ShoyoMeisaiYobiFieldDecimal = @ShoyoMeisaiYobiFieldDecimal")
        sql.Append("      ,ShoyoMeisaiYobiFieldChar = @ShoyoMeisaiYobiFieldChar")
        sql.Append("      ,ShoyoMeisaiYobiFieldVachar = @ShoyoMeisaiYobiFieldVachar")
        sql.Append("      ,ShoyoMeisaiYobiFieldDatetime = @ShoyoMeisaiYobiFieldDatetime")
        sql.Append("      ,LastUpdateUserID = @LastUpdateUserID")
        ' LastUpdateTime comes from the database server's clock through GETDATE(), whereas
        ' InsertInfo stamps the client's DateTime.Now.
        sql.Append("      ,LastUpdateTime = GETDATE()")
        sql.Append("      ,GetsujiGenzeimaeRuikei = @GetsujiGenzeimaeRuikei")
        sql.Append("      ,GetsujiGenzeimaeKojoZan = @GetsujiGenzeimaeKojoZan")
        sql.Append("      ,GetsujiGenzeimaeShotokuzei = @GetsujiGenzeimaeShotokuzei")
        sql.Append("      ,GetsujiGenzeiGaku = @GetsujiGenzeiGaku")
        sql.Append("      ,GetsujiGenzeiZan = @GetsujiGenzeiZan")
        ' WHERE
        sql.Append("  WHERE JimushoID = @JimushoID ")
        ' Rows are matched on JimushoID, NaibuID, Tsuki, Kai and KanriID together; a DataSet row
        ' whose key combination is not in the table updates nothing and is not inserted either.
        sql.Append("        AND NaibuID = @NaibuID ")
        sql.Append("        AND Tsuki = @Tsuki ")
        sql.Append("        AND Kai = @Kai ")
        sql.Append("        AND KanriID = @KanriID ")

        ' パラメータ設定
        prms.Add("@JimushoID")                      ' 事務所ID
        ' Every placeholder in the SQL text needs a parameter registered here. Adding a column
        ' means changing the SET list, this list and the assignments in the loop below.
        prms.Add("@NaibuID")                        ' 内部ID
        prms.Add("@Tsuki")                          ' 計算月
        prms.Add("@Kai")                            ' 計算回
        prms.Add("@KanriID")                        ' 管理ID
        prms.Add("@ShainCode")                      ' 社員番号
        prms.Add("@ShainName")                      ' 社員名
        prms.Add("@ShainNameFurigana")              ' 社員名 (フリガナ)
        prms.Add("@KoyouKbnID")                     ' 雇用区分ID
        prms.Add("@KoyouKbnName")                   ' 雇用区分名
        prms.Add("@BukaCode")                       ' 部門コード
        prms.Add("@BukaName")                       ' 部門名
        prms.Add("@YakushokuID")                    ' 役職ID
        prms.Add("@YakushokuName")                  ' 役職名
        prms.Add("@JigyoshoCode")                   ' 事業所コード
        prms.Add("@JigyoshoName")                   ' 事業所名
        prms.Add("@Shikyubi")                       ' 支給日
        prms.Add("@ShoyoName")                      ' 賞与名
        prms.Add("@Birthday")                       ' 生年月日
        prms.Add("@ShiharaiKbn")                    ' 支払区分
        prms.Add("@KoyoHokenKbn")                   ' 雇用保険適用
        prms.Add("@RodoHokenKbn")                   ' 労働保険適用
        prms.Add("@RosaiHokenKbn")                  ' 労災保険適用
        prms.Add("@TotalShikyu")                    ' 総支給
        prms.Add("@KazeiTaisho")                    ' 課税対象
        prms.Add("@HikazeiTaisho")                  ' 非課税対象
        prms.Add("@ChinginShukeiTaisho")            ' 賃金集計対象
        prms.Add("@HoushuShukeiTaisho")             ' 報酬集計対象
        prms.Add("@Fuyosu")                         ' 扶養数
        prms.Add("@ShahoKei")                       ' 社保計
        prms.Add("@KojoGokei")                      ' 【控除】合計
        prms.Add("@Chosei")                         ' 調整
        prms.Add("@KojoSokei")                      ' 【控除】総計
        prms.Add("@SashihikiShikyu")                ' 差引支給
        prms.Add("@NenTotalShikyu")                 ' 年間総支給
        prms.Add("@ShotokuSanshutsuKbn")            ' 所得算出区分
        prms.Add("@ShotokuZeiRitsu")                ' 所得税率
        prms.Add("@Kojo")                           ' 控除
        prms.Add("@Comment")                        ' コメント
        prms.Add("@JidoTaishogaiFlg")               ' 自動対象外フラグ
        prms.Add("@LockFlg")                        ' ロックフラグ
        prms.Add("@MeisaiMakingKbn")                ' 明細作成区分
        prms.Add("@ShoyoMeisaiYobiFieldBit")        ' 賞与明細汎用フィールド(BIT型)
        prms.Add("@ShoyoMeisaiYobiFieldInt")        ' 賞与明細汎用フィールド(INT型)
        prms.Add("@ShoyoMeisaiYobiFieldDecimal")    ' 賞与明細汎用フィールド(DECIMAL型)
        prms.Add("@ShoyoMeisaiYobiFieldChar")       ' 賞与明細汎用フィールド(CHAR型)
        prms.Add("@ShoyoMeisaiYobiFieldVachar")     ' 賞与明細汎用フィールド(VARCHAR型)
        prms.Add("@ShoyoMeisaiYobiFieldDatetime")   ' 賞与明細汎用フィールド(DATETIME型)
        prms.Add("@LastUpdateUserID")               ' 最終処理ユーザーID
        prms.Add("@GetsujiGenzeimaeRuikei")         ' 【月次】減税前累計
        prms.Add("@GetsujiGenzeimaeKojoZan")        ' 【月次】減税前控除残額
        prms.Add("@GetsujiGenzeimaeShotokuzei")     ' 【月次】減税前所得税
        prms.Add("@GetsujiGenzeiGaku")              ' 【月次】減税額
        prms.Add("@GetsujiGenzeiZan")               ' 【月次】減税残

        ' count sums the rows each UPDATE reports as affected. Example: a DataSet of 3 rows of
        ' which 2 keys exist in the table gives 2.
        Dim count As Integer = 0

        ' Like InsertInfo, this reads the DataSet table named T_NkyShoyoMeisai and sends one
        ' UPDATE for every row in it, whether or not the row was edited.
        For Each row As DataRow In ds.Tables("T_NkyShoyoMeisai").Rows

            ' Each value comes from the row column with the same name, so a column missing from
            ' the DataSet makes the DataRow indexer throw an ArgumentException here.
            prms("@JimushoID").Value = row("JimushoID")                         ' 事務所ID
            prms("@NaibuID").Value = row("NaibuID")                             ' 内部ID
            prms("@Tsuki").Value = row("Tsuki")                                 ' 月
            prms("@Kai").Value = row("Kai")                                     ' 回
            prms("@KanriID").Value = row("KanriID")                             ' 管理ID
            prms("@ShainCode").Value = row("ShainCode")                         ' 社員コード
            prms("@ShainName").Value = row("ShainName")                         ' 社員名
            prms("@ShainNameFurigana").Value = row("ShainNameFurigana")         ' 社員名 (フリガナ)
            prms("@KoyouKbnID").Value = row("KoyouKbnID")                       ' 雇用区分ID
            prms("@KoyouKbnName").Value = row("KoyouKbnName")                   ' 雇用区分名
            prms("@BukaCode").Value = row("BukaCode")                           ' 部門コード
            prms("@BukaName").Value = row("BukaName")                           ' 部門名
            prms("@YakushokuID").Value = row("YakushokuID")                     ' 役職ID
            prms("@YakushokuName").Value = row("YakushokuName")                 ' 役職名
            prms("@JigyoshoCode").Value = row("JigyoshoCode")                   ' 事業所コード
            prms("@JigyoshoName").Value = row("JigyoshoName")                   ' 事業所名
            prms("@Shikyubi").Value = row("Shikyubi")                           ' 支給日
            prms("@ShoyoName").Value = row("ShoyoName")                         ' 賞与名
            prms("@Birthday").Value = row("Birthday")                           ' 生年月日
            prms("@ShiharaiKbn").Value = row("ShiharaiKbn")                     ' 支払区分
            prms("@KoyoHokenKbn").Value = row("KoyoHokenKbn")
            prms("@RodoHokenKbn").Value = row("RodoHokenKbn")                   ' 労働保険適用
            prms("@RosaiHokenKbn").Value = row("RosaiHokenKbn")                 ' 労災保険適用
            prms("@TotalShikyu").Value = row("TotalShikyu")
            prms("@KazeiTaisho").Value = row("KazeiTaisho")
            prms("@HikazeiTaisho").Value = row("HikazeiTaisho")
            prms("@ChinginShukeiTaisho").Value = row("ChinginShukeiTaisho")     ' 賃金集計対象
            prms("@HoushuShukeiTaisho").Value = row("HoushuShukeiTaisho")       ' 報酬集計対象
            prms("@Fuyosu").Value = row("Fuyosu")                               ' 扶養数
            prms("@ShahoKei").Value = row("ShahoKei")
            prms("@KojoGokei").Value = row("KojoGokei")
            prms("@Chosei").Value = row("Chosei")
            prms("@KojoSokei").Value = row("KojoSokei")
            prms("@SashihikiShikyu").Value = row("SashihikiShikyu")
            prms("@NenTotalShikyu").Value = row("NenTotalShikyu")
            prms("@ShotokuSanshutsuKbn").Value = row("ShotokuSanshutsuKbn")
            prms("@ShotokuZeiRitsu").Value = row("ShotokuZeiRitsu")
            prms("@Kojo").Value = row("Kojo")
            prms("@Comment").Value = row("Comment")
            prms("@JidoTaishogaiFlg").Value = row("JidoTaishogaiFlg")           ' 自動対象外フラグ
            prms("@LockFlg").Value = row("LockFlg")                             ' ロックフラグ
            prms("@MeisaiMakingKbn").Value = row("MeisaiMakingKbn")
            prms("@ShoyoMeisaiYobiFieldBit").Value = row("ShoyoMeisaiYobiFieldBit")
            prms("@ShoyoMeisaiYobiFieldInt").Value = row("ShoyoMeisaiYobiFieldInt")
            prms("@ShoyoMeisaiYobiFieldDecimal").Value = row("ShoyoMeisaiYobiFieldDecimal")
            prms("@ShoyoMeisaiYobiFieldChar").Value = row("ShoyoMeisaiYobiFieldChar")
            prms("@ShoyoMeisaiYobiFieldVachar").Value = row("ShoyoMeisaiYobiFieldVachar")
            prms("@ShoyoMeisaiYobiFieldDatetime").Value = row("ShoyoMeisaiYobiFieldDatetime")
            prms("@LastUpdateUserID").Value = row("LastUpdateUserID")
            ' The value read from the row on the line above is replaced at once, so the stored
            ' LastUpdateUserID is always the UserID argument.
            prms("@LastUpdateUserID").Value = UserID
            prms("@GetsujiGenzeimaeRuikei").Value = row("GetsujiGenzeimaeRuikei")
            prms("@GetsujiGenzeimaeKojoZan").Value = row("GetsujiGenzeimaeKojoZan")
            prms("@GetsujiGenzeimaeShotokuzei").Value = row("GetsujiGenzeimaeShotokuzei")
            prms("@GetsujiGenzeiGaku").Value = row("GetsujiGenzeiGaku")
            prms("@GetsujiGenzeiZan").Value = row("GetsujiGenzeiZan")

            ' With con set, each row's UPDATE runs on the caller's connection inside trans.
            ' sql.ToString is called on each pass but always yields the same text.
            If con Is Nothing Then
                count += ExecUpdate(sql.ToString, prms, DataVersion)    ' SQLの実行
            Else
                count += ExecUpdate(con, trans, sql.ToString, prms, DataVersion)    ' SQLの実行
            End If
        Next

        Return count
    End Function

End Class
