' Builds one page of the form per row of the employee table, filling the boxes from that row, from
' the first row of the consultation-party table and from the customize object attached to the
' output info. OutputEdit reads three tables from info.Data by fixed names and casts
' info.Customize to NkyKoyoSoshitsuOutputCustomInfo, which supplies the personal-number lookup and
' the submission date parts. For each row the order is fixed: FormOpen, then LayerSet and
' PositionSetting, then every Text and Visible call, then FormClose in a Finally block. Code
' values and era dates are split into single-character boxes, and gender and birth era are shown
' by toggling shape visibility.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 雇用保険被保険者資格喪失届（個人番号）編集クラスです。
''' </summary>
<ClassVersion("11.3.1")> _
Public Class NkyKoyoSoshitsuMyNumberEdit : Inherits EditBase

#Region "定数設定"
	''' <summary>
	''' Form name passed to FormOpen once for every employee row, so each row gets its own page.
	''' </summary>
	Private Const FORMNAME As String = "NkyKoyoSoshitsuMyNumber"

	''' <summary>
	''' Layers are passed to LayerSet as one comma-separated string right after each FormOpen.
	''' </summary>
	Private Const LEIYA As String = "DATA, LABEL, WAKU"

    ''' <summary>
    ''' Keys into info.Data.Tables; the tables are looked up only by these names.
    ''' </summary>
    Private Const M_NKYOUTPUTSTYLE As String = "M_NkyOutputStyle"
    Private Const M_CMMKOMONSAKIINFO As String = "M_CmmKomonsakiInfo"
    Private Const NKYSHAININFOANDNKYSHAINHOKEN As String = "NkyShainInfoANDNkyShainHoken"

    ''' <summary>
    ''' Era numbers that each have a BirthdayGengo shape on the form; every one is hidden at the
    ''' start of each page before the birthday's era is shown.
    ''' </summary>
    Private birthDayEraList As Integer() = {2, 3, 4, 5}

	''' <summary>
	''' Loops over every employee row and writes one page per row; an empty employee table prints
	''' nothing, and only row 0 of the consultation and output-style tables is ever read.
	''' </summary>
	Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)
        ' DirectCast throws InvalidCastException if Customize holds any other type, before any
        ' page is opened.
        Dim outputCustom As NkyKoyoSoshitsuOutputCustomInfo = _
            DirectCast(info.Customize, NkyKoyoSoshitsuOutputCustomInfo)

        Dim strTempHihokenshaSign As String
        Dim strTaishokuHihokenshaSign As String
        ' Records whether FormOpen returned, so Finally calls FormClose only for a form that was
        ' actually opened.
        Dim blnOpenForm As Boolean = False

        ' EditBaseにて設定されたデータテーブル
        Dim dtOutputStyle As DataTable = info.Data.Tables(M_NKYOUTPUTSTYLE)
        Dim row As DataRow

        Dim dtShainInfo As DataTable = info.Data.Tables(NKYSHAININFOANDNKYSHAINHOKEN)
        Dim dtConsultationInfo As DataTable = info.Data.Tables(M_CMMKOMONSAKIINFO)

		Dim dateUtil As New DateUtil()
		Dim dateEra As JapaneseEra

		' Each row has its own Try/Finally with no Catch, so an exception closes that row's form
		' and then leaves the method, and later rows are not printed.
		For index As Integer = 0 To dtShainInfo.Rows.Count - 1
			Try
                strTempHihokenshaSign = String.Empty
                strTaishokuHihokenshaSign = String.Empty
                ' Reset on every pass so a failed FormOpen is not mistaken for the previous row's
                ' open form.
                blnOpenForm = False

                report.FormOpen(FORMNAME, True)
                blnOpenForm = True

                ' レイヤ設定
                report.LayerSet(LEIYA)

                PositionSetting(report, info)

                row = dtShainInfo.Rows(index)

                '被保険者証記号の設定
                strTempHihokenshaSign = NullReplace.NStr(dtShainInfo.Rows(index)("KoyouHihokenshaCode1")) & "    "
                ' The padding spaces let Substring(0, 4) work on a short or empty first part; a
                ' longer value is cut to 4 characters, e.g. "12" becomes "12  ".
                strTempHihokenshaSign = strTempHihokenshaSign.Substring(0, 4)
                strTempHihokenshaSign = strTempHihokenshaSign & NullReplace.NStr(dtShainInfo.Rows(index)("KoyouHihokenshaCode2")) & "      "
                ' Part 2 fills positions 4 to 9; for parts "12" and "34" the result is "12  34
                ' ".
                strTempHihokenshaSign = strTempHihokenshaSign.Substring(0, 10)
                ' Part 3 starts at position 10, and only its first character reaches a box below.
                strTempHihokenshaSign = strTempHihokenshaSign & NullReplace.NStr(dtShainInfo.Rows(index)("KoyouHihokenshaCode3"))

				' Pads the code to 11 characters when part 3 is empty, so Substring(10, 1) stays
				' in range; when the length is already 11 or more the loop runs zero times.
				For intPadding As Integer = 0 To 11 - strTempHihokenshaSign.Length - 1
					strTempHihokenshaSign = strTempHihokenshaSign & " "
				Next

				' Writes one character per box, taking indexes 0 to 10 into fields -01 to -11.
				report.Text("KoyouHihokenshaCode-01", strTempHihokenshaSign.Substring(0, 1))
				report.Text("KoyouHihokenshaCode-02", strTempHihokenshaSign.Substring(1, 1))
				report.Text("KoyouHihokenshaCode-03", strTempHihokenshaSign.Substring(2, 1))
				report.Text("KoyouHihokenshaCode-04", strTempHihokenshaSign.Substring(3, 1))
				report.Text("KoyouHihokenshaCode-05", strTempHihokenshaSign.Substring(4, 1))
				report.Text("KoyouHihokenshaCode-06", strTempHihokenshaSign.Substring(5, 1))
				report.Text("KoyouHihokenshaCode-07", strTempHihokenshaSign.Substring(6, 1))
				report.Text("KoyouHihokenshaCode-08", strTempHihokenshaSign.Substring(7, 1))
				report.Text("KoyouHihokenshaCode-09", strTempHihokenshaSign.Substring(8, 1))
				report.Text("KoyouHihokenshaCode-10", strTempHihokenshaSign.Substring(9, 1))
				report.Text("KoyouHihokenshaCode-11", strTempHihokenshaSign.Substring(10, 1))

                '労災_事業所整理記号の設定
                strTaishokuHihokenshaSign = NullReplace.NStr(dtShainInfo.Rows(index)("RouhoJimushoCode1")) & "    "
                ' Uses the same 4, 6 and 1 character layout as the code above, for the three
                ' RouhoJimushoCode parts.
                strTaishokuHihokenshaSign = strTaishokuHihokenshaSign.Substring(0, 4)
                strTaishokuHihokenshaSign = strTaishokuHihokenshaSign & NullReplace.NStr(dtShainInfo.Rows(index)("RouhoJimushoCode2")) & "      "
                strTaishokuHihokenshaSign = strTaishokuHihokenshaSign.Substring(0, 10)
                strTaishokuHihokenshaSign = strTaishokuHihokenshaSign & NullReplace.NStr(dtShainInfo.Rows(index)("RouhoJimushoCode3"))

				' Same padding rule as above, so boxes -01 to -11 always have a character.
				For intPadding As Integer = 0 To 11 - strTaishokuHihokenshaSign.Length - 1
					strTaishokuHihokenshaSign = strTaishokuHihokenshaSign & " "
				Next

				report.Text("RouhoJimushoCode-01", strTaishokuHihokenshaSign.Substring(0, 1))
				report.Text("RouhoJimushoCode-02", strTaishokuHihokenshaSign.Substring(1, 1))
				report.Text("RouhoJimushoCode-03", strTaishokuHihokenshaSign.Substring(2, 1))
				report.Text("RouhoJimushoCode-04", strTaishokuHihokenshaSign.Substring(3, 1))
				report.Text("RouhoJimushoCode-05", strTaishokuHihokenshaSign.Substring(4, 1))
				report.Text("RouhoJimushoCode-06", strTaishokuHihokenshaSign.Substring(5, 1))
				report.Text("RouhoJimushoCode-07", strTaishokuHihokenshaSign.Substring(6, 1))
				report.Text("RouhoJimushoCode-08", strTaishokuHihokenshaSign.Substring(7, 1))
				report.Text("RouhoJimushoCode-09", strTaishokuHihokenshaSign.Substring(8, 1))
				report.Text("RouhoJimushoCode-10", strTaishokuHihokenshaSign.Substring(9, 1))
				report.Text("RouhoJimushoCode-11", strTaishokuHihokenshaSign.Substring(10, 1))

                '
                '被保険者資格取得年月日
                '
                If DBNull.Value IsNot dtShainInfo.Rows(index)("KoyouShutokuYmd") Then
                    ' The era number goes to box -00, and year, month and day each fill two boxes
                    ' with a leading zero below 10, e.g. year 5 writes "0" and "5", and month 12
                    ' writes "1" and "2".
                    dateEra = dateUtil.ToJapaneseEra(CDate(dtShainInfo.Rows(index)("KoyouShutokuYmd")))
                    report.Text("KoyouShutokuYmd-00", dateEra.EraNumber)
                    If 10 <= dateEra.Year Then
                        report.Text("KoyouShutokuYmd-01", NullReplace.NStr(dateEra.Year).Substring(0, 1))
                        report.Text("KoyouShutokuYmd-02", NullReplace.NStr(dateEra.Year).Substring(1, 1))

                    Else
                        report.Text("KoyouShutokuYmd-01", "0")
                        report.Text("KoyouShutokuYmd-02", NullReplace.NStr(dateEra.Year))
                    End If
                    If 10 <= dateEra.Month Then
                        report.Text("KoyouShutokuYmd-03", NullReplace.NStr(dateEra.Month).Substring(0, 1))
                        report.Text("KoyouShutokuYmd-04", NullReplace.NStr(dateEra.Month).Substring(1, 1))
                    Else
                        report.Text("KoyouShutokuYmd-03", "0")
                        report.Text("KoyouShutokuYmd-04", NullReplace.NStr(dateEra.Month))
                    End If
                    If 10 <= dateEra.Day Then
                        report.Text("KoyouShutokuYmd-05", NullReplace.NStr(dateEra.Day).Substring(0, 1))
                        report.Text("KoyouShutokuYmd-06", NullReplace.NStr(dateEra.Day).Substring(1, 1))
                    Else
                        report.Text("KoyouShutokuYmd-05", "0")
                        report.Text("KoyouShutokuYmd-06", NullReplace.NStr(dateEra.Day))
                    End If

                End If

                '被保険者資格喪失年月日
                If DBNull.Value IsNot dtShainInfo.Rows(index)("TaishokuYmd") Then
                    ' TaishokuYmd takes priority; KoyouSoshitsuYmd is printed into the same
                    ' TaishokuYmd boxes only when TaishokuYmd is DBNull, and when both are DBNull
                    ' the boxes stay blank.
                    dateEra = dateUtil.ToJapaneseEra(CDate(dtShainInfo.Rows(index)("TaishokuYmd")))
                    report.Text("TaishokuYmd-00", dateEra.EraNumber)
                    If 10 <= dateEra.Year Then
                        report.Text("TaishokuYmd-01", NullReplace.NStr(dateEra.Year).Substring(0, 1))
                        report.Text("TaishokuYmd-02", NullReplace.NStr(dateEra.Year).Substring(1, 1))
                    Else
                        report.Text("TaishokuYmd-01", "0")
                        report.Text("TaishokuYmd-02", NullReplace.NStr(dateEra.Year))
                    End If
                    If 10 <= dateEra.Month Then
                        report.Text("TaishokuYmd-03", NullReplace.NStr(dateEra.Month).Substring(0, 1))
                        report.Text("TaishokuYmd-04", NullReplace.NStr(dateEra.Month).Substring(1, 1))
                    Else
                        report.Text("TaishokuYmd-03", "0")
                        report.Text("TaishokuYmd-04", NullReplace.NStr(dateEra.Month))
                    End If
                    If 10 <= dateEra.Day Then
                        report.Text("TaishokuYmd-05", NullReplace.NStr(dateEra.Day).Substring(0, 1))
                        report.Text("TaishokuYmd-06", NullReplace.NStr(dateEra.Day).Substring(1, 1))
                    Else
                        report.Text("TaishokuYmd-05", "0")
                        report.Text("TaishokuYmd-06", NullReplace.NStr(dateEra.Day))
                    End If

				ElseIf DBNull.Value IsNot dtShainInfo.Rows(index)("KoyouSoshitsuYmd") Then
					' Fallback date, split into boxes by exactly the same digit rules as the
					' branch above.
					dateEra = dateUtil.ToJapaneseEra(CDate(dtShainInfo.Rows(index)("KoyouSoshitsuYmd")))
					report.Text("TaishokuYmd-00", dateEra.EraNumber)
					If 10 <= dateEra.Year Then
						report.Text("TaishokuYmd-01", NullReplace.NStr(dateEra.Year).Substring(0, 1))
						report.Text("TaishokuYmd-02", NullReplace.NStr(dateEra.Year).Substring(1, 1))
					Else
						report.Text("TaishokuYmd-01", "0")
						report.Text("TaishokuYmd-02", NullReplace.NStr(dateEra.Year))
					End If
					If 10 <= dateEra.Month Then
						report.Text("TaishokuYmd-03", NullReplace.NStr(dateEra.Month).Substring(0, 1))
						report.Text("TaishokuYmd-04", NullReplace.NStr(dateEra.Month).Substring(1, 1))
					Else
						report.Text("TaishokuYmd-03", "0")
						report.Text("TaishokuYmd-04", NullReplace.NStr(dateEra.Month))
					End If
					If 10 <= dateEra.Day Then
						report.Text("TaishokuYmd-05", NullReplace.NStr(dateEra.Day).Substring(0, 1))
						report.Text("TaishokuYmd-06", NullReplace.NStr(dateEra.Day).Substring(1, 1))
					Else
						report.Text("TaishokuYmd-05", "0")
						report.Text("TaishokuYmd-06", NullReplace.NStr(dateEra.Day))
					End If
				End If

				'離職票交付希望は常に「1」で出力
				report.Text("RishokuHyoKohuKibo", "1")

                ' Looks up the personal number in MyNumberList by this ID; when the key is absent,
                ' the MyNumberID field is left unwritten.
                Dim shainMyNumberID As Integer = NullReplace.NInt(row("ShainMyNumberID"))
                If outputCustom.MyNumberList.ContainsKey(shainMyNumberID) Then
                    report.Text("MyNumberID", outputCustom.MyNumberList(shainMyNumberID))
				End If

				'フリガナ
				report.Text("ShainFurigana", NullReplace.NStr(dtShainInfo.Rows(index)("ShainNameFurigana")))

				'被保険者名
				report.Text("ShainName", Framework.Library.Strings.MidB2(NullReplace.NStr(dtShainInfo.Rows(index)("ShainName")), 1, 30).Value)

				'性別
				If "0".Equals(NullReplace.NStr(dtShainInfo.Rows(index)("Seibetsu"))) Then
					' A value of "0" shows SeibetsuOtoko and "1" shows SeibetsuOna; any other
					' value hides both shapes.
					report.Visible("SeibetsuOna", False)
					report.Visible("SeibetsuOtoko", True)
				ElseIf "1".Equals(NullReplace.NStr(dtShainInfo.Rows(index)("Seibetsu"))) Then
					report.Visible("SeibetsuOna", True)
					report.Visible("SeibetsuOtoko", False)
				Else
					report.Visible("SeibetsuOna", False)
					report.Visible("SeibetsuOtoko", False)
				End If

				'生年月日
                ' まず全てOFFにする
                For Each era As Integer In birthDayEraList
                    ' Hides every listed era shape first, so that at most the birthday's era is
                    ' visible and a DBNull birthday leaves all of them hidden.
                    report.Visible(String.Format("BirthdayGengo{0}", era), False)
                Next

				If DBNull.Value IsNot dtShainInfo.Rows(index)("Birthday") Then
					' The era shape is chosen from ToJapaneseEra, while the year, month and day
					' texts come from NkyReportCommon.CreateDateStringYmd with the "y", "m" and
					' "d" parts.
					Dim birthDay As Date = CDate(dtShainInfo.Rows(index)("Birthday"))
					Dim japaneseEraBirthDay As JapaneseEra = dateUtil.ToJapaneseEra(birthDay)
                    ' 生年月日の元号を表示する
                    report.Visible(String.Format("BirthdayGengo{0}", japaneseEraBirthDay.EraNumber), True)

					report.Text("BirthdayYear", NkyReportCommon.CreateDateStringYmd(birthDay, "y", False))
					report.Text("BirthdayMonth", NkyReportCommon.CreateDateStringYmd(birthDay, "m", False))
					report.Text("BirthdayDay", NkyReportCommon.CreateDateStringYmd(birthDay, "d", False))
				End If

				'事業所所在地
				report.Text("ShainZigyoshoShozaiti", "〒" & NullReplace.NStr(dtShainInfo.Rows(index)("ZipCode")) & vbCrLf & NullReplace.NStr(dtShainInfo.Rows(index)("Address1")) & " " & NullReplace.NStr(dtShainInfo.Rows(index)("Address2")))

				'郵便番号・事業所所在地・事業所名称・電話の出力
				If 0 < dtConsultationInfo.Rows.Count Then
					' The two branches write the same name, postal code, address and phone fields
					' and differ only in ZigyoshoName. When HojinKojinKbn is true it gets
					' DaihyoshaName alone; otherwise it gets KomonsakiName and DaihyoshaName on
					' two lines.
					If NullReplace.NBool(dtConsultationInfo.Rows(0)("HojinKojinKbn")) Then
						report.Text("JimushoName", NullReplace.NStr(dtConsultationInfo.Rows(0)("KomonsakiName")))
						report.Text("Yubin", NullReplace.NStr(dtConsultationInfo.Rows(0)("ZipCode")))
						report.Text("ZigyoshoShozaiti", NullReplace.NStr(dtConsultationInfo.Rows(0)("Address1")) & NullReplace.NStr(dtConsultationInfo.Rows(0)("Address2")))
						' String.Equals(Object) matches only when the stored OutputStyleKbn is the
						' string "1"; an empty style table skips ZigyoshoName.
						If 0 < dtOutputStyle.Rows.Count AndAlso "1".Equals(dtOutputStyle.Rows(0)("OutputStyleKbn")) Then
							report.Text("ZigyoshoName", NullReplace.NStr(dtConsultationInfo.Rows(0)("DaihyoshaName")))
						End If
						report.Text("ZigyoshoTel", NullReplace.NStr(dtConsultationInfo.Rows(0)("Tel1")))
					Else
						report.Text("JimushoName", NullReplace.NStr(dtConsultationInfo.Rows(0)("KomonsakiName")))
						report.Text("Yubin", NullReplace.NStr(dtConsultationInfo.Rows(0)("ZipCode")))
						report.Text("ZigyoshoShozaiti", NullReplace.NStr(dtConsultationInfo.Rows(0)("Address1")) & NullReplace.NStr(dtConsultationInfo.Rows(0)("Address2")))
						' Same output-style test as the other branch, with both names joined by
						' vbCrLf.
						If 0 < dtOutputStyle.Rows.Count AndAlso "1".Equals(dtOutputStyle.Rows(0)("OutputStyleKbn")) Then
							report.Text("ZigyoshoName", NullReplace.NStr(dtConsultationInfo.Rows(0)("KomonsakiName")) & vbCrLf & NullReplace.NStr(dtConsultationInfo.Rows(0)("DaihyoshaName")))
						End If
						report.Text("ZigyoshoTel", NullReplace.NStr(dtConsultationInfo.Rows(0)("Tel1")))
					End If
				End If

                '委任日付（元号）
                report.Text("Era", outputCustom.TeishutsuBiEra)
                '委任日付（年）
                If (outputCustom.TeishutsuBiYear = "1") Then
                    ' A year of "1" prints "元" instead of the digit; other years are right-aligned
                    ' to width 2 by {0,2}, e.g. "5" becomes " 5".
                    report.Text("Year", "元")
                Else
                    report.Text("Year", String.Format("{0,2}", outputCustom.TeishutsuBiYear))
                End If
                '委任日付（月）
                report.Text("Month", String.Format("{0,2}", outputCustom.TeishutsuBiMonth))
                '委任日付（日）
                report.Text("Day", String.Format("{0,2}", outputCustom.TeishutsuBiDay))

            Finally
				' Runs on both success and exception, but is skipped when FormOpen itself failed.
				If blnOpenForm Then
					report.FormClose()
				End If

			End Try


		Next

	End Sub


#End Region

End Class
