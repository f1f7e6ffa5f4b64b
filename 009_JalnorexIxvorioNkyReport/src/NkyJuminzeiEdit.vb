' Prints a list of collected resident tax per municipality, forty rows to a page, followed by a
' grand-total row of head counts and amounts. OutputEdit copies the print table into the printData
' field and reads the range and month settings from the customize object. It builds the era-based
' title through GetTitleWarekiDate, then opens one form per page, fills the header fields and the
' numbered row fields, and closes the form. Row sums are accumulated while printing, so the total
' can only be written after the last data row; if the last page has no room left, a separate total
' page is added. editMoney formats every amount cell and the total the same way.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 徴収住民税一覧表　クラス
''' </summary>
<ClassVersionAttribute("1.2.0")> _
Public Class NkyJuminzeiEdit
    Inherits EditBase

#Region " 定数"
    '-----------------------------------------------------------------------
    '   定数定義
    '-----------------------------------------------------------------------
    Private Const TB_NAME As String = "PrintDataNkyJuminzeiTbl"
    Private Const TB_NKYBASICINFO As String = "M_NkyBasicInfo"
    Private Const CLASSNAME As String = "NkyJuminzeiEdit"
    Private Const FORMNAME As String = "NkyJuminzei"
    ''' <summary>
    ''' The layer list is passed as one comma-separated string to LayerSet on every page that is
    ''' opened.
    ''' </summary>
    Private Const LEIYA_DLW As String = "DATA, LABEL, WAKU"
    Private Const STR_CONMA As String = ","
    Private Const STR_ZONE As String = "01"
    Private Const STR_GETUBUN As String = "月支給分"
    Private Const STR_KAKO_LEFT As String = "("
    Private Const STR_KAKO_RIGHT As String = ")"
    Private Const STR_SHIKYUU As String = "支給"
    Private Const STR_SPACE As String = " "
    Private Const STR_ALL As String = "すべて"
    ''' <summary>
    ''' The leading spaces are written as they stand into the name column of the grand-total row.
    ''' </summary>
    Private Const STR_SUMMRY As String = "         総合計"
    ''' <summary>
    ''' Formats a slot number as two digits for field names, so slot 1 becomes "01" and slot 40
    ''' stays "40"; the suffixes therefore run from 01 to 40.
    ''' </summary>
    Private Const STR_FORMATZERO As String = "0#"

    Private Const TITLE As String = "徴収住民税一覧"

    Private Const OUTPUT_KAISHAMEI As String = "KaishaMei"          ' 会社名
    Private Const OUTPUT_TITLEYM As String = "TitileYm"             ' タイトル表示の年月
    Private Const OUTPUT_PAGENO As String = "PageNo"                ' ページＮｏ
    Private Const OUTPUT_SITYOUSONFROM As String = "SityousonFrom"  ' 市区町村コードFrom
    Private Const OUTPUT_SITYOUSONTO As String = "SityousonTo"      ' 市区町村コードTo
    Private Const OUTPUT_SITYOUSONRENSETU As String = "SityousonRensetu"     ' 市区町村捜査間の接続
    ''' <summary>
    ''' Each prefix ending in a hyphen names a column and is joined with a two-digit slot number to
    ''' address one cell, for example "Ninzu-07".
    ''' </summary>
    Private Const OUTPUT_SITYOUSONID As String = "SityousonID-"     ' 市町村コード
    Private Const OUTPUT_SITYOUSONMEISYOU As String = "SityousonMeisyou-" ' 市町村名称
    Private Const OUTPUT_SITEIBANGOU As String = "SiteiBangou-"      ' 自動特徴課税Ｎｏ
    Private Const OUTPUT_NINZU As String = "Ninzu-"                  ' 人数
    Private Const OUTPUT_TYOUSYUUGAKU As String = "TyousyuuGaku-"    ' 徴収額
    Private Const OUTPUT_SHICHOSONCODE As String = "ShichosonCode"          '市区町村コード
    Private Const OUTPUT_SHICHOSONNAME As String = "ShichosonName"          '市区町村名
    Private Const OUTPUT_SHITEICODE As String = "ShiteiCode"                '自動特徴課税コード
    Private Const OUTPUT_SYAINNUM As String = "SyainNum"                    '社員数量
    Private Const OUTPUT_KOUMOKUSETTEICHI As String = "KoumokuSetteichi"    '項目設定値
#End Region

    ''印刷データ
    Private printData As DataSet = New DataSet

    ''帳票出力用カスタムデータ
    Private custInfo As NkyJuminzeiOutputCustomInfo
    ''給与計算・奨学基本情報データテーブル
    Private basicInfo As NkyBasicInfoData.M_NkyBasicInfoDataTable

    ''' <summary>
    ''' 帳票出力処理
    ''' </summary>
    ''' <param name="Report">COMによるレポート操作オブジェクト</param>
    ''' <param name="info">レポート出力情報</param>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As Framework.Report.Engine.OutputInfoItem)

        ' Tracks whether a form is open, so the Finally block can close it when an exception
        ' leaves a page unfinished.
        Dim isDeclare As Boolean = False
        'レイアウトシート1項目の行数(データ件数)
        Dim lineCount As Integer
        Try
            '印刷用データの取得
            printData.Merge(info.Data.Tables(TB_NAME))
            custInfo = info.Customize

            '会社基本情報を取得
            basicInfo = info.Data.Tables(TB_NKYBASICINFO)
            ' When both range codes are blank, the From field shows the all-items word and the
            ' connector stays a single space; if either code is set, the connector is a wave dash
            ' between the two codes.
            Dim startShityouson As String = custInfo.SityousonFromValue
            Dim endShityouson As String = custInfo.SityousonToValue
            Dim SityousonRensetu As String = STR_SPACE
            If (startShityouson Is Nothing OrElse startShityouson.Trim().Length = 0) AndAlso _
               (endShityouson Is Nothing OrElse endShityouson.Trim().Length = 0) Then
                startShityouson = STR_ALL
            Else
                SityousonRensetu = "～"
            End If

            '普通徴収の決定処理の場合は、月の-1表示とする
            Dim wareki As JapaneseEra = GetTitleWarekiDate(basicInfo(0).KyuyoShiharaiKbn, custInfo.LocalGetuValue, UserContext.Komonsaki.FromJigyoNendo)
            ' Year 1 of an era is printed as "元"; other years are right-aligned in two characters,
            ' as is the month in the next line, so year 5 and month 4 give the era name followed
            ' by " 5年 4月".
            Dim wareki_Year As String = If(wareki.Year = 1, "元", String.Format("{0, 2}", wareki.Year))
            Dim TitleYM As String = String.Format("{0}{1}年{2, 2}月", _
                                                  wareki.Era, wareki_Year, wareki.Month)

            ' Pages hold 40 rows, so the page count is the row count divided by 40 and rounded up:
            ' 80 rows give 2 pages, 81 give 3, and 0 rows give no data pages at all.
            lineCount = NullReplace.NInt(printData.Tables(TB_NAME).Rows.Count())
            '改ページ(１項目＝40行）
            Dim pageCount As Integer
            If (lineCount Mod 40 = 0) Then
                pageCount = lineCount \ 40
            Else
                pageCount = lineCount \ 40 + 1
            End If
            ' nowLine runs over all rows across pages; the two sums collect the head counts and
            ' amounts of every printed row for the grand total.
            Dim nowLine As Integer = 0
            Dim SyainNumSum As Integer = 0
            Dim CyousyuuGakuSum As Decimal = 0
            Dim isSummaryCreated As Boolean = False
            For c As Integer = 0 To pageCount - 1
                Report.FormOpen(FORMNAME, True)
                isDeclare = True
                Report.LayerSet(LEIYA_DLW)
                ' 帳票別の座標用の処理
                Call PositionSetting(Report, info)

                '見出し印字
                Report.Text(OUTPUT_TITLEYM, TitleYM)

                '会社名
                Report.Text(OUTPUT_KAISHAMEI, UserContext.Komonsaki.Name)
                '現在ページ
                Report.Text(OUTPUT_PAGENO, c + 1)
                ' 市町村コード（From)
                Report.Text(OUTPUT_SITYOUSONFROM, startShityouson)
                Report.Text(OUTPUT_SITYOUSONRENSETU, SityousonRensetu)
                ' 市町村コード（To)
                Report.Text(OUTPUT_SITYOUSONTO, endShityouson)

                '印刷するマス目数の取得
                Dim printCount As Integer
                ' printCount is the last slot index, inclusive: full pages use 0 to 39, and the
                ' last page stops at the remaining rows minus one; with 45 rows the second page
                ' gets 45 - 40 - 1 = 4, which fills slots 01 to 05.
                If c <> pageCount - 1 Then
                    printCount = 39
                Else
                    printCount = lineCount - 40 * c - 1
                End If
                For d As Integer = 0 To printCount
                    '市町村コード
                    Report.Text(OUTPUT_SITYOUSONID & (d + 1).ToString(STR_FORMATZERO), NullReplace.NStr(printData.Tables(TB_NAME).Rows(nowLine).Item(OUTPUT_SHICHOSONCODE)).TrimEnd)
                    '市町村名
                    Report.Text(OUTPUT_SITYOUSONMEISYOU & (d + 1).ToString(STR_FORMATZERO), NullReplace.NStr(printData.Tables(TB_NAME).Rows(nowLine).Item(OUTPUT_SHICHOSONNAME)).TrimEnd)
                    '自動特徴課税名
                    Report.Text(OUTPUT_SITEIBANGOU & (d + 1).ToString(STR_FORMATZERO), NullReplace.NStr(printData.Tables(TB_NAME).Rows(nowLine).Item(OUTPUT_SHITEICODE)).TrimEnd)
                    '人数
                    Report.Text(OUTPUT_NINZU & (d + 1).ToString(STR_FORMATZERO), NullReplace.NStr(printData.Tables(TB_NAME).Rows(nowLine).Item(OUTPUT_SYAINNUM)).TrimEnd)
                    '徴収額
                    Report.Text(OUTPUT_TYOUSYUUGAKU & (d + 1).ToString(STR_FORMATZERO), editMoney(NullReplace.NStr( _
                    printData.Tables(TB_NAME).Rows(nowLine).Item(OUTPUT_KOUMOKUSETTEICHI)).TrimEnd))

                    ' The sums use the raw cell values, not the formatted text written to the
                    ' form.
                    SyainNumSum += NullReplace.NInt(printData.Tables(TB_NAME).Rows(nowLine).Item(OUTPUT_SYAINNUM))
                    CyousyuuGakuSum += NullReplace.NDec(printData.Tables(TB_NAME).Rows(nowLine).Item(OUTPUT_KOUMOKUSETTEICHI))

                    nowLine = nowLine + 1
                Next
                '最後のコード出力処理
                If (c = pageCount - 1) Then
                    Dim LastCode As Integer
                    ' nowLine now equals the row count, so this is the number of slots used on the
                    ' last page, or 0 when that page is exactly full.
                    LastCode = nowLine Mod 40
                    ' With 39 rows used, slot 40 takes the total directly and no blank line is
                    ' written; with 1 to 38 rows a blank row comes first and the total goes two
                    ' slots below the last data row, so 5 rows on the page give a blank slot 06
                    ' and the total in slot 07.
                    Select Case LastCode

                        ' A full last page leaves no slot for the total; LastCode stays 0, the
                        ' total below is skipped, and the extra total page after the loop is
                        ' printed instead.
                        Case 0
                            'ぴったり終わって改ページになった場合で、何もしなくてよい

                        Case 39
                            ' 改ページ直前まで１件という場合
                            ' 残り１

                        Case Else
                            ' 残り２つ以上
                            '前に空白行を出力
                            '市区町村コード
                            Report.Text(OUTPUT_SITYOUSONID & (LastCode + 1).ToString(STR_FORMATZERO), STR_SPACE)
                            '市町村名
                            Report.Text(OUTPUT_SITYOUSONMEISYOU & (LastCode + 1).ToString(STR_FORMATZERO), STR_SPACE)
                            '自動特徴課税名
                            Report.Text(OUTPUT_SITEIBANGOU & (LastCode + 1).ToString(STR_FORMATZERO), STR_SPACE)
                            '人数
                            Report.Text(OUTPUT_NINZU & (LastCode + 1).ToString(STR_FORMATZERO), STR_SPACE)
                            '徴収額
                            Report.Text(OUTPUT_TYOUSYUUGAKU & (LastCode + 1).ToString(STR_FORMATZERO), STR_SPACE)

                            LastCode = LastCode + 1

                    End Select
                    '最後の総計を出力
                    If (LastCode <> 0) Then
                        ' The total row leaves the code and number columns as a space and puts the
                        ' total label in the name column.
                        Report.Text(OUTPUT_SITYOUSONID & (LastCode + 1).ToString(STR_FORMATZERO), STR_SPACE)
                        Report.Text(OUTPUT_SITYOUSONMEISYOU & (LastCode + 1).ToString(STR_FORMATZERO), STR_SUMMRY)
                        Report.Text(OUTPUT_SITEIBANGOU & (LastCode + 1).ToString(STR_FORMATZERO), STR_SPACE)
                        '人数
                        Report.Text(OUTPUT_NINZU & (LastCode + 1).ToString(STR_FORMATZERO), SyainNumSum)
                        '徴収額
                        Report.Text(OUTPUT_TYOUSYUUGAKU & (LastCode + 1).ToString(STR_FORMATZERO), editMoney(NullReplace.NStr(CyousyuuGakuSum)))
                        ' Marks that the total fit on the last data page, so no extra page is
                        ' printed.
                        isSummaryCreated = True
                    End If

                End If
                ' Each page is closed before the next FormOpen, so only one form is open at a
                ' time.
                Report.FormClose()
                isDeclare = False
            Next

            ' Reached when there were no rows at all or the last page was exactly full. The total
            ' then goes alone into slot 01 of a new page numbered one past the data pages, for
            ' example page 3 after 80 rows, or page 1 when there are no rows.
            If Not isSummaryCreated Then
                Report.FormOpen(FORMNAME, True)
                isDeclare = True
                Report.LayerSet(LEIYA_DLW)
                Call PositionSetting(Report, info)
                '見出し印字
                Report.Text(OUTPUT_TITLEYM, TitleYM)
                Report.Text(OUTPUT_KAISHAMEI, UserContext.Komonsaki.Name)
                Report.Text(OUTPUT_PAGENO, pageCount + 1)
                ' 市町村コード（From)
                Report.Text(OUTPUT_SITYOUSONFROM, startShityouson)
                Report.Text(OUTPUT_SITYOUSONRENSETU, SityousonRensetu)
                ' 市町村コード（To)
                Report.Text(OUTPUT_SITYOUSONTO, endShityouson)
                ' These literal field names equal the column prefixes joined with slot "01".
                Report.Text("SityousonID-01", STR_SPACE)
                Report.Text("SityousonMeisyou-01", STR_SUMMRY)
                Report.Text("SiteiBangou-01", STR_SPACE)
                Report.Text("Ninzu-01", SyainNumSum)
                Report.Text("TyousyuuGaku-01", editMoney(NullReplace.NStr(CyousyuuGakuSum)))
                Report.FormClose()
                isDeclare = False
            End If


        Finally
            ' Closes a form that is still open because an exception interrupted a page, then
            ' releases the print DataSet whether or not printing succeeded.
            If isDeclare Then
                Report.FormClose()
                isDeclare = False
            End If

            printData.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' タイトル表示用の和暦年月を取得する。決定処理が普通徴収の場合、月の-1を行う
    ''' </summary>
    ''' <param name="kyuyoShiharaikubun">給与支払区分</param>
    ''' <param name="month">月</param>
    ''' <param name="fromJigyoNendo">事業年度開始日</param>
    ''' <returns>和暦</returns>
    Private Function GetTitleWarekiDate(ByVal kyuyoShiharaikubun As String, ByVal month As String, ByVal fromJigyoNendo As DateTime) As JapaneseEra
        ' The year comes from the fiscal-year start date and the day is fixed at 1. The month must
        ' parse as an integer from 1 to 12; otherwise Parse or the DateTime constructor throws and
        ' the exception reaches the caller.
        Dim titleDate As DateTime = New DateTime(fromJigyoNendo.Year, Integer.Parse(month), 1)

        '月は前のものになる
        If "1".Equals(kyuyoShiharaikubun) Then
            '普通徴収の場合は、月の-1表示となる
            titleDate = titleDate.AddMonths(-1)
        End If

        ' When the pay category is "1", the title shows the previous month, and AddMonths crosses
        ' the year boundary, so month 1 becomes December of the year before; the era and era year
        ' are then taken from that shifted date.
        Return New DateUtil().ToJapaneseEra(titleDate)
    End Function

    ''' <summary>
    ''' 金額を編集
    ''' </summary>
    ''' <param name="money">金額[String]</param>
    ''' <returns>金額[String]</returns>
    Private Function editMoney(ByVal money As String) As String
        ' Only Nothing returns an empty string; any other text is converted with NDec and grouped
        ' with commas.
        If money Is Nothing Then
            Return String.Empty
        End If
        ' The pattern groups thousands and keeps one digit for zero, so 1234567 prints as
        ' "1,234,567" and 0 prints as "0".
        Return Format(NullReplace.NDec(money), "##,###,##0")
    End Function
End Class
