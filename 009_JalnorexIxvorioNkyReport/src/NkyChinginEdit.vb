' Fills a report form page by page with pay data: monthly pay, attendance and leave columns with
' their totals, bonus rows with their totals, summary amounts and header and employee data.
' OutputEdit copies the request's tables into the shared m_PrintData set and then branches on
' info.Customize. For "0", LayoutSpecifiedOutputEdit picks one of two layout forms, lets
' NkyLayoutCommonEdit place the titles and month columns, and totals each title row itself. For
' any other value, the fixed NkyChingin form is filled by the Set methods, using field-name
' suffixes and numeric offsets that differ between color and monochrome output. On every page a
' form is opened, layers are set, PositionSetting runs, fields are written through Report.Text and
' the form is closed, and a flag checked in a Finally block closes a form that an error left open.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

'************************************************************************************************
'* NkyChinginInfoEditクラス
'************************************************************************************************
''' <summary>
'''  NkyChinginInfoEditクラスです。
''' </summary>
''' <remarks></remarks>
''' <history>
''' </history>
<ClassVersion("1.5.0")> _
Public Class NkyChinginEdit
    Inherits EditBase

    ''' FormName
    Private Const NKYCHINGINFORM As String = "NkyChingin"

    ''' Tableの定数設定
    Private Const NKYSHAININFOTABLE As String = "NkyShainInfoTable" ''//社員直接情報用テーブル
    ''' <summary>
    ''' Bonus rows, merged once per page as NkyShoyoTable0, NkyShoyoTable1 and so on; NkyKyuyoMeisai
    ''' and NkySumList use the same zero-based page suffix.
    ''' </summary>
    Private Const NKYSHOYOTABLE As String = "NkyShoyoTable" ''//賞与用テーブル
    ''' <summary>
    ''' Title rows feed SetTitleData and the per-title totals of the layout "0" path, and their row
    ''' count chooses the layout form.
    ''' </summary>
    Private Const TITLETABLE As String = "TitleTable" ''//タイトル出力用テーブル
    Private Const NKYKYUYOMEISAI As String = "NkyKyuyoMeisai" ''//給与用テーブル
    Private Const NKYSUMLIST As String = "NkySumList" ''//総額用テーブル
    ''' <summary>
    ''' Row 0 of this table supplies pageCount and ActionKbn, which are read throughout without a
    ''' row check, so the table needs at least one row.
    ''' </summary>
    Private Const FROMTABLE As String = "FromTable"
    ''' <summary>
    ''' Row 0 supplies KyuyoShiharaiKbn, used for month labels, and JikanKbn, used for hour.minute
    ''' totals.
    ''' </summary>
    Private Const BASICINFOTABLE As String = "M_NkyBasicInfo"

    ''' <summary>
    ''' ActionKbn "1" selects the per-person output (employee info, Kojin header fields, special
    ''' deduction); any other value uses the Zensha header fields and appends head counts.
    ''' </summary>
    Private Const ACTIONKBN As String = "ActionKbn"
    Private Const ACTIONKBN_1 As String = "1"
    Private Const ACTIONKBN_2 As String = "2"

    ''' 「並び順」の定数設定
    Private Const ORDERBY As String = "OrderBy"

    ''' 「項目名」の定数設定
    Private Const KOUMOKUNAME As String = "KoumokuName"

    ''' 「ページ数」の定数設定
    Private Const PAGECOUNTKEY As String = "pageCount"
    ''' 「ページ番号」の定数設定(ヘッダー用)
    Private Const PAGENO As String = "PageNo"

    ''' <summary>
    ''' Title field prefixes; the trailing hyphen is part of the field name, and SonotaTitle has
    ''' none, so its two-digit number follows the name directly.
    ''' </summary>
    Private Const SHIKYUTITLELIST As String = "ShikyuTitle-"
    Private Const SONOTATITLELIST As String = "SonotaTitle"
    Private Const KINTAITITLELIST As String = "KintaiTitle-"
    Private Const YUKYUTITLELIST As String = "YukyuTitle-"
    ''' <summary>
    ''' Bonus names serve as column names in NkyShoyoTable and as report field prefixes that get a
    ''' "-NN" slot suffix.
    ''' </summary>
    Private Const KAISU As String = "Kaisu"
    Private Const SHIKYUBI As String = "ShikyuBi"
    Private Const SHOYOTOTALSHIKYU As String = "ShoyoTotalShikyu"
    Private Const SHAHOKEI As String = "ShahoKei"
    Private Const KOUMOKUSETTEICHI As String = "KoumokuSetteichi"
    Private Const KOJOSOKEI As String = "KojoSokei"
    Private Const SASHIHIKISHIKYU As String = "SashihikiShikyu"
    Private Const KAZEITAISHOSHOYO As String = "KazeiTaishoShoyo"
    Private Const SHOYOSHAINSU As String = "ShoyoShainsu"

    Private Const SHIKYU As String = "-"
    ''' <summary>
    ''' Used to wrap the birthday as "(" date "生)".
    ''' </summary>
    Private Const NAMA As String = "生"
    Private Const STARTKO As String = "("
    Private Const ENDKO As String = ")"
    Private Const YUBIN As String = "〒"

    ''' <summary>
    ''' Tax table codes compared in SetNkyShainInfoData.
    ''' </summary>
    Private Const STR_ZERO As String = "0"
    Private Const STR_ONE As String = "1"
    Private Const STR_TWO As String = "2"
    Private Const STR_THREE As String = "3"
    Private Const STR_FOUR As String = "4"
    ''' <summary>
    ''' Empty suffix passed to string-suffixed Set methods in monochrome; in color they get "1"
    ''' instead, so field names gain a trailing "1".
    ''' </summary>
    Private Const STR_BANK As String = ""
    ''' <summary>
    ''' Appended to the year field name in the layout "0" header when printing in color.
    ''' </summary>
    Private Const STR_HAIFUNC As String = "-C"

    ''' FormName
    Private Const NKYCHINGINLAYOUT1 As String = "NkyChinginLayout1"
    ''' <summary>
    ''' Layout "0" forms; the TitleTable row count decides which one each page opens.
    ''' </summary>
    Private Const NKYCHINGINLAYOUT2 As String = "NkyChinginLayout2"

    ''' <summary>
    ''' Up to 58 title rows use NkyChinginLayout1, and 59 or more use NkyChinginLayout2.
    ''' </summary>
    Private Const TITLE_ROWS_FOR_LAYOUT As Integer = 58

    ''' <summary>
    ''' KoumokuKbn codes read from TitleTable rows; they decide how each title's total is converted
    ''' and formatted in LayoutSpecifiedOutputEdit.
    ''' </summary>
    Private Const KOUMOKU_KINTAI As Integer = 1
    Private Const KOUMOKU_TANKA As Integer = 2
    Private Const KOUMOKU_SIKYU As Integer = 3
    Private Const KOUMOKU_KOJYO As Integer = 4
    Private Const KOUMOKU_CYOSEI As Integer = 5
    Private Const KOUMOKU_YUKYU As Integer = 6

    ''' <summary>
    ''' A KOUMOKU_TANKA title row with this KoumokuID gets no total printed.
    ''' </summary>
    Private Const KOUMOKUID_FUYONIN As Integer = 99

    ''' <summary>
    ''' Working set read by every Set method; OutputEdit fills it before any page is printed and it
    ''' is disposed when printing ends, so the helpers depend on OutputEdit having merged the tables
    ''' first.
    ''' </summary>
    Private m_PrintData As New DataSet

    '* 変数設定
    Private headTitleKojinPrintList() As String = _
        {"Kaishamei", _
    "Year-Kojin", _
    "Era-Kojin"}

    ''' <summary>
    ''' Zensha header fields, read from FromTable under the same column names and written under
    ''' those names plus a suffix.
    ''' </summary>
    Private headTitleZenshaPrintList() As String = _
        {"Year-Zensha", _
    "Kaishamei", _
    "JigyoshoCodeFrom", _
    "JigyoshoCodeTo", _
    "BukaCodeFrom", _
    "BukaCodeTo", _
    "ShainCodeFrom", _
    "ShainCodeTo", _
    "KobetsuShitei", _
    "JigyoshoCodeKigo", _
    "BukaCodeKigo", _
    "ShainCodeKigo", _
    "Era-Zensha"}

    ''' <summary>
    ''' Positions matter: SetNkyShainInfoData switches on the index (0 birthday, 1/5/6 written
    ''' twice, 3 and 8 era dates, 9 length check, 10 postal mark, 13/14 skipped, 15 tax table code)
    ''' and SetNkySpecialKojoDate reads entries 13 and 14, so inserting or reordering entries
    ''' changes how each column is handled.
    ''' </summary>
    Private ankyShainInfoList() As String = _
        {"Birthday", _
    "Buka", _
    "Jusho", _
    "NyushaYmd", _
    "Seibetsu", _
    "ShainCode", _
    "ShainName", _
    "ShainNameFurigana", _
    "TaishokuYmd", _
    "Yakushoku", _
    "Yubin", _
    "Jusho1", _
    "Jusho2", _
    "SpecialKojoGaku", _
    "SpecialKojoZan", _
    "ZeigakuhyoKbn"}

    ''' <summary>
    ''' Positions and name shapes matter: SetNkyKyuyoMeisaiData switches on the index (0 month, 1
    ''' pay date, 4–11 pay items, 12–21 attendance, 22–33 leave, 53 and 56 skipped in totals) and
    ''' slices names at 11, 6 or 5 characters plus two trailing digits to build field names, so
    ''' entries must keep their order and suffix digits.
    ''' </summary>
    Private nkyKyuyoMeisaiList() As String = _
        {"ShikyuMonth", _
    "ShikyuBiMonth", _
    "KihonKyuMonth", _
    "TsukinHi", _
    "ShikyuMonth01", _
    "ShikyuMonth02", _
    "ShikyuMonth03", _
    "ShikyuMonth04", _
    "ShikyuMonth05", _
    "ShikyuMonth06", _
    "ShikyuMonth07", _
    "ShikyuMonth08", _
    "Kintai01", _
    "Kintai02", _
    "Kintai03", _
    "Kintai04", _
    "Kintai05", _
    "Kintai06", _
    "Kintai07", _
    "Kintai08", _
    "Kintai09", _
    "Kintai10", _
    "Yukyu01", _
    "Yukyu02", _
    "Yukyu03", _
    "Yukyu04", _
    "Yukyu05", _
    "Yukyu06", _
    "Yukyu07", _
    "Yukyu08", _
    "Yukyu09", _
    "Yukyu10", _
    "Yukyu11", _
    "Yukyu12", _
    "SonotaShikyuKei", _
    "TsukinHiMonth", _
    "HikazeiTaisho", _
    "TotalKazeiTaisho", _
    "TotalShikyu", _
    "KenkoHoken", _
    "KaigoHoken", _
    "KoseiNenkin", _
    "NenkinKikin", _
    "KoyoHoken", _
    "ShahoChosei", _
    "HoteiKojokei", _
    "Shutokuzei", _
    "JuminZei", _
    "SonotaKoJoKei", _
    "KojoGokei", _
    "Chosei", _
    "KojoSokei", _
    "SashihikiShikyu", _
    "Fuyosu", _
    "Sonota1Month", _
    "Sonota2Month", _
    "ShainCount"}

    Private nkyShoyoMeisaiList() As String = _
        {"ShikyuMonth", _
    ""}

    ''' <summary>
    ''' Column names in NkySumList that are also the report field names written by SetKinsyuSumData.
    ''' </summary>
    Private nkySumPrintList() As String = _
        {"KazeiTaishoKyuyo", _
    "HoteiKojoKyuyo", _
    "ShutokuzeiKyuyo", _
    "SashihikiShikyuKyuyo", _
    "KazeiTaishoShoyo", _
    "HoteiKojoShoyo", _
    "ShutokuzeiShoyo", _
    "SashihikiShikyuShoyo", _
    "KazeiTaishoKei", _
    "HoteiKojoKei", _
    "ShutokuzeiKei", _
    "SashihikiShikyuKei"}

    ''' <summary>
    ''' Indexed by callers: 1 for bonus pay dates, 2 for employee dates, 4 for monthly pay dates,
    ''' while 3 is appended as literal month text rather than used as a format.
    ''' </summary>
    Private dateFormatList() As String = _
        {"M/d", _
    "M月d日", _
    "gggyy年MM月dd日", _
     "月", _
     "MM月dd日"}

    ''' <summary>
    ''' Tokens replaced by ToStringWithJpnCalendar in index order; longer tokens come first so "ggg"
    ''' and "yy" aren't consumed by "g" and "y". Index 9 is the first-year text, and 10 and 11 are
    ''' the numeric format strings for zero-padded and unpadded month and day.
    ''' </summary>
    Public dataFormat() As String = _
        {"ggg", _
    "gg", _
    "g", _
    "yy", _
    "y", _
    "MM", _
    "M", _
    "dd", _
    "d", _
    "元", _
    "00", _
    "##", _
    " 0", _
    " #"}

    ''' <summary>
    ''' Copy of info.Customize; "0" selects the layout path, turns off the hour-to-minute conversion
    ''' in TotalValueConv and enables the Ami visibility blocks.
    ''' </summary>
    Private layoutType As String = "0"
    ''' <summary>
    ''' Number of TitleTable rows with AmiKbn '1'; it is set only in LayoutSpecifiedOutputEdit, and
    ''' a value of one or more shows the Ami shapes of the salary, bonus and total blocks.
    ''' </summary>
    Private titleAmiKbnCount As Integer = 0


#Region " Method "

    ''' <summary>
    ''' 帳票出力用の編集を行います。
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, _
        ByVal info As OutputInfoItem)

        ' Copies the single header, title and basic-info tables into the working set; later code
        ' reads row 0 of FromTable and M_NkyBasicInfo directly.
        m_PrintData.Merge(info.Data.Tables(FROMTABLE))
        m_PrintData.Merge(info.Data.Tables(TITLETABLE))
        m_PrintData.Merge(info.Data.Tables(BASICINFOTABLE))

        ' The layout key chooses both which monthly tables are merged and which print routine
        ' runs.
        layoutType = info.Customize

        ' Page tables carry a zero-based suffix, so pageCount 3 merges tables ending in 0 to 2. In
        ' layout "0", only NkyKyuyoMeisai0 is merged, because that path reads every monthly row
        ' from that one table and walks through it across pages.
        For i As Integer = 0 To NInt(m_PrintData.Tables(FROMTABLE).Rows(0).Item(PAGECOUNTKEY)) - 1
            If (layoutType.Equals("0") And i = 0) Or (layoutType.Equals("1")) Then
                m_PrintData.Merge(info.Data.Tables(NKYKYUYOMEISAI & i))
            End If
            m_PrintData.Merge(info.Data.Tables(NKYSHOYOTABLE & i))
            m_PrintData.Merge(info.Data.Tables(NKYSUMLIST & i))
        Next i

        ' Employee info is merged only for per-person runs, and page i later reads row i of it.
        If ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) = 0 Then
            m_PrintData.Merge(info.Data.Tables(NKYSHAININFOTABLE))
        End If

        ' Layout "0" prints, closes and disposes through its own routine, so the rest of this
        ' method serves only the fixed NkyChingin form.
        If layoutType.Equals("0") Then
            LayoutSpecifiedOutputEdit(Report, info)
            Exit Sub
        End If

        ' True only while a form is open and its layers are set; the Finally uses it to close a
        ' form left open when a Set method throws, and the normal path clears it before FormClose
        ' so a form is never closed twice.
        Dim formNotClose As Boolean
        Try
            For i As Integer = 0 To NInt(m_PrintData.Tables(FROMTABLE).Rows(0).Item(PAGECOUNTKEY)) - 1
                formNotClose = False
                Report.FormOpen(NKYCHINGINFORM, True)

                ' The layer list selects the Kojin or Zensha label and frame layers, in their
                ' color or plain variants.
                If ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) = 0 Then
                    If ReportCommonInfo.Instance.Color Then
                        Report.LayerSet("DATA(COLOR),LABEL(COLOR),WAKU(COLOR),DATAKOJIN(COLOR),LABELKOJIN(COLOR),WAKUKOJIN(COLOR)")
                    Else
                        Report.LayerSet("DATA,LABEL,WAKU,DATAKOJIN,LABELKOJIN,WAKUKOJIN")
                    End If
                Else
                    If ReportCommonInfo.Instance.Color Then
                        Report.LayerSet("DATA(COLOR),LABEL(COLOR),WAKU(COLOR),DATAKOJIN(COLOR),DATAZENSHA(COLOR),LABELZENSHA(COLOR)")
                    Else
                        Report.LayerSet("DATA,LABEL,WAKU,DATAKOJIN,DATAZENSHA,LABELZENSHA")
                    End If
                End If

                formNotClose = True
                PositionSetting(Report, info)

                ' Color and monochrome forms name the same data differently. String-suffixed
                ' methods get "1" or an empty suffix, and numeric methods get offsets that shift
                ' the two-digit numbers in field names (12 for titles and monthly rows, 7 for
                ' bonus rows). For example, monochrome "Kintai01-01" becomes "Kintai01-11" in
                ' color.
                If ReportCommonInfo.Instance.Color Then
                    If (ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN)))) = 0 Then
                        SetNkyShainInfoData(Report, ACTIONKBN_1, i)
                    End If
                    SetHeadTitleData(Report, ACTIONKBN_1, i)
                    SetTitleData(Report, 12)
                    SetNkyKyuyoMeisaiData(Report, 12, i)
                    SetNkyShoyoData(Report, 7, i)
                    SetNkySpecialKojoDate(Report, ACTIONKBN_1, i)
                    SetKinsyuSumData(Report, ACTIONKBN_1, i)
                Else
                    If (ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN)))) = 0 Then
                        SetNkyShainInfoData(Report, STR_BANK, i)
                    End If
                    SetHeadTitleData(Report, STR_BANK, i)
                    SetTitleData(Report, 0)
                    SetNkyKyuyoMeisaiData(Report, 0, i)
                    SetNkyShoyoData(Report, 1, i)
                    SetNkySpecialKojoDate(Report, STR_BANK, i)
                    SetKinsyuSumData(Report, STR_BANK, i)
                End If

                ' The flag is cleared before closing so the Finally block doesn't close the same
                ' form again.
                If (formNotClose = True) Then
                    formNotClose = False
                    Report.FormClose()
                End If
            Next i
        Finally
            If (formNotClose = True) Then
                Report.FormClose()
            End If
        End Try

        ' Reached only on the non-"0" path; the layout path disposes the set itself before
        ' returning.
        m_PrintData.Dispose()

    End Sub

    ''' <summary>
    ''' Prints each page on a layout form. NkyLayoutCommonEdit places the titles and month columns,
    ''' and this method totals every title row over the monthly rows shown on that page into column
    ''' 13 of the Kingaku fields.
    ''' </summary>
    Private Sub LayoutSpecifiedOutputEdit(ByVal Report As EngineBase, _
         ByVal info As OutputInfoItem)

        Dim formNotClose As Boolean = False
        ' One instance is shared by all pages for title and column placement.
        Dim layoutCommonEdit As New NkyLayoutCommonEdit
        ' Numeric copy of ActionKbn compared with 1 below, while the layer choice compares the
        ' text form.
        Dim actionKbnValue As Integer = NInt(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))
        Dim outputTsuki As Integer
        ' Months placed on the current page; FillFreeColumn uses them, and the list is cleared
        ' after each page.
        Dim tsukiList As New System.Collections.ArrayList
        ' Cursor into NkyKyuyoMeisai0 that persists across pages. Each page consumes the next run
        ' of rows, so for per-person runs the rows must be grouped by KanriID in the same order as
        ' the NkyShainInfoTable rows.
        Dim rowCount As Integer = 0
        Dim filterPersonValue As String = String.Empty
        Dim freeTitleSpecialShoriKbn As String = String.Empty

        ' Counts title rows flagged AmiKbn '1'; this method, SetNkyShoyoData and SetKinsyuSumData
        ' use the count to show or hide the Ami shapes.
        titleAmiKbnCount = NInt(m_PrintData.Tables(TITLETABLE).Compute("COUNT(OutputRowNumber)", "AmiKbn = '1'"))

        Try
            For i As Integer = 0 To NInt(m_PrintData.Tables(FROMTABLE).Rows(0).Item(PAGECOUNTKEY)) - 1

                ' The total number of title rows, not the page, decides the form, so every page of
                ' a run uses the same layout.
                If m_PrintData.Tables(TITLETABLE).Rows.Count <= TITLE_ROWS_FOR_LAYOUT Then
                    Report.FormOpen(NKYCHINGINLAYOUT1, True)
                Else
                    Report.FormOpen(NKYCHINGINLAYOUT2, True)
                End If

                ' Layout forms use unsuffixed DATA layers, and only the title, label, frame and
                ' Ami layers have color variants.
                If ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) = 0 Then
                    If ReportCommonInfo.Instance.Color Then
                        Report.LayerSet("DATA,DATAKOJIN,TITLE(COLOR),LABEL(COLOR),LABELKOJIN(COLOR),WAKU(COLOR),WAKUKOJIN(COLOR),AMI(COLOR)")
                    Else
                        Report.LayerSet("DATA,DATAKOJIN,TITLE,LABEL,LABELKOJIN,WAKU,WAKUKOJIN,AMI")
                    End If
                Else
                    If ReportCommonInfo.Instance.Color Then
                        Report.LayerSet("DATA,DATAZENSHA,TITLE(COLOR),LABEL(COLOR),LABELZENSHA(COLOR),WAKU(COLOR),WAKUZENSHA(COLOR),AMI(COLOR)")
                    Else
                        Report.LayerSet("DATA,DATAZENSHA,TITLE,LABEL,LABELZENSHA,WAKU,WAKUZENSHA,AMI")
                    End If
                End If

                formNotClose = True
                PositionSetting(Report, info)

                ' Employee fields are written with an empty suffix, because layout forms don't use
                ' the "1" color suffix.
                If actionKbnValue = 1 Then
                    SetNkyShainInfoData(Report, String.Empty, i)
                End If

                ' The two-argument overload writes only the year and the company name.
                SetHeadTitleData(Report, i)
                layoutCommonEdit.TitleEdit(Report, info)
                ' Layout forms always use bonus offset 1, in color as well as in monochrome.
                SetNkyShoyoData(Report, 1, i)
                SetNkySpecialKojoDate(Report, String.Empty, i)
                SetKinsyuSumData(Report, String.Empty, i)

                Dim moveNext As Boolean = False

                ' Detached row that only holds the formatted totals; it is never added to the
                ' table.
                Dim nkyKyuyoMeisaiRow As DataRow = m_PrintData.Tables(NKYKYUYOMEISAI & "0").NewRow

                ' Once the cursor is past the last row, the page gets month labels but no columns
                ' or totals.
                If rowCount < m_PrintData.Tables(NKYKYUYOMEISAI & "0").Rows.Count Then
                    If actionKbnValue = 1 Then
                        ' Page i shows the person in row i of NkyShainInfoTable.
                        filterPersonValue = NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(i).Item("KanriID"))
                    End If

                    ' Per-person runs stop at the first row with another KanriID. Other runs take
                    ' every remaining row on the first page, so later pages get only the header,
                    ' bonus and summary data. AndAlso stops Rows(rowCount) from being read past
                    ' the end.
                    While rowCount < m_PrintData.Tables(NKYKYUYOMEISAI & "0").Rows.Count AndAlso _
                        (actionKbnValue <> 1 OrElse filterPersonValue.Equals(NStr(m_PrintData.Tables(NKYKYUYOMEISAI & "0").Rows(rowCount).Item("KanriID"))))

                        outputTsuki = NInt(m_PrintData.Tables(NKYKYUYOMEISAI & "0").Rows(rowCount).Item("Tsuki"))
                        tsukiList.Add(outputTsuki)
                        ' ColumnEdit receives the absolute row index and the row's month, so it
                        ' reads the same row this loop just checked.
                        layoutCommonEdit.ColumnEdit(Report, info, rowCount, outputTsuki, False, 1)
                        rowCount += 1
                    End While
                    moveNext = True
                End If

                ' Labels the month slots that no consumed row occupied, using FillFreeColumn's
                ' payment-month shift.
                FillFreeColumn(Report, tsukiList)
                tsukiList.Clear()

                ''総支給額出力
                If moveNext Then

                    ' Stores the person's KanriID on the scratch row alongside that person's
                    ' totals.
                    If Not String.IsNullOrEmpty(filterPersonValue) Then
                        nkyKyuyoMeisaiRow("KanriID") = filterPersonValue
                    End If

                    Dim ItemAmiValue As Boolean
                    Dim ItemSpecialWorkValue As Boolean
                    Dim ItemSkipAtSignValue As Boolean
                    Dim koumokuKbn As Integer
                    ' Column OutputValueN belongs to title row N-1; for example, title row 0 sums
                    ' OutputValue1 and prints to "Kingaku01-13".
                    For titleListIndex As Integer = 0 To m_PrintData.Tables(TITLETABLE).Rows.Count - 1
                        ItemAmiValue = False
                        ItemSpecialWorkValue = False
                        ItemSkipAtSignValue = False

                        freeTitleSpecialShoriKbn = NStr(m_PrintData.Tables(TITLETABLE).Rows(titleListIndex)("SpecialShoriKbn"))
                        koumokuKbn = NInt(m_PrintData.Tables(TITLETABLE).Rows(titleListIndex)("KoumokuKbn"))
                        Dim koumokuID As Integer = NInt(m_PrintData.Tables(TITLETABLE).Rows(titleListIndex)("KoumokuID"))

                        ' Kintai and Tanka totals strip "/@" text and may switch to hour.minute
                        ' output. Tanka rows with ID 99 and unlisted categories print no total.
                        ' Pay, deduction, adjustment and leave rows sum the raw values.
                        Select Case koumokuKbn
                            Case KOUMOKU_KINTAI
                                ItemAmiValue = True
                                If NInt(m_PrintData.Tables(TITLETABLE).Rows(titleListIndex)("SpecialShoriKbn")) = 1 Then
                                    ItemSpecialWorkValue = True
                                End If
                            Case KOUMOKU_TANKA
                                If koumokuID = KOUMOKUID_FUYONIN Then
                                    Continue For
                                End If
                                ItemAmiValue = True
                                If NInt(m_PrintData.Tables(TITLETABLE).Rows(titleListIndex)("SpecialShoriKbn")) = 1 Then
                                    ItemSpecialWorkValue = True
                                End If
                            Case KOUMOKU_SIKYU
                            Case KOUMOKU_KOJYO
                            Case KOUMOKU_CYOSEI
                            Case KOUMOKU_YUKYU
                            Case Else
                                Continue For
                        End Select

                        Dim sbFilter As New System.Text.StringBuilder

                        ' With no person filter, the empty filter selects every row of the table,
                        ' which in aggregate runs are the rows consumed on the first page.
                        If Not String.IsNullOrEmpty(filterPersonValue) Then
                            sbFilter.Append("KanriID = " & filterPersonValue)
                        End If

                        Dim filter As String = sbFilter.ToString()

                        ' The time flag has no effect here because layoutType is "0", so cells are
                        ' summed as stored, with "/@" text trimmed only for Kintai and Tanka rows.
                        Dim totalResult = From row In m_PrintData.Tables(NKYKYUYOMEISAI & "0").Select(filter, "") _
                                Select _
                                TotalValueConv(row("OutputValue" & (titleListIndex + 1)), ItemSpecialWorkValue, ItemAmiValue, ItemSkipAtSignValue, koumokuKbn)

                        If (koumokuKbn = KOUMOKU_KINTAI) Or (koumokuKbn = KOUMOKU_TANKA) Then

                            ' With SpecialShoriKbn 1, the sum is read as minutes and shown as
                            ' hours.minutes; for example, 150 becomes "2.30" and then "2.30" after
                            ' EditKintaiMoney.
                            If ItemSpecialWorkValue Then
                                nkyKyuyoMeisaiRow("OutputValue" & (titleListIndex + 1)) = EditKintaiMoney(ConvertSpecialKbnValue(NStr(totalResult.Sum())))
                            Else
                                nkyKyuyoMeisaiRow("OutputValue" & (titleListIndex + 1)) = EditKintaiMoney(NStr(totalResult.Sum()))
                            End If

                            Report.Text(String.Format("Kingaku{0:00}-{1:00}", titleListIndex + 1, 13), nkyKyuyoMeisaiRow("OutputValue" & (titleListIndex + 1)))

                        ElseIf (koumokuKbn = KOUMOKU_YUKYU) Then
                            ' Leave totals go through YukyuEdit: zero prints as blank, and special
                            ' rows convert minutes to hours.minutes.
                            nkyKyuyoMeisaiRow("OutputValue" & (titleListIndex + 1)) = YukyuEdit(NStr(totalResult.Sum()), freeTitleSpecialShoriKbn)
                            Report.Text(String.Format("Kingaku{0:00}-{1:00}", titleListIndex + 1, 13), nkyKyuyoMeisaiRow("OutputValue" & (titleListIndex + 1)))
                        Else
                            ' Other categories print as money, with the leading comma dropped for
                            ' values of one billion or more.
                            nkyKyuyoMeisaiRow("OutputValue" & (titleListIndex + 1)) = editBillionMoney(NStr(totalResult.Sum()))
                            Report.Text(String.Format("Kingaku{0:00}-{1:00}", titleListIndex + 1, 13), nkyKyuyoMeisaiRow("OutputValue" & (titleListIndex + 1)))
                        End If
                    Next
                End If

                ' Ami shapes are shown when at least one title row is flagged and hidden
                ' otherwise, using the "-C" names in color.
                If titleAmiKbnCount >= 1 Then
                    If Not ReportCommonInfo.Instance.Color Then
                        Report.Visible("Ami-Kyuyo1", True)
                        Report.Visible("Ami-Kyuyo2", True)
                    Else
                        Report.Visible("Ami-Kyuyo1-C", True)
                        Report.Visible("Ami-Kyuyo2-C", True)
                    End If
                Else
                    If Not ReportCommonInfo.Instance.Color Then
                        Report.Visible("Ami-Kyuyo1", False)
                        Report.Visible("Ami-Kyuyo2", False)
                    Else
                        Report.Visible("Ami-Kyuyo1-C", False)
                        Report.Visible("Ami-Kyuyo2-C", False)
                    End If
                End If

                ' The flag is cleared before the normal close so the Finally block doesn't close
                ' this form again.
                formNotClose = False
                Report.FormClose()

            Next
        Finally
            If (formNotClose = True) Then
                Report.FormClose()
            End If
        End Try

        ' Disposes the working set after the last page; OutputEdit returns right after this call.
        m_PrintData.Dispose()

    End Sub

    ''' <summary>
    ''' Turns one cell into a Decimal for summing: the skip flag zeroes "/@" values, the "@" flag
    ''' trims the text around the slash, and the time flag converts hour.minute values to minutes
    ''' outside layout "0".
    ''' </summary>
    Private Function TotalValueConv(ByVal outputValue As Object, _
                                    Optional ByVal formatTimeFlg As Boolean = False, _
                                    Optional ByVal formatAtSignFlg As Boolean = False, _
                                    Optional ByVal skipAtSignFlg As Boolean = False, _
                                    Optional ByVal kbn As Integer = 0) As Decimal

        ' Any value containing "/@" counts as zero; SetNkyKyuyoMeisaiData sets this flag for leave
        ' items 25 to 33.
        If skipAtSignFlg Then
            If outputValue.ToString().Contains("/@") Then
                Return Decimal.Zero
            End If
        End If

        If formatAtSignFlg Then
            Dim slashPos As Integer
            Dim length As Integer
            Dim atSignPos As Integer
            Select Case True

                ' Keeps the text before the first slash, so "12/@" becomes "12".
                Case (outputValue.ToString().Contains("/@"))
                    slashPos = outputValue.ToString().IndexOf("/")
                    outputValue = Left(outputValue.ToString(), slashPos)

                ' Other values containing "@" keep the text after the first "/". With no "/",
                ' IndexOf returns -1 and Right takes the full length, so the value is unchanged.
                Case (outputValue.ToString().Contains("@"))
                    atSignPos = outputValue.ToString().IndexOf("/")
                    length = outputValue.ToString().Length
                    outputValue = Right(outputValue.ToString(), length - (atSignPos + 1))

                Case (Not outputValue.ToString().Contains("@"))

            End Select

        End If


        ' Converts h.mm to minutes for layouts other than "0": 5.30 becomes 5*60 + 0.30*100 = 330.
        ' ConvertSpecialKbnValue reverses this after summing.
        If (formatTimeFlg) Then
            If Not layoutType.Equals("0") Then
                outputValue = (Math.Floor(NDec(outputValue)) * 60) + ((NDec(outputValue) - Math.Floor(NDec(outputValue))) * 100)
            End If
        End If
        ' Cells that are still text after trimming are converted by NDec.
        Return NDec(outputValue)

    End Function

    ''' <summary>
    ''' Turns a minute count into "H.MM": 330 gives "5.30", 65 gives "1.05" and 120 gives "2.0".
    ''' CInt first rounds a fractional input to an integer using banker's rounding.
    ''' </summary>
    Private Function ConvertSpecialKbnValue(ByVal value As String) As String

        Dim ReturnValue As String
        Dim Hour As String
        Dim Min As String

        If CInt(value) >= 0 Then
            Hour = CStr(CInt(value) \ 60)
            Min = CStr(CInt(value) Mod 60)
            ' Only minutes 1 to 9 are zero-padded, so 0 stays "0"; "2.0" still reads as two hours,
            ' and EditKintaiMoney later shows it as "2.00".
            If CInt(Min) >= 1 AndAlso CInt(Min) <= 9 Then
                Min = "0" & Min
            End If
            ReturnValue = Hour & "." & Min
        Else
            ' The sign is removed before splitting and put back in front, so -65 gives "-1.05"
            ' rather than a negative minute part.
            value = CStr(CInt(value) * -1)
            Hour = CStr(CInt(value) \ 60)
            Min = CStr(CInt(value) Mod 60)
            If CInt(Min) >= 1 AndAlso CInt(Min) <= 9 Then
                Min = "0" & Min
            End If
            ReturnValue = "-" & Hour & "." & Min
        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Writes "ShikyuMonth-NN" labels for slots 1 to 12 whose month is not in the list. With
    ''' KyuyoShiharaiKbn 1, each label shows the previous month: slot 1 gives "12月" and slot 3 gives
    ''' "2月". Otherwise slot j shows j月.
    ''' </summary>
    Private Sub FillFreeColumn(ByVal Report As EngineBase, _
                               ByVal outputTsuki As System.Collections.ArrayList)

        Dim kbn As Integer = NInt(m_PrintData.Tables(BASICINFOTABLE).Rows(0).Item("KyuyoShiharaiKbn"))
        Dim tsuki As Integer

        For j As Integer = 1 To 12
            ' ArrayList.IndexOf compares boxed values with Equals, so list entries must be
            ' Integer, as LayoutSpecifiedOutputEdit adds them.
            If outputTsuki.IndexOf(j) = -1 Then
                tsuki = j
                If kbn = 1 Then
                    tsuki -= 1
                    If tsuki < 1 Then tsuki = 12
                End If
                Report.Text(String.Format("ShikyuMonth-{0:00}", j), String.Format("{0}月", tsuki))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes the Kojin or Zensha header fields from every FromTable row, but chooses the set from
    ''' row 0's ActionKbn; ColorFlg is appended to each field name, and the page number printed is
    ''' one-based.
    ''' </summary>
    Private Sub SetHeadTitleData(ByVal Report As EngineBase, _
        ByVal ColorFlg As String, _
        ByVal pageCount As Integer)
        For i As Integer = 0 To m_PrintData.Tables(FROMTABLE).Rows.Count - 1
            If ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) = 0 Then
                For j As Integer = 0 To headTitleKojinPrintList.Length - 1
                    Report.Text(headTitleKojinPrintList(j) & ColorFlg, NStr(m_PrintData.Tables(FROMTABLE).Rows(i).Item(headTitleKojinPrintList(j))))
                Next
            Else
                For j As Integer = 0 To headTitleZenshaPrintList.Length - 1
                    Report.Text(headTitleZenshaPrintList(j) & ColorFlg, NStr(m_PrintData.Tables(FROMTABLE).Rows(i).Item(headTitleZenshaPrintList(j))))
                Next
            End If
        Next

        ''ヘッダーの更新処理
        Report.Text(PAGENO & ColorFlg, pageCount + 1)
    End Sub


    ''' <summary>
    ''' Layout "0" header: the year field gets the "-Ja" column with "分" appended, and the "-C"
    ''' suffix in color. Kaishamei is written without a suffix in both modes.
    ''' </summary>
    Private Sub SetHeadTitleData(ByVal Report As EngineBase, _
        ByVal pageCount As Integer)

        Dim hairfunc As String = String.Empty
        If ReportCommonInfo.Instance.Color Then
            hairfunc = STR_HAIFUNC
        End If

        For i As Integer = 0 To m_PrintData.Tables(FROMTABLE).Rows.Count - 1
            If ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) = 0 Then
                Report.Text("Year-Kojin" & hairfunc, NStr(m_PrintData.Tables(FROMTABLE).Rows(i).Item("Year-Kojin-Ja")) & "分")
                Report.Text("Kaishamei", m_PrintData.Tables(FROMTABLE).Rows(i).Item("Kaishamei"))
            Else
                Report.Text("Year-Zensha" & hairfunc, NStr(m_PrintData.Tables(FROMTABLE).Rows(i).Item("Year-Zensha-Ja")) & "分")
                Report.Text("Kaishamei", m_PrintData.Tables(FROMTABLE).Rows(i).Item("Kaishamei"))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads row TableIndex of NkyShainInfoTable and writes each listed column to a field named by
    ''' the list entry plus ColorFlg; the index-specific cases change the format or the target
    ''' field.
    ''' </summary>
    Private Sub SetNkyShainInfoData(ByVal Report As EngineBase, _
        ByVal ColorFlg As String, _
        ByVal TableIndex As Integer)

        For i As Integer = 0 To ankyShainInfoList.Length - 1
            Select Case i
                Case 0  '''生年月日
                    ' Era date with the first year shown as 元 and month and day space-padded. A
                    ' DBNull birthday gives empty text, and the field is then written blank
                    ' instead of "()".
                    Dim birthDay As String = ToStringWithJpnCalendar(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i)), dateFormatList(2), True, True)
                    If Not String.Empty.Equals(birthDay) Then
                        Report.Text(ankyShainInfoList(i) & ColorFlg, STARTKO & birthDay & NAMA & ENDKO)
                    Else
                        Report.Text(ankyShainInfoList(i) & ColorFlg, "")
                    End If
                ' Department, code and name are written twice, the second time to the field with
                ' "A" inserted before the suffix.
                Case 1, 5, 6 ''所属、社員コード、名前
                    Report.Text(ankyShainInfoList(i) & ColorFlg, NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i))))
                    Report.Text(ankyShainInfoList(i) & "A" & ColorFlg, NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i))))
                Case 3  '採用年月日
                    Report.Text(ankyShainInfoList(i) & ColorFlg, ToStringWithJpnCalendar(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i)), dateFormatList(2), True, True))
                Case 8  ''退職年月日
                    Report.Text(ankyShainInfoList(i) & ColorFlg, ToStringWithJpnCalendar(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i)), dateFormatList(2), True, True))
                Case 9 ''役職
                    Dim text As String = NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i)))
                    ' The Shift_JIS byte count treats full-width characters as two bytes, so a
                    ' title of 7 full-width characters (14 bytes) goes to the normal field and one
                    ' of 8 goes to the "-S" field.
                    Dim length As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(text)

                    If length < 15 Then
                        Report.Text(ankyShainInfoList(i) & ColorFlg, text)
                    Else
                        Report.Text(ankyShainInfoList(i) & "-S" & ColorFlg, text)
                    End If

                Case 10 ''郵便番号
                    Report.Text(ankyShainInfoList(i) & ColorFlg, YUBIN & NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i))))
                ' Special deduction columns are printed by SetNkySpecialKojoDate, not here.
                Case 13, 14
                    Continue For
                Case 15 ''税額表区分
                    Dim hoteiKojoSeigakuhyouKbn As String = NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i)))
                    ' Codes other than "0", "1" and "2" leave the field unwritten.
                    Select Case hoteiKojoSeigakuhyouKbn
                        Case STR_ZERO
                            Report.Text(ankyShainInfoList(i) & ColorFlg, "")
                        Case STR_ONE
                            Report.Text(ankyShainInfoList(i) & ColorFlg, "税額表：甲欄")
                        Case STR_TWO
                            Report.Text(ankyShainInfoList(i) & ColorFlg, "税額表：乙欄")
                    End Select
                Case Else
                    Report.Text(ankyShainInfoList(i) & ColorFlg, NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(i))))
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Writes each TitleTable name to a numbered field of its OrderBy group 1–4. The position
    ''' within a group is the row index minus the counts of earlier groups, so rows must be sorted
    ''' by OrderBy. sonotaKojoKbnCnt counts group 1, yukyuTitleCnt group 2 and sonotaTitleCnt group
    ''' 3. In monochrome, rows ordered 1,1,2,3 give ShikyuTitle-01, ShikyuTitle-02, SonotaTitle01
    ''' and KintaiTitle-01.
    ''' </summary>
    Private Sub SetTitleData(ByVal Report As EngineBase, _
                             ByVal ColorFlg As Integer)

        Dim titleOffset As Integer
        Dim shikyuTitleCnt As Integer
        Dim yukyuTitleCnt As Integer
        Dim sonotaTitleCnt As Integer
        Dim sonotaKojoKbnCnt As Integer

        For mainCnt As Integer = 0 To m_PrintData.Tables(TITLETABLE).Rows.Count - 1
            Dim orderbyKey As String

            ''並び順の条件作成
            orderbyKey = NStr(m_PrintData.Tables(TITLETABLE).Rows(mainCnt).Item(ORDERBY))
            If orderbyKey = "1" Then
                ' In color (12), groups 1 and 3 are shifted by 10 and group 2 by 2, so the first
                ' group 1 title goes to ShikyuTitle-11; titleOffset is not reset between rows, and
                ' in monochrome it stays 0.
                If ColorFlg = 12 Then
                    titleOffset = 10
                End If
                Report.Text(SHIKYUTITLELIST & NStr(mainCnt + 1 + titleOffset).PadLeft(2, "0"c), NStr(m_PrintData.Tables(TITLETABLE).Rows(mainCnt).Item(KOUMOKUNAME)))
                sonotaKojoKbnCnt += 1
            ElseIf orderbyKey = "2" Then
                If ColorFlg = 12 Then
                    titleOffset = 2
                End If
                Report.Text(SONOTATITLELIST & NStr(mainCnt - sonotaKojoKbnCnt + 1 + titleOffset).PadLeft(2, "0"c), NStr(m_PrintData.Tables(TITLETABLE).Rows(mainCnt).Item(KOUMOKUNAME)))
                yukyuTitleCnt += 1
            ElseIf orderbyKey = "3" Then
                If ColorFlg = 12 Then
                    titleOffset = 10
                End If
                Report.Text(KINTAITITLELIST & NStr(mainCnt - sonotaKojoKbnCnt - yukyuTitleCnt + 1 + titleOffset).PadLeft(2, "0"c), NStr(m_PrintData.Tables(TITLETABLE).Rows(mainCnt).Item(KOUMOKUNAME)))
                sonotaTitleCnt += 1
            ElseIf orderbyKey = "4" Then
                ' Group 4 is shifted by ColorFlg itself, 12 in color and 0 in monochrome.
                Report.Text(YUKYUTITLELIST & NStr(mainCnt - sonotaKojoKbnCnt - yukyuTitleCnt - sonotaTitleCnt + 1 + ColorFlg).PadLeft(2, "0"c), NStr(m_PrintData.Tables(TITLETABLE).Rows(mainCnt).Item(KOUMOKUNAME)))
                shikyuTitleCnt += 1
            End If

        Next mainCnt

    End Sub
    ''' <summary>
    ''' Makes two passes over the page's monthly table: one writes fields per row and per column,
    ''' and the other sums every column and writes the totals to row slot 25 (monochrome) or 26
    ''' (color). The returned flag is not set anywhere in the body.
    ''' </summary>
    Private Function SetNkyKyuyoMeisaiData(ByVal Report As EngineBase, _
                                           ByVal ColorFlg As Integer, _
                                           ByVal TableIndex As Integer) As Boolean


        Dim totalRow As DataRow
        Dim kyuyoMeisaiRow As DataRow
        Dim kyuyoTotalKei As Integer
        Dim retVal As Boolean

        Dim shikyuColorFlg As Integer
        Dim kintaiColorFlg As Integer
        Dim yukyuColorFlg As Integer

        ' In color, pay and attendance columns are shifted by 10 and leave columns by 12; in
        ' monochrome, all use ColorFlg.
        If 12 = ColorFlg Then
            shikyuColorFlg = 10
            kintaiColorFlg = 10
            yukyuColorFlg = 12
        Else
            shikyuColorFlg = ColorFlg
            kintaiColorFlg = ColorFlg
            yukyuColorFlg = ColorFlg
        End If

        Dim editKey As String = ""

        ' Row slot numbers are one-based: dataRowCount 0 fills the "01" fields.
        For dataRowCount As Integer = 0 To m_PrintData.Tables(NKYKYUYOMEISAI & TableIndex).Rows.Count - 1

            kyuyoMeisaiRow = m_PrintData.Tables(NKYKYUYOMEISAI & TableIndex).Rows(dataRowCount)

            For i As Integer = 0 To nkyKyuyoMeisaiList.Length - 1
                ' Empty and zero values are skipped, so their fields stay blank. Index 56
                ' (ShainCount) bypasses the check because it is appended to the month label
                ' instead of printed on its own.
                If Not i = 56 Then
                    editKey = NStr(kyuyoMeisaiRow(nkyKyuyoMeisaiList(i)))
                    If Not IsPrintableData(editKey) Then
                        Continue For
                    End If
                End If

                Select Case i
                    ' Month label from getShikyuTsuki plus "月". Aggregate runs append the head
                    ' count in parentheses, for example "(  25人)".
                    Case 0
                        If ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) = 0 Then
                            Report.Text(nkyKyuyoMeisaiList(i) & "-" & NStr(dataRowCount + 1 + ColorFlg).PadLeft(2, "0"c), getShikyuTsuki(editKey) & dateFormatList(3))
                        Else
                            Report.Text(nkyKyuyoMeisaiList(i) & "-" & NStr(dataRowCount + 1 + ColorFlg).PadLeft(2, "0"c), getShikyuTsuki(editKey) & dateFormatList(3) & NinzuFormat(m_PrintData.Tables(NKYKYUYOMEISAI & TableIndex).Rows(dataRowCount).Item(nkyKyuyoMeisaiList(56)), True))
                        End If
                    Case 1
                        Report.Text(nkyKyuyoMeisaiList(i) & NStr(dataRowCount + 1 + ColorFlg).PadLeft(2, "0"c), ToStringWithJpnCalendar(kyuyoMeisaiRow(nkyKyuyoMeisaiList(i)), dateFormatList(4), False, True))
                    Case 4, 5, 6, 7, 8, 9, 10, 11
                        ' For "ShikyuMonth03" in row 0, the field is "ShikyuMonth01-03" in
                        ' monochrome and "ShikyuMonth01-13" in color.
                        Report.Text(nkyKyuyoMeisaiList(i).Substring(0, 11) & NStr(dataRowCount + 1).PadLeft(2, "0"c) & "-" & NStr(NInt(nkyKyuyoMeisaiList(i).Substring(11, 2)) + shikyuColorFlg).PadLeft(2, "0"c), editMoney(editKey))
                    Case 12, 13, 14, 15, 16, 17, 18, 19, 20, 21
                        ' For "Kintai05" in row 2, the field is "Kintai03-05" in monochrome and
                        ' "Kintai03-15" in color.
                        Report.Text(nkyKyuyoMeisaiList(i).Substring(0, 6) & NStr(dataRowCount + 1).PadLeft(2, "0"c) & "-" & NStr(NInt(nkyKyuyoMeisaiList(i).Substring(6, 2)) + kintaiColorFlg).PadLeft(2, "0"c), EditKintaiMoney(editKey))
                    Case 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33
                        ' For "Yukyu12" in row 0, the field is "Yukyu01-12" in monochrome and
                        ' "Yukyu01-24" in color.
                        Report.Text(nkyKyuyoMeisaiList(i).Substring(0, 5) & NStr(dataRowCount + 1).PadLeft(2, "0"c) & "-" & NStr(NInt(nkyKyuyoMeisaiList(i).Substring(5, 2)) + ColorFlg).PadLeft(2, "0"c), EditKintaiMoney(editKey))

                    Case Else
                        ''34～
                        If Not i = 56 Then
                            ' Remaining columns, including indexes 2 and 3, append the offset row
                            ' slot; for example, TotalShikyu in row 0 goes to "TotalShikyu01", or
                            ' "TotalShikyu13" in color.
                            Report.Text(nkyKyuyoMeisaiList(i) & NStr(dataRowCount + 1 + ColorFlg).PadLeft(2, "0"c), editMoney(editKey))
                        End If

                End Select

            Next i
        Next dataRowCount

        '* データがない場合、総額に0をセットする
        totalRow = m_PrintData.Tables(NKYKYUYOMEISAI & TableIndex).NewRow

        Dim ItemAmiValue As Boolean
        Dim ItemSpecialWorkValue As Boolean
        Dim ItemSkipAtSignValue As Boolean
        ' Each listed column is summed over every row of the page's table into the detached
        ' totalRow.
        For i As Integer = 0 To nkyKyuyoMeisaiList.Length - 1

            ItemAmiValue = False
            ItemSpecialWorkValue = False
            ItemSkipAtSignValue = False

            Dim itemKey As String = nkyKyuyoMeisaiList(i)

            Select Case i
                ' The month label, pay date, Fuyosu and ShainCount columns get no total.
                Case 0, 1, 53, 56
                    Continue For
                Case 12, 13, 20
                    '' 0100～0200明細帳票では、備考は処理しない
                Case 14, 15, 16, 17, 18, 19, 21
                    ' 0100～0200明細帳票では、分特殊処理の明細を、時間->分にする
                    If NInt(m_PrintData.Tables(BASICINFOTABLE).Rows(0).Item("JikanKbn")) = 1 Then
                        ItemSpecialWorkValue = True
                    End If

                ' Leave columns 25–33 skip "/@" cells, and with JikanKbn 1 they are summed as
                ' hour.minute times; leave columns 22–24 are summed as plain values.
                Case 25 To 33
                    If NInt(m_PrintData.Tables(BASICINFOTABLE).Rows(0).Item("JikanKbn")) = 1 Then
                        ItemSpecialWorkValue = True
                    End If
                    ItemSkipAtSignValue = True
            End Select

            ' This method runs only for layouts other than "0", so the time flag converts each
            ' cell to minutes before summing: 1.30 + 2.45 gives 90 + 165 = 255, which comes back
            ' as "4.15".
            Dim totalResult = From row In m_PrintData.Tables(NKYKYUYOMEISAI & TableIndex).Select() _
                          Select _
                          TotalValueConv(row.Item(itemKey), ItemSpecialWorkValue, ItemAmiValue, ItemSkipAtSignValue)

            ' Time totals are converted back to hours.minutes and stored as a Decimal, and other
            ' totals are stored as the raw sum.
            If (ItemSpecialWorkValue) Then
                totalRow.Item(itemKey) = NDec(EditKintaiMoney(ConvertSpecialKbnValue(NStr(totalResult.Sum()))))
            Else
                totalRow.Item(itemKey) = totalResult.Sum()
            End If
        Next


        ''給与合計
        kyuyoTotalKei = 0
        ' Slot 26 instead of 25 in color for attendance, leave and the remaining columns.
        If 12 = ColorFlg Then
            kyuyoTotalKei = 1
        End If

        For i As Integer = 0 To nkyKyuyoMeisaiList.Length - 1
            Select Case i
                Case 0, 1, 53, 56
                    'Const nominal filed/columns
                    Continue For
                ' Pay totals always use slot 25: "ShikyuMonth03" gives "ShikyuMonth25-03", or
                ' "ShikyuMonth25-13" in color.
                Case 4, 5, 6, 7, 8, 9, 10, 11
                    Dim length As Integer
                    Dim key As String
                    Dim nkyTotalMeisai As String

                    length = nkyKyuyoMeisaiList(i).Length
                    key = nkyKyuyoMeisaiList(i).Substring(0, length - 2) & NStr(25) & "-" & NStr(NInt(Strings.Right(nkyKyuyoMeisaiList(i), 2)) + shikyuColorFlg).PadLeft(2, "0"c)
                    nkyTotalMeisai = editBillionMoney(NStr(totalRow(nkyKyuyoMeisaiList(i))))

                    Report.Text(key, nkyTotalMeisai)

                ' Attendance totals: "Kintai01" gives "Kintai25-01" in monochrome and
                ' "Kintai26-11" in color.
                Case 12, 13, 14, 15, 16, 17, 18, 19, 20, 21
                    Dim length As Integer
                    Dim key As String
                    Dim nkyTotalMeisai As String

                    length = nkyKyuyoMeisaiList(i).Length
                    key = nkyKyuyoMeisaiList(i).Substring(0, length - 2) & NStr(25 + kyuyoTotalKei) & "-" & NStr(NInt(Strings.Right(nkyKyuyoMeisaiList(i), 2)) + kintaiColorFlg).PadLeft(2, "0"c)
                    nkyTotalMeisai = EditKintaiMoney(NStr(totalRow(nkyKyuyoMeisaiList(i))))

                    Report.Text(key, nkyTotalMeisai)

                ' Leave totals use the leave offset: "Yukyu01" gives "Yukyu25-01" in monochrome
                ' and "Yukyu26-13" in color.
                Case 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33
                    Dim length As Integer
                    Dim key As String
                    Dim nkyTotalMeisai As String

                    length = nkyKyuyoMeisaiList(i).Length
                    key = nkyKyuyoMeisaiList(i).Substring(0, length - 2) & NStr(25 + kyuyoTotalKei) & "-" & NStr(NInt(Strings.Right(nkyKyuyoMeisaiList(i), 2)) + yukyuColorFlg).PadLeft(2, "0"c)
                    nkyTotalMeisai = EditKintaiMoney(NStr(totalRow(nkyKyuyoMeisaiList(i))))

                    Report.Text(key, nkyTotalMeisai)

                ' For example, "TotalShikyu25" in monochrome or "TotalShikyu26" in color,
                ' formatted with the billion rule.
                Case Else
                    Dim key As String = nkyKyuyoMeisaiList(i) & NStr(25 + kyuyoTotalKei)
                    Dim nkyTotalMeisai As String = editBillionMoney(NStr(totalRow(nkyKyuyoMeisaiList(i))))

                    Report.Text(key, nkyTotalMeisai)

            End Select

        Next

        Return retVal

    End Function

    ''' <summary>
    ''' False for Nothing, for empty text and for text that parses as numeric zero in the current
    ''' culture, such as "0" or "0.00". Non-numeric text such as "5@60" counts as printable.
    ''' </summary>
    Private Function IsPrintableData(ByVal value As String) As Boolean
        If IsNothing(value) Then
            Return False
        End If

        If value.Length < 1 Then
            Return False
        End If

        Dim numStr As Double
        If (Double.TryParse(value, System.Globalization.NumberStyles.Any, Nothing, numStr)) Then
            If numStr = 0 Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes each bonus row to numbered fields while keeping five running sums, then writes those
    ''' sums to a totals slot.
    ''' </summary>
    Private Sub SetNkyShoyoData(ByVal Report As EngineBase, _
                                ByVal ColorFlg As Integer, _
                                ByVal TableIndex As Integer)

        Dim kaisuColorFlg As Integer
        Dim shoyoBiFlg As Integer
        Dim shoyoShahoKeiFlg As Boolean
        Dim shoyoKeiTable As New System.Collections.Hashtable

        kaisuColorFlg = 5
        shoyoShahoKeiFlg = False

        ' Running sums keyed 0–4 for total pay, social insurance, item value, deductions and net
        ' pay.
        For i As Integer = 0 To 4
            shoyoKeiTable.Add(i, Decimal.Zero)
        Next i

        ' Kaisu and ShikyuBi use their own offset: rows start at slot 6 in color (ColorFlg 7) and
        ' at slot 1 otherwise.
        If 7 = ColorFlg Then
            shoyoBiFlg = 6
        Else
            shoyoBiFlg = 1
        End If

        ' In monochrome, row 0 fills Kaisu-01 and ShoyoTotalShikyu-01, and totals go to -06. In
        ' color, row 0 fills Kaisu-06 and ShoyoTotalShikyu-07, and totals go to -12.
        For j As Integer = 0 To m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows.Count - 1
            shoyoShahoKeiFlg = True
            Report.Text(KAISU & "-" & NStr(j + shoyoBiFlg).PadLeft(2, "0"c), NStr(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(KAISU)) & "回")
            Report.Text(SHIKYUBI & "-" & NStr(j + shoyoBiFlg).PadLeft(2, "0"c), ToStringWithJpnCalendar(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SHIKYUBI), dateFormatList(1)))
            Report.Text(SHOYOTOTALSHIKYU & "-" & NStr(j + ColorFlg).PadLeft(2, "0"c), editMoney(NStr(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SHOYOTOTALSHIKYU))))
            shoyoKeiTable(0) = NDec(shoyoKeiTable(0)) + NDec(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SHOYOTOTALSHIKYU))
            Report.Text(SHAHOKEI & "-" & NStr(j + ColorFlg).PadLeft(2, "0"c), editMoney(NStr(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SHAHOKEI))))
            shoyoKeiTable(1) = NDec(shoyoKeiTable(1)) + NDec(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SHAHOKEI))
            Report.Text(KOUMOKUSETTEICHI & "-" & NStr(j + ColorFlg).PadLeft(2, "0"c), editMoney(NStr(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(KOUMOKUSETTEICHI))))
            shoyoKeiTable(2) = NDec(shoyoKeiTable(2)) + NDec(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(KOUMOKUSETTEICHI))
            Report.Text(KOJOSOKEI & "-" & NStr(j + ColorFlg).PadLeft(2, "0"c), editMoney(NStr(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(KOJOSOKEI))))
            shoyoKeiTable(3) = NDec(shoyoKeiTable(3)) + NDec(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(KOJOSOKEI))
            Report.Text(SASHIHIKISHIKYU & "-" & NStr(j + ColorFlg).PadLeft(2, "0"c), editMoney(NStr(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SASHIHIKISHIKYU))))
            shoyoKeiTable(4) = NDec(shoyoKeiTable(4)) + NDec(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SASHIHIKISHIKYU))
            ' Aggregate runs also print the bonus head count, without parentheses.
            If Not ACTIONKBN_1.Equals(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) Then
                Report.Text(SHOYOSHAINSU & "-" & NStr(j + ColorFlg).PadLeft(2, "0"c), NinzuFormat(m_PrintData.Tables(NKYSHOYOTABLE & TableIndex).Rows(j).Item(SHOYOSHAINSU), False))
            End If
        Next j

        '* データがない場合、賞与側の賞与、,社保計、賞与計に0をセットする
        '* 社保計に0をセットする
        If shoyoShahoKeiFlg = True Then
            ' Totals are written only when at least one bonus row exists; with no rows, the total
            ' fields are left untouched.
            Report.Text(SHOYOTOTALSHIKYU & "-" & NStr(kaisuColorFlg + ColorFlg).PadLeft(2, "0"c), editMoney(Convert.ToString(shoyoKeiTable(0))))
            Report.Text(SHAHOKEI & "-" & NStr(kaisuColorFlg + ColorFlg).PadLeft(2, "0"c), editMoney(Convert.ToString(shoyoKeiTable(1))))
            Report.Text(KOUMOKUSETTEICHI & "-" & NStr(kaisuColorFlg + ColorFlg).PadLeft(2, "0"c), editMoney(Convert.ToString(shoyoKeiTable(2))))
            Report.Text(KOJOSOKEI & "-" & NStr(kaisuColorFlg + ColorFlg).PadLeft(2, "0"c), editMoney(Convert.ToString(shoyoKeiTable(3))))
            Report.Text(SASHIHIKISHIKYU & "-" & NStr(kaisuColorFlg + ColorFlg).PadLeft(2, "0"c), editMoney(Convert.ToString(shoyoKeiTable(4))))
        End If

        ' Ami shapes are handled only for layout "0", using the count set by
        ' LayoutSpecifiedOutputEdit.
        If layoutType.Equals("0") Then
            If titleAmiKbnCount >= 1 Then
                If Not ReportCommonInfo.Instance.Color Then
                    Report.Visible("Ami-Shoyo1", True)
                    Report.Visible("Ami-Shoyo2", True)
                Else
                    Report.Visible("Ami-Shoyo1-C", True)
                    Report.Visible("Ami-Shoyo2-C", True)
                End If
            Else
                If Not ReportCommonInfo.Instance.Color Then
                    Report.Visible("Ami-Shoyo1", False)
                    Report.Visible("Ami-Shoyo2", False)
                Else
                    Report.Visible("Ami-Shoyo1-C", False)
                    Report.Visible("Ami-Shoyo2-C", False)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints the special deduction as the amount already deducted and the remaining balance, only
    ''' for per-person runs with a positive SpecialKojoGaku.
    ''' </summary>
    Private Sub SetNkySpecialKojoDate(ByVal Report As EngineBase, _
        ByVal ColorFlg As String, _
        ByVal TableIndex As Integer)

        ''ACTION１場合のみ該当の情報を表示する
        If (ACTIONKBN_1.CompareTo(NStr(m_PrintData.Tables(FROMTABLE).Rows(0).Item(ACTIONKBN))) <> 0) Then
            Exit Sub
        End If

        ''違う場合は印字しない
        If 0 >= NInt(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(13))) Then
            Exit Sub
        End If

        ''控除実施済
        Report.Text("SpecialKojoZumiTitle" & ColorFlg, "(控除実施済)")
        ' The amount already deducted is SpecialKojoGaku minus SpecialKojoZan: 30000 − 12000
        ' prints "18,000", and a zero result prints "0".
        Dim zandaka As Decimal = NDec(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(13))) - NDec(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(14)))
        Report.Text("SpecialKojoZumi" & ColorFlg, editZeroHyojiMoney(NStr(zandaka)))

        ''特別控除残
        Report.Text("SpecialKojoZanTitle" & ColorFlg, "(特別控除残)")
        Report.Text("SpecialKojoZan" & ColorFlg, editZeroHyojiMoney(NStr(m_PrintData.Tables(NKYSHAININFOTABLE).Rows(TableIndex).Item(ankyShainInfoList(14)))))

    End Sub

    ''' <summary>
    ''' Writes every NkySumList column to the field of the same name plus the suffix; if there are
    ''' several rows, they all target the same fields.
    ''' </summary>
    Private Sub SetKinsyuSumData(ByVal Report As EngineBase, _
        ByVal colorFlg As String, _
        ByVal TableIndex As Integer)

        ''//帳票へのセット
        For SumListCount As Integer = 0 To m_PrintData.Tables(NKYSUMLIST & TableIndex).Rows.Count - 1
            For ItemIndex As Integer = 0 To nkySumPrintList.Length - 1
                Report.Text(nkySumPrintList(ItemIndex) & colorFlg, editMoney(NStr(m_PrintData.Tables(NKYSUMLIST & TableIndex).Rows(SumListCount).Item(nkySumPrintList(ItemIndex)))))
            Next
        Next

        ' Ami shapes for the totals block, handled only for layout "0".
        If layoutType.Equals("0") Then
            If titleAmiKbnCount >= 1 Then
                If Not ReportCommonInfo.Instance.Color Then
                    Report.Visible("Ami-Gokei1", True)
                    Report.Visible("Ami-Gokei2", True)
                Else
                    Report.Visible("Ami-Gokei1-C", True)
                    Report.Visible("Ami-Gokei2-C", True)
                End If
            Else
                If Not ReportCommonInfo.Instance.Color Then
                    Report.Visible("Ami-Gokei1", False)
                    Report.Visible("Ami-Gokei2", False)
                Else
                    Report.Visible("Ami-Gokei1-C", False)
                    Report.Visible("Ami-Gokei2-C", False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds date text by replacing tokens in the format with parts of the Japanese-era date from
    ''' DateUtil. A DBNull value gives empty text. With both flags set, "gggyy年MM月dd日" for era year
    ''' 5, month 4, day 1 gives the era name followed by " 5年 4月 1日".
    ''' </summary>
    Private Function ToStringWithJpnCalendar(ByVal dt As Object, _
        ByVal format As String, _
        Optional ByVal isgannen As Boolean = False, _
        Optional ByVal isgannflg As Boolean = False) As String

        If (dt Is DBNull.Value) Then
            Return String.Empty
        End If

        Dim res As String
        Dim dateUtility As New DateUtil()
        Dim era As New JapaneseEra()

        era = dateUtility.ToJapaneseEra(CDate(dt))
        res = format
        res = res.Replace(dataFormat(0), era.Era)
        res = res.Replace(dataFormat(1), era.Era.Substring(0, 1))
        res = res.Replace(dataFormat(2), era.Symbol)

        ' The first year of an era prints as 元 when isgannen is set; otherwise years are
        ' space-padded to two characters.
        If isgannen AndAlso 1 = era.Year Then
            res = res.Replace(dataFormat(3), dataFormat(9))
            res = res.Replace(dataFormat(4), dataFormat(9))
        Else
            res = res.Replace(dataFormat(3), era.Year.ToString.PadLeft(2, " "c))
            res = res.Replace(dataFormat(4), era.Year.ToString.PadLeft(2, " "c))
        End If

        ' isgannflg space-pads month and day to two characters; without it, "MM"/"dd" are
        ' zero-padded and "M"/"d" are unpadded, so "M月d日" gives "4月5日".
        If isgannflg = True Then
            res = res.Replace(dataFormat(5), era.Month.ToString().PadLeft(2, " "c))
            res = res.Replace(dataFormat(6), era.Month.ToString().PadLeft(2, " "c))
            res = res.Replace(dataFormat(7), era.Day.ToString().PadLeft(2, " "c))
            res = res.Replace(dataFormat(8), era.Day.ToString().PadLeft(2, " "c))
        Else
            res = res.Replace(dataFormat(5), era.Month.ToString(dataFormat(10)))
            res = res.Replace(dataFormat(6), era.Month.ToString(dataFormat(11)))
            res = res.Replace(dataFormat(7), era.Day.ToString(dataFormat(10)))
            res = res.Replace(dataFormat(8), era.Day.ToString(dataFormat(11)))
        End If

        Return res

    End Function

    ''' <summary>
    ''' Every placeholder is "#", so zero prints as empty text; 1234567 prints as "1,234,567".
    ''' </summary>
    Private Function editMoney(ByVal money As String) As String
        If (money Is Nothing) Or (String.Empty.Equals(money)) Then Return ""
        Return Format(NDec(money), "##,###,###")
    End Function
    ''//金額編集
    Private Function editZeroHyojiMoney(ByVal money As String) As String
        ' The final "0" placeholder makes zero print as "0" instead of blank.
        If (money Is Nothing) Or (String.Empty.Equals(money)) Then Return ""
        Return Format(NDec(money), "##,###,##0")
    End Function
    Private Function editBillionMoney(ByVal money As String) As String
        '・数値のカンマ区切りで、4欄区切りの場合は先頭のカンマをなくす
        Dim commaString As String
        '空白で格納されている場合は何もしない
        If (money Is Nothing) Or (String.Empty.Equals(money)) Then Return ""

        ' Same grouping as editMoney, so zero prints as empty text here too.
        commaString = Format(NDec(money), "##,###,###")

        Dim strCollection() As String = commaString.Split(","c)

        ' Four groups mean one billion or more: "1,234,567,890" becomes "1234,567,890".
        If strCollection.Length = 4 Then
            Return commaString.Remove(commaString.IndexOf(","), 1)
        End If

        Return commaString
    End Function
    Private Function EditKintaiMoney(ByVal money As String) As String
        ''//■項目
        ''勤怠
        ''//■処理
        ''カンマ編集時に、フィルター用の@がとれることへの対応
        ''・実績での正規表現による判定
        ''例 実績：５＠６０ → ５．６０
        '        ：０＠８＠８ →    ８
        '        ：０＠１５ → 空白
        ''//■更新履歴

        '空白で格納されている場合は何もしない
        If (money Is Nothing) OrElse (String.Empty.Equals(money)) Then Return ""
        ' Text containing "@" is returned unchanged; only plain numbers are formatted.
        If System.Text.RegularExpressions.Regex.IsMatch(money, "@") Then Return money
        If NDec(money) = 0 Then Return ""
        ' Zero prints as blank, and otherwise two to three decimals are shown: 5.3 gives "5.30",
        ' 1.255 gives "1.255" and 0.5 gives "0.50".
        Return Format(NDec(money), "###0.00#")
    End Function
    Private Function YukyuEdit(ByVal value As String, ByVal specialShoriKbn As String) As String
        '' 有給特有の処理を行う
        ''//■項目
        ''有給
        ''//■処理
        ''・変換処理を行う
        ''//■更新履歴

        '0の場合は何もしない
        If NDec(value) = 0 Then Return ""

        Dim valueEdited As String
        ' SpecialShoriKbn "1" reads the value as minutes: 90 gives "1.30".
        If specialShoriKbn = "1" Then
            ''時間に変換
            valueEdited = ConvertSpecialKbnValue(value)
        Else
            valueEdited = value
        End If

        Return Format(NDec(valueEdited), "###0.00#")
    End Function

    ''' <summary>
    ''' Turns a month number into the printed month: with KyuyoShiharaiKbn "1", the label moves back
    ''' one month ("1" gives "12", "5" gives "4"), and other values are returned as parsed.
    ''' </summary>
    Private Function getShikyuTsuki(ByVal shikyubiValue As String) As String

        Dim retVal As String = String.Empty
        Try
            Dim kyuyoShiharaiKbn As String = NStr(m_PrintData.Tables(BASICINFOTABLE).Rows(0).Item("KyuyoShiharaiKbn"))
            ' Integer.Parse throws on non-integer text; the Try has only an empty Finally, so the
            ' exception reaches the caller.
            Dim sikyuTsuki As Integer = Integer.Parse(shikyubiValue)
            '' 給与支払い区分:1当月払い 2翌月払い
            If kyuyoShiharaiKbn.Equals("1") Then  '2の場合変換しない
                sikyuTsuki = sikyuTsuki - 1
                If sikyuTsuki = 0 Then
                    sikyuTsuki = 12
                End If
            End If
            retVal = sikyuTsuki.ToString()
        Finally
        End Try

        Return retVal
    End Function

    ''' <summary>
    ''' Formats a head count as four space-padded characters plus "人", wrapped in parentheses when
    ''' the flag is set: 25 gives "  25人" or "(  25人)".
    ''' </summary>
    Private Function NinzuFormat(ByVal value As Object, ByVal flag As Boolean) As String

        '' [ブランク4桁] + [数値 4桁] + [人] 

        Dim val As String = DecimalUtil.CutDecimal(NullReplace.NDec(value), 9999D, 0D).ToString("####")
        Dim str As String

        ' A zero count formats to empty text with "####", so str is never assigned and Nothing is
        ' returned.
        If Not String.Empty.Equals(val) Then
            str = "    ".Substring(0, 4 - val.Length) & val & "人"
            If flag Then
                str = "(" & str & ")"
            End If
        End If

        Return str

    End Function

#End Region

End Class
