' Fills the social-insurance loss-of-eligibility notice form from the result rows in the supplied
' data set. OutputEdit copies the needed tables and reads the office and representative output
' switches. It then walks the result rows in order, opening a form page and writing its header and
' footer before placing each row in one of four detail slots. A page is closed and a new one
' started after four rows, or when the result kind changes, or, when per-office output is on, when
' the office code changes. Page state, the slot counter and the current slot index are shared
' fields that these methods update as they go.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

''' <summary>
''' 社保資格喪失（マイナンバー）編集クラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("12.1.2")> _
Public Class NkyShahoSoshitsuMyNumberEdit
    Inherits EditBase

    'クラス名
    Private Const CLASSNAME As String = "NkyShahoSoshitsuMyNumberEdit"

    'フォーム名
    Private Const FORMNAME As String = "NkyShahoSoshitsuMyNumber"

    'Constant fields
    Private Const STR_NEN As String = "年"          '年カラム名
    Private Const STR_GETU As String = "月"         '月カラム名
    Private Const STR_BI As String = "日"           '日カラム名
    Private Const STR_ZERO As String = "0"          '0
    Private Const STR_ONE As String = "1"           '1
    Private Const SHUBETU_CODE_1 As String = "1"    '種別－協会けんぽ得喪通知書
    Private Const SHUBETU_CODE_2 As String = "2"    '種別－健保組合得喪通知書
    Private Const SHUBETU_CODE_3 As String = "3"    '種別－国保組合得喪通知書
    Private Const SHUBETU_CODE_5 As String = "5"    '種別－協会けんぽ高齢受給者資格得喪通知書
    Private Const SHUBETU_CODE_6 As String = "6"    '種別－健保組合高齢受給者資格得喪通知書
    Private Const SHUBETU_CODE_7 As String = "7"    '種別－国保組合高齢受給者資格得喪通知書
    Private Const TEISHU As String = "　提出"

    'テーブル定数
    Private Const M_NkyOutputStyle As String = "M_NkyOutputStyle"       '出力形態マスタ
    Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"   '顧問先情報テーブル
    Private Const Result9 As String = "Result9"                         '処理結果テーブル
    Private Const Result12 As String = "Result12"                       '処理結果テーブル（いずれかがあればよい）
    Private Const M_NkyHoken As String = "M_NkyHoken"                   '保険マスタ
    Private Const M_NkyJigyosho As String = "M_NkyJigyosho"             '事業所マスタ

    ''' <summary>
    ''' Joins the two reference-code halves in GetSeiriCode, but only when both halves are
    ''' non-empty.
    ''' </summary>
    Private Const HAIFUN As String = "－"
    ''' <summary>
    ''' OutputEdit looks for the output-style row with this code. When that row's kind is "1",
    ''' JigyoFlg is set, and headers and page breaks then follow each row's own office code.
    ''' </summary>
    Private Const OUTPUT_STYLE_CODE_JIGYOSHO As String = "014"  '事業所

    ''' <summary>
    ''' Holds private copies of the input tables. Other methods reach them by position, so the add
    ''' order in OutputEdit fixes the indexes: 0 is output style, 1 is results, 2 is client info.
    ''' Hoken and Jigyosho are reached by name.
    ''' </summary>
    Private printDataSet As New DataSet
    ''' <summary>
    ''' When True, the next row first writes the header and footer. OutputEdit also opens a form if
    ''' none is open. ShahoSoshitsuOutputEditTitleFooter clears the flag, and it is set again once a
    ''' page has been filled with four rows.
    ''' </summary>
    Private newPageFlg As Boolean = True  '；false:フォームを開かない、true:フォームを開く
    ''' <summary>
    ''' Counts rows placed on the current page. It is incremented before each detail call, reset to
    ''' 0 when a page closes, and set to 1 by CloseForm after a forced page break.
    ''' </summary>
    Private sameRecordCount As Integer = 0          '；同レコードカウント
    ''' <summary>
    ''' Detail slot number for the current row: 1–4 on the monochrome layout and 5–8 on the color
    ''' layout. It is used directly in field names such as TaishokuYmd-0{slot}.
    ''' </summary>
    Private objectIndex As Integer = 0
    ''' <summary>
    ''' Two-digit text form of objectIndex, for example 5 becomes "05". It is used as the suffix of
    ''' most detail field names.
    ''' </summary>
    Private objectMeiIndex As String = String.Empty
    ''' <summary>
    ''' Result kind of the row being written. It is compared modulo 10, so 1 and 11 are treated
    ''' alike, and it drives the header markers and the choice of loss date.
    ''' </summary>
    Private shubetuId As Integer = 0
    Private du As New DateUtil
    Private jpEra As JapaneseEra
    ''' <summary>
    ''' Every era number listed here has a BirthdayGengo{era}-0{slot} field. setdate hides them all
    ''' and then shows only the one matching the converted birthday.
    ''' </summary>
    Private birthDayEraList() As Integer = {3, 4, 5} '生年月日　和暦　昭和、平成、令和
    ''' <summary>
    ''' Same scheme as the birthday list, used for the TaishokuGG{era}-0{slot} fields of the loss
    ''' date.
    ''' </summary>
    Private soushitsuDayEraList() As Integer = {4, 5} '得喪年月日　和暦　平成、令和
    Private birthday As Date

    '========================================================================
    Private Openflg As Boolean = False
    ''' <summary>
    ''' Supplies the submission date parts and the personal-number switch and lookup list read by
    ''' the header and detail writers.
    ''' </summary>
    Private customInfo As NkyShahoSoshitsuOutputCustomInfo
    ''' <summary>
    ''' KenpoKbn from the first Hoken row. Any value other than "0" makes the header always print
    ''' the address, zip and telephone.
    ''' </summary>
    Private kenpoKbn As String
    ''' <summary>
    ''' Set from output-style code 014. Makes GetSeiriCode use each row's office code, and makes a
    ''' change of office code between consecutive rows start a new page.
    ''' </summary>
    Private JigyoFlg As Boolean = False
    ''' <summary>
    ''' Set when output-style code 015 has kind "1". It makes the header print the representative
    ''' name and forces the address block to print.
    ''' </summary>
    Private outputKmnNamFlg As Boolean = False
    ''' <summary>
    ''' Layer list passed to LayerSet each time a form is opened. It is chosen once per OutputEdit
    ''' call from the color setting.
    ''' </summary>
    Private layer As String = String.Empty

    Private _IsKumiaiKenpo As Boolean = False
    ''' <summary>
    ''' When True, setdate writes only a personal number found in the list and leaves the field
    ''' blank otherwise. When False, it falls back to the two KounenCode columns.
    ''' </summary>
    Public Property IsKumiaiKenpo() As Boolean
        Get
            Return _IsKumiaiKenpo
        End Get
        Set(ByVal value As Boolean)
            _IsKumiaiKenpo = value
        End Set
    End Property

    ''' <summary>
    ''' 集計社会保険帳票の編集を行います。
    ''' </summary>
    ''' <param name="Report">帳票操作オブジェクト</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        ' The order of these Add calls matters, because later code reads Tables(0), Tables(1) and
        ' Tables(2) by index. Only one of Result9 and Result12 is copied, and Result9 wins when
        ' both exist.
        Me.printDataSet.Tables.Add(info.Data.Tables(M_NkyOutputStyle).Copy)
        If info.Data.Tables(Result9) IsNot Nothing Then
            Me.printDataSet.Tables.Add(info.Data.Tables(Result9).Copy)
        ElseIf info.Data.Tables(Result12) IsNot Nothing Then
            Me.printDataSet.Tables.Add(info.Data.Tables(Result12).Copy)
        End If
        Me.printDataSet.Tables.Add(info.Data.Tables(M_CmmKomonsakiInfo).Copy)
        Me.printDataSet.Tables.Add(info.Data.Tables(M_NkyHoken).Copy)
        Me.printDataSet.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy)
        ' The Customize object must be a NkyShahoSoshitsuOutputCustomInfo. DirectCast throws if it
        ' is any other type.
        customInfo = DirectCast(info.Customize, NkyShahoSoshitsuOutputCustomInfo)
        If ReportCommonInfo.Instance.Color Then
            layer = "DATA(COLOR),LABEL,WAKU,COLOR"
        Else
            layer = "DATA,LABEL,WAKU,MONO"
        End If
        ' Reads row 0 of M_NkyHoken, so that table must have at least one row.
        kenpoKbn = NStr(info.Data.Tables(M_NkyHoken).Rows(0)("KenpoKbn"))
        Dim SelectedRow() As DataRow
        If Me.printDataSet.Tables(M_NkyOutputStyle).Rows.Count > 0 Then
            ' Only the first row with code 014 is checked, and only the kind value "1" turns the
            ' per-office mode on.
            SelectedRow = Me.printDataSet.Tables(M_NkyOutputStyle).Select(" OutputStyleCode = '" & OUTPUT_STYLE_CODE_JIGYOSHO & "'")
            If SelectedRow.Length > 0 Then
                If STR_ONE.Equals(NStr(SelectedRow(0)("OutputStyleKbn"))) Then
                    JigyoFlg = True
                End If
            End If
        End If
        ' Scans every output-style row instead of selecting, so any row with code 015 and kind "1"
        ' sets the flag.
        For i = 0 To Me.printDataSet.Tables(0).Rows.Count - 1
            If ("015").Equals(NStr(printDataSet.Tables(0).Rows(i)("OutputStyleCode"))) Then
                If STR_ONE.Equals(NStr(printDataSet.Tables(0).Rows(i)("OutputStyleKbn"))) Then
                    outputKmnNamFlg = True
                End If
            End If
        Next

        ' The Finally block closes a form left open by a partial last page, or by an exception
        ' thrown while writing rows.
        Try
            'データが存在する場合ループ処理
            Openflg = False
            ' One pass per result row. Rows must already be sorted by result kind and, in
            ' per-office mode, by office code, because breaks are detected only against the
            ' previous row.
            For i As Integer = 0 To Me.printDataSet.Tables(1).Rows.Count - 1
                'フォームがNULLの場合処理を行う
                If newPageFlg Then
                    ' FormOpen is skipped when a form is already open. This happens after
                    ' CloseForm has opened the page itself and left newPageFlg False.
                    If Openflg = False Then
                        Report.FormOpen(FORMNAME, True)
                        Openflg = True
                        Report.LayerSet(layer)
                        PositionSetting(Report, info)

                        ' Hides every marker and every per-slot field, for all eight slots, so
                        ' that only what setdate switches on for filled slots appears on the page.
                        disableAllMaru(Report)
                    End If

                    '# フッターヘッダー設定
                    ShahoSoshitsuOutputEditTitleFooter(Report, i)
                End If
                ' The counter is raised before the detail call, so the detail writer sees 1 for
                ' the first row on a page. For example, the third row gives count 3, which is slot
                ' 3 in mono or slot 7 in color.
                Me.sameRecordCount += 1

                ' May close the current page and open a new one for this row, or close the page
                ' after filling its fourth slot.
                ShahoSoshitsuOutputEditMeisai(Report, i, info)
            Next
        Finally
            ' Openflg is False here if the last row filled slot four, because the detail writer
            ' has already closed that page.
            If Openflg Then
                Report.FormClose()
            End If
        End Try
        ' PrintDataSet のデストラクト
        Me.printDataSet.Dispose()
    End Sub
    ''' <summary>
    ''' 矢印を消す
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <remarks></remarks>
    Private Sub disableAllMaru(ByVal Report As EngineBase)
        ' Hides the header markers and the detail fields of all eight slots. Slots 1–4 serve the
        ' monochrome layout and 5–8 the color layout, so both are cleared whatever the current
        ' mode.
        Report.Visible("KenpoMaru", False)
        Report.Visible("KounenMaru", False)
        Report.Visible("KenpoMaru1", False)
        Report.Visible("KounenMaru1", False)

        For j As Integer = 1 To 8

            For Each i As Integer In birthDayEraList
                'Visible処理"生年月日　和暦"
                Report.Visible(String.Format("BirthdayGengo{0}-0{1}", i, j), False)
            Next
            'Visible処理"得喪年月日　和暦"
            For Each i As Integer In soushitsuDayEraList
                'Visible処理"得喪年月日　和暦"
                Report.Visible(String.Format("TaishokuGG{0}-0{1}", i, j), False)
            Next
            '# 得喪事由"退職"
            Report.Visible("SoshitsuTaishoku-0" + NStr(j), False)
            '# 得喪事由"死亡"
            Report.Visible("SoshitsuShibo-0" + NStr(j), False)
            '# 得喪事由"75歳到達"
            Report.Visible("SoshitsuAge75-0" + NStr(j), False)
            '# 得喪事由"後期高齢"
            Report.Visible("SoshitsuShogai-0" + NStr(j), False)
            ' 社会保障協定
            Report.Visible("Shakaihosyokyotei-0" + NStr(j), False)
            ' ♯108 - (2)
            Report.Visible("SoshitsuMoreThanTwo-0" + NStr(j), False)

            ' ♯123 
            Report.Visible("SoshitsuKeizoku-0" + NStr(j), False)
            ' ♯123
            Report.Visible("SoshitsuSonota-0" + NStr(j), False)

        Next
    End Sub

    ''' <summary>
    ''' 社会保険得喪通知書帳票の編集(タイトルフッター)を行います。
    ''' </summary>
    ''' <param name="Report">帳票操作オブジェクト</param>
    ''' <param name="i">index</param>
    ''' <remarks></remarks>
    Private Sub ShahoSoshitsuOutputEditTitleFooter(ByVal Report As EngineBase, ByVal i As Integer)
        ' Tel科毎の追加 Start-----------------------------------------------------------
        Dim arrTel() As String                          '電話番号配列
        ' Writes the page header and footer from the row at index i and client-info row 0, using
        ' one set of field names for color and another for monochrome. It finishes by clearing
        ' newPageFlg so that later rows on the page skip it.
        Dim strTel As String                            '電話
        '電話
        strTel = NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd
        '電話番号ー毎に分割し、配列に設定する
        arrTel = strTel.Split(New Char() {"-"c})
        ' Tel科毎の追加 End-------------------------------------------------------------

        '* 種別ＩＤにて月の出力編集用カスタムファイルの情報を出力するか判定
        shubetuId = NInt(printDataSet.Tables(1).Rows(i)("ResultKind"))
        ' The color branch writes the fields whose names end in 1 or -2. The Else branch writes
        ' the same data to the unsuffixed or -1 fields.
        If ReportCommonInfo.Instance.Color Then
            '区分を判定し、矢印をリセットする。
            Dim seiriCode1 As StructSeiriCode

            ' Result kinds ending in 1 or 4 show the KounenMaru1 marker, and kinds ending in 2 or
            ' 5 show KenpoMaru1. Any other kind, for example 3 or 7, hides both.
            If 0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10 Then
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", True)
            ElseIf 0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10 Then
                Report.Visible("KenpoMaru1", True)
                Report.Visible("KounenMaru1", False)
            Else
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", False)
            End If

            '* 事業所コードのないデータの場合、０事業所のデータを出力する
            If JigyoFlg Then
                ' In per-office mode the row's trimmed office code selects the reference codes.
                ' Otherwise an empty code makes GetSeiriCode use the office-0 row.
                seiriCode1 = GetSeiriCode(NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd)
            Else
                seiriCode1 = GetSeiriCode(String.Empty)
            End If
            'シナリオNO.55による処理追加
            Report.Text("JigyoshoSeiriCode1-2", seiriCode1.SeiriCode1)
            'シナリオNO.55による処理追加
            Report.Text("JigyoshoSeiriCode2-2", seiriCode1.SeiriCode2)
            Report.Text("KenpoJimushoCode1", seiriCode1.KenpoJimushoCode)

            Report.Text("TesyutsuEra1", customInfo.TeishutsuBiEra)
            ' Submission year "1" is printed as 元, so era year 1 reads as the first year of the
            ' era. Every other value is printed as given.
            Report.Text("TesyutsuYear1", If("1".Equals(customInfo.TeishutsuBiYear), "元", customInfo.TeishutsuBiYear))
            Report.Text("TesyutsuMonth1", customInfo.TeishutsuBiMonth)
            Report.Text("TesyutsuDay1", customInfo.TeishutsuBiDay)
            ' The address, zip and telephone are skipped only when all four hold: kenpoKbn is "0",
            ' per-office mode is on, the representative switch is off, and the row has an office
            ' code.
            If Not kenpoKbn = "0" Or JigyoFlg = False Or outputKmnNamFlg = True Or NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd = "" Then
                ' A blank zip prints nothing. A short zip prints only its first three characters.
                If NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length <> 0 Then
                    '郵便番号または事業所郵便番号
                    If NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length < 8 Then
                        Report.Text("ZipCodeZenhan1", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                    Else
                        ' Expects a form like "123-4567": characters 0–2 go to the first half and
                        ' characters 4–7 to the second, skipping the separator.
                        Report.Text("ZipCodeZenhan1", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                        Report.Text("ZipCodeKohan1", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(4, 4))
                    End If
                End If
                '住所1または事業所住所1
                Report.Text("Address3", NStr(printDataSet.Tables(2).Rows(0)("Address1")))
                '住所2または事業所住所2
                Report.Text("Address4", NStr(printDataSet.Tables(2).Rows(0)("Address2")))

                If outputKmnNamFlg Then
                    Report.Text("DaihyoshaName1", NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")))
                End If

                ' The telephone is split on hyphens, so "03-1234-5678" fills three boxes,
                ' "0312345678" fills only the first, and any fourth part is dropped.
                Report.Text("Tel4", arrTel(0))
                If arrTel.Length > 1 Then
                    Report.Text("Tel5", arrTel(1))
                    If arrTel.Length > 2 Then
                        Report.Text("Tel6", arrTel(2))
                    End If
                End If
            End If

            'レポートの作成者の項日を設定する
            Report.Text("KomonsakiName1", NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")))
        Else
            '区分を判定し、矢印をリセットする。
            Dim seiriCode2 As StructSeiriCode

            ' Same marker rule as in the color branch, applied to the monochrome marker fields.
            If 0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10 Then
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", True)
            ElseIf 0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10 Then
                Report.Visible("KenpoMaru", True)
                Report.Visible("KounenMaru", False)
            Else
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", False)
            End If

            '* 事業所コードのないデータの場合、０事業所のデータを出力する
            If JigyoFlg Then
                seiriCode2 = GetSeiriCode(NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd)
            Else
                seiriCode2 = GetSeiriCode(String.Empty)
            End If
            'シナリオNO.55による処理追加
            Report.Text("JigyoshoSeiriCode1-1", seiriCode2.SeiriCode1)
            'シナリオNO.55による処理追加
            Report.Text("JigyoshoSeiriCode2-1", seiriCode2.SeiriCode2)
            Report.Text("KenpoJimushoCode", seiriCode2.KenpoJimushoCode)
            Report.Text("TesyutsuEra", customInfo.TeishutsuBiEra)
            Report.Text("TesyutsuYear", If("1".Equals(customInfo.TeishutsuBiYear), "元", customInfo.TeishutsuBiYear))
            Report.Text("TesyutsuMonth", customInfo.TeishutsuBiMonth)
            Report.Text("TesyutsuDay", customInfo.TeishutsuBiDay)
            If Not kenpoKbn = "0" Or JigyoFlg = False Or outputKmnNamFlg = True Or NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).TrimEnd = "" Then
                If NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length <> 0 Then
                    '郵便番号または事業所郵便番号
                    If NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd.Length < 8 Then
                        Report.Text("ZipCodeZenhan", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                    Else
                        Report.Text("ZipCodeZenhan", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(0, 3))
                        Report.Text("ZipCodeKohan", NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).Substring(4, 4))
                    End If
                End If
                '住所1または事業所住所1
                Report.Text("Address1", NStr(printDataSet.Tables(2).Rows(0)("Address1")))
                '住所2または事業所住所2
                Report.Text("Address2", NStr(printDataSet.Tables(2).Rows(0)("Address2")))

                ' Repeats the output-style scan that set outputKmnNamFlg, so the representative
                ' name appears under the same condition as in the color branch.
                For k As Integer = 0 To Me.printDataSet.Tables(0).Rows.Count - 1
                    If ("015").Equals(NStr(printDataSet.Tables(0).Rows(k)("OutputStyleCode"))) Then
                        If STR_ONE.Equals(NStr(printDataSet.Tables(0).Rows(k)("OutputStyleKbn"))) Then
                            Report.Text("DaihyoshaName", NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")))
                        End If
                    End If
                Next

                Report.Text("Tel1", arrTel(0))
                If arrTel.Length > 1 Then
                    Report.Text("Tel2", arrTel(1))
                    If arrTel.Length > 2 Then
                        Report.Text("Tel3", arrTel(2))
                    End If
                End If
            End If

            'レポートの作成者の項日を設定する
            Report.Text("KomonsakiName", NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")))
        End If
        ' Marks the header as written, so later rows on this page go straight to the detail
        ' writer.
        newPageFlg = False

    End Sub

    ''' <summary>
    ''' 社会保険得喪通知書帳票の編集(明細部)を行います。
    ''' </summary>
    ''' <param name="Report">帳票操作オブジェクト</param>
    ''' <param name="i">index </param>
    ''' <remarks></remarks>
    Private Sub ShahoSoshitsuOutputEditMeisai(ByVal Report As EngineBase, ByVal i As Integer, ByVal info As OutputInfoItem)

        ' 同レコードカウント
        If ReportCommonInfo.Instance.Color Then
            ' Maps the row counter to a slot: counts 1 to 4 give slots 5 to 8 in color and 1 to 4
            ' in monochrome. For example, count 2 gives slot 6 in color and slot 2 in mono.
            If Not 4 = sameRecordCount Then  '# レコード数が1件中4件出力済み
                objectIndex = (sameRecordCount Mod 4) + 4 '；明細項目"行"＋4
            Else
                objectIndex = 8
            End If
        Else
            If Not 4 = sameRecordCount Then  '# レコード数が1件中4件出力済み
                objectIndex = (sameRecordCount Mod 4) '；明細項目"行"
            Else
                objectIndex = 4
            End If
        End If

        '* 種別，４（社員ＩＤ）グループ，行のカウント（０～３）が連続する場合の処理
        If 0 <> i AndAlso 1 <> Me.sameRecordCount AndAlso 5 <> Me.sameRecordCount Then

            ' A different result kind from the previous row forces a new page, because one form
            ' carries a single kind. The row is then written into the first slot of that page.
            If Not NStr(printDataSet.Tables(1).Rows(i)("ResultKind")).Equals(NStr(printDataSet.Tables(1).Rows(i - 1)("ResultKind"))) Then
                'レコードカウントを初期化
                sameRecordCount = 0
                ' CloseForm reopens the form, writes the header for this row, sets the counter to
                ' 1 and resets objectIndex to the first slot before setdate runs.
                CloseForm(Report, info, i)
                setdate(Report, i, objectIndex)
                Exit Sub

            ElseIf JigyoFlg AndAlso Not NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCode")).Equals(NStr(printDataSet.Tables(1).Rows(i - 1)("JigyoshoCode"))) Then
                'レコードカウントを初期化
                sameRecordCount = 0
                CloseForm(Report, info, i)
                setdate(Report, i, objectIndex)
                Exit Sub
            End If
        End If

        '* フォーム制御
        If Not 0 = Me.sameRecordCount AndAlso 0 = sameRecordCount Mod 4 Then  '# レコード数が1件中4件出力済み
            ' Count 4 means this row fills the last slot. It is written first, and then the page
            ' is closed.
            setdate(Report, i, objectIndex)
            sameRecordCount = 0 'レコードカウントを初期化
            ' The page is closed here, but the next form is opened only when OutputEdit sees
            ' newPageFlg set on the next row.
            If Openflg Then
                Report.FormClose()
                Openflg = False
            End If
            ' Makes the next row open a fresh form and write its header, or do nothing if no rows
            ' remain.
            newPageFlg = True   '；初期状態としてtrue
        Else
            setdate(Report, i, objectIndex)
        End If

    End Sub


    ''' <summary>
    ''' データをレポートにセットする
    ''' </summary>
    ''' <param name="report">帳票操作オブジェクト</param>
    ''' <param name="i">Ｉ</param>
    ''' <param name="objectIndex">同レコードカウント</param>
    ''' <remarks></remarks>
    Private Sub setdate(ByVal report As EngineBase, ByVal i As Integer, ByVal objectIndex As Integer)
        'レポート項目のフィールドに、データをセットする
        shubetuId = NInt(printDataSet.Tables(1).Rows(i)("ResultKind"))

        ' Pads the slot number to two digits, so slot 7 gives "07". Most detail field names are
        ' then built as name-07.
        If 1 = NStr(Me.objectIndex).Length Then
            objectMeiIndex = STR_ZERO & NStr(Me.objectIndex)
        Else
            objectMeiIndex = NStr(Me.objectIndex)
        End If

        'コードは左パディングしたものを設定する
        '被保険者整理番号
        report.Text("KenpoCode-" + NStr(objectMeiIndex), NStr(printDataSet.Tables(1).Rows(i)("KenpoCode")))
        '社員名のフリガナ
        report.Text("ShainNameFurigana-" + NStr(objectMeiIndex), NStr(printDataSet.Tables(1).Rows(i)("ShainNameFurigana")))

        '社員名
        report.Text("ShainName-" + NStr(objectMeiIndex), Strings.MidB2(NStr(printDataSet.Tables(1).Rows(i)("ShainName")), 1, 30).Value)
        '生年月日

        'Visible処理"生年月日　和暦"
        For Each j As Integer In birthDayEraList
            ' Hides each era marker of this slot before showing the one for the birthday. A null
            ' birthday therefore leaves every era marker hidden and the date blank.
            report.Visible(String.Format("BirthdayGengo{0}-0{1}", j, Me.objectIndex), False)
        Next
        If Not printDataSet.Tables(1).Rows(i)("Birthday") Is DBNull.Value Then
            jpEra = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("Birthday")))
            report.Visible(String.Format("BirthdayGengo{0}-0{1}", jpEra.EraNumber, Me.objectIndex), True)
            report.Text("Birthday-" + NStr(objectMeiIndex), EditYmd(jpEra))
        End If


        'マイナンバー指示に応じて出力するデータを設定する
        '健保組合契約外の場合

        Dim MyNumberID As Integer = NInt(Me.printDataSet.Tables(1).Rows(i)("ShainMyNumberID"))

        ' The personal-number field uses ShainMyNumberID as the key into the custom list. An ID
        ' missing from the list, or mapped to an empty string, counts as not found.
        If Not Me.IsKumiaiKenpo Then

            ' MyNumberKbn 0 always prints the two KounenCode columns joined together, without
            ' looking at the list.
            If customInfo.MyNumberKbn = 0 Then
                '旧号を設定する
                report.Text("MyNumberID-" + NStr(objectMeiIndex), NStr(printDataSet.Tables(1).Rows(i)("KounenCode1")) + NStr(printDataSet.Tables(1).Rows(i)("KounenCode2")))
            Else
                ' When a non-empty entry is found it is printed. Otherwise the joined KounenCode
                ' columns are printed instead.
                If customInfo.MyNumberList.ContainsKey(MyNumberID) AndAlso Not String.Empty.Equals(customInfo.MyNumberList.Item(MyNumberID)) Then
                    '対応するマイナンバーが存在する場合
                    report.Text("MyNumberID-" + NStr(objectMeiIndex), customInfo.MyNumberList.Item(MyNumberID))
                Else
                    '旧号を設定する
                    report.Text("MyNumberID-" + NStr(objectMeiIndex), NStr(printDataSet.Tables(1).Rows(i)("KounenCode1")) + NStr(printDataSet.Tables(1).Rows(i)("KounenCode2")))
                End If
            End If

            '健保組合契約場合
        Else
            '0以外の時　マイナンバーを設定する
            If customInfo.MyNumberKbn <> 0 Then
                ' In this mode no fallback value is written, so the field stays empty when the
                ' switch is 0 or when no entry is found.
                If customInfo.MyNumberList.ContainsKey(MyNumberID) AndAlso Not String.Empty.Equals(customInfo.MyNumberList.Item(MyNumberID)) Then
                    '対応するマイナンバーが存在する場合
                    report.Text("MyNumberID-" + NStr(objectMeiIndex), customInfo.MyNumberList.Item(MyNumberID))
                End If
            End If
        End If

        '得喪年月日
        Dim jpEraSoshitsu As JapaneseEra

        'Visible処理"得喪年月日　和暦"
        For Each j As Integer In soushitsuDayEraList
            ' Clears this slot's era markers for the loss date before one is turned back on below.
            report.Visible(String.Format("TaishokuGG{0}-0{1}", j, Me.objectIndex), False)
        Next
        ' Result kinds ending in 1 or 4 take KounenSoshitsuYmd. Kinds ending in 2, 3, 5 or 6 take
        ' KenpoSoshitsuYmd. Kinds ending in 7, 8, 9 or 0 write no loss date.
        If 0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10 Then
            '０年０月０日
            If Not printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd") Is DBNull.Value Then
                jpEraSoshitsu = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KounenSoshitsuYmd")))
                report.Text("TaishokuYmd-0" + NStr(Me.objectIndex), EditYmd(jpEraSoshitsu))
                'Visible処理"得喪年月日　和暦"
                report.Visible(String.Format("TaishokuGG{0}-0{1}", jpEraSoshitsu.EraNumber, Me.objectIndex), True)
            End If
        ElseIf (0 = (shubetuId - 2) Mod 10) OrElse (0 = (shubetuId - 3) Mod 10) OrElse 0 = (shubetuId - 5) Mod 10 OrElse 0 = (shubetuId - 6) Mod 10 Then
            '０年０月０日
            If Not printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd") Is DBNull.Value Then
                ' EditYmd yields era year, month and day as six digits. For example, year 5, April
                ' 1 gives "050401".
                jpEraSoshitsu = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("KenpoSoshitsuYmd")))
                report.Text("TaishokuYmd-0" + NStr(Me.objectIndex), EditYmd(jpEraSoshitsu))
                'Visible処理"得喪年月日　和暦"
                report.Visible(String.Format("TaishokuGG{0}-0{1}", jpEraSoshitsu.EraNumber, Me.objectIndex), True)
            End If
        ElseIf 0 = (shubetuId - 7) Mod 10 Then
        End If

        ' #########退職関連################

        report.Visible("SoshitsuTaishoku-" + NStr(objectMeiIndex), NBool(printDataSet.Tables(1).Rows(i)("SoshitsuTaishoku")))
        ' One era value is reused for the retirement, death and age-70 dates, and each is
        ' converted again only when its own date is present.
        Dim jpEraJiyu As JapaneseEra = Nothing
        ' The retirement date is written only when the retirement flag is on and the date is not
        ' null. The flag alone still shows the retirement marker above.
        If NBool(printDataSet.Tables(1).Rows(i)("SoshitsuTaishoku")) AndAlso Not printDataSet.Tables(1).Rows(i)("SoshitsuTaishokuDate") Is DBNull.Value Then
            jpEraJiyu = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("SoshitsuTaishokuDate")))
            'Visible処理"得喪事由"退職
            report.Text(String.Format("SoshitsuTaishokuGengo-{0:00}", objectMeiIndex), jpEraJiyu.Era)
            ' Retirement and death dates pad year, month and day with spaces, for example " 4".
            ' The age-70 date below pads with zeros instead.
            report.Text("SoshitsuTaishokuDate1-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Year).PadLeft(2, " "c))
            report.Text("SoshitsuTaishokuDate2-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Month).PadLeft(2, " "c))
            report.Text("SoshitsuTaishokuDate3-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Day).PadLeft(2, " "c))
        End If


        ' #########死亡関連################
        'Visible処理"得喪事由"死亡
        report.Visible("SoshitsuShibo-" + NStr(objectMeiIndex), NBool(printDataSet.Tables(1).Rows(i)("SoshitsuShibo")))
        '# 死亡日：処理
        If NBool(printDataSet.Tables(1).Rows(i)("SoshitsuShibo")) AndAlso Not printDataSet.Tables(1).Rows(i)("SoshitsuShiboDate") Is DBNull.Value Then
            ' Converts the death date to an era and fills the era name and the three space-padded
            ' parts, the same way as the retirement date.
            jpEraJiyu = du.ToJapaneseEra(CDate(printDataSet.Tables(1).Rows(i)("SoshitsuShiboDate")))
            'Visible処理"得喪事由"死亡
            report.Text(String.Format("SoshitsuShiboDateGengo-{0:00}", objectMeiIndex), jpEraJiyu.Era)
            report.Text("SoshitsuShiboDate1-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Year).PadLeft(2, " "c))
            report.Text("SoshitsuShiboDate2-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Month).PadLeft(2, " "c))
            report.Text("SoshitsuShiboDate3-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Day).PadLeft(2, " "c))
        End If

        'Visible処理"得喪事由"75歳到達
        report.Visible("SoshitsuAge75-" + NStr(objectMeiIndex), NBool(printDataSet.Tables(1).Rows(i)("SoshitsuAge75")))
        'Visible処理"得喪事由"後期高齢
        report.Visible("SoshitsuShogai-" + NStr(objectMeiIndex), NBool(printDataSet.Tables(1).Rows(i)("SoshitsuShogai")))

        ' 社会保障協定 2016/01
        ' H -6
        report.Visible("Shakaihosyokyotei-" + NStr(objectMeiIndex), Not NInt(Me.printDataSet.Tables(1).Rows(i)("SoshitsuShakaiHosho")) <> 1)

        ' ♯108 - (2)
        ' H -7
        report.Visible("SoshitsuMoreThanTwo-" + NStr(objectMeiIndex), NBool(Me.printDataSet.Tables(1).Rows(i)("SoshitsuMoreThanTwo")))

        ' ♯123 
        report.Visible("SoshitsuKeizoku-" + NStr(objectMeiIndex), NBool(Me.printDataSet.Tables(1).Rows(i)("SoshitsuKeizoku")))
        ' ♯123
        report.Visible("SoshitsuSonota-" + NStr(objectMeiIndex), NBool(Me.printDataSet.Tables(1).Rows(i)("SoshitsuSonota")))

        ' ♯123
        report.Text("SoshitsuSonotaComment-" + NStr(objectMeiIndex), NStr(Me.printDataSet.Tables(1).Rows(i)("SoshitsuSonotaComment")))
        ' Both column values are printed exactly as stored, with no conversion.
        report.Text("SoshitsuKaishuTempu1-" + NStr(objectMeiIndex), NStr(Me.printDataSet.Tables(1).Rows(i)("SoshitsuKaishuTempu")))
        report.Text("SoshitsuKaishuTempu2-" + NStr(objectMeiIndex), NStr(Me.printDataSet.Tables(1).Rows(i)("SoshitsuKaishuFuno")))

        'Visible処理"得喪事由"満70歳到達
        If NBool(printDataSet.Tables(1).Rows(i)("SoshitsuAge70")) Then
            ' Prints a check mark when the age-70 flag is on. The date block below also runs only
            ' in that case.
            report.Text("SoshitsuAge70-" + NStr(objectMeiIndex), "レ")
            'シナリオNO.56による処理追加
            If Not printDataSet.Tables(1).Rows(i)("SoshitsuFugaitoDate") Is DBNull.Value Then
                Dim SoshitsuFugaitoDate As Date = CDate(printDataSet.Tables(1).Rows(i)("SoshitsuFugaitoDate"))
                jpEraJiyu = du.ToJapaneseEra(SoshitsuFugaitoDate)
                '（０年０月０ 日 復提）
                report.Text(String.Format("SoshitsuFugaitoDateGengoNumber-{0}", objectMeiIndex), NkyReportCommon.GetOutputGengo(SoshitsuFugaitoDate))

                report.Text(String.Format("SoshitsuFugaitoDateGengo-{0}", objectMeiIndex), jpEraJiyu.Era)
                ' Zero-padded, so 3 gives "03". The separate GengoNumber field is taken from
                ' NkyReportCommon.GetOutputGengo on the original date.
                report.Text("SoshitsuFugaitoDate1-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Year).PadLeft(2, "0"c))
                report.Text("SoshitsuFugaitoDate2-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Month).PadLeft(2, "0"c))
                report.Text("SoshitsuFugaitoDate3-" + NStr(objectMeiIndex), NStr(jpEraJiyu.Day).PadLeft(2, "0"c))
            End If

        End If

    End Sub

    ''' <summary>
    ''' 日付をセットする
    ''' </summary>
    ''' <param name="jpEra"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditYmd(ByVal jpEra As JapaneseEra) As String
        ' Returns an empty string when the era value's text is empty. Otherwise it returns year,
        ' month and day each padded to two digits and joined with no separators.
        If String.Empty.Equals(NStr(jpEra.ToString)) Then
            Return String.Empty
        End If

        Dim edt As New StringBuilder

        ' Padding is decided by the digit count of the text, so a year of 12 stays "12" and a year
        ' of 2 becomes "02".
        If 1 = NStr(jpEra.Year).Length Then
            edt.Append(STR_ZERO)
        End If
        edt.Append(jpEra.Year)

        If 1 = NStr(jpEra.Month).Length Then
            edt.Append(STR_ZERO)
        End If
        edt.Append(NStr(jpEra.Month))

        If 1 = NStr(jpEra.Day).Length Then
            edt.Append(STR_ZERO)
        End If
        edt.Append(NStr(jpEra.Day))
        Return edt.ToString
    End Function

    ''' <summary>
    ''' </summary>
    ''' <param name="Seibetsu">性別</param>
    ''' <param name="KounaiinKbn">船員区分</param>
    ''' <param name="HihokenshaKbn">被保険者以外区分</param>
    ''' <returns>States</returns>
    ''' <remarks></remarks>
    Private Function KindDeCode(ByVal Seibetsu As String, ByVal KounaiinKbn As Boolean, ByVal HihokenshaKbn As Boolean) As String
        ' Returns one of six kind codes from the two flags and the Seibetsu value. With the
        ' Kounaiin flag off, only Seibetsu "0" or "1" produces a code, and any other value falls
        ' through to Nothing.
        If Not HihokenshaKbn Then
            If Not KounaiinKbn Then
                If STR_ZERO.Equals(NStr(Seibetsu)) Then
                    Return SHUBETU_CODE_1
                ElseIf STR_ONE.Equals(NStr(Seibetsu)) Then
                    Return SHUBETU_CODE_2
                End If
            Else
                ' When the Kounaiin flag is on, Seibetsu is not checked.
                Return SHUBETU_CODE_3
            End If
        Else
            ' Same mapping for the HihokenshaKbn case, giving codes 5, 6 and 7 instead of 1, 2 and
            ' 3.
            If Not KounaiinKbn Then
                If STR_ZERO.Equals(Seibetsu) Then
                    Return SHUBETU_CODE_5
                ElseIf STR_ONE.Equals(NStr(Seibetsu)) Then
                    Return SHUBETU_CODE_6
                End If
            Else
                Return SHUBETU_CODE_7
            End If
        End If
    End Function

    ''' <summary>
    ''' 帳票を閉じる
    ''' </summary>
    ''' <param name="Report">帳票操作オブジェクト</param>
    ''' <param name="info">出力情報</param>
    ''' <param name="i">カウント</param>
    ''' <remarks></remarks>
    Private Sub CloseForm(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)
        '帳票を閉じる
        If Openflg Then
            ' Closes the current page and opens a new one for row i, doing the same setup as
            ' OutputEdit: layer, position, hidden markers and header.
            Report.FormClose()
        End If
        ' FormOpen is called even when no form was open, so the caller always receives a ready
        ' page.
        Openflg = False
        Report.FormOpen(FORMNAME, True)
        Openflg = True
        Report.LayerSet(layer)
        PositionSetting(Report, info)

        disableAllMaru(Report)
        ' フッターヘッダー設定
        ShahoSoshitsuOutputEditTitleFooter(Report, i)
        '' 同レコードカウント
        Me.sameRecordCount += 1

        ' Slot 5 (color) or slot 1 (mono) is the first slot on the new page. This matches the
        ' counter value of 1 set just above.
        If ReportCommonInfo.Instance.Color Then
            objectIndex = 5
        Else
            objectIndex = 1
        End If

    End Sub

    ''' <summary>
    ''' 整理コードを取得する
    ''' </summary>
    ''' <param name="JigyoshoCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode

        'JigyoshoCodeを検索キーに
        Dim JigyoshoID As String = "0"
        ' An empty office code keeps JigyoshoID at "0", so the office-0 row of M_NkyHoken supplies
        ' every value.
        If Not JigyoshoCode.Equals(String.Empty) Then
            ' The code is placed into the filter without quotes. Only the first matching office
            ' row gives its JigyoshoID.
            Dim sRows As DataRow() = printDataSet.Tables(M_NkyJigyosho).Select(" JigyoshoCode = " & JigyoshoCode)
            If sRows.Length > 0 Then
                JigyoshoID = NStr(sRows(0)("JigyoshoID"))
            End If
        End If

        'JigyoshoID=0の時　事業所マスタから情報を取得する
        Dim selectRows As DataRow() = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")
        ' The office-0 row supplies every value first. If that row is missing, no field of the
        ' returned structure is assigned.
        Dim KenpoJimushoCode As String
        Dim KenpoKanyuKbn As Boolean
        Dim KenpoSeiriCode1 As String
        Dim KenpoSeiriCode2 As String
        Dim KounenKanyuKbn As Boolean
        Dim KounenSeiriCode1 As String
        Dim KounenSeiriCode2 As String
        ' All of the logic below depends on an office-0 Hoken row existing.
        If selectRows.Length > 0 Then
            KenpoJimushoCode = NStr(selectRows(0)("KenpoJimushoCode"))
            KenpoKanyuKbn = NBool(selectRows(0)("KenpoKanyuKbn"))
            KenpoSeiriCode1 = NStr(selectRows(0)("KenpoSeiriCode1"))
            KenpoSeiriCode2 = NStr(selectRows(0)("KenpoSeiriCode2"))
            KounenKanyuKbn = NBool(selectRows(0)("KounenKanyuKbn"))
            KounenSeiriCode1 = NStr(selectRows(0)("KounenSeiriCode1"))
            KounenSeiriCode2 = NStr(selectRows(0)("KounenSeiriCode2"))

            'JigyoshoIDが"0"以外の時、事業所マスタの情報を、上書きする
            If Not JigyoshoID.Equals("0") Then
                ' A specific office overrides only the office code and the health-insurance
                ' reference codes. Enrollment flags and pension reference codes always come from
                ' office 0.
                selectRows = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = " & JigyoshoID)
                If selectRows.Length > 0 Then
                    KenpoJimushoCode = NStr(selectRows(0)("KenpoJimushoCode"))
                    KenpoSeiriCode1 = NStr(selectRows(0)("KenpoSeiriCode1"))
                    KenpoSeiriCode2 = NStr(selectRows(0)("KenpoSeiriCode2"))
                End If
            End If
            'JigyoshoIDが"0"の時、事業所マスタの情報を取得し終わっているので、そのままの値を、再設定する

            '共通項目を設定する
            GetSeiriCode.KenpoJimushoCode = KenpoJimushoCode

            'クエリの区分をみて、設定する整理記号を選択する
            If KenpoKanyuKbn Then
                ' Health-insurance enrollment takes priority over pension enrollment. When neither
                ' flag is set, only KenpoJimushoCode is filled and the reference-code fields keep
                ' their default value.
                If (Not KenpoSeiriCode1.Equals(String.Empty)) OrElse (Not KenpoSeiriCode2.Equals(String.Empty)) Then
                    Dim haifun1 As String
                    ' Adds the separator only when both halves are present. For example, "12" and
                    ' "AB" give "12－AB", while "12" and an empty second half give just "12".
                    If KenpoSeiriCode1.Equals(String.Empty) OrElse KenpoSeiriCode2.Equals(String.Empty) Then
                        haifun1 = String.Empty
                    Else
                        haifun1 = HAIFUN
                    End If
                    '設定する値が存在する場合
                    '該当する整理記号に合わせてハイフンの前・後にフィールドの値を入れる
                    GetSeiriCode.SeiriCode = KenpoSeiriCode1 & haifun1 & KenpoSeiriCode2
                    GetSeiriCode.SeiriCode1 = KenpoSeiriCode1
                    GetSeiriCode.SeiriCode2 = KenpoSeiriCode2
                Else
                    '何も入れない
                    GetSeiriCode.SeiriCode = String.Empty
                    GetSeiriCode.SeiriCode1 = String.Empty
                    GetSeiriCode.SeiriCode2 = String.Empty
                End If
            ElseIf KounenKanyuKbn Then
                ' Pension reference codes are used only when health-insurance enrollment is off.
                ' The same separator rule applies.
                If (Not KounenSeiriCode1.Equals(String.Empty)) OrElse (Not KounenSeiriCode2.Equals(String.Empty)) Then
                    Dim haifun2 As String
                    If KounenSeiriCode1.Equals(String.Empty) OrElse KounenSeiriCode2.Equals(String.Empty) Then
                        haifun2 = String.Empty
                    Else
                        haifun2 = HAIFUN
                    End If
                    '設定する値が存在する場合
                    '該当する整理記号に合わせてハイフンの前・後にフィールドの値を入れる
                    GetSeiriCode.SeiriCode = KounenSeiriCode1 & haifun2 & KounenSeiriCode2
                    GetSeiriCode.SeiriCode1 = KounenSeiriCode1
                    GetSeiriCode.SeiriCode2 = KounenSeiriCode2
                Else
                    '何も入れない
                    GetSeiriCode.SeiriCode = String.Empty
                    GetSeiriCode.SeiriCode1 = String.Empty
                    GetSeiriCode.SeiriCode2 = String.Empty
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Result of GetSeiriCode. The header and footer write KenpoJimushoCode, SeiriCode1 and
    ''' SeiriCode2 into their own fields, and SeiriCode holds the joined form.
    ''' </summary>
    Private Structure StructSeiriCode
        Public KenpoJimushoCode As String
        Public SeiriCode1 As String
        Public SeiriCode2 As String
        Public SeiriCode As String
    End Structure
End Class
