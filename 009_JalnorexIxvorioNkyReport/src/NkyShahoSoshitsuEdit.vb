' Prints one employee per row onto a five-row form (name, birth date, loss date, loss reason,
' monthly amounts in thousands, dependant count), reading the rows from a Result9 or Result12
' table. OutputEdit copies the tables it needs, derives flags from the output style and insurance
' tables, then walks the rows. When a page starts it opens the form, writes the header through
' ShahoSoshitsuOutputEditTitleFooter, and ShahoSoshitsuOutputEditMeisai puts each row into a slot
' through setdate. A page ends after five rows, or through CloseForm when ResultKind (or, with
' JigyoFlg, JigyoshoCode) differs from the previous row. The fields newPageFlg, Openflg,
' sameRecordCount and objectIndex carry this page state between the methods, and colour output
' writes to a second set of field names and to slots 6 to 10.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' The page and row state lives in fields that are set only by their declarations, so they start
''' from those values once per instance, and one OutputEdit call drives the whole print.
''' </summary>
<ClassVersion("1.5.0")> _
Public Class NkyShahoSoshitsuEdit
    Inherits EditBase

    ''' <summary>
    ''' クラス名
    ''' </summary>
    ''' <remarks></remarks>
    Const CLASSNAME As String = "NkyShahoSoshitsuEdit"
    ''' <summary>
    ''' 帳票ID
    ''' </summary>
    ''' <remarks></remarks>
    Const FORMNAME As String = "NkyShahoSoshitsu"
    ''' <summary>
    ''' 年フォーマット
    ''' </summary>
    ''' <remarks></remarks>
    Const STR_NEN As String = "年"
    ''' <summary>
    ''' 月フォーマット
    ''' </summary>
    ''' <remarks></remarks>
    Const STR_GETU As String = "月"
    ''' <summary>
    ''' 日フォーマット
    ''' </summary>
    ''' <remarks></remarks>
    Const STR_BI As String = "日"
    ''' <summary>
    ''' 0
    ''' </summary>
    ''' <remarks></remarks>
    Const STR_ZERO As String = "0"
    ''' <summary>
    ''' 1
    ''' </summary>
    ''' <remarks></remarks>
    Const STR_ONE As String = "1"
    ''' <summary>
    ''' 種別コード1
    ''' </summary>
    ''' <remarks></remarks>
    Const SHUBETU_CODE_1 As String = "1"
    ''' <summary>
    ''' 種別コード2
    ''' </summary>
    ''' <remarks></remarks>
    Const SHUBETU_CODE_2 As String = "2"
    ''' <summary>
    ''' 種別コード3
    ''' </summary>
    ''' <remarks></remarks>
    Const SHUBETU_CODE_3 As String = "3"
    ''' <summary>
    ''' 種別コード5
    ''' </summary>
    ''' <remarks></remarks>
    Const SHUBETU_CODE_5 As String = "5"
    ''' <summary>
    ''' 種別コード6
    ''' </summary>
    ''' <remarks></remarks>
    Const SHUBETU_CODE_6 As String = "6"
    ''' <summary>
    ''' 種別コード7
    ''' </summary>
    ''' <remarks></remarks>
    Const SHUBETU_CODE_7 As String = "7"
    ''' <summary>
    ''' 提出
    ''' </summary>
    ''' <remarks></remarks>
    Const TEISHU As String = "　提出"

    ''' <summary>
    ''' Names of tables read from info.Data. OutputEdit copies them into printDataSet in a fixed
    ''' order, and that order is what the index lookups Tables(0), Tables(1) and Tables(2) rely on
    ''' elsewhere.
    ''' </summary>
    Const M_NkyOutputStyle As String = "M_NkyOutputStyle"
    Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"
    ''' <summary>
    ''' Result9 and Result12 are alternatives. Only the first one present is copied, and it becomes
    ''' Tables(1), which holds the rows that get printed.
    ''' </summary>
    Const Result9 As String = "Result9"
    Const Result12 As String = "Result12"
    Const M_NkyHoken As String = "M_NkyHoken"
    Const M_NkyJigyosho As String = "M_NkyJigyosho"

    ''' <summary>
    ''' Full-width hyphen that GetSeiriCode puts between the two seiri codes when it builds the
    ''' combined SeiriCode, and only when both codes are non-empty.
    ''' </summary>
    Const HAIFUN As String = "－"

    ''' <summary>
    ''' An output style row with this code and OutputStyleKbn "1" sets JigyoFlg. The code "015" is
    ''' checked inline the same way and sets outputKmnNamFlg.
    ''' </summary>
    Const OUTPUT_STYLE_CODE_JIGYOSHO As String = "014"

    ''' <summary>
    ''' 帳票出力用データセット
    ''' </summary>
    ''' <remarks></remarks>
    Private printDataSet As New DataSet

    ''' <summary>
    ''' 改ページフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private newPageFlg As Boolean = True

    ''' <summary>
    ''' 同一年月日のカウント
    ''' </summary>
    ''' <remarks></remarks>
    Private sameRecordCount As Integer = 0
    ''' <summary>
    ''' ポジション
    ''' </summary>
    ''' <remarks></remarks>
    Private objectIndex As Integer = 0
    ''' <summary>
    ''' オブジェクトナンバー用
    ''' </summary>
    ''' <remarks></remarks>
    Private objectMeiIndex As String = String.Empty

    ''' <summary>
    ''' 種別ID
    ''' </summary>
    ''' <remarks></remarks>
    Private shubetuId As Integer = 0
    ''' <summary>
    ''' Converts each date column to a JapaneseEra. setdate keeps the latest conversion in jpEra and
    ''' reads its EraNumber, Year, Month and Day.
    ''' </summary>
    Private du As New DateUtil
    Private jpEra As JapaneseEra
    ''' <summary>
    ''' Code returned by KindDeCode for the current row. It is Nothing when no branch of KindDeCode
    ''' returns, and then no ShahoShubetsu mark is shown.
    ''' </summary>
    Private shubetuCode As String = String.Empty
    ''' <summary>
    ''' Birth date of the current row. It is read only in the loss-reason step of setdate, where it
    ''' is used to work out the 70th and 75th birthdays.
    ''' </summary>
    Private birthday As Date
    ''' <summary>
    ''' True while a form is open. The Finally block in OutputEdit, the page-full path in
    ''' ShahoSoshitsuOutputEditMeisai and CloseForm all test it, so FormClose is called only on a
    ''' form that is open.
    ''' </summary>
    Private Openflg As Boolean = False
    ''' <summary>
    ''' Gives the submission year, month and day that the header writes into the TesyutsuYear,
    ''' TesyutsuMonth and TesyutsuDay fields on every page.
    ''' </summary>
    Private customInfo As NkyShahoSoshitsuOutputCustomInfo
    ''' <summary>
    ''' KenpoKbn from the first M_NkyHoken row. Any value other than "0" by itself is enough for the
    ''' header to print the address, zip code and phone.
    ''' </summary>
    Private kenpoKbn As String
    ''' <summary>
    ''' True when the output style row "014" has OutputStyleKbn "1". It then makes seiri codes per
    ''' office and starts a new page whenever JigyoshoCode changes.
    ''' </summary>
    Private JigyoFlg As Boolean = False
    ''' <summary>
    ''' True when any output style row "015" has OutputStyleKbn "1". It lets the colour header print
    ''' DaihyoshaName and on its own forces the address block.
    ''' </summary>
    Private outputKmnNamFlg As Boolean = False
    ''' <summary>
    ''' Layer list passed to Report.LayerSet after every FormOpen. It is chosen once from the colour
    ''' setting at the start of OutputEdit.
    ''' </summary>
    Private layer As String = String.Empty


    ''' <summary>
    ''' Entry point: prepares data and flags, then loops over the result rows, opening a page when
    ''' newPageFlg is set and writing each row. The form is closed in Finally even if a row throws.
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' Tables added here land at indexes 0 to 4 in this order (output style, results, komonsaki
        ' info, insurance, offices). If a Result table is missing, every later index shifts down
        ' by one.
        printDataSet.Tables.Add(info.Data.Tables(M_NkyOutputStyle).Copy)

        If info.Data.Tables(Result9) IsNot Nothing Then
            printDataSet.Tables.Add(info.Data.Tables(Result9).Copy)
        ElseIf info.Data.Tables(Result12) IsNot Nothing Then
            printDataSet.Tables.Add(info.Data.Tables(Result12).Copy)
        End If
        printDataSet.Tables.Add(info.Data.Tables(M_CmmKomonsakiInfo).Copy)
        printDataSet.Tables.Add(info.Data.Tables(M_NkyHoken).Copy)
        printDataSet.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy)

        ' Customize must hold a NkyShahoSoshitsuOutputCustomInfo; CType raises
        ' InvalidCastException for any other type.
        customInfo = CType(info.Customize, NkyShahoSoshitsuOutputCustomInfo)

        ' Colour output uses the layer names with "(COLOR)". The same flag later chooses the
        ' colour field names and slots 6 to 10 in the other methods.
        If ReportCommonInfo.Instance.Color Then
            layer = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR)"
        Else
            layer = "DATA,LABEL,WAKU"
        End If

        '共通.保険情報の保険者区分をもとに、ローカル変数に値をセットする(後ほど分岐に使用)
        kenpoKbn = NullReplace.NStr(info.Data.Tables(M_NkyHoken).Rows(0).Item("KenpoKbn"))

        ' Receives the output style rows with code "014". Only the first match is examined.
        Dim RowindexList As DataRow()

        ' An empty output style table skips the lookup and leaves JigyoFlg False.
        If printDataSet.Tables(M_NkyOutputStyle).Rows.Count > 0 Then

            RowindexList = printDataSet.Tables(M_NkyOutputStyle).Select(" OutputStyleCode = '" & OUTPUT_STYLE_CODE_JIGYOSHO & "'")

            If RowindexList.Length > 0 AndAlso _
               STR_ONE.Equals(NullReplace.NStr(RowindexList(0).Item("OutputStyleKbn"))) Then
                JigyoFlg = True
            End If
        End If

        Dim rowIdx As Integer

        ' Every row is checked and a matching row only ever sets the flag, never clears it, so one
        ' "015" row with Kbn "1" is enough wherever it sits.
        For rowIdx = 0 To printDataSet.Tables(0).Rows.Count - 1
            If "015".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(rowIdx)("OutputStyleCode"))) Then
                If STR_ONE.Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(rowIdx)("OutputStyleKbn"))) Then
                    outputKmnNamFlg = True
                End If
            End If
        Next

        ' The Try/Finally makes sure a form opened during the loop is closed if an exception
        ' leaves the loop early.
        Try
            Openflg = False
            Dim i As Integer

            ' Each result row is written in order. With zero rows no form is opened and nothing is
            ' printed.
            For i = 0 To printDataSet.Tables(1).Rows.Count - 1

                '=========================================================================
                '＜改ページ判定＞
                '改ページフラグが"True"の時に以下のタイトル出力処理を行う
                '=========================================================================

                If newPageFlg Then
                    ' Openflg is False both before the first row and after
                    ' ShahoSoshitsuOutputEditMeisai closed a full page. So this reopens the form
                    ' for every page that follows a five-row page, not just the first.
                    If Not Openflg Then
                        'タイトル部分の出力(1ページ目だけ帳票を開く)
                        Report.FormOpen(FORMNAME, True)
                        Openflg = True
                        Report.LayerSet(layer)
                        ' PositionSetting and disableAllMaru run after each FormOpen, so every
                        ' fresh page starts with all circle and checkbox marks hidden before any
                        ' row turns some on.
                        PositionSetting(Report, info)

                        disableAllMaru(Report)

                    End If

                    ' The header is filled from row i, the first row of the new page, so its
                    ' circle and seiri code follow that row's ResultKind and JigyoshoCode.
                    ShahoSoshitsuOutputEditTitleFooter(Report, i)

                End If

                '=========================================================================
                '＜明細部分の設定＞
                '=========================================================================
                sameRecordCount = sameRecordCount + 1

                ' The count is raised before the call, so inside ShahoSoshitsuOutputEditMeisai it
                ' is the 1-based position of row i on the current page.
                ShahoSoshitsuOutputEditMeisai(Report, i, info)

            Next
        Finally
            ' Openflg is False here when the last row filled a page, because that page was already
            ' closed.
            If Openflg Then
                Report.FormClose()
            End If
        End Try

        ' The copied tables are released once printing is done.
        printDataSet.Dispose()

    End Sub
    ''' <summary>
    ''' Hides the header circles and every per-row mark for slots 01 to 10, which covers both the
    ''' monochrome (1 to 5) and colour (6 to 10) slot ranges. setdate later shows only what each row
    ''' needs, so an unfilled slot shows no marks.
    ''' </summary>
    Private Sub disableAllMaru(ByVal Report As EngineBase)
        Report.Visible("KenpoMaru", False)
        Report.Visible("KounenMaru", False)
        Report.Visible("KenpoMaru1", False)
        Report.Visible("KounenMaru1", False)
        ' Suffixes "-01" to "-09" are built with a literal zero. Slot 10 needs no padding, so it
        ' is written out after the loop.
        For i = 1 To 9
            Report.Visible("BirthdayGengoM-0" & NullReplace.NStr(i), False)
            Report.Visible("BirthdayGengoD-0" & NullReplace.NStr(i), False)
            Report.Visible("BirthdayGengoS-0" & NullReplace.NStr(i), False)
            Report.Visible("BirthdayGengoH-0" & NullReplace.NStr(i), False)
            Report.Visible("ShahoShubetsu1-0" & NullReplace.NStr(i), False)
            Report.Visible("ShahoShubetsu2-0" & NullReplace.NStr(i), False)
            Report.Visible("ShahoShubetsu3-0" & NullReplace.NStr(i), False)
            Report.Visible("ShahoShubetsu5-0" & NullReplace.NStr(i), False)
            Report.Visible("ShahoShubetsu6-0" & NullReplace.NStr(i), False)
            Report.Visible("ShahoShubetsu7-0" & NullReplace.NStr(i), False)
            Report.Visible("ShikakuSoshitsuGenin4-0" & NullReplace.NStr(i), False)
            Report.Visible("ShikakuSoshitsuGenin5-0" & NullReplace.NStr(i), False)
            Report.Visible("ShikakuSoshitsuGenin6-0" & NullReplace.NStr(i), False)
            Report.Visible("ShikakuSoshitsuGenin7-0" & NullReplace.NStr(i), False)
            Report.Visible("ShikakuSoshitsuGenin9-0" & NullReplace.NStr(i), False)
            Report.Visible("KaisyuKubun1-0" & NullReplace.NStr(i), False)
            Report.Visible("KaisyuKubun2-0" & NullReplace.NStr(i), False)
            Report.Visible("KaisyuKubun3-0" & NullReplace.NStr(i), False)
            Report.Visible("FuyosuNashi-0" & NullReplace.NStr(i), False)
            Report.Visible("FuyosuAri-0" & NullReplace.NStr(i), False)
        Next

        ' Marks for slot 10, the last colour slot.
        Report.Visible("BirthdayGengoM-10", False)
        Report.Visible("BirthdayGengoD-10", False)
        Report.Visible("BirthdayGengoS-10", False)
        Report.Visible("BirthdayGengoH-10", False)
        Report.Visible("ShahoShubetsu1-10", False)
        Report.Visible("ShahoShubetsu2-10", False)
        Report.Visible("ShahoShubetsu3-10", False)
        Report.Visible("ShahoShubetsu5-10", False)
        Report.Visible("ShahoShubetsu6-10", False)
        Report.Visible("ShahoShubetsu7-10", False)
        Report.Visible("ShikakuSoshitsuGenin4-10", False)
        Report.Visible("ShikakuSoshitsuGenin5-10", False)
        Report.Visible("ShikakuSoshitsuGenin6-10", False)
        Report.Visible("ShikakuSoshitsuGenin7-10", False)
        Report.Visible("ShikakuSoshitsuGenin9-10", False)
        Report.Visible("KaisyuKubun1-10", False)
        Report.Visible("KaisyuKubun2-10", False)
        Report.Visible("KaisyuKubun3-10", False)
        Report.Visible("FuyosuNashi-10", False)
        Report.Visible("FuyosuAri-10", False)
    End Sub
    ''' <summary>
    ''' Writes the page header and footer from row i and from the first rows of the shared tables,
    ''' then clears newPageFlg. The colour branch writes to names ending in "1" or "-2"; the
    ''' monochrome branch writes to plain names or "-1".
    ''' </summary>
    Private Sub ShahoSoshitsuOutputEditTitleFooter(ByVal Report As EngineBase, ByVal i As Integer)

        Dim SeiriCode1 As String
        Dim SeiriCode2 As String


        ' Only the last digit of ResultKind matters for the circle. For example, 14 gives (14-4)
        ' Mod 10 = 0, so the Kounen circle shows. 25 shows the Kenpo circle. 3 or 7 shows neither.
        ' VB Mod keeps the sign of the dividend, so 0 gives -1 and matches nothing.
        shubetuId = CType(NullReplace.NInt(printDataSet.Tables(1).Rows(i)("ResultKind")), Integer)

        If ReportCommonInfo.Instance.Color Then
            If 0 = (shubetuId - 1) Mod 10 _
            OrElse 0 = (shubetuId - 4) Mod 10 Then
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", True)
            ElseIf 0 = (shubetuId - 2) Mod 10 _
            OrElse 0 = (shubetuId - 5) Mod 10 Then
                Report.Visible("KenpoMaru1", True)
                Report.Visible("KounenMaru1", False)
            Else
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", False)
            End If

            ' With JigyoFlg the row's office code selects the insurance row. Otherwise the empty
            ' code makes GetSeiriCode use only the JigyoshoID 0 row.
            If JigyoFlg Then
                With GetSeiriCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd())
                    SeiriCode1 = .SeiriCode1
                    SeiriCode2 = .SeiriCode2
                End With
            Else
                With GetSeiriCode(String.Empty)
                    SeiriCode1 = .SeiriCode1
                    SeiriCode2 = .SeiriCode2
                End With
            End If

            Report.Text("JigyoshoSeiriCode1-2", SeiriCode1)
            Report.Text("JigyoshoSeiriCode2-2", SeiriCode2)

            ' The submission date comes from customInfo, not from the row, so every page shows the
            ' same date.
            Report.Text("TesyutsuYear1", customInfo.TeishutsuBiYear)
            Report.Text("TesyutsuMonth1", customInfo.TeishutsuBiMonth)
            Report.Text("TesyutsuDay1", customInfo.TeishutsuBiDay)

            ' The address block is skipped only when all four hold: kenpoKbn is "0", JigyoFlg is
            ' set, outputKmnNamFlg is clear and the row's office code is not blank. Or evaluates
            ' every operand.
            If kenpoKbn <> STR_ZERO _
            Or (Not JigyoFlg) _
            Or outputKmnNamFlg _
            Or (NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd = "") Then

                ' A zip code such as "123-4567" (8 characters) prints "123" and "4567", and
                ' Substring(4, 4) skips the fourth character. A shorter non-empty value prints
                ' only its first three characters.
                If NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length <> 0 Then
                    If 8 > NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length Then
                        Report.Text("ZipCodeZenhan1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                    Else
                        Report.Text("ZipCodeZenhan1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                        Report.Text("ZipCodeKohan1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(4, 4))
                    End If
                End If

                Report.Text("Address3", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address1")))
                Report.Text("Address4", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address2")))

                ' In colour the representative name depends on outputKmnNamFlg. The phone is
                ' written even when empty.
                If outputKmnNamFlg Then
                    Report.Text("DaihyoshaName1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")))
                End If
                Report.Text("Tel1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1")))
            End If

            ' Written on every page, whatever the address condition. It reads row 0 of Tables(2),
            ' so that table needs at least one row.
            Report.Text("KomonsakiName1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")))

            ' In colour these labels are always hidden. In monochrome they are hidden only when
            ' the address block prints.
            Report.Visible("Label1051", False)
            Report.Visible("Label1052", False)
            Report.Visible("Label1054", False)

        Else
            ' Same last-digit rule as the colour branch, applied to the monochrome circle fields.
            If 0 = (shubetuId - 1) Mod 10 _
            OrElse 0 = (shubetuId - 4) Mod 10 Then
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", True)
            ElseIf 0 = (shubetuId - 2) Mod 10 _
            OrElse 0 = (shubetuId - 5) Mod 10 Then
                Report.Visible("KenpoMaru", True)
                Report.Visible("KounenMaru", False)
            Else
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", False)
            End If

            If JigyoFlg Then
                With GetSeiriCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd())
                    SeiriCode1 = .SeiriCode1
                    SeiriCode2 = .SeiriCode2
                End With
            Else
                With GetSeiriCode(String.Empty)
                    SeiriCode1 = .SeiriCode1
                    SeiriCode2 = .SeiriCode2
                End With
            End If

            ' Monochrome seiri code fields use the "-1" suffix, and the colour ones use "-2".
            Report.Text("JigyoshoSeiriCode1-1", SeiriCode1)
            Report.Text("JigyoshoSeiriCode2-1", SeiriCode2)

            Report.Text("TesyutsuYear", customInfo.TeishutsuBiYear)
            Report.Text("TesyutsuMonth", customInfo.TeishutsuBiMonth)
            Report.Text("TesyutsuDay", customInfo.TeishutsuBiDay)

            ' Same four-way condition as the colour branch.
            If kenpoKbn <> STR_ZERO _
            Or (Not JigyoFlg) _
            Or outputKmnNamFlg _
            Or (NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd = "") Then


                If NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length <> 0 Then
                    If 8 > NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length Then
                        Report.Text("ZipCodeZenhan", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                    Else
                        Report.Text("ZipCodeZenhan", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                        Report.Text("ZipCodeKohan", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(4, 4))
                    End If
                End If
                Report.Text("Address1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address1")))
                Report.Text("Address2", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address2")))

                ' This rescan of the output style table gives the same result as outputKmnNamFlg.
                For rowIdx As Integer = 0 To printDataSet.Tables(0).Rows.Count - 1
                    If "015".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(rowIdx)("OutputStyleCode"))) Then
                        If STR_ONE.Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(rowIdx)("OutputStyleKbn"))) Then
                            Report.Text("DaihyoshaName", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")))
                        End If
                    End If
                Next
                ' Unlike the colour branch, an empty phone leaves the Tel field untouched.
                If Not String.Empty.Equals(NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1"))) Then
                    Report.Text("Tel", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1")))
                End If
                Report.Visible("Label1051", False)
                Report.Visible("Label1052", False)
                Report.Visible("Label1054", False)
            End If
            ' The adviser name is written on every monochrome page, whatever the address
            ' condition.
            Report.Text("KomonsakiName", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")))

        End If
        ' Clearing the flag stops OutputEdit from rewriting the header for later rows.
        ' ShahoSoshitsuOutputEditMeisai sets it again when a page fills.
        newPageFlg = False
    End Sub
    ''' <summary>
    ''' Chooses the slot for row i, starts a new page through CloseForm when ResultKind or (with
    ''' JigyoFlg) JigyoshoCode changes, and closes the form after the fifth row. In every path row i
    ''' is written exactly once through setdate.
    ''' </summary>
    Private Sub ShahoSoshitsuOutputEditMeisai(ByVal Report As EngineBase, _
                                             ByVal i As Integer, ByVal info As OutputInfoItem)

        Dim strSeiriCode1 As String = String.Empty
        Dim strSeiriCode2 As String = String.Empty

        ' Maps the 1-based count to a slot. In colour, count 3 gives 3 Mod 5 + 5 = 8 and count 5
        ' gives 10. In monochrome, 3 gives 3 and 5 gives 5. The count stays within 1 to 5 because
        ' it is reset to 0 once it reaches 5.
        If ReportCommonInfo.Instance.Color Then
            If sameRecordCount <> 5 Then
                objectIndex = sameRecordCount Mod 5 + 5
            Else
                objectIndex = 10
            End If
        Else
            If sameRecordCount <> 5 Then
                objectIndex = sameRecordCount Mod 5
            Else
                objectIndex = 5
            End If
        End If

        '----------------------------------------------------------------------------------------
        'オブジェクトポジションが"1"以降の場合
        '----------------------------------------------------------------------------------------
        If i <> 0 AndAlso sameRecordCount <> 1 AndAlso sameRecordCount <> 6 Then

            '社保喪失情報は種別コード単位で分けて出力されます。
            '1枚目上段＝KAT(1)、1枚目下段＝KAT(4)、2枚目上段＝KAT(2)、2枚目下段＝KAT(5)、3枚目上段＝KAT(3)、3枚目下段＝KAT(7)
            If Not NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ResultKind")).Equals(NullReplace.NStr(printDataSet.Tables(1).Rows(i - 1)("ResultKind"))) Then

                ' Reset to 0 so CloseForm can raise it to 1. CloseForm reopens the form, writes
                ' the header for row i and moves objectIndex to the first slot, and row i is
                ' written there. newPageFlg stays False because the header is already done.
                sameRecordCount = 0
                CloseForm(Report, info, i)
                setdate(Report, i, objectIndex)
                Return
            End If

            ' Same page break when JigyoFlg is set and the office code differs from the previous
            ' row, so each page holds one office only.
            If JigyoFlg Then
                If Not NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).Equals(NullReplace.NStr(printDataSet.Tables(1).Rows(i - 1)("JigyoshoCode"))) Then

                    sameRecordCount = 0
                    CloseForm(Report, info, i)
                    setdate(Report, i, objectIndex)
                    Return
                End If
            End If

        End If

        ' The fifth row fills the last slot. The form is then closed and newPageFlg is set, so
        ' OutputEdit opens a fresh form and header on the next row.
        If 0 <> sameRecordCount _
        AndAlso 0 = sameRecordCount Mod 5 Then

            setdate(Report, i, objectIndex)
            sameRecordCount = 0

            If Openflg Then
                Report.FormClose()
                Openflg = False
            End If
            newPageFlg = True
            Return
        End If

        ' The usual path writes the row into the slot chosen above.
        setdate(Report, i, objectIndex)

        Return

    End Sub
    ''' <summary>
    ''' Fills every field of one slot from row i. The target slot comes from the objectIndex field,
    ''' formatted as the two-digit objectMeiIndex suffix.
    ''' </summary>
    Private Sub setdate(ByVal report As EngineBase, _
             ByVal i As Integer, ByVal objectIndex As Integer)


        shubetuId = CType(NullReplace.NInt(printDataSet.Tables(1).Rows(i)("ResultKind")), Integer)

        ' Makes a two-digit suffix: slot 7 becomes "07" and slot 10 stays "10", giving names such
        ' as "KenpoCode-07".
        If 1 = NullReplace.NStr(Me.objectIndex).Length Then
            objectMeiIndex = STR_ZERO & NullReplace.NStr(Me.objectIndex)
        Else
            objectMeiIndex = NullReplace.NStr(Me.objectIndex)
        End If

        ' The remaining fields of the slot all use this same "-NN" suffix.
        report.Text("KenpoCode-" & NullReplace.NStr(objectMeiIndex), NullReplace.NStr(printDataSet.Tables(1).Rows(i)("KenpoCode")))

        '----------------------------------------------------------------------------------------
        '<氏名設定>
        '設定対象項目
        '  "ShainName"
        '----------------------------------------------------------------------------------------
        report.Text("ShainName-" & NullReplace.NStr(objectMeiIndex), Strings.MidB2(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShainName")), 1, 30).Value)

        '----------------------------------------------------------------------------------------
        '<生年月日設定>
        '設定対象項目
        '  "BirthdayGengoM"
        '  "BirthdayGengoD"
        '  "BirthdayGengoS"
        '  "BirthdayGengoH"
        '  "Birthday"
        '----------------------------------------------------------------------------------------
        If printDataSet.Tables(1).Rows(i)("Birthday") IsNot System.DBNull.Value Then
            'Convertクラスをコール
            jpEra = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("Birthday")))
            ' EraNumber 1 to 4 shows exactly one era mark. Any other number shows none, because
            ' the marks are still hidden from disableAllMaru. The date text is written either way.
            Select Case jpEra.EraNumber
                Case 1
                    report.Visible("BirthdayGengoM-" & NullReplace.NStr(objectMeiIndex), True)
                    report.Visible("BirthdayGengoD-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoS-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoH-" & NullReplace.NStr(objectMeiIndex), False)
                Case 2
                    report.Visible("BirthdayGengoM-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoD-" & NullReplace.NStr(objectMeiIndex), True)
                    report.Visible("BirthdayGengoS-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoH-" & NullReplace.NStr(objectMeiIndex), False)
                Case 3
                    report.Visible("BirthdayGengoM-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoD-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoS-" & NullReplace.NStr(objectMeiIndex), True)
                    report.Visible("BirthdayGengoH-" & NullReplace.NStr(objectMeiIndex), False)
                Case 4
                    report.Visible("BirthdayGengoM-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoD-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoS-" & NullReplace.NStr(objectMeiIndex), False)
                    report.Visible("BirthdayGengoH-" & NullReplace.NStr(objectMeiIndex), True)
            End Select
            ' Example: era year 5, month 3, day 9 is printed as "050309".
            report.Text("Birthday-" & NullReplace.NStr(objectMeiIndex), EditYmd(jpEra))
        End If

        '----------------------------------------------------------------------------------------
        '＜種別コードのセット＞
        '設定対象項目
        '　"ShahoShubetsu1"
        '　"ShahoShubetsu2"
        '　"ShahoShubetsu3"
        '　"ShahoShubetsu5"
        '　"ShahoShubetsu6"
        '　"ShahoShubetsu7"
        '----------------------------------------------------------------------------------------
        shubetuCode = KindDeCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("Seibetsu")).TrimEnd, _
                           NullReplace.NBool(printDataSet.Tables(1).Rows(i)("KounaiinKbn")), _
                           NullReplace.NBool(printDataSet.Tables(1).Rows(i)("HihokenshaKbn")))


        ' A Nothing or unexpected code matches no case, so all six ShahoShubetsu marks stay
        ' hidden.
        Select Case shubetuCode
            Case SHUBETU_CODE_1
                report.Visible("ShahoShubetsu1-" & NullReplace.NStr(objectMeiIndex), True)
                report.Visible("ShahoShubetsu2-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu3-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu5-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu6-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu7-" & NullReplace.NStr(objectMeiIndex), False)
            Case SHUBETU_CODE_2
                report.Visible("ShahoShubetsu1-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu2-" & NullReplace.NStr(objectMeiIndex), True)
                report.Visible("ShahoShubetsu3-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu5-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu6-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu7-" & NullReplace.NStr(objectMeiIndex), False)
            Case SHUBETU_CODE_3
                report.Visible("ShahoShubetsu1-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu2-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu3-" & NullReplace.NStr(objectMeiIndex), True)
                report.Visible("ShahoShubetsu5-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu6-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu7-" & NullReplace.NStr(objectMeiIndex), False)
            Case SHUBETU_CODE_5
                report.Visible("ShahoShubetsu1-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu2-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu3-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu5-" & NullReplace.NStr(objectMeiIndex), True)
                report.Visible("ShahoShubetsu6-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu7-" & NullReplace.NStr(objectMeiIndex), False)
            Case SHUBETU_CODE_6
                report.Visible("ShahoShubetsu1-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu2-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu3-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu5-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu6-" & NullReplace.NStr(objectMeiIndex), True)
                report.Visible("ShahoShubetsu7-" & NullReplace.NStr(objectMeiIndex), False)
            Case SHUBETU_CODE_7
                report.Visible("ShahoShubetsu1-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu2-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu3-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu5-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu6-" & NullReplace.NStr(objectMeiIndex), False)
                report.Visible("ShahoShubetsu7-" & NullReplace.NStr(objectMeiIndex), True)
        End Select

        '================================================================================
        '<後期高齢者設定>
        '================================================================================
        report.Text("KounenCode1-" & NullReplace.NStr(objectMeiIndex), printDataSet.Tables(1).Rows(i)("KounenCode1"))
        ' Both KounenCode values are passed as raw column values, with no null handling.
        report.Text("KounenCode2-" & NullReplace.NStr(objectMeiIndex), printDataSet.Tables(1).Rows(i)("KounenCode2"))


        '----------------------------------------------------------------------------------------
        '<退職年月日設定>
        '設定対象項目
        '  "TaishokuYmd"
        '----------------------------------------------------------------------------------------
        If 0 = (shubetuId - 1) Mod 10 _
        OrElse 0 = (shubetuId - 4) Mod 10 Then
            ' The loss date depends on the last digit of ResultKind. A last digit of 1 or 4 uses
            ' KounenSoshitsuYmd. A last digit of 2, 3, 5 or 6 uses KenpoSoshitsuYmd, for example
            ' (3-3) Mod 10 = 0. A last digit of 7 writes nothing. A null date also leaves the
            ' field blank.
            If printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd") IsNot System.DBNull.Value Then
                report.Text("TaishokuYmd-" & NullReplace.NStr(objectMeiIndex), EditYmd(du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd")))))
            End If
        ElseIf 0 = (shubetuId - 2) Mod 10 _
        OrElse 0 = (shubetuId - 3) Mod 10 _
        OrElse 0 = (shubetuId - 5) Mod 10 _
        OrElse 0 = (shubetuId - 6) Mod 10 Then
            ' Kenpo loss date for the digits 2, 3, 5 and 6.
            If printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd") IsNot System.DBNull.Value Then
                report.Text("TaishokuYmd-" & NullReplace.NStr(objectMeiIndex), EditYmd(du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd")))))
            End If
        ElseIf 0 = (shubetuId - 7) Mod 10 Then

        End If

        '----------------------------------------------------------------------------------------
        '＜喪失理由設定＞
        '設定対象項目
        '　"ShikakuSoshitsuGenin"
        '----------------------------------------------------------------------------------------
        '種別コードが3,4,7いずれかの場合（共通）
        Select Case NullReplace.NInt(NullReplace.NStr(shubetuId).Substring(0, 1))
            ' Matches on the first digit of ResultKind rather than the last: 32 gives "3", 4 gives
            ' "4", and 12 gives "1", which is skipped. Within a match the last digit then decides
            ' which loss date is checked.
            Case 3, 4, 7
                If printDataSet.Tables(1).Rows(i)("Birthday") IsNot System.DBNull.Value Then
                    'Input:BirthDate,Age
                    'Output:YYYY/MM/DD
                    birthday = CDate(printDataSet.Tables(1).Rows(i)("Birthday"))
                    ' The day before the 70th birthday, and the 75th birthday itself. For a birth
                    ' date of 1950-06-15 these are 2020-06-14 and 2025-06-15.
                    Dim shupecialDay70 As Date = GetAgeDate(birthday, 70).AddDays(-1)
                    Dim shupecialDay75 As Date = GetAgeDate(birthday, 75)

                    '共済喪失日＝70歳を迎える誕生日の前日
                    If 0 = (shubetuId - 1) Mod 10 _
                    OrElse 0 = (shubetuId - 4) Mod 10 Then
                        If printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd") IsNot System.DBNull.Value Then
                            Dim SoshitsuDate As Date = CDate(printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd"))
                            ' Reason 6 is shown only when the Kounen loss date equals that day
                            ' exactly. A time part in either value stops the match.
                            If shupecialDay70.CompareTo(SoshitsuDate) = 0 Then
                                report.Visible("ShikakuSoshitsuGenin4-" & NullReplace.NStr(objectMeiIndex), False)
                                report.Visible("ShikakuSoshitsuGenin5-" & NullReplace.NStr(objectMeiIndex), False)
                                report.Visible("ShikakuSoshitsuGenin6-" & NullReplace.NStr(objectMeiIndex), True)
                                report.Visible("ShikakuSoshitsuGenin7-" & NullReplace.NStr(objectMeiIndex), False)
                                report.Visible("ShikakuSoshitsuGenin9-" & NullReplace.NStr(objectMeiIndex), False)
                            End If
                        End If
                    End If

                    If 0 = (shubetuId - 2) Mod 10 _
                    OrElse 0 = (shubetuId - 5) Mod 10 Then
                        If printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd") IsNot System.DBNull.Value Then
                            Dim SoshitsuDate As Date = CDate(printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd"))
                            ' Reason 7 is shown only when the Kenpo loss date falls exactly on the
                            ' 75th birthday.
                            If shupecialDay75.CompareTo(SoshitsuDate) = 0 Then
                                report.Visible("ShikakuSoshitsuGenin4-" & NullReplace.NStr(objectMeiIndex), False)
                                report.Visible("ShikakuSoshitsuGenin5-" & NullReplace.NStr(objectMeiIndex), False)
                                report.Visible("ShikakuSoshitsuGenin6-" & NullReplace.NStr(objectMeiIndex), False)
                                report.Visible("ShikakuSoshitsuGenin7-" & NullReplace.NStr(objectMeiIndex), True)
                                report.Visible("ShikakuSoshitsuGenin9-" & NullReplace.NStr(objectMeiIndex), False)
                            End If
                        End If
                    End If

                End If
        End Select
        '----------------------------------------------------------------------------------------
        '<月額決定（健保）の設定>
        '設定対象項目
        '　"KetteiKenpoHoushu"
        '----------------------------------------------------------------------------------------
        If printDataSet.Tables(1).Rows(i)("KenpoHoushu") IsNot System.DBNull.Value Then
            ' For Kounen-type rows (last digit 1 or 4), the Kenpo amount is left off when both
            ' loss dates exist and the Kenpo loss comes strictly before the Kounen loss. Equal
            ' dates still print it.
            Dim isKenpoSoshitsuBefore As Boolean = False
            If (0 = (shubetuId - 1) Mod 10 _
            OrElse 0 = (shubetuId - 4) Mod 10) _
            And printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd") IsNot System.DBNull.Value _
            And printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd") IsNot System.DBNull.Value Then
                Dim KounenSoshitsuYmd As Date = CDate(printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd"))
                Dim KenpoSoshitsuYmd As Date = CDate(printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd"))
                If Date.Compare(KenpoSoshitsuYmd, KounenSoshitsuYmd) < 0 Then
                    isKenpoSoshitsuBefore = True
                End If
            End If

            If Not isKenpoSoshitsuBefore Then
                ' Printed in thousands: 3,400,000 is floored, divided by 1000 to give 3400, and
                ' formatted as "3,400".
                report.Text("KetteiKenpoHoushu-" & NullReplace.NStr(objectMeiIndex), Format(NullReplace.NInt(Math.Floor(NullReplace.NDec(printDataSet.Tables(1).Rows(i)("KenpoHoushu"))) / 1000D), "#,##0"))
            End If
        End If

        '----------------------------------------------------------------------------------------
        '<月額決定（共済）の設定>
        '設定対象項目
        '　"KetteiKounenHoushu"
        '----------------------------------------------------------------------------------------
        If printDataSet.Tables(1).Rows(i)("KounenHoushu") IsNot System.DBNull.Value Then
            ' Mirror rule for Kenpo-type rows (last digit 2 or 5): the Kounen amount is left off
            ' when the Kounen loss comes strictly before the Kenpo loss.
            Dim isSoshitsuBefore As Boolean = False
            If (0 = (shubetuId - 2) Mod 10 _
            OrElse 0 = (shubetuId - 5) Mod 10) _
            And printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd") IsNot System.DBNull.Value _
            And printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd") IsNot System.DBNull.Value Then
                'KounenSoshitsuYmdとKenpoSoshitsuYmd両方非空の場合
                Dim KounenSoshitsuYmd As Date = CDate(printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd"))
                Dim KenpoSoshitsuYmd As Date = CDate(printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd"))
                If Date.Compare(KounenSoshitsuYmd, KenpoSoshitsuYmd) < 0 Then
                    isSoshitsuBefore = True
                End If
            End If

            If Not isSoshitsuBefore Then
                ' Uses the same thousands scaling and "#,##0" format as the Kenpo amount.
                report.Text("KetteiKounenHoushu-" & NullReplace.NStr(objectMeiIndex), Format(NullReplace.NInt(Math.Floor(NullReplace.NDec(printDataSet.Tables(1).Rows(i)("KounenHoushu"))) / 1000D), "#,##0"))
            End If
        End If

        '----------------------------------------------------------------------------------------
        '<扶養数無の設定>
        '設定対象項目
        '　"FuyosuNashi"
        '　"FuyosuAri"
        '----------------------------------------------------------------------------------------
        If NullReplace.NInt(printDataSet.Tables(1).Rows(i)("Fuyosu")) > 0 Then
            ' A positive count shows the "Ari" mark and the number. Zero, a negative value or null
            ' shows "Nashi" and writes no number.
            report.Visible("FuyosuNashi-" & NullReplace.NStr(objectMeiIndex), False)
            report.Visible("FuyosuAri-" & NullReplace.NStr(objectMeiIndex), True)
            report.Text("Fuyosu-" & NullReplace.NStr(objectMeiIndex), (NullReplace.NInt(printDataSet.Tables(1).Rows(i)("Fuyosu"))))
        Else
            report.Visible("FuyosuNashi-" & NullReplace.NStr(objectMeiIndex), True)
            report.Visible("FuyosuAri-" & NullReplace.NStr(objectMeiIndex), False)
        End If


        ' The retirement date is written as separate era year, month and day values with no zero
        ' padding, unlike the six-digit EditYmd form.
        If printDataSet.Tables(1).Rows(i)("TaishokuYmd") IsNot System.DBNull.Value Then
            'Convertクラスをコール
            jpEra = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("TaishokuYmd")))

            report.Text("TaishokuYear-" & NullReplace.NStr(Me.objectMeiIndex), jpEra.Year)
            report.Text("TaishokuMonth-" & NullReplace.NStr(Me.objectMeiIndex), jpEra.Month)
            report.Text("TaishokuDay-" & NullReplace.NStr(Me.objectMeiIndex), jpEra.Day)
        End If

    End Sub

    ''' <summary>
    ''' Builds a six-digit year, month and day string from the era value, padding each single-digit
    ''' part with "0". It returns empty when the era value's ToString is empty.
    ''' </summary>
    Private Function EditYmd(ByVal jpEra As JapaneseEra) As String
        If String.Empty.Equals(NullReplace.NStr(jpEra.ToString())) Then
            Return String.Empty
        End If

        Dim sb As New StringBuilder
        ' Padding is based on the string length, so a three-digit year would be written as it is.
        If 1 = NullReplace.NStr(jpEra.Year).Length Then
            sb.Append(STR_ZERO)
        End If
        sb.Append(jpEra.Year)

        If 1 = NullReplace.NStr(jpEra.Month).Length Then
            sb.Append(STR_ZERO)
        End If
        sb.Append(jpEra.Month)

        If 1 = NullReplace.NStr(jpEra.Day).Length Then
            sb.Append(STR_ZERO)
        End If
        sb.Append(jpEra.Day)

        Return sb.ToString
    End Function
    ''' <summary>
    ''' Maps three row values to a type code. Without HihokenshaKbn and without KounaiinKbn,
    ''' Seibetsu "0" gives 1 and "1" gives 2, and KounaiinKbn alone gives 3. With HihokenshaKbn the
    ''' same cases give 5, 6 and 7. Any other Seibetsu makes the function return Nothing.
    ''' </summary>
    Private Function KindDeCode(ByVal Seibetsu As String, ByVal KounaiinKbn As Boolean, ByVal HihokenshaKbn As Boolean) As String
        If HihokenshaKbn = False Then
            If KounaiinKbn = False Then
                If STR_ZERO.Equals(NullReplace.NStr(Seibetsu)) Then
                    Return SHUBETU_CODE_1
                ElseIf STR_ONE.Equals(NullReplace.NStr(Seibetsu)) Then
                    Return SHUBETU_CODE_2
                End If
            Else
                Return SHUBETU_CODE_3
            End If
        Else
            If KounaiinKbn = False Then
                ' The caller passes Seibetsu already converted with NStr and trimmed, so this
                ' direct compare acts like the NStr compare in the other branch.
                If STR_ZERO.Equals(Seibetsu) Then
                    Return SHUBETU_CODE_5
                ElseIf STR_ONE.Equals(NullReplace.NStr(Seibetsu)) Then
                    Return SHUBETU_CODE_6
                End If
            Else
                Return SHUBETU_CODE_7
            End If
        End If
    End Function

    '-----------------------------------------------------------------------------------------------
    'Method	：private Sub CloseForm(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)
    '処理概要	：帳票のオープン
    '入力       : Report    ：EngineBase
    '           ：info      ：OutputInfoItem
    '           ：i         ：Integer
    'Return     : 
    '-----------------------------------------------------------------------------------------------
    Private Sub CloseForm(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)

        ' Starts a new page in the middle of the run: it closes any open form, reopens it, and
        ' repeats the layer, position, mark-hiding and header steps OutputEdit uses for a new
        ' page.
        If Openflg Then
            Report.FormClose()
        End If
        Openflg = False
        'タイトル部分の出力(1ページ目だけ帳票を開く)
        Report.FormOpen(FORMNAME, True)
        Openflg = True
        Report.LayerSet(layer)
        PositionSetting(Report, info)
        disableAllMaru(Report)
        ' The header is built from row i, the row that caused the break, so its circle and seiri
        ' codes match the new group.
        ShahoSoshitsuOutputEditTitleFooter(Report, i)

        ' The caller has just reset the count to 0, so this makes row i the first row on the page.
        ' objectIndex is set to match, 6 in colour and 1 in monochrome.
        sameRecordCount = sameRecordCount + 1
        If ReportCommonInfo.Instance.Color Then
            objectIndex = 6
        Else
            objectIndex = 1
        End If

    End Sub


    ''' <summary>
    ''' 整理コードセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode

        ' Stays "0" when the code is empty or not found in M_NkyJigyosho, and then only the head
        ' insurance row is used.
        Dim JigyoshoID As String = STR_ZERO
        Dim KenpoJimushoCode As String
        Dim KenpoKanyuKbn As Boolean
        Dim KenpoSeiriCode1 As String
        Dim KenpoSeiriCode2 As String

        Dim KounenKanyuKbn As Boolean
        Dim KounenSeiriCode1 As String
        Dim KounenSeiriCode2 As String

        Dim QueryResult As DataRow()

        If Not JigyoshoCode.Equals(String.Empty) Then
            ' Doubling any apostrophe keeps the office code from breaking the quoted filter
            ' expression.
            QueryResult = printDataSet.Tables(M_NkyJigyosho).Select(" JigyoshoCode = '" & JigyoshoCode.Replace("'", "''") & "'")

            If QueryResult.Length > 0 Then
                JigyoshoID = NullReplace.NStr(QueryResult(0)("JigyoshoID"))
            End If
        End If

        '事業所ID="0"の場合
        QueryResult = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")
        ' The JigyoshoID 0 row supplies every value first. If there is no such row, both Kanyu
        ' flags stay False and the returned structure keeps all fields Nothing.
        If QueryResult.Length > 0 Then
            KenpoJimushoCode = NullReplace.NStr(QueryResult(0)("KenpoJimushoCode"))
            KenpoKanyuKbn = NullReplace.NBool(QueryResult(0)("KenpoKanyuKbn"))
            KenpoSeiriCode1 = NullReplace.NStr(QueryResult(0)("KenpoSeiriCode1"))
            KenpoSeiriCode2 = NullReplace.NStr(QueryResult(0)("KenpoSeiriCode2"))

            KounenKanyuKbn = NullReplace.NBool(QueryResult(0)("KounenKanyuKbn"))
            KounenSeiriCode1 = NullReplace.NStr(QueryResult(0)("KounenSeiriCode1"))
            KounenSeiriCode2 = NullReplace.NStr(QueryResult(0)("KounenSeiriCode2"))

            ' For an office with its own insurance row, only the Kenpo office code and the two
            ' Kenpo seiri codes are replaced. The Kanyu flags and the Kounen codes still come from
            ' the JigyoshoID 0 row.
            If Not JigyoshoID.Equals(STR_ZERO) Then
                Dim QueryResult2 As DataRow()
                ' JigyoshoID is inserted without quotes, so the filter compares it as a number.
                QueryResult2 = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = " & JigyoshoID)
                '事業所ID<>"0"の場合、２枚目保険テーブルデータ検索
                If QueryResult2.Length > 0 Then
                    KenpoJimushoCode = NullReplace.NStr(QueryResult2(0)("KenpoJimushoCode"))

                    KenpoSeiriCode1 = NullReplace.NStr(QueryResult2(0)("KenpoSeiriCode1"))
                    KenpoSeiriCode2 = NullReplace.NStr(QueryResult2(0)("KenpoSeiriCode2"))
                End If

            End If

        End If
        '検索出てくるデータから戻り値をセット
        If KenpoKanyuKbn Then
            '健康保険加入
            GetSeiriCode.KenpoJimushoCode = KenpoJimushoCode

            ' Combined code: "12" and "345" give "12－345", "12" and "" give "12", and two empty
            ' codes give "". When Kenpo membership is set it takes priority over Kounen.
            If KenpoSeiriCode1.Equals(String.Empty) _
            AndAlso KenpoSeiriCode2.Equals(String.Empty) Then
                GetSeiriCode.SeiriCode = String.Empty
                GetSeiriCode.SeiriCode1 = String.Empty
                GetSeiriCode.SeiriCode2 = String.Empty
            Else
                If KenpoSeiriCode1.Equals(String.Empty) _
                OrElse KenpoSeiriCode2.Equals(String.Empty) Then
                    GetSeiriCode.SeiriCode = KenpoSeiriCode1 & KenpoSeiriCode2
                Else
                    GetSeiriCode.SeiriCode = KenpoSeiriCode1 & HAIFUN & KenpoSeiriCode2
                End If

                GetSeiriCode.SeiriCode1 = KenpoSeiriCode1
                GetSeiriCode.SeiriCode2 = KenpoSeiriCode2
            End If

        ElseIf KounenKanyuKbn Then

            ' Kounen codes are used only when the Kenpo flag is False. When both flags are False,
            ' every field of the result stays Nothing.
            If KounenSeiriCode1.Equals(String.Empty) _
            AndAlso KounenSeiriCode2.Equals(String.Empty) Then
                GetSeiriCode.SeiriCode = String.Empty
                GetSeiriCode.SeiriCode1 = String.Empty
                GetSeiriCode.SeiriCode2 = String.Empty
            Else
                If KounenSeiriCode1.Equals(String.Empty) _
                OrElse KounenSeiriCode2.Equals(String.Empty) Then
                    GetSeiriCode.SeiriCode = KounenSeiriCode1 & KounenSeiriCode2
                Else
                    GetSeiriCode.SeiriCode = KounenSeiriCode1 & HAIFUN & KounenSeiriCode2
                End If
                GetSeiriCode.SeiriCode1 = KounenSeiriCode1
                GetSeiriCode.SeiriCode2 = KounenSeiriCode2
            End If

        End If

    End Function
    ''' <summary>
    '''指定年齢の誕生日
    ''' </summary>
    ''' <param name="birthDate">誕生日</param>
    ''' <param name="age">年齢</param>
    ''' <returns>指定年齢の誕生日</returns>
    Private Function GetAgeDate(ByVal birthDate As Date, ByVal age As Integer) As Date
        ' AddYears turns 29 February into 28 February in a non-leap year. The day check catches
        ' that and moves to 1 March. For example, 2000-02-29 with age 70 gives 2070-02-28 and then
        ' 2070-03-01. Other birth dates keep their day and are unchanged.
        GetAgeDate = birthDate.AddYears(age)
        '指定された年齢の誕生日が２月２９日の場合、３月１日に誕生日。２月２８日は誕生日ではない。
        If birthDate.Day <> GetAgeDate.Day Then
            GetAgeDate = birthDate.AddYears(age).AddDays(1)
        End If

    End Function

    ''' <summary>
    ''' 構造体.整理コード
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure StructSeiriCode
        ''' <summary>
        ''' KenpoJimushoCode is filled only in the Kenpo branch of GetSeiriCode. The callers here
        ''' read only SeiriCode1 and SeiriCode2.
        ''' </summary>
        Dim KenpoJimushoCode As String
        Dim SeiriCode1 As String
        Dim SeiriCode2 As String
        Dim SeiriCode As String
    End Structure

End Class
