' Fills one report form from the tables in an OutputInfoItem and its NkyShoyoTodokeCustomInfo
' settings. OutputEdit drives the whole run. It stores the settings in fields and picks the first
' matching total row and insured-count row. It then opens the form and writes the payment era,
' year and month, the SeiriCode values, the totals, the scheduled months, the submission date and
' the visitor address block, and finally closes the form. GetSeiriCode, EditShikyuYoteGetu and
' EditShiharaiGengo are called only after the form is open, and they read the customInfo and
' DataTable fields that OutputEdit set earlier, so they depend on that order. Every data table
' field is disposed in OutputEdit's Finally block.
#Region "Imports"

Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Runtime.InteropServices

Imports Jalnorex.Ixvorio.Nky.Data
#End Region

''' <summary> 
''' 名称：総括表明細出力ユーティリティ(追加給付対応) <br/>
'''      :月別回数はすべて世帯分の合算値を設定(基金の要望により)
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.38")> _
Public Class NkyShoyoTodokeSokatsuEdit
    Inherits EditBase

    ' ------------------------------------------
    ' メンバー定数定義
    ' ------------------------------------------
    ''' <summary>クラス名</summary>
    Private Const CLASSNAME As String = "NkyShoyoTodokeSokatsu"
    ''' <summary>フォーム名</summary>
    Private Const FORMNAME As String = "NkyShoyoTodokeSokatsu"
    ''' <summary>レイヤー名</summary>
    Private Const LEIYA As String = "DATA, LABEL, WAKU, MONO"
    ''' <summary>レイヤー名(カラー)</summary>
    Private Const LEIYACOLOR As String = "DATA, LABEL, WAKU, COLOR"
    ' <summary>定数「0」</summary>
    Private Const STR_ZERO As String = "0"
    ' <summary>定数「 」</summary>
    Private Const STR_SPACE As String = " "
    ' <summary>区切り「－」</summary>
    Private Const STR_HAIFUN As String = "－"

    ' ------------------------------------------
    ' メンバー変数定義
    ' ------------------------------------------
    Private printNkyKyuyoShikyubiData As New DataTable 'NKY給与支給日データセット
    Private printCmmKomonsakiInfo As New DataTable ' CMM訪問先情報マスタ
    Private printCountOfHokensha As New DataTable 'NKY被保険者数
    Private printHokenInfo As New DataTable '保険情報マスタ
    Private printJigyosyoInfo As New DataTable '事業所情報マスタ

    ''' <summary>
    ''' Chooses the colour layer set over the monochrome one; it is read again from ReportCommonInfo
    ''' on every call.
    ''' </summary>
    Private printColorFlg As Boolean = False
    Private shikyuBi As String = String.Empty
    ''' <summary>
    ''' Replaced on each OutputEdit call; EditShikyuYoteGetu reads it, so it must be set before that
    ''' helper runs.
    ''' </summary>
    Dim customInfo As New NkyShoyoTodokeCustomInfo
    ''' <summary>
    ''' True only between a successful FormOpen and the Finally block, so FormClose runs only for a
    ''' form that actually opened.
    ''' </summary>
    Private Openflg As Boolean = False
    ''' <summary>
    ''' Set to True when the customization asks for output by business office; nothing in this class
    ''' sets it back to False, so once True it stays True for later calls on the same instance.
    ''' </summary>
    Private isOrderJigyosyo As Boolean = False

    ''' <summary>
    ''' Any exception goes on to the caller after the Finally block has closed an opened form and
    ''' disposed the tables.
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        Try

            ' 設定値を取得
            printColorFlg = ReportCommonInfo.Instance.Color

            ' レポート　カスタマイズ項目にデータをセット
            customInfo = DirectCast(info.Customize, NkyShoyoTodokeCustomInfo)

            ' Only the exact text はい turns on per-office filtering; any other value, including
            ' Nothing, leaves the flag as it was.
            If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
                isOrderJigyosyo = True
            End If

            printCmmKomonsakiInfo = info.Data.Tables("M_CmmKomonsakiInfo") '訪問先情報
            printNkyKyuyoShikyubiData = info.Data.Tables("M_NkyShoyoShikyubi") '給与支給状況データ
            printJigyosyoInfo = info.Data.Tables("M_NkyJigyosho") '事業所マスタ

            '取得した事業所CDで被保険者数を取得する
            Dim foundRows_Shokei As DataRow()
            Dim foundRows_Hokensha As DataRow()
            ' With per-office output, an empty JigyosyoCode selects rows whose JigyoshoCode is
            ' null and any other code selects rows equal to it, e.g. code 001 builds the filter
            ' JigyoshoCode = '001'; without per-office output every row is taken.
            If isOrderJigyosyo Then
                If String.Empty.Equals(customInfo.JigyosyoCode) Then
                    foundRows_Shokei = info.Data.Tables("GetTotalShikyuDataSetTbl").Select(String.Format("JigyoshoCode Is Null"))
                    foundRows_Hokensha = info.Data.Tables("SelectCountOfHokenshaTbl").Select(String.Format("JigyoshoCode Is Null"))
                Else
                    foundRows_Shokei = info.Data.Tables("GetTotalShikyuDataSetTbl").Select(String.Format("JigyoshoCode = '{0}'", customInfo.JigyosyoCode))
                    foundRows_Hokensha = info.Data.Tables("SelectCountOfHokenshaTbl").Select(String.Format("JigyoshoCode = '{0}'", customInfo.JigyosyoCode))
                End If
            Else
                foundRows_Shokei = info.Data.Tables("GetTotalShikyuDataSetTbl").Select()
                foundRows_Hokensha = info.Data.Tables("SelectCountOfHokenshaTbl").Select()
            End If

            ' Only the first matching row of each table is used; either one stays Nothing when no
            ' row matched, and later steps treat Nothing as zero.
            Dim drTotalShikyu As DataRow = Nothing '支給決定総括表
            Dim drCountHokensha As DataRow = Nothing '被保険者数

            '0件の場合はnull
            If foundRows_Shokei.Length > 0 Then
                drTotalShikyu = foundRows_Shokei(0)
            End If

            '0件の場合はnull
            If foundRows_Hokensha.Length > 0 Then
                drCountHokensha = foundRows_Hokensha(0)
            End If

            printHokenInfo = info.Data.Tables("M_NkyHoken")

            ' フォーム展開
            Openflg = False
            ' Openflg is reset before FormOpen and set only after FormOpen returns, so a failure
            ' inside FormOpen does not lead to FormClose.
            Report.FormOpen(FORMNAME, True)
            Openflg = True

            '通常は白黒
            If printColorFlg = True Then
                Report.LayerSet(LEIYACOLOR)
            Else
                Report.LayerSet(LEIYA)
            End If

            PositionSetting(Report, info)
            '支給明細書データテーブル
            Dim DateUtil As New Framework.Library.DateUtil
            Dim wareki As New JapaneseEra
            ' The payment date comes from the first row only; an empty table or a value CDate
            ' cannot read throws, and the Finally block still runs.
            Dim Ym As Date = CDate(printNkyKyuyoShikyubiData.Rows(0).Item("ShikyuBi"))
            '支払元号（元号\n支給日元号)

            wareki = DateUtil.ToJapaneseEra(Ym)
            ' The same era text goes to both fields here; Siharaibi-Gengo, year and month are
            ' overwritten below when a confirmed payment month is printed.
            Report.Text("Shikyubi01-Gengo", EditShiharaiGengo(CDate(Ym))) '元号
            Report.Text("Siharaibi-Gengo", EditShiharaiGengo(Ym)) '元号


            ' Pads to two digits, e.g. era year 5 prints 05 and month 11 prints 11.
            Dim strGengoName As String = NStr(wareki.Year).TrimEnd.PadLeft(2, "0"c)

            '支給日月(int→chr2桁、0詰)
            Report.Text("Siharaibi-01", strGengoName) '年
            Dim strMonth As String = NStr(wareki.Month).TrimEnd.PadLeft(2, "0"c)
            Report.Text("Siharaibi-02", strMonth) '月

            ' Stays 0 when no total row was found, which selects the no-payment display below.
            Dim ShikyuGytiCount As Integer

            'IE対応2014.11.14
            If drTotalShikyu IsNot Nothing Then
                ShikyuGytiCount = NInt(drTotalShikyu.Item("SU"))
            End If


            Dim SeiriCode As StructSeiriCode
            ' The office code loses its trailing spaces before lookup; in every other case the
            ' empty code makes GetSeiriCode use only the JigyoshoID 0 insurance row.
            If isOrderJigyosyo AndAlso Not String.Empty.Equals(customInfo.JigyosyoCode) Then
                SeiriCode = GetSeiriCode(customInfo.JigyosyoCode.TrimEnd())
            Else
                SeiriCode = GetSeiriCode(String.Empty)
            End If
            Report.Text("JigyoshoSeiriCode1", SeiriCode.SeiriCode1)
            Report.Text("JigyoshoSeiriCode2", SeiriCode.SeiriCode2)

            Report.Text("KenpoJimushoCode", SeiriCode.KenpoJimushoCode)

            '"1"はい 
            If "1".Equals(customInfo.ShikyuYesOrNo) AndAlso ShikyuGytiCount > 0 Then
                ' Builds the first day of ShikyuGetu in the payment date's year, e.g. ShikyuGetu 7
                ' with a payment date in year Y gives Y/7/01; a month CDate cannot read makes it
                ' throw.
                Dim KakuteiDate As Date = CDate(String.Format("{0}/{1}/01", Ym.Year, customInfo.ShikyuGetu))

                ' The year, month and era text below all come from KakuteiDate.
                Dim wareki2 As JapaneseEra = DateUtil.ToJapaneseEra(KakuteiDate)

                Report.Text("Siharaibi-Gengo", EditShiharaiGengo(KakuteiDate)) '元号
                Report.Text("Siharaibi-01", String.Format("{0:00}", wareki2.Year)) '年
                Report.Text("Siharaibi-02", String.Format("{0:00}", wareki2.Month)) '月
                ' SikyuuKubun-01 is shown only when payment is answered 1 and at least one payment
                ' exists; cases matching none of the three branches, such as a ShikyuYesOrNo other
                ' than 1 or 0, change neither field.
                Report.Visible("SikyuuKubun-01", True)
                Report.Visible("SikyuuKubun-02", False)


            ElseIf "1".Equals(customInfo.ShikyuYesOrNo) AndAlso ShikyuGytiCount = 0 Then
                ' Payment answered 1 but with no payment rows is displayed the same way as the
                ' answer 0.
                Report.Visible("SikyuuKubun-01", False)
                Report.Visible("SikyuuKubun-02", True)

                '"0"いいえ
            ElseIf "0".Equals(customInfo.ShikyuYesOrNo) Then
                Report.Visible("SikyuuKubun-01", False)
                Report.Visible("SikyuuKubun-02", True)
            End If
            '"1"はい 
            If "1".Equals(customInfo.ShikyuYesOrNo) AndAlso ShikyuGytiCount > 0 Then

                Dim seshchu As Decimal

                If drTotalShikyu Is Nothing Then
                    seshchu = 0
                Else
                    seshchu = NDec(drTotalShikyu.Item("SU"))
                End If

                Report.Text("TotalShikyu1", Strings.RSetFormat(seshchu, "###,###", 7)) '給付件数

                Dim shikyu As Decimal

                If drTotalShikyu Is Nothing Then
                    shikyu = 0
                Else
                    ' The amount is shown in thousands, rounded down, e.g. KINGAKU 1234567 prints
                    ' 1234.
                    shikyu = Math.RoundDown((NDec(drTotalShikyu.Item("KINGAKU")) / 1000), 0)
                End If

                If Not String.Empty.Equals(shikyu) Then
                    Report.Text("TotalShikyu2", Strings.RSetFormat(shikyu, "#############", 13)) '給付額(千円単位)
                End If

                Dim hiHokensya As Decimal
                If drCountHokensha Is Nothing Then
                    hiHokensya = 0
                Else
                    ' The insured count comes from the first SelectCountOfHokenshaTbl row under
                    ' the same office filter as the totals; no row prints 0.
                    hiHokensya = NDec(drCountHokensha.Item("hoKenShaSu"))
                End If

                Report.Text("Hihokensha", Strings.RSetFormat(hiHokensya, "###,###", 7)) '被保険者数

                ' ShoyoName is printed only when it is not blank after trimming trailing spaces.
                If Not String.Empty.Equals(NStr(printNkyKyuyoShikyubiData.Rows(0).Item("ShoyoName")).TrimEnd) Then
                    Report.Text("ShoyoName", NStr(printNkyKyuyoShikyubiData.Rows(0).Item("ShoyoName")).TrimEnd) '傷病名
                End If

            End If

            EditShikyuYoteGetu(Report) '支給予定月(1月～4月)

            Report.Text("TesyutsuHiG1", customInfo.TeishutsuBiEra) '元号  

            Dim isNendo As String = String.Empty
            ' Year 1 of an era is written as 元 in Japanese dates; every other value is printed as
            ' given.
            If customInfo.TeishutsuBiYear = "1" Then
                isNendo = "元"
            Else
                isNendo = customInfo.TeishutsuBiYear

            End If
            Report.Text("TesyutsuHiY1", isNendo) '西暦年
            Report.Text("TesyutsuHiM1", customInfo.TeishutsuBiMonth) '月
            Report.Text("TesyutsuHiD1", customInfo.TeishutsuBiDay) '日

            ' The address, representative and phone block prints when any one of these holds: the
            ' first insurance row's KenpoKbn is not 0, output is not per office,
            ' komonsakiInfoFlgValue is 0, or no office code was given. Or evaluates every operand,
            ' so printHokenInfo must have at least one row even when a later operand is true.
            If (NStr(printHokenInfo.Rows(0).Item("KenpoKbn")) = STR_ZERO) = False Or isOrderJigyosyo = False Or customInfo.komonsakiInfoFlgValue = STR_ZERO Or customInfo.JigyosyoCode = "" Then
                '郵便番号
                Dim ZipCode As String = NStr(printCmmKomonsakiInfo.Rows(0).Item("ZipCode")).TrimEnd
                Dim posiArr() As String
                ' The part after the hyphen is printed only when there is one. An empty code
                ' splits into one empty element and prints nothing.
                posiArr = ZipCode.Split("-"c)

                If Not String.Empty.Equals(posiArr(0)) Then
                    Report.Text("ZipCodeZenhan1", posiArr(0))
                    If posiArr.Length > 1 Then
                        Report.Text("ZipCodeKohan1", posiArr(1))
                    End If
                End If

                If (Not String.Empty.Equals(NStr(printCmmKomonsakiInfo.Rows(0).Item("Address1")).TrimEnd)) Then
                    '住所1行目
                    Report.Text("Address1", NStr(printCmmKomonsakiInfo.Rows(0).Item("Address1")).TrimEnd)
                End If

                If (Not String.Empty.Equals(NStr(printCmmKomonsakiInfo.Rows(0).Item("Address2")).TrimEnd)) Then
                    '住所2行目
                    Report.Text("Address2", NStr(printCmmKomonsakiInfo.Rows(0).Item("Address2")).TrimEnd)
                End If

                ' The representative name prints only when komonsakiInfoFlgValue is 1, even though
                ' the surrounding block also runs for other flag values.
                If "1".Equals(NStr(customInfo.komonsakiInfoFlgValue)) AndAlso Not String.Empty.Equals(NStr(printCmmKomonsakiInfo.Rows(0).Item("DaihyoshaName")).TrimEnd) Then
                    '代表者
                    Report.Text("DaihyoshaName", NStr(printCmmKomonsakiInfo.Rows(0).Item("DaihyoshaName")).TrimEnd)
                End If

                '代表者　電話番号
                Dim TelNo As String = NStr(printCmmKomonsakiInfo.Rows(0).Item("Tel1")).TrimEnd
                ' A phone number such as "03-1234-5678" is split on its hyphens, and parts 1
                ' and 2 are printed when they are present.
                posiArr = TelNo.Split("-"c)

                ' All phone fields are skipped when the text before the first hyphen is empty,
                ' even if later parts exist.
                If Not String.Empty.Equals(posiArr(0)) Then
                    '電話番号市外局番
                    Report.Text("DaihyoshaTelShi", posiArr(0))
                    '電話番号局番
                    If posiArr.Length > 1 Then
                        Report.Text("DaihyoshaTelKyoku", posiArr(1))
                    End If
                    '電話番号加入者番号
                    If posiArr.Length > 2 Then
                        Report.Text("DaihyoshaTelBan", posiArr(2))
                    End If

                End If

            End If
            '訪問先名称
            If Not String.Empty.Equals(NStr(printCmmKomonsakiInfo.Rows(0).Item("KomonsakiName")).TrimEnd) Then
                ' The visitor name prints whenever it is not blank, whatever the address condition
                ' above decided.
                Report.Text("KomonsakiName", NStr(printCmmKomonsakiInfo.Rows(0).Item("KomonsakiName")).TrimEnd) '事業所名
            End If

        Finally
            ' After the optional FormClose, every table field is disposed; the ones taken from
            ' info.Data are the caller's tables, so they are disposed here as well.
            If Openflg Then

                ' フォームを閉じる
                Report.FormClose()

            End If
            printNkyKyuyoShikyubiData.Dispose()
            printCmmKomonsakiInfo.Dispose()
            printCountOfHokensha.Dispose()
            printJigyosyoInfo.Dispose()
            printHokenInfo.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Writes up to four scheduled payment months into Shikyubi02-01 to Shikyubi02-04 and skips
    ''' empty entries, e.g. the values 4, empty, 10 print 04 in field 01 and 10 in field 03, leave
    ''' 02 blank, and any fifth value is ignored.
    ''' </summary>
    Private Sub EditShikyuYoteGetu(ByVal Report As EngineBase)

        Dim sindo = customInfo.SelectMonthValue.Length

        If sindo > 4 Then
            sindo = 4
        End If
        '支給予定月(1月～4月)
        For i As Integer = 0 To sindo - 1
            ' VB string comparison treats Nothing as equal to an empty string, so Nothing entries
            ' are skipped too.
            If customInfo.SelectMonthValue(i) <> "" Then
                Report.Text("Shikyubi02-" + (i + 1).ToString.PadLeft(2, "0"c), customInfo.SelectMonthValue(i).PadLeft(2, "0"c))
            End If

        Next

    End Sub

    ''' <summary>
    ''' 総括表明細情報対象者ＤＴから事業所情報を取得し、組合管掌ならば整理記号を設定する
    ''' </summary>
    ''' <param name="JigyoshoCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode

        ' Stays 0 when the code is empty or not found in the office table, and then only the
        ' shared JigyoshoID 0 insurance row is used.
        Dim JigyoshoID As String = STR_ZERO
        If Not JigyoshoCode.Equals(String.Empty) Then
            '事業所マスタ取得
            Dim JigyoshoRows As DataRow() _
                = Me.printJigyosyoInfo.Select(" JigyoshoCode = '" & JigyoshoCode & "'")
            If JigyoshoRows.Length > 0 Then
                JigyoshoID = NStr(JigyoshoRows(0)("JigyoshoID"))
            End If
        End If

        'ヘッダのデータを取得
        Dim Rows As DataRow()
        '保険情報取得
        Rows = printHokenInfo.Select(" JigyoshoID = 0 ")
        ' Without a JigyoshoID 0 insurance row the function reaches its end without Return and
        ' yields a default StructSeiriCode whose strings are all Nothing.
        If Rows.Length > 0 Then
            Dim KenpoJimushoCode As String = NStr(Rows(0).Item("KenpoJimushoCode"))
            Dim KenpoKanyuKbn As Boolean = NBool(Rows(0).Item("KenpoKanyuKbn"))
            Dim KenpoSeiriCode1 As String = NStr(Rows(0).Item("KenpoSeiriCode1"))
            Dim KenpoSeiriCode2 As String = NStr(Rows(0).Item("KenpoSeiriCode2"))
            Dim KounenKanyuKbn As Boolean = NBool(Rows(0).Item("KounenKanyuKbn"))
            Dim KounenSeiriCode1 As String = NStr(Rows(0).Item("KounenSeiriCode1"))
            Dim KounenSeiriCode2 As String = NStr(Rows(0).Item("KounenSeiriCode2"))

            '存在する保険情報取得
            If Not JigyoshoID.Equals(STR_ZERO) Then
                ' An office-specific row overrides only KenpoJimushoCode and the two Kenpo codes;
                ' both Kanyu flags and the Kounen codes always come from the JigyoshoID 0 row.
                Dim Rows2 As DataRow() _
                    = Me.printHokenInfo.Select(" JigyoshoID = " & JigyoshoID)
                If Rows2.Length > 0 Then
                    KenpoJimushoCode = NStr(Rows2(0).Item("KenpoJimushoCode"))
                    KenpoSeiriCode1 = NStr(Rows2(0).Item("KenpoSeiriCode1"))
                    KenpoSeiriCode2 = NStr(Rows2(0).Item("KenpoSeiriCode2"))
                End If
            End If

            Dim ret As New StructSeiriCode
            ret.KenpoJimushoCode = KenpoJimushoCode

            ' Kenpo takes precedence when both flags are set; when neither is set, only
            ' KenpoJimushoCode is filled and the three SeiriCode fields stay Nothing.
            If KenpoKanyuKbn Then
                '健保　整理組合区分がNULLだったらブランクに設定する
                If Not KenpoSeiriCode1.Equals(String.Empty) _
                    OrElse Not KenpoSeiriCode2.Equals(String.Empty) Then

                    Dim hyphen As String
                    ' The full-width hyphen joins the parts only when both are present, e.g. 12
                    ' and 345 give 12－345, while 12 with an empty second part gives 12.
                    If KenpoSeiriCode1.Equals(String.Empty) OrElse KenpoSeiriCode2.Equals(String.Empty) Then
                        hyphen = String.Empty
                    Else
                        hyphen = STR_HAIFUN
                    End If
                    ret.SeiriCode = KenpoSeiriCode1 & hyphen & KenpoSeiriCode2
                    ret.SeiriCode1 = KenpoSeiriCode1
                    ret.SeiriCode2 = KenpoSeiriCode2
                Else
                    ret.SeiriCode = String.Empty
                    ret.SeiriCode1 = String.Empty
                    ret.SeiriCode2 = String.Empty
                End If

            ElseIf KounenKanyuKbn Then
                '後期高齢　整理組合区分がNULLだったらブランクに設定する
                If Not KounenSeiriCode1.Equals(String.Empty) _
                    OrElse Not KounenSeiriCode2.Equals(String.Empty) Then

                    ' Follows the same joining rule as the Kenpo branch, applied to the Kounen
                    ' codes.
                    Dim hyphen As String
                    If KounenSeiriCode1.Equals(String.Empty) OrElse KounenSeiriCode2.Equals(String.Empty) Then
                        hyphen = String.Empty
                    Else
                        hyphen = STR_HAIFUN
                    End If
                    ret.SeiriCode = KounenSeiriCode1 & hyphen & KounenSeiriCode2
                    ret.SeiriCode1 = KounenSeiriCode1
                    ret.SeiriCode2 = KounenSeiriCode2
                Else
                    ret.SeiriCode = String.Empty
                    ret.SeiriCode1 = String.Empty
                    ret.SeiriCode2 = String.Empty
                End If
            End If

            Return ret

        End If

    End Function

    ''' <summary>
    ''' 支払元号情報の編集処理
    ''' </summary>
    ''' <returns>対象年月</returns>
    ''' <remarks></remarks>
    Private Function EditShiharaiGengo(ByVal ymd As Date) As String

        ' Returns the GetOutputGengo text for the date and the era's Era value joined by a period;
        ' OutputEdit prints the result in the Gengo fields.
        Dim dateU As New Framework.Library.DateUtil
        Dim era As Framework.Library.JapaneseEra = dateU.ToJapaneseEra(ymd)

        '年月の編集
        Dim genkiText As String = NkyReportCommon.GetOutputGengo(ymd)

        Dim SiharaiGengo As String = _
            String.Format("{0}.{1}", _
            genkiText, era.Era)

        Return SiharaiGengo

    End Function

    ''' <summary>整理記号構造体</summary>
    Private Structure StructSeiriCode
        Dim KenpoJimushoCode As String
        Dim SeiriCode1 As String
        Dim SeiriCode2 As String
        ''' <summary>
        ''' Holds both parts joined by the full-width hyphen when both exist; OutputEdit prints only
        ''' SeiriCode1, SeiriCode2 and KenpoJimushoCode.
        ''' </summary>
        Dim SeiriCode As String
    End Structure

End Class
