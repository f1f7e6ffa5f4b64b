' Moves social insurance data between the employee's in-memory data rows and the controls of this
' social insurance page. SetHihokenshaKbnRdo and SetHihokenRyo fill radio buttons, combos and
' premium boxes from the enrollment history, rate and insurance rows for one insurance type code,
' "1" to "6". SetHihokenRyo and GetRyoritsu both rebuild the shared ShahoHokenCalcDs and read the
' premium from its first row. PageSave does the reverse: it writes control values into the
' employee, insurance and grade history rows, then calls the enrollment history and rate updates
' for each type.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社員管理 社会保険画面
''' </summary>
''' <remarks>
''' PageBaseからの継承
''' </remarks>
''' <para>
''' 当クラスは、PageBaseを継承し実装したPageBase処理を引き継いで画面処理を行います。
''' </para>
Partial Public Class frmNkyShainShahoInfo
	Inherits frmNkyTreePageBase
	Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "沿革情報の更新処理"
	''' <summary>
	''' 沿革情報の更新処理
	''' </summary>
	''' <param name="hokenSyubtuParam">「1:健康保険」「2:介護保険」「3:厚年」「4:国年」「5:雇用」「6:労災」
	''' </param>
	Private Sub SetHihokenshaKbnRdo(hokenSyubtuParam As String)
		' デフォルト（未加入）
		Dim defaltKojinbangoKbn As String

		' When the enrollment history for the type has no rows, no control for types 1 to 5 is
		' touched and each keeps its current state.
		If (NkyShainKanyuRirekiInfo(hokenSyubtuParam).Length > 0) Then

			For i = 0 To NkyShainKanyuRirekiInfo(hokenSyubtuParam).Length - 1
				' Every row is applied in turn, so when several rows exist the last one decides
				' what the controls show.
				Dim resultRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
				resultRow = NkyShainKanyuRirekiInfo(hokenSyubtuParam)(i)
				' The stored insured flag is compared as the text "True" or "False". Any other
				' text leaves the radio buttons and buttons unchanged, though the combo is still
				' set.
				defaltKojinbangoKbn = NStr(resultRow.NHihokenshaKbn).TrimEnd

				'画面のラジオボタンに値をセット
				If ("1".Equals(hokenSyubtuParam)) Then

					' For health insurance one flag drives two buttons. False selects the second
					' radio button and disables btnKenpo and btnKaigo. True selects the first and
					' enables both.
					If ("False".Equals(defaltKojinbangoKbn)) Then
						optKenpoHihokenshaKbn2.Checked = True
						btnKenpo.Enabled = False
						btnKaigo.Enabled = False
					ElseIf ("True".Equals(defaltKojinbangoKbn)) Then
						optKenpoHihokenshaKbn1.Checked = True
						btnKenpo.Enabled = True
						btnKaigo.Enabled = True
					End If

					' コンボボックスに値をセット
					SetNValueCombo(Me.cboKenpoShikakuShutokuKbn, NStr(resultRow.ShikakuShutokuKbn))

				ElseIf ("2".Equals(hokenSyubtuParam)) Then

					' コンボボックスに値をセット
					SetNValueCombo(Me.cboKaigoShikakuShutokuKbn, NStr(resultRow.ShikakuShutokuKbn))

				ElseIf ("3".Equals(hokenSyubtuParam)) Then

					' Employees' pension follows the same rule as health insurance, but with its
					' own radio pair and only btnKounen.
					If ("False".Equals(defaltKojinbangoKbn)) Then
						optKounenHihokenshaKbn2.Checked = True
						btnKounen.Enabled = False
					ElseIf ("True".Equals(defaltKojinbangoKbn)) Then
						optKounenHihokenshaKbn1.Checked = True
						btnKounen.Enabled = True
					End If

					' コンボボックスに値をセット
					SetNValueCombo(Me.cboKounenShikakuShutokuKbn, NStr(resultRow.ShikakuShutokuKbn))

				ElseIf ("4".Equals(hokenSyubtuParam)) Then

					If ("False".Equals(defaltKojinbangoKbn)) Then
						optKikinHihokenshaKbn2.Checked = True
						btnKikin.Enabled = False
					ElseIf ("True".Equals(defaltKojinbangoKbn)) Then
						optKikinHihokenshaKbn1.Checked = True
						btnKikin.Enabled = True
					End If

					' コンボボックスに値をセット
					SetNValueCombo(Me.cboKikinShikakuShutokuKbn, NStr(resultRow.ShikakuShutokuKbn))

				ElseIf ("5".Equals(hokenSyubtuParam)) Then

					If ("False".Equals(defaltKojinbangoKbn)) Then
						optKoyouHihokenshaKbn2.Checked = True
						btnKoyou.Enabled = False
					ElseIf ("True".Equals(defaltKojinbangoKbn)) Then
						optKoyouHihokenshaKbn1.Checked = True
						btnKoyou.Enabled = True
					End If

					' コンボボックスに値をセット
					SetNValueCombo(Me.cboKoyouShikakuShutokuKbn, NStr(resultRow.ShikakuShutokuKbn))

				End If

			Next i
		End If


		' Type 6 reads the insurance rows rather than enrollment history, so it runs even when the
		' history check above found nothing. The last row again wins, and a flag that is neither
		' "True" nor "False" checks nothing.
		If ("6".Equals(hokenSyubtuParam)) Then
			For i = 0 To NkyShainHokenInfo.Length - 1
				Dim resultRow As NkyShainHokenData.M_NkyShainHokenRow = NkyShainHokenInfo(i)
				Dim rousaiTaishoshaKbn As String
				'ラジオボタンに値をセット
				rousaiTaishoshaKbn = NStr(resultRow.RousaiTaishoshaKbn)

				If ("True".Equals(rousaiTaishoshaKbn)) Then
					optRosaiHihokenshaKbn1.Checked = True
				End If
				If ("False".Equals(rousaiTaishoshaKbn)) Then
					optRosaiHihokenshaKbn2.Checked = True
				End If
			Next i
		End If

	End Sub
#End Region

#Region "被保険者料の更新処理"
	''' <summary>
	''' Computes the premium for one type ("1" to "4") and shows either it or the stored amount,
	''' depending on the stored premium flag. A type with no rate rows leaves every control and
	''' saved value untouched.
	''' </summary>
	Private Sub SetHihokenRyo(hokenSyubtuParam As String)
		Dim enableKbnDefault As String
		Dim shahoHokenryo As Decimal
		Dim ryoritsu As Decimal
		Dim ryogakuSaishudaiGaku As Decimal

		If (NkyShainRyoritsuInfo(hokenSyubtuParam).Length > 0) Then

			enableKbnDefault = String.Empty

			' Each pass overwrites the rate, amount and flag, so only the last row's values are
			' used below.
			For i = 0 To NkyShainRyoritsuInfo(hokenSyubtuParam).Length - 1

				Dim resultRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow = NkyShainRyoritsuInfo(hokenSyubtuParam)(i)

				ryoritsu = NDec(resultRow.NRyoritsu)
				ryogakuSaishudaiGaku = NDec(resultRow.NHokenryo)
				enableKbnDefault = NStr(resultRow.NHokenryoKbn).TrimEnd


			Next

			' The calculation dataset is rebuilt, filled with kanriID, the type, kenpoHoushu and
			' the rate, then replaced by the result of HokenryoGet. The premium comes from that
			' result's first row, so HokenryoGet must return at least one row.
			Me.ShahoHokenCalcDs = NkyCommon.GetShahoHokenCalcDs()

			EditShahoHokenCalcDs(kanriID, hokenSyubtuParam, kenpoHoushu, ryoritsu)

			Me.ShahoHokenCalcDs = NkyCommon.HokenryoGet(Me.ShahoHokenCalcDs, kyuyoKojoData, hokenData, tempDate)
			shahoHokenryo = NDec(Me.ShahoHokenCalcDs.Tables(0).Rows(0)("Hokenryo"))

			' This value is read from the health remuneration box and is used only as a zero check
			' for types 3 and 4.
			Dim kounenHoushu As Decimal = NDec(txtKenpoHoushu.Text.TrimEnd)

			' For health insurance, once the business date's year is past 2025 the premium also
			' passes through kosodateGakuCalc. A date in 2026 applies it; a date in 2025 does not.
			If (hokenSyubtuParam = "1") Then
				If (UserContext.GyomuDate.Year > 2025) Then
					shahoHokenryo = kosodateGakuCalc(shahoHokenryo, ryoritsu, hokenSyubtuParam, kenpoHoushu)
				End If
			End If

			' 入力可・不可切り替え
			If ("1".Equals(hokenSyubtuParam)) Then '健康保険

				' False shows the computed premium, marks the box as not overwritten and shows
				' both support labels. True shows the stored amount, marks it overwritten and
				' hides the labels. Any other flag leaves the box as it was.
				If ("False".Equals(enableKbnDefault)) Then
					txtKenpoHokenryo.DBValue = shahoHokenryo
					txtKenpoHokenryo.IsOverWrite = False
					Me.lblKosodateShienkin.Visible = True
					Me.lblKosodateShienkinGaku.Visible = True

				ElseIf ("True".Equals(enableKbnDefault)) Then
					txtKenpoHokenryo.DBValue = ryogakuSaishudaiGaku
					txtKenpoHokenryo.IsOverWrite = True
					Me.lblKosodateShienkin.Visible = False
					Me.lblKosodateShienkinGaku.Visible = False

				End If

				' The computed premium is remembered whichever branch ran, even when the stored
				' amount is the one on screen.
				savedKenpoHokenryo = NStr(shahoHokenryo)

			ElseIf ("2".Equals(hokenSyubtuParam)) Then '介護保険

				If ("False".Equals(enableKbnDefault)) Then
					txtKaigoHokenryo.DBValue = shahoHokenryo
					txtKaigoHokenryo.IsOverWrite = False

				ElseIf ("True".Equals(enableKbnDefault)) Then
					txtKaigoHokenryo.DBValue = ryogakuSaishudaiGaku
					txtKaigoHokenryo.IsOverWrite = True
				End If

				savedKaigoHokenryo = NStr(shahoHokenryo)

			ElseIf ("3".Equals(hokenSyubtuParam)) Then '厚生年金

				If ("False".Equals(enableKbnDefault)) Then

					If (kounenHoushu <> 0) Then
						' The shown pension amount comes from a second calculation, GetRyoritsu on
						' makeHokenryou(kenpoHoushu), not from shahoHokenryo. A zero in the
						' remuneration box forces 0 instead.
						txtKounenHokenryo.DBValue = GetRyoritsu("3", makeHokenryou(kenpoHoushu))
					Else
						txtKounenHokenryo.DBValue = 0
					End If


					txtKounenHokenryo.IsOverWrite = False


				ElseIf ("True".Equals(enableKbnDefault)) Then
					txtKounenHokenryo.DBValue = ryogakuSaishudaiGaku
					txtKounenHokenryo.IsOverWrite = True
				End If

				' savedKounenHokenryo takes shahoHokenryo from the first calculation, not the
				' value placed in the text box.
				savedKounenHokenryo = NStr(shahoHokenryo)

			ElseIf ("4".Equals(hokenSyubtuParam)) Then '国民年金

				If ("False".Equals(enableKbnDefault)) Then
					If (kounenHoushu <> 0) Then
						' National pension follows the same two-step calculation and zero check as
						' type 3, using type "4".
						txtKikinKakekin.DBValue = GetRyoritsu("4", makeHokenryou(kenpoHoushu))
					Else

						txtKikinKakekin.DBValue = 0
					End If

					txtKikinKakekin.IsOverWrite = False

				ElseIf ("True".Equals(enableKbnDefault)) Then
					txtKikinKakekin.DBValue = ryogakuSaishudaiGaku
					txtKikinKakekin.IsOverWrite = True
				End If

				savedKikinKakekin = NStr(shahoHokenryo)

			End If
		End If


	End Sub
#End Region

#Region "社員選択の制御"
	''' <summary>
	''' 社員選択の制御
	''' </summary>
	Private Sub SetgameSyigyo()
		' The direct cast means this page must be hosted by a frmNkyShainInfoInput.
		Dim parentFrmNkyShainInfoInput As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
		' Mode 1 locks the employee code, F7, F8 and the three selection radio buttons. Mode 2
		' unlocks them and then lets the parent form adjust the radios for kanriID. Any other mode
		' changes nothing.
		If (1 = processMode) Then
			txtShainCode.ReadOnly = True
			parentFrmNkyShainInfoInput.UclBaseFunctionControl.F7Enabled = False
			parentFrmNkyShainInfoInput.UclBaseFunctionControl.F8Enabled = False

			optShainSentaku1.Enabled = False
			optShainSentaku2.Enabled = False
			optShainSentaku3.Enabled = False
		End If
		If (2 = processMode) Then

			txtShainCode.ReadOnly = False
			parentFrmNkyShainInfoInput.UclBaseFunctionControl.F7Enabled = True
			parentFrmNkyShainInfoInput.UclBaseFunctionControl.F8Enabled = True

			optShainSentaku1.Enabled = True
			optShainSentaku2.Enabled = True
			optShainSentaku3.Enabled = True

			parentFrmNkyShainInfoInput.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
			parentFrmNkyShainInfoInput.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
		End If
	End Sub
	''' <summary>
	''' Repeats the premium calculation of SetHihokenRyo for a given remuneration without touching
	''' controls, and returns 0 when the type has no rate rows. It replaces ShahoHokenCalcDs, so any
	''' earlier result held there is lost.
	''' </summary>
	Private Function GetRyoritsu(hokenSyubtuParam As String,
										kenpoHoushuParam As Decimal) As Decimal
		Dim shahoHokenryo As Decimal
		Dim Ryoritsu As Decimal
		If (NkyShainRyoritsuInfo(hokenSyubtuParam).Length > 0) Then

			' As in SetHihokenRyo, the last row's rate is the one used.
			For i = 0 To NkyShainRyoritsuInfo(hokenSyubtuParam).Length - 1

				Dim resultRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow = NkyShainRyoritsuInfo(hokenSyubtuParam)(i)

				Ryoritsu = NDec(resultRow.NRyoritsu)
			Next

			Me.ShahoHokenCalcDs = NkyCommon.GetShahoHokenCalcDs()

			EditShahoHokenCalcDs(kanriID, hokenSyubtuParam, kenpoHoushuParam, Ryoritsu)

			Me.ShahoHokenCalcDs = NkyCommon.HokenryoGet(Me.ShahoHokenCalcDs, kyuyoKojoData, hokenData, tempDate)
			shahoHokenryo = NDec(Me.ShahoHokenCalcDs.Tables(0).Rows(0)("Hokenryo"))

			If (hokenSyubtuParam = "1") Then
				If (UserContext.GyomuDate.Year > 2025) Then
					shahoHokenryo = kosodateGakuCalc(shahoHokenryo, Ryoritsu, hokenSyubtuParam, kenpoHoushuParam)
				End If
			End If
		End If


		Return (shahoHokenryo)
	End Function
#End Region

#Region " INSERT処理 "
	''' <summary>
	''' 社員個人情報INSERT処理と社会保険関連情報のINSERT処理を行います。
	''' </summary>
	''' <remarks>
	''' PageBaseのメソッドをオーバーライドしている為、オーバーライド修飾子が付与されている
	''' </remarks>
	Protected Overrides Function PageSave() As Boolean

		'' 社員個人情報テーブルへの設定
		For i As Integer = 0 To NkyShainInfo.Length - 1
			' Rows are changed in place. The flag is set only when one of its radio buttons is
			' checked; otherwise the row keeps its loaded value.
			Dim resultRow As NkyShainInfoData.M_NkyShainInfoRow = NkyShainInfo(i)

			' 坑内員区分の設定
			If (optKounaiinKbn1.Checked) Then
				resultRow.NKounaiinKbn = True
			End If
			If (optKounaiinKbn2.Checked) Then
				resultRow.NKounaiinKbn = False
			End If
		Next

		' 社員保険関連情報テーブルへの設定
		For i As Integer = 0 To NkyShainHokenInfo.Length - 1

			Dim resultRow As NkyShainHokenData.M_NkyShainHokenRow = NkyShainHokenInfo(i)

			' 健康保険取得、喪失年月日
			If (HOKENSYUBTU_KENKO.Equals(nkyShainShahoDataHolder.ParmTitle)) Then
				' When the data holder's title names this insurance type, its dates come from the
				' holder; otherwise they come from the page's own fields. The same choice repeats
				' for each type below.
				resultRow.NKenpoShutokuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKenpoShutokuYmd)
				resultRow.NKenpoSoshitsuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKenpoSoshitsuYmd)
			Else
				resultRow.NKenpoShutokuYmd = EditRegistDateValue(Me.kenpoShutokuYmd)
				resultRow.NKenpoSoshitsuYmd = EditRegistDateValue(Me.kenpoSoshitsuYmd)
			End If
			'健康保険証記号
			If (String.Empty.Equals(txtKenpoCode.Text.TrimEnd)) Then
				' A blank or space-only code is stored as DBNull rather than an empty string. Each
				' code field below follows the same rule.
				resultRow.NKenpoCode = DBNull.Value
			Else
				resultRow.NKenpoCode = txtKenpoCode.Text.TrimEnd
			End If
			' 介護保険取得、喪失年月日
			If (HOKENSYUBTU_KAIGO.Equals(nkyShainShahoDataHolder.ParmTitle)) Then
				resultRow.NKaigoShutokuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKaigoShutokuYmd)
				resultRow.NKaigoSoshitsuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKaigoSoshitsuYmd)
			Else
				resultRow.NKaigoShutokuYmd = EditRegistDateValue(Me.kaigoShutokuYmd)
				resultRow.NKaigoSoshitsuYmd = EditRegistDateValue(Me.kaigoSoshitsuYmd)
			End If
			' 厚生年金保険取得、喪失年月日
			If (HOKENSYUBTU_KOUNEN.Equals(nkyShainShahoDataHolder.ParmTitle)) Then
				resultRow.NKounenShutokuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKounenShutokuYmd)
				resultRow.NKounenSoshitsuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKounenSoshitsuYmd)
			Else
				resultRow.NKounenShutokuYmd = EditRegistDateValue(Me.kounenShutokuYmd)
				resultRow.NKounenSoshitsuYmd = EditRegistDateValue(Me.kounenSoshitsuYmd)
			End If
			'整理記号１
			If (String.Empty.Equals(txtKounenCode1.Text.TrimEnd)) Then
				resultRow.NKounenCode1 = DBNull.Value
			Else
				resultRow.NKounenCode1 = txtKounenCode1.Text.TrimEnd
			End If
			'整理番号２
			If (String.Empty.Equals(txtKounenCode2.Text.TrimEnd)) Then
				resultRow.NKounenCode2 = DBNull.Value
			Else
				resultRow.NKounenCode2 = txtKounenCode2.Text.TrimEnd
			End If

			'国民年金
			If (HOKENSYUBTU_KIKIN.Equals(nkyShainShahoDataHolder.ParmTitle)) Then
				resultRow.NKikinShutokuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKikinShutokuYmd)
				resultRow.NKikinSoshitsuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKikinSoshitsuYmd)
			Else
				resultRow.NKikinShutokuYmd = EditRegistDateValue(Me.kikinShutokuYmd)
				resultRow.NKikinSoshitsuYmd = EditRegistDateValue(Me.kikinSoshitsuYmd)
			End If
			'加入者個人番号
			If (String.Empty.Equals(txtKikinKanyushaCode.Text.TrimEnd)) Then
				resultRow.NKikinKanyushaCode = DBNull.Value
			Else
				resultRow.NKikinKanyushaCode = txtKikinKanyushaCode.Text.TrimEnd
			End If

			' 雇用保険取得、喪失年月日
			If (HOKENSYUBTU_KOYOU.Equals(nkyShainShahoDataHolder.ParmTitle)) Then
				'取得年月日
				resultRow.NKoyouShutokuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKoyouShutokuYmd)
				'喪失年月日
				resultRow.NKoyouSoshitsuYmd = EditRegistDateValue(nkyShainShahoDataHolder.ParmKoyouSoshitsuYmd)
			Else
				'取得年月日
				resultRow.NKoyouShutokuYmd = EditRegistDateValue(Me.koyouShutokuYmd)
				'喪失年月日
				resultRow.NKoyouSoshitsuYmd = EditRegistDateValue(Me.koyouSoshitsuYmd)
			End If

			If (String.Empty.Equals(txtKoyouHihokenshaCode1.Text.TrimEnd)) Then
				resultRow.NKoyouHihokenshaCode1 = DBNull.Value
			Else
				resultRow.NKoyouHihokenshaCode1 = txtKoyouHihokenshaCode1.Text.TrimEnd
			End If

			If (String.Empty.Equals(txtKoyouHihokenshaCode2.Text.TrimEnd)) Then
				resultRow.NKoyouHihokenshaCode2 = DBNull.Value
			Else
				resultRow.NKoyouHihokenshaCode2 = txtKoyouHihokenshaCode2.Text.TrimEnd
			End If

			If (String.Empty.Equals(txtKoyouHihokenshaCode3.Text.TrimEnd)) Then
				resultRow.NKoyouHihokenshaCode3 = DBNull.Value
			Else
				resultRow.NKoyouHihokenshaCode3 = txtKoyouHihokenshaCode3.Text.TrimEnd
			End If

			' NYakushokuKbn takes its value from the employment labor insurance combo.
			resultRow.NYakushokuKbn = GetNValueCombo(Me.cboKoyouRoudouHokenKbn)

			' 労災保険対象者区分
			If (optRosaiHihokenshaKbn1.Checked) Then
				' As with the other radio pairs, an unchecked pair leaves the stored flag
				' unchanged.
				resultRow.NRousaiTaishoshaKbn = True
			End If
			If (optRosaiHihokenshaKbn2.Checked) Then
				resultRow.NRousaiTaishoshaKbn = False
			End If

		Next


		' 社員等級履歴情報テーブルへの設定

		For i As Integer = 0 To NkyShainToukyuRirekiInfo.Length - 1
			Dim resultRow As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow
			resultRow = NkyShainToukyuRirekiInfo(i)

			' NInt and NDec both read the remuneration text; the integer drives the checks below.
			resultRow.NKenpoHoushu = EditRegistDateValue(NDec(txtKenpoHoushu.Text.TrimEnd))
			' The pension remuneration is the health remuneration held between 88000 and 650000,
			' with 0 kept as 0. For example, 50000 stores 88000, 700000 stores 650000 and 300000
			' stores 300000.
			If (NInt(txtKenpoHoushu.Text) = 0) Then
				resultRow.NKounenHoushu = EditRegistDateValue(0D)
			ElseIf (NInt(txtKenpoHoushu.Text) < 88000) Then
				resultRow.NKounenHoushu = EditRegistDateValue(NDec(88000))
			ElseIf (NInt(txtKenpoHoushu.Text) > 650000) Then
				resultRow.NKounenHoushu = EditRegistDateValue(NDec(650000))
			Else
				resultRow.NKounenHoushu = EditRegistDateValue(NDec(txtKenpoHoushu.Text.TrimEnd))
			End If

			resultRow.NKenpoToukyu = EditRegistDateValue(NInt(Me.txtKenpoToukyu.Text.TrimEnd))
			resultRow.NKounenToukyu = EditRegistDateValue(NInt(Me.txtKounenToukyu.Text.TrimEnd))
			'平均報酬額設定
			resultRow.NHeikinHoushu = Me.heikinHoushu

			Dim zero As Decimal = 0
			' A nonzero page value wins; a zero falls back to the holder's value, so a zero on the
			' page never replaces it. The same rule applies to the in-kind amount below.
			If (Not zero.Equals(Me.mikomiHoushuTsuka)) Then
				resultRow.NMikomiHoushuTsuka = Me.mikomiHoushuTsuka
			Else
				resultRow.NMikomiHoushuTsuka = EditRegistDateValue(nkyShainShahoDataHolder.ParmMikomiHoushuTsuka)
			End If
			zero = 0
			If (Not zero.Equals(Me.mikomiHoushuGenbutsu)) Then
				resultRow.NMikomiHoushuGenbutsu = Me.mikomiHoushuGenbutsu
			Else
				resultRow.NMikomiHoushuGenbutsu = EditRegistDateValue(nkyShainShahoDataHolder.ParmMikomiHoushuGenbutsu)
			End If
		Next

		' 社員加入履歴情報テーブルへの設定
		NkyShainKanyuRirekiUpdate("1")
		' Enrollment history is written for types 1 to 5, including the call for type 1 just
		' above, and rates for types 1 to 4. Type 6 is carried only by the insurance row flag set
		' earlier.
		NkyShainKanyuRirekiUpdate("2")
		NkyShainKanyuRirekiUpdate("3")
		NkyShainKanyuRirekiUpdate("4")
		NkyShainKanyuRirekiUpdate("5")

		' 社員料率情報テーブルへの設定
		NkyShainRyoritsuUpdate("1")
		NkyShainRyoritsuUpdate("2")
		NkyShainRyoritsuUpdate("3")
		NkyShainRyoritsuUpdate("4")

		' Returns True whenever it is reached; all the writes above only change the rows.
		Return True

	End Function

	''' <summary>
	''' 社員加入履歴の更新
	''' </summary>
	Private Sub NkyShainKanyuRirekiUpdate(hokenSyubtuParam As String)
		' Writes the page's insured flag and acquisition category back to every history row of the
		' type. A type with no rows changes nothing.
		For i = 0 To NkyShainKanyuRirekiInfo(hokenSyubtuParam).Length - 1

			Dim resultRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
			resultRow = NkyShainKanyuRirekiInfo(hokenSyubtuParam)(i)

			'１．被保険者区分	↑の通りに登録する
			If ("1".Equals(hokenSyubtuParam)) Then
				' As on load, the flag changes only when a radio button is checked. The combo text
				' is trimmed and passed with 1 to the converter.
				If (optKenpoHihokenshaKbn1.Checked) Then
					resultRow.NHihokenshaKbn = True
				End If
				If (optKenpoHihokenshaKbn2.Checked) Then
					resultRow.NHihokenshaKbn = False
				End If

				' コンボボックスの値をセット 健康保険取得区分
				resultRow.NShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKenpoShikakuShutokuKbn.Text.TrimEnd, 1)

			ElseIf ("2".Equals(hokenSyubtuParam)) Then
				' Type 2 takes its insured flag from the health insurance radio pair and converts
				' its combo with SetKbnConv, not SetShikakuShutokuKbnConv.
				If (optKenpoHihokenshaKbn1.Checked) Then
					resultRow.NHihokenshaKbn = True
				End If
				If (optKenpoHihokenshaKbn2.Checked) Then
					resultRow.NHihokenshaKbn = False
				End If
				' コンボボックスの値をセット 介護保険取得区分
				resultRow.NShikakuShutokuKbn = SetKbnConv(cboKaigoShikakuShutokuKbn.Text.TrimEnd, 1)

			ElseIf ("3".Equals(hokenSyubtuParam)) Then
				' Types 3, 4 and 5 each use their own radio pair and SetShikakuShutokuKbnConv with
				' their own combo.
				If (optKounenHihokenshaKbn1.Checked) Then
					resultRow.NHihokenshaKbn = True
				End If
				If (optKounenHihokenshaKbn2.Checked) Then
					resultRow.NHihokenshaKbn = False
				End If
				' コンボボックスの値をセット 厚生年金取得区分
				resultRow.NShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKounenShikakuShutokuKbn.Text.TrimEnd, 1)
			ElseIf ("4".Equals(hokenSyubtuParam)) Then

				If (optKikinHihokenshaKbn1.Checked) Then
					resultRow.NHihokenshaKbn = True
				End If
				If (optKikinHihokenshaKbn2.Checked) Then
					resultRow.NHihokenshaKbn = False
				End If

				' コンボボックスの値をセット 国民年金取得区分
				resultRow.NShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKikinShikakuShutokuKbn.Text.TrimEnd, 1)

			ElseIf ("5".Equals(hokenSyubtuParam)) Then

				If (optKoyouHihokenshaKbn1.Checked) Then
					resultRow.NHihokenshaKbn = True
				End If
				If (optKoyouHihokenshaKbn2.Checked) Then
					resultRow.NHihokenshaKbn = False
				End If

				' コンボボックスの値をセット 雇用保険取得区分
				resultRow.NShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKoyouShikakuShutokuKbn.Text.TrimEnd, 1)

			End If

		Next i

	End Sub
#End Region

End Class
