' Prints one employee information form per row of the ShainInfoTbl table passed in the output
' info, filling fixed form fields through the report engine. OutputEdit parses the applicable date
' from info.Customize, merges the employee table into printData and imports the first row of the
' second table into basicInfo. It then opens, fills and closes one form per row, and setPart does
' the filling for the row index it is given. setPart reads both printData and basicInfo, so
' OutputEdit must load them before the loop starts, and it turns stored codes into printed labels,
' several of which depend on the client's starting fiscal year. Dates are printed through
' ToStringWithJpnCalendar, which rewrites era, year, month and day tokens in a format string.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員情報の帳票クラスです。
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.3.1")>
Public Class NkyShainInfoEdit
    Inherits EditBase

    ''' <summary>
    ''' 帳票ＩＤです。
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FORMNAME As String = "NkyShainInfo"

    ''' <summary>配偶者有り無し（無し）</summary>
    Private Const HAI_KUBUN_NAME_0 As String = "無し"

    ''' <summary>配偶者有り無し（有り）</summary>
    Private Const HAI_KUBUN_NAME_1 As String = "あり"

    ''' <summary>配偶者控除対象非控除対象（非控除対象）</summary>
    Private Const HAIKOJO_KUBUN_NAME_0 As String = "非控除対象配偶者"

    ''' <summary>配偶者控除対象非控除対象（控除対象）</summary>
    Private Const HAIKOJO_KUBUN_NAME_1 As String = "控除対象配偶者"

    ''' <summary>徴収の区分（非徴収）</summary>
    Private Const KENSHA_KUBUN_NAME_0 As String = "非徴収"

    ''' <summary>徴収の区分（徴収）</summary>
    Private Const KENSHA_KUBUN_NAME_1 As String = "徴収"

    ''' <summary>徴収の区分（非徴収(免除)）</summary>
    Private Const KENSHA_KUBUN_NAME_2 As String = "非徴収（免除）"

    ''' <summary>徴収の区分（非徴収(喪失)）</summary>
    Private Const KENSHA_KUBUN_NAME_3 As String = "非徴収（喪失）"

    ''' <summary>有給付与区分（有給なし）</summary>
    Private Const KYUFUYO_KUBUN_NAME_0 As String = "有休なし"

    ''' <summary>有給付与区分（有給あり）</summary>
    Private Const KYUFUYO_KUBUN_NAME_1 As String = "有休あり"

    ''' <summary>月</summary>
    Private Const GETSU_NAME As String = "月"

    ''' <summary>年</summary>
    Private Const NEN_NAME As String = "年"

    ''' <summary>日</summary>
    Private Const HI_NAME As String = "日"

    ''' <summary>ヶ月</summary>
    Private Const GOGETSU_NAME As String = "ヶ月"

    ''' <summary>True</summary>
    Private Const STR_TRUE As String = "True"

    ''' <summary>False</summary>
    Private Const STR_FALSE As String = "False"

    ''' <summary>支給区分_別支給</summary>
    Private Const SHIKYU_KBN_0 As String = "0"

    ''' <summary>支給区分_給与による支給</summary>
    Private Const SHIKYU_KBN_1 As String = "1"

    ''' <summary>支給区分_別支給</summary>
    Private Const SHIKYU_KBN_NAME_0 As String = "別支給"

    ''' <summary>支給区分_給与による支給</summary>
    Private Const SHIKYU_KBN_NAME_1 As String = "給与による支給"

    ''' <summary>日付書式(yyyyMMdd)</summary>
    Private Const STR_FORMATYMD = "yyyyMMdd"

    ''' <summary>日付書式(yyyy)</summary>
    Private Const STR_FORMATYYYY = "yyyy"

    ''' <summary>配偶者控除対象非控除対象（非控除対象）</summary>
    Private Const HAIKOJO_HITAISHO As String = "0"

    ''' <summary>配偶者控除対象非控除対象（控除対象）</summary>
    Private Const HAIKOJO_TAISHO As String = "1"

    ''' <summary>非源泉控除対象配偶者</summary>
    Private Const HAIKOJO_KUBUN_HIGENSEN As String = "非源泉控除対象配偶者"

    ''' <summary>源泉控除対象配偶者</summary>
    Private Const HAIKOJO_KUBUN_GENSEN As String = "源泉控除対象配偶者"

    ''' <summary>
    ''' Builds the era name, a two-character year, month and day with the 年, 月 and 日 markers between
    ''' them; for era year 5, month 4, day 1 the result is the era name followed by " 5年 4月 1日".
    ''' </summary>
    Private Function EditYmd(ByVal jpEra As JapaneseEra) As String
        ' 和暦が無い場合には、帳票に一字空欄で印刷する
        If String.Empty.Equals(NStr(jpEra.ToString)) Then Return String.Empty

        Dim bld As New System.Text.StringBuilder
        Dim util As New DateUtil
        ' TrimEnd then PadLeft(2) pads one-digit values with a leading space; a value already two
        ' or more characters wide is left as it is, since PadLeft never truncates.
        Dim y = NStr(jpEra.Year).TrimEnd.PadLeft(2, " "c)
        Dim m = NStr(jpEra.Month).TrimEnd.PadLeft(2, " "c)
        Dim d = NStr(jpEra.Day).TrimEnd.PadLeft(2, " "c)

        ' Parts are appended in the fixed order era, year, month, day, each number followed by its
        ' marker.
        bld.Append(jpEra.Era)
        bld.Append(y)
        bld.Append("年")
        bld.Append(m)
        bld.Append("月")
        bld.Append(d)
        bld.Append("日")

        Return bld.ToString

    End Function

    ''' <summary>データセット（帳票印刷用）</summary>
    Private printData As New DataSet

    ''' <summary>和暦変換した日付文字列を取得する。</summary>
    Private Function ToStringWithJpnCalendar(ByVal dt As Object, ByVal format As String, Optional ByVal isgannen As Boolean = False, Optional ByVal isgannflg As Boolean = False) As String

        ' A DBNull date returns an empty string before CDate is reached, because CDate throws on
        ' DBNull.
        If dt Is DBNull.Value Then
            Return String.Empty
        End If
        Dim newDate As String
        Dim util As New DateUtil
        Dim jpn As New JapaneseEra
        ' The Gregorian date is converted once, and every replacement below reads the era name,
        ' symbol, year, month and day from this one JapaneseEra value.
        jpn = util.ToJapaneseEra(CDate(dt))

        ' The format string is a template of tokens from dataFormat; each Replace swaps every
        ' occurrence of one token, and non-token text such as 年, 月 and 日 passes through unchanged.
        newDate = format
        ' Longer tokens are replaced before their shorter prefixes: ggg before gg before g, yy
        ' before y, MM before M and dd before d. In the reverse order, g would match each
        ' character of ggg and print the era symbol three times.
        newDate = newDate.Replace(dataFormat(0), jpn.Era)
        ' gg prints only the first character of the era name.
        newDate = newDate.Replace(dataFormat(1), jpn.Era.Substring(0, 1))
        ' g prints the era symbol, converted to text with CStr.
        newDate = newDate.Replace(dataFormat(2), CStr(jpn.Symbol))
        ' With isgannen set, the first year of an era prints as 元 (dataFormat index 9) instead of
        ' a number, so a year-1 date in gggyy年 form becomes the era name followed by 元年.
        If isgannen AndAlso jpn.Year = 1 Then
            newDate = newDate.Replace(dataFormat(3), dataFormat(9))
            newDate = newDate.Replace(dataFormat(4), dataFormat(9))
        Else
            ' Otherwise the year is padded with spaces to width two: year 5 becomes " 5", year 12
            ' stays "12".
            newDate = newDate.Replace(dataFormat(3), jpn.Year.ToString.PadLeft(2, " "c))
            newDate = newDate.Replace(dataFormat(4), jpn.Year.ToString.PadLeft(2, " "c))
        End If
        ' isgannflg selects space padding for month and day. Every call in this class passes True
        ' for both flags, so month 4, day 1 prints as " 4月 1日".
        If isgannflg Then
            newDate = newDate.Replace(dataFormat(5), jpn.Month.ToString.PadLeft(2, " "c))
            newDate = newDate.Replace(dataFormat(6), jpn.Month.ToString.PadLeft(2, " "c))
            newDate = newDate.Replace(dataFormat(7), jpn.Day.ToString.PadLeft(2, " "c))
            newDate = newDate.Replace(dataFormat(8), jpn.Day.ToString.PadLeft(2, " "c))
        Else
            ' Without isgannflg, MM and dd use the "00" numeric format (4 becomes "04") and M and
            ' d use "##" (4 becomes "4").
            newDate = newDate.Replace(dataFormat(5), jpn.Month.ToString(dataFormat(10)))
            newDate = newDate.Replace(dataFormat(6), jpn.Month.ToString(dataFormat(11)))
            newDate = newDate.Replace(dataFormat(7), jpn.Day.ToString(dataFormat(10)))
            newDate = newDate.Replace(dataFormat(8), jpn.Day.ToString(dataFormat(11)))
        End If

        ' With format gggyy年MM月dd日 and both flags True: era year 5, month 4, day 1 gives the era
        ' name plus " 5年 4月 1日"; era year 1, month 4, day 1 gives the era name plus "元年 4月 1日".
        Return newDate
    End Function

    ''' <summary>月名の配列</summary>
    Private dateFormatList() As String = _
        New String() {"M/d", "M月d日", "gggyy年MM月dd日", "月", "MM月dd日"}

    ''' <summary>日付書式の配列</summary>
    Public dataFormat() As String = _
        New String() {"ggg", "gg", "g", "yy", "y", "MM", "M", "dd", "d", _
                      "元", "00", "##", " 0", " #"}

    ''' <summary>基本情報</summary>
    Private basicInfo As NkyBasicInfoData

    ''' <summary>
    ''' 帳票に値をセットします。
    ''' </summary>
    ''' <param name="Report">帳票クラス</param>
    ''' <param name="info">帳票出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As Engine.OutputInfoItem)
        ' Entry point called by the engine: it prepares the shared data once, then prints one form
        ' per employee row.
        Dim util As New DateUtil
        Dim tekiyoYMD As String
        Dim txtTekiyoYMD As JapaneseEra
        Dim isFormOpened As Boolean
        ' info.Customize must hold the applicable date as yyyyMMdd text of at least eight
        ' characters; the Substring calls throw on shorter text, and CDate throws if the pieces do
        ' not make a valid date.
        tekiyoYMD = NStr(info.Customize).TrimEnd
        ' The text is rebuilt as yyyy/MM/dd before CDate, so 20240401 becomes 2024/04/01 and then
        ' the era date used by the title fields on every page.
        txtTekiyoYMD = util.ToJapaneseEra(CDate(tekiyoYMD.Substring(0, 4) & "/" & tekiyoYMD.Substring(4, 2) & "/" & tekiyoYMD.Substring(6, 2)))
        ' Merge copies the ShainInfoTbl rows into printData; setPart always reads
        ' printData.Tables(0), so this table is expected to be the first one in the set.
        printData.Merge(info.Data.Tables("ShainInfoTbl"))
        '基本情報
        Me.basicInfo = New NkyBasicInfoData
        ' Only the first row of the second table is imported. It supplies KyuyoShiharaiKbn for the
        ' payment-date titles in setPart, and an empty table makes Rows(0) throw before any form
        ' is opened.
        Me.basicInfo.M_NkyBasicInfo.ImportRow(info.Data.Tables(1).Rows(0))

        ' Each row becomes its own form; the loop index goes to setPart, which prints it plus one
        ' as the page number.
        For i As Integer = 0 To printData.Tables(0).Rows.Count - 1
            Try
                ' The flag is reset for each row so that Finally closes only a form this iteration
                ' actually opened; if FormOpen throws, FormClose is skipped and the exception
                ' still leaves the loop.
                isFormOpened = False
                '帳票を開く
                Report.FormOpen(FORMNAME, True)
                ' Set only after FormOpen returns, which marks that a FormClose is now owed for
                ' this row.
                isFormOpened = True

                'レイヤーを指定
                Report.LayerSet("WAKU,LABEL,DATA")

                'タイトルに帳票の来務号・作成日時などの値を設定
                PositionSetting(Report, info)
                '帳票に値をセットします。
                Call Me.setPart(Report, i, txtTekiyoYMD)
            Finally
                ' Closing in Finally keeps FormOpen and FormClose paired even when setPart throws
                ' on bad row data, such as a too-short payment date.
                If isFormOpened Then
                    Report.FormClose()
                End If
            End Try
        Next
        ' Dispose runs only after the loop ends normally; an exception in any row leaves
        ' OutputEdit before this line.
        printData.Dispose()
    End Sub

    ''' <summary>
    ''' 帳票にテキストをセットします。
    ''' </summary>
    ''' <param name="Report">帳票オブジェクト</param>
    ''' <param name="i">出力行Index</param>
    ''' <remarks></remarks>
    Private Sub setPart(ByVal Report As EngineBase, ByVal i As Integer, ByVal txtTekiyoYMD As JapaneseEra)
        ' Fills every field of one form from row i of printData. Many fields are written only for
        ' recognized codes, so an unknown code leaves that field without text from this method.
        ' The payment-date titles read basicInfo, which OutputEdit must have loaded.
        Dim util As New DateUtil
        ' Page numbers start at 1 for row index 0.
        Report.Text("PageNo", i + 1)
        Report.Text("Title-KaishaMei", Me.UserContext.Komonsaki.Name)
        Dim str_y As String
        ' The title year prints 元 for the first year of an era and a plain number otherwise; title
        ' month and day are printed without padding, so April prints as 4, unlike the space-padded
        ' body dates.
        If txtTekiyoYMD.Year = 1 Then
            str_y = "元"
        Else
            str_y = CStr(txtTekiyoYMD.Year)
        End If
        Report.Text("Title-G", txtTekiyoYMD.Era)
        Report.Text("Title-Y", str_y)
        Report.Text("Title-M", NStr(txtTekiyoYMD.Month))
        Report.Text("Title-D", NStr(txtTekiyoYMD.Day))
        '社員No
        Report.Text("ShainCode", NStr(printData.Tables(0).Rows(i).Item("ShainCode")).TrimEnd)
        '氏名
        Report.Text("ShainNameFurigana", NStr(printData.Tables(0).Rows(i).Item("ShainNameFurigana")).TrimEnd)
        '氏名漢字
        Report.Text("ShainName", NStr(printData.Tables(0).Rows(i).Item("ShainName")).TrimEnd)
        '性別
        If "0".Equals(NStr(printData.Tables(0).Rows(i).Item("Seibetsu")).TrimEnd) Then
            ' Sex code 0 prints 男 and 1 prints 女; any other value sets no text.
            Report.Text("Seibetsu", "男")
        ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("Seibetsu")).TrimEnd) Then
            Report.Text("Seibetsu", "女")
        End If
        '生年月日
        ' 西暦で保存されている日付を、和暦（略表記）で表現された文字列に変換する
        Dim Birthday As String = NStr(printData.Tables(0).Rows(i).Item("Birthday")).TrimEnd
        ' The birthday is converted only when its trimmed text is non-empty; the raw cell is
        ' passed on so CDate inside the converter sees the stored value.
        If Not "".Equals(Birthday) Then
            Report.Text("Birthday", NStr(ToStringWithJpnCalendar(printData.Tables(0).Rows(i).Item("Birthday"), dateFormatList(2), True, True)))
        End If
        '所属部名称
        Report.Text("Buka", NStr(printData.Tables(0).Rows(i).Item("BukaCode")).TrimEnd + " " + NStr(printData.Tables(0).Rows(i).Item("BukaName")).TrimEnd)
        '役職
        Report.Text("Yakushoku", NStr(printData.Tables(0).Rows(i).Item("YakushokuID")).TrimEnd + " " + NStr(printData.Tables(0).Rows(i).Item("YakushokuName")).TrimEnd)
        '職員状況名称
        If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("ShainStatus")).TrimEnd) Then
            ' Status codes 1 to 4 map to 在職, 休職（給与なし）, 退職 and 未就業; other codes set no text.
            Report.Text("ShainStatus", "在職")
        ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("ShainStatus")).TrimEnd) Then
            Report.Text("ShainStatus", "休職（給与なし）")
        ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("ShainStatus")).TrimEnd) Then
            Report.Text("ShainStatus", "退職")
        ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("ShainStatus")).TrimEnd) Then
            Report.Text("ShainStatus", "未就業")
        End If
        '入社日
        Dim nyushaYmd As String = NStr(printData.Tables(0).Rows(i).Item("NyushaYmd")).TrimEnd
        If Not "".Equals(nyushaYmd) Then
            ' Hire and retirement dates use the same padded era format as the birthday, and each
            ' is skipped when its cell is blank.
            Report.Text("NyushaYmd", NStr(ToStringWithJpnCalendar(printData.Tables(0).Rows(i).Item("NyushaYmd"), dateFormatList(2), True, True)))
        End If
        '退職日
        Dim taishokuYmd As String = NStr(printData.Tables(0).Rows(i).Item("TaishokuYmd")).TrimEnd
        If Not "".Equals(taishokuYmd) Then
            Report.Text("TaishokuYmd", NStr(ToStringWithJpnCalendar(printData.Tables(0).Rows(i).Item("TaishokuYmd"), dateFormatList(2), True, True)))
        End If
        '休職期間
        Dim kyusyokuStartYmd As String = NStr(printData.Tables(0).Rows(i).Item("KyushokuStartYmd")).TrimEnd
        Dim kyusyokuEndYmd As String = NStr(printData.Tables(0).Rows(i).Item("KyushokuEndYmd")).TrimEnd
        ' The leave period is printed only when both ends are present; if either end is blank, the
        ' field gets no text.
        If Not "".Equals(kyusyokuStartYmd) AndAlso Not "".Equals(kyusyokuEndYmd) Then
            kyusyokuStartYmd = NStr(ToStringWithJpnCalendar(printData.Tables(0).Rows(i).Item("KyushokuStartYmd"), dateFormatList(2), True, True))
            kyusyokuEndYmd = NStr(ToStringWithJpnCalendar(printData.Tables(0).Rows(i).Item("KyushokuEndYmd"), dateFormatList(2), True, True))
            ' Both ends use the gggyy年MM月dd日 format, so a period prints as two full era dates
            ' joined by ～.
            Report.Text("KyushokuYmd", NStr(kyusyokuStartYmd).TrimEnd + "～" + NStr(kyusyokuEndYmd).TrimEnd)
        End If
        '備考
        Report.Text("Biko", NStr(printData.Tables(0).Rows(i).Item("Biko")).TrimEnd)
        '郵便番号
        Report.Text("ZipCode", NStr(printData.Tables(0).Rows(i).Item("ZipCode")).TrimEnd)
        '住所１
        Report.Text("Address1", NStr(printData.Tables(0).Rows(i).Item("Address1")).TrimEnd)
        '住所２
        Report.Text("Address2", NStr(printData.Tables(0).Rows(i).Item("Address2")).TrimEnd)
        '電話番号
        Report.Text("Tel", NStr(printData.Tables(0).Rows(i).Item("Tel")).TrimEnd)
        '事業所
        Report.Text("Jigyosho", NStr(printData.Tables(0).Rows(i).Item("JigyoshoCode")).TrimEnd + " " + NStr(printData.Tables(0).Rows(i).Item("JigyoshoName")).TrimEnd)
        '雇用区分
        Report.Text("KoyouKbnName", NStr(printData.Tables(0).Rows(i).Item("KoyouKbnName")).TrimEnd)
        '短時間労働者（有り無し）
        If NBool(printData.Tables(0).Rows(i).Item("ShortTimeWorkKbn")) Then
            ' The short-time-worker mark is shown or hidden instead of given text, and NBool of
            ' the flag column decides which.
            Report.Visible("ShortTimeWork", True)
        Else
            Report.Visible("ShortTimeWork", False)
        End If
        '支給区分
        Report.Text("ShikyuKbnName", NStr(printData.Tables(0).Rows(i).Item("ShikyuKbnName")).TrimEnd)
        '給与支払区分
        If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("ShiharaiKbn")).TrimEnd) Then
            ' Payment method codes 1, 2 and 3 print 振込, 現金 and その他; other codes set no text.
            Report.Text("ShiharaiKbn", "振込")
        ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("ShiharaiKbn")).TrimEnd) Then
            Report.Text("ShiharaiKbn", "現金")
        ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("ShiharaiKbn")).TrimEnd) Then
            Report.Text("ShiharaiKbn", "その他")
        End If
        'フリー見出し名、フリー項目名
        Report.Text("FreeMidashiName-01", NStr(printData.Tables(0).Rows(i).Item("FreeMidashiName1")).TrimEnd)
        ' Free heading and item names map column suffixes 1 to 5 to field suffixes -01 to -05 with
        ' no conversion of the values.
        Report.Text("FreeMidashiName-02", NStr(printData.Tables(0).Rows(i).Item("FreeMidashiName2")).TrimEnd)
        Report.Text("FreeMidashiName-03", NStr(printData.Tables(0).Rows(i).Item("FreeMidashiName3")).TrimEnd)
        Report.Text("FreeMidashiName-04", NStr(printData.Tables(0).Rows(i).Item("FreeMidashiName4")).TrimEnd)
        Report.Text("FreeMidashiName-05", NStr(printData.Tables(0).Rows(i).Item("FreeMidashiName5")).TrimEnd)
        Report.Text("FreeKoumokuName-01", NStr(printData.Tables(0).Rows(i).Item("FreeKoumokuName1")).TrimEnd)
        Report.Text("FreeKoumokuName-02", NStr(printData.Tables(0).Rows(i).Item("FreeKoumokuName2")).TrimEnd)
        Report.Text("FreeKoumokuName-03", NStr(printData.Tables(0).Rows(i).Item("FreeKoumokuName3")).TrimEnd)
        Report.Text("FreeKoumokuName-04", NStr(printData.Tables(0).Rows(i).Item("FreeKoumokuName4")).TrimEnd)
        Report.Text("FreeKoumokuName-05", NStr(printData.Tables(0).Rows(i).Item("FreeKoumokuName5")).TrimEnd)
        '扶養数（源泉所得税額用）
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("GensenFuyosu")).TrimEnd) Then
            ' An empty withholding dependant count prints 0, so this field is never left blank.
            Report.Text("Fuyosu", NStr(printData.Tables(0).Rows(i).Item("GensenFuyosu")).TrimEnd)
        Else
            Report.Text("Fuyosu", "0")
        End If
        '本人項目（障害者区分）
        If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HonShogaiKbn")).TrimEnd) Then
            ' Own disability codes 1, 2 and 0 print 障害者, 特別障害者 and 該当しない; other codes set no text.
            Report.Text("HonShogaiKbn", "障害者")
        ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("HonShogaiKbn")).TrimEnd) Then
            Report.Text("HonShogaiKbn", "特別障害者")
        ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("HonShogaiKbn")).TrimEnd) Then
            Report.Text("HonShogaiKbn", "該当しない")
        End If
        ' From a starting fiscal year of 2020 on, HonKafuKbn codes 0 to 4 use the ひとり親 labels;
        ' before 2020, codes 0 to 3 use the older labels and code 4 prints nothing. For example,
        ' code 2 prints ひとり親（特寡） for 2020 and 特別寡婦 for 2019.
        If 2020 <= MyBase.UserContext.Komonsaki.FromJigyoNendo.Year Then
            If "0".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "該当しない")
            ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "寡婦")
            ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "ひとり親（特寡）")
            ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "ひとり親（寡夫）")
            ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "ひとり親")
            End If
        Else
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "寡婦")
            ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "特別寡婦")
            ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "該当しない")
            ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("HonKafuKbn")).TrimEnd) Then
                Report.Text("HonKafuKbn", "寡夫")
            End If
        End If
        '本人項目（学生区分）
        If STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HonGakuseiKbn")).TrimEnd) Then
            ' Boolean columns are compared as text with STR_TRUE and STR_FALSE, so the cell must
            ' turn into exactly True or False; any other text, including an empty cell, sets no
            ' label.
            Report.Text("HonGakuseiKbn", "該当しない")
        ElseIf STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HonGakuseiKbn")).TrimEnd) Then
            Report.Text("HonGakuseiKbn", "該当する")
        End If
        '配偶者
        '配偶者有り無し
        If STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HaiKbn")).TrimEnd) Then
            ' Spouse presence uses the same True/False text test, printing 無し or あり.
            Report.Text("HaiKbn", HAI_KUBUN_NAME_0)
        ElseIf STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HaiKbn")).TrimEnd) Then
            Report.Text("HaiKbn", HAI_KUBUN_NAME_1)
        End If
        '配偶者氏名
        Report.Text("HaiName", NStr(printData.Tables(0).Rows(i).Item("HaiName")).TrimEnd)
        '配偶者生年月日
        Dim HaiBirthday As String = NStr(printData.Tables(0).Rows(i).Item("HaiBirthday")).TrimEnd
        If Not "".Equals(HaiBirthday) Then
            ' The spouse birthday uses the same padded era format and is skipped when blank.
            Report.Text("HaiBirthday", NStr(ToStringWithJpnCalendar(printData.Tables(0).Rows(i).Item("HaiBirthday"), dateFormatList(2), True, True)))
        End If
        '配偶者控除対象非控除対象
        If Not STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HaiKbn")).TrimEnd) Then
            Report.Text("HaiKojoKbn", String.Empty)
        Else
            ' Before a starting fiscal year of 2018, codes 0 and 1 print the 非控除対象配偶者 and 控除対象配偶者
            ' labels; from 2018 on, the same codes print the 非源泉 and 源泉 labels. Other codes print
            ' nothing in either case.
            If MyBase.UserContext.Komonsaki.FromJigyoNendo.Year < 2018 Then
                If "0".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiKojoKbn")).TrimEnd) Then
                    Report.Text("HaiKojoKbn", HAIKOJO_KUBUN_NAME_0)
                ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiKojoKbn")).TrimEnd) Then
                    Report.Text("HaiKojoKbn", HAIKOJO_KUBUN_NAME_1)
                End If
            Else
                ' Select Case compares the trimmed text with the string constants "0" and "1";
                ' there is no Case Else, so other codes set no text.
                Select Case NStr(printData.Tables(0).Rows(i).Item("HaiKojoKbn")).TrimEnd
                    Case HAIKOJO_HITAISHO
                        Report.Text("HaiKojoKbn", HAIKOJO_KUBUN_HIGENSEN)
                    Case HAIKOJO_TAISHO
                        Report.Text("HaiKojoKbn", HAIKOJO_KUBUN_GENSEN)
                End Select
            End If
        End If
        '配偶者老人区分
        If STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HaiKbn")).TrimEnd.TrimEnd) Then
            Report.Text("HaiRojinKbn", String.Empty)
        ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiRojinResultKbn")).TrimEnd) Then
            Report.Text("HaiRojinKbn", "該当しない")
        ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiRojinResultKbn")).TrimEnd) Then
            Report.Text("HaiRojinKbn", "該当する")
        End If
        '配偶者障害者区分
        If STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HaiKbn")).TrimEnd) Then
            Report.Text("HaiShogaiKbn", String.Empty)
        ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiShogaiKbn")).TrimEnd) Then
            Report.Text("HaiShogaiKbn", "障害者")
        ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiShogaiKbn")).TrimEnd) Then
            Report.Text("HaiShogaiKbn", "特別障害者")
        ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiShogaiKbn")).TrimEnd) Then
            Report.Text("HaiShogaiKbn", "該当しない")
        ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("HaiShogaiKbn")).TrimEnd) Then
            Report.Text("HaiShogaiKbn", "同居特別障害者")
        End If
        '扶養者１～１０
        Dim wkDr As DataRow = printData.Tables(0).Rows(i)
        Dim wkCount As Integer
        Dim wkStr As String
        Dim wkYmd As String
        Dim wkFuyoResultKbn As String
        ' Ten dependant slots: column names use the bare number (FuyoName1 to FuyoName10), while
        ' form fields use the two-digit 0# format (FuyoName-01 to FuyoName-10).
        For wkCount = 1 To 10
            ' All three work strings are reset on each pass, so a slot with no name and no
            ' birthday prints an empty remark instead of the previous slot's.
            wkYmd = String.Empty
            wkFuyoResultKbn = String.Empty
            wkStr = String.Empty
            Report.Text("FuyoName-" & wkCount.ToString("0#"), NStr(printData.Tables(0).Rows(i).Item("FuyoName" & wkCount.ToString)).TrimEnd)
            Report.Text("FuyoZokugara-" & wkCount.ToString("0#"), NStr(printData.Tables(0).Rows(i).Item("FuyoZokugara" & wkCount.ToString)).TrimEnd)
            ' 西暦で保存されている日付を、和暦（略表記）で表現された文字列に変換する
            wkYmd = NStr(wkDr.Item("FuyoBirthday" & wkCount.ToString)).TrimEnd
            If Not String.Empty.Equals(wkYmd) Then
                ' Birthday conversion runs only for a non-empty cell, with the same format and
                ' flags as the other dates.
                Report.Text("FuyoBirthday-" & wkCount.ToString("0#"), NStr(ToStringWithJpnCalendar(wkDr.Item("FuyoBirthday" & wkCount.ToString), dateFormatList(2), True, True)))
            End If
            '扶養者同居老親区分
            If 3 = NInt(wkDr("FuyoResultKbn" & wkCount.ToString)) Then
                ' Trim removes spaces from both ends here, so a cell holding only spaces also
                ' counts as empty and is set to 1.
                If wkDr("FuyoDokyoKbn" & wkCount.ToString) Is Nothing OrElse _
                    String.Empty.Equals(Trim(NStr(wkDr("FuyoDokyoKbn" & wkCount.ToString)))) Then
                    wkDr("FuyoDokyoKbn" & wkCount.ToString) = 1
                End If
            Else
                wkDr("FuyoDokyoKbn" & wkCount.ToString) = 0
            End If
            ' A remark is built only when the slot has a name or a birthday; otherwise the empty
            ' strings from the reset are printed.
            If Not String.Empty.Equals(NStr(wkDr("FuyoName" & wkCount.ToString)).TrimEnd) _
                OrElse Not String.Empty.Equals(NStr(wkDr("FuyoBirthday" & wkCount.ToString)).TrimEnd) Then
                ' Result codes 1 一般, 2 特定, 3 a cohabitation-based label, 4 年少 and 5 申告対象外; any
                ' other code gives an empty label.
                If "1".Equals(NStr(wkDr("FuyoResultKbn" & wkCount.ToString)).TrimEnd) Then
                    wkFuyoResultKbn = "一般"
                ElseIf "2".Equals(NStr(wkDr("FuyoResultKbn" & wkCount.ToString)).TrimEnd) Then
                    ' Code 2 prints 特定源泉外 only when the starting fiscal year is after 2025 and
                    ' FuyoTokuteiSpecialKojoKbn is true; a 2025 starting year still prints 特定.
                    If 2025 < MyBase.UserContext.Komonsaki.FromJigyoNendo.Year AndAlso NBool(wkDr("FuyoTokuteiSpecialKojoKbn" & wkCount.ToString)) Then
                        wkFuyoResultKbn = "特定源泉外"
                    Else
                        wkFuyoResultKbn = "特定"
                    End If
                ElseIf "3".Equals(NStr(wkDr("FuyoResultKbn" & wkCount.ToString)).TrimEnd) Then
                    '同老親
                    If "1".Equals(NStr(wkDr("FuyoDokyoKbn" & wkCount.ToString)).TrimEnd) Then
                        ' Cohabitation codes 1, 2 and 3 give 同老親, 同老外 and 別老; 0 and any other
                        ' value give an empty label.
                        wkFuyoResultKbn = "同老親"
                    ElseIf "2".Equals(NStr(wkDr("FuyoDokyoKbn" & wkCount.ToString)).TrimEnd) Then
                        wkFuyoResultKbn = "同老外"
                    ElseIf "3".Equals(NStr(wkDr("FuyoDokyoKbn" & wkCount.ToString)).TrimEnd) Then
                        wkFuyoResultKbn = "別老"
                    ElseIf "0".Equals(NStr(wkDr("FuyoDokyoKbn" & wkCount.ToString)).TrimEnd) Then
                        wkFuyoResultKbn = String.Empty
                    Else
                        wkFuyoResultKbn = String.Empty
                    End If
                ElseIf "4".Equals(NStr(wkDr("FuyoResultKbn" & wkCount.ToString)).TrimEnd) Then
                    wkFuyoResultKbn = "年少"
                ElseIf "5".Equals(NStr(wkDr("FuyoResultKbn" & wkCount.ToString)).TrimEnd) Then
                    wkFuyoResultKbn = "申告対象外"
                Else
                    wkFuyoResultKbn = String.Empty
                End If
                ' A disability suffix is added for every code except 5, and is also dropped when
                ' the year is after 2025 with the special flag set. For example, code 2 with year
                ' 2025, flag true and disability 1 prints 特定障害; the same data with year 2026
                ' prints 特定源泉外 alone.
                If Not "5".Equals(NStr(wkDr("FuyoResultKbn" & wkCount.ToString)).TrimEnd) Then
                    If MyBase.UserContext.Komonsaki.FromJigyoNendo.Year <= 2025 OrElse Not NBool(wkDr("FuyoTokuteiSpecialKojoKbn" & wkCount.ToString)) Then

                        '障害者区分
                        If "1".Equals(NStr(wkDr("FuyoShogaiKbn" & wkCount.ToString)).TrimEnd) Then
                            ' Disability codes 1, 2 and 3 give the suffixes 障害, 特障 and 同特; other
                            ' codes add nothing.
                            wkStr = "障害"
                        ElseIf "2".Equals(NStr(wkDr("FuyoShogaiKbn" & wkCount.ToString)).TrimEnd) Then
                            wkStr = "特障"
                        ElseIf "3".Equals(NStr(wkDr("FuyoShogaiKbn" & wkCount.ToString)).TrimEnd) Then
                            wkStr = "同特"
                        Else
                            wkStr = String.Empty
                        End If
                    Else
                        wkStr = String.Empty
                    End If
                Else
                    wkStr = String.Empty
                End If
            End If
            ' Label and suffix are joined without a separator, so 一般 with 同特 prints 一般同特.
            Report.Text("FuyoBiko-" & wkCount.ToString("0#"), wkFuyoResultKbn + wkStr)
        Next
        ' Clearing the local reference does not undo the FuyoDokyoKbn values already written into
        ' the row.
        wkDr = Nothing
        '扶養計（人）
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoTotal")).TrimEnd) Then
            ' This count and each dependant count below print 0 when the cell is empty, so none of
            ' these fields is left blank.
            Report.Text("FuyoTotal", NStr(printData.Tables(0).Rows(i).Item("FuyoTotal")).TrimEnd)
        Else
            Report.Text("FuyoTotal", "0")
        End If
        '※特定人数
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoTokuteisu")).TrimEnd) Then
            Report.Text("FuyoTokuteisu", NStr(printData.Tables(0).Rows(i).Item("FuyoTokuteisu")).TrimEnd)
        Else
            Report.Text("FuyoTokuteisu", "0")
        End If
        '老人数
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoRojinsu")).TrimEnd) Then
            Report.Text("FuyoRojinsu", NStr(printData.Tables(0).Rows(i).Item("FuyoRojinsu")).TrimEnd)
        Else
            Report.Text("FuyoRojinsu", "0")
        End If
        '老親数
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoRoshinsu")).TrimEnd) Then
            Report.Text("FuyoRoshinsu", NStr(printData.Tables(0).Rows(i).Item("FuyoRoshinsu")).TrimEnd)
        Else
            Report.Text("FuyoRoshinsu", "0")
        End If

        '老親外数
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoRoshingaisu")).TrimEnd) Then
            Report.Text("FuyoRoshingaisu", NStr(printData.Tables(0).Rows(i).Item("FuyoRoshingaisu")).TrimEnd)
        Else
            Report.Text("FuyoRoshingaisu", "0")
        End If
        '障害者＿人数計
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoShogaiTotal")).TrimEnd) Then
            Report.Text("FuyoShogaiTotal", NStr(printData.Tables(0).Rows(i).Item("FuyoShogaiTotal")).TrimEnd)
        Else
            Report.Text("FuyoShogaiTotal", "0")
        End If
        '障害者（特別）
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoShogaiTokuSu")).TrimEnd) Then
            Report.Text("FuyoShogaiTokuSu", NStr(printData.Tables(0).Rows(i).Item("FuyoShogaiTokuSu")).TrimEnd)
        Else
            Report.Text("FuyoShogaiTokuSu", "0")
        End If
        '障害者（同居・特別）
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("FuyoShogaiDotokuSu")).TrimEnd) Then
            Report.Text("FuyoShogaiDotokuSu", NStr(printData.Tables(0).Rows(i).Item("FuyoShogaiDotokuSu")).TrimEnd)
        Else
            Report.Text("FuyoShogaiDotokuSu", "0")
        End If

        '扶養計（人）
        If 2011 <= MyBase.UserContext.Komonsaki.FromJigyoNendo.Year Then
            ' From a starting fiscal year of 2011 the total is labeled 控除対象扶養人数 and the 年少 count
            ' is shown with its labels; earlier years use 扶養人数 and hide those labels. NenshoSu is
            ' written only in the 2011-or-later branch.
            Report.Text("lblFuyoTotal", "控除対象扶養人数")
            '年少数
            Report.Visible("lblNensho", True)
            If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("Nenshosu")).TrimEnd) Then
                Report.Text("NenshoSu", NStr(printData.Tables(0).Rows(i).Item("Nenshosu")).TrimEnd)
            Else
                Report.Text("NenshoSu", "0")
            End If
            Report.Visible("lblNenshoNin", True)
        Else
            Report.Text("lblFuyoTotal", "扶養人数")
            Report.Visible("lblNensho", False)
            Report.Visible("lblNenshoNin", False)
        End If

        ''控除対象外
        If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("KojoTaishogai")).TrimEnd) Then
            ' The non-deductible count also defaults to 0 when empty.
            Report.Text("KojoTaishogai", NStr(printData.Tables(0).Rows(i).Item("KojoTaishogai")).TrimEnd)
        Else
            Report.Text("KojoTaishogai", "0")
        End If
        ''健保徴収区分と催促区分
        If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu1")).TrimEnd) AndAlso _
           STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn1")).TrimEnd) Then
            '非該当者の場合、非徴収固定値とする
            Report.Text("KenpoTyosyuKb", KENSHA_KUBUN_NAME_0)
        ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu1")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn1")).TrimEnd) AndAlso _
               "1".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn1")).TrimEnd) Then
            '被保険者に該当する場合で、取得の場合は取得情報に関わらず徴収固定値とする
            Report.Text("KenpoTyosyuKb", KENSHA_KUBUN_NAME_1)
        ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu1")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn1")).TrimEnd) AndAlso _
               "2".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn1")).TrimEnd) Then
            '被保険者に該当する場合で、免除の場合は非徴収固定値とする
            Report.Text("KenpoTyosyuKb", KENSHA_KUBUN_NAME_2)
        ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu1")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn1")).TrimEnd) AndAlso _
               "3".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn1")).TrimEnd) Then
            '被保険者に該当する場合で、喪失の場合は非徴収固定値とする
            Report.Text("KenpoTyosyuKb", KENSHA_KUBUN_NAME_3)
        End If
        ' The collection class above is set only when HokenShubetsu1 equals 1: HihokenshaKbn1
        ' False gives 非徴収 whatever ShikakuShutokuKbn1 holds, and True with ShikakuShutokuKbn1 1, 2
        ' or 3 gives 徴収, 非徴収（免除） or 非徴収（喪失）. Any other combination sets no text, while the number
        ' below is always printed.
        Report.Text("KenpoNo", NStr(printData.Tables(0).Rows(i).Item("KenpoCode")).TrimEnd)
        ''厚生年金徴収区分と催促区分
        If "3".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu3")).TrimEnd) AndAlso _
           STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn3")).TrimEnd) Then
            '非該当者の場合、非徴収固定値とする
            Report.Text("KounenHokenTyosyuKb", KENSHA_KUBUN_NAME_0)
        ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu3")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn3")).TrimEnd) AndAlso _
               "1".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn3")).TrimEnd) Then
            '被保険者に該当する場合で、取得の場合は取得情報に関わらず徴収固定値とする
            Report.Text("KounenHokenTyosyuKb", KENSHA_KUBUN_NAME_1)
        ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu3")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn3")).TrimEnd) AndAlso _
               "2".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn3")).TrimEnd) Then
            '被保険者に該当する場合で、免除の場合は非徴収固定値とする
            Report.Text("KounenHokenTyosyuKb", KENSHA_KUBUN_NAME_2)
        ElseIf "3".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu3")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn3")).TrimEnd) AndAlso _
               "3".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn3")).TrimEnd) Then
            '被保険者に該当する場合で、喪失の場合は非徴収固定値とする
            Report.Text("KounenHokenTyosyuKb", KENSHA_KUBUN_NAME_3)
        End If
        ''厚生年金被保険者№
        If "".Equals(NStr(printData.Tables(0).Rows(i).Item("KounenCode1")).TrimEnd) AndAlso _
           "".Equals(NStr(printData.Tables(0).Rows(i).Item("KounenCode2")).TrimEnd) Then
            ' The pension number is blank only when both parts are empty; otherwise the parts are
            ' joined with a hyphen even if one is empty, so code 1234 with an empty second part
            ' prints 1234-.
            Report.Text("NenkinNo", "")
        Else
            Report.Text("NenkinNo", NStr(printData.Tables(0).Rows(i).Item("KounenCode1")).TrimEnd + "-" + NStr(printData.Tables(0).Rows(i).Item("KounenCode2")).TrimEnd)
        End If
        ''厚生年金基金徴収区分と催促区分
        If "4".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu4")).TrimEnd) AndAlso _
           STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn4")).TrimEnd) Then
            ' The pension fund follows the health insurance pattern, keyed on HokenShubetsu4 equal
            ' to 4 and the fourth set of flag and acquisition columns.
            Report.Text("KounenKikinTyosyuKb", KENSHA_KUBUN_NAME_0)
        ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu4")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn4")).TrimEnd) AndAlso _
               "1".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn4")).TrimEnd) Then
            Report.Text("KounenKikinTyosyuKb", KENSHA_KUBUN_NAME_1)
        ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu4")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn4")).TrimEnd) AndAlso _
               "2".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn4")).TrimEnd) Then
            Report.Text("KounenKikinTyosyuKb", KENSHA_KUBUN_NAME_2)
        ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu4")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn4")).TrimEnd) AndAlso _
               "3".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn4")).TrimEnd) Then
            Report.Text("KounenKikinTyosyuKb", KENSHA_KUBUN_NAME_3)
        End If
        ''厚生年金基金加入者番号
        Report.Text("KounenKikinKanyuNo", NStr(printData.Tables(0).Rows(i).Item("KikinKanyushaCode")).TrimEnd)
        ''雇用保険徴収区分と催促区分
        If "5".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu5")).TrimEnd) AndAlso _
           STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn5")).TrimEnd) Then
            ' Employment insurance uses the same pattern with HokenShubetsu5 equal to 5 and the
            ' fifth set of columns.
            Report.Text("KoyouHokenTyosyuKb", KENSHA_KUBUN_NAME_0)
        ElseIf "5".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu5")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn5")).TrimEnd) AndAlso _
               "1".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn5")).TrimEnd) Then
            Report.Text("KoyouHokenTyosyuKb", KENSHA_KUBUN_NAME_1)
        ElseIf "5".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu5")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn5")).TrimEnd) AndAlso _
               "2".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn5")).TrimEnd) Then
            Report.Text("KoyouHokenTyosyuKb", KENSHA_KUBUN_NAME_2)
        ElseIf "5".Equals(NStr(printData.Tables(0).Rows(i).Item("HokenShubetsu5")).TrimEnd) AndAlso _
               STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("HihokenshaKbn5")).TrimEnd) AndAlso _
               "3".Equals(NStr(printData.Tables(0).Rows(i).Item("ShikakuShutokuKbn5")).TrimEnd) Then
            Report.Text("KoyouHokenTyosyuKb", KENSHA_KUBUN_NAME_3)
        End If
        ''雇用保険被保険者番号
        If "".Equals(NStr(printData.Tables(0).Rows(i).Item("KoyouHihokenshaCode1")).TrimEnd) AndAlso _
            "".Equals(NStr(printData.Tables(0).Rows(i).Item("KoyouHihokenshaCode2")).TrimEnd) AndAlso _
            "".Equals(NStr(printData.Tables(0).Rows(i).Item("KoyouHihokenshaCode3")).TrimEnd) Then
            ' All three parts must be empty for a blank number; otherwise two hyphens are always
            ' printed, even around empty parts.
            Report.Text("KoyouHokenHihokensyaNo", "")
        Else
            Report.Text("KoyouHokenHihokensyaNo", NStr(printData.Tables(0).Rows(i).Item("KoyouHihokenshaCode1")).TrimEnd + "-" + NStr(printData.Tables(0).Rows(i).Item("KoyouHihokenshaCode2")).TrimEnd + "-" + NStr(printData.Tables(0).Rows(i).Item("KoyouHihokenshaCode3")).TrimEnd)
        End If
        ''労災保険徴収区分と催促区分
        If STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("RousaiTaishoshaKbn")).TrimEnd) Then
            ' This field reads only RousaiTaishoshaKbn, printing 非対象者 or 対象者 for the False or True
            ' text.
            Report.Text("RousaiHokenKb", "非対象者")
        ElseIf STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("RousaiTaishoshaKbn")).TrimEnd) Then
            Report.Text("RousaiHokenKb", "対象者")
        End If
        ''住民税納付先
        Report.Text("JuminZeiNoufuSaki", NStr(printData.Tables(0).Rows(i).Item("ShichosonName")).TrimEnd)
        ''住民税個人№
        Report.Text("JuminZeiKojinNo", NStr(printData.Tables(0).Rows(i).Item("JyuminzeiKojinCode")).TrimEnd)
        ''通勤費項目
        If Not NBool(printData.Tables(0).Rows(i).Item("HendoTsukinhiInputKbn")) Then
            ' The commuting block, including the three season-ticket rows, is filled only when
            ' HendoTsukinhiInputKbn is false; when it is true none of these fields get text here.
            ' TsukinKbn further down is printed in either case.
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("TsukinhiKeisanKbn")).TrimEnd) Then
                Report.Text("TsukinhiKbnName", "変動")
            ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("TsukinhiKeisanKbn")).TrimEnd) Then
                Report.Text("TsukinhiKbnName", "固定")
            End If

            If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("KotsuTsukinhi")).TrimEnd) Then
                ' Amounts use the pattern ##,###,##0, so 12345 prints 12,345 and 0 prints 0
                ' because the last placeholder is 0.
                Report.Text("Tsukinhi", Format(printData.Tables(0).Rows(i).Item("KotsuTsukinhi"), "##,###,##0"))
            Else
                Report.Text("Tsukinhi", "0")
            End If
            If Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("Tsukinhi")).TrimEnd) Then
                Report.Text("Tsukinhi-02", Format(printData.Tables(0).Rows(i).Item("Tsukinhi"), "##,###,##0"))
            Else
                Report.Text("Tsukinhi-02", "0")
            End If
            ' The calculation class is written again to the -02 label field with the same 1 変動 and
            ' 0 固定 mapping.
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("TsukinhiKeisanKbn")).TrimEnd) Then
                Report.Text("TsukinhiKbnName-02", "変動")
            ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("TsukinhiKeisanKbn")).TrimEnd) Then
                Report.Text("TsukinhiKbnName-02", "固定")
            End If

            ''定期券項目１
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu1") Then
                ' A DBNull month count blanks the count field; a non-empty count gets the ヶ月
                ' suffix, so 6 prints 6ヶ月, and an empty non-null string sets no text.
                Report.Text("TeikiTsukisu-01", String.Empty)
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiTsukisu1")).TrimEnd) Then
                Report.Text("TeikiTsukisu-01", NStr(printData.Tables(0).Rows(i).Item("TeikiTsukisu1")).TrimEnd + GOGETSU_NAME)
            End If
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki1") Then
                ' The payment month gets the 月 suffix, so 4 prints 4月; DBNull blanks it.
                Report.Text("TeikiShikyuTsuki-01", String.Empty)
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki1")).TrimEnd) Then
                Report.Text("TeikiShikyuTsuki-01", NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki1")).TrimEnd + "月")
            End If
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu1") Then
                ' The amount is gated on the month count, not on its own cell: a DBNull
                ' TeikiTsukisu1 blanks the amount even when TeikiShikyu1 holds a value, and an
                ' empty amount also prints blank.
                Report.Text("TeikiShikyu-01", String.Empty)
            ElseIf Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyu1")).TrimEnd) Then
                Report.Text("TeikiShikyu-01", _
                            Format(printData.Tables(0).Rows(i).Item("TeikiShikyu1"), "##,###,##0"))
            Else
                Report.Text("TeikiShikyu-01", String.Empty)
            End If

            ' The commuting-type text is blanked when NInt of the month count gives 0; otherwise
            ' it is printed without trimming.
            If 0 = NInt(printData.Tables(0).Rows(i).Item("TeikiTsukisu1")) Then
                Report.Text("TeikiTsukinKbn-01", String.Empty)
            Else
                Report.Text("TeikiTsukinKbn-01", NStr(printData.Tables(0).Rows(i).Item("TeikiTsukinKbn1")))
            End If

            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu1") Then
                ' Payment class 0 prints 別支給 and 1 prints 給与による支給, unless the month count is
                ' DBNull, which blanks it; other codes set no text.
                Report.Text("TeikiShikyuKbn-01", String.Empty)
            ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuKbn1")).TrimEnd) Then
                Report.Text("TeikiShikyuKbn-01", SHIKYU_KBN_NAME_0)
            ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuKbn1")).TrimEnd) Then
                Report.Text("TeikiShikyuKbn-01", SHIKYU_KBN_NAME_1)
            End If
            Report.Text("TeikiTsukiBiko-01", NStr(printData.Tables(0).Rows(i).Item("Bikop1")).TrimEnd)
            ''定期券項目２
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu2") Then
                ' Season-ticket rows 2 and 3 repeat the rules of row 1, reading columns with
                ' suffixes 2 and 3 and writing fields -02 and -03.
                Report.Text("TeikiTsukisu-02", String.Empty)
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiTsukisu2")).TrimEnd) Then
                Report.Text("TeikiTsukisu-02", NStr(printData.Tables(0).Rows(i).Item("TeikiTsukisu2")).TrimEnd + GOGETSU_NAME)
            End If
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki2") Then
                Report.Text("TeikiShikyuTsuki-02", String.Empty)
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki2")).TrimEnd) Then
                Report.Text("TeikiShikyuTsuki-02", NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki2")).TrimEnd + "月")
            End If
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu2") Then
                Report.Text("TeikiShikyu-02", String.Empty)
            ElseIf Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyu2")).TrimEnd) Then
                Report.Text("TeikiShikyu-02", _
                            Format(printData.Tables(0).Rows(i).Item("TeikiShikyu2"), "##,###,##0"))
            Else
                Report.Text("TeikiShikyu-02", String.Empty)
            End If

            If 0 = NInt(printData.Tables(0).Rows(i).Item("TeikiTsukisu2")) Then
                Report.Text("TeikiTsukinKbn-02", String.Empty)
            Else
                Report.Text("TeikiTsukinKbn-02", NStr(printData.Tables(0).Rows(i).Item("TeikiTsukinKbn2")))
            End If

            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu2") Then
                Report.Text("TeikiShikyuKbn-02", String.Empty)
            ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuKbn2")).TrimEnd) Then
                Report.Text("TeikiShikyuKbn-02", SHIKYU_KBN_NAME_0)
            ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuKbn2")).TrimEnd) Then
                Report.Text("TeikiShikyuKbn-02", SHIKYU_KBN_NAME_1)
            End If
            Report.Text("TeikiTsukiBiko-02", NStr(printData.Tables(0).Rows(i).Item("Bikop2")).TrimEnd)
            ''定期券項目３
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu3") Then
                Report.Text("TeikiTsukisu-03", String.Empty)
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiTsukisu3")).TrimEnd) Then
                Report.Text("TeikiTsukisu-03", NStr(printData.Tables(0).Rows(i).Item("TeikiTsukisu3")).TrimEnd + GOGETSU_NAME)
            End If
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki3") Then
                Report.Text("TeikiShikyuTsuki-03", String.Empty)
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki3")).TrimEnd) Then
                Report.Text("TeikiShikyuTsuki-03", NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuTsuki3")).TrimEnd + "月")
            End If
            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu3") Then
                Report.Text("TeikiShikyu-03", String.Empty)
            ElseIf Not "".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyu3")).TrimEnd) Then
                Report.Text("TeikiShikyu-03", _
                            Format(printData.Tables(0).Rows(i).Item("TeikiShikyu3"), "##,###,##0"))
            Else
                Report.Text("TeikiShikyu-03", String.Empty)
            End If

            If 0 = NInt(printData.Tables(0).Rows(i).Item("TeikiTsukisu3")) Then
                Report.Text("TeikiTsukinKbn-03", String.Empty)
            Else
                Report.Text("TeikiTsukinKbn-03", NStr(printData.Tables(0).Rows(i).Item("TeikiTsukinKbn3")))
            End If

            If DBNull.Value Is printData.Tables(0).Rows(i).Item("TeikiTsukisu3") Then
                Report.Text("TeikiShikyuKbn-03", String.Empty)
            ElseIf "0".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuKbn3")).TrimEnd) Then
                Report.Text("TeikiShikyuKbn-03", SHIKYU_KBN_NAME_0)
            ElseIf "1".Equals(NStr(printData.Tables(0).Rows(i).Item("TeikiShikyuKbn3")).TrimEnd) Then
                Report.Text("TeikiShikyuKbn-03", SHIKYU_KBN_NAME_1)
            End If
            Report.Text("TeikiTsukiBiko-03", NStr(printData.Tables(0).Rows(i).Item("Bikop3")).TrimEnd)
        End If

        'その都度
        Report.Text("TsukinKbn", NStr(printData.Tables(0).Rows(i).Item("TsukinKbn")))
        '口座情報－金融機関１
        Report.Text("BankName-01", NStr(printData.Tables(0).Rows(i).Item("BankName")).TrimEnd)
        Report.Text("ShitenName-01", NStr(printData.Tables(0).Rows(i).Item("ShitenName")).TrimEnd)
        ' The account type is filled only when a bank name is present; codes 1, 2 and 4 print 普通,
        ' 当座 and 貯蓄, and other codes set nothing.
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("BankName")).TrimEnd) Then
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu")).TrimEnd) Then
                Report.Text("KozaShubetsu-01", "普通")
            ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu")).TrimEnd) Then
                Report.Text("KozaShubetsu-01", "当座")
            ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu")).TrimEnd) Then
                Report.Text("KozaShubetsu-01", "貯蓄")
            End If
        End If
        Report.Text("KozaCode-01", NStr(printData.Tables(0).Rows(i).Item("KozaCode")).TrimEnd)
        '口座情報－金融機関２
        Report.Text("BankName-02", NStr(printData.Tables(0).Rows(i).Item("BankName1")).TrimEnd)
        ' The second to fifth accounts read columns with suffixes 1 to 4 and write fields -02 to
        ' -05, one number higher than the column suffix.
        Report.Text("ShitenName-02", NStr(printData.Tables(0).Rows(i).Item("ShitenName1")).TrimEnd)
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("BankName1")).TrimEnd) Then
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu1")).TrimEnd) Then
                Report.Text("KozaShubetsu-02", "普通")
            ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu1")).TrimEnd) Then
                Report.Text("KozaShubetsu-02", "当座")
            ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu1")).TrimEnd) Then
                Report.Text("KozaShubetsu-02", "貯蓄")
            End If
        End If
        Report.Text("KozaCode-02", NStr(printData.Tables(0).Rows(i).Item("KozaCode1")).TrimEnd)
        '口座情報－金融機関３
        Report.Text("BankName-03", NStr(printData.Tables(0).Rows(i).Item("BankName2")).TrimEnd)
        Report.Text("ShitenName-03", NStr(printData.Tables(0).Rows(i).Item("ShitenName2")).TrimEnd)
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("BankName2")).TrimEnd) Then
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu2")).TrimEnd) Then
                Report.Text("KozaShubetsu-03", "普通")
            ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu2")).TrimEnd) Then
                Report.Text("KozaShubetsu-03", "当座")
            ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu2")).TrimEnd) Then
                Report.Text("KozaShubetsu-03", "貯蓄")
            End If
        End If
        Report.Text("KozaCode-03", NStr(printData.Tables(0).Rows(i).Item("KozaCode2")).TrimEnd)
        '口座情報－金融機関４
        Report.Text("BankName-04", NStr(printData.Tables(0).Rows(i).Item("BankName3")).TrimEnd)
        Report.Text("ShitenName-04", NStr(printData.Tables(0).Rows(i).Item("ShitenName3")).TrimEnd)
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("BankName3")).TrimEnd) Then
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu3")).TrimEnd) Then
                Report.Text("KozaShubetsu-04", "普通")
            ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu3")).TrimEnd) Then
                Report.Text("KozaShubetsu-04", "当座")
            ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu3")).TrimEnd) Then
                Report.Text("KozaShubetsu-04", "貯蓄")
            End If
        End If
        Report.Text("KozaCode-04", NStr(printData.Tables(0).Rows(i).Item("KozaCode3")).TrimEnd)
        '口座情報－金融機関５
        Report.Text("BankName-05", NStr(printData.Tables(0).Rows(i).Item("BankName4")).TrimEnd)
        Report.Text("ShitenName-05", NStr(printData.Tables(0).Rows(i).Item("ShitenName4")).TrimEnd)
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("BankName4")).TrimEnd) Then
            If "1".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu4")).TrimEnd) Then
                Report.Text("KozaShubetsu-05", "普通")
            ElseIf "2".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu4")).TrimEnd) Then
                Report.Text("KozaShubetsu-05", "当座")
            ElseIf "4".Equals(NStr(printData.Tables(0).Rows(i).Item("KozaShubetsu4")).TrimEnd) Then
                Report.Text("KozaShubetsu-05", "貯蓄")
            End If
        End If
        Report.Text("KozaCode-05", NStr(printData.Tables(0).Rows(i).Item("KozaCode4")).TrimEnd)
        ''支給日１～１２
        '１
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis1")).TrimEnd) Then
            ' Payment dates are cut by fixed positions, so the cell must have at least ten
            ' characters laid out as yyyy/MM/dd: Substring(5,2) is the month and Substring(8,2)
            ' the day. The title month comes from NkyEditUtil.GetKyuyoShiharaiMonth given the
            ' month text and basicInfo's KyuyoShiharaiKbn, with 月 appended.
            Report.Text("ShikyubiTitle-01", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis1")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            ' NInt drops leading zeros, so 2024/04/05 prints 4月5日.
            Report.Text("Shikyubi-01", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis1")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis1")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '２
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis2")).TrimEnd) Then
            ' Slots 2 to 12 repeat slot 1 with their own column and field numbers; an empty slot
            ' sets neither its title nor its date.
            Report.Text("ShikyubiTitle-02", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis2")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-02", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis2")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis2")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '３
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis3")).TrimEnd) Then
            Report.Text("ShikyubiTitle-03", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis3")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-03", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis3")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis3")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '４
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis4")).TrimEnd) Then
            Report.Text("ShikyubiTitle-04", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis4")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-04", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis4")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis4")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '５
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis5")).TrimEnd) Then
            Report.Text("ShikyubiTitle-05", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis5")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-05", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis5")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis5")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '６
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis6")).TrimEnd) Then
            Report.Text("ShikyubiTitle-06", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis6")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-06", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis6")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis6")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '７
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis7")).TrimEnd) Then
            Report.Text("ShikyubiTitle-07", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis7")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-07", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis7")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis7")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '8
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis8")).TrimEnd) Then
            Report.Text("ShikyubiTitle-08", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis8")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-08", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis8")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis8")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '9
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis9")).TrimEnd) Then
            Report.Text("ShikyubiTitle-09", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis9")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-09", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis9")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis9")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '10
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis10")).TrimEnd) Then
            Report.Text("ShikyubiTitle-10", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis10")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-10", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis10")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis10")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '11
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis11")).TrimEnd) Then
            Report.Text("ShikyubiTitle-11", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis11")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-11", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis11")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis11")).TrimEnd.Substring(8, 2))) + "日")
        End If
        '12
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubis12")).TrimEnd) Then
            Report.Text("ShikyubiTitle-12", NkyEditUtil.GetKyuyoShiharaiMonth(NStr(printData.Tables(0).Rows(i).Item("Shikyubis12")).TrimEnd.Substring(5, 2), basicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn) + "月")
            Report.Text("Shikyubi-12", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis12")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubis12")).TrimEnd.Substring(8, 2))) + "日")
        End If
        ''支給年度別１～５
        '１
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubit1")).TrimEnd) Then
            ' The five Shikyubit dates print to Shikyubi-13 to Shikyubi-17 in month-day form with
            ' no title; unlike slots 1 to 12, an empty cell explicitly blanks the field.
            Report.Text("Shikyubi-13", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit1")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit1")).TrimEnd.Substring(8, 2))) + "日")
        Else
            Report.Text("Shikyubi-13", String.Empty)
        End If
        '２
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubit2")).TrimEnd) Then
            Report.Text("Shikyubi-14", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit2")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit2")).TrimEnd.Substring(8, 2))) + "日")
        Else
            Report.Text("Shikyubi-14", String.Empty)
        End If
        '３
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubit3")).TrimEnd) Then
            Report.Text("Shikyubi-15", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit3")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit3")).TrimEnd.Substring(8, 2))) + "日")
        Else
            Report.Text("Shikyubi-15", String.Empty)
        End If
        '４
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubit4")).TrimEnd) Then
            Report.Text("Shikyubi-16", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit4")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit4")).TrimEnd.Substring(8, 2))) + "日")
        Else
            Report.Text("Shikyubi-16", String.Empty)
        End If
        '５
        If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("Shikyubit5")).TrimEnd) Then
            Report.Text("Shikyubi-17", NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit5")).TrimEnd.Substring(5, 2))) + "月" + NStr(NInt(NStr(printData.Tables(0).Rows(i).Item("Shikyubit5")).TrimEnd.Substring(8, 2))) + "日")
        Else
            Report.Text("Shikyubi-17", String.Empty)
        End If

        ''有給付与区分
        If STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuFuyoKbn")).TrimEnd) Then
            '「有休無」は固定
            Report.Text("YuukyuFuyoKbn", KYUFUYO_KUBUN_NAME_0)
        ElseIf STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuFuyoKbn")).TrimEnd) Then
            '「有休有」は固定
            Report.Text("YuukyuFuyoKbn", KYUFUYO_KUBUN_NAME_1)
        End If

        '有給更新月
        If DBNull.Value Is printData.Tables(0).Rows(i).Item("YuukyuKoushinTsuki") Then
            ' DBNull prints 0 with the unit (0月); a non-empty value prints with its unit, such as
            ' 4月; an empty non-null string sets no text.
            Report.Text("YuukyuKoushinTsuki", "0月")
        ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuKoushinTsuki")).TrimEnd) Then
            Report.Text("YuukyuKoushinTsuki", NStr(printData.Tables(0).Rows(i).Item("YuukyuKoushinTsuki")).TrimEnd + "月")
        End If

        '有給付与限度日数
        If DBNull.Value Is printData.Tables(0).Rows(i).Item("YuukyuFuyoGendoNissu") Then
            ' The grant limit follows the same DBNull-to-zero rule with the 日 unit.
            Report.Text("YuukyuFuyoGendoNissu", "0日")
        ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuFuyoGendoNissu")).TrimEnd) Then
            Report.Text("YuukyuFuyoGendoNissu", NStr(printData.Tables(0).Rows(i).Item("YuukyuFuyoGendoNissu")).TrimEnd + "日")
        End If

        '有給更新開始年
        If DBNull.Value Is printData.Tables(0).Rows(i).Item("YuukyuKoushinKaishiNen") Then
            ' The start year follows the same rule with the 年 unit.
            Report.Text("YuukyuKoushinKaishiNen", "0年")
        ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuKoushinKaishiNen")).TrimEnd) Then
            Report.Text("YuukyuKoushinKaishiNen", NStr(printData.Tables(0).Rows(i).Item("YuukyuKoushinKaishiNen")).TrimEnd + "年")
        End If

        ''有給マイナス残区分
        If STR_FALSE.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuMinusKbn")).TrimEnd) Then
            ' The negative-balance flag uses the True/False text test; other values print nothing.
            Report.Text("YuukyuMinusKbn", "マイナス残しない")
        ElseIf STR_TRUE.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuMinusKbn")).TrimEnd) Then
            Report.Text("YuukyuMinusKbn", "マイナス残する")
        End If

        '前回有給付与日数
        If DBNull.Value Is printData.Tables(0).Rows(i).Item("ZenkaiYuukyuFuyoNissu") Then
            ' Previous grant days follow the DBNull-to-0日 rule.
            Report.Text("ZenkaiYuukyuFuyoNissu", "0日")
        ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("ZenkaiYuukyuFuyoNissu")).TrimEnd) Then
            Report.Text("ZenkaiYuukyuFuyoNissu", NStr(printData.Tables(0).Rows(i).Item("ZenkaiYuukyuFuyoNissu")).TrimEnd + "日")
        End If

        '勤続加算日数
        If DBNull.Value Is printData.Tables(0).Rows(i).Item("YuukyuKasanNissu") Then
            ' Service-based addition days follow the same rule, printing 0日 for DBNull.
            Report.Text("YuukyuKasanNissu", "0日")
        ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i).Item("YuukyuKasanNissu")).TrimEnd) Then
            Report.Text("YuukyuKasanNissu", NStr(printData.Tables(0).Rows(i).Item("YuukyuKasanNissu")).TrimEnd + "日")
        End If

    End Sub
End Class
