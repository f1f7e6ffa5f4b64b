' Fills a report form with employee rows for a social insurance acquisition print, with at most
' four rows per page. OutputEdit copies the style, detail, advisor, office and insurance tables
' into a private DataSet and sets page-wide flags from the style rows. It then walks the detail
' rows. When a page is needed it opens the form, hides all markers and writes the header and
' footer; NkyShahoShutokuOutputEditMeisai then picks a slot and setdate writes the row. A page
' ends after four rows, or through CloseForm when ResultKind or, with jigyoPage, the office code
' differs from the previous row. The fields sameRecordCount, objectIndex, newPageFlg and Openflg
' are shared state that these methods keep in step.
Imports System.Data
Imports System.Text

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Strings
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
''' <summary>
''' 社保取得追加印刷クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.5.0")>
Public Class NkyShahoShutokuEdit
	Inherits EditBase

#Region "定数宣言"

	'クラス名
	Private Const CLASSNAME As String = "NkyShahoShutokuEdit"

	'帳票様式
	Private Const FORMNAME As String = "NkyShahoShutoku"

	Private Const STR_NEN As String = "年"
	Private Const STR_GETU As String = "月"
	Private Const STR_BI As String = "日"

	Private Const STR_ZERO As String = "0"
	Private Const STR_ONE As String = "1"

	'種別区分
	Private Const SHUBETU_CODE_1 As String = "1"
	Private Const SHUBETU_CODE_2 As String = "2"
	Private Const SHUBETU_CODE_3 As String = "3"
	Private Const SHUBETU_CODE_5 As String = "5"
	Private Const SHUBETU_CODE_6 As String = "6"
	Private Const SHUBETU_CODE_7 As String = "7"

	Private Const TEISHU As String = "　提出"

	'半角スペース
	Private Const SPACE As String = " "

	'帳票様式の名前
	Private Const M_NkyOutputStyle As String = "M_NkyOutputStyle"

	''' <summary>
	''' These table-name keys are used both to read from the incoming data and to find the copies
	''' inside printDataSet.
	''' </summary>
	Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"

	Private Const NkyShahoShutokuOutputTbl9 As String = "NkyShahoShutokuOutputTbl9"

	Private Const NkyShahoShutokuOutputTbl12 As String = "NkyShahoShutokuOutputTbl12"

	Private Const M_NkyHoken As String = "M_NkyHoken"

	Private Const M_NkyJigyosho As String = "M_NkyJigyosho"

#End Region

#Region "定数宣言"

	''' <summary>
	''' ハイフンで文字列を変換するための変数です
	''' </summary>
	''' <remarks></remarks>
	Private Const HAIFUN As String = "－"

#End Region

#Region "変数宣言"

	''データを格納する変数
	Private printDataSet As New DataSet

	''新ページフラグ
	Private newPageFlg As Boolean = True

	'''データが同じ場合の連続印刷用フラグ
	Private sameRecordCount As Integer = 0

	'''データが同じ場合の連続印刷用フラグ
	Private objectIndex As Integer = 0

	''種別
	Private shubetuId As Integer = 0

	''' <summary>
	''' A single DateUtil converts each birthday and acquisition date into a JapaneseEra for
	''' EditYmd.
	''' </summary>
	Private du As New DateUtil
	Private jpEra As JapaneseEra

	''調査した種別コード
	Private shubetuCode As String = String.Empty

	''' <summary>
	''' birthday is never assigned here; setdate reads birth dates straight from the row.
	''' </summary>
	Private birthday As DateTime

	'フォームオープンのフラグ
	Private Openflg As Boolean = False

	''' <summary>提出文言等情報構造体</summary>
	Private customInfo As NkyShahoShutokuOutputCustomInfo

	''' <summary>
	''' Insurance class read from the first M_NkyHoken row; any value other than "0" makes the
	''' header print the advisor's zip code and address.
	''' </summary>
	Dim kenpoKbn As String

	'氏名印字フラグ
	Dim outputKmnNamFlg As Boolean = False

	''' <summary>
	''' True when style 014 has OutputStyleKbn "1". It makes the seiri code depend on each row's
	''' office code, and it forces a page break when that code changes.
	''' </summary>
	Dim jigyoPage As Boolean = False

#End Region

#Region "IServiceMethodインターフェイスの実行"

	''' <summary>
	''' <p>帳票EDIT処理（帳票の印字項目を設定します）</p>
	''' </summary>
	''' <param name="Report">帳票エンジン</param>
	''' <param name="info">プリント情報</param>
	''' <remarks></remarks>
	Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

		' Tables are copied because a DataTable can belong to only one DataSet. Order matters:
		' index 0 is the output style, 1 is the detail table, and 2 is the advisor table. Later
		' code reads these by index.
		printDataSet.Tables.Add(info.Data.Tables(M_NkyOutputStyle).Copy)

		' Only one detail table is taken. Tbl9 wins when both exist.
		If info.Data.Tables(NkyShahoShutokuOutputTbl9) IsNot Nothing Then

			printDataSet.Tables.Add(info.Data.Tables(NkyShahoShutokuOutputTbl9).Copy)

		ElseIf info.Data.Tables(NkyShahoShutokuOutputTbl12) IsNot Nothing Then

			printDataSet.Tables.Add(info.Data.Tables(NkyShahoShutokuOutputTbl12).Copy)

		End If

		printDataSet.Tables.Add(info.Data.Tables(M_CmmKomonsakiInfo).Copy)
		printDataSet.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy)
		printDataSet.Tables.Add(info.Data.Tables(M_NkyHoken).Copy)

		' customInfo supplies the submission year, month and day printed in every header.
		customInfo = CType(info.Customize, NkyShahoShutokuOutputCustomInfo)

		' Reads the original table, not the copy, and assumes it has at least one row.
		kenpoKbn = NullReplace.NStr(info.Data.Tables(M_NkyHoken).Rows(0)("KenpoKbn"))

		' If no style 014 row exists, jigyoPage keeps its initial False.
		Dim rowLayout() As DataRow = printDataSet.Tables(M_NkyOutputStyle).Select("OutputStyleCode = '014'")

		If rowLayout.Length > 0 Then
			If "1".Equals(NullReplace.NStr(rowLayout(0)("OutputStyleKbn"))) Then
				jigyoPage = True
			Else
				jigyoPage = False
			End If
		End If

		' Any matching 015 row turns the flag on, and nothing turns it off again during the call.
		' TrimEnd lets padded codes such as "015 " still match.
		For i As Integer = 0 To printDataSet.Tables(0).Rows.Count - 1
			If "015".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(i)("OutputStyleCode")).TrimEnd()) AndAlso
			   "1".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(i)("OutputStyleKbn")).TrimEnd) Then
				outputKmnNamFlg = True
			End If
		Next

		' レイヤー指定
		Dim LayerString As String
		' The colour setting picks the layers here. It also picks the field names in the header
		' and the slot range 5–8 instead of 1–4 for detail rows.
		If ReportCommonInfo.Instance.Color Then

			LayerString = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR)"

		Else
			LayerString = "DATA,LABEL,WAKU"
		End If

		' The Finally block closes a form left open by an exception or by the last partial page.
		Try

			' Openflg tracks whether a form is open right now. newPageFlg tracks whether the next
			' row must start a page.
			Openflg = False

			For i As Integer = 0 To printDataSet.Tables(1).Rows.Count - 1

				' newPageFlg is True for the first row and after a full page of four. A page break
				' caused by a kind or office change is handled inside CloseForm instead.
				If newPageFlg Then

					If Not Openflg Then

						' Each page is a new FormOpen. Every open must be followed by the layer,
						' position and marker setup before any field is written.
						Report.FormOpen(FORMNAME, True)

						Openflg = True

						Report.LayerSet(LayerString)

						PositionSetting(Report, info)

						disableAllMaru(Report)

					End If

					'帳票様式の名前を設定する
					NkyShahoShutokuOutputEditTitleFooter(Report, i)
				End If

				' The counter is raised before the detail call, so NkyShahoShutokuOutputEditMeisai
				' sees 1 for the first row on a page and 4 for the last.
				sameRecordCount += 1

				'帳票様式の名前を設定する
				NkyShahoShutokuOutputEditMeisai(Report, info, i)

			Next

		Finally

			' Openflg is False here when the last row filled a page, because that page was already
			' closed.
			If Openflg Then
				Report.FormClose()
			End If

		End Try

		' The copied tables are released; the caller's DataSet is not touched.
		printDataSet.Dispose()

	End Sub

	''' <summary>
	''' マルを全部消す
	''' </summary>
	''' <param name="Report">帳票エンジン</param>
	''' <remarks></remarks>
	Private Sub disableAllMaru(ByVal Report As EngineBase)
			' Hides every marker in all eight slots. Slots 1–4 are used in mono and 5–8 in colour,
			' so the names become, for example, "Syubetsu1-05". This runs after each FormOpen, so
			' a new page starts with no circle shown and setdate only has to switch on the right
			' one.
			Report.Visible("KenpoMaru", False)
			Report.Visible("KounenMaru", False)
		Report.Visible("KenpoMaru1", False)
		Report.Visible("KounenMaru1", False)
		For i As Integer = 1 To 8
				Report.Visible("BirthdayGengoM-0" & i, False)
				Report.Visible("BirthdayGengoD-0" & i, False)
				Report.Visible("BirthdayGengoS-0" & i, False)
				Report.Visible("BirthdayGengoH-0" & i, False)

				Report.Visible("Syubetsu1-0" & i, False)
				Report.Visible("Syubetsu2-0" & i, False)
				Report.Visible("Syubetsu3-0" & i, False)
				Report.Visible("Syubetsu5-0" & i, False)
				Report.Visible("Syubetsu6-0" & i, False)
				Report.Visible("Syubetsu7-0" & i, False)

				Report.Visible("SyutokuKubunSin-0" & i, False)
				Report.Visible("SyutokuKubunSai-0" & i, False)
				Report.Visible("SyutokuKubunTomo-0" & i, False)
				Report.Visible("SyutokuKubunFune-0" & i, False)


				Report.Visible("FuyosuNasi-0" & i, False)
				Report.Visible("FuyosuAri-0" & i, False)
			Next
	End Sub

	''' <summary>
	''' タイトルとフッダをEditする
	''' </summary>
	''' <param name="Report">帳票エンジン</param>
	''' <remarks></remarks>
	Private Sub NkyShahoShutokuOutputEditTitleFooter(ByVal Report As EngineBase, ByVal i As Integer)

		''種別
		shubetuId = NInt(printDataSet.Tables(1).Rows(i)("ResultKind"))

		' The colour and mono branches do the same work on different field names ("…1" suffix,
		' Tesyutsu4–6 against Tesyutsu1–3).
		If ReportCommonInfo.Instance.Color Then

			'種別（1:協会けんぽ|2:組合けんぽ|3:国民年金)
			If ((shubetuId - 1) Mod 10) = 0 OrElse ((shubetuId - 4) Mod 10 = 0) Then
				Report.Visible("KenpoMaru1", False)
				Report.Visible("KounenMaru1", True)

			ElseIf ((shubetuId - 2) Mod 10) = 0 OrElse ((shubetuId - 5) Mod 10) = 0 Then
				Report.Visible("KenpoMaru1", True)
				Report.Visible("KounenMaru1", False)

			Else
				Report.Visible("KenpoMaru1", False)
				Report.Visible("KounenMaru1", False)

			End If

			Dim intSeiriCode As StructSeiriCode

			' Without jigyoPage an empty code is passed, so GetSeiriCode uses the head-office
			' insurance row.
			If jigyoPage Then
				intSeiriCode = GetSeiriCode(NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd)
			Else
				intSeiriCode = GetSeiriCode(String.Empty)
			End If

			Report.Text("JigyoshoSeiriCode2-1", intSeiriCode.SeiriCode1)
			Report.Text("JigyoshoSeiriCode2-2", intSeiriCode.SeiriCode2)

			Report.Text("KenpoJimushoCode1", intSeiriCode.KenpoJimushoCode)


			Report.Text("Tesyutsu4", customInfo.TeishutsuBiYear)
			Report.Text("Tesyutsu5", customInfo.TeishutsuBiMonth)
			Report.Text("Tesyutsu6", customInfo.TeishutsuBiDay)

			' Or does not short-circuit, so every operand is evaluated. The advisor's zip code,
			' address and phone print when any one of the four holds. DaihyoshaName also needs
			' outputKmnNamFlg, and a blank Tel1 leaves the field unwritten.
			If kenpoKbn <> "0" Or
			   Not jigyoPage Or
			   outputKmnNamFlg Or
				NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd = "" Then

				Report.Text("ZipCode1", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd)
				Report.Text("Address3", NStr(printDataSet.Tables(2).Rows(0)("Address1")).TrimEnd)
				Report.Text("Address4", NStr(printDataSet.Tables(2).Rows(0)("Address2")).TrimEnd)

				If outputKmnNamFlg Then
					Report.Text("DaihyoshaName1", NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")).TrimEnd)
				End If
				If String.Empty.Equals(NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd) Then
				Else
					Report.Text("Tel1", NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd)

				End If

			End If
			' The advisor name prints on every page regardless of the condition above.
			Report.Text("KomonsakiName1", NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")).TrimEnd)

			' These labels are hidden on every colour page. The mono branch hides its own set
			' further down.
			Report.Visible("Label451", False)
			Report.Visible("Label452", False)
			Report.Visible("Label454", False)

			Report.Visible("Label317", False)
			Report.Visible("Label318", False)
			Report.Visible("Label354", False)
			Report.Visible("Label355", False)
			Report.Visible("Label391", False)
			Report.Visible("Label392", False)
			Report.Visible("Label428", False)
			Report.Visible("Label429", False)

		Else

			'種別（1:協会けんぽ|2:組合けんぽ|3:国民年金)
			If ((shubetuId - 1) Mod 10) = 0 OrElse
			   ((shubetuId - 4) Mod 10) = 0 Then
				Report.Visible("KenpoMaru", False)
				Report.Visible("KounenMaru", True)

			ElseIf ((shubetuId - 2) Mod 10) = 0 OrElse
			       ((shubetuId - 5) Mod 10) = 0 Then
				Report.Visible("KenpoMaru", True)
				Report.Visible("KounenMaru", False)

			Else
				Report.Visible("KenpoMaru", False)
				Report.Visible("KounenMaru", False)

			End If

			' Mono branch: same seiri code lookup as the colour branch.
			Dim intSeiriCode As StructSeiriCode

			If jigyoPage Then
				intSeiriCode = GetSeiriCode(NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd)
			Else
				intSeiriCode = GetSeiriCode(String.Empty)
			End If

			Report.Text("JigyoshoSeiriCode1-1", intSeiriCode.SeiriCode1)
			Report.Text("JigyoshoSeiriCode1-2", intSeiriCode.SeiriCode2)
			Report.Text("KenpoJimushoCode", intSeiriCode.KenpoJimushoCode)


			Report.Text("Tesyutsu1", customInfo.TeishutsuBiYear)
			Report.Text("Tesyutsu2", customInfo.TeishutsuBiMonth)
			Report.Text("Tesyutsu3", customInfo.TeishutsuBiDay)

			' Same four-way Or condition as the colour branch, applied to the mono field names.
			If kenpoKbn <> "0" Or
			   Not jigyoPage Or
			   outputKmnNamFlg Or
				NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd = "" Then

				Report.Text("ZipCode", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd)
				Report.Text("Address", NStr(printDataSet.Tables(2).Rows(0)("Address1")).TrimEnd)
				Report.Text("Address2", NStr(printDataSet.Tables(2).Rows(0)("Address2")).TrimEnd)

				If outputKmnNamFlg Then
					Report.Text("DaihyoshaName", NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")).TrimEnd)
				End If
				If String.Empty.Equals(NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd) Then
				Else
					Report.Text("Tel", NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd)
				End If

			End If

			Report.Text("KomonsakiName", NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")).TrimEnd)

			Report.Visible("Label217", False)
			Report.Visible("Label218", False)
			Report.Visible("Label220", False)

			Report.Visible("Label83", False)
			Report.Visible("Label84", False)
			Report.Visible("Label120", False)
			Report.Visible("Label121", False)
			Report.Visible("Label157", False)
			Report.Visible("Label158", False)
			Report.Visible("Label194", False)
			Report.Visible("Label195", False)

		End If

		' Cleared so the next rows on this page skip the form-open and header block in OutputEdit.
		newPageFlg = False

	End Sub


	''' <summary>
	''' 目次をEditする
	''' </summary>
	''' <param name="Report">帳票エンジン</param>
	''' <remarks></remarks>
	Private Sub NkyShahoShutokuOutputEditMeisai(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)

		' Maps the row's position on the page to a slot. In mono, counts 1, 2, 3 and 4 give slots
		' 1, 2, 3 and 4. In colour, (count Mod 4)+4 gives 5, 6 and 7, and count 4 is special-cased
		' to 8 because 4 Mod 4 is 0.
		If ReportCommonInfo.Instance.Color Then
			If sameRecordCount <> 4 Then
				objectIndex = ((sameRecordCount) Mod 4) + 4
			Else
				objectIndex = 8
			End If
			'種別が変わったら改行する
		Else
			If sameRecordCount <> 4 Then
				objectIndex = (sameRecordCount) Mod 4
			Else
				objectIndex = 4
			End If
			'種別が変わったら改行する
		End If

		' No comparison is made for the first row or for a row that already starts a page (count
		' 1). At count 1 the header was just written for this row.
		If i <> 0 AndAlso sameRecordCount <> 1 AndAlso sameRecordCount <> 5 Then

			' A different ResultKind from the previous row ends the page early. For example, if
			' rows 0–1 have kind 1 and row 2 has kind 2, row 2 moves to slot 1 of a new page.
			If Not NStr(printDataSet.Tables(1).Rows(i)("ResultKind")).Equals(NStr(printDataSet.Tables(1).Rows(i - 1)("ResultKind"))) Then

				' Set to 0 because CloseForm adds 1, leaving the count at 1 for the row it places.
				sameRecordCount = 0

				CloseForm(Report, info, i)
				' setdate writes to Me.objectIndex, which CloseForm has just reset to 1 or 5. The
				' objectIndex argument passed here is not what picks the slot.
				setdate(Report, i, objectIndex)

				Return

			End If

			' And does not short-circuit, so the office-code comparison runs even when jigyoPage
			' is False; only its result is ignored.
			If jigyoPage And Not NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).Equals(NStr(printDataSet.Tables(1).Rows(i - 1)("JigyoshoCodeKA"))) Then

				sameRecordCount = 0

				CloseForm(Report, info, i)
				setdate(Report, i, objectIndex)

				Return

			End If

		End If

		' With a count of 4 the page is full. The row is written into the last slot, the form is
		' closed and newPageFlg makes OutputEdit open a fresh page for the next row.
		If sameRecordCount <> 0 AndAlso sameRecordCount Mod 4 = 0 Then

			setdate(Report, i, objectIndex)

			sameRecordCount = 0

			If Openflg Then
				Report.FormClose()

				Openflg = False
			End If

			newPageFlg = True

		Else
			setdate(Report, i, objectIndex)

		End If

	End Sub

	''' <summary>
	''' Writes one detail row into the slot numbered by the field Me.objectIndex. The objectIndex
	''' parameter shadows the field name but is never read. shubetuId is reloaded from this row so
	''' the date rules below match the row rather than the page header.
	''' </summary>
	Private Sub setdate(ByVal Report As EngineBase, ByVal i As Integer, ByVal objectIndex As Integer)

		shubetuId = NInt(printDataSet.Tables(1).Rows(i)("ResultKind"))
		' Decimal text of the kind, for example "14", used for the first-digit check before the
		' pension code.
		Dim shubeti As String = NStr(shubetuId)

		Report.Text("ShainNameFurigana-0" & Me.objectIndex,
					NStr(printDataSet.Tables(1).Rows(i)("ShainNameFuriganaKA")).TrimEnd)

		Report.Text("ShainName-0" & Me.objectIndex,
					MidB2(NStr(printDataSet.Tables(1).Rows(i)("ShainNameKA")).TrimEnd, 1, 30).Value)

		' A null birthday leaves the era circles and the date field blank.
		If printDataSet.Tables(1).Rows(i)("BirthdayKA") IsNot DBNull.Value Then

			jpEra = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("BirthdayKA")))

			' Era numbers 1 to 4 each turn on one circle. Any other number leaves all four hidden,
			' as disableAllMaru set them, but the date text is still written.
			Select Case jpEra.EraNumber
				Case 1
					Report.Visible("BirthdayGengoM-0" & Me.objectIndex, True)
					Report.Visible("BirthdayGengoD-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoS-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoH-0" & Me.objectIndex, False)
				Case 2
					Report.Visible("BirthdayGengoM-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoD-0" & Me.objectIndex, True)
					Report.Visible("BirthdayGengoS-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoH-0" & Me.objectIndex, False)
				Case 3
					Report.Visible("BirthdayGengoM-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoD-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoS-0" & Me.objectIndex, True)
					Report.Visible("BirthdayGengoH-0" & Me.objectIndex, False)
				Case 4
					Report.Visible("BirthdayGengoM-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoD-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoS-0" & Me.objectIndex, False)
					Report.Visible("BirthdayGengoH-0" & Me.objectIndex, True)
			End Select

			Report.Text("Birthday-0" & Me.objectIndex, EditYmd(jpEra))

		End If
		' KindDeCode returns Nothing for a sex code other than "0" or "1" in the non-member
		' branches. No Case then matches, and every kind circle stays hidden.
		shubetuCode = KindDeCode(
								 NStr(printDataSet.Tables(1).Rows(i)("SeibetsuKA")).TrimEnd,
								 NBool(printDataSet.Tables(1).Rows(i)("KounaiinKbnKA")),
								 NBool(printDataSet.Tables(1).Rows(i)("HihokenshaKbnKA")))

		Select Case shubetuCode
			Case "1"
				Report.Visible("Syubetsu1-0" & Me.objectIndex, True)
				Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu7-0" & Me.objectIndex, False)

			Case "2"
				Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu2-0" & Me.objectIndex, True)
				Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu7-0" & Me.objectIndex, False)

			Case "3"
				Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu3-0" & Me.objectIndex, True)
				Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu7-0" & Me.objectIndex, False)

			Case "5"
				Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu5-0" & Me.objectIndex, True)
				Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu7-0" & Me.objectIndex, False)

			Case "6"
				Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu6-0" & Me.objectIndex, True)
				Report.Visible("Syubetsu7-0" & Me.objectIndex, False)

			Case "7"
				Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
				Report.Visible("Syubetsu7-0" & Me.objectIndex, True)

		End Select

		' 国民年金及び共済組合の場合
		If "3".Equals(shubeti.Substring(0, 1)) OrElse "4".Equals(shubeti.Substring(0, 1)) OrElse "7".Equals(shubeti.Substring(0, 1)) Then
		Else
			Report.Text("KikinKanyushaCode-0" & Me.objectIndex,
						NStr(printDataSet.Tables(1).Rows(i)("KounenCode1KA")).PadRight(4, " "c) & NStr(printDataSet.Tables(1).Rows(i)("KounenCode2KA")))
		End If


		' 郵便番号
		If 3 < NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Length Then
			' A zip longer than 3 characters is split after index 3, skipping a separator at
			' index 3 when present. For example, "123-4567" gives "123" and "4567".
			Report.Text("ZipCodeZen-0" & Me.objectIndex, NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Substring(0, 3))
			' Mid is 1-based: start 4 is index 3 when there is no separator, start 5 skips it. For
			' example, "1234567" gives "4567". A zip of three characters or fewer goes whole into
			' the front field.
			Report.Text("ZipCodeKo-0" & Me.objectIndex, Mid(NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")), If(Char.IsDigit(NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Chars(3)), 4, 5), 4))
		Else
			Report.Text("ZipCodeZen-0" & Me.objectIndex, NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")))
		End If

		' Address1 is joined untrimmed, so its trailing spaces stay between the two parts. Only
		' Address2 is trimmed.
		Report.Text("Address-0" & Me.objectIndex, NStr(printDataSet.Tables(1).Rows(i)("Address1KA")) &
		                                          NStr(printDataSet.Tables(1).Rows(i)("Address2KA")).TrimEnd)

		' 20170114修正 Start
		' 編集マスタの見直し - 社保取得追加.xlsxのNo9～11

		If ((shubetuId - 1) Mod 10) = 0 OrElse
		   ((shubetuId - 4) Mod 10) = 0 Then

			' A kind whose last digit is 1 or 4 prints the pension acquisition date. Last digits
			' 2, 3, 5 and 6 print the health date, 7 prints nothing, and a null date leaves the
			' field blank.
			If printDataSet.Tables(1).Rows(i)("KounenShutokuYmdKA") IsNot DBNull.Value Then
				Report.Text("KenpoShutokuYmd-0" & Me.objectIndex, EditYmd(du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KounenShutokuYmdKA")))))
			End If

		ElseIf ((shubetuId - 2) Mod 10) = 0 OrElse
		       ((shubetuId - 3) Mod 10) = 0 OrElse
		       ((shubetuId - 5) Mod 10) = 0 OrElse
		       ((shubetuId - 6) Mod 10) = 0 Then

			If printDataSet.Tables(1).Rows(i)("KenpoShutokuYmdKA") IsNot DBNull.Value Then
				Report.Text("KenpoShutokuYmd-0" & Me.objectIndex, EditYmd(du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KenpoShutokuYmdKA")))))
			End If

		ElseIf ((shubetuId - 7) Mod 10) = 0 Then

		End If

		' 20170114修正 End

		Dim Kingaku As Integer

		' editMoney formats with group separators, for example 1234567 gives "1,234,567" and 0
		' gives "0".
		Report.Text("TsukaGetsuGaku-0" & Me.objectIndex,
					editMoney(NStr(printDataSet.Tables(1).Rows(i)("MikomiHoushuTsukaKA"))))

		Report.Text("GenbutsuGetsuGaku-0" & Me.objectIndex,
					editMoney(NStr(printDataSet.Tables(1).Rows(i)("MikomiHoushuGenbutsuKA"))))

		' The total adds the two amounts as integers, for example 250000 + 12000 = 262000, printed
		' "262,000".
		Kingaku = NInt(printDataSet.Tables(1).Rows(i)("MikomiHoushuTsukaKA")) +
		          NInt(printDataSet.Tables(1).Rows(i)("MikomiHoushuGenbutsuKA"))

		Report.Text("Gokei-0" & Me.objectIndex,
					editMoney(NStr(Kingaku)))

		' A null or non-positive dependant count marks "none". Only a count above 0 marks "some".
		If printDataSet.Tables(1).Rows(i)("FuyosuKA") IsNot DBNull.Value AndAlso
		   NInt(printDataSet.Tables(1).Rows(i)("FuyosuKA")) > 0 Then

			Report.Visible("FuyosuNasi-0" & Me.objectIndex, False)
			Report.Visible("FuyosuAri-0" & Me.objectIndex, True)

		Else

			Report.Visible("FuyosuNasi-0" & Me.objectIndex, True)
			Report.Visible("FuyosuAri-0" & Me.objectIndex, False)

		End If

		' Only a true flag writes the check mark. The slot starts empty on each new form, so
		' nothing needs clearing.
		If NBool(printDataSet.Tables(1).Rows(i)("ShortTimeWorkKbn")) Then
			Report.Text("ShortTimeWork-0" & Me.objectIndex, "レ")
		End If

	End Sub
	''' <summary>
	''' 得られた日付を範囲付きの日付に変換する
	''' </summary>
	''' <param name="jpEra"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function EditYmd(ByVal jpEra As JapaneseEra) As String

		' An era whose text is empty yields an empty date instead of "000000".
		If String.Empty.Equals(NStr(jpEra.ToString)) Then
			Return String.Empty
		End If

		Dim ymd As New StringBuilder
		' Each part is left-padded to two digits and concatenated with no separator. For example,
		' year 5, month 3, day 9 gives "050309", and year 12 stays "12".
		If 1 = NStr(jpEra.Year).Length Then
			ymd.Append(STR_ZERO)
		End If
		ymd.Append(jpEra.Year)

		If 1 = NStr(jpEra.Month).Length Then
			ymd.Append(STR_ZERO)
		End If
		ymd.Append(jpEra.Month)

		If 1 = NStr(jpEra.Day).Length Then
			ymd.Append(STR_ZERO)
		End If
		ymd.Append(jpEra.Day)

		Return ymd.ToString

	End Function

	''' <summary>
	''' 種別を求める
	''' </summary>
	''' <param name="Seibetsu"></param>
	''' <param name="KounaiinKbn"></param>
	''' <param name="HihokenshaKbn"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function KindDeCode(ByVal Seibetsu As String, ByVal KounaiinKbn As Boolean, ByVal HihokenshaKbn As Boolean) As String

		' Maps three flags to a kind code. If HihokenshaKbn is False the codes are 1, 2 or 3; if
		' True they are 5, 6 or 7. A member always gets 3 or 7, and a non-member gets 1 or 5 for
		' sex "0" and 2 or 6 for sex "1".
		If Not HihokenshaKbn Then
			'被保険者種別が一般の場合

			If Not KounaiinKbn Then
				'厚生員区分が”0(厚生員でない）”の場合

				If "0".Equals(NStr(Seibetsu)) Then
					Return SHUBETU_CODE_1
				ElseIf "1".Equals(NStr(Seibetsu)) Then
					Return SHUBETU_CODE_2
				End If

			Else
				'厚生員区分が”1(厚生員）”の場合
				Return SHUBETU_CODE_3
			End If

		Else
			'被保険者種別が短時間労働者の場合

			If Not KounaiinKbn Then
				'厚生員区分が”0(厚生員でない）”の場合

				If "0".Equals(Seibetsu) Then
					Return SHUBETU_CODE_5

				ElseIf "1".Equals(NStr(Seibetsu)) Then
					Return SHUBETU_CODE_6
				End If

			Else
				'厚生員区分が”1(厚生員）”の場合
				Return SHUBETU_CODE_7
			End If

		End If

	End Function

	''' <summary>
	''' フォームを閉じる
	''' </summary>
	''' <param name="Report"></param>
	''' <param name="info"></param>
	''' <remarks></remarks>
	Private Sub CloseForm(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)

		' Forced page break: closes the current form if one is open, then reopens it and does the
		' same setup OutputEdit does for a new page.
		If Openflg Then

			'フォームを閉じる
			Report.FormClose()
			Openflg = False

		End If

		' レイヤー指定
		Dim LayerString As String

		If ReportCommonInfo.Instance.Color Then

			LayerString = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR)"
			' The slot is reset to the first one on the page (5 in colour, 1 in mono), and setdate
			' will write there.
			objectIndex = 5

		Else
			LayerString = "DATA,LABEL,WAKU"
			objectIndex = 1


		End If


		'                      ↓フォームマスタへ登録してある様式名を指定する
		'帳票様式の設定値
		Report.FormOpen(FORMNAME, True)

		' Openflg must be set before the title call so OutputEdit's Finally closes this form if a
		' later step throws.
		Openflg = True

		Report.LayerSet(LayerString)

		'帳票オフセット有の場合印刷設定を行う
		PositionSetting(Report, info)

		disableAllMaru(Report)

		'新ページの場合は、帳票のタイトルとフッタをEditする
		NkyShahoShutokuOutputEditTitleFooter(Report, i)

		' Brings the count back to 1 after the caller reset it to 0, so the rows that follow fill
		' slots 2, 3 and 4.
		sameRecordCount += 1
	End Sub

	''' <summary>
	''' お金を編集する
	''' </summary>
	''' <param name="money"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function editMoney(ByVal money As String) As String

		' Only a Nothing input returns empty. Any other text goes through NDec and always prints
		' at least "0".
		If money Is Nothing Then
			Return String.Empty
		End If
		' The "##,###,##0" format groups digits by thousands and always shows the units digit.
		Return Format(NDec(money), "##,###,##0")

	End Function

	''' <summary>
	''' 事業所コードから、健保事務所の記号・整理番号１・整理番号２を探して返す。
	''' </summary>
	''' <param name="JigyoshoCode">事業所コード</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode

		Dim rows() As DataRow

		' Stays "0", meaning head office, when no code is given or no office row matches.
		Dim strIntJigyoshoID As String = "0"
		Dim strintKenpoJimushoCode As String
		Dim bolintKenpoKanyuKbn As Boolean
		Dim strintKenpoSeiriCode1 As String
		Dim strintKenpoSeiriCode2 As String

		Dim bolintKounenKanyuKbn As Boolean
		Dim strintKounenSeiriCode1 As String
		Dim strintKounenSeiriCode2 As String

		' Any field not assigned below stays Nothing, which is the structure's default.
		Dim intSeiriCode As StructSeiriCode

		If Not JigyoshoCode.Equals(String.Empty) Then

			' The code is joined into the filter without quotes, so the expression compares it as
			' a number.
			Dim jigyoshoRows() As DataRow = printDataSet.Tables(M_NkyJigyosho).Select(" JigyoshoCode = " & JigyoshoCode)

			If jigyoshoRows.Length > 0 Then
				strIntJigyoshoID = NStr(jigyoshoRows(0)("JigyoshoID"))
			End If

		End If

		' 事業所ＩＤ"0":本社、"0"以外:支社
		rows = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")

		' With no head-office insurance row, every field of the result stays Nothing.
		If rows.Length > 0 Then

			strintKenpoJimushoCode = NStr(rows(0)("KenpoJimushoCode"))
			bolintKenpoKanyuKbn = NBool(rows(0)("KenpoKanyuKbn"))
			strintKenpoSeiriCode1 = NStr(rows(0)("KenpoSeiriCode1"))
			strintKenpoSeiriCode2 = NStr(rows(0)("KenpoSeiriCode2"))

			bolintKounenKanyuKbn = NBool(rows(0)("KounenKanyuKbn"))
			strintKounenSeiriCode1 = NStr(rows(0)("KounenSeiriCode1"))
			strintKounenSeiriCode2 = NStr(rows(0)("KounenSeiriCode2"))

			' 複数健康保険切り替え対応
			' (第３者への提出についても所属する健康保険の表記にする)
			' 基本的に、清算事業所としている健康保険組合名で表記する

			If Not strIntJigyoshoID.Equals("0") Then

				' A branch office only overrides the health insurance codes. The enrolment flags
				' and pension codes always come from the head-office row.
				Dim rows2() As DataRow = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = " & strIntJigyoshoID)

				' 健保組合と事業所で複数契約をしていると、健保組合をもっているレコードが複数あるので
				' 選択してレコードを一つにする
				If rows2.Length > 0 Then

					' 健保組合所員コード
					strintKenpoJimushoCode = NStr(rows2(0)("KenpoJimushoCode"))

					' 健保組合－整理番号１
					strintKenpoSeiriCode1 = NStr(rows2(0)("KenpoSeiriCode1"))

					' 健保組合－整理番号２
					strintKenpoSeiriCode2 = NStr(rows2(0)("KenpoSeiriCode2"))

				End If

			End If

			' Health insurance enrolment takes priority over pension. In the pension branch
			' KenpoJimushoCode is left unset.
			If bolintKenpoKanyuKbn Then

				intSeiriCode.KenpoJimushoCode = strintKenpoJimushoCode

				If Not strintKenpoSeiriCode1.Equals(String.Empty) OrElse
				   Not strintKenpoSeiriCode2.Equals(String.Empty) Then

					' The full-width hyphen goes in only when both parts are non-empty. For
					' example, "12" and "345" give "12－345", while "12" and "" give "12".
					Dim hfn As String = If(strintKenpoSeiriCode1.Equals(String.Empty) OrElse strintKenpoSeiriCode2.Equals(String.Empty), String.Empty, HAIFUN)

					intSeiriCode.SeiriCode = strintKenpoSeiriCode1 & hfn & strintKenpoSeiriCode2
					intSeiriCode.SeiriCode1 = strintKenpoSeiriCode1
					intSeiriCode.SeiriCode2 = strintKenpoSeiriCode2

				Else
					intSeiriCode.SeiriCode = String.Empty
					intSeiriCode.SeiriCode1 = String.Empty
					intSeiriCode.SeiriCode2 = String.Empty

				End If

			ElseIf bolintKounenKanyuKbn Then

				If Not strintKounenSeiriCode1.Equals(String.Empty) OrElse
				   Not strintKounenSeiriCode2.Equals(String.Empty) Then

					Dim hfn As String = If(strintKounenSeiriCode1.Equals(String.Empty) OrElse strintKounenSeiriCode2.Equals(String.Empty), String.Empty, HAIFUN)

					intSeiriCode.SeiriCode = strintKounenSeiriCode1 & hfn & strintKounenSeiriCode2
					intSeiriCode.SeiriCode1 = strintKounenSeiriCode1
					intSeiriCode.SeiriCode2 = strintKounenSeiriCode2

				Else
					intSeiriCode.SeiriCode = String.Empty
					intSeiriCode.SeiriCode1 = String.Empty
					intSeiriCode.SeiriCode2 = String.Empty

				End If

			End If

		Else
			' 無いときは、Struct初期化してリターン(全部Empty)


		End If

		' Assigning to the function name returns the structure built above.
		GetSeiriCode = intSeiriCode

	End Function

	''' <summary>
	''' 戻り値の構造体
	''' </summary>
	''' <remarks></remarks>
	Private Structure StructSeiriCode
		''' <summary>事務所コードF</summary>
		Public KenpoJimushoCode As String

		''' <summary>整理番号1</summary>
		Public SeiriCode1 As String
		''' <summary>整理番号2</summary>
		Public SeiriCode2 As String

		''' <summary>整理番号1-2</summary>
		Public SeiriCode As String

	End Structure
#End Region

End Class
