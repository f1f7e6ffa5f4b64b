' Builds a paged report of net pay and per-denomination counts from salary or bonus detail rows,
' grouped by payment date, office and department. OutputEdit reads the rows in order and compares
' each row's date, office and department keys with the previous row's. A change writes totals in a
' fixed order: department subtotal, office subtotal, and on a date change a grand total. Each step
' adds its running sums into the next level before those sums are cleared. SetOutputHead opens a
' new form and fills the header whenever a page starts, and the writers address report cells by
' names built from a line number, with 41 detail lines per page. openFlg records whether a form is
' still open so the Finally block can close it.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.EnvironmentInformation
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' All running sums, grouping keys, the current page number and the open-form flag live in fields,
''' so the helper methods communicate only through this shared state during one OutputEdit call.
''' </summary>
<ClassVersionAttribute("1.2.1")>
Public Class NkyKinshuEdit
    Inherits EditBase

#Region "定義"

    ''' <summary>
    ''' Tables are looked up by name in info.Data. Per-row denomination tables are named by
    ''' appending the detail row index to TB_NKYKINSHU, e.g. "C_NkyKinshu0" for the first row.
    ''' </summary>
    Private Const TB_NKYSHOYOMEISAI As String = "T_NKYSHOYOMEISAI"
    Private Const TB_NKYKYUYOMEISAI As String = "T_NKYKYUYOMEISAI"
    Private Const TB_NKYBASICINFO As String = "M_NkyBasicInfo"
    Private Const TB_NKYKINSHU As String = "C_NkyKinshu"

    ''' <summary>従業員賞与賃金使途明細表</summary>
    Private Const CRF_NKYSHOYOKINSHU As String = "NkyKinshu"

    ''' <summary>従業員賞与賃金使途明細表出力項目(賞与)</summary>
    Private Const LEIYA_DLW_SHOYO As String = "DATA, DATA_SHOYO, LABEL, LABEL_SHOYO, WAKU, DATA(9), DATA(10)"

    ''' <summary>従業員賞与賃金使途明細表出力項目(給与)</summary>
    Private Const LEIYA_DLW_KYUYO As String = "DATA, DATA_KYUYO, LABEL, LABEL_KYUYO, WAKU, DATA(9), DATA(10)"

    ''' <summary>ページ</summary>
    Private Const TITLE_PAGE_NO As String = "PageNo1"
    ''' <summary>会社名</summary>
    Private Const TITLE_KAISHANAME As String = "KaishaName1"
    ''' <summary>支給日FROM</summary>
    Private Const TITLE_SHIKYUBI_FROM As String = "ShikyuYmdFrom2"
    ''' <summary>支給日WHERE</summary>
    Private Const TITLE_SHIKYUBI_FROM3 As String = "ShikyuYmdFrom3"
    ''' <summary>支給日WHERE(給与)</summary>
    Private Const TITLE_SHIKYUBI_FROM_KYUYO As String = "Label43"
    ''' <summary>支給日TO</summary>
    Private Const TITLE_SHIKYUBI_TO As String = "ShikyuYmdTo1"
    ''' <summary>事業所コードFROM</summary>
    Private Const TITLE_JIGYOSYOCODE_FROM As String = "JigyosyoCodeFrom1"
    ''' <summary>事業所コードTO</summary>
    Private Const TITLE_JIGYOSYOCODE_TO As String = "JigyosyoCodeTo1"
    ''' <summary>部課コードFROM</summary>
    Private Const TITLE_BUKACODE_FROM As String = "BukaCodeFrom1"
    ''' <summary>部課コードTO</summary>
    Private Const TITLE_BUKACODE_TO As String = "BukaCodeTo1"
    ''' <summary>社員コードFROM</summary>
    Private Const TITLE_SHAINCODE_FROM As String = "ShainCodeFrom1"
    ''' <summary>社員コードTO</summary>
    Private Const TITLE_SHAINCODE_TO As String = "ShainCodeTo1"
    ''' <summary>個別出力モード</summary>
    Private Const TITLE_KOBETSU As String = "Kobetsu1"
    ''' <summary>業務実施期間元号</summary>
    Private Const TITLE_ERA As String = "Title-Era"
    ''' <summary>業務実施期間年</summary>
    Private Const TITLE_YEAR As String = "Title-Year1"
    ''' <summary>業務実施期間月</summary>
    Private Const TITLE_MONTH As String = "Title-Month"
    ''' <summary>回</summary>
    Private Const TITLE_KAI As String = "Title-Kai"

    ''' <summary>部課コード</summary>
    Private Const FIELD_BUKACODE As String = "BukaCode"
    ''' <summary>事業所コード</summary>
    Private Const FIELD_JIGYOSYOCODE As String = "JigyoSyoCode"
    ''' <summary>社員コード</summary>
    Private Const FIELD_SHAINCODE As String = "ShainCode"
    ''' <summary>社員名</summary>
    Private Const FIELD_SHAINNAME As String = "ShainName"
    ''' <summary>差引支給額</summary>
    Private Const FIELD_SASHIHIKISHIKYU As String = "SashihikiShikyu"
    ''' <summary>金種(1列目)</summary>
    Private Const FIELD_KINSYU_ONE As String = "Kinsyu1-"
    ''' <summary>金種(2列目)</summary>
    Private Const FIELD_KINSYU_TWO As String = "Kinsyu2-"
    ''' <summary>金種(3列目)</summary>
    Private Const FIELD_KINSYU_THREE As String = "Kinsyu3-"
    ''' <summary>金種(4列目)</summary>
    Private Const FIELD_KINSYU_FOUR As String = "Kinsyu4-"
    ''' <summary>金種(5列目)</summary>
    Private Const FIELD_KINSYU_FIVE As String = "Kinsyu5-"
    ''' <summary>金種(6列目)</summary>
    Private Const FIELD_KINSYU_SIX As String = "Kinsyu6-"
    ''' <summary>金種(7列目)</summary>
    Private Const FIELD_KINSYU_SERVER As String = "Kinsyu7-"
    ''' <summary>金種(8列目)</summary>
    Private Const FIELD_KINSYU_EIGHT As String = "Kinsyu8-"
    ''' <summary>金種(9列目)</summary>
    Private Const FIELD_KINSYU_NINE As String = "Kinsyu9-"
    ''' <summary>金種(10列目)</summary>
    Private Const FIELD_KINSYU_TEN As String = "Kinsyu10-"
    ''' <summary>配賦</summary>
    Private Const FIELD_HAIFUN As String = "-"
    ''' <summary>支給日</summary>
    Private Const FIELD_SIKYUBI As String = "Shikyubi"
    ''' <summary>部課名</summary>
    Private Const FIELD_BUKANAME As String = "BukaName"
    ''' <summary>事業所名</summary>
    Private Const FIELD_JIGYOSHONAME As String = "JigyoshoName"

    ''' <summary>一行にデータを出力する最大明細行数(タイトル含まず)</summary>
    Private Const MAX_LINENUM As Integer = 41
    ''' <summary>一行にデータを出力する最大明細行数(タイトル含む)</summary>
    Private Const MAX_OUTPUT_LINENUM As Integer = 42

    ''' <summary>総合計出力時の事業所名</summary>
    Private Const SUM_COUNT_NAME As String = "総合計"

    ''' <summary>文字列("すべて")</summary>
    Private Const STR_ALL As String = "すべて"

    ''' <summary>文字列(','comma)</summary>
    Private Const STR_CONMA As String = ","
#End Region

#Region "変数"

    ''' <summary>事業所小計用変数</summary>
    Private jigyoshoSum As Long = 0
    ''' <summary>部課小計用変数</summary>
    Private bukaCodeSum As Long = 0
    ''' <summary>総合計用変数</summary>
    Private countSum As Long = 0
    ''' <summary>金種小計</summary>
    Private bukaCodeKinshuSum As Integer()
    ''' <summary>金種小計</summary>
    Private jigyoshoCodeKinshuSum As Integer()
    ''' <summary>金種合計</summary>
    Private countKinshuSum As Integer()
    ''' <summary>
    ''' Number of denominations, taken from the row count of C_NkyKinshu0. The three subtotal arrays
    ''' are sized to it. It stays 0 when the dataset holds only the detail table, so those arrays
    ''' are Nothing or empty and their loops do nothing.
    ''' </summary>
    Private kinshuCnt As Integer = 0
    ''' <summary>行出力用変数</summary>
    Private outputRow As Integer = 0
    ''' <summary>支給日比較用変数</summary>
    Private sikyubi As String = String.Empty
    ''' <summary>部課コード比較用変数</summary>
    Private bukaCode As String = String.Empty
    ''' <summary>事業所コード比較用変数</summary>
    Private jigyoshoCode As String = String.Empty
    ''' <summary>明細データ出力用データテーブル</summary>
    Private printData As New DataTable
    ''' <summary>
    ''' Denomination rows (Kinshu heading value, Maisu count) for the detail row being written. The
    ''' table is replaced before each SetOutputData, and setTitle also reads it for the column
    ''' headings.
    ''' </summary>
    Private kinshuData As New DataTable
    ''' <summary>帳票出力オブジェクト</summary>
    Private reportPrint As EngineBase
    ''' <summary>出力項目</summary>
    Private custInfo As NkyKinshuOutputCustomInfo

    ''' <summary>ページ</summary>
    Private pageNo As Integer = 1

    ''' <summary>
    ''' True while a form opened by SetOutputHead is still open. Every FormClose resets it, so the
    ''' Finally block closes at most the one form left open.
    ''' </summary>
    Private openFlg As Boolean
    ''' <summary>
    ''' Assigned only when the dataset has more than one table. SetOutputHead reads row 0 for salary
    ''' output, so salary output needs this table present.
    ''' </summary>
    Private basicInfo As NkyBasicInfoData.M_NkyBasicInfoDataTable
#End Region

#Region "Function"
    Public Sub New()
    End Sub

    ''' <summary >
    ''' ポリモフィズムの実装
    ''' </summary >
    ''' <param name="Report">報告書オブジェクト</param>
    ''' <param name="info">データ(Japan版(OutputInfoItemCustom)ではNkyKinshuOutputCustomInfo)</param>
    ''' <remarks >
    ''' </remarks >
    Public Overrides Sub OutputEdit(Report As EngineBase, info As OutputInfoItem)

        ' Finally closes a form still open and disposes both tables even if a lookup, cast or date
        ' conversion throws partway through.
        Try
            custInfo = CType(info.Customize, NkyKinshuOutputCustomInfo)
            openFlg = False

            ' Type "1" selects salary detail rows. Any other value selects bonus rows.
            If ("1".Equals(custInfo.Type)) Then
                printData = info.Data.Tables(TB_NKYKYUYOMEISAI)
            Else
                printData = info.Data.Tables(TB_NKYSHOYOMEISAI)
            End If

            ' More than one table means denomination data was supplied. The first per-row table
            ' fixes kinshuCnt, and ReDim gives each subtotal array kinshuCnt zeroed entries.
            If (1 < info.Data.Tables.Count) Then
                kinshuData = info.Data.Tables(TB_NKYKINSHU & 0)
                kinshuCnt = kinshuData.Rows.Count
                ReDim bukaCodeKinshuSum(kinshuCnt - 1)
                ReDim jigyoshoCodeKinshuSum(kinshuCnt - 1)
                ReDim countKinshuSum(kinshuCnt - 1)
                basicInfo = CType(info.Data.Tables(TB_NKYBASICINFO), NkyBasicInfoData.M_NkyBasicInfoDataTable)
            End If

            ' The grouping keys start from the first row, so row 0 never triggers a break. This
            ' needs at least one detail row, since Rows(0) throws on an empty table.
            sikyubi = NStr(printData.Rows(0).Item(FIELD_SIKYUBI)).TrimEnd
            jigyoshoCode = NStr(printData.Rows(0).Item("JigyoshoCode")).TrimEnd
            bukaCode = NStr(printData.Rows(0).Item(FIELD_BUKACODE)).TrimEnd

            ' True for the first row of each department group, so the department code is printed
            ' only on that row.
            Dim rowOutputFlg As Boolean = True
            reportPrint = Report
            ' 金種設定不具合及び改行誤り修正
            Dim lineNum As Integer = 1

            ' ヘッダーデータの設定処理
            SetOutputHead(info, pageNo)

            ' A break is detected only by comparing with the previous row's keys, so rows must
            ' arrive sorted by payment date, then office, then department.
            For recordNum = 0 To printData.Rows.Count - 1
                Dim tmpSikyubi As String = NStr(printData.Rows(recordNum).Item(FIELD_SIKYUBI)).TrimEnd

                ' Payment date changed: write department, office and grand totals for the old
                ' date, then start a new page with all sums cleared. CountJudgmentOutput has
                ' already closed the form, so no FormClose is needed before SetOutputHead here.
                If Not (sikyubi.Equals(tmpSikyubi)) Then

                    lineNum = BukaCountJudgmentOutput(recordNum, info, lineNum)

                    ' Each +1 between totals moves lineNum past the total just written, so the
                    ' next total lands on its own line.
                    lineNum = lineNum + 1
                    lineNum = JigyoshoCountJudgmentOutput(recordNum, info, lineNum)

                    lineNum = lineNum + 1
                    CountJudgmentOutput(info, lineNum)

                    ' The keys must be updated before SetOutputHead, because the header prints the
                    ' new sikyubi.
                    lineNum = 1
                    bukaCode = NStr(printData.Rows(recordNum).Item(FIELD_BUKACODE)).TrimEnd
                    jigyoshoCode = NStr(printData.Rows(recordNum).Item("JigyoshoCode")).TrimEnd
                    sikyubi = tmpSikyubi

                    pageNo = pageNo + 1
                    ' ヘッダーデータの設定処理
                    SetOutputHead(info, pageNo)

                    ' Clearing comes after the JudgmentOutput calls because those calls add
                    ' department sums into office sums and office sums into grand sums. Clearing
                    ' earlier would drop amounts from the higher levels.
                    BukaCodeSumValueClear()
                    JigyoshoCodeSumValueClear()
                    CountSumValueClear()

                    rowOutputFlg = True
                Else
                    Dim tmpJigyoshoCode As String = NStr(printData.Rows(recordNum).Item("JigyoshoCode")).TrimEnd
                    ' Office changed within the same date: department and office subtotals are
                    ' written, the page ends and a new one starts. The grand sums are not cleared,
                    ' so the date's grand total still includes this office.
                    If Not (jigyoshoCode.Equals(tmpJigyoshoCode)) Then

                        lineNum = BukaCountJudgmentOutput(recordNum, info, lineNum)
                        ' 金種設定不具合及び改行誤り修正
                        lineNum = lineNum + 1
                        lineNum = JigyoshoCountJudgmentOutput(recordNum, info, lineNum)

                        lineNum = lineNum + 1

                        jigyoshoCode = tmpJigyoshoCode
                        bukaCode = NStr(printData.Rows(recordNum).Item(FIELD_BUKACODE)).TrimEnd
                        ' The form is closed explicitly here, unlike the date branch, because
                        ' JigyoshoCountJudgmentOutput leaves it open.
                        reportPrint.FormClose()
                        openFlg = False
                        pageNo = pageNo + 1
                        lineNum = 1
                        SetOutputHead(info, pageNo)

                        BukaCodeSumValueClear()
                        JigyoshoCodeSumValueClear()
                        rowOutputFlg = True
                    Else
                        Dim tmpBukaCode As String = NStr(printData.Rows(recordNum).Item(FIELD_BUKACODE)).TrimEnd
                        If Not (bukaCode.Equals(tmpBukaCode)) Then
                            lineNum = BukaCountJudgmentOutput(recordNum, info, lineNum)
                            bukaCode = tmpBukaCode
                            BukaCodeSumValueClear()
                            lineNum = lineNum + 1
                            rowOutputFlg = True
                        End If
                    End If
                End If
                If (MAX_OUTPUT_LINENUM > lineNum) Then
                    If (1 < info.Data.Tables.Count) Then
                        kinshuData = info.Data.Tables(TB_NKYKINSHU & recordNum)
                    End If
                    SetOutputData(lineNum, recordNum, rowOutputFlg)
                    lineNum = lineNum + 1
                Else
                    reportPrint.FormClose()
                    openFlg = False
                    pageNo = pageNo + 1
                    SetOutputHead(info, pageNo)
                    lineNum = 1

                    If (1 < info.Data.Tables.Count) Then
                        kinshuData = info.Data.Tables(TB_NKYKINSHU & recordNum)
                    End If

                    SetOutputData(lineNum, recordNum, True)
                    lineNum = lineNum + 1
                End If
                ' Following rows of the same group omit the department code until a break or a
                ' page change sets the flag again.
                rowOutputFlg = False
            Next

            ' After the loop the last groups are closed out. Passing Rows.Count makes recordNum -
            ' 1 point at the last row, whose department and office names label the totals.
            lineNum = BukaCountJudgmentOutput(printData.Rows.Count, info, lineNum)

            lineNum = lineNum + 1
            lineNum = JigyoshoCountJudgmentOutput(printData.Rows.Count, info, lineNum)

            lineNum = lineNum + 1
            CountJudgmentOutput(info, lineNum)

            bukaCodeKinshuSum = Nothing
            jigyoshoCodeKinshuSum = Nothing
            countKinshuSum = Nothing
        Finally
            ' On the normal path CountJudgmentOutput has already closed the form. This catches a
            ' form left open when an exception interrupts a page.
            If (openFlg = True) Then
                reportPrint.FormClose()
            End If
            printData.Dispose()
            kinshuData.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Opens a fresh form and fills the whole header for page tmpPageNo. Callers close any previous
    ''' form first, and openFlg is set right after FormOpen so the Finally block knows to close it.
    ''' </summary>
    Private Sub SetOutputHead(info As OutputInfoItem, tmpPageNo As Integer)
        reportPrint.FormOpen(CRF_NKYSHOYOKINSHU, True)
        openFlg = True
        If ("1".Equals(custInfo.Type)) Then
            reportPrint.LayerSet(LEIYA_DLW_KYUYO)
            reportPrint.Visible(TITLE_SHIKYUBI_FROM_KYUYO, True)
            ' 支給日
            If Not (String.Empty.Equals(sikyubi)) Then
                Dim daUtil As New Framework.Library.DateUtil
                Dim japaneseEr2 As New JapaneseEra
                japaneseEr2 = daUtil.ToJapaneseEra(CDate(sikyubi))
                If (Not IsNothing(japaneseEr2.Text)) Then
                    Dim nen As String
                    nen = If(japaneseEr2.Year = 1, "元", String.Format("{0, 2}", japaneseEr2.Year))
                    reportPrint.Text(TITLE_SHIKYUBI_FROM3, japaneseEr2.Era & nen & "年" & NStr(japaneseEr2.Month).PadLeft(2, " ") & "月" & NStr(japaneseEr2.Day).PadLeft(2, " ") & "日")
                End If
            End If
        Else
            ' The bonus layout shows the bonus round (Kai) in place of a month.
            reportPrint.LayerSet(LEIYA_DLW_SHOYO)
            reportPrint.Text(TITLE_KAI, custInfo.Kai)
            ' 支給日
            If Not (String.Empty.Equals(sikyubi)) Then
                Dim daUtil As New Framework.Library.DateUtil
                Dim japaneseEr2 As New JapaneseEra
                japaneseEr2 = daUtil.ToJapaneseEra(CDate(sikyubi))
                If (Not IsNothing(japaneseEr2.Text)) Then
                    Dim nen As String
                    nen = If(japaneseEr2.Year = 1, "元", String.Format("{0, 2}", japaneseEr2.Year))
                    reportPrint.Text(TITLE_SHIKYUBI_FROM3, japaneseEr2.Era & nen & "年" & NStr(japaneseEr2.Month).PadLeft(2, " ") & "月" & NStr(japaneseEr2.Day).PadLeft(2, " ") & "日")
                End If
            End If
        End If

        PositionSetting(reportPrint, info)

        ' 会社
        reportPrint.Text(TITLE_KAISHANAME, UserContext.Komonsaki.Name)
        ' 業務実施期間(元号)
        Dim JigyoNendoFrom As DateTime = MyBase.UserContext.Komonsaki.FromJigyoNendo

        ' For salary, the period comes from the chosen month rather than the fiscal-year start:
        ' day 1 of custInfo.Month in the fiscal start year, moved back one month when
        ' KyuyoShiharaiKbn is "1". E.g. Month "4" gives month 3, and Month "1" gives December of
        ' the previous year. Integer.Parse throws on a non-numeric Month.
        If ("1".Equals(custInfo.Type)) Then
            ' 業務実施期間の選択から実際に支給される期間へ変換
            Dim ofset As Integer = 0
            If ("1".Equals(basicInfo(0).KyuyoShiharaiKbn)) Then
                ofset = -1
            End If
            JigyoNendoFrom = New DateTime(MyBase.UserContext.Komonsaki.FromJigyoNendo.Year, Integer.Parse(custInfo.Month), 1).AddMonths(ofset)
        End If

        ' Era and era year go to the title, with year 1 shown as 元. The month is formatted here
        ' but printed only for salary, further down.
        Dim nendoEra As JapaneseEra = New Framework.Library.DateUtil().ToJapaneseEra(JigyoNendoFrom)
        reportPrint.Text(TITLE_ERA, nendoEra.Era)
        ' 業務実施期間(年)
        Dim nen1 As String
        nen1 = If(nendoEra.Year = 1, "元", String.Format("{0, 2}", nendoEra.Year))
        reportPrint.Text(TITLE_YEAR, nen1)

        ' 業務実施期間(月)
        Dim tsuki As String = String.Format("{0, 2}", nendoEra.Month)
        ' ページ
        reportPrint.Text(TITLE_PAGE_NO, tmpPageNo)

        ' 処理範囲
        If (custInfo.ShikyuYmdFrom Is Nothing AndAlso custInfo.ShikyuYmdTo Is Nothing) Then
            ' Reached only when both date bounds are Nothing. The From field shows "すべて" and
            ' Label36 is hidden.
            reportPrint.Text(TITLE_SHIKYUBI_FROM, STR_ALL)
            reportPrint.Visible("Label36", False)
        Else
            ' When at least one bound is set, each present bound is printed in the same era
            ' format. A missing bound leaves its JapaneseEra as newly constructed, and the Text
            ' check decides whether its field is written.
            Dim daUtil As New Framework.Library.DateUtil
            Dim japaneseEr As New JapaneseEra
            Dim japaneseEr2 As New JapaneseEra
            If (custInfo.ShikyuYmdFrom.HasValue) Then
                japaneseEr = daUtil.ToJapaneseEra(custInfo.ShikyuYmdFrom.Value)
            End If
            If (Not IsNothing(japaneseEr.Text)) Then
                Dim nen2 As String
                nen2 = If(japaneseEr.Year = 1, "元", String.Format("{0, 2}", japaneseEr.Year))
                reportPrint.Text(TITLE_SHIKYUBI_FROM, japaneseEr.Era & nen2 & "年" & NStr(japaneseEr.Month).PadLeft(2, " ") & "月" & NStr(japaneseEr.Day).PadLeft(2, " ") & "日")
            End If
            If (custInfo.ShikyuYmdTo.HasValue) Then
                japaneseEr2 = daUtil.ToJapaneseEra(custInfo.ShikyuYmdTo.Value)
            End If
            If (Not IsNothing(japaneseEr2.Text)) Then
                Dim nen2 As String
                nen2 = If(japaneseEr2.Year = 1, "元", String.Format("{0, 2}", japaneseEr2.Year))
                reportPrint.Text(TITLE_SHIKYUBI_TO, japaneseEr2.Era & nen2 & "年" & NStr(japaneseEr2.Month).PadLeft(2, " ") & "月" & NStr(japaneseEr2.Day).PadLeft(2, " ") & "日")
            End If
        End If
        ' 事業所コード
        If (String.Empty.Equals(custInfo.JigyoshoFrom) AndAlso String.Empty.Equals(custInfo.JigyoshoTo)) Then
            ' Both bounds must equal the empty string for "すべて". String.Empty.Equals returns False
            ' for Nothing, so a Nothing bound takes the else branch and is written as is. The
            ' department and employee ranges below follow the same rule.
            reportPrint.Text(TITLE_JIGYOSYOCODE_FROM, STR_ALL)
            reportPrint.Visible("Label38", False)
        Else
            reportPrint.Text(TITLE_JIGYOSYOCODE_FROM, custInfo.JigyoshoFrom)
            reportPrint.Text(TITLE_JIGYOSYOCODE_TO, custInfo.JigyoshoTo)
        End If

        ' 部課コード
        If (String.Empty.Equals(custInfo.BukaCodeFrom) AndAlso String.Empty.Equals(custInfo.BukaCodeTo)) Then
            reportPrint.Text(TITLE_BUKACODE_FROM, STR_ALL)
            reportPrint.Visible("Label40", False)
        Else
            reportPrint.Text(TITLE_BUKACODE_FROM, custInfo.BukaCodeFrom)
            reportPrint.Text(TITLE_BUKACODE_TO, custInfo.BukaCodeTo)
        End If

        ' 社員コード
        If (String.Empty.Equals(custInfo.ShainCodeFrom) AndAlso String.Empty.Equals(custInfo.ShainCodeTo)) Then
            reportPrint.Text(TITLE_SHAINCODE_FROM, STR_ALL)
            reportPrint.Visible("Label42", False)
        Else
            reportPrint.Text(TITLE_SHAINCODE_FROM, custInfo.ShainCodeFrom)
            reportPrint.Text(TITLE_SHAINCODE_TO, custInfo.ShainCodeTo)
        End If
        ' 個別出力モード
        If ("2".Equals(custInfo.Kobetsu)) Then
            ' Kobetsu "2" shows the individual-output mark. Any other value hides it, since the
            ' form is reopened for every page.
            reportPrint.Visible(TITLE_KOBETSU, True)
        Else
            reportPrint.Visible(TITLE_KOBETSU, False)
        End If

        ' Salary prints the month formatted above. Bonus writes Kai again, the same value already
        ' set in the layer branch.
        If ("1".Equals(custInfo.Type)) Then
            reportPrint.Visible(TITLE_SHIKYUBI_FROM_KYUYO, True)
            reportPrint.Text(TITLE_MONTH, tsuki)
        Else
            reportPrint.Visible(TITLE_SHIKYUBI_FROM_KYUYO, True)
            reportPrint.Text(TITLE_KAI, custInfo.Kai)
        End If

        ' setTitle reads kinshuData, so the denomination headings follow whichever table is loaded
        ' when the page opens.
        setTitle()

        ' 余分な罫線の非表示
        setLine()

    End Sub


    ''' <summary>
    ''' Hides ruled lines Line2 to Line41 on each new page. The office and grand total writers show
    ''' again only the line at their own position.
    ''' </summary>
    Private Sub setLine()
        For lineCnt = 2 To MAX_LINENUM
            reportPrint.Visible("Line" & lineCnt, False)
        Next
    End Sub

    ''' <summary>
    ''' Fills the title row, whose cells use suffix -43, one below the first detail line's -44.
    ''' </summary>
    Private Sub setTitle()

        reportPrint.Text(FIELD_JIGYOSYOCODE & "-43", "事業所コード")
        reportPrint.Text(FIELD_BUKACODE & "-43", "部課コード")
        reportPrint.Text(FIELD_SHAINCODE & "-43", "社員コード")
        reportPrint.Text(FIELD_SHAINNAME & "-43", "社員名")

        reportPrint.Text(FIELD_SASHIHIKISHIKYU & "-43", "差引支給額")

        '金種行
        If (NullReplace.NInt("10") = kinshuData.Rows.Count) Then
            For kinshuNum = 0 To kinshuData.Rows.Count - 1
                reportPrint.Text("Kinsyu" & NullReplace.NStr(kinshuNum + 1).TrimEnd.PadLeft(2, "0") & "-01", NullReplace.NStr(kinshuData.Rows(kinshuNum).Item("Kinshu")).TrimEnd & "円")
            Next
        Else
            For kinshuNum = 0 To kinshuData.Rows.Count - 1
                reportPrint.Text("Kinsyu" & NullReplace.NStr(kinshuNum + 1).TrimEnd.PadLeft(2, "0") & "-43", NullReplace.NStr(kinshuData.Rows(kinshuNum).Item("Kinshu")).TrimEnd & "円")
            Next


        End If


    End Sub

    Private Sub SetOutputData(lineNum As Integer, rowNum As Integer, isBukaOutput As Boolean)

        reportPrint.Text(FIELD_JIGYOSYOCODE & "-" & (MAX_OUTPUT_LINENUM + lineNum + 1).ToString.PadLeft(2, "0"), printData.Rows(rowNum).Item("JigyoshoCode"))
        If (isBukaOutput) Then
            reportPrint.Text(FIELD_BUKACODE & "-" & (MAX_OUTPUT_LINENUM + lineNum + 1).ToString.PadLeft(2, "0"), printData.Rows(rowNum).Item(FIELD_BUKACODE))
        End If
        reportPrint.Text(FIELD_SHAINCODE & "-" & (MAX_OUTPUT_LINENUM + lineNum + 1).ToString.PadLeft(2, "0"), printData.Rows(rowNum).Item(FIELD_SHAINCODE))
        ' The employee name is shortened with MidB2 from position 1, length 14, before printing.
        reportPrint.Text(FIELD_SHAINNAME & "-" & (MAX_OUTPUT_LINENUM + lineNum + 1).ToString.PadLeft(2, "0"), Framework.Library.Strings.MidB2(NullReplace.NStr(printData.Rows(rowNum).Item(FIELD_SHAINNAME)), 1, 14).Value)

        Dim sashihiki As Integer
        Dim kinshuNum As Integer
        Dim kinshuNum2 As Integer

        Dim kinshutxt As Integer
        Dim kinshutxt2 As Integer

        If (NullReplace.NInt("10") = kinshuData.Rows.Count) Then
            For kinshuNum = 0 To kinshuData.Rows.Count - 1
                ' Each Maisu count is added into bukaCodeKinshuSum at the same index. This row's
                ' table must therefore have no more rows than kinshuCnt.
                kinshutxt = NullReplace.NInt(kinshuData.Rows(kinshuNum).Item("Maisu"))

                reportPrint.Text("Kinsyu" & NullReplace.NStr(kinshuNum + 1).TrimEnd.PadLeft(2, "0") & FIELD_HAIFUN & NullReplace.NStr(lineNum + 1).TrimEnd.PadLeft(2, "0").TrimEnd, EditMoneyWithouEn(NullReplace.NStr(kinshutxt).TrimEnd))
                bukaCodeKinshuSum(kinshuNum) = bukaCodeKinshuSum(kinshuNum) + kinshutxt
            Next
        Else
            For kinshuNum2 = 0 To kinshuData.Rows.Count - 1

                kinshutxt2 = NullReplace.NInt(kinshuData.Rows(kinshuNum2).Item("Maisu"))

                reportPrint.Text("Kinsyu0" & kinshuNum2 + 1 & FIELD_HAIFUN & NullReplace.NStr(MAX_OUTPUT_LINENUM + lineNum + 1).TrimEnd.PadLeft(2, "0"), EditMoneyWithouEn(NullReplace.NStr(kinshutxt2).TrimEnd))
                bukaCodeKinshuSum(kinshuNum2) = bukaCodeKinshuSum(kinshuNum2) + kinshutxt2
            Next

        End If


        ' Net pay goes through NInt and is formatted with grouping: 1234567 prints "1,234,567" and
        ' 0 prints "0".
        sashihiki = NullReplace.NInt(printData.Rows(rowNum).Item(FIELD_SASHIHIKISHIKYU))

        reportPrint.Text(FIELD_SASHIHIKISHIKYU & "-" & (MAX_OUTPUT_LINENUM + lineNum + 1).ToString.PadLeft(2, "0"), Format(sashihiki, "##,###,##0"))
        bukaCodeSum = bukaCodeSum + sashihiki
    End Sub

    Private Function BukaCountJudgmentOutput(recordNum As Integer, info As OutputInfoItem, lineNum As Integer) As Integer
        Dim bukaName As String
        If (MAX_OUTPUT_LINENUM > lineNum) Then
            lineNum = lineNum + 1
            bukaName = NullReplace.NStr(printData.Rows(recordNum - 1).Item(FIELD_BUKANAME)).TrimEnd
            SetBukaCodeSum(bukaCodeSum, lineNum, bukaName)
        Else
            reportPrint.FormClose()
            openFlg = False
            pageNo = pageNo + 1
            SetOutputHead(info, pageNo)
            lineNum = 2
            bukaName = NullReplace.NStr(printData.Rows(recordNum - 1).Item(FIELD_BUKANAME)).TrimEnd
            SetBukaCodeSum(bukaCodeSum, lineNum, bukaName)
        End If
        ' Always adds the department sums into the office sums, so every department subtotal must
        ' be followed by BukaCodeSumValueClear before more detail accumulates.
        SetJigyoshoCodeSum()
        Return lineNum
    End Function

    Private Function JigyoshoCountJudgmentOutput(recordNum As Integer, info As OutputInfoItem, lineNum As Integer) As Integer
        Dim jigyoshoName As String
        If (MAX_OUTPUT_LINENUM > lineNum) Then
            reportPrint.Visible("Line" & lineNum, True)
            jigyoshoName = NullReplace.NStr(printData.Rows(recordNum - 1).Item(FIELD_JIGYOSHONAME)).TrimEnd
            lineNum = lineNum + 1
            SetJigyoshoCodeOutputSum(jigyoshoSum, lineNum, jigyoshoName)

        ElseIf (MAX_OUTPUT_LINENUM = lineNum) Then
            reportPrint.Visible("Line" & (lineNum - 1), True)
            jigyoshoName = NullReplace.NStr(printData.Rows(recordNum - 1).Item(FIELD_JIGYOSHONAME)).TrimEnd
            SetJigyoshoCodeOutputSum(jigyoshoSum, lineNum, jigyoshoName)
        Else
            reportPrint.FormClose()
            openFlg = False
            pageNo = pageNo + 1

            SetOutputHead(info, pageNo)
            lineNum = 2
            jigyoshoName = NullReplace.NStr(printData.Rows(recordNum - 1).Item(FIELD_JIGYOSHONAME)).TrimEnd
            SetJigyoshoCodeOutputSum(jigyoshoSum, lineNum, jigyoshoName)
        End If
        SetCountSum()
        Return lineNum
    End Function

    ''' <summary>
    ''' Writes the grand total using the same line placement as the office subtotal, then always
    ''' closes the form. Any further output needs SetOutputHead first, as in the date-change branch.
    ''' </summary>
    Private Sub CountJudgmentOutput(info As OutputInfoItem, lineNum As Integer)
        If (MAX_OUTPUT_LINENUM > lineNum) Then
            reportPrint.Visible("Line" & lineNum, True)
            lineNum = lineNum + 1
            SetSumOutput(countSum, lineNum)
            reportPrint.FormClose()
            openFlg = False
        ElseIf (MAX_OUTPUT_LINENUM = lineNum) Then
            reportPrint.Visible("Line" & (lineNum - 1), True)
            SetSumOutput(countSum, lineNum)
            reportPrint.FormClose()
            openFlg = False
        Else
            reportPrint.FormClose()
            openFlg = False
            pageNo = pageNo + 1
            SetOutputHead(info, pageNo)
            lineNum = 2
            SetSumOutput(countSum, lineNum)
            reportPrint.FormClose()
            openFlg = False
        End If
    End Sub

    ''' <summary>
    ''' Adds department net pay and each denomination count into the office level. The loop runs
    ''' over kinshuCnt entries, so with no denomination data only the net pay moves.
    ''' </summary>
    Private Sub SetJigyoshoCodeSum()
        jigyoshoSum = jigyoshoSum + bukaCodeSum

        For kinshuNum = 0 To kinshuCnt - 1
            jigyoshoCodeKinshuSum(kinshuNum) = jigyoshoCodeKinshuSum(kinshuNum) + bukaCodeKinshuSum(kinshuNum)
        Next

    End Sub

    ''' <summary>
    ''' Adds the office sums into the grand sums in the same way. Only the date-change branch clears
    ''' them.
    ''' </summary>
    Private Sub SetCountSum()
        countSum = countSum + jigyoshoSum

        For kinshuNum = 0 To kinshuCnt - 1
            countKinshuSum(kinshuNum) = countKinshuSum(kinshuNum) + jigyoshoCodeKinshuSum(kinshuNum)
        Next

    End Sub

    Private Sub SetBukaCodeSum(sum As Long, num As Integer, bukaName As String)
        reportPrint.Text(FIELD_BUKACODE & "-" & (MAX_OUTPUT_LINENUM + num), "＊　" + bukaName.PadRight(10, "　"c) + "　合計＊")
        If (Not bukaCodeKinshuSum Is Nothing) Then

            If (NullReplace.NInt("10") = bukaCodeKinshuSum.Length) Then
                For kinshuNum = 0 To bukaCodeKinshuSum.Length - 1
                    reportPrint.Text("Kinsyu" & NullReplace.NStr(kinshuNum + 1).TrimEnd.PadLeft(2, "0") & FIELD_HAIFUN & NullReplace.NStr(num).TrimEnd.PadLeft(2, "0"), Format(bukaCodeKinshuSum(kinshuNum), "##,###,##0"))
                Next
            Else
                For kinshuNum2 = 0 To bukaCodeKinshuSum.Length - 1
                    reportPrint.Text("Kinsyu0" & kinshuNum2 + 1 & FIELD_HAIFUN & MAX_OUTPUT_LINENUM + num, Format(bukaCodeKinshuSum(kinshuNum2), "##,###,##0"))
                Next
            End If
        End If

        ' The department net-pay total uses the same grouping format as detail rows.
        reportPrint.Text(FIELD_SASHIHIKISHIKYU & "-" & (MAX_OUTPUT_LINENUM + num).ToString.PadLeft(2, "0"), Format(sum, "##,###,##0"))
    End Sub

    Private Sub SetJigyoshoCodeOutputSum(sum As Long, num As Integer, jigyoshoName As String)
        ' The office label is built the same way with padding to 20 and goes into the office code
        ' cell on the subtotal line.
        reportPrint.Text(FIELD_JIGYOSYOCODE & "-" & (MAX_OUTPUT_LINENUM + num).ToString.PadLeft(2, "0"), "＊　" + jigyoshoName.PadRight(20, "　"c) + "　合計＊")
        If Not (jigyoshoCodeKinshuSum Is Nothing) Then
            If (jigyoshoCodeKinshuSum.Length = 10) Then
                For kinshuNum = 0 To jigyoshoCodeKinshuSum.Length - 1
                    reportPrint.Text("Kinsyu" & NullReplace.NStr(kinshuNum + 1).TrimEnd.PadLeft(2, "0") & FIELD_HAIFUN & NullReplace.NStr(num).TrimEnd.PadLeft(2, "0"), Format(jigyoshoCodeKinshuSum(kinshuNum), "##,###,##0"))
                Next
            Else
                For kinshuNum2 = 0 To jigyoshoCodeKinshuSum.Length - 1
                    reportPrint.Text("Kinsyu0" & kinshuNum2 + 1 & FIELD_HAIFUN & MAX_OUTPUT_LINENUM + num, Format(jigyoshoCodeKinshuSum(kinshuNum2), "##,###,##0"))
                Next
            End If
        End If
        reportPrint.Text(FIELD_SASHIHIKISHIKYU & "-" & (MAX_OUTPUT_LINENUM + num).ToString.PadLeft(2, "0"), Format(sum, "##,###,##0"))
    End Sub

    ''' <summary>
    ''' The layout is chosen by countKinshuSum.Length, but the loops run over
    ''' jigyoshoCodeKinshuSum.Length. Both arrays are always sized from kinshuCnt, so the counts
    ''' match.
    ''' </summary>
    Private Sub SetSumOutput(sum As Long, num As Integer)

        reportPrint.Text(FIELD_JIGYOSYOCODE & "-" & (MAX_OUTPUT_LINENUM + num).ToString.PadLeft(2, "0"), "＊　総合計　　　　　　＊")

        If Not (countKinshuSum Is Nothing) Then
            If (countKinshuSum.Length = 10) Then
                For kinshuNum = 0 To jigyoshoCodeKinshuSum.Length - 1
                    reportPrint.Text("Kinsyu" & NullReplace.NStr(kinshuNum + 1).TrimEnd.PadLeft(2, "0") & FIELD_HAIFUN & NullReplace.NStr(num).TrimEnd.PadLeft(2, "0"), Format(countKinshuSum(kinshuNum), "##,###,##0"))
                Next
            Else
                For kinshuNum2 = 0 To jigyoshoCodeKinshuSum.Length - 1
                    reportPrint.Text("Kinsyu0" & kinshuNum2 + 1 & FIELD_HAIFUN & MAX_OUTPUT_LINENUM + num, Format(countKinshuSum(kinshuNum2), "##,###,##0"))
                Next
            End If
        End If
        reportPrint.Text(FIELD_SASHIHIKISHIKYU & "-" & (MAX_OUTPUT_LINENUM + num).ToString.PadLeft(2, "0"), Format(sum, "##,###,##0"))
    End Sub

    ''' <summary>
    ''' Replaces the array with a fresh zero-filled one of kinshuCnt entries, empty when kinshuCnt
    ''' is 0. It must run only after the department sums have been added into the office level. The
    ''' two clears below follow the same pattern for their levels.
    ''' </summary>
    Private Sub BukaCodeSumValueClear()
        bukaCodeSum = 0
        bukaCodeKinshuSum = Nothing

        ReDim bukaCodeKinshuSum(kinshuCnt - 1)

    End Sub

    Private Sub JigyoshoCodeSumValueClear()
        jigyoshoSum = 0
        jigyoshoCodeKinshuSum = Nothing

        ReDim jigyoshoCodeKinshuSum(kinshuCnt - 1)

    End Sub

    Private Sub CountSumValueClear()
        countSum = 0
        countKinshuSum = Nothing

        ReDim countKinshuSum(kinshuCnt - 1)


    End Sub

    ''' <summary>
    ''' Nothing returns an empty string. Otherwise the text goes through NDec and is grouped, e.g.
    ''' "1500" returns "1,500". Callers here pass NStr of an Integer, so the Nothing branch is not
    ''' reached from SetOutputData.
    ''' </summary>
    Private Function EditMoneyWithouEn(ByVal money As String) As String
        If (money Is Nothing) Then
            Return String.Empty
        End If

        Return Format(NullReplace.NDec(money), "##,###,##0")
    End Function
#End Region

End Class
