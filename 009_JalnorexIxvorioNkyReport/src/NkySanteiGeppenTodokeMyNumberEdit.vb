' Prints the NkySanteiGeppenTodokeMyNumber form with up to five detail rows per page. OutputEdit
' copies the source tables into printData, works out how many pages are needed, and then, for each
' page, opens the form, hides the per-slot check marks and writes each row's pay, era date, seiri
' code, contact and number fields before closing the form. Rows go into slots 01–05 on the colour
' layer or 06–10 on the mono layer, depending on the engine's Color setting. When the customised
' JigyoshoPageFlgValue is 1, a new page starts whenever JigyoshoCode changes between consecutive
' rows; otherwise rows run on continuously. The per-row lookups depend on the jimushoID and
' naibuID fields being set from the current row first, and the private helpers turn stored strings
' and numbers into the printed text.
Imports Jalnorex.Ixvorio
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
'''     ・和暦変換を改元対応印刷
''' 16.04 点検対応（翌期事業所対策）
''' </summary>
<ClassVersionAttribute("12.1.2")> _
Public Class NkySanteiGeppenTodokeMyNumberEdit
    Inherits EditBase

    ''' <summary>
    ''' Form name passed to Report.FormOpen at the start of every page.
    ''' </summary>
    Private Const FORMNAME As String = "NkySanteiGeppenTodokeMyNumber"

    ''' <summary>
    ''' Layer lists handed to Report.LayerSet before each row is written: LEIYA on monochrome
    ''' output, LEIYA_COLOR when the engine's Color flag is on.
    ''' </summary>
    Private Const LEIYA As String = "DATA,LABEL,WAKU,MONO"
    Private Const LEIYA_COLOR As String = "DATA(COLOR),LABEL,WAKU,COLOR"

    Private Const SHOUWA As String = "昭和"
    Private Const HEISEI As String = "平成"
    Private Const STR_ZERO As String = "0"
    Private Const STR_ONE As String = "1"
    Private Const STR_TWO As String = "2"
    Private Const STR_THREE As String = "3"
    Private Const STR_FIVE As String = "5"
    Private Const STR_SIX As String = "6"
    Private Const STR_SEVEN As String = "7"

    ''' <summary>
    ''' Patterns for VB Format. FORMAT_1 turns 1234567 into "1,234,567". FORMAT_2 has one more digit
    ''' place and is used for the thousand-unit remuneration and the payment totals.
    ''' </summary>
    Private Const FORMAT_1 As String = "##,###,##0"
    Private Const FORMAT_2 As String = "###,###,##0"

    Private Const SLASH As String = "/"
    Private Const HALF As String = "-"

    ''' <summary>
    ''' Source table names. OutputEdit copies the four tables into printData in the order
    ''' M_CmmKomonsakiInfo, T_NkyShahoSantei, M_NkyHoken, M_NkyJigyosho, so index-based reads such
    ''' as printData.Tables(1) and Tables(2) depend on that order.
    ''' </summary>
    Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"
    Private Const T_NkyShahoSantei As String = "T_NkyShahoSantei"
    Private Const M_NkyHoken As String = "M_NkyHoken"
    Private Const M_NkyJigyosho As String = "M_NkyJigyosho"

    Private Const HAIFUN As String = "－"

    ''' <summary>
    ''' Working copies of the source tables, filled at the start of OutputEdit and disposed after
    ''' its last page.
    ''' </summary>
    Private printData As New DataSet
    ''' <summary>
    ''' Assigned from ReportCommonInfo.Instance.Color in OutputEdit. setReprotControlsVisible reads
    ''' it, so it must be assigned before that call.
    ''' </summary>
    Private printColorFlg As Boolean = False
    ''' <summary>
    ''' Holds the current row's JigyoshoCode only for the per-office page-break comparison.
    ''' </summary>
    Private jigyoshoCode As String = String.Empty
    ''' <summary>
    ''' Key of the row being printed. OutputEdit sets jimushoID and naibuID from each row before
    ''' reading NkyHokenRow and CmmKomonsakiInfoRow, and both properties filter on these values.
    ''' </summary>
    Private jimushoID As String = String.Empty
    Private naibuID As Integer = 0

    ''' <summary>
    ''' Options from info.Customize: paging mode, submission date, number mode, contact-info flag
    ''' and MyNumberList. It is assigned early in OutputEdit and read throughout the row loop.
    ''' </summary>
    Private custInfo As NkySanteiOutputCustomInfo


    ''' <summary>
    ''' Rows of the M_NkyHoken copy (printData.Tables(2)) that match the current jimushoID and
    ''' naibuID. Both values are wrapped in quotes in the filter, so they are compared as text; no
    ''' match gives an empty array.
    ''' </summary>
    Private ReadOnly Property NkyHokenRow() As DataRow()
        Get
            Dim Select_Str As String = String.Empty
            Select_Str = "JimushoID = '" & Me.jimushoID _
            & "' AND NaibuID = '" & naibuID & "'"
            Return printData.Tables(2).Select(Select_Str)

        End Get
    End Property

    ''' <summary>
    ''' Applies the same filter as NkyHokenRow to the M_CmmKomonsakiInfo copy (printData.Tables(0)).
    ''' OutputEdit takes the first match for the name, postcode, address and phone printed on the
    ''' form.
    ''' </summary>
    Private ReadOnly Property CmmKomonsakiInfoRow() As DataRow()
        Get
            Dim Select_Str As String = String.Empty
            Select_Str = "JimushoID = '" & Me.jimushoID _
            & "' AND NaibuID = '" & naibuID & "'"
            Return printData.Tables(0).Select(Select_Str)

        End Get
    End Property

    ''' <summary>
    ''' Backing field for IsKumiaiKenpo. When it is true, OutputEdit leaves the MyNumber field blank
    ''' on every row, so callers set it before OutputEdit runs.
    ''' </summary>
    Private _IsKumiaiKenpo As Boolean = False
    ''' <summary>組合健康保険単体を対象としている</summary>
    Public Property IsKumiaiKenpo() As Boolean
        Get
            Return _IsKumiaiKenpo
        End Get
        Set(value As Boolean)
            _IsKumiaiKenpo = value
        End Set
    End Property

    ''' <summary>データ設定</summary>
    ''' <param name="Report">出力エンジン</param>
    ''' <param name="info">出力情報マージン指定情報</param>
    Public Overrides Sub OutputEdit(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As Framework.Report.Engine.OutputInfoItem)
        Dim viewCount As Integer = 0
        ' Counts rows printed since the last per-office break. The slot index total is derived
        ' from it as kamokuKanjo Mod 5.
        Dim kamokuKanjo As Integer = 0
        Dim rowIndex As Integer
        Dim formOpen As Boolean = False
        ' total is the zero-based slot on the current page (0–4) and is reset to 0 when a form
        ' closes. totalCnt is the index in printData.Tables(1) of the next row to print and never
        ' resets.
        Dim total As Integer = 0
        Dim totalCnt As Integer = 0
        Dim totalCnt1 As Integer = 0
        Dim pageCnt As Integer = 0
        Dim dtNkyShainKihon As Data.NkyShainInfoData
        Dim dtNkyShainHoken As Data.NkyShainHokenData
        Dim kenpoKbn As String
        ' Loop index for building one representative row per run of equal JigyoshoCode values.
        Dim chenchCoun As Integer
        Dim pageNumber As Integer
        Dim pageMaxFlg As Integer
        Dim pageMaxCnt As Integer
        Dim shahoSanteiList As DataTable
        Dim shahoSanteiRow As DataRow
        Dim shahoSanteiHalfRow As DataRow
        Dim jyugyouSelectList As DataRow()
        Dim zipCodeRow As DataRow()
        Dim shainInfoRows As Data.NkyShainInfoData.M_NkyShainInfoRow()
        Dim shainHokenRows As Data.NkyShainHokenData.M_NkyShainHokenRow()
        ' Copied from custInfo.komonsakiInfoFlgValue. A non-zero value is one of the conditions
        ' that lets the contact postcode, address and phone print.
        Dim cmmKomonsakiInfoFlg As Integer 'コメント先情報のフラグ

        ' Filled by GetSeiriCode for each row whose office has an M_NkyHoken row.
        Dim seiriCode As StructSeiriCode

        ' Converts dates to Japanese era parts. The era year and month come from ToJapaneseEra,
        ' and the era name comes from NkyReportCommon.CreateDateStringYmd.
        Dim dateUtil As New Framework.Library.DateUtil
        Dim jaEra As JapaneseEra
        Dim tmpYear As String
        Dim tmpDate As Date

        ' The copies are added in a fixed order, which makes printData.Tables(0) to Tables(3) line
        ' up with the index-based reads used later.
        printData.Tables.Add(info.Data.Tables(M_CmmKomonsakiInfo).Copy())
        printData.Tables.Add(info.Data.Tables(T_NkyShahoSantei).Copy())
        printData.Tables.Add(info.Data.Tables(M_NkyHoken).Copy())
        printData.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy())

        ' The employee info and insurance tables are merged into typed data sets so that their
        ' typed rows (ShainMyNumberID, GeppenAge70, KounenCode1 and so on) can be read directly.
        dtNkyShainKihon = New Data.NkyShainInfoData
        dtNkyShainKihon.Merge(info.Data.Tables("M_NkyShainInfo"))
        dtNkyShainHoken = New Data.NkyShainHokenData
        dtNkyShainHoken.Merge(info.Data.Tables("M_NkyShainHoken"))

        '件数取得
        pageMaxCnt = info.Data.Tables(1).Rows.Count
        ' Chooses the colour or mono layer for the whole run. Every slot field name depends on
        ' this choice.
        printColorFlg = Framework.Report.Engine.ReportCommonInfo.Instance.Color

        ' Base number for slot-suffixed controls. A slot's suffix is layerNum + total, so the
        ' third slot (total 2) on mono writes to "-08" and on colour to "-03".
        Dim layerNum As Integer = If(printColorFlg, 1, 6)

        custInfo = info.Customize

        ' Reads KenpoKbn from the first M_NkyHoken row, so that table needs at least one row. The
        ' value later helps decide whether the contact postcode, address and phone print.
        kenpoKbn = NullReplace.NStr(info.Data.Tables(M_NkyHoken).Rows(0)("KenpoKbn"))
        ' A value of 1 gives each JigyoshoCode its own group of pages. Any other value prints rows
        ' continuously, five to a page.
        pageNumber = custInfo.JigyoshoPageFlgValue

        cmmKomonsakiInfoFlg = custInfo.komonsakiInfoFlgValue

        If (pageNumber = 1) Then  '事業所別ページ
            ' Per-office page count. A clone of the santei table gets the first source row, then
            ' every row whose JigyoshoCode differs from the row before it. This relies on rows
            ' being grouped by code and on there being at least one row, because Rows(0) is read
            ' directly.
            shahoSanteiList = info.Data.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Clone

            shahoSanteiRow = shahoSanteiList.NewRow
            shahoSanteiRow = info.Data.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(0)


            ' ImportRow copies the source row into the clone. The NewRow created just above is
            ' replaced before use and never added.
            shahoSanteiList.ImportRow(shahoSanteiRow)


            ' Compares each row with the next one. For codes A,A,B,B,B,C it imports rows 0, 2 and
            ' 5, giving one entry per office.
            For chenchCoun = 0 To (pageMaxCnt - 2)
                Dim shahoSantei1 As String = NullReplace.NStr(info.Data.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(chenchCoun).Item("JigyoshoCode"))
                Dim shahoSantei2 As String = NullReplace.NStr(info.Data.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(chenchCoun + 1).Item("JigyoshoCode"))
                If (shahoSantei1.Equals(shahoSantei2)) Then

                Else
                    shahoSanteiHalfRow = shahoSanteiList.NewRow
                    shahoSanteiHalfRow = info.Data.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(chenchCoun + 1)

                    shahoSanteiList.ImportRow(shahoSanteiHalfRow)
                End If
            Next
            totalCnt1 = shahoSanteiList.Rows.Count
            For jigyoshoCont As Integer = 1 To totalCnt1
                Dim currentJigyoho As String
                Dim jigyoshoCount As Integer
                ' ToString on a null code gives an empty string, which selects the null-code
                ' branch below.
                currentJigyoho = shahoSanteiList.Rows(jigyoshoCont - 1).Item("JigyoshoCode").ToString
                If Not (String.Empty.Equals(currentJigyoho)) Then
                    ' Counts every row carrying this code. The code is put into the filter without
                    ' quotes, so the comparison follows the column's type.
                    jigyoshoCount = info.Data.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Select(" JigyoshoCode =" + currentJigyoho).Length
                Else
                    ' Rows with no JigyoshoCode are counted together as one group.
                    jigyoshoCount = info.Data.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Select(" JigyoshoCode is null ").Length '個人宛てのデータを取得
                End If

                ' Adds the ceiling of count / 5 to the page count. For example, 7 rows for one
                ' code and 3 for another give 2 + 1 = 3 pages.
                If jigyoshoCount Mod 5 = 0 Then
                    pageCnt = pageCnt + (jigyoshoCount \ 5)
                Else
                    pageCnt = pageCnt + (jigyoshoCount \ 5) + 1
                End If
            Next
        Else
            ' Continuous mode uses pages = ceiling(pageMaxCnt / 5). For example, 12 rows give 3
            ' pages and 10 rows give 2.
            If pageMaxCnt Mod 5 = 0 Then
                pageCnt = pageMaxCnt \ 5
            Else
                pageCnt = (pageMaxCnt \ 5) + 1
            End If
        End If

        '帳票のページ数分出力
        For pageMaxFlg = 0 To pageCnt - 1

            ' Each page runs inside Try/Finally, so the form opened here is closed even if writing
            ' a row throws. formOpen stops FormClose from running when FormOpen itself failed.
            Try
                formOpen = False
                Report.FormOpen(FORMNAME, True)
                formOpen = True
                '初期設定を行う
                '列オープンフラグによって、出力する列数が異なる
                setReprotControlsVisible(Report, printColorFlg)

                ' Fills up to five slots per page. The check marks hidden by
                ' setReprotControlsVisible are switched back on per row below, so slots left empty
                ' on a short last page keep them hidden.
                For viewCount = 0 To 4
                    ' Once every row of printData.Tables(1) has been printed, the page stops
                    ' filling.
                    If (totalCnt = printData.Tables(1).Rows.Count) Then
                        Exit For
                    End If
                    '行カウンタで改行するか判断する
                    rowIndex = viewCount
                    If (pageNumber = 1) Then '事業所別ページ
                        ' From the second slot onward, a JigyoshoCode that differs from the
                        ' previous row's ends the page, and kamokuKanjo is zeroed. For example,
                        ' office A with 3 rows leaves kamokuKanjo at 3. Without the reset, B's
                        ' second row would get total = 4 and land in slot 5 instead of slot 2.
                        If rowIndex > 0 Then
                            Me.jigyoshoCode = NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JigyoshoCode"))
                            Dim jigyoCurrent As String = NullReplace.NStr(printData.Tables(1).Rows(totalCnt - 1)("JigyoshoCode"))
                            If (Not (Me.jigyoshoCode.Equals(jigyoCurrent))) Then
                                kamokuKanjo = 0
                                Exit For
                            End If
                        End If
                    Else
                        ' Continuous mode also stops at pageMaxCnt, the row count read from
                        ' info.Data earlier.
                        If totalCnt >= pageMaxCnt Then
                            Exit For
                        End If
                    End If

                    ' These must be assigned before the two property reads below, because both
                    ' properties filter on them.
                    Me.jimushoID = NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JimushoID"))
                    naibuID = NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("NaibuID"))
                    '所属先情報からデータを取得
                    jyugyouSelectList = Me.NkyHokenRow
                    'コメント先情報からデータを取得
                    zipCodeRow = Me.CmmKomonsakiInfoRow

                    ' Finds the employee info row for this KanriID whose StartYmd–EndYmd range
                    ' covers the first day of TekiyoKaishiYm. The dates are compared as quoted
                    ' strings, so TekiyoKaishiYm "201809" becomes '20180901'. An empty result
                    ' skips the number and short-time fields.
                    shainInfoRows = CType(dtNkyShainKihon.M_NkyShainInfo.Select(
                    String.Format("KanriID = {0} AND StartYmd <= '{1}' AND '{1}' <= EndYmd",
                                  NullReplace.NInt(printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(totalCnt)("KanriID")),
                                  [String].Format("{0}01", NullReplace.NStr(printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(totalCnt)("TekiyoKaishiYm"))))),
                        Data.NkyShainInfoData.M_NkyShainInfoRow())
                    ' Applies the same period match to the insurance table. An empty result skips
                    ' the sokyu month, the number field and the Geppen check marks and comments.
                    shainHokenRows = CType(dtNkyShainHoken.M_NkyShainHoken.Select(
                        String.Format("KanriID = {0} AND StartYmd <= '{1}' AND '{1}' <= EndYmd",
                                      NullReplace.NInt(printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(totalCnt)("KanriID")),
                                  [String].Format("{0}01", NullReplace.NStr(printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(totalCnt)("TekiyoKaishiYm"))))),
                        Data.NkyShainHokenData.M_NkyShainHokenRow())

                    ' The seiri code prints only when the office has an M_NkyHoken row. The
                    ' control suffix is 1 on colour and 2 on mono.
                    If 0 < jyugyouSelectList.Length Then

                        If (pageNumber = 1) Then '事業所別ページ
                            ' Per-office mode passes the row's JigyoshoCode so GetSeiriCode can
                            ' use that office's codes.
                            seiriCode = GetSeiriCode(NullReplace.NStr(printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(totalCnt)("JigyoshoCode")))
                        Else
                            ' Continuous mode passes an empty code, so GetSeiriCode uses only the
                            ' JigyoshoID 0 row.
                            seiriCode = GetSeiriCode(String.Empty)
                        End If
                        Report.Text(String.Format("KenpoSeiriCode1-{0}", If(printColorFlg, 1, 2)), seiriCode.SeiriCode1)
                        Report.Text(String.Format("KenpoSeiriCode2-{0}", If(printColorFlg, 1, 2)), seiriCode.SeiriCode2)
                    End If

                    'データ項目を出力(社会保険算定届記事データ)
                    If printColorFlg Then
                        'カラー
                        'レイヤー設定
                        Report.LayerSet(LEIYA_COLOR)

                        ' Colour slot controls are named with "-0" followed by total + 1, giving
                        ' -01 to -05.
                        Report.Text("KenpoCode-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("KenpoCode")))
                        Report.Text("ShainName-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShainName")))
                        ' A stored "0" prints as blank. Any other value is cut to thousands by
                        ' integer division, so 285500 prints as "285".
                        If NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JyuzenKenpoHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKenpoHoushu-0" & NullReplace.NStr(total + 1), "")
                        Else
                            Report.Text("JyuzenKenpoHoushu-0" & NullReplace.NStr(total + 1), Format(NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("JyuzenKenpoHoushu")) \ 1000, FORMAT_2))
                        End If
                        If NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JyuzenKounenHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKounenHoushu-0" & NullReplace.NStr(total + 1), "")
                        Else
                            Report.Text("JyuzenKounenHoushu-0" & NullReplace.NStr(total + 1), Format(NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("JyuzenKounenHoushu")) \ 1000, FORMAT_2))
                        End If

                        ' Skips null and the all-zero value. "201809" becomes "2018/09/01" for
                        ' CDate, and the form then gets the era name, the era year and the month
                        ' of that date.
                        If (Not IsDBNull(printData.Tables(1).Rows(totalCnt)("JyuzenKaiteiTsuki")) AndAlso
                            Not "000000".Equals(printData.Tables(1).Rows(totalCnt)("JyuzenKaiteiTsuki"))) Then

                            tmpDate = CDate((NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JyuzenKaiteiTsuki")).Insert(4, "/") & "/01"))
                            Report.Text(String.Format("JyuzenKaiteiGengo-{0:00}", total + 1), NkyReportCommon.CreateDateStringYmd(tmpDate, "g", False))
                            tmpYear = dateUtil.ToJapaneseEra(tmpDate).Year.ToString()

                            ' An era year of 1 prints as 元, the usual way of writing the first
                            ' year of an era.
                            If tmpYear = STR_ONE Then
                                tmpYear = "元"
                            End If

                            Report.Text(String.Format("JyuzenKaiteiNen-{0:00}", total + 1), tmpYear)


                            ' Prints the month as ToJapaneseEra gives it, without padding, unlike
                            ' TekiyoKaishiYmMonth below.
                            Report.Text("JyuzenKaiteiTsuki-0" & NullReplace.NStr(total + 1), dateUtil.ToJapaneseEra(tmpDate).Month)

                        End If
                        'End 月次改元対応


                        Report.Text("ShiharaiKisoTsuki1-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoTsuki1")))
                        Report.Text("ShiharaiKisoNissu1-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoNissu1")))
                        Report.Text("ShiharaiKisoTsuki2-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoTsuki2")))
                        Report.Text("ShiharaiKisoNissu2-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoNissu2")))
                        Report.Text("ShiharaiKisoTsuki3-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoTsuki3")))
                        Report.Text("ShiharaiKisoNissu3-0" & NullReplace.NStr(total + 1), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoNissu3")))

                        '○+記載例23 。支払定額 + 実物給与額の金額の表示方法が変更になった件の対応（12.02 修正）S
                        Report.Text("KinsenShiharai1-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("KinsenShiharai1"))))
                        Report.Text("KinsenShiharai2-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("KinsenShiharai2"))))
                        Report.Text("KinsenShiharai3-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("KinsenShiharai3"))))

                        ' Prints each payment in kind with FORMAT_1, so a zero amount shows as "0"
                        ' rather than blank.
                        Report.Text("GenbutsuShiharai1-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("GenbutsuShiharai1"))))
                        Report.Text("GenbutsuShiharai2-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("GenbutsuShiharai2"))))
                        Report.Text("GenbutsuShiharai3-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("GenbutsuShiharai3"))))
                        '○+記載例23 。支払定額 + 実物給与額の金額の表示方法が変更になった件の対応（12.02 修正）E


                        Report.Text("ShiharaiGokei1-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShiharaiGakuKei1"))))
                        Report.Text("ShiharaiGokei2-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShiharaiGakuKei2"))))
                        Report.Text("ShiharaiGokei3-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShiharaiGakuKei3"))))

                        ' The total and the average below use FORMAT_1; the three monthly totals
                        ' above use FORMAT_2.
                        Report.Text("ShikyuGoukei-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShikyuGoukei"))))
                        If (printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm") IsNot System.DBNull.Value) Then
                            ' When TekiyoKaishiYm is not null it must have at least six
                            ' characters, because DateFormat reads Substring(0, 4) and
                            ' Substring(4, 2).
                            tmpDate = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm"))))
                            Report.Text(String.Format("TekiyoKaishiYmEra-{0:00}", total + 1), NkyReportCommon.CreateDateStringYmd(tmpDate, "g", False))
                            Report.Text("TekiyoKaishiYmYear-0" & NullReplace.NStr(total + 1), NkyReportCommon.CreateDateStringYmd(tmpDate, "y", False))
                        End If
                        If (printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm") IsNot System.DBNull.Value) Then
                            jaEra = dateUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm")))))
                            ' Pads the month on the left with a space to width 2, so 9 prints as "
                            ' 9".
                            Report.Text("TekiyoKaishiYmMonth-0" & NullReplace.NStr(total + 1), jaEra.Month.ToString().PadLeft(2, " "c))

                        End If
                        Report.Text("ShikyuHeikin-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShikyuHeikin"))))
                        ' ShuseiHeikin and SokyuShiharai print only when their integer value is
                        ' non-zero; zero leaves the field blank. ShikyuHeikin, by contrast, prints
                        ' "0".
                        If NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("ShuseiHeikin")) <> 0 Then
                            Report.Text("ShuseiHeikin-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShuseiHeikin"))))
                        End If
                        If NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("SokyuShiharai")) <> 0 Then
                            Report.Text("SokyuShiharai-0" & NullReplace.NStr(total + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("SokyuShiharai"))))
                        End If
                        ' The month comes from ShokoukyuYm when it is present.
                        If (printData.Tables(1).Rows(totalCnt)("ShokoukyuYm") IsNot System.DBNull.Value) Then
                            jaEra = dateUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShokoukyuYm")))))
                            Report.Text("ShokoukyuYmMonth-0" & NullReplace.NStr(total + 1), jaEra.Month)
                        Else

                            '2017年・健保対応
                            '3/4月は表示を変更する
                            Dim 昇給年月 As Date
                            昇給年月 = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("SanteikaishiYm"))))
                            ' Without ShokoukyuYm, the month comes from SanteikaishiYm (at least
                            ' six characters), moved one month later when TokureiYokugetsu is set.
                            ' For example, "201803" prints 3, or 4 with the option on.
                            If custInfo.TokureiYokugetsu Then
                                昇給年月 = 昇給年月.AddMonths(1)
                            End If
                            jaEra = dateUtil.ToJapaneseEra(昇給年月)
                            Report.Text("ShokoukyuYmMonth-0" & NullReplace.NStr(total + 1), jaEra.Month)

                        End If


                        '提出日
                        Report.Text("TesyutsuEra", custInfo.TeishutsuBiEra)
                        ' The submission date fields are page-level and are rewritten with the
                        ' same custInfo values for every row. A year of "1" prints as 元.
                        If custInfo.TeishutsuBiYear = STR_ONE Then
                            Report.Text("TesyutsuYear", "元")
                        Else
                            Report.Text("TesyutsuYear", custInfo.TeishutsuBiYear)
                        End If
                        Report.Text("TesyutsuMonth", custInfo.TeishutsuBiMonth)
                        Report.Text("TesyutsuDay", custInfo.TeishutsuBiDay)

                        ' KomonsakiName prints whenever a contact row exists. The postcode,
                        ' address and phone are withheld only when KenpoKbn is "0", per-office
                        ' paging is on, komonsakiInfoFlgValue is 0 and the row has a JigyoshoCode.
                        ' If any one of these fails, they print.
                        If 0 < zipCodeRow.Length Then
                            Report.Text("KomonsakiName", NullReplace.NStr(zipCodeRow(0).Item("KomonsakiName")))

                            If kenpoKbn <> STR_ZERO Or
                                pageNumber <> 1 Or
                                cmmKomonsakiInfoFlg <> 0 Or
                                NullReplace.NStr(printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(totalCnt)("JigyoshoCode")) = "" Then
                                ' GetZipCode splits on the hyphen, so "123-4567" fills
                                ' ZipCodeZenhan with "123" and ZipCodeGohan with "4567".
                                Report.Text("ZipCodeZenhan", GetZipCode(NullReplace.NStr(zipCodeRow(0).Item("ZipCode")), True))
                                Report.Text("ZipCodeGohan", GetZipCode(NullReplace.NStr(zipCodeRow(0).Item("ZipCode")), False))

                                'コメント先フラグ０含めて出力する
                                Report.Text("Address1", NullReplace.NStr(zipCodeRow(0).Item("Address1")))
                                Report.Text("Address2", NullReplace.NStr(zipCodeRow(0).Item("Address2")))
                                ' DaihyoshaName prints only when the flag's string form is exactly
                                ' "1".
                                If "1".Equals(NullReplace.NStr(custInfo.komonsakiInfoFlgValue)) Then
                                    Report.Text("DaihyoshaName", NullReplace.NStr(zipCodeRow(0).Item("DaihyoshaName")))
                                End If

                                ' All three phone parts come from Tel1 split on hyphens, so
                                ' "03-1234-5678" fills Tel1, Tel2 and Tel3 with "03", "1234" and
                                ' "5678".
                                Report.Text("Tel1", GetTelNo(NullReplace.NStr(zipCodeRow(0).Item("Tel1")), 1))
                                Report.Text("Tel2", GetTelNo(NullReplace.NStr(zipCodeRow(0).Item("Tel1")), 2))
                                Report.Text("Tel3", GetTelNo(NullReplace.NStr(zipCodeRow(0).Item("Tel1")), 3))


                            End If
                        End If

                    Else
                        'レイヤー設定
                        Report.LayerSet(LEIYA)
                        ' Mono slot controls use total + 6 padded to two digits, giving -06 to
                        ' -10. The rest of this branch mirrors the colour branch field by field,
                        ' but the page-level fields carry suffix 1 and the address and phone go to
                        ' Address3/4 and Tel4–6.
                        Report.Text("KenpoCode-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("KenpoCode")))
                        Report.Text("ShainName-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShainName")))
                        If NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JyuzenKenpoHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKenpoHoushu-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), "")
                        Else
                            ' Uses the same thousand-unit cut as the colour branch, e.g. 1200000
                            ' prints as "1,200".
                            Report.Text("JyuzenKenpoHoushu-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), Format(NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("JyuzenKenpoHoushu")) \ 1000, FORMAT_2))
                        End If
                        If NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JyuzenKounenHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKounenHoushu-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), "")
                        Else
                            Report.Text("JyuzenKounenHoushu-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), Format(NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("JyuzenKounenHoushu")) \ 1000, FORMAT_2))
                        End If

                        If (Not IsDBNull(printData.Tables(1).Rows(totalCnt)("JyuzenKaiteiTsuki")) AndAlso
                        Not "000000".Equals(printData.Tables(1).Rows(totalCnt)("JyuzenKaiteiTsuki"))) Then

                            ' Applies the same era conversion as the colour branch, written into
                            ' slots 06–10, with an era year of 1 printed as 元.
                            tmpDate = CDate((NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("JyuzenKaiteiTsuki")).Insert(4, "/") & "/01"))
                            Report.Text(String.Format("JyuzenKaiteiGengo-{0:00}", total + 6), NkyReportCommon.CreateDateStringYmd(tmpDate, "g", False))
                            tmpYear = dateUtil.ToJapaneseEra(tmpDate).Year.ToString()

                            If tmpYear = STR_ONE Then
                                tmpYear = "元"
                            End If

                            Report.Text(String.Format("JyuzenKaiteiNen-{0:00}", total + 6), tmpYear)


                            Report.Text("JyuzenKaiteiTsuki-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), dateUtil.ToJapaneseEra(tmpDate).Month)

                        End If
                        'End 月次改元対応


                        Report.Text("ShiharaiKisoTsuki1-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoTsuki1")))
                        Report.Text("ShiharaiKisoNissu1-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoNissu1")))
                        Report.Text("ShiharaiKisoTsuki2-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoTsuki2")))
                        Report.Text("ShiharaiKisoNissu2-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoNissu2")))
                        Report.Text("ShiharaiKisoTsuki3-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoTsuki3")))
                        Report.Text("ShiharaiKisoNissu3-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShiharaiKisoNissu3")))
                        '○+記載例23 。支払定額 + 実物給与額の金額の表示方法が変更になった件の対応（12.02 修正）S
                        Report.Text("KinsenShiharai1-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("KinsenShiharai1"))))
                        Report.Text("KinsenShiharai2-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("KinsenShiharai2"))))
                        Report.Text("KinsenShiharai3-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("KinsenShiharai3"))))

                        Report.Text("GenbutsuShiharai1-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("GenbutsuShiharai1"))))
                        Report.Text("GenbutsuShiharai2-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("GenbutsuShiharai2"))))
                        Report.Text("GenbutsuShiharai3-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("GenbutsuShiharai3"))))
                        '○+記載例23 。支払定額 + 実物給与額の金額の表示方法が変更になった件の対応（12.02 修正）E
                        Report.Text("ShiharaiGokei1-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShiharaiGakuKei1"))))
                        Report.Text("ShiharaiGokei2-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShiharaiGakuKei2"))))
                        Report.Text("ShiharaiGokei3-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShiharaiGakuKei3"))))
                        Report.Text("ShikyuGoukei-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShikyuGoukei"))))
                        ' As on colour, a non-null TekiyoKaishiYm needs six or more characters for
                        ' DateFormat.
                        If (printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm") IsNot System.DBNull.Value) Then
                            tmpDate = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm"))))
                            Report.Text(String.Format("TekiyoKaishiYmEra-{0:00}", total + 6), NkyReportCommon.CreateDateStringYmd(tmpDate, "g", False))
                            Report.Text("TekiyoKaishiYmYear-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), NkyReportCommon.CreateDateStringYmd(tmpDate, "y", False))
                        End If
                        If (printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm") IsNot System.DBNull.Value) Then
                            jaEra = dateUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("TekiyoKaishiYm")))))
                            Report.Text("TekiyoKaishiYmMonth-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), jaEra.Month.ToString().PadLeft(2, " "c))
                        End If
                        ' Zero prints as "0" here, while the two fields below stay blank for zero.
                        Report.Text("ShikyuHeikin-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShikyuHeikin"))))
                        If NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("ShuseiHeikin")) <> 0 Then
                            Report.Text("ShuseiHeikin-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("ShuseiHeikin"))))
                        End If
                        If NullReplace.NInt(printData.Tables(1).Rows(totalCnt)("SokyuShiharai")) <> 0 Then
                            Report.Text("SokyuShiharai-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(totalCnt)("SokyuShiharai"))))
                        End If

                        If (printData.Tables(1).Rows(totalCnt)("ShokoukyuYm") IsNot System.DBNull.Value) Then
                            jaEra = dateUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShokoukyuYm")))))
                            Report.Text("ShokoukyuYmMonth-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), jaEra.Month)
                        Else
                            ' Uses the same fallback as on colour: SanteikaishiYm, one month later
                            ' when TokureiYokugetsu is set.
                            Dim 昇給年月 As Date = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("SanteikaishiYm"))))
                            If custInfo.TokureiYokugetsu Then
                                昇給年月 = 昇給年月.AddMonths(1)
                            End If
                            jaEra = dateUtil.ToJapaneseEra(昇給年月)
                            Report.Text("ShokoukyuYmMonth-" & NullReplace.NStr(total + 6).ToString.PadLeft(2, "0"c), jaEra.Month)
                        End If

                        '提出日
                        Report.Text("TesyutsuEra1", custInfo.TeishutsuBiEra)
                        ' Writes the submission date to the mono-layer fields, with a year of "1"
                        ' printed as 元.
                        If custInfo.TeishutsuBiYear = STR_ONE Then
                            Report.Text("TesyutsuYear1", "元")
                        Else
                            Report.Text("TesyutsuYear1", custInfo.TeishutsuBiYear)
                        End If
                        Report.Text("TesyutsuMonth1", custInfo.TeishutsuBiMonth)
                        Report.Text("TesyutsuDay1", custInfo.TeishutsuBiDay)

                        If 0 < zipCodeRow.Length Then
                            Report.Text("KomonsakiName1", NullReplace.NStr(zipCodeRow(0).Item("KomonsakiName")))

                            ' Uses the same withholding condition as the colour branch.
                            If kenpoKbn <> STR_ZERO Or
                                pageNumber <> 1 Or
                                cmmKomonsakiInfoFlg <> 0 Or
                                NullReplace.NStr(printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.T_NkyShahoSantei).Rows(totalCnt)("JigyoshoCode")) = "" Then

                                'データ項目をセットする(コメント先情報データ)
                                Report.Text("ZipCodeZenhan1", GetZipCode(NullReplace.NStr(zipCodeRow(0).Item("ZipCode")), True))
                                Report.Text("ZipCodeGohan1", GetZipCode(NullReplace.NStr(zipCodeRow(0).Item("ZipCode")), False))

                                ' The mono layer's address lines are Address3 and Address4, fed
                                ' from Address1 and Address2 of the contact row.
                                Report.Text("Address3", NullReplace.NStr(zipCodeRow(0).Item("Address1")))
                                Report.Text("Address4", NullReplace.NStr(zipCodeRow(0).Item("Address2")))

                                If "1".Equals(NullReplace.NStr(custInfo.komonsakiInfoFlgValue)) Then
                                    Report.Text("DaihyoshaName1", NullReplace.NStr(zipCodeRow(0).Item("DaihyoshaName")))
                                End If

                                ' Tel4–Tel6 take the first, second and third hyphen-separated
                                ' parts of Tel1.
                                Report.Text("Tel4", GetTelNo(NullReplace.NStr(zipCodeRow(0).Item("Tel1")), 1))
                                Report.Text("Tel5", GetTelNo(NullReplace.NStr(zipCodeRow(0).Item("Tel1")), 2))
                                Report.Text("Tel6", GetTelNo(NullReplace.NStr(zipCodeRow(0).Item("Tel1")), 3))


                            End If
                        End If
                    End If

                    '被扶養者の生年月日が存在する場合(介護終了日）
                    If (printData.Tables(1).Rows(totalCnt)("Birthday") IsNot System.DBNull.Value) Then
                        ' Prints the birthday only when it is not null. The slot name layerNum +
                        ' total matches the colour and mono numbering used above.
                        Report.Text(String.Format("Birthday-{0:00}", layerNum + total), NkyReportCommon.GetBirthDayString(CDate(printData.Tables(1).Rows(totalCnt)("Birthday"))))
                    End If
                    '---------------2015.12 18期健保改定対応------------------------------
                    If 0 < shainHokenRows.Length Then
                        ' Writes GeppenSokyuMonth from the first matching insurance row, formatted
                        ' by RSetFormat with "##" and width 2.
                        Report.Text(String.Format("GeppenSokyuMonth-{0:00}", layerNum + total), Framework.Library.Strings.RSetFormat(shainHokenRows(0).GeppenSokyuMonth, "##", 2))
                    End If
                    '---------------2015.12 18期健保改定対応------------------------------

                    '昇給区分よって出力する列を決める
                    Dim SyouKyuKbn As String = NullReplace.NStr(printData.Tables(1).Rows(totalCnt)("ShokoukyuKbn"))
                    Dim ShuuseiKbnShokyu As Boolean = False
                    Dim ShuuseiKbnKokyu As Boolean = False
                    ' ShokoukyuKbn "1" turns on Shokyu and "2" turns on Kokyu; any other value
                    ' leaves both hidden. Both controls are set for every printed row.
                    If STR_ONE.Equals(SyouKyuKbn) Then
                        ShuuseiKbnShokyu = True
                    ElseIf STR_TWO.Equals(SyouKyuKbn) Then
                        ShuuseiKbnKokyu = True
                    End If

                    Report.Visible(String.Format("Shokyu-{0:00}", layerNum + total), ShuuseiKbnShokyu)
                    Report.Visible(String.Format("Kokyu-{0:00}", layerNum + total), ShuuseiKbnKokyu)

                    'マイナンバーがある場合にセットする
                    If shainInfoRows.Length > 0 Then
                        '組合健保ではない場合
                        If (Not Me.IsKumiaiKenpo) Then
                            ' The number prints only outside kumiai output, for an insurance row
                            ' with GeppenAge70 true. MyNumberKbn 0 prints KounenCode1 followed by
                            ' KounenCode2.
                            If shainHokenRows.Length > 0 AndAlso shainHokenRows(0).GeppenAge70 Then
                                If custInfo.MyNumberKbn = 0 Then
                                    If (shainHokenRows.Length > 0) Then
                                        Report.Text(String.Format("MyNumber-{0:00}", layerNum + total), shainHokenRows(0).KounenCode1.ToString + shainHokenRows(0).KounenCode2.ToString)
                                    End If
                                ElseIf custInfo.MyNumberList.ContainsKey(shainInfoRows(0).ShainMyNumberID) AndAlso
                                       Not String.Empty.Equals(custInfo.MyNumberList(shainInfoRows(0).ShainMyNumberID)) Then

                                    ' Otherwise the entry in custInfo.MyNumberList for the row's
                                    ' ShainMyNumberID is used, but only if the key exists and its
                                    ' value is non-empty.
                                    Report.Text(String.Format("MyNumber-{0:00}", layerNum + total), custInfo.MyNumberList(shainInfoRows(0).ShainMyNumberID))
                                ElseIf (shainHokenRows.Length > 0) Then
                                    ' When the list has no usable entry, the same KounenCode1 +
                                    ' KounenCode2 pair is printed.
                                    Report.Text(String.Format("MyNumber-{0:00}", layerNum + total), shainHokenRows(0).KounenCode1.ToString + shainHokenRows(0).KounenCode2.ToString)
                                End If
                            End If
                        End If
                        ' GeppenShortTime follows ShortTimeWorkKbn whenever an info row matched,
                        ' whatever IsKumiaiKenpo is.
                        Report.Visible(String.Format("GeppenShortTime-{0:00}", layerNum + total), shainInfoRows(0).ShortTimeWorkKbn)
                    End If


                    '---------------2015.12 18期健保改定対応------------------------------
                    'データがあるもんだけ判定して表示する
                    If (shainHokenRows.Length > 0) Then
                        ' The check marks and their comment texts come from the first insurance
                        ' row matched for the period. Without a match they stay as
                        ' setReprotControlsVisible left them.
                        Report.Visible(String.Format("GeppenAge70-{0:00}", layerNum + total), shainHokenRows(0).GeppenAge70)
                        Report.Visible(String.Format("GeppenMoreThanTwo-{0:00}", layerNum + total), shainHokenRows(0).GeppenMoreThanTwo)
                        Report.Visible(String.Format("GeppenShokokyu-{0:00}", layerNum + total), shainHokenRows(0).GeppenShokokyu)
                        Report.Text(String.Format("GeppenShokokyuComment-{0:00}", layerNum + total), shainHokenRows(0).GeppenShokokyuComment)

                        Report.Visible(String.Format("GeppenKenpoGeppen-{0:00}", layerNum + total), shainHokenRows(0).GeppenKenpoGeppen)
                        Report.Visible(String.Format("GeppenSonota-{0:00}", layerNum + total), shainHokenRows(0).GeppenSonota)
                        Report.Text(String.Format("GeppenSonotaComment-{0:00}", layerNum + total), shainHokenRows(0).GeppenSonotaComment)
                    End If
                    '---------------2015.12 18期健保改定対応------------------------------

                    totalCnt = totalCnt + 1 ' 総合計数
                    ' Advances the slot: total = kamokuKanjo Mod 5. In continuous mode the sixth
                    ' row gives kamokuKanjo 6 and total 1, its slot on page two being the second
                    ' because Finally zeroed total for the first row.
                    kamokuKanjo = kamokuKanjo + 1 '科目カウント
                    total = kamokuKanjo Mod 5 'ページ内のカウント

                Next viewCount
            Finally
                ' Runs only when FormOpen succeeded. It closes the page and resets total so the
                ' next page starts in slot 1.
                If formOpen Then
                    total = 0
                    Report.FormClose()
                End If
            End Try
        Next pageMaxFlg

        ' Releases the working data set after the last page. This line is not reached if an
        ' exception escapes the page loop.
        printData.Dispose()
    End Sub


    ''' <summary>コントロールの表示の設定をする</summary>
    ''' <param name="report">OutputEditに渡された帳票を制御するためのオブジェクト</param>
    ''' <param name="flag">カラー印刷の場合、true</param>
    ''' <remarks></remarks>
    Private Sub setReprotControlsVisible(ByVal report As Framework.Report.Engine.EngineBase, ByVal flag As Boolean)
        ' Reads the printColorFlg field rather than flag. At the one call in OutputEdit, both hold
        ' the same value.
        Dim layerNum As Integer = If(printColorFlg, 1, 6)

        ' Hides eight check-mark controls in each of the five slots of the active layer (01–05 or
        ' 06–10). OutputEdit shows the ones a row needs after this has run on each new page.
        For index As Integer = 0 To 4
            report.Visible(String.Format("Shokyu-{0:00}", layerNum + index), False)
            report.Visible(String.Format("Kokyu-{0:00}", layerNum + index), False)
            report.Visible(String.Format("GeppenAge70-{0:00}", layerNum + index), False)
            report.Visible(String.Format("GeppenMoreThanTwo-{0:00}", layerNum + index), False)
            report.Visible(String.Format("GeppenShortTime-{0:00}", layerNum + index), False)
            report.Visible(String.Format("GeppenShokokyu-{0:00}", layerNum + index), False)
            report.Visible(String.Format("GeppenKenpoGeppen-{0:00}", layerNum + index), False)
            report.Visible(String.Format("GeppenSonota-{0:00}", layerNum + index), False)
        Next
    End Sub

    ''' <summary>データフォーマットをする</summary>
    ''' <param name="dataFormat">データの型</param>
    ''' <param name="param">データフォーマットするのデータ</param>
    ''' <returns>フォーマットしたデータ</returns>
    ''' <remarks></remarks>
    Private Function SetDataFormat(ByVal dataFormat As String, ByVal param As Decimal) As String
        Dim ret As String = String.Empty
        If String.Empty.Equals(param) Then
            Return ret
        End If
        ' Formats with VB Format. Under FORMAT_1, 1234567 gives "1,234,567" and 0 gives "0".
        ret = Format(param, dataFormat)
        Return ret
    End Function

    ''' <summary>郵便番号を取得する</summary>
    ''' <param name="param">郵便番号データ</param>
    ''' <param name="flag">パラメータは前半か後半かフラグ</param>
    ''' <returns>郵便番号の前半または後半</returns>
    ''' <remarks></remarks>
    Private Function GetZipCode(ByVal param As String, ByVal flag As Boolean) As String
        Dim ret As String = String.Empty
        Dim values As String() = New String(2) {}
        ' An empty postcode returns an empty string for both halves.
        If String.Empty.Equals(param) Then
            Return ret
        End If
        ' Splits on "-". Pieces after the second are ignored.
        values = param.Split("-"c)
        '郵便番号の前半
        If flag Then
            ' The first half is the whole value when there is no hyphen, so "1234567" returns
            ' "1234567" here and an empty second half.
            ret = values(0)
        Else
            '郵便番号の後半
            If 1 < values.Length Then
                ret = values(1)
            Else
                ret = String.Empty
            End If
        End If
        Return ret
    End Function

    ''' <summary>テレフォン番号を取得する</summary>
    ''' <param name="param">テレフォン番号データ</param>
    ''' <param name="type">取得するのは何番目のデータか</param>
    ''' <returns>データ</returns>
    ''' <remarks></remarks>
    Private Function GetTelNo(ByVal param As String, ByVal type As Integer) As String
        ' Returns piece number type (1–3) of the hyphen-split phone number.
        Dim ret As String = String.Empty
        Dim tel As String() = New String(3) {}

        ' An empty number returns an empty string for every part.
        If String.Empty.Equals(param) Then
            Return ret
        End If
        tel = param.Split("-"c)
        ' A requested piece that does not exist, such as part 3 of "03-1234", returns empty. A
        ' type outside 1–3 also returns empty.
        Select Case type
            Case 1
                ret = tel(0)
            Case 2
                If 2 <= tel.Length Then
                    ret = tel(1)
                End If
            Case 3
                If 3 <= tel.Length Then
                    ret = tel(2)
                End If
            Case Else
                Exit Select
        End Select
        Return ret
    End Function


    ''' <summary>年月のフォーマット</summary>
    ''' <param name="param">データ</param>
    ''' <returns>フォーマットしたデータ</returns>
    ''' <remarks></remarks>
    Private Function DateFormat(ByVal param As String) As String
        ' Turns yyyyMM into a CDate-readable string: "201809" becomes "2018/09/1". Characters
        ' after the sixth are ignored, and input shorter than six characters throws
        ' ArgumentOutOfRangeException.
        Return param.Substring(0, 4) + SLASH + param.Substring(4, 2) + SLASH + STR_ONE
    End Function


    ''' <summary>整理記号を取得する</summary>
    ''' <param name="JigyoshoCode">事業所番号</param>
    ''' <returns>整理記号（表示用）、整理記号（印刷用）１、整理記号（印刷用）２</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode
        Dim seiriCode As StructSeiriCode
        ' "0" selects the base M_NkyHoken row; it stays "0" unless a JigyoshoCode resolves to
        ' another office.
        Dim jigyoshoId As String = "0"
        Dim kenpoKanyuKbn As Boolean
        Dim kenpoSeiriCode1 As String
        Dim kenpoSeiriCode2 As String
        Dim kounenKanyuKbn As Boolean
        Dim kounenSeiriCode1 As String
        Dim kounenSeiriCode2 As String

        Dim milsSeiriCode As DataRow()
        Dim milsJigyosyo As DataRow()
        Dim flag As String

        If Not JigyoshoCode.Equals(String.Empty) Then
            ' Resolves JigyoshoCode to JigyoshoID through the M_NkyJigyosho copy. The code goes
            ' into the filter without quotes, and no match keeps "0".
            milsSeiriCode = printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.M_NkyJigyosho).Select(" JigyoshoCode = " & JigyoshoCode)
            If milsSeiriCode.Length > 0 Then
                jigyoshoId = NullReplace.NStr(milsSeiriCode(0)("JigyoshoID"))
            End If
        End If

        ' The base row with JigyoshoID 0 supplies the joined flags and default codes. Without it,
        ' every field of the returned structure is left Nothing.
        milsJigyosyo = printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.M_NkyHoken).Select(" JigyoshoID = 0 ")
        If milsJigyosyo.Length > 0 Then
            kenpoKanyuKbn = NullReplace.NBool(milsJigyosyo(0)("KenpoKanyuKbn"))
            kenpoSeiriCode1 = NullReplace.NStr(milsJigyosyo(0)("KenpoSeiriCode1"))
            kenpoSeiriCode2 = NullReplace.NStr(milsJigyosyo(0)("KenpoSeiriCode2"))
            kounenKanyuKbn = NullReplace.NBool(milsJigyosyo(0)("KounenKanyuKbn"))
            kounenSeiriCode1 = NullReplace.NStr(milsJigyosyo(0)("KounenSeiriCode1"))
            kounenSeiriCode2 = NullReplace.NStr(milsJigyosyo(0)("KounenSeiriCode2"))

            ' An office-specific M_NkyHoken row overrides only the kenpo codes. The kounen codes
            ' and both joined flags still come from the base row.
            If Not jigyoshoId.Equals("0") Then
                Dim milsHokenJigyosyo As DataRow()
                milsHokenJigyosyo = printData.Tables(NkySanteiGeppenTodokeMyNumberEdit.M_NkyHoken).Select(" JigyoshoID = " & jigyoshoId)
                If milsHokenJigyosyo.Length > 0 Then
                    kenpoSeiriCode1 = NullReplace.NStr(milsHokenJigyosyo(0)("KenpoSeiriCode1"))
                    kenpoSeiriCode2 = NullReplace.NStr(milsHokenJigyosyo(0)("KenpoSeiriCode2"))
                End If
            End If

            ' Kenpo takes priority over kounen when both flags are set. If neither is set, the
            ' fields are left Nothing.
            If kenpoKanyuKbn Then
                If Not kenpoSeiriCode1.Equals(String.Empty) OrElse
                   Not kenpoSeiriCode2.Equals(String.Empty) Then
                    ' The two parts are joined with a full-width dash only when both are
                    ' non-empty: "12" and "AB" give "12－AB", while "12" and "" give "12". If both
                    ' are empty, all three fields become empty strings.
                    If kenpoSeiriCode1.Equals(String.Empty) OrElse
                       kenpoSeiriCode2.Equals(String.Empty) Then
                        flag = String.Empty
                    Else
                        flag = "－"
                    End If

                    seiriCode.SeiriCode = kenpoSeiriCode1 + flag + kenpoSeiriCode2
                    seiriCode.SeiriCode1 = kenpoSeiriCode1
                    seiriCode.SeiriCode2 = kenpoSeiriCode2
                Else
                    seiriCode.SeiriCode = String.Empty
                    seiriCode.SeiriCode1 = String.Empty
                    seiriCode.SeiriCode2 = String.Empty
                End If
            ElseIf kounenKanyuKbn Then
                If Not kounenSeiriCode1.Equals(String.Empty) OrElse
                   Not kounenSeiriCode2.Equals(String.Empty) Then
                    ' Builds the kounen codes under the same joining rule as kenpo, used only when
                    ' kenpo is not joined.
                    If kounenSeiriCode1.Equals(String.Empty) OrElse
                       kounenSeiriCode2.Equals(String.Empty) Then
                        flag = String.Empty
                    Else
                        flag = "－"
                    End If
                    seiriCode.SeiriCode = kounenSeiriCode1 + flag + kounenSeiriCode2
                    seiriCode.SeiriCode1 = kounenSeiriCode1
                    seiriCode.SeiriCode2 = kounenSeiriCode2
                Else
                    seiriCode.SeiriCode = String.Empty
                    seiriCode.SeiriCode1 = String.Empty
                    seiriCode.SeiriCode2 = String.Empty
                End If
            End If
        End If

        Return seiriCode
    End Function

    ''' <summary>
    ''' Result of GetSeiriCode. OutputEdit prints SeiriCode1 and SeiriCode2 into separate controls,
    ''' and SeiriCode holds the two joined by the dash rule.
    ''' </summary>
    Private Structure StructSeiriCode
        Public SeiriCode1 As String
        Public SeiriCode2 As String
        Public SeiriCode As String
    End Structure

End Class
