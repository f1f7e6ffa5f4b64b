' Prints employee social-insurance acquisition notices onto a fixed form, with up to four employee
' rows per sheet. OutputEdit copies the style, detail, advisor, office and insurance tables into a
' private DataSet and reads option flags from the style rows. It then walks the detail rows.
' Opening a sheet writes its header through NkyShahoShutokuOutputEditTitleFooter, and
' NkyShahoShutokuOutputEditMeisai picks a row slot and fills it through setdate. A new sheet
' starts after four rows, or when the notice kind changes from the previous row, or, on per-office
' output, when the office code changes. The fields sameRecordCount, objectIndex, newPageFlg and
' Openflg carry this page state between the methods and must change together.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Strings
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社保取得ソフト届書印刷帳票
''' </summary>
<ClassVersionAttribute("12.1.3")>
Public Class NkyShahoShutokuMyNumberEdit
    Inherits EditBase

    ' クラス名定数
    Private Const CLASSNAME As String = "NkyShahoShutokuMyNumberEdit"

    '帳票ファイル名定数
    Private Const FORMNAME As String = "NkyShahoShutokuMyNumber"

    Private Const STR_NEN As String = "年"
    Private Const STR_GETU As String = "月"
    Private Const STR_BI As String = "日"
    Private Const STR_ZERO As String = "0"
    Private Const STR_ONE As String = "1"
    Private Const SHUBETU_CODE_1 As String = "1"
    Private Const SHUBETU_CODE_2 As String = "2"
    Private Const SHUBETU_CODE_3 As String = "3"
    Private Const SHUBETU_CODE_5 As String = "5"
    Private Const SHUBETU_CODE_6 As String = "6"
    Private Const SHUBETU_CODE_7 As String = "7"
    Private Const TEISHU As String = "　提出"
    Private Const SPACE As String = " "
    ''' <summary>
    ''' Names of the input tables that OutputEdit copies. After copying, other methods reach some of
    ''' them by ordinal position instead of by these names.
    ''' </summary>
    Private Const M_NkyOutputStyle As String = "M_NkyOutputStyle"
    Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"
    Private Const NkyShahoShutokuOutputTbl9 As String = "NkyShahoShutokuOutputTbl9"
    Private Const NkyShahoShutokuOutputTbl12 As String = "NkyShahoShutokuOutputTbl12"
    Private Const M_NkyHoken As String = "M_NkyHoken"
    Private Const M_NkyJigyosho As String = "M_NkyJigyosho"
    Private Const HAIFUN As String = "－"

    ''' <summary>
    ''' Private copies of the input tables. Tables(0) is the output style table, Tables(1) the
    ''' employee detail table, and Tables(2) the advisor info table, because OutputEdit adds them in
    ''' that order.
    ''' </summary>
    Private printDataSet As New DataSet
    ''' <summary>
    ''' True when the next detail row must first write a sheet header. The header method clears it,
    ''' and the four-row break in NkyShahoShutokuOutputEditMeisai sets it again.
    ''' </summary>
    Private newPageFlg As Boolean = True
    ''' <summary>
    ''' Number of detail rows placed on the open sheet. It is raised before each row is placed and
    ''' reset to 0 at each page break, so it reads 1 for the first row of a sheet.
    ''' </summary>
    Private sameRecordCount As Integer = 0
    ''' <summary>
    ''' Row slot on the form that setdate writes to: 1 to 4 in mono output and 5 to 8 in color
    ''' output. setdate ignores its own parameter of the same name and reads this field.
    ''' </summary>
    Private objectIndex As Integer = 0
    ''' <summary>
    ''' Raw ResultKind of the current row. Its value modulo 10 selects the pension-only, health-only
    ''' or combined treatment.
    ''' </summary>
    Private shubetuId As Integer = 0
    Private du As New DateUtil
    Private jpEra As JapaneseEra
    ' 生年月日元号ID配列
    Private birthDayEraList As Integer() = {3, 4, 5}
    ' 資格取得元号ID配列
    Private shutokuDayEraList As Integer() = {4, 5}
    Private shubetuCode As String = String.Empty
    Private birthday As DateTime
    ''' <summary>
    ''' True while a form is open, so that FormClose is called exactly once for each FormOpen,
    ''' including from the Finally block.
    ''' </summary>
    Private Openflg As Boolean = False
    Private customInfo As NkyShahoShutokuOutputCustomInfo
    Private kenpoKbn As String
    ''' <summary>
    ''' Set when style 015 is enabled; the header then also prints the representative's name.
    ''' </summary>
    Private outputKmnNamFlg As Boolean = False
    ''' <summary>
    ''' Set from style 014. It makes the header look up the office's own reference codes and lets a
    ''' change of office code force a new sheet.
    ''' </summary>
    Private jigyoPage As Boolean = False
    ''' <summary>
    ''' 組合健保出力用添付資料印刷かどうか
    ''' </summary>
    Public Property IsKumiaiKenpo As Boolean = False

    ''' <summary>
    ''' 帳票印刷処理
    ''' </summary>
    ''' <param name="Report">Reportクラス</param>
    ''' <param name="info">OutputInfoItemクラス</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        'PrintDataSetへ印刷に必要な出力情報テーブル及びマスタテーブルを設定
        printDataSet.Tables.Add(info.Data.Tables(M_NkyOutputStyle).Copy)
        ' Only one detail table is used. Tbl9 wins when both exist, and the table that is copied
        ' becomes Tables(1).
        If Not info.Data.Tables(NkyShahoShutokuOutputTbl9) Is Nothing Then
            printDataSet.Tables.Add(info.Data.Tables(NkyShahoShutokuOutputTbl9).Copy)
        ElseIf Not info.Data.Tables(NkyShahoShutokuOutputTbl12) Is Nothing Then
            printDataSet.Tables.Add(info.Data.Tables(NkyShahoShutokuOutputTbl12).Copy)
        End If
        printDataSet.Tables.Add(info.Data.Tables(M_CmmKomonsakiInfo).Copy)
        printDataSet.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy)
        printDataSet.Tables.Add(info.Data.Tables(M_NkyHoken).Copy)
        customInfo = CType(info.Customize, NkyShahoShutokuOutputCustomInfo)
        ' Reads the first insurance row unconditionally, so M_NkyHoken must hold at least one row.
        ' A value of "0" combined with per-office output can suppress the advisor address block in
        ' the header.
        kenpoKbn = NullReplace.NStr(info.Data.Tables(M_NkyHoken).Rows(0)("KenpoKbn"))
        ' The filter compares the code without trimming, unlike the 015 scan below. If no 014 row
        ' exists, jigyoPage keeps its default of False.
        Dim outputStyleCodeArr As DataRow() = printDataSet.Tables(M_NkyOutputStyle).Select("OutputStyleCode = '014'")
        If outputStyleCodeArr.Length > 0 Then '事業所別に印刷申請した場合をチェック2017/07/27
            If "1".Equals(NullReplace.NStr(outputStyleCodeArr(0)("OutputStyleKbn"))) Then
                jigyoPage = True
            Else
                jigyoPage = False
            End If
        End If
        ' Scans every style row so that any enabled 015 entry turns on the representative name.
        ' Once set, the flag is never cleared.
        For idx As Integer = 0 To printDataSet.Tables(0).Rows.Count - 1 '帳票スタイルから組合健保用資料用紙の有無を判断
            If "015".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(idx)("OutputStyleCode")).TrimEnd) AndAlso
               "1".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(idx)("OutputStyleKbn")).TrimEnd) Then
                outputKmnNamFlg = True
            End If
        Next
        Dim layerName As String
        ' The layer list selects which drawing layers the engine shows. CloseForm builds the same
        ' two strings, so both places must change together.
        If ReportCommonInfo.Instance.Color = True Then
            layerName = "DATA(COLOR),LABEL,WAKU,COLOR"
        Else
            layerName = "DATA,LABEL,WAKU,MONO"
        End If

        Try
            '印刷用データセットからテーブル毎にデータを取得
            'レコード件数分ループし帳票に値をセット
            Openflg = False
            ' Each iteration places one employee row. A sheet is opened lazily when newPageFlg is
            ' set, and it is opened only if none is open already, because a kind or office break
            ' in CloseForm opens its own sheet.
            For i As Integer = 0 To printDataSet.Tables(1).Rows.Count - 1
                If newPageFlg = True Then
                    If (Not Openflg) Then
                        Report.FormOpen(FORMNAME, True)
                        Openflg = True
                        Report.LayerSet(layerName)
                        PositionSetting(Report, info)
                        ' Every marker on all eight slots is hidden at open, so a sheet shows only
                        ' the markers that setdate switches on for the rows it fills.
                        disableAllMaru(Report)
                    End If
                    NkyShahoShutokuOutputEditTitleFooter(Report, i)
                End If
                ' Counted before the row is placed, so NkyShahoShutokuOutputEditMeisai sees 1 for
                ' the first row of a sheet and 4 for the last.
                sameRecordCount += 1
                NkyShahoShutokuOutputEditMeisai(Report, info, i)
            Next
        Finally
            ' Closes a sheet left open after the last row or after an exception. A sheet that was
            ' closed after a full four-row page is not closed again.
            If (Openflg) Then
                Report.FormClose()
            End If
        End Try
        printDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Hides the insurance circles, both era-marker sets, kind marks, acquisition and dependant
    ''' marks and address-type marks on slots 1 through 8. Names are built as prefix &amp; "-0"
    ''' &amp; slot, so slot 3 of Syubetsu2 is "Syubetsu2-03".
    ''' </summary>
    Private Sub disableAllMaru(ByVal Report As EngineBase)

        Report.Visible("KenpoMaru", False)
        Report.Visible("KounenMaru", False)
        Report.Visible("KenpoMaru1", False)
        Report.Visible("KounenMaru1", False)


        For i As Integer = 1 To 8

            For Each era As Integer In birthDayEraList
                Report.Visible("BirthdayGengo" & era & "-0" & NullReplace.NStr(i), False)
            Next
            For Each era As Integer In shutokuDayEraList
                Report.Visible("KenpoShutokuGG" & era & "-0" & NullReplace.NStr(i), False)
            Next
            Report.Visible("Syubetsu1-0" & NullReplace.NStr(i), False)
            Report.Visible("Syubetsu2-0" & NullReplace.NStr(i), False)
            Report.Visible("Syubetsu3-0" & NullReplace.NStr(i), False)
            Report.Visible("Syubetsu5-0" & NullReplace.NStr(i), False)
            Report.Visible("Syubetsu6-0" & NullReplace.NStr(i), False)
            Report.Visible("Syubetsu7-0" & NullReplace.NStr(i), False)
            Report.Visible("SyutokuKubunSin-0" & NullReplace.NStr(i), False)
            Report.Visible("SyutokuKubunTomo-0" & NullReplace.NStr(i), False)
            Report.Visible("SyutokuKubunFune-0" & NullReplace.NStr(i), False)

            Report.Visible("FuyosuNasi-0" & NullReplace.NStr(i), False)
            Report.Visible("FuyosuAri-0" & NullReplace.NStr(i), False)

            Report.Visible("ShutokuAge70-0" & NullReplace.NStr(i), False)
            Report.Visible("ShutokuShortTime-0" & NullReplace.NStr(i), False)
            Report.Visible("ShutokuMoreThanTwo-0" & NullReplace.NStr(i), False)
            Report.Visible("ShutokuKeizoku-0" & NullReplace.NStr(i), False)
            Report.Visible("ShutokuSonota-0" & NullReplace.NStr(i), False)
            Report.Visible("ShutokuAddressKaigai-0" & NullReplace.NStr(i), False)
            Report.Visible("ShutokuAddressTanki-0" & NullReplace.NStr(i), False)
            Report.Visible("ShutokuAddressOther-0" & NullReplace.NStr(i), False)
        Next
    End Sub


    ''' <summary>
    ''' Writes the sheet header for the row at index i: the insurance circle, the reference codes,
    ''' the submission date and the advisor contact block. Color output writes the suffixed field
    ''' names (KenpoMaru1, Tesyutsu4 to 6, ZipCode3/4, Tel4 to 6 and so on), and mono output writes
    ''' the base names.
    ''' </summary>
    Private Sub NkyShahoShutokuOutputEditTitleFooter(ByVal Report As EngineBase, ByVal i As Integer)

        ' Zip and phone values come from the first advisor row and are split on "-". For example,
        ' "03-1234-5678" gives three parts for the three phone fields, and a value with no dash
        ' fills only the first field.
        Dim iflen1 As String = NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd()
        Dim iflen2 As String = NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd()
        Dim ZipCode1 As String() = iflen1.Split("-"c)
        Dim Tel1 As String() = iflen2.Split("-"c)

        shubetuId = NullReplace.NInt(printDataSet.Tables(1).Rows(i)("ResultKind"))
        '届書種別（健保単独or年金単独or共通）
        If ReportCommonInfo.Instance.Color = True Then
            ' With VB Mod, kinds 1, 4, 11 and 14 match here and show the pension circle; kinds 2,
            ' 5, 12 and 15 match below and show the health circle. Any other kind, such as 3, 6 or
            ' 7, shows neither circle.
            If 0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10 Then '種別が年金単独
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", True)
            ElseIf 0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10 Then '種別が健保単独
                Report.Visible("KenpoMaru1", True)
                Report.Visible("KounenMaru1", False)
            Else
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", False)
            End If
            Dim seiri As StructSeiriCode
            ' On per-office output, the office-specific reference codes for this row's office are
            ' used. Otherwise GetSeiriCode gets an empty code and falls back to the general
            ' insurance row.
            If jigyoPage Then
                seiri = GetSeiriCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd)
            Else
                seiri = GetSeiriCode(String.Empty)
            End If
            Report.Text("JigyoshoSeiriCode2-1", seiri.SeiriCode1)
            Report.Text("JigyoshoSeiriCode2-2", seiri.SeiriCode2)
            Report.Text("KenpoJimushoCode1", seiri.KenpoJimushoCode) '2009/08/26追加
            Report.Text("TesyutsuEra2", customInfo.TeishutsuBiEra)
            ' A submission year of "1" is printed as 元, the usual way of writing the first year of
            ' a Japanese era; any other value is printed as given.
            Report.Text("Tesyutsu4", If("1".Equals(customInfo.TeishutsuBiYear), "元", customInfo.TeishutsuBiYear))
            Report.Text("Tesyutsu5", customInfo.TeishutsuBiMonth)
            Report.Text("Tesyutsu6", customInfo.TeishutsuBiDay)
            ' The advisor zip, address and phone are left blank only when all four conditions
            ' fail: kenpoKbn is "0", output is per office, style 015 is off, and the row carries
            ' an office code. The advisor name below is printed in every case.
            If (kenpoKbn <> "0") Or (Not jigyoPage) Or outputKmnNamFlg Or NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd = "" Then
                Report.Text("ZipCode3", ZipCode1(0))
                ' The second zip part is written only when the split produced it, so a value with
                ' no dash does not index past the array.
                If 1 < ZipCode1.Length Then
                    Report.Text("ZipCode4", ZipCode1(1))
                End If
                Report.Text("Address3", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address1")).TrimEnd)
                Report.Text("Address4", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address2")).TrimEnd) '2009/11/10追加

                If outputKmnNamFlg = True Then
                    Report.Text("DaihyoshaName1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")).TrimEnd)
                End If
                Report.Text("Tel4", Tel1(0))
                If 1 < Tel1.Length Then
                    Report.Text("Tel5", Tel1(1))
                    If 2 < Tel1.Length Then
                        Report.Text("Tel6", Tel1(2))
                    End If
                End If
            End If
            Report.Text("KomonsakiName1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")).TrimEnd)
        Else
            ' Same kind-to-circle mapping as the color branch, applied to the mono field names.
            If 0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10 Then '種別が年金単独
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", True)
            ElseIf 0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10 Then '種別が健保単独
                Report.Visible("KenpoMaru", True)
                Report.Visible("KounenMaru", False)
            Else
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", False)
            End If
            Dim seiri As StructSeiriCode
            If jigyoPage Then
                seiri = GetSeiriCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd)
            Else
                seiri = GetSeiriCode(String.Empty)
            End If
            Report.Text("JigyoshoSeiriCode1-1", seiri.SeiriCode1)
            Report.Text("JigyoshoSeiriCode1-2", seiri.SeiriCode2)
            Report.Text("KenpoJimushoCode", seiri.KenpoJimushoCode) '2009/08/26追加
            Report.Text("TesyutsuEra1", customInfo.TeishutsuBiEra)
            Report.Text("Tesyutsu1", If("1".Equals(customInfo.TeishutsuBiYear), "元", customInfo.TeishutsuBiYear))
            Report.Text("Tesyutsu2", customInfo.TeishutsuBiMonth)
            Report.Text("Tesyutsu3", customInfo.TeishutsuBiDay)
            ' Same rule as the color branch for blanking the advisor contact block, here for the
            ' mono fields.
            If (kenpoKbn <> "0") Or (Not jigyoPage) Or outputKmnNamFlg Or NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd = "" Then
                Report.Text("ZipCode1", ZipCode1(0))
                If 1 < ZipCode1.Length Then
                    Report.Text("ZipCode2", ZipCode1(1))
                End If
                Report.Text("Address", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address1")).TrimEnd)
                Report.Text("Address2", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address2")).TrimEnd) '2009/11/10追加

                If outputKmnNamFlg = True Then
                    Report.Text("DaihyoshaName", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")).TrimEnd)
                End If
                Report.Text("Tel1", Tel1(0))
                If 1 < Tel1.Length Then
                    Report.Text("Tel2", Tel1(1))
                    If 2 < Tel1.Length Then
                        Report.Text("Tel3", Tel1(2))
                    End If
                End If
            End If
            Report.Text("KomonsakiName", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")).TrimEnd)
        End If
        ' Clearing the flag stops OutputEdit from writing the header again for later rows on this
        ' sheet.
        newPageFlg = False

    End Sub

    ''' <summary>
    ''' Picks the slot for row i and decides whether the row starts a new sheet. For example, in
    ''' mono with four rows of the same kind, the counts 1 to 4 map to slots 1 to 4; after the
    ''' fourth row the sheet closes, so the fifth row opens a new sheet at slot 1.
    ''' </summary>
    Private Sub NkyShahoShutokuOutputEditMeisai(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)
        If ReportCommonInfo.Instance.Color Then
            ' Count 4 is handled separately because 4 Mod 4 is 0. Color gives slots 5, 6, 7 and 8
            ' for counts 1 to 4.
            If sameRecordCount = 4 Then
                objectIndex = 8
            Else
                objectIndex = (sameRecordCount Mod 4) + 4
            End If
        Else
            If sameRecordCount = 4 Then
                objectIndex = 4
            Else
                objectIndex = sameRecordCount Mod 4
            End If
        End If

        '種別が前レコードと異なる、もしくは事業所が異なる場合は改ページ。
        If (i <> 0) AndAlso (sameRecordCount <> 1) AndAlso (sameRecordCount <> 5) Then
            ' A change of ResultKind forces a new sheet. For example, in mono, if rows 0 and 1 are
            ' kind 1 and row 2 is kind 2, row 2 would take slot 3. Instead, CloseForm reopens the
            ' form, resets objectIndex to 1 and leaves the count at 1, so row 2 lands in slot 1.
            If Not NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ResultKind")).Equals(NullReplace.NStr(printDataSet.Tables(1).Rows(i - 1)("ResultKind"))) Then
                sameRecordCount = 0
                CloseForm(Report, info, i)
                setdate(Report, i, objectIndex)
                Exit Sub
            End If
            ' Only on per-office output, a change of office code between neighbouring rows also
            ' starts a new sheet, using the same reopen path as a change of kind.
            If jigyoPage And Not NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).Equals(NullReplace.NStr(printDataSet.Tables(1).Rows(i - 1)("JigyoshoCodeKA"))) Then
                sameRecordCount = 0
                CloseForm(Report, info, i)
                setdate(Report, i, objectIndex)
                Exit Sub
            End If
        End If
        '４人分表示したら改ページ
        If 0 <> sameRecordCount AndAlso 0 = sameRecordCount Mod 4 Then
            setdate(Report, i, objectIndex)
            sameRecordCount = 0
            If (Openflg) Then
                Report.FormClose()
                Openflg = False
            End If
            newPageFlg = True
            Exit Sub
        End If
        setdate(Report, i, objectIndex)
    End Sub

    ''' <summary>
    ''' Fills one employee slot: name, birth date with its era marker, kind mark, personal number or
    ''' pension number, acquisition date, remuneration amounts, acquisition checkboxes and, unless
    ''' suppressed, the home address. Every field name is suffixed with "-0" and the slot held in
    ''' Me.objectIndex.
    ''' </summary>
    Private Sub setdate(ByVal Report As EngineBase, ByVal i As Integer, ByVal objectIndex As Integer)
        Dim ShubetuHyoukiFlg As Boolean = True

        shubetuId = NullReplace.NInt(printDataSet.Tables(1).Rows(i)("ResultKind"))
        Dim shubetu As String = NullReplace.NStr(shubetuId)
        Report.Text("ShainNameFurigana-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShainNameFuriganaKA")).TrimEnd)
        Report.Text("ShainName-0" & NullReplace.NStr(Me.objectIndex), MidB2(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShainNameKA")).TrimEnd, 1, 30).Value)

        ' The three birth-era markers for this slot are hidden first, so that only the era of this
        ' row's birth date is shown. A null birth date leaves all three hidden and the date text
        ' blank.
        For Each era As Integer In birthDayEraList
            Report.Visible("BirthdayGengo" & era & "-0" & NullReplace.NStr(Me.objectIndex), False)
        Next
        If Not printDataSet.Tables(1).Rows(i)("BirthdayKA") Is System.DBNull.Value Then
            jpEra = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("BirthdayKA")))
            Report.Visible("BirthdayGengo" & jpEra.EraNumber & "-0" & NullReplace.NStr(Me.objectIndex), True)
            Report.Text("Birthday-0" & NullReplace.NStr(Me.objectIndex), EditYmd(jpEra))

        End If
        ' Dependant and in-office flags are converted to booleans before decoding. An unrecognised
        ' sex code returns Nothing, and then no kind mark is turned on below.
        shubetuCode = KindDeCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("SeibetsuKA")).TrimEnd, NullReplace.NBool(printDataSet.Tables(1).Rows(i)("KounaiinKbnKA")), NullReplace.NBool(printDataSet.Tables(1).Rows(i)("HihokenshaKbnKA")))

        Select Case shubetuCode
            Case "1"
                Report.Visible("Syubetsu1-0" & NullReplace.NStr(Me.objectIndex), True)
                Report.Visible("Syubetsu2-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu3-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu5-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu6-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu7-0" & NullReplace.NStr(Me.objectIndex), False)
            Case "2"
                Report.Visible("Syubetsu1-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu2-0" & NullReplace.NStr(Me.objectIndex), True)
                Report.Visible("Syubetsu3-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu5-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu6-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu7-0" & NullReplace.NStr(Me.objectIndex), False)
            Case "3"
                Report.Visible("Syubetsu1-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu2-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu3-0" & NullReplace.NStr(Me.objectIndex), True)
                Report.Visible("Syubetsu5-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu6-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu7-0" & NullReplace.NStr(Me.objectIndex), False)
            Case "5"
                Report.Visible("Syubetsu1-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu2-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu3-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu5-0" & NullReplace.NStr(Me.objectIndex), True)
                Report.Visible("Syubetsu6-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu7-0" & NullReplace.NStr(Me.objectIndex), False)
            Case "6"
                Report.Visible("Syubetsu1-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu2-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu3-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu5-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu6-0" & NullReplace.NStr(Me.objectIndex), True)
                Report.Visible("Syubetsu7-0" & NullReplace.NStr(Me.objectIndex), False)
            Case "7"
                Report.Visible("Syubetsu1-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu2-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu3-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu5-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu6-0" & NullReplace.NStr(Me.objectIndex), False)
                Report.Visible("Syubetsu7-0" & NullReplace.NStr(Me.objectIndex), True)
        End Select

        ' The new-acquisition mark is shown for every row that is placed.
        Report.Visible("SyutokuKubunSin-0" & NullReplace.NStr(Me.objectIndex), True)
        Dim shainId As Integer = NullReplace.NInt(printDataSet.Tables(1).Rows(i)("ShainMyNumberID"))
        ' Outside the union-insurance mode, MyNumberKbn 0 always prints the pension number
        ' (KounenCode1KA followed by KounenCode2KA). Otherwise a registered non-empty personal
        ' number is printed, and the pension number is the fallback.
        If Not IsKumiaiKenpo Then
            If customInfo.MyNumberKbn = 0 Then
                Report.Text("MyNumberID-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("KounenCode1KA")) & NullReplace.NStr(printDataSet.Tables(1).Rows(i)("KounenCode2KA")))

            ElseIf customInfo.MyNumberList.ContainsKey(shainId) AndAlso Not String.Empty.Equals(customInfo.MyNumberList.Item(shainId)) Then
                Report.Text("MyNumberID-0" & NullReplace.NStr(Me.objectIndex), customInfo.MyNumberList.Item(shainId))
                ' With MyNumberKbn 1, printing a personal number suppresses the address block
                ' further down.
                If customInfo.MyNumberKbn = 1 Then
                    ShubetuHyoukiFlg = False
                End If
            Else '2019 曖昧表記での作成時に、マイナンバーの登録ない場合は、年金証書番号を表記する
                Report.Text("MyNumberID-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("KounenCode1KA")) & NullReplace.NStr(printDataSet.Tables(1).Rows(i)("KounenCode2KA")))
            End If
        Else
            ' In union-insurance mode, nothing falls back to the pension number. The field is
            ' filled only when MyNumberKbn is non-zero and a non-empty personal number exists, and
            ' the address is suppressed only when, in addition, KumiaiAddressOutputKbn is off.
            If customInfo.MyNumberKbn <> 0 Then
                If customInfo.MyNumberList.ContainsKey(shainId) AndAlso Not String.Empty.Equals(customInfo.MyNumberList.Item(shainId)) Then
                    Report.Text("MyNumberID-0" & NullReplace.NStr(Me.objectIndex), customInfo.MyNumberList.Item(shainId))
                    If customInfo.MyNumberKbn = 1 AndAlso Not customInfo.KumiaiAddressOutputKbn Then
                        ShubetuHyoukiFlg = False
                    End If
                End If
            End If
        End If

        ' Acquisition-era markers 4 and 5 are reset for this slot before the one matching the
        ' chosen date is shown.
        For Each era As Integer In shutokuDayEraList
            Report.Visible("KenpoShutokuGG" & era & "-0" & NullReplace.NStr(Me.objectIndex), False)
        Next
        ' Pension-only kinds (1 and 4 modulo 10) take the pension acquisition date. Kinds 2, 3, 5
        ' and 6 take the health-insurance date, and kind 7 leaves the date blank. Every kind
        ' writes to the same KenpoShutokuYmd field.
        If 0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10 Then '種別が年金単独
            If Not printDataSet.Tables(1).Rows(i)("KounenShutokuYmdKA") Is System.DBNull.Value Then
                '国年資格取得年月日（2017/01/31）
                Dim KBJpEra As JapaneseEra = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KounenShutokuYmdKA")))
                Report.Text("KenpoShutokuYmd-0" & NullReplace.NStr(Me.objectIndex), EditYmd(KBJpEra))
                Report.Visible("KenpoShutokuGG" & KBJpEra.EraNumber & "-0" & NullReplace.NStr(Me.objectIndex), True)
            End If
        ElseIf 0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 3) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10 OrElse 0 = (shubetuId - 6) Mod 10 Then '種別が健保単独
            If Not printDataSet.Tables(1).Rows(i)("KenpoShutokuYmdKA") Is System.DBNull.Value Then
                '健保資格取得年月日（2017/01/31）
                Dim KPJpEra As JapaneseEra = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KenpoShutokuYmdKA")))
                Report.Text("KenpoShutokuYmd-0" & NullReplace.NStr(Me.objectIndex), EditYmd(KPJpEra))
                Report.Visible("KenpoShutokuGG" & KPJpEra.EraNumber & "-0" & NullReplace.NStr(Me.objectIndex), True)
            End If
        ElseIf 0 = (shubetuId - 7) Mod 10 Then   '種別が共通
        End If
        ' Cash and in-kind monthly amounts are printed with thousands separators through
        ' editMoney.
        Report.Text("TsukaGetsuGaku-0" & NullReplace.NStr(Me.objectIndex), editMoney(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("MikomiHoushuTsukaKA"))))
        Report.Text("GenbutsuGetsuGaku-0" & NullReplace.NStr(Me.objectIndex), editMoney(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("MikomiHoushuGenbutsuKA"))))
        ' The total is summed as Decimal and laid out with Strings.RSetFormat using pattern
        ' ########0 and width 9, so it has no separators. For example, 200000 + 15000 gives
        ' 215000.
        Dim gouKeiTmp As Decimal = NullReplace.NDec(printDataSet.Tables(1).Rows(i)("MikomiHoushuTsukaKA")) + NullReplace.NDec(printDataSet.Tables(1).Rows(i)("MikomiHoushuGenbutsuKA"))
        Report.Text("Gokei-0" & NullReplace.NStr(Me.objectIndex), Strings.RSetFormat(gouKeiTmp, "########0", 9))

        '2015/04/08 報酬の下に「有」表記の追加
        If Not printDataSet.Tables(1).Rows(i)("FuyosuKA") Is System.DBNull.Value AndAlso 0 < NullReplace.NInt(printDataSet.Tables(1).Rows(i)("FuyosuKA")) Then
            Report.Visible("FuyosuNasi-0" & NullReplace.NStr(Me.objectIndex), False)
            Report.Visible("FuyosuAri-0" & NullReplace.NStr(Me.objectIndex), True)
        Else
            Report.Visible("FuyosuNasi-0" & NullReplace.NStr(Me.objectIndex), True)
            Report.Visible("FuyosuAri-0" & NullReplace.NStr(Me.objectIndex), False)
        End If
        ' Each acquisition checkbox follows its boolean column, and NullReplace.NBool converts a
        ' null value first.
        Report.Visible("ShutokuAge70-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NBool(printDataSet.Tables(1).Rows(i)("ShutokuAge70")))
        Report.Visible("ShutokuShortTime-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NBool(printDataSet.Tables(1).Rows(i)("ShortTimeWorkKbn")))
        Report.Visible("ShutokuMoreThanTwo-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NBool(printDataSet.Tables(1).Rows(i)("ShutokuMoreThanTwo")))
        Report.Visible("ShutokuKeizoku-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NBool(printDataSet.Tables(1).Rows(i)("ShutokuKeizoku")))
        Report.Visible("ShutokuSonota-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NBool(printDataSet.Tables(1).Rows(i)("ShutokuSonota")))
        Report.Text("ShutokuSonotaComment-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShutokuSonotaComment")))
        ' The flag is cleared only when a personal number was printed under MyNumberKbn 1, in
        ' which case the zip, address and address-type marks stay blank.
        If ShubetuHyoukiFlg Then
            ' Substring(4, 4) needs at least 8 characters, so only values of that length are
            ' split as 123-4567. The character at index 3 is skipped as the separator.
            If 7 < NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Length Then '2014/08/14
                Report.Text("ZipCodeZen-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Substring(0, 3))
                Report.Text("ZipCodeKo-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Substring(4, 4))
            Else
                ' Values of seven characters or fewer, such as a zip code without a hyphen, go
                ' unsplit into the first zip field.
                Report.Text("ZipCodeZen-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")))
            End If

            Report.Text("Address-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("Address1KA")) & NullReplace.NStr(printDataSet.Tables(1).Rows(i)("Address2KA")).TrimEnd)
            ' Codes 1, 2 and 3 each show one address-type mark. Any other value shows none,
            ' because every mark was hidden when the sheet was opened.
            Select Case NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShutokuAddress"))
                Case "1"
                    Report.Visible("ShutokuAddressKaigai-0" & NullReplace.NStr(Me.objectIndex), True)
                Case "2"
                    Report.Visible("ShutokuAddressTanki-0" & NullReplace.NStr(Me.objectIndex), True)
                Case "3"
                    Report.Visible("ShutokuAddressOther-0" & NullReplace.NStr(Me.objectIndex), True)
            End Select
            Report.Text("ShutokuAddressComment-0" & NullReplace.NStr(Me.objectIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShutokuAddressComment")))
        End If
        ' Prints a check mark in the confirmation box when SoshitsuKaishuMesshitsu is set.
        If NullReplace.NBool(printDataSet.Tables(1).Rows(i)("SoshitsuKaishuMesshitsu")) Then
            Report.Text("ShikakukakuninYouhi-0" & NullReplace.NStr(Me.objectIndex), "レ")
        End If
    End Sub

    ''' <summary>
    ''' Builds the two-digit year, month and day of an era date. For example, era year 5, month 4
    ''' and day 1 gives "050401". If the era date's text form is empty, it returns an empty string
    ''' instead.
    ''' </summary>
    Private Function EditYmd(ByVal jpEra As JapaneseEra) As String
        If String.Empty.Equals(NullReplace.NStr(jpEra.ToString)) Then
            Return String.Empty
        End If

        Dim sb As New StringBuilder
        If 1 = NullReplace.NStr(jpEra.Year).Length Then
            sb.Append("0")
        End If
        sb.Append(jpEra.Year)
        If 1 = NullReplace.NStr(jpEra.Month).Length Then
            sb.Append("0")
        End If
        sb.Append(NullReplace.NStr(jpEra.Month))
        If 1 = NullReplace.NStr(jpEra.Day).Length Then
            sb.Append("0")
        End If
        sb.Append(NullReplace.NStr(jpEra.Day))

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Maps a row to a kind-mark code. Insured persons who are not dependants get "1" for sex "0",
    ''' "2" for sex "1", and "3" when the in-office flag is set. Dependants get "5", "6" or "7" by
    ''' the same rules. The in-office flag takes precedence over sex.
    ''' </summary>
    Private Function KindDeCode(ByVal Seibetsu As String, ByVal KounaiinKbn As Boolean, ByVal HihokenshaKbn As Boolean) As String
        If Not HihokenshaKbn Then
            If Not KounaiinKbn Then
                If "0".Equals(NullReplace.NStr(Seibetsu)) Then '男性
                    Return "1"
                ElseIf "1".Equals(NullReplace.NStr(Seibetsu)) Then '女性
                    Return "2"
                End If
            Else
                Return "3"
            End If
        Else
            If Not KounaiinKbn Then
                If "0".Equals(Seibetsu) Then '男性被扶養者
                    Return "5"
                ElseIf "1".Equals(NullReplace.NStr(Seibetsu)) Then '女性被扶養者
                    Return "6"
                End If
            Else
                Return "7"
            End If
        End If
        ' Reached only when the sex code is neither "0" nor "1" and the in-office flag is off.
        Return Nothing
    End Function


    ''' <summary>
    ''' Starts a fresh sheet in the middle of the loop, when the kind or the office changes. It
    ''' closes any open form, reopens and prepares it as OutputEdit does, resets objectIndex to the
    ''' first slot (5 in color, 1 in mono) and writes the header for row i.
    ''' </summary>
    Private Sub CloseForm(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)
        If (Openflg) Then
            Report.FormClose()
            Openflg = False
        End If
        Dim layerName As String
        If ReportCommonInfo.Instance.Color = True Then
            layerName = "DATA(COLOR),LABEL,WAKU,COLOR"
            objectIndex = 5
        Else
            layerName = "DATA,LABEL,WAKU,MONO"
            objectIndex = 1
        End If
        Report.FormOpen(FORMNAME, True)
        Openflg = True
        Report.LayerSet(layerName)
        PositionSetting(Report, info)
        disableAllMaru(Report)
        NkyShahoShutokuOutputEditTitleFooter(Report, i)
        ' The caller has just set the count to 0, so this makes it 1. The replacing row counts as
        ' the first on the new sheet, and the next row goes to the second slot.
        sameRecordCount += 1
    End Sub
    ''' <summary>
    ''' Formats a numeric string with thousands separators; for example, "250000" becomes "250,000"
    ''' and zero becomes "0". Non-numeric text is passed through NDec before formatting.
    ''' </summary>
    Private Function editMoney(ByVal money As String) As String
        If money Is Nothing Then
            Return String.Empty
        End If

        Return Format(NullReplace.NDec(money), "##,###,##0")

    End Function
    ''' <summary>整理コード戻値構造体
    ''' </summary>
    Private Structure StructSeiriCode
        ''' <summary>健保組合所コード
        ''' </summary>
        Dim KenpoJimushoCode As String
        ''' <summary>整理コード１
        ''' </summary>
        Dim SeiriCode1 As String
        ''' <summary>整理コード２
        ''' </summary>
        Dim SeiriCode2 As String
        ''' <summary>整理コード
        ''' </summary>
        Dim SeiriCode As String
    End Structure
    ''' <summary>整理コード取得処理
    ''' </summary>
    ''' <param name="JigyoshoCode">事業所コード</param>
    ''' <returns>整理コード構造体</returns>
    ''' <remarks></remarks>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode
        ' Works out the reference codes printed in the header. The general insurance row
        ' (JigyoshoID 0) supplies the defaults, and when an office code resolves to an office ID,
        ' that office's health-insurance codes override them.
        Dim gakuiHokenRows As DataRow()
        Dim jigyoshoId As String = "0"
        Dim kenpoKanyu As Boolean
        Dim kounenKanyu As Boolean
        Dim strKenpoSeiriCode1, strKenpoSeiriCode2, strKounenSeiriCode1, strKounenSeiriCode2 As String
        Dim strKenpoJimushoCode As String
        Dim seiriInfo As New StructSeiriCode
        'JigyoshoIDを取得
        If Not JigyoshoCode.Equals(String.Empty) Then
            ' The office code is placed unquoted in the filter, so the comparison follows the
            ' column's data type. If no office row matches, jigyoshoId stays "0" and only the
            ' general row is used.
            Dim modfRows As DataRow() = printDataSet.Tables(M_NkyJigyosho).Select(" JigyoshoCode = " & JigyoshoCode)
            If modfRows.Length > 0 Then
                jigyoshoId = NullReplace.NStr(modfRows(0)("JigyoshoID"))
            End If
        End If
        '一般レコードから必要な値を取得
        gakuiHokenRows = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")       '2010/01/06追加
        ' With no general row, the returned structure keeps every field at its default of Nothing,
        ' and the header then prints blanks.
        If gakuiHokenRows.Length > 0 Then
            strKenpoJimushoCode = NullReplace.NStr(gakuiHokenRows(0)("KenpoJimushoCode"))
            kenpoKanyu = NullReplace.NBool(gakuiHokenRows(0)("KenpoKanyuKbn"))
            strKenpoSeiriCode1 = NullReplace.NStr(gakuiHokenRows(0)("KenpoSeiriCode1"))
            strKenpoSeiriCode2 = NullReplace.NStr(gakuiHokenRows(0)("KenpoSeiriCode2"))
            kounenKanyu = NullReplace.NBool(gakuiHokenRows(0)("KounenKanyuKbn"))
            strKounenSeiriCode1 = NullReplace.NStr(gakuiHokenRows(0)("KounenSeiriCode1"))
            strKounenSeiriCode2 = NullReplace.NStr(gakuiHokenRows(0)("KounenSeiriCode2"))
            '該当事業所で新聞がある場合',2010/01/06
            If Not jigyoshoId.Equals("0") Then
                ' The office row replaces only the office code and the two health-insurance
                ' reference codes. The enrolment flags and the pension codes always come from the
                ' general row.
                Dim gakuiHokenRowsJi As DataRow() = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = " & jigyoshoId)
                If gakuiHokenRowsJi.Length > 0 Then
                    strKenpoJimushoCode = NullReplace.NStr(gakuiHokenRowsJi(0)("KenpoJimushoCode")) 'ここではKenpoJimushoCodeだけ事業所を優先します。
                    strKenpoSeiriCode1 = NullReplace.NStr(gakuiHokenRowsJi(0)("KenpoSeiriCode1"))
                    strKenpoSeiriCode2 = NullReplace.NStr(gakuiHokenRowsJi(0)("KenpoSeiriCode2"))
                End If
            End If

            seiriInfo.KenpoJimushoCode = strKenpoJimushoCode
            '事業所コードが存在しない場合は一般に代表
            If kenpoKanyu Then
                If Not strKenpoSeiriCode1.Equals(String.Empty) OrElse Not strKenpoSeiriCode2.Equals(String.Empty) Then
                    Dim str As String
                    ' The full-width dash joins the two parts only when both are present. For
                    ' example, "12" and "AB" give "12－AB", while "12" and an empty second part
                    ' give "12".
                    If strKenpoSeiriCode1.Equals(String.Empty) OrElse strKenpoSeiriCode2.Equals(String.Empty) Then
                        str = String.Empty
                    Else
                        str = HAIFUN
                    End If
                    seiriInfo.SeiriCode = strKenpoSeiriCode1 & str & strKenpoSeiriCode2
                    seiriInfo.SeiriCode1 = strKenpoSeiriCode1
                    seiriInfo.SeiriCode2 = strKenpoSeiriCode2
                Else
                    seiriInfo.SeiriCode = String.Empty
                    seiriInfo.SeiriCode1 = String.Empty
                    seiriInfo.SeiriCode2 = String.Empty
                End If
            ElseIf kounenKanyu Then
                ' Same joining rule as for the health-insurance codes, applied to the pension
                ' reference codes.
                If Not strKounenSeiriCode1.Equals(String.Empty) OrElse Not strKounenSeiriCode2.Equals(String.Empty) Then
                    Dim str As String
                    If strKounenSeiriCode1.Equals(String.Empty) OrElse strKounenSeiriCode2.Equals(String.Empty) Then
                        str = String.Empty
                    Else
                        str = HAIFUN
                    End If
                    seiriInfo.SeiriCode = strKounenSeiriCode1 & str & strKounenSeiriCode2
                    seiriInfo.SeiriCode1 = strKounenSeiriCode1
                    seiriInfo.SeiriCode2 = strKounenSeiriCode2
                Else
                    seiriInfo.SeiriCode = String.Empty
                    seiriInfo.SeiriCode1 = String.Empty
                    seiriInfo.SeiriCode2 = String.Empty
                End If
            End If
        End If
        Return seiriInfo
    End Function


End Class
