' Prints the municipal resident-tax collection list: each row of the print table becomes a detail
' line, grouped by municipality code, with a subtotal line after each group and a grand-total line
' at the end. OutputEdit walks the rows once, filling numbered slots 01 to 26 on each page through
' Report.Text and opening a new form whenever the slot counter restarts. Subtotals or the grand
' total that do not fit on the last page are deferred through two flags and printed on one extra
' page after the loop. GetTitleWarekiDate builds the era year-month in the page header, and
' editMoney formats every amount.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Data.DbAccess
Imports Jalnorex.Ixvorio.Framework.Exceptions
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 年税　徴収住民税一覧のEdit
''' </summary>
<ClassVersion("1.2.0")> Public Class NkyJuminzeiUchiwakeEdit
	Inherits EditBase
#Region "定数定義"
	'データセットのテーブル名・キー名
	Const TB_NAME As String = "PrintDataNkyJuminzeiUchiwakeTbl"
	''' <summary>
	''' Row 0 of this table supplies the payment kubun that decides whether the title month is
	''' shifted back by one.
	''' </summary>
	Const TB_NKYBASICINFO As String = "M_NkyBasicInfo"
	Const CLASSNAME As String = "NkyJuminzeiUchiwakeEdit"
	Const FORMNAME As String = "NkyJuminzeiUchiwake"
	''' <summary>
	''' Layer list passed to LayerSet each time a page is opened, before any text is written to it.
	''' </summary>
	Const LEIYA_DLW As String = "DATA, LABEL, WAKU"
	'文字定数
	Const STR_CONMA As String = ","
	Const STR_GETUBUN As String = "月支給分"
	Const STR_KAKO_LEFT As String = "("
	Const STR_KAKO_RIGHT As String = ")"
	Const STR_SHIKYUU As String = "支給"
	Const STR_SPACE As String = " "
	Const STR_ALL As String = "すべて"
	Const STR_SUMMRY As String = "総合計"
	''' <summary>
	''' Format for the slot number appended to the field prefixes below, so slot 3 becomes "03" and
	''' the field name becomes, for example, "Ninzu-03".
	''' </summary>
	Const STR_FORMATZERO As String = "0#"
	'タイトル
	Const TITLE As String = "徴収住民税一覧"

	'プリントイメージ - ラベル
	'会社名
	Const OUTPUT_KAISHAMEI As String = "KaishaMei"
	'タイトル　年月
	Const OUTPUT_TITLEYM As String = "TitileYm"
	'ページNo
	Const OUTPUT_PAGENO As String = "PageNo"
	'市町村名FROM
	Const OUTPUT_SITYOUSONFROM As String = "SityousonFrom"
	'市町村名TO
	Const OUTPUT_SITYOUSONTO As String = "SityousonTo"
	'連接詞
	Const OUTPUT_SITYOUSONRENSETU As String = "SityousonRensetu"
	'市町村ID
	Const OUTPUT_SITYOUSONID As String = "SityousonID-"
	'市町村名称
	Const OUTPUT_SITYOUSONMEISYOU As String = "SityousonMeisyou-"
	'徴収先指定番号
	Const OUTPUT_SITEIBANGOU As String = "SiteiBangou-"
	'人数
	Const OUTPUT_NINZU As String = "Ninzu-"
	'徴収額
	Const OUTPUT_TYOUSYUUGAKU As String = "TyousyuuGaku-"
	'個人番号
	Const OUTPUT_KOZINBANGOU As String = "KozinBangou-"
	'社員ID
	Const OUTPUT_SYAINID As String = "SyainId-"
	'社員名
	Const OUTPUT_SYAINMEI As String = "Syainmei-"
	'市町村コード
	Const OUTPUT_SHICHOSONCODE As String = "ShichosonCode"
	'市町村名称
	Const OUTPUT_SHICHOSONNAME As String = "ShichosonName"
	'徴収先コード
	Const OUTPUT_SHITEICODE As String = "ShiteiCode"
	'項目設定値
	Const OUTPUT_KOUMOKUSETTEICHI As String = "KoumokuSetteichi"
	'社員コード
	Const OUTPUT_SHAINCODE As String = "ShainCode"
	'住民税個人コード
	Const OUTPUT_JYUMINZEIKOJINCODE As String = "JyuminzeiKojinCode"
	'社員名
	Const OUTPUT_SHAINNAME As String = "ShainName"
#End Region

#Region "メンバー定義"
	'印刷データセット
	Private printData As New DataSet
	'帳票出力カスタムコントロール用データセット
	Private custInfo As NkyJuminzeiOutputCustomInfo
	'帳票出力カスタムコントロール用データセット
	Private basicInfo As NkyBasicInfoData.M_NkyBasicInfoDataTable

#End Region

#Region "メソッド定義"

#Region "OutputEdit データセットの編集(ユーザー実装)"
	''' <summary>
	''' データセットの編集メソッド
	''' </summary>
	''' <param name="Report">EngineBaseから派生したエンジンクラス</param>
	''' <param name="info">形式未設定の出力情報クラス</param>
	''' <remarks></remarks>
	Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
		' True while a form is open, so the Finally block can close it if an exception leaves a
		' page unfinished.
		Dim i As Boolean = False
		Try
			'基になる印刷データセットに格納
			printData.Merge(info.Data.Tables(TB_NAME))
			'帳票カスタムコントロール(基本情報カスタムコントロール)用データセットへの変換
			custInfo = CType(info.Customize, NkyJuminzeiOutputCustomInfo)
			'基本情報(基本情報)
			basicInfo = CType(info.Data.Tables(TB_NKYBASICINFO), NkyBasicInfoData.M_NkyBasicInfoDataTable)

			Dim key As Integer
			Dim strKey As String
			Dim beforeKey As String
			'帳票の行数
			Dim Lines As Integer
			'帳票レイアウト定義
			Dim KoumokuSetteichi As String
			Dim ShichosonCode As String
			Dim ShichosonName As String
			Dim ShiteiCode As String
			Dim ShainCode As String
			Dim JyuminzeiKojinCode As String
			Dim ShainName As String

			' Set when a group ends exactly on the last slot of a page: the group's subtotal is
			' then printed at the top of the next page instead.
			Dim blnKaifun As Boolean
			' Set when the last row leaves no free slot for the grand total, so it is printed on
			' the extra page after the loop.
			Dim blnKaifunSummery As Boolean
			' Slot counter on the current page, running 1 to 26; it is reset to 0 when a page
			' closes full.
			Dim i1 As Integer
			' sumMoney and sum cover every row for the grand total, while sumSyainMoney and ninzu
			' cover only the current municipality and are cleared after each subtotal is printed.
			Dim sumMoney As Decimal
			Dim sumSyainMoney As Decimal
			Dim ninzu As Integer
			Dim sum As Integer
			Dim sumSyain As Integer

			Dim strSityousonFrom As String
			Dim strSityousonTo As String
			Dim str As String
			strSityousonTo = custInfo.SityousonToValue
			strSityousonFrom = custInfo.SityousonFromValue
			str = STR_SPACE

			' Builds the municipality range shown in the header: when both bounds are empty, From
			' shows "すべて" and the connector stays a space; when either bound is set, the connector
			' becomes "～".
			If strSityousonFrom _
			Is Nothing OrElse strSityousonFrom.Trim.Length = 0 Then
				If strSityousonTo Is Nothing _
				OrElse strSityousonTo.Trim.Length = 0 Then
					strSityousonFrom = STR_ALL
				Else
					str = "～"
				End If
			Else
				str = "～"
			End If

			'タイトル月支給分(支給分区分{0：前月}　月{1, 2})
			Dim titleWareki As JapaneseEra

			' Title date is derived from the selected month within the year of FromJigyoNendo; see
			' GetTitleWarekiDate for the one-month shift.
			titleWareki = GetTitleWarekiDate(basicInfo(0).KyuyoShiharaiKbn, _
																					   custInfo.LocalGetuValue, _
																					   UserContext.Komonsaki.FromJigyoNendo)
			' Era year 1 is shown as "元"; other years are right-aligned in two characters, so year
			' 5 becomes " 5".
			Dim yearWareki As String = If(titleWareki.Year = 1, "元", String.Format("{0, 2}", titleWareki.Year))
			' For era year 5 and month 4 this gives the era name followed by " 5年 4月".
			Dim titleYearMonth As String = String.Format("{0}{1}年{2, 2}月", titleWareki.Era, yearWareki, titleWareki.Month)


			'データセットの行数
			Lines = NullReplace.NInt(printData.Tables(TB_NAME).Rows.Count)
			i1 = 0
			Dim Page As Integer = 0
			strKey = ""
			beforeKey = ""
			sumMoney = 0
			sumSyainMoney = 0
			ninzu = 0
			sum = 0
			sumSyain = 0
			blnKaifun = False
			blnKaifunSummery = False
			' Group breaks are found by comparing each row's municipality code with its
			' neighbours, so rows are expected to arrive sorted by that code. With zero rows the
			' loop is skipped and no page is opened.
			For key = 0 To Lines - 1
				i1 = i1 + 1
				sumSyain = sumSyain + 1
				ShichosonCode = NullReplace.NStr( _
					printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_SHICHOSONCODE)).TrimEnd
				ShichosonName = NullReplace.NStr( _
					printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_SHICHOSONNAME)).TrimEnd
				ShiteiCode = NullReplace.NStr( _
					printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_SHITEICODE)).TrimEnd
				ShainCode = NullReplace.NStr( _
					printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_SHAINCODE)).TrimEnd
				JyuminzeiKojinCode = NullReplace.NStr( _
					printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_JYUMINZEIKOJINCODE)).TrimEnd
				ShainName = NullReplace.NStr( _
					printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_SHAINNAME)).TrimEnd
				KoumokuSetteichi = editMoney(NullReplace.NStr( _
					printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_KOUMOKUSETTEICHI)).TrimEnd)
				' Slot 1 means a fresh page: open the form, bump the page number and write the
				' header fields before any line text.
				If i1 = 1 Then
					Report.FormOpen(FORMNAME, True)
					i = True
					Page = Page + 1
					Report.LayerSet(LEIYA_DLW)
					PositionSetting(Report, info)
					Report.Text(OUTPUT_TITLEYM, titleYearMonth)
					'会社名
					Report.Text(OUTPUT_KAISHAMEI, UserContext.Komonsaki.Name)
					Report.Text(OUTPUT_PAGENO, Page)
					Report.Text(OUTPUT_SITYOUSONFROM, _
																		strSityousonFrom)
					Report.Text(OUTPUT_SITYOUSONRENSETU, _
																		str)
					Report.Text(OUTPUT_SITYOUSONTO, _
																		strSityousonTo)

				End If
				' Prints the subtotal deferred from the previous page into slots 1 and 2
				' (subtotal, then a blank line), so this row's detail line lands in slot 3.
				If blnKaifun = True Then
					Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																		 ninzu)
					Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																		 editMoney(NullReplace.NStr(sumSyainMoney)))
					i1 = i1 + 1
					sumSyain = sumSyain + 1
					' '空行
					sumSyainMoney = 0
					ninzu = 0
					Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					i1 = i1 + 1
					sumSyain = sumSyain + 1
					blnKaifun = False
				End If
				' The previous row's code is only read when key is above 0, so Rows(key - 1) never
				' goes below 0.
				If key <> 0 Then
					beforeKey = _
						NullReplace.NStr(
						printData.Tables(TB_NAME).Rows(key - 1).Item(OUTPUT_SHICHOSONCODE)).TrimEnd
				End If
				' Municipality code, name and designation number appear only on the first row of a
				' group.
				If key = 0 OrElse _
				(key <> 0 AndAlso ShichosonCode <> beforeKey) Then
					Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																		 ShichosonCode)
					Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																		 ShichosonName)
					Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																		 ShiteiCode)
				Else
					' When a group continues onto a new page, its first line there (slot 1)
					' repeats the municipality columns.
					If i1 = 1 Then
						Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																 ShichosonCode)
						Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																			 ShichosonName)
						Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																			 ShiteiCode)
					Else
						Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
					End If
				End If
				' The headcount column stays blank on detail lines; counts appear only on subtotal
				' and grand-total lines.
				Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																	 STR_SPACE)
				Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																	 ShainCode)
				Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																	 JyuminzeiKojinCode)
				Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																	 ShainName)
				Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																	 editMoney(KoumokuSetteichi))
				' Both the group totals and the grand totals read the raw column value, not the
				' formatted KoumokuSetteichi string.
				sum = sum + 1
				sumMoney = sumMoney + NullReplace.NDec( _
				printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_KOUMOKUSETTEICHI))
				ninzu = ninzu + 1
				sumSyainMoney = sumSyainMoney + NullReplace.NDec( _
				printData.Tables(TB_NAME).Rows(key).Item(OUTPUT_KOUMOKUSETTEICHI))
				' Looks ahead one row; on the last row strKey keeps its previous value, and the
				' check below skips the last row anyway.
				If key <> Lines - 1 Then
					strKey = _
						NullReplace.NStr(
						printData.Tables(TB_NAME).Rows(key + 1).Item(OUTPUT_SHICHOSONCODE)).TrimEnd
				End If
				' Next row belongs to another municipality, so this group ends here; the last
				' row's group is closed in the block further down.
				If key <> Lines - 1 AndAlso _
				ShichosonCode <> strKey Then
					' Subtotal fits only if a slot is still free. Example: a group whose three
					' rows fill slots 1 to 3 gets its subtotal in 4 and a blank line in 5, and the
					' next group starts in 6.
					If i1 < 26 Then
						'総合計
						i1 = i1 + 1
						sumSyain = sumSyain + 1
						Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																			 ninzu)
						Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																			 editMoney(NullReplace.NStr(sumSyainMoney)))
						sumSyainMoney = 0
						ninzu = 0
						' The blank separator line is skipped when the subtotal took slot 26.
						If i1 < 26 Then
							' 空行
							i1 = i1 + 1
							sumSyain = sumSyain + 1
							Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
							Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
							Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
							Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
							Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
							Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
							Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
							Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																				 STR_SPACE)
						End If
					Else
						' Page is full at slot 26, so the subtotal is deferred to the next
						' iteration, which runs on a new page.
						blnKaifun = True
					End If
				End If
				' Closes the final group and adds the grand total, placing each only where slots
				' remain.
				If key = Lines - 1 Then
					' Example: last row in slot 26 leaves no room, so the subtotal and grand total
					' both move to the extra page.
					If i1 = 26 Then
						blnKaifun = True
					Else
						i1 = i1 + 1
						sumSyain = sumSyain + 1
						Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																			 ninzu)
						Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																			 editMoney(NullReplace.NStr(sumSyainMoney)))
					End If
					' The blank line needs a slot after it for the grand total: a last row in slot
					' 23 gives subtotal 24, blank 25, total 26, while slot 24 gives subtotal 25
					' and total 26 with no blank line.
					If i1 < 25 Then
						' 空行
						i1 = i1 + 1
						sumSyain = sumSyain + 1
						Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
					End If
					' A last row in slot 25 pushes the subtotal to 26, leaving the grand total for
					' the extra page.
					If i1 < 26 Then
						'総合計
						i1 = i1 + 1
						sumSyain = sumSyain + 1
						Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SUMMRY)
						Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																			 sum)
						Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																			 STR_SPACE)
						Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																			 editMoney(NullReplace.NStr(sumMoney)))
					Else
						blnKaifunSummery = True
					End If
				End If
				' A page closes when its 26th slot is used or after the last row, whichever comes
				' first.
				If i1 = 26 OrElse key = Lines - 1 Then
					Report.FormClose()
					i = False
				End If
				' Resetting to 0 makes the next iteration's increment produce 1, which triggers
				' the page-open block.
				If i1 = 26 Then
					i1 = 0
				End If
			Next
			' Extra page holding whatever the final page had no room for, with the same header as
			' the other pages.
			If blnKaifunSummery = True OrElse _
			blnKaifun = True Then
				Report.FormOpen(FORMNAME, True)
				i = True
				Page = Page + 1
				Report.LayerSet(LEIYA_DLW)
				PositionSetting(Report, info)
				Report.Text(OUTPUT_TITLEYM, titleYearMonth)
				'会社名
				Report.Text(OUTPUT_KAISHAMEI, UserContext.Komonsaki.Name)
				Report.Text(OUTPUT_PAGENO, Page)
				Report.Text(OUTPUT_SITYOUSONFROM, _
																	strSityousonFrom)
				Report.Text(OUTPUT_SITYOUSONRENSETU, _
																	str)
				Report.Text(OUTPUT_SITYOUSONTO, _
																	strSityousonTo)
				' Deferred subtotal case: subtotal in slot 1, blank line in 2, grand total in 3.
				' blnKaifunSummery is also set here, so this branch covers both.
				If blnKaifun = True Then
					i1 = 1
					sumSyain = sumSyain + 1
					Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																		 ninzu)
					Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																		 editMoney(NullReplace.NStr(sumSyainMoney)))
					i1 = i1 + 1
					sumSyain = sumSyain + 1
					Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					i1 = i1 + 1
					sumSyain = sumSyain + 1
					Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SUMMRY)
					Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																		 sum)
					Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																		 editMoney(NullReplace.NStr(sumMoney)))
				Else
					' Only the grand total was deferred; that happens when slot 26 was used, so i1
					' was reset to 0 and the total lands in slot 1.
					i1 = i1 + 1
					Report.Text(OUTPUT_SITYOUSONID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SITYOUSONMEISYOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SUMMRY)
					Report.Text(OUTPUT_SITEIBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_NINZU & i1.ToString(STR_FORMATZERO), _
																		 sum)
					Report.Text(OUTPUT_SYAINID & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_KOZINBANGOU & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_SYAINMEI & i1.ToString(STR_FORMATZERO), _
																		 STR_SPACE)
					Report.Text(OUTPUT_TYOUSYUUGAKU & i1.ToString(STR_FORMATZERO), _
																		 editMoney(NullReplace.NStr(sumMoney)))
				End If
				'帳票の終了
				Report.FormClose()
				i = False
			End If
		Finally

			' Closes a form left open by an exception thrown between FormOpen and FormClose.
			If i Then
				Report.FormClose()
				i = False
			End If
			' Print data is disposed after every call, whether or not an exception occurred.
			printData.Dispose()
		End Try
	End Sub

#End Region

#Region "GetTitleWarekiDate"
	''' <summary>
	''' 月日で返す
	''' </summary>
	''' <param name="kyuyoShiharaikubun">給与支払区分</param>
	''' <param name="month">条件項目月区分</param>
	''' <param name="fromJigyoNendo">事業年度</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetTitleWarekiDate(ByVal kyuyoShiharaikubun As String, ByVal month As String, ByVal fromJigyoNendo As DateTime) As JapaneseEra
		' Builds the first day of the given month in the fiscal-start year. Integer.Parse throws
		' on a non-numeric month, and the Date constructor throws when the month is outside 1 to
		' 12.
		Dim targetDate As Date = New Date(fromJigyoNendo.Year, Integer.Parse(month), 1)

		Dim shiharaiDate As Date = targetDate
		' Kubun "1" shifts the date back one month, so month "4" becomes month 3 and month "1"
		' becomes month 12 of the previous year.
		If "1".Equals(kyuyoShiharaikubun) Then
			shiharaiDate = targetDate.AddMonths(-1)
		End If

		Dim util As DateUtil = New DateUtil
		' Era name, era year and month of this shifted date feed the title line in OutputEdit.
		Return util.ToJapaneseEra(shiharaiDate)
	End Function

#End Region

#Region "editMoney"
	''' <summary>
	''' 数字を整形する
	''' </summary>
	''' <param name="money">数字</param>
	''' <returns>整形された数字</returns>
	''' <remarks>数字を整形し、「0」だったら、空白を返す。</remarks>
	Private Function editMoney(ByVal money As String) As String
		' Nothing yields an empty string. Any other input is converted through NullReplace.NDec
		' before formatting.
		If money Is Nothing Then
			Return String.Empty
		End If
		' Groups digits with commas, so 1234567 becomes "1,234,567"; the final 0 in the pattern
		' makes a zero value print as "0".
		Return Format(NullReplace.NDec(money), "##,###,##0")
	End Function
#End Region


#End Region
End Class
