' Fills one page of the NkyRishoku form for each row of NkyRishokuOutputTbl. OutputEdit copies the
' input tables into fields. For each row index it then opens the form, sets layers and positions,
' prints the employee and employer header through NkyNkyRishokuEditTitleFooter, and hands the
' matching TotalShikyutab table to setdate. setdate walks that table's rows month by month
' backward from the day after retirement. It uses the four Edit helpers to print each period's
' start and end, and they return the dates it needs for the day counts.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.47")>
Public Class NkyRishokuEdit
    Inherits Jalnorex.Ixvorio.Framework.Report.Engine.EditBase

    Private Const FORM_NAME As String = "NkyRishoku"


    ''' <summary>
    ''' レイヤー定義
    ''' </summary>
    ''' <remarks></remarks>
    Private Const LEIYA As String = "DATA, LABEL, WAKU"

    ''' <summary>
    ''' 0定数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_ZERO As String = "0"
    ''' <summary>
    ''' 定数（スペース）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const SPACE As String = " "
    ''' <summary>
    ''' These copies are filled at the start of OutputEdit and read by the helper methods by row
    ''' index, so the helpers must run only after that assignment.
    ''' </summary>
    Private printCmmKomonsakiInfo As New DataTable
    Private printNkyOutputStyleData As New DataTable
    Private printKoyoShutokuOutputTbl As New DataTable
    Private printtbl As New DataTable
    Private teishutsu As DateTime
    Public Overrides Sub OutputEdit(
        ByVal Report As Jalnorex.Ixvorio.Framework.Report.Engine.EngineBase,
        ByVal info As Jalnorex.Ixvorio.Framework.Report.Engine.OutputInfoItem)

        printCmmKomonsakiInfo = info.Data.Tables("M_CmmKomonsakiInfo").Copy
        printNkyOutputStyleData = info.Data.Tables("M_NkyOutputStyle").Copy
        printKoyoShutokuOutputTbl = info.Data.Tables("NkyRishokuOutputTbl").Copy
        Dim du As New DateUtil

        Dim opened As Boolean
        Dim intRowcount As Integer = printKoyoShutokuOutputTbl.Rows.Count

        ' When NkyRishokuOutputTbl has no rows, no form is opened.
        For rowindex As Integer = 0 To intRowcount - 1
            Try
                opened = False
                ' フォームのオープン(部制、事業所毎)
                Report.FormOpen(FORM_NAME, True)
                ' opened is set only after FormOpen succeeds and is cleared right after the normal
                ' FormClose. The Finally block therefore closes the form only when an exception
                ' left it open, and never closes it twice.
                opened = True

                '明細レイヤー設定
                Report.LayerSet(LEIYA)

                ' ポジションの設定
                PositionSetting(Report, info)

                ' フッダーヘッダー印字
                Me.NkyNkyRishokuEditTitleFooter(Report, rowindex)

                ' 明細印字
                Dim strTable As String

                ' Each output row has its own detail table named by its index; row 2 reads
                ' TotalShikyutab2.
                strTable = "TotalShikyutab" & NullReplace.NStr(rowindex)

                printtbl = info.Data.Tables(strTable).Copy()

                'テーブル毎の日付設定
                Me.setdate(Report, rowindex, printtbl)

                ' 帳票を閉じる
                Report.FormClose()
                opened = False
            Finally
                ' エラー時の対応
                If opened Then
                    ' エラー発生でもFormCloseする
                    Report.FormClose()
                End If
            End Try
        Next
        printCmmKomonsakiInfo.Dispose()
        printNkyOutputStyleData.Dispose()
        printKoyoShutokuOutputTbl.Dispose()
        printtbl.Dispose()
    End Sub

    Private Sub NkyNkyRishokuEditTitleFooter(ByVal Report As Jalnorex.Ixvorio.Framework.Report.Engine.EngineBase, ByVal i As Integer)
        Dim du As DateUtil
        Dim japanese As JapaneseEra
        ' 被保険者番号
        Dim Code1 As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("KoyouHihokenshaCode1B")).TrimEnd
        Dim Code2 As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("KoyouHihokenshaCode2B")).TrimEnd
        Dim Code3 As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("KoyouHihokenshaCode3B")).TrimEnd
        Report.Text("KoyouHihokenshaCode-01", Code1)
        Report.Text("KoyouHihokenshaCode-02", Code2)
        Report.Text("KoyouHihokenshaCode-03", Code3)

        ' 労働基準監督署コード
        Dim smCode1 As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("RouhoJimushoCode1E")).TrimEnd
        Dim smCode2 As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("RouhoJimushoCode2E")).TrimEnd
        Dim smCode3 As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("RouhoJimushoCode3E")).TrimEnd
        Report.Text("RouhoJimushoCode-01", smCode1)
        Report.Text("RouhoJimushoCode-02", smCode2)
        Report.Text("RouhoJimushoCode-03", smCode3)

        ' ShainNameA is cut with MidB2 from position 1 for 30, the same cut used for
        ' TesyutsuShainName below.
        Report.Text("ShainName", Framework.Library.Strings.MidB2(NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("ShainNameA")).TrimEnd, 1, 30).Value)
        Report.Text("ShainNameFurigana", NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("ShainNameFuriganaA")).TrimEnd)

        '退職日の設定
        du = New DateUtil
        ' TaishokuYmdA is converted with CDate, so this row must carry a date. The era and year
        ' come from CreateDateStringYmd, with the first year shown as 元. The month and day are
        ' padded with spaces to two characters.
        Dim dateytmp As DateTime = CDate(printKoyoShutokuOutputTbl.Rows(i)("TaishokuYmdA"))
        Report.Text("TaishokuYmdG", NkyReportCommon.CreateDateStringYmd(dateytmp, "g"))
        Report.Text("TaishokuYmdY", NkyReportCommon.CreateDateStringYmd(dateytmp, "y"))
        japanese = du.ToJapaneseEra(CType(printKoyoShutokuOutputTbl.Rows(i)("TaishokuYmdA"), DateTime))
        Report.Text("TaishokuYmdM", japanese.Month.ToString.PadLeft(2))
        Report.Text("TaishokuYmdD", japanese.Day.ToString.PadLeft(2))


        ' 郵便番号の設定
        Dim strPost As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("ZipCodeA")).TrimEnd()
        Report.Text("ZipCode", strPost)

        Report.Text("RisyokusyaAddress1", NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("Address1A")).TrimEnd)
        Report.Text("RisyokusyaAddress2", NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("Address2A")).TrimEnd)

        ' 電話番号の設定
        Dim strTel As String = NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("TelA")).TrimEnd
        ' Up to three hyphen-separated parts are printed, and any field without a part is not set.
        ' "11-22-33" fills all three, while a number with no hyphen fills only RisyokusyaTel1.
        Dim arrTel() As String = strTel.Split("-"c)
        If arrTel.Length >= 1 Then
            Report.Text("RisyokusyaTel1", arrTel(0))
        End If
        If arrTel.Length >= 2 Then
            Report.Text("RisyokusyaTel2", arrTel(1))
        End If
        If arrTel.Length >= 3 Then
            Report.Text("RisyokusyaTel3", arrTel(2))
        End If


        ' 雇用保険適用事業所の名称を設定
        Report.Text("KomonsakiName", NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("KomonsakiName")).TrimEnd)

        Report.Text("Address1", NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address1")).TrimEnd)
        Report.Text("Address2", NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address2")).TrimEnd)
        Report.Text("Tel1", NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Tel1")).TrimEnd)
        Report.Text("JigyousyuAddress1", NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("DaihyoshaAddress1")).TrimEnd)
        Report.Text("JigyousyuAddress2", NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("DaihyoshaAddress2")).TrimEnd)
        ' DaihyoshaName and TesyutsuShainName are printed only when a style row has
        ' OutputStyleCode "015" and OutputStyleKbn "1". Without such a row those fields are not
        ' set.
        For rk As Integer = 0 To printNkyOutputStyleData.Rows.Count - 1

            If "015".Equals(NullReplace.NStr(printNkyOutputStyleData.Rows(rk)("OutputStyleCode")).TrimEnd) = True Then

                If "1".Equals(NullReplace.NStr(printNkyOutputStyleData.Rows(rk)("OutputStyleKbn")).TrimEnd) = True Then
                    Report.Text("DaihyoshaName", NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("DaihyoshaName")).TrimEnd)
                    Report.Text("TesyutsuShainName", Framework.Library.Strings.MidB2(NullReplace.NStr(printKoyoShutokuOutputTbl.Rows(i)("ShainNameA")).TrimEnd, 1, 30).Value)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' 日付印字
    ''' </summary>
    ''' <param name="Report">出力対象帳票(Excel出力の場合ExcelCreatorとの互換クラス)</param>
    ''' <param name="objectindex">明細行</param>
    ''' <param name="objecttbl">被保険者全体を示したCollection</param>
    ''' <remarks></remarks>
    Private Sub setdate(ByVal Report As Jalnorex.Ixvorio.Framework.Report.Engine.EngineBase, objectindex As Integer, ByVal objecttbl As DataTable)
        Dim spanvalue As TimeSpan
        Dim spanvalue2 As TimeSpan
        Dim objecttan As DateTime
        ' objecttan is the day after retirement. It is printed as YokujitsuM/D and serves as the
        ' end reference for the first row's day counts.
        If Not printKoyoShutokuOutputTbl.Rows(objectindex)("TaishokuYmdA") Is DBNull.Value Then
            objecttan = CDate(printKoyoShutokuOutputTbl.Rows(objectindex)("TaishokuYmdA"))
            objecttan = objecttan.AddDays(1.0)
            Report.Text("YokujitsuM", objecttan.Month.ToString.PadLeft(2))
            Report.Text("YokujitsuD", objecttan.Day.ToString.PadLeft(2))
        End If
        Dim m As Integer = 0
        Dim x As Integer = 0
        Dim ddutil As New DateUtil
        Dim retyymd As DateTime
        Dim kt1ymd As DateTime
        Dim kt2ymd As DateTime
        Dim ktretymd As DateTime
        Dim ktnextymd As DateTime
        Dim taishokuymd As DateTime = CDate(printKoyoShutokuOutputTbl.Rows(objectindex)("TaishokuYmdA"))
        Dim simen As Integer = NullReplace.NInt(printKoyoShutokuOutputTbl.Rows(objectindex)("KyuyoShimebiC"))
        If simen = 0 Then simen = 31 '給与締日が設定されていない場合、月末を締日とする
        ' x shifts the pay-period months relative to the calculation periods. Retirement after the
        ' closing day, but not on a month's last day, gives -1. Retirement on a month's last day
        ' that is on or before the closing day gives 1; otherwise x stays 0. With simen 20 and
        ' retirement on the 25th, x is -1; with simen 31 and retirement on the 30th of a 30-day
        ' month, x is 1.
        If taishokuymd.Day > simen Then
            If taishokuymd.AddDays(1.0).Day <> 1 Then
                x = -1
            End If
        End If
        If taishokuymd.AddDays(1.0).Day = 1 Then
            If taishokuymd.Day <= simen Then
                x = 1
            End If
        End If
        ' From here on, taishokuymd holds the day after retirement, which anchors every period.
        taishokuymd = taishokuymd.AddDays(1.0)
        ' Each detail row is one month counted backward. m is the print slot and the month offset,
        ' and x, already shifted above, rises with it.
        For i As Integer = 0 To objecttbl.Rows.Count - 1
            m = m + 1
            x = x + 1
            ' kt2ymd is the period start, which is the anchor moved back m months. ktnextymd is
            ' the pay-period start, which is the day after the closing day in the month x months
            ' back.
            kt2ymd = Me.EditTaishokuYmdFrom(Report, taishokuymd, m)
            ktnextymd = CDate(Me.EditKyuyoShimebiFrom(Report, taishokuymd, x, m, simen))

            ' From the second row on, the period ends the day before the previous row's start, and
            ' the pay period ends on the closing day x-1 months back. Subtracting the start minus
            ' one day gives an inclusive day count. With simen 20 and retirement on the 25th of
            ' month N, row 2 has x 1. Its pay period runs from the 21st of month N-1 to the 20th
            ' of month N, so the count is the number of days in month N-1.
            If m <> 1 Then
                ktretymd = Me.EditTaishokuYmdTo(Report, retyymd, m)
                kt1ymd = CDate(Me.EditKyuyoShimebiTo(Report, taishokuymd, x, m, simen))
                spanvalue = ktretymd.Subtract(kt2ymd.AddDays(-1.0))
                spanvalue2 = kt1ymd.Subtract(ktnextymd.AddDays(-1.0))
                Report.Text("KikanSanteiKisoDays-" & m.ToString.PadLeft(2, "0"c), spanvalue.Days.ToString)
                Report.Text("ShiharaiKikanKisoDays-" & m.ToString.PadLeft(2, "0"c), spanvalue2.Days.ToString)
            Else
                ' The first row prints no end dates, and both of its counts run up to the
                ' retirement day itself. With simen 20 and retirement on the 25th, the pay period
                ' starts on the 21st and the count is 5.
                spanvalue = objecttan.Subtract(kt2ymd)
                spanvalue2 = objecttan.AddDays(1.0).Subtract(ktnextymd.AddDays(1.0))
                Report.Text("KikanSanteiKisoDays-" & "0" & m, spanvalue.Days.ToString)
                Report.Text("ShiharaiKikanKisoDays-" & "0" & m, spanvalue2.Days.ToString)
            End If


            ' Only positive totals, read through NInt, are formatted; zero or empty values print
            ' as a blank field.
            If NullReplace.NInt(objecttbl.Rows(i)("TotalShikyu")) > 0 Then
                Report.Text("TotalShikyuA-" & m.ToString.PadLeft(2, "0"c), Me.editMoney(NullReplace.NStr(objecttbl.Rows(i)("TotalShikyu"))))
            Else
                Report.Text("TotalShikyuA-" & m.ToString.PadLeft(2, "0"c), "")
            End If

            ' Keeping this start lets the next row end its period on the day before it, so the
            ' periods join without gaps.
            retyymd = kt2ymd

        Next
    End Sub
    ''' <summary>
    ''' Moves the anchor back cot months and prints that day as the period start. AddMonths clamps
    ''' to the month's last day when needed, so the 31st moved back into a 30-day month becomes the
    ''' 30th.
    ''' </summary>
    Private Function EditTaishokuYmdFrom(ByVal Report As Engine.EngineBase, ByVal TeishutsuBi As DateTime, ByVal cot As Integer) As DateTime
        Dim du As New DateUtil
        Dim kt As DateTime
        kt = TeishutsuBi.AddMonths(-cot)
        Dim kyw As JapaneseEra
        kyw = du.ToJapaneseEra(kt)
        Report.Text("KikanSanteiKaishiM-" & cot.ToString.PadLeft(2, "0"c), kyw.Month.ToString.PadLeft(2))
        Report.Text("KikanSanteiKaishiD-" & cot.ToString.PadLeft(2, "0"c), kyw.Day.ToString.PadLeft(2))
        Return kt
    End Function
    ''' <summary>
    ''' Prints and returns the day before the given start, which setdate uses as the previous
    ''' period's end.
    ''' </summary>
    Private Function EditTaishokuYmdTo(ByVal Report As Engine.EngineBase, ByVal TeishutsuBi As DateTime, ByVal cot As Integer) As DateTime
        Dim du As New DateUtil
        Dim kt As DateTime
        kt = TeishutsuBi.AddDays(-1)
        Dim kyw As JapaneseEra
        kyw = du.ToJapaneseEra(kt)
        Report.Text("KikanSanteiSyuryoM-" & cot.ToString.PadLeft(2, "0"c), kyw.Month.ToString.PadLeft(2))
        Report.Text("KikanSanteiSyuryoD-" & cot.ToString.PadLeft(2, "0"c), kyw.Day.ToString.PadLeft(2))
        Return kt

    End Function

    ''' <summary>
    ''' 給与支払期間着手日印字
    ''' </summary>
    ''' <param name="Report">出力対象帳票(Excel出力の場合ExcelCreatorとの互換クラス)</param>
    ''' <param name="TeishutsuBi">提出日</param>
    ''' <param name="kyuyoCot">給与支払期間の回数</param>
    ''' <param name="cot">期間印字回数</param>
    ''' <param name="simen">締め</param>
    ''' <remarks></remarks>
    Private Function EditKyuyoShimebiFrom(ByVal Report As Engine.EngineBase, ByVal TeishutsuBi As DateTime, ByVal kyuyoCot As Integer, ByVal cot As Integer, ByVal simen As Integer) As String
        Dim du As New DateUtil
        Dim kt As DateTime
        ' Goes back kyuyoCot months and takes that month's closing day, using the day range's Max
        ' when simen is 0 or not below Max. It then moves one day forward to get the pay-period
        ' start. simen 20 gives the 21st, and simen 31 in a 30-day month gives the 1st of the next
        ' month. The date comes back as a string that setdate reads with CDate.
        kt = TeishutsuBi.AddMonths(-kyuyoCot)
        Dim kyw As JapaneseEra
        kyw = du.ToJapaneseEra(kt)
        Dim sy As New DateUtil
        Dim vr As DateUtil.ValueRange
        vr = sy.GetDayRange(kyw.Era, kyw.Year, kyw.Month)
        If simen = 0 Then
            simen = vr.Max
        End If
        If vr.Max <= simen Then
            kt = CDate(NullReplace.NStr(kt.Year) & "/" & kt.Month.ToString.PadLeft(2) & "/" & vr.Max.ToString)
            kt = kt.AddDays(1.0)
        Else
            kt = CDate(NullReplace.NStr(kt.Year) & "/" & kt.Month.ToString.PadLeft(2) & "/" & simen.ToString)
            kt = kt.AddDays(1.0)
        End If
        kyw = du.ToJapaneseEra(kt)

        Report.Text("ShihariKikanKaishiM-" & cot.ToString.PadLeft(2, "0"c), kyw.Month.ToString.PadLeft(2))
        Report.Text("ShihariKikanKaishiD-" & cot.ToString.PadLeft(2, "0"c), kyw.Day.ToString.PadLeft(2))
        Return kt.Year.ToString & "/" & kt.Month.ToString.PadLeft(2) & "/" & kt.Day.ToString.PadLeft(2)
    End Function
    ''' <summary>
    ''' 給与支払期間終了日印字
    ''' </summary>
    ''' <param name="Report">出力対象帳票(Excel出力の場合ExcelCreatorとの互換クラス)</param>
    ''' <param name="TeishutsuBi">提出日</param>
    ''' <param name="kyuyoCot">給与支払期間の回数</param>
    ''' <param name="cot">期間印字回数</param>
    ''' <param name="simen">締め</param>
    ''' <remarks></remarks>
    Private Function EditKyuyoShimebiTo(ByVal Report As Engine.EngineBase, ByVal TeishutsuBi As DateTime, ByVal kyuyoCot As Integer, ByVal cot As Integer, ByVal simen As Integer) As String
        Dim du As New DateUtil
        Dim kt As DateTime
        ' Goes back one month fewer than EditKyuyoShimebiFrom for the same kyuyoCot and returns
        ' that month's closing day itself. From and To for one row therefore bracket a single pay
        ' period.
        kt = TeishutsuBi.AddMonths(-(kyuyoCot - 1))
        Dim tmpymd As String
        Dim kyw As JapaneseEra
        kyw = du.ToJapaneseEra(kt)
        Dim sy As New DateUtil
        Dim vr As DateUtil.ValueRange
        vr = sy.GetDayRange(kyw.Era, kyw.Year, kyw.Month)
        If vr.Max <= simen Then
            kt = CDate(NullReplace.NStr(kt.Year) & "/" & kt.Month.ToString.PadLeft(2) & "/" & vr.Max.ToString)
        Else
            kt = CDate(NullReplace.NStr(kt.Year) & "/" & kt.Month.ToString.PadLeft(2) & "/" & simen.ToString)
        End If
        tmpymd = simen.ToString.PadLeft(2)
        kyw = du.ToJapaneseEra(kt)
        Report.Text("ShihariKikanSyuryoM-" & cot.ToString.PadLeft(2, "0"c), kyw.Month.ToString.PadLeft(2))
        Report.Text("ShihariKikanSyuryoD-" & cot.ToString.PadLeft(2, "0"c), kt.Day.ToString.PadLeft(2))
        Return kt.Year.ToString & "/" & kt.Month.ToString.PadLeft(2) & "/" & kt.Day.ToString.PadLeft(2)
    End Function
    Private Function editMoney(ByVal money As String) As String
        If money Is Nothing Then
            Return String.Empty
        End If

        ' NDec converts the text, and the pattern adds thousands separators; for example, 1234567
        ' becomes "1,234,567".
        Return Format(Framework.Library.NullReplace.NDec(money), "##,###,##0")
    End Function
End Class
