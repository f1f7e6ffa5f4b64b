' Reads, inserts, deletes and updates rows of the T_NkyKyuyoCalc table, using the
' NkyKyuyoMeisaiData dataset (whose table is named T_NkyKyuyoMeisai) as the in-memory shape. For
' select and insert, the base class generates SQL for T_NkyKyuyoMeisai and the code points it at
' T_NkyKyuyoCalc. Delete and update write their own SQL against T_NkyKyuyoCalc. Every method takes
' an optional connection and transaction: when the connection is Nothing the base overload without
' one is called, otherwise both are passed through so several calls can run in the caller's
' transaction. Rows are picked by JimushoID and NaibuID, and in updates also by Tsuki, Kai and
' KanriID.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Implements INkyDac for TypeDataSetId, SelectInfo, InsertInfo and DeleteInfo; UpdateInfo has no
''' Implements clause, so it can be reached only through this class type.
''' </summary>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.0.0")> _
Public Class NkyKyuyoCalcDac
	Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
	Implements INkyDac

#Region " TypeDataSetId (RO) "
	''' <summary>
	''' データセットIDを返す
	''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements Nky.DataAccess.INkyDac.TypeDataSetId
        Get
            ' Names the Meisai dataset, not a Calc-specific one, because this class reads and
            ' writes NkyKyuyoMeisaiData; it must stay in step with the type created in
            ' GetKyuyoCalcDataSet.
            Return "NkyKyuyoMeisaiData"
        End Get
    End Property
#End Region

	Public Function SelectInfo(ByVal JimushoID As String, _
							   ByVal NaibuID As Integer, _
							   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
							   Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
							   Optional ByVal DataVersion As Integer = 0) As DataSet Implements Nky.DataAccess.INkyDac.SelectInfo

		' Only JimushoID and NaibuID are supplied as parameters; no Tsuki, Kai or KanriID value is
		' passed, unlike the five-column key used in UpdateInfo.
		Dim prms As New DacBase.ParameterCollection
		prms.Add("@JimushoID", JimushoID)
		prms.Add("@NaibuID", NaibuID)

		Dim sql As String = GetSelectSQL(New NkyKyuyoMeisaiData, prms, "T_NkyKyuyoMeisai")
		' GetSelectSQL builds the statement for the Meisai table layout, and swapping the name
		' makes it read the Calc table instead. Replace changes every occurrence of that text, so
		' the Calc table must have every column the Meisai layout names, or the query fails.
		sql = sql.Replace("T_NkyKyuyoMeisai", "T_NkyKyuyoCalc")

		' GetKyuyoCalcDataSet is passed as a delegate that supplies the DataSet instance the base
		' class uses; DataVersion is passed on unchanged in both branches.
		If con Is Nothing Then
            Return ExecSelect(sql, prms, AddressOf GetKyuyoCalcDataSet, DataVersion)
		Else
            Return ExecSelect(con, trans, sql, prms, AddressOf GetKyuyoCalcDataSet, DataVersion)
		End If
	End Function

    ''' <summary>
    ''' Creates the empty typed dataset for ExecSelect. CaseSensitive = True makes string
    ''' comparisons inside the dataset (Select filters, sorting and unique constraints) tell upper
    ''' and lower case apart, so 'A01' and 'a01' count as different values.
    ''' </summary>
    Private Function GetKyuyoCalcDataSet() As DataSet
        Dim ds As New NkyKyuyoMeisaiData
        ds.CaseSensitive = True
        Return ds
    End Function

	Public Function InsertInfo(ByVal ds As DataSet, _
							   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
							   Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
							   Optional ByVal dataVersion As Integer = 0, _
							   Optional ByVal userID As String = "") As Integer Implements Nky.DataAccess.INkyDac.InsertInfo

		' Stamps the audit columns on the caller's dataset before inserting, so the caller's rows
		' are changed in place. DateTime.Now is read once per row on the application machine, so
		' timestamps can differ slightly between rows, while UpdateInfo uses the server's
		' GETDATE(). If userID is omitted, an empty string is stored, not DBNull. If the dataset
		' has no T_NkyKyuyoMeisai table, Tables returns Nothing and the loop throws.
		For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisai").Rows
			dr.Item("LastUpdateUserID") = userID
			dr.Item("LastUpdateTime") = DateTime.Now
		Next

		If con Is Nothing Then
			' ExecInsert receives the dataset table name and the target table name separately;
			' that is how Meisai-shaped rows end up in T_NkyKyuyoCalc.
			Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisai", "T_NkyKyuyoCalc", dataVersion)
		Else
			Return MyBase.ExecInsert(ds, "T_NkyKyuyoMeisai", "T_NkyKyuyoCalc", con, trans, dataVersion)
		End If
	End Function

	Public Function DeleteInfo(ByVal JimushoID As String, _
							   ByVal NaibuID As Integer, _
							   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
							   Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
							   Optional ByVal DataVersion As Integer = 0) As Integer Implements Nky.DataAccess.INkyDac.DeleteInfo

		' パラメータコレクションクラス
		Dim prms As New DacBase.ParameterCollection

		' SQL文字列
		Dim sql As String = ""
		' Removes every row for the JimushoID/NaibuID pair, whatever its Tsuki, Kai or KanriID.
		' TABLOCKX takes an exclusive lock on the whole table. Inside a caller's transaction that
		' lock is held until the transaction commits or rolls back, so other sessions using
		' T_NkyKyuyoCalc wait until then.
		sql += "DELETE FROM T_NkyKyuyoCalc WITH (TABLOCKX) "
        sql += "  WHERE JimushoID = @JimushoID "
        sql += "  AND NaibuID = @NaibuID "

		' パラメータの追加
		prms.Add("@JimushoID")
		' Parameters are declared here and given values below; each name must match its
		' placeholder in sql exactly.
		prms.Add("@NaibuID")

		Dim rtn As Integer = 0

		' パラメータ設定
		prms("@JimushoID").Value = JimushoID
		prms("@NaibuID").Value = NaibuID

		' 削除実行
		If con Is Nothing Then
			' rtn starts at 0 and receives the single ExecDelete result, so the method returns
			' that value alone.
			rtn += ExecDelete(sql, prms, DataVersion)
		Else
			rtn += ExecDelete(con, trans, sql, prms, DataVersion)
		End If

		' 戻り値セット
		Return rtn
	End Function

	''' <summary>
	''' Writes every row of the dataset's T_NkyKyuyoMeisai table back to T_NkyKyuyoCalc, one
	''' statement per row. RowState is not checked, so unchanged rows are rewritten too, and a row
	''' in the Deleted state throws when its items are read.
	''' </summary>
	Public Function UpdateInfo(ByVal ds As DataSet, _
							   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
							   Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
							   Optional ByVal DataVersion As Integer = 0, _
							   Optional ByVal UserID As String = "") As Integer

		' パラメータコレクションクラス
		Dim prms As New DacBase.ParameterCollection

		' SQL文字列
		Dim builder As New System.Text.StringBuilder

		' The SET list leaves out the five key columns used in WHERE, so this method cannot move a
		' row to another key; a row whose key matches nothing in the table updates nothing.
		builder.Append("UPDATE T_NkyKyuyoCalc ")
		builder.Append("     SET    ShainCode = @ShainCode ")
		builder.Append("           ,ShainName = @ShainName ")
		builder.Append("           ,ShainNameFurigana = @ShainNameFurigana ")
		builder.Append("           ,KoyouKbnID = @KoyouKbnID ")
		builder.Append("           ,KoyouKbnName = @KoyouKbnName ")
		builder.Append("           ,BukaCode = @BukaCode ")
		builder.Append("           ,BukaName = @BukaName ")
		builder.Append("           ,YakushokuID = @YakushokuID ")
		builder.Append("           ,YakushokuName = @YakushokuName ")
		builder.Append("           ,JigyoshoCode = @JigyoshoCode ")
		builder.Append("           ,JigyoshoName = @JigyoshoName ")
		builder.Append("           ,Shikyubi = @Shikyubi ")
		builder.Append("           ,Birthday = @Birthday ")
		builder.Append("           ,HokenChoshuKbn = @HokenChoshuKbn ")
		builder.Append("           ,ShiharaiKbn = @ShiharaiKbn ")
		builder.Append("           ,KoyoHokenKbn = @KoyoHokenKbn ")
		builder.Append("           ,RodoHokenKbn = @RodoHokenKbn ")
		builder.Append("           ,RosaiHokenKbn = @RosaiHokenKbn ")
		builder.Append("           ,TotalShikyu = @TotalShikyu ")
		builder.Append("           ,KazeiTaisho = @KazeiTaisho ")
		builder.Append("           ,HikazeiTaisho = @HikazeiTaisho ")
		builder.Append("           ,TsukinIkkatsuShikyu = @TsukinIkkatsuShikyu ")
		builder.Append("           ,ChinginShukeiTaisho = @ChinginShukeiTaisho ")
		builder.Append("           ,HoushuShukeiTaisho = @HoushuShukeiTaisho ")
		builder.Append("           ,Fuyosu = @Fuyosu ")
		builder.Append("           ,ShahoKei = @ShahoKei ")
		builder.Append("           ,KojoGokei = @KojoGokei ")
		builder.Append("           ,Chosei = @Chosei ")
		builder.Append("           ,KojoSokei = @KojoSokei ")
		builder.Append("           ,SashihikiShikyu = @SashihikiShikyu ")
		builder.Append("           ,NenTotalShikyu = @NenTotalShikyu ")
		builder.Append("           ,KinsenShiharai = @KinsenShiharai ")
		builder.Append("           ,GenbutsuShiharai = @GenbutsuShiharai ")
		builder.Append("           ,KoteikyuHendouKbn = @KoteikyuHendouKbn ")
		builder.Append("           ,ShoteiRoudouJikan = @ShoteiRoudouJikan ")
		builder.Append("           ,ShoteiRoudouNissu = @ShoteiRoudouNissu ")
		builder.Append("           ,TsukiShoteiRoudouJikan = @TsukiShoteiRoudouJikan ")
		builder.Append("           ,TsukiShoteiRoudouNissu = @TsukiShoteiRoudouNissu ")
		builder.Append("           ,JikanTanka = @JikanTanka ")
		builder.Append("           ,ZenZenWarimashiRitsu = @ZenZenWarimashiRitsu ")
		builder.Append("           ,ZenWarimashiRitsu1 = @ZenWarimashiRitsu1 ")
		builder.Append("           ,WarimashiRitsu = @WarimashiRitsu ")
		builder.Append("           ,JikanKbn = @JikanKbn ")
		builder.Append("           ,FurikaeTanniKbn = @FurikaeTanniKbn ")
		builder.Append("           ,ZenYuukyuFurikaeZanJikan = @ZenYuukyuFurikaeZanJikan ")
		builder.Append("           ,YuukyuFurikaeZanJikan = @YuukyuFurikaeZanJikan ")
		builder.Append("           ,Comment = @Comment ")
		builder.Append("           ,JidoTaishogaiFlg = @JidoTaishogaiFlg ")
		builder.Append("           ,LockFlg = @LockFlg ")
		builder.Append("           ,MeisaiMakingKbn = @MeisaiMakingKbn ")
		builder.Append("           ,KyuyoMeisaiYobiFieldBit = @KyuyoMeisaiYobiFieldBit ")
		builder.Append("           ,KyuyoMeisaiYobiFieldInt = @KyuyoMeisaiYobiFieldInt ")
		builder.Append("           ,KyuyoMeisaiYobiFieldDecimal = @KyuyoMeisaiYobiFieldDecimal ")
		builder.Append("           ,KyuyoMeisaiYobiFieldChar = @KyuyoMeisaiYobiFieldChar ")
		builder.Append("           ,KyuyoMeisaiYobiFieldVachar = @KyuyoMeisaiYobiFieldVachar ")
		builder.Append("           ,KyuyoMeisaiYobiFieldDatetime = @KyuyoMeisaiYobiFieldDatetime ")
		builder.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
		' LastUpdateTime comes from the database server clock, not from the row, so any value the
		' caller put in that column is ignored.
		builder.Append("           ,LastUpdateTime = GETDATE() ")
		builder.Append("           ,GetsujiGenzeimaeRuikei = @GetsujiGenzeimaeRuikei ")
		builder.Append("           ,GetsujiGenzeimaeKojoZan = @GetsujiGenzeimaeKojoZan ")
		builder.Append("           ,GetsujiGenzeimaeShotokuzei = @GetsujiGenzeimaeShotokuzei ")
		builder.Append("           ,GetsujiGenzeiGaku = @GetsujiGenzeiGaku ")
		builder.Append("           ,GetsujiGenzeiZan = @GetsujiGenzeiZan ")
        ' The five columns together pick the target: a row with JimushoID 'X', NaibuID 7, Tsuki 4,
        ' Kai 1 and KanriID 2 updates only the stored row carrying exactly those five values.
        builder.Append("  WHERE JimushoID = @JimushoID ")
        builder.Append("        AND NaibuID = @NaibuID ")
        builder.Append("        AND Tsuki = @Tsuki ")
        builder.Append("        AND Kai = @Kai ")
        builder.Append("        AND KanriID = @KanriID ")
		Dim sql As String = builder.ToString


		' パラメータの追加
		prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@Tsuki")
        prms.Add("@Kai")
        prms.Add("@KanriID")
        prms.Add("@ShainCode")
		prms.Add("@ShainName")
		prms.Add("@ShainNameFurigana")
		prms.Add("@KoyouKbnID")
		prms.Add("@KoyouKbnName")
		prms.Add("@BukaCode")
		prms.Add("@BukaName")
		prms.Add("@YakushokuID")
		prms.Add("@YakushokuName")
		prms.Add("@JigyoshoCode")
		prms.Add("@JigyoshoName")
		prms.Add("@Shikyubi")
		prms.Add("@Birthday")
		prms.Add("@HokenChoshuKbn")
		prms.Add("@ShiharaiKbn")
		prms.Add("@KoyoHokenKbn")
		prms.Add("@RodoHokenKbn")
		prms.Add("@RosaiHokenKbn")
		prms.Add("@TotalShikyu")
		prms.Add("@KazeiTaisho")
		prms.Add("@HikazeiTaisho")
		prms.Add("@TsukinIkkatsuShikyu")
		prms.Add("@ChinginShukeiTaisho")
		prms.Add("@HoushuShukeiTaisho")
		prms.Add("@Fuyosu")
		prms.Add("@ShahoKei")
		prms.Add("@KojoGokei")
		prms.Add("@Chosei")
		prms.Add("@KojoSokei")
		prms.Add("@SashihikiShikyu")
		prms.Add("@NenTotalShikyu")
		prms.Add("@KinsenShiharai")
		prms.Add("@GenbutsuShiharai")
		prms.Add("@KoteikyuHendouKbn")
		prms.Add("@ShoteiRoudouJikan")
		prms.Add("@ShoteiRoudouNissu")
		prms.Add("@TsukiShoteiRoudouJikan")
		prms.Add("@TsukiShoteiRoudouNissu")
		prms.Add("@JikanTanka")
		prms.Add("@ZenZenWarimashiRitsu")
		prms.Add("@ZenWarimashiRitsu1")
		prms.Add("@WarimashiRitsu")
		prms.Add("@JikanKbn")
		prms.Add("@FurikaeTanniKbn")
		prms.Add("@ZenYuukyuFurikaeZanJikan")
		prms.Add("@YuukyuFurikaeZanJikan")
		prms.Add("@Comment")
		prms.Add("@JidoTaishogaiFlg")
		prms.Add("@LockFlg")
		prms.Add("@MeisaiMakingKbn")
		prms.Add("@KyuyoMeisaiYobiFieldBit")
		prms.Add("@KyuyoMeisaiYobiFieldInt")
		prms.Add("@KyuyoMeisaiYobiFieldDecimal")
		prms.Add("@KyuyoMeisaiYobiFieldChar")
		prms.Add("@KyuyoMeisaiYobiFieldVachar")
		prms.Add("@KyuyoMeisaiYobiFieldDatetime")
		prms.Add("@LastUpdateUserID")
		prms.Add("@GetsujiGenzeimaeRuikei")
		prms.Add("@GetsujiGenzeimaeKojoZan")
		prms.Add("@GetsujiGenzeimaeShotokuzei")
		prms.Add("@GetsujiGenzeiGaku")
		prms.Add("@GetsujiGenzeiZan")

		' Holds the sum of the ExecUpdate results over all rows; an empty table returns 0 without
		' touching the database.
		Dim rtn As Integer = 0

		' 更新実行
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisai").Rows

            ' パラメータ設定
            prms("@JimushoID").Value = dr.Item("JimushoID")
            prms("@NaibuID").Value = dr.Item("NaibuID")
            prms("@Tsuki").Value = dr.Item("Tsuki")
            prms("@Kai").Value = dr.Item("Kai")
            prms("@KanriID").Value = dr.Item("KanriID")
            prms("@ShainCode").Value = dr.Item("ShainCode")
            prms("@ShainName").Value = dr.Item("ShainName")
            prms("@ShainNameFurigana").Value = dr.Item("ShainNameFurigana")
            prms("@KoyouKbnID").Value = dr.Item("KoyouKbnID")
            prms("@KoyouKbnName").Value = dr.Item("KoyouKbnName")
            prms("@BukaCode").Value = dr.Item("BukaCode")
            prms("@BukaName").Value = dr.Item("BukaName")
            prms("@YakushokuID").Value = dr.Item("YakushokuID")
            prms("@YakushokuName").Value = dr.Item("YakushokuName")
            prms("@JigyoshoCode").Value = dr.Item("JigyoshoCode")
            prms("@JigyoshoName").Value = dr.Item("JigyoshoName")
            prms("@Shikyubi").Value = dr.Item("Shikyubi")
            prms("@Birthday").Value = dr.Item("Birthday")
            prms("@HokenChoshuKbn").Value = dr.Item("HokenChoshuKbn")
            prms("@ShiharaiKbn").Value = dr.Item("ShiharaiKbn")
            prms("@KoyoHokenKbn").Value = dr.Item("KoyoHokenKbn")
            prms("@RodoHokenKbn").Value = dr.Item("RodoHokenKbn")
            prms("@RosaiHokenKbn").Value = dr.Item("RosaiHokenKbn")
            prms("@TotalShikyu").Value = dr.Item("TotalShikyu")
            prms("@KazeiTaisho").Value = dr.Item("KazeiTaisho")
            prms("@HikazeiTaisho").Value = dr.Item("HikazeiTaisho")
            prms("@TsukinIkkatsuShikyu").Value = dr.Item("TsukinIkkatsuShikyu")
            prms("@ChinginShukeiTaisho").Value = dr.Item("ChinginShukeiTaisho")
            prms("@HoushuShukeiTaisho").Value = dr.Item("HoushuShukeiTaisho")
            prms("@Fuyosu").Value = dr.Item("Fuyosu")
            prms("@ShahoKei").Value = dr.Item("ShahoKei")
            prms("@KojoGokei").Value = dr.Item("KojoGokei")
            prms("@Chosei").Value = dr.Item("Chosei")
            prms("@KojoSokei").Value = dr.Item("KojoSokei")
            prms("@SashihikiShikyu").Value = dr.Item("SashihikiShikyu")
            prms("@NenTotalShikyu").Value = dr.Item("NenTotalShikyu")
            prms("@KinsenShiharai").Value = dr.Item("KinsenShiharai")
            prms("@GenbutsuShiharai").Value = dr.Item("GenbutsuShiharai")
            prms("@KoteikyuHendouKbn").Value = dr.Item("KoteikyuHendouKbn")
            prms("@ShoteiRoudouJikan").Value = dr.Item("ShoteiRoudouJikan")
            prms("@ShoteiRoudouNissu").Value = dr.Item("ShoteiRoudouNissu")
            prms("@TsukiShoteiRoudouJikan").Value = dr.Item("TsukiShoteiRoudouJikan")
            prms("@TsukiShoteiRoudouNissu").Value = dr.Item("TsukiShoteiRoudouNissu")
            prms("@JikanTanka").Value = dr.Item("JikanTanka")
            prms("@ZenZenWarimashiRitsu").Value = dr.Item("ZenZenWarimashiRitsu")
            prms("@ZenWarimashiRitsu1").Value = dr.Item("ZenWarimashiRitsu1")
            prms("@WarimashiRitsu").Value = dr.Item("WarimashiRitsu")
            prms("@JikanKbn").Value = dr.Item("JikanKbn")
            prms("@FurikaeTanniKbn").Value = dr.Item("FurikaeTanniKbn")
            prms("@ZenYuukyuFurikaeZanJikan").Value = dr.Item("ZenYuukyuFurikaeZanJikan")
            prms("@YuukyuFurikaeZanJikan").Value = dr.Item("YuukyuFurikaeZanJikan")
            prms("@Comment").Value = dr.Item("Comment")
            prms("@JidoTaishogaiFlg").Value = dr.Item("JidoTaishogaiFlg")
            prms("@LockFlg").Value = dr.Item("LockFlg")
            prms("@MeisaiMakingKbn").Value = dr.Item("MeisaiMakingKbn")
            prms("@KyuyoMeisaiYobiFieldBit").Value = dr.Item("KyuyoMeisaiYobiFieldBit")
            prms("@KyuyoMeisaiYobiFieldInt").Value = dr.Item("KyuyoMeisaiYobiFieldInt")
            prms("@KyuyoMeisaiYobiFieldDecimal").Value = dr.Item("KyuyoMeisaiYobiFieldDecimal")
            prms("@KyuyoMeisaiYobiFieldChar").Value = dr.Item("KyuyoMeisaiYobiFieldChar")
            prms("@KyuyoMeisaiYobiFieldVachar").Value = dr.Item("KyuyoMeisaiYobiFieldVachar")
            prms("@KyuyoMeisaiYobiFieldDatetime").Value = dr.Item("KyuyoMeisaiYobiFieldDatetime")
            prms("@LastUpdateUserID").Value = dr.Item("LastUpdateUserID")
            ' This replaces the row's value set on the previous line, so LastUpdateUserID in the
            ' database is always the UserID argument, which is an empty string when omitted.
            prms("@LastUpdateUserID").Value = UserID
            prms("@GetsujiGenzeimaeRuikei").Value = dr.Item("GetsujiGenzeimaeRuikei")
            prms("@GetsujiGenzeimaeKojoZan").Value = dr.Item("GetsujiGenzeimaeKojoZan")
            prms("@GetsujiGenzeimaeShotokuzei").Value = dr.Item("GetsujiGenzeimaeShotokuzei")
            prms("@GetsujiGenzeiGaku").Value = dr.Item("GetsujiGenzeiGaku")
            prms("@GetsujiGenzeiZan").Value = dr.Item("GetsujiGenzeiZan")

            ' Each row is sent as its own statement; when the caller supplies a connection and
            ' transaction, every row's update runs inside that transaction.
            If con Is Nothing Then
                rtn += ExecUpdate(sql, prms, DataVersion)
            Else
                rtn += ExecUpdate(con, trans, sql, prms, DataVersion)

            End If

        Next

		' Returns the accumulated total: if ExecUpdate reports 1, 0 and 1 for three rows, the
		' method returns 2.
		Return rtn

	End Function
End Class
