' Works out year-end withholding figures for each employee in a DataSet, and loads and saves the
' screen data through NkyGensenInputResultDac. GetData and SetData only pass the user context and
' result data on to the data-access class. Calc walks M_NkyShainInfo and collects, by KanriID, the
' matching spouse, dependant, dependant-count and M_NkyGensen rows plus the salary and bonus
' detail rows. It writes its results into the M_NkyGensen row and a few columns of the employee
' row. The steps must stay in order because later ones read columns that earlier ones write, such
' as ShiharaiKingaku, ShotokuKojogoKingaku and NenchoHaiKojoKbnResult.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 源泉徴収入力画面のロジッククラス
''' </summary>
Public Class NkyGensenInputBusinessLogic
	Inherits BusinessLogicBase

#Region "GetData 表示データ取得処理"
	''' <summary>
	''' 表示データの取得処理
	''' </summary>
	Public Function GetData(ByVal userContext As NkyUserContextData) As NkyGensenInputResultData

		'DB取得処理へ
		Dim dac As New NkyGensenInputResultDac()
		' Reading is delegated whole; no rows are built or changed here before the result is
		' returned.
		Return dac.SelectData(userContext)

	End Function

#End Region

#Region "SetData 更新処理"
	''' <summary>
	''' 表示データの更新処理
	''' </summary>
	Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyGensenInputResultData)

		'DB更新処理へ
		Dim dac As New NkyGensenInputResultDac()
		' Saving is delegated whole to DeleteInsertData; nothing is checked or computed in this
		' class before the call.
		dac.DeleteInsertData(userContext, resultData)

	End Sub
#End Region

#Region "Calc データの計算"
	''' <summary>
	''' データ計算
	''' </summary>
	Public Function Calc(ByVal userContext As NkyUserContextData, ByVal ds As DataSet) As DataSet

		' First() throws InvalidOperationException when no spouse, dependant-count or M_NkyGensen
		' row shares the employee's KanriID, so each employee needs at least one of each.
		' Dependant and detail rows may be missing, which gives empty lists and zero sums.
		For Each rowShain As DataRow In ds.Tables("M_NkyShainInfo").Rows

			'配偶者チェック
			Dim rowHaigusha As DataRow = (From r As DataRow In ds.Tables("M_NkyShainHaigusha")
																		Where NInt(r("KanriID")) = NInt(rowShain("KanriID"))
																	 ).First()

			'扶養者
			Dim rowsFuyo As List(Of DataRow) = (From r As DataRow In ds.Tables("M_NkyShainFuyosha")
																		Where NInt(r("KanriID")) = NInt(rowShain("KanriID")) AndAlso
																	  Not String.IsNullOrEmpty(NStr(r("FuyoName")))
																		Order By NInt(r("FuyoID"))
																		).ToList()

			'扶養人数
			Dim rowFuyoNinzu As DataRow = (From r As DataRow In ds.Tables("M_NkyShainFuyoNinzu")
																		Where NInt(r("KanriID")) = NInt(rowShain("KanriID"))
																	   ).First()

			'源泉
			Dim rowGensen As DataRow = (From r In ds.Tables("M_NkyGensen")
																Where NInt(r("KanriID")) = NInt(rowShain("KanriID"))
															 ).First()

			'給与
			Dim rowsKyuyo As List(Of DataRow) = (From r In ds.Tables("T_NkyKyuyoMeisai")
																	 Where NInt(r("KanriID")) = NInt(rowShain("KanriID"))
																	 Select r
																		).ToList
			' These salary totals feed ShiharaiKingaku (taxable) and ShakaiHokenryo (social
			' insurance) further down.
			Dim kyuyoZei As Decimal = rowsKyuyo.Sum(Function(r) NDec(r("KazeiTaisho")))
			Dim kyuyoSyaho As Decimal = rowsKyuyo.Sum(Function(r) NDec(r("ShahoKei")))

			'給与所得控除
			Dim kyuyoKoujo As Decimal = (From r In ds.Tables("T_NkyKyuyoMeisaiKojo")
																	 Where NInt(r("KanriID")) = NInt(rowShain("KanriID")) AndAlso
																				 "4".Equals(r("KoumokuKbn")) AndAlso "007".Equals(r("KoumokuZokuseiCode"))
																	 Select r
																		).Sum(Function(r) NDec(r("KoumokuSetteichi")))

			'賞与
			Dim rowsShoyo As List(Of DataRow) = (From r In ds.Tables("T_NkyShoyoMeisai")
																	 Where NInt(r("KanriID")) = NInt(rowShain("KanriID"))
																	 Select r
																		).ToList
			' The bonus totals mirror the salary ones and are added beside them in the same two
			' places.
			Dim shoyoZei As Decimal = rowsShoyo.Sum(Function(r) NDec(r("KazeiTaisho")))
			Dim shoyoSyaho As Decimal = rowsShoyo.Sum(Function(r) NDec(r("ShahoKei")))

			'賞与所得控除
			Dim shoyoKoujo As Decimal = (From r In ds.Tables("T_NkyShoyoMeisaiKojo")
																	 Where NInt(r("KanriID")) = NInt(rowShain("KanriID")) AndAlso
																				 "4".Equals(r("KoumokuKbn")) AndAlso "007".Equals(r("KoumokuZokuseiCode"))
																	 Select r
																		).Sum(Function(r) NDec(r("KoumokuSetteichi")))

			'年調所得金額（差引課税報酬金額）(年調計算結果が「2」の場合、Null)
			If Not NBool(rowGensen("ShiharaiKingakuKbn")) Then
				' Recomputed only when ShiharaiKingakuKbn is false. When it is true, the amount
				' already in the row is kept, and because every later step reads this column, a
				' hand-entered amount drives the rest of the calculation.
				rowGensen("ShiharaiKingaku") = _
						NDec(rowShain("ZenshokuSoshikyugaku")) + kyuyoZei + shoyoZei
			End If

			'年調計算するか
			Dim NenchoCalc As Boolean
			' NenchoCalc starts as False, so a NenchoCalcKbn other than "0", "1" or "2" leaves it
			' off. ZeigakuhyoKbn "2" also gives False in every case, so whenever NenchoCalc is
			' True the employee is not on table "2". The deduction block below relies on this,
			' because the Fuyo* count columns are DBNull for "2".
			Dim s As String = NStr(rowShain("NenchoCalcKbn"))
			Select Case s
				Case "0"
					'対象者(月額表適用者)
					If "2".Equals(rowShain("ZeigakuhyoKbn")) Then
						'月額表は乙欄なので年調なし
						NenchoCalc = False
					Else
						'死亡退職なら年調あり・そうでなくて今年度以前に退職していれば年調なし
						If Not NBool(rowGensen("ShiboTaishokuKbn")) AndAlso _
								rowShain("TaishokuYmd") IsNot DBNull.Value AndAlso CDate(rowShain("TaishokuYmd")) <= userContext.Komonsaki.ToJigyoNendo Then
							' A retirement date on or before ToJigyoNendo without the
							' death-retirement flag turns the calculation off; a null date or the
							' flag being set leaves it on.
							NenchoCalc = False
						Else
							NenchoCalc = True
						End If
					End If
				Case "1"
					'対象者(年調対象者)
					If "2".Equals(rowShain("ZeigakuhyoKbn")) Then
						'月額表は乙欄なので年調なし
						NenchoCalc = False
					Else
						NenchoCalc = True
					End If
				Case "2"
					'対象外(対象外)
					'月額表は甲乙ともに年調なし
					NenchoCalc = False
			End Select

			''【移行】という文字列がないため処理せず

			'支払金額が2000万円超の場合は年調対象外に設定
			If NDec(rowGensen("ShiharaiKingaku")) > 20000000 Then
				' This runs after the Select, so it overrides every case above; an amount of
				' exactly 20,000,000 still qualifies.
				NenchoCalc = False
			End If

			' Stores the decision on the employee row; the rest of Calc keeps using the local
			' NenchoCalc.
			rowShain("NenchoCalcResultKbn") = NenchoCalc

			If NenchoCalc Then
				'年調あり

				Dim SaigakuKoujo As Decimal = 0
				Dim KoujoZoGen As Decimal = 0
				Dim ShotokuKojoGokei As Decimal = 0

				If NDec(rowGensen("ShiharaiKingaku")) >= 1619000 AndAlso NDec(rowGensen("ShiharaiKingaku")) <= 1619999 Then
					SaigakuKoujo = 1000
					KoujoZoGen = 1619000
				ElseIf NDec(rowGensen("ShiharaiKingaku")) >= 1620000 AndAlso NDec(rowGensen("ShiharaiKingaku")) <= 1623999 Then
					SaigakuKoujo = 2000
					KoujoZoGen = 1620000
				ElseIf NDec(rowGensen("ShiharaiKingaku")) >= 1624000 AndAlso NDec(rowGensen("ShiharaiKingaku")) <= 6599999 Then
					SaigakuKoujo = 4000
					KoujoZoGen = 1624000
				Else
					SaigakuKoujo = 0
					KoujoZoGen = 0
				End If

				Dim FractionalAmount As Decimal = 0
				If SaigakuKoujo = 0 Then
					FractionalAmount = NDec(rowGensen("ShiharaiKingaku"))
				Else
					' Trims the payment amount down to the start of its step within the band.
					' Example: 1,625,500 with base 1,624,000 and step 4,000 gives (1,625,500 −
					' 1,624,000) Mod 4,000 = 1,500, so FractionalAmount is 1,624,000. Amounts
					' outside all three bands are used unchanged.
					FractionalAmount = NDec(rowGensen("ShiharaiKingaku")) - ((NDec(rowGensen("ShiharaiKingaku")) - KoujoZoGen) Mod SaigakuKoujo)
				End If

				' The table applies only when the fiscal year starts in 2017 or later; earlier
				' years get zero.
				If userContext.Komonsaki.FromJigyoNendo.Year >= 2017 Then


					' Maps the trimmed amount to ShotokuKojogoKingaku. Example: 1,624,000 falls in
					' 1,624,000–1,627,999, giving 1,624,000 × 0.6 − 400 = 974,000; 1,000,000 gives
					' 1,000,000 − 650,000 = 350,000. Zero or negative amounts reach the final Else
					' and get 0.
					If 1 <= FractionalAmount AndAlso FractionalAmount <= 650999 Then
						rowGensen("ShotokuKojogoKingaku") = 0D
					ElseIf 651000 <= FractionalAmount AndAlso FractionalAmount <= 1618999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount - 650000
					ElseIf 1619000 <= FractionalAmount AndAlso FractionalAmount <= 1619999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.6D - 2400
					ElseIf 1620000 <= FractionalAmount AndAlso FractionalAmount <= 1621999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.6D - 2000
					ElseIf 1622000 <= FractionalAmount AndAlso FractionalAmount <= 1623999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.6D - 1200
					ElseIf 1624000 <= FractionalAmount AndAlso FractionalAmount <= 1627999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.6D - 400
					ElseIf 1628000 <= FractionalAmount AndAlso FractionalAmount <= 1799999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.6D
					ElseIf 1800000 <= FractionalAmount AndAlso FractionalAmount <= 3599999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.7D - 180000
					ElseIf 3600000 <= FractionalAmount AndAlso FractionalAmount <= 6599999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.8D - 540000
					ElseIf 6600000 <= FractionalAmount AndAlso FractionalAmount <= 9999999 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount * 0.9D - 1200000
					ElseIf 10000000 <= FractionalAmount AndAlso FractionalAmount <= 20000000 Then
						rowGensen("ShotokuKojogoKingaku") = FractionalAmount - 2200000
					ElseIf 20000000 < FractionalAmount Then
						rowGensen("ShotokuKojogoKingaku") = 0D
					Else
						rowGensen("ShotokuKojogoKingaku") = 0D   '年調なので計算させない
					End If
					' The rate multiplications can leave fractions, so the stored value goes
					' through RoundDown at 0 digits.
					rowGensen("ShotokuKojogoKingaku") = RoundDown(NDec(rowGensen("ShotokuKojogoKingaku")), 0)
				Else
					rowGensen("ShotokuKojogoKingaku") = 0D
				End If

			Else
				'年調なし

				rowGensen("ShotokuKojogoKingaku") = 0D

			End If

			'社会保険料(内訳)以降を計算する
			If Not NBool(rowGensen("ShakaiHokenryoUchiKbn")) Then
				' As with the other *Kbn flags in this method, a true ShakaiHokenryoUchiKbn keeps
				' the entered value.
				rowGensen("ShakaiHokenryoUchi") = _
						NDec(rowShain("ShahoShokiboShinkokuKojo")) + NDec(rowShain("ShahoShokiboKyuyoKojo"))
			End If

			'社会保険料
			If Not NBool(rowGensen("ShakaiHokenryoKbn")) Then
				' Adds previous-employer, salary and bonus social insurance to two self-declared
				' items. ShahoShokiboShinkokuKojo is also part of ShakaiHokenryoUchi above.
				rowGensen("ShakaiHokenryo") = _
						NDec(rowShain("ZenshokuShakaiHokenryo")) + kyuyoSyaho + shoyoSyaho + _
						NDec(rowShain("ShahoShinkokuKojo")) + NDec(rowShain("ShahoShokiboShinkokuKojo"))
			End If

			'配特の所得金額判定結果
			Dim HaiGokeiShotoku As Decimal
			'配偶者
			If NBool(rowHaigusha("HaiKbn")) Then
				'配偶者:年月単位入力
				If NStr(rowShain("NenchoHaiKojoKbn")).Equals("0") Then
					'配偶者:年月単位入力:計算
					HaiGokeiShotoku = NDec(rowGensen("HaiGokeiShotoku"))
					' The result is "0" up to 380,000 and "1" for 380,001–759,999; for example,
					' 500,000 gives "1". It is "2" otherwise, and also when there is no spouse or
					' the entry mode is not "0". The spouse code, special deduction, non-resident
					' count, spouse copy and Tekiyo all branch on this value.
					If HaiGokeiShotoku <= 380000 Then
						rowShain("NenchoHaiKojoKbnResult") = "0"
					ElseIf 380001 <= HaiGokeiShotoku AndAlso HaiGokeiShotoku <= 759999 Then
						rowShain("NenchoHaiKojoKbnResult") = "1"
					Else
						rowShain("NenchoHaiKojoKbnResult") = "2"
					End If
				Else
					'配偶者:年月単位入力:無し
					rowShain("NenchoHaiKojoKbnResult") = "2"
				End If
			Else
				'配偶者:無し
				rowShain("NenchoHaiKojoKbnResult") = "2"
			End If

			'配特控除額と区分の計算(配偶者が[控除額有り]の場合のみ)
			If NStr(rowShain("NenchoHaiKojoKbnResult")).Equals("0") Then
				' Reached only for result "0". Table "2" rows get 3 or 4 and all other rows get 1
				' or 2, with HaiRojinResultKbn "1" choosing the higher code.
				If "2".Equals(rowShain("ZeigakuhyoKbn")) Then
					'乙欄
					If "1".Equals(rowHaigusha("HaiRojinResultKbn")) Then
						'老人・非同居
						rowGensen("KojoTaishoHaigushaUmu") = "4"
					Else
						'老人・それ以外
						rowGensen("KojoTaishoHaigushaUmu") = "3"
					End If
				Else
					'甲欄
					If "1".Equals(rowHaigusha("HaiRojinResultKbn")) Then
						'老人・非同居
						rowGensen("KojoTaishoHaigushaUmu") = "2"
					Else
						'老人・それ以外
						rowGensen("KojoTaishoHaigushaUmu") = "1"
					End If
				End If
			Else
				'控除なし
				rowGensen("KojoTaishoHaigushaUmu") = "0"
			End If

			'配特特別控除額の計算
			If NDec(rowGensen("ShotokuKojogoKingaku")) <= 10000000 Then
				' Needs ShotokuKojogoKingaku of at most 10,000,000 and result "1". Result "1"
				' already limits HaiGokeiShotoku to 380,001–759,999, so one band always matches.
				' Example: 420,000 gives 360,000.
				If NStr(rowShain("NenchoHaiKojoKbnResult")).Equals("1") Then
					If 380001 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 399999 Then
						rowGensen("HaiTokubetsuKojo") = 380000D
					ElseIf 400000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 449999 Then
						rowGensen("HaiTokubetsuKojo") = 360000D
					ElseIf 450000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 499999 Then
						rowGensen("HaiTokubetsuKojo") = 310000D
					ElseIf 500000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 549999 Then
						rowGensen("HaiTokubetsuKojo") = 260000D
					ElseIf 550000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 599999 Then
						rowGensen("HaiTokubetsuKojo") = 210000D
					ElseIf 600000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 649999 Then
						rowGensen("HaiTokubetsuKojo") = 160000D
					ElseIf 650000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 699999 Then
						rowGensen("HaiTokubetsuKojo") = 110000D
					ElseIf 700000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 749999 Then
						rowGensen("HaiTokubetsuKojo") = 60000D
					ElseIf 750000 <= NDec(rowGensen("HaiGokeiShotoku")) AndAlso NDec(rowGensen("HaiGokeiShotoku")) <= 759999 Then
						rowGensen("HaiTokubetsuKojo") = 30000D
					Else
						rowGensen("HaiTokubetsuKojo") = 0D
					End If
				Else
					rowGensen("HaiTokubetsuKojo") = 0D
				End If
			Else
				rowGensen("HaiTokubetsuKojo") = 0D
			End If

			'扶養人数内訳部分
			If "2".Equals(rowShain("ZeigakuhyoKbn")) Then
				'乙欄の場合
				rowGensen("FuyoTokuteiSu") = DBNull.Value
				' For table "2", the counts go to the *Ju columns and the plain columns are
				' cleared. The other-dependant count is total minus specific minus elderly; for
				' example, 5 − 1 − 2 gives 2.
				rowGensen("FuyoTokuteiSuJu") = rowFuyoNinzu("FuyoTokuteisu")
				rowGensen("FuyoRojinSuUchi") = DBNull.Value
				rowGensen("FuyoRojinSu") = DBNull.Value
				rowGensen("FuyoRojinSuJu") = rowFuyoNinzu("FuyoRojinsu")
				rowGensen("FuyoOtherSu") = DBNull.Value
				rowGensen("FuyoOtherSuJu") = NInt(rowFuyoNinzu("FuyoTotal")) - _
						NInt(rowFuyoNinzu("FuyoTokuteisu")) - NInt(rowFuyoNinzu("FuyoRojinsu"))
			Else
				'甲欄の場合
				rowGensen("FuyoTokuteiSu") = rowFuyoNinzu("FuyoTokuteisu")
				rowGensen("FuyoTokuteiSuJu") = DBNull.Value
				rowGensen("FuyoRojinSuUchi") = rowFuyoNinzu("FuyoRoshinsu")
				rowGensen("FuyoRojinSu") = rowFuyoNinzu("FuyoRojinsu")
				rowGensen("FuyoRojinSuJu") = DBNull.Value
				rowGensen("FuyoOtherSu") = NInt(rowFuyoNinzu("FuyoTotal")) - _
						NInt(rowFuyoNinzu("FuyoTokuteisu")) - NInt(rowFuyoNinzu("FuyoRojinsu"))
				rowGensen("FuyoOtherSuJu") = DBNull.Value
			End If

			'扶養人数_年少扶養人数
			If Not NBool(rowGensen("NenshoSuKbn")) Then
				' A true NenshoSuKbn keeps the entered young-dependant count.
				rowGensen("NenshoSu") = rowFuyoNinzu("Nenshosu")
			End If

			' For table "2", the disability counts are cleared unless they were hand-entered.
			If "2".Equals(rowShain("ZeigakuhyoKbn")) Then
				'乙欄の場合
				If Not NBool(rowGensen("ShogaiTokubetsuSuUchiKbn")) Then rowGensen("ShogaiTokubetsuSuUchi") = DBNull.Value
				If Not NBool(rowGensen("ShogaiTokubetsuSuKbn")) Then rowGensen("ShogaiTokubetsuSu") = DBNull.Value
				If Not NBool(rowGensen("ShogaiOtherSuKbn")) Then rowGensen("ShogaiOtherSu") = DBNull.Value
			Else
				'甲欄の場合
				'障害者特別の内扶養手入力がfalseの場合は、配偶者の障害区分を参照して下記のように設定する
				'0　かつ　null　→　null
				'1　かつ　null　→　従来のまま
				'2　かつ　null　→　従来の特別障害者人数に加算( +1 )
				'3　かつ　null　→　従来の同居特別障害者人数に加算( +1 )
				If Not NBool(rowGensen("ShogaiTokubetsuSuUchiKbn")) Then
					' The spouse's HaiShogaiKbn adds one person: "3" adds to the cohabiting
					' special count, "2" or "3" adds to the special count, and "1" adds to the
					' other count.
					If "3".Equals(rowHaigusha("HaiShogaiKbn")) Then
						'配偶者同居の設定が更に必要
						'「同居特別障害者」+1
						rowGensen("ShogaiTokubetsuSuUchi") = NInt(rowFuyoNinzu("FuyoShogaiDotokuSu")) + 1
					Else
						rowGensen("ShogaiTokubetsuSuUchi") = rowFuyoNinzu("FuyoShogaiDotokuSu")
					End If
				End If
				'障害者特別の手入力がfalseの場合は、配偶者の障害区分を参照して下記のように設定する
				'0　かつ　null　→　null
				'1　かつ　null　→　従来のまま
				'2　かつ　null　→　従来の特別障害者人数に加算( +1 )
				'3　かつ　null　→　従来の特別障害者人数に加算( +1 )
				If Not NBool(rowGensen("ShogaiTokubetsuSuKbn")) Then
					If "2".Equals(rowHaigusha("HaiShogaiKbn")) OrElse "3".Equals(rowHaigusha("HaiShogaiKbn")) Then
						rowGensen("ShogaiTokubetsuSu") = NInt(rowFuyoNinzu("FuyoShogaiTokuSu")) + 1
					Else
						rowGensen("ShogaiTokubetsuSu") = rowFuyoNinzu("FuyoShogaiTokuSu")
					End If
				End If
				'障害者その他の手入力がfalseの場合は、配偶者の障害区分を参照して下記のように設定する
				'0　かつ　null　→　null
				'1　かつ　null　→　従来の扶養手認定障害者人数に加算( +1 )
				'2　かつ　null　→　従来のまま
				'3　かつ　null　→　従来のまま
				If Not NBool(rowGensen("ShogaiOtherSuKbn")) Then
					' Example: FuyoShogaiTotal 3 and FuyoShogaiTokuSu 1 with spouse code "1" gives
					' 3 − 1 + 1 = 3.
					If "1".Equals(rowHaigusha("HaiShogaiKbn")) Then
						rowGensen("ShogaiOtherSu") = NInt(rowFuyoNinzu("FuyoShogaiTotal")) - _
								NInt(rowFuyoNinzu("FuyoShogaiTokuSu")) + 1
					Else
						rowGensen("ShogaiOtherSu") = NInt(rowFuyoNinzu("FuyoShogaiTotal")) - _
								NInt(rowFuyoNinzu("FuyoShogaiTokuSu"))
					End If
				End If
			End If

			'被扶養者在住者数
			'被扶養者情報（非居住者と全員表示以外）が1人以上
			Dim HiKyojushaSu As Integer = (From r In rowsFuyo _
																		 Where NStr(r("FuyoResultKbn")) <> "5" AndAlso _
																					  (NStr(r("FuyoKokugaiFuyoKbn")) = "1" OrElse _
																					  NStr(r("FuyoKokugaiFuyoKbn")) = "2")
																		).Count
			'非居住者を手入力していない場合
			If Not NBool(rowGensen("HiKyojushaSuKbn")) Then
				'配偶者が[控除額有り]の場合
				If NStr(rowShain("NenchoHaiKojoKbnResult")).Equals("0") OrElse _
					NStr(rowShain("NenchoHaiKojoKbnResult")).Equals("1") Then
					'控除対象外国人扶養親族ならば足す
					If NBool(rowHaigusha("HaiKokugaiFuyoKbn")) Then
						' HiKyojushaSu counts dependants whose FuyoResultKbn is not "5" and whose
						' FuyoKokugaiFuyoKbn is "1" or "2". The spouse adds one only for result
						' "0" or "1" with HaiKokugaiFuyoKbn set.
						rowGensen("HiKyojushaSu") = HiKyojushaSu + 1
					Else
						rowGensen("HiKyojushaSu") = HiKyojushaSu
					End If
				Else
					rowGensen("HiKyojushaSu") = HiKyojushaSu
				End If
			End If

			'配偶者情報
			Dim HaiFlag As Boolean = False
			' The spouse's name and flag are copied only for result "0"; HaiFlag records this for
			' the spouse deduction added later.
			If NStr(rowShain("NenchoHaiKojoKbnResult")).Equals("0") Then
				rowGensen("HaiNameFurigana") = rowHaigusha("HaiNameFurigana")
				rowGensen("HaiName") = rowHaigusha("HaiName")
				rowGensen("HaiKokugaiFuyoKbn") = rowHaigusha("HaiKokugaiFuyoKbn")
				HaiFlag = True
			Else
				rowGensen("HaiNameFurigana") = DBNull.Value
				rowGensen("HaiName") = DBNull.Value
				rowGensen("HaiKokugaiFuyoKbn") = False
			End If

			'未成年
			rowGensen("MiseinenKbn") = False
			If rowShain("Birthday") IsNot DBNull.Value Then
				Dim BirthDay As Date = CDate(rowShain("Birthday"))
				' Age is taken at ToJigyoNendo, and a 1 January birthday adds one. Any result
				' under 20 marks the person as a minor; a null birthday leaves the flag False.
				Dim Age As Integer = DateUtil.AgeCalc(BirthDay, userContext.Komonsaki.ToJigyoNendo)
				If BirthDay.Month = 1 AndAlso BirthDay.Day = 1 Then
					Age = Age + 1
				End If
				If Age < 20 Then
					rowGensen("MiseinenKbn") = True
				End If
			End If

			'本人
			'学生
			If NBool(rowShain("HonGakuseiKbn")) AndAlso NDec(rowGensen("ShiharaiKingaku")) <= 1300000 Then
				' Needs both the student flag and a ShiharaiKingaku of at most 1,300,000;
				' 1,300,001 gives False.
				rowGensen("PrtGakuseiKbn") = True
			Else
				rowGensen("PrtGakuseiKbn") = False
			End If

			'寡婦区分
			If NStr(rowShain("HonKafuKbn")).Equals("1") Then
				' Codes "2" and "3" keep their value only when ShotokuKojogoKingaku is at most
				' 5,000,000. Above that, "2" becomes "1" and "3" becomes "0". Without the
				' calculation, ShotokuKojogoKingaku is 0, so the limit always passes.
				rowGensen("PrtKafuKbn") = "1"
			ElseIf NStr(rowShain("HonKafuKbn")).Equals("2") Then
				If NDec(rowGensen("ShotokuKojogoKingaku")) <= 5000000 Then
					rowGensen("PrtKafuKbn") = "2"
				Else
					rowGensen("PrtKafuKbn") = "1"
				End If
			ElseIf NStr(rowShain("HonKafuKbn")).Equals("3") Then
				If NDec(rowGensen("ShotokuKojogoKingaku")) <= 5000000 Then
					rowGensen("PrtKafuKbn") = "3"
				Else
					rowGensen("PrtKafuKbn") = "0"
				End If
			Else
				rowGensen("PrtKafuKbn") = "0"
			End If

			' Adds fixed amounts per person on top of the 380,000 base. Example: a spouse with
			' HaiFlag set, one specific and one other dependant, and no disability gives 380,000 +
			' 380,000 + 2 × 380,000 + 250,000 = 1,770,000.
			If NenchoCalc Then
				'年調あり
				Dim ShotokuKojoKingaku As Decimal = 0	'所得控除額の計算に特有の変数
				'基礎控除
				ShotokuKojoKingaku += 380000

				'寡婦控除
				If "1".Equals(rowGensen("PrtKafuKbn")) OrElse "3".Equals(rowGensen("PrtKafuKbn")) Then
					ShotokuKojoKingaku += 270000
				ElseIf "2".Equals(rowGensen("PrtKafuKbn")) Then
					ShotokuKojoKingaku += 350000
				End If

				'本人障害者控除
				'本人
				If "1".Equals(rowShain("HonShogaiKbn")) Then
					ShotokuKojoKingaku += 270000
				ElseIf "2".Equals(rowShain("HonShogaiKbn")) Then
					ShotokuKojoKingaku += 400000
				End If
				'学生
				If NBool(rowGensen("PrtGakuseiKbn")) Then
					ShotokuKojoKingaku += 270000
				End If

				'扶養者の総数に対する控除額
				'配偶者
				If HaiFlag Then
					ShotokuKojoKingaku += 380000
				End If
				'老人
				If HaiFlag AndAlso "1".Equals(rowHaigusha("HaiRojinResultKbn")) Then
					ShotokuKojoKingaku += 100000
				End If
				'配偶者はいったん外し、扶養者の数にいれて計算する
				ShotokuKojoKingaku += (NInt(rowGensen("FuyoTokuteiSu")) + NInt(rowGensen("FuyoRojinSu")) + NInt(rowGensen("FuyoOtherSu"))) * 380000D

				'扶養者の総数に含まれる扶養者と控除額
				'特定扶養者
				ShotokuKojoKingaku += NInt(rowGensen("FuyoTokuteiSu")) * 250000D
				'老人扶養親族で、老人扶養親族すべて(同居老人以外)を含む人数
				ShotokuKojoKingaku += (NInt(rowGensen("FuyoRojinSu")) + NInt(rowGensen("FuyoRojinSuUchi"))) * 100000D

				'障害者控除
				'その他の障害者
				ShotokuKojoKingaku += NInt(rowGensen("ShogaiOtherSu")) * 270000D
				'特別障害者
				ShotokuKojoKingaku += NInt(rowGensen("ShogaiTokubetsuSu")) * 400000D
				'特別障害者(同居以外)含む人数
				ShotokuKojoKingaku += NInt(rowGensen("ShogaiTokubetsuSuUchi")) * 350000D

				'所得控除額の計算 ////////////////////////////////////////////////////////
				rowGensen("ShotokuKojoTotal") = _
						NDec(rowGensen("ShakaiHokenryo")) + NDec(rowGensen("SeimeiHokenKojo")) + _
						NDec(rowGensen("JishinHokenKojo")) + ShotokuKojoKingaku + NDec(rowGensen("HaiTokubetsuKojo"))

				'算出所得金額（課税所得金額）の計算
				Dim SanshutsuShotoku As Decimal = RoundDown((NDec(rowGensen("ShotokuKojogoKingaku")) - NDec(rowGensen("ShotokuKojoTotal"))), -3)
				' A negative difference is raised to 0, so the tax below never starts from a
				' negative base.
				If SanshutsuShotoku < 0 Then SanshutsuShotoku = 0

				Dim Wari As Decimal = 0
				Dim Gensen As Decimal = 0
				' The tax is SanshutsuShotoku × Wari − Gensen. Example: 3,000,000 gives 300,000 −
				' 97,500 = 202,500, and 1,000,000 gives 50,000.
				If SanshutsuShotoku <= 1950000 Then
					Wari = 0.05D
				ElseIf 1950001 <= SanshutsuShotoku AndAlso SanshutsuShotoku <= 3300000 Then
					Wari = 0.1D
					Gensen = 97500
				ElseIf 1950001 <= SanshutsuShotoku AndAlso SanshutsuShotoku <= 6950000 Then
					Wari = 0.2D
					Gensen = 427500
				ElseIf 3300001 <= SanshutsuShotoku AndAlso SanshutsuShotoku <= 9000000 Then
					Wari = 0.23D
					Gensen = 636000
				ElseIf 9000001 <= SanshutsuShotoku AndAlso SanshutsuShotoku <= 17420000 Then
					Wari = 0.33D
					Gensen = 1536000
				End If

				'一時的　出所不明
				rowGensen("SanshutsuShotokuzeigaku") = (SanshutsuShotoku * Wari) - Gensen
				' Subtracts the housing-loan credit, multiplies by 1.021 and applies RoundDown at
				' −2 digits. Example: 202,500 with no credit gives 206,752.5 before rounding.
				rowGensen("NenchoNenzeigaku") = RoundDown( _
						(NDec(rowGensen("SanshutsuShotokuzeigaku")) - NDec(rowGensen("JutakuKariireKinTokubetsuKojo"))) * 1.021D _
						, -2)

				' A credit larger than the tax would make this negative, so it is floored at 0.
				If NDec(rowGensen("NenchoNenzeigaku")) < 0 Then
					rowGensen("NenchoNenzeigaku") = 0D
				End If
			Else
				'年調対象外の場合はゼロを設定
				rowGensen("ShotokuKojoTotal") = 0D
				' Zeroing these makes SashihikiKafusokugaku below equal to −ZeigakuTotal.
				rowGensen("SanshutsuShotokuzeigaku") = 0D
				rowGensen("NenchoNenzeigaku") = 0D
			End If

			'税額合計
			rowGensen("ZeigakuTotal") = _
					NDec(rowShain("ZenshokuSanshutsuZeigaku")) + kyuyoKoujo + shoyoKoujo
			' The final tax is the annual figure when the calculation ran and the summed withheld
			' tax otherwise. The difference that follows is annual minus withheld; without the
			' calculation, 50,000 withheld gives −50,000.
			If NenchoCalc Then
				rowGensen("GensenChoshuZei") = rowGensen("NenchoNenzeigaku")
			Else
				rowGensen("GensenChoshuZei") = rowGensen("ZeigakuTotal")
			End If

			'差引過不足額
			rowGensen("SashihikiKafusokugaku") = NDec(rowGensen("NenchoNenzeigaku")) - NDec(rowGensen("ZeigakuTotal"))

			'住宅借入金特別控除適用数
			If Not NBool(rowGensen("JutakuKariireKinTokubetsuKojoTekiyoSuKbn")) Then
				' Counts the non-null occupancy dates, giving 0, 1 or 2, unless the count was
				' hand-entered.
				Dim JutakuKyuyoSu As Integer = 0
				If rowGensen("KyojuKaishiYmd1") IsNot DBNull.Value Then
					JutakuKyuyoSu += 1
				End If
				If rowGensen("KyojuKaishiYmd2") IsNot DBNull.Value Then
					JutakuKyuyoSu += 1
				End If
				rowGensen("JutakuKariireKinTokubetsuKojoTekiyoSu") = JutakuKyuyoSu
			End If

			'就職区分
			'入社
			If rowShain("NyushaYmd") IsNot DBNull.Value Then
				' Only the year is compared with the fiscal year's start year; a non-matching or
				' null date clears both columns.
				Dim NyushaYmd As Date = CDate(rowShain("NyushaYmd"))
				Select Case NyushaYmd.Year
					Case userContext.Komonsaki.FromJigyoNendo.Year
						rowGensen("ShushokuKbn") = True
						rowGensen("ShushokuYmd") = rowShain("NyushaYmd")
					Case Else
						rowGensen("ShushokuKbn") = False
						rowGensen("ShushokuYmd") = DBNull.Value
				End Select
			Else
				rowGensen("ShushokuKbn") = False
				rowGensen("ShushokuYmd") = DBNull.Value
			End If
			'退職
			If rowShain("TaishokuYmd") IsNot DBNull.Value Then
				' Retirement follows the same year-only rule as joining.
				Dim TaishokuYmd As Date = CDate(rowShain("TaishokuYmd"))
				Select Case TaishokuYmd.Year
					Case userContext.Komonsaki.FromJigyoNendo.Year
						rowGensen("TaishokuKbn") = True
						rowGensen("TaishokuYmd") = rowShain("TaishokuYmd")
					Case Else
						rowGensen("TaishokuKbn") = False
						rowGensen("TaishokuYmd") = DBNull.Value
				End Select
			Else
				rowGensen("TaishokuKbn") = False
				rowGensen("TaishokuYmd") = DBNull.Value
			End If

			'摘要
			If Not NBool(rowGensen("TekiyoKbn")) Then
				' Built only when TekiyoKbn is false. rowCount numbers each entry from 1, but the
				' "年調未済" entry gets no number. The spouse is listed only for result "1" with a
				' non-blank name.
				Dim rowCount As Integer = 1
				Dim TekiyoList As New List(Of String)
				If Not NenchoCalc Then
					TekiyoList.Add("年調未済")
				End If
				'配偶者
				If Not String.IsNullOrEmpty(NStr(rowHaigusha("HaiName")).Trim) AndAlso NStr(rowShain("NenchoHaiKojoKbnResult")).Equals("1") Then
					Dim HiKyojusha As String
					If Not NBool(rowHaigusha("HaiKokugaiFuyoKbn")) Then
						HiKyojusha = String.Empty
					Else
						HiKyojusha = "(非居住者)"
					End If
					TekiyoList.Add(String.Format("({0}){1}(配特){2}", rowCount, RemoveSpace(rowHaigusha("HaiName").ToString), HiKyojusha))
					rowCount += 1
				End If
				'特定扶養、
				Dim TokuteiFuyoList As DataRow() = (From r In rowsFuyo _
																						 Where NStr(r("FuyoResultKbn")).Equals("1") OrElse _
																									 NStr(r("FuyoResultKbn")).Equals("2") OrElse _
																									 NStr(r("FuyoResultKbn")).Equals("3")
																						 ).ToArray
				For i As Integer = 4 To TokuteiFuyoList.Length - 1
					Dim HiKyojusha As String
					If Not {"1", "2"}.Contains(NStr(TokuteiFuyoList(i)("FuyoKokugaiFuyoKbn"))) Then
						HiKyojusha = String.Empty
					Else
						HiKyojusha = "(非居住者)"
					End If
					TekiyoList.Add(String.Format("({0}){1}{2}", rowCount, RemoveSpace(TokuteiFuyoList(i)("FuyoName").ToString), HiKyojusha))
					rowCount += 1
				Next
				'年少扶養
				Dim NenshoFuyoList As DataRow() = (From r In rowsFuyo _
																					 Where NStr(r("FuyoResultKbn")).Equals("4")
																					 ).ToArray
				For i As Integer = 4 To NenshoFuyoList.Length - 1
					Dim HiKyojusha As String
					If Not {"1", "2"}.Contains(NStr(NenshoFuyoList(i)("FuyoKokugaiFuyoKbn"))) Then
						HiKyojusha = String.Empty
					Else
						HiKyojusha = "(非居住者)"
					End If
					TekiyoList.Add(String.Format("({0}){1}(年少){2}", rowCount, RemoveSpace(NenshoFuyoList(i)("FuyoName").ToString), HiKyojusha))
					rowCount += 1
				Next
				''2012年分年税の扶養ヘッダレベルでの「親族の種類区分」は撤廃する従前のような的欄の赤点線は扶養ヘッダレベルで
				''表示していたが、もともと的欄の赤点線は不要なので「親族の種類区分」を行うレベルでの表記はなくす
				rowGensen("Tekiyo") = MidB2(String.Join(" ", TekiyoList.ToArray), 1, 120).Value
			End If

			'摘要・前職
			If String.IsNullOrEmpty(NStr(rowShain("ZenshokuKaishaName"))) AndAlso _
					rowShain("ZenshokuTaishokuYmd") Is DBNull.Value AndAlso _
					NDec(rowShain("ZenshokuSoshikyugaku")) = 0 AndAlso _
					NDec(rowShain("ZenshokuShakaiHokenryo")) = 0 AndAlso _
					NDec(rowShain("ZenshokuSanshutsuZeigaku")) = 0 Then
				' When the previous employer's name and date are empty and all three amounts are
				' zero, both summary lines are cleared.
				rowGensen("TekiyoZenshoku1") = DBNull.Value
				rowGensen("TekiyoZenshoku2") = DBNull.Value
			Else
				' CR-LF pairs in the company name become full-width spaces so the text stays on
				' one line.
				rowGensen("TekiyoZenshoku1") = NStr(rowShain("ZenshokuKaishaName")).Replace(vbCrLf, "　")
				Dim TaishokuYmd As String = String.Empty
				If rowShain("ZenshokuTaishokuYmd") IsNot DBNull.Value Then
					' Month and day are formatted with "##" and padded through RSet to width 2.
					TaishokuYmd = String.Format("  退職日{0}/{1}", _
							RSet(CDate(rowShain("ZenshokuTaishokuYmd")).Month.ToString("##"), 2), _
							RSet(CDate(rowShain("ZenshokuTaishokuYmd")).Day.ToString("##"), 2))
				End If
				' The three amounts are right-aligned by RSetFormat to widths 11, 10 and 10.
				rowGensen("TekiyoZenshoku2") = String.Format("支給額:{0}  社保:{1}  税額:{2}{3}", _
						RSetFormat(NDec(rowShain("ZenshokuSoshikyugaku")), "###,###,###", 11), _
						RSetFormat(NDec(rowShain("ZenshokuShakaiHokenryo")), "##,###,###", 10), _
						RSetFormat(NDec(rowShain("ZenshokuSanshutsuZeigaku")), "##,###,###", 10), _
						TaishokuYmd)
			End If

		Next

		'上限チェックを行い、フラグを設定する
		Dim logic As New NkyLimitCheckLogic
		' Runs once over the DataSet after every employee has been processed; the DataSet it
		' returns replaces ds and is what Calc returns.
		ds = logic.AllLimitCheck(userContext, ds)

		Return ds

	End Function

#End Region

End Class
