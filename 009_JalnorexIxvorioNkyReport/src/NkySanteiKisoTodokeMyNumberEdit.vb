' Builds a paper report from the tables in info.Data, placing five people on each page, and writes
' each person's current and previous standard monthly remuneration, payment days, amounts, dates,
' tick-box marks and identification number into numbered form fields. OutputEdit first copies the
' input tables into the shared printData field and works out how many pages it will need. It then
' opens one form per page and fills up to five slots, one row each. For every row it sets
' jimushoID and naibuID first, because the NkyHokenRow and CmmKomonsakiInfoRow properties filter
' on those fields. Helper functions split postal codes and phone numbers, turn year-month strings
' into dates, format amounts and choose the office reference codes.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' The edit class for this form. The caller sets IsKumiaiKenpo, and OutputEdit then does the whole
''' job in one call. The class keeps its working state in instance fields: printData, the colour
''' flag, the current IDs and custInfo. OutputEdit fills printData with tables and disposes it when
''' it finishes.
''' </summary>
<ClassVersionAttribute("12.1.2")> _
Public Class NkySanteiKisoTodokeMyNumberEdit
    Inherits EditBase


#Region "読み込みフォーム名称"

    ''' <summary>
    ''' 読み込みフォーム名称定義
    ''' </summary>
    Private Const FORMNAME As String = "NkySanteiKisoTodokeMyNumber"

#End Region


#Region "レイヤー名称"

    ''' <summary>
    ''' レイヤー名称定義(モノクロ)
    ''' </summary>
    ''' <remarks>固定情報を除く出力項目</remarks>
    Private Const LEIYA As String = "DATA,LABEL,WAKU,MONO"
    ''' <summary>
    ''' レイヤー名称定義(カラー)
    ''' </summary>
    ''' <remarks>固定情報を除く出力項目</remarks>
    Private Const LEIYA_COLOR As String = "DATA(COLOR),LABEL,WAKU,COLOR"

#End Region

#Region "定数定義(元号)"

    ''' <summary>
    ''' 元号定数定義（昭和）
    ''' </summary>
    Private Const SHOUWA As String = "昭和"

    ''' <summary>
    ''' 元号定数定義（平成）
    ''' </summary>
    Private Const HEISEI As String = "平成"

    ''' <summary>
    ''' 文字列定数定義（"0"）
    ''' </summary>
    Private Const STR_ZERO As String = "0"

    ''' <summary>
    ''' 文字列定数定義（"01"）
    ''' </summary>
    Private Const STR_ONE As String = "01"

#End Region

#Region "定数定義(数値フォーマット)"

    ''' <summary>
    ''' 出力フォーマット定数定義（3ケタカンマ区切り）
    ''' </summary>
    Private Const FORMAT_1 As String = "##,###,##0"
    ''' <summary>
    ''' 出力フォーマット定数定義（3ケタカンマ区切り、半角）
    ''' </summary>
    Private Const FORMAT_2 As String = "###,###,##0"

#End Region

#Region "定数定義(文字)"
    ''' <summary>
    ''' スラッシュ定数定義
    ''' </summary>
    Private Const SLASH As String = "/"
    ''' <summary>
    ''' ハイフン定数定義
    ''' </summary>
    Private Const HALF As String = "-"
    ''' <summary>
    ''' 年定数定義
    ''' </summary>
    Private Const YEAR As String = "年"

#End Region

#Region "テーブル名称定義"
    '定数定義
    Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"
    ''' <summary>
    ''' Table names are used to look tables up by name in info.Data and printData. The Copy calls
    ''' keep each table's name, so a lookup by name in printData only succeeds when one of the
    ''' copied tables carries that name.
    ''' </summary>
    Private Const T_NkyShahoSantei As String = "T_NkyShahoSantei"
    Private Const M_NkyHoken As String = "M_NkyHoken"
    Private Const M_NkyJigyosho As String = "M_NkyJigyosho"

#End Region

    ''' <summary>
    ''' Full-width dash placed between the two parts of a combined reference code in GetSeiriCode.
    ''' It is a different character from the half-width hyphens used to split postal codes and phone
    ''' numbers.
    ''' </summary>
    Private Const HAIFUN As String = "－"

    ''' <summary>出力対象となるデータセット</summary>
    Private printData As New DataSet

    ''' <summary>カラー印刷フラグ</summary>
    ''' <remarks>カラー印刷の場合、True。初期値false:モノクロ</remarks>
    Private printColorFlg As Boolean = False

    ''' <summary>
    ''' 帳票レイアウトマスタ用_事業所コード
    ''' </summary>
    Private jigyoshoCode As String = String.Empty

    ''' <summary>
    ''' 現在出力しているデータの事務所ID
    ''' </summary>
    Private jimushoID As String = String.Empty

    ''' <summary>
    ''' 現在出力しているデータの内部ID
    ''' </summary>
    Private naibuID As Integer = 0

    ''' <summary>
    ''' 出力条件
    ''' </summary>
    Private custInfo As NkySanteiOutputCustomInfo

    ''' <summary>
    ''' ヘッダ情報のDataRowArray
    ''' </summary>
    ''' <remarks>現在処理している対象者のヘッダ情報を取得する</remarks>
    Private ReadOnly Property NkyHokenRow() As DataRow()
        Get
            'FIELD[JimushoID]は、NkySanteiKisoTeishutuxEdit.vbで追加する
            Dim selectRowStr As String = _
                "JimushoID = '" + jimushoID + _
                "' AND NaibuID = '" + _
                CStr(naibuID) + "'"
            ' printData.Tables(2) is the third table copied from info.Data. Both values are
            ' compared as quoted strings, so the property returns the rows for whichever person
            ' jimushoID and naibuID currently name, and an empty array when none match.
            Return printData.Tables(2).Select(selectRowStr)
        End Get
    End Property
    ''' <summary>
    ''' 顧問先情報のDataRowArray
    ''' </summary>
    ''' <remarks>現在処理している対象者の顧問先情報を取得す</remarks>
    Private ReadOnly Property CmmKomonsakiInfoRow() As DataRow()
        Get
            'FIELD[JimushoID]は、NkySanteiKisoTeishutuxEdit.vbで追加する
            Dim selectRowStr As String = _
                "JimushoID = '" + jimushoID + _
                "' AND NaibuID = '" + _
                CStr(naibuID) + "'"
            ' Same filter as NkyHokenRow, but over printData.Tables(0). OutputEdit only uses the
            ' first match, and only when at least one row exists.
            Return printData.Tables(0).Select(selectRowStr)
        End Get
    End Property

    ''' <summary>
    ''' 組合か健保かを表すプロパティ
    ''' （NkySanteiKisoTeishutuxEditから設定される）
    ''' </summary>
    ''' <value>TRUE:組合,FALSE:健保</value>
    Private _IsKumiaiKenpo As Boolean = False
    ''' <summary>
    ''' When True, OutputEdit skips the identification-number block for every row. The value has no
    ''' other effect in the code shown.
    ''' </summary>
    Public Property IsKumiaiKenpo() As Boolean
        Get
            Return Me._IsKumiaiKenpo
        End Get
        Set(ByVal value As Boolean)
            Me._IsKumiaiKenpo = value
        End Set
    End Property

    ''' <summary>
    ''' Fills every page of the report. State carried across pages: intLoopCnt is the next row of
    ''' printData.Tables(1) to print; intOutputCount counts the slots used; intPerPage (0 to 4) is
    ''' the slot on the current page. sftOut counts the slots visited on this page and ends the page
    ''' after five.
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        Dim intPerPage As Integer = 0 '1ページ内の出力位置
        Dim intLoopCnt As Integer = 0 '人数カウント

        Dim onePageflg As Boolean = False '1ページ出力したかの判定

        Dim intCreatePageCount As Integer = 0 '作成する必要のあるページ数
        Dim intOutputCount As Integer = 0
        Dim intPageIndex As Integer = 0

        Dim sftOut As Integer = 0

        Dim dateUtil As New DateUtil

        ' printData receives copies of info tables 0, 1 and 2 plus the office table. Indexes 0, 1
        ' and 2 in printData therefore match those of info.Data, and the office table can also be
        ' reached by name.
        printData.Tables.Add(info.Data.Tables(0).Copy)
        printData.Tables.Add(info.Data.Tables(1).Copy)
        printData.Tables.Add(info.Data.Tables(2).Copy)
        printData.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy)

        '社員マスタ・保険マスタと結合用データセット
        Dim NkyShainInfo As New NkyShainInfoData
        ' The employee and insurance tables are merged into typed datasets, so that the per-row
        ' Select results below can be cast to their typed row arrays.
        NkyShainInfo.Merge(info.Data.Tables("M_NkyShainInfo"))
        Dim NkyShainHoken As New NkyShainHokenData
        NkyShainHoken.Merge(info.Data.Tables("M_NkyShainHoken"))

        '総件数を取得
        Dim totalCount As Integer = info.Data.Tables(1).Rows.Count

        'レイヤー内容取得(カラー/モノクロ）
        Me.printColorFlg = ReportCommonInfo.Instance.Color
        'レイヤ名を設定
        Dim leiya As Integer

        ' leiya is the number of the first slot for the shared field names used later: 1 gives
        ' suffixes -01 to -05 on the colour form, and 6 gives -06 to -10 on the monochrome form.
        If Me.printColorFlg = True Then
            'カラー印刷
            leiya = 1
        Else
            'モノクロ印刷
            leiya = 6
        End If

        ' The cast fails with InvalidCastException if info.Customize is not a
        ' NkySanteiOutputCustomInfo.
        custInfo = DirectCast(info.Customize, NkySanteiOutputCustomInfo)

        '窓口コードの存在チェック
        Dim kenpoKbn As String = _
            NullReplace.NStr(info.Data.Tables(M_NkyHoken).Rows(0).Item("KenpoKbn"))
        ' kenpoKbn, read just above from the first row of the insurance table, needs that table to
        ' have at least one row. Together with jigyoshoPageFlg and komonsakiInfoFlg, it later
        ' decides whether the address block is printed.
        Dim jigyoshoPageFlg As Integer = 0      '事業所別(0:しない、1:する)
        jigyoshoPageFlg = custInfo.JigyoshoPageFlgValue
        Dim komonsakiInfoFlg As Integer = custInfo.komonsakiInfoFlgValue

        ' Page count in office mode: each office's rows are counted separately and rounded up to
        ' whole pages of five, so offices never share a page. For example, 7 rows in one office
        ' and 3 in the next give 2 + 1 = 3 pages.
        If jigyoshoPageFlg = 1 Then
            '事業所ページ有の場合
            Dim dt As DataTable = info.Data.Tables(T_NkyShahoSantei).Clone()
            Dim row As DataRow = dt.NewRow

            row = (info.Data.Tables(T_NkyShahoSantei).Rows(0))
            ' The first row always starts a new office group. This reads Rows(0), so the table
            ' must not be empty in office mode.
            dt.ImportRow(row)

            ' Walks neighbouring pairs (i, i + 1) and imports row i + 1 whenever its office code
            ' differs from the row before. dt therefore holds one row for each run of equal codes.
            ' Rows with codes A, A, B, B, B give dt = {A, B}.
            For i As Integer = 0 To totalCount - 2
                Dim nextColumnVal As String = NullReplace.NStr(info.Data.Tables(T_NkyShahoSantei).Rows(i).Item("JigyoshoCode"))
                Dim colmnVal As String = NullReplace.NStr(info.Data.Tables(T_NkyShahoSantei).Rows(i + 1).Item("JigyoshoCode"))

                If nextColumnVal.Equals(colmnVal) Then
                    Continue For
                Else
                    Dim row2 As DataRow = dt.NewRow
                    row2 = (info.Data.Tables(T_NkyShahoSantei).Rows(i + 1))
                    dt.ImportRow(row2)
                End If
            Next i

            Dim jigyoshoCount As Integer = dt.Rows.Count
            Dim lngRowCount As Integer = 0
            For i As Integer = 1 To jigyoshoCount
                Dim socialCode As String = dt.Rows(i - 1).Item("JigyoshoCode").ToString
                If Not (String.Empty.Equals(socialCode)) Then
                    ' Counts every row carrying this code across the whole table. The code is
                    ' placed into the filter without quotes, so it is compared as a value. An
                    ' empty code is matched with "is null" instead.
                    lngRowCount = info.Data.Tables(T_NkyShahoSantei).Select(" JigyoshoCode =" + socialCode).Length
                Else
                    lngRowCount = info.Data.Tables(T_NkyShahoSantei).Select(" JigyoshoCode is null").Length
                End If
                ' Rounds up to whole pages: 10 rows give 10 \ 5 = 2 pages, and 11 rows give 2 + 1
                ' = 3.
                If (lngRowCount Mod 5 = 0) Then
                    intCreatePageCount = intCreatePageCount + lngRowCount \ 5
                Else
                    intCreatePageCount = intCreatePageCount + lngRowCount \ 5 + 1
                End If
            Next i

        Else
            '事業所ページ無の場合
            If totalCount Mod 5 = 0 Then
                ' Without office breaks, the page count is simply the ceiling of totalCount / 5.
                ' For example, 12 rows give 2 + 1 = 3 pages.
                intCreatePageCount = totalCount \ 5
            Else
                intCreatePageCount = totalCount \ 5 + 1
            End If
        End If

        ' One pass per page. Rows are consumed across passes through intLoopCnt, so each pass
        ' continues where the previous page stopped.
        For pageCreateLoop As Integer = 0 To intCreatePageCount - 1

            Dim seiriCode As StructSeiriCode

            ' The Try/Finally makes sure every form that was opened gets closed, even when filling
            ' a slot throws.
            Try
                'ページ出力データがない場合は終端し改ページを行う
                onePageflg = False

                'フォーム定義体の読込
                Report.FormOpen(FORMNAME, True)
                ' Set only after FormOpen returns, so the Finally block calls FormClose only for a
                ' form that actually opened.
                onePageflg = True

                ' カラー/モノクロフォームのコントロール表示制御メソッド呼び出し
                Me.setReprotControlsVisible(Report, Me.printColorFlg)

                'カウンタを初期化
                sftOut = 0

                ' Fills at most five slots. The loop ends early when the rows run out or, in
                ' office mode, when the office code changes.
                Do

                    ' Once every row has been printed, the remaining slots on the page are left
                    ' blank.
                    If intLoopCnt = printData.Tables(1).Rows.Count Then
                        Exit Do
                    Else
                        intPageIndex = sftOut
                        ' In office mode the first slot of a page (intPageIndex 0) always takes
                        ' the next row. Each later slot compares its row's office code with the
                        ' previous row's code.
                        If jigyoshoPageFlg = 1 Then
                            '事業所ページ数を求める
                            If 0 < intPageIndex Then
                                Me.jigyoshoCode = NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JigyoshoCode"))
                                Dim jiOld As String = _
                                    NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt - 1).Item("JigyoshoCode"))
                                If Not Me.jigyoshoCode.Equals(jiOld) Then
                                    ' On an office change, the counter is reset and the page ends.
                                    ' The Finally block also sets intPerPage to 0, so the next
                                    ' office starts in slot 1 of a new page.
                                    intOutputCount = 0
                                    Exit Do
                                End If
                            End If
                        Else
                            ' Without office breaks, this stops the page once every counted row
                            ' has been used.
                            If intLoopCnt >= totalCount Then
                                Exit Do
                            End If
                        End If

                        '事務所IDと内部IDの取得
                        jimushoID = NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JimushoID"))
                        ' Both IDs must be set before NkyHokenRow and CmmKomonsakiInfoRow are read
                        ' below, because those properties filter on these fields.
                        naibuID = NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("NaibuID"))

                        '帳票対象者が持つ情報の取得（対象者毎に取得する事）
                        Dim NkyHokens As DataRow() = Me.NkyHokenRow

                        '顧問先情報も現在対象者に該当する情報を取得する
                        Dim CmmKomonsakiInfos As DataRow() = Me.CmmKomonsakiInfoRow

                        '社員マスタ、保険マスタの取得
                        Dim NkyShainInfoRow As NkyShainInfoData.M_NkyShainInfoRow() _
                            = DirectCast(NkyShainInfo.M_NkyShainInfo.Select(String.Format( _
                                        "KanriID = {0} AND StartYmd <= '{1}' AND '{1}' <= EndYmd" _
                                        , NullReplace.NInt(printData.Tables(T_NkyShahoSantei).Rows(intLoopCnt).Item("KanriID")) _
                                        , String.Format( _
                                        "{0}01", _
                                        NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(intLoopCnt).Item("TekiyoKaishiYm"))))) _
                                    , NkyShainInfoData.M_NkyShainInfoRow())

                        ' The employee and insurance history rows are chosen by KanriID and by the
                        ' first day of the row's start month. The month is written as yyyyMM01 and
                        ' compared as text against StartYmd and EndYmd, so "202009" gives
                        ' "20200901" and matches any row whose period covers that date.
                        Dim NkyShainHokenRow As NkyShainHokenData.M_NkyShainHokenRow() _
                            = DirectCast(NkyShainHoken.M_NkyShainHoken.Select(String.Format( _
                                        "KanriID = {0} AND StartYmd <= '{1}' AND '{1}' <= EndYmd" _
                                        , NullReplace.NInt(printData.Tables(T_NkyShahoSantei).Rows(intLoopCnt).Item("KanriID")) _
                                        , String.Format( _
                                        "{0}01", _
                                        NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(intLoopCnt).Item("TekiyoKaishiYm"))))) _
                                    , NkyShainHokenData.M_NkyShainHokenRow())

                        ' Reference codes are written only when the person has insurance header
                        ' rows. In office mode the row's own office code picks the codes;
                        ' otherwise office 0 is used.
                        If NkyHokens.Length > 0 Then
                            If jigyoshoPageFlg = 1 Then
                                seiriCode = Me.GetSeiriCode(NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(intLoopCnt).Item("JigyoshoCode")))
                            Else
                                seiriCode = Me.GetSeiriCode(String.Empty)
                            End If

                            '届出事業所整理記号
                            Dim tmpColumnName As String = ""
                            ' The colour and monochrome forms name the same two reference-code
                            ' fields differently: 1 and 2 on the colour form, 3 and 4 on the
                            ' monochrome form.
                            If Me.printColorFlg = True Then
                                tmpColumnName = "KenpoSeiriCode" + (1).ToString
                                Report.Text(tmpColumnName, seiriCode.SeiriCode1)
                                tmpColumnName = "KenpoSeiriCode" + (2).ToString
                                Report.Text(tmpColumnName, seiriCode.SeiriCode2)
                            Else
                                tmpColumnName = "KenpoSeiriCode" + (3).ToString
                                Report.Text(tmpColumnName, seiriCode.SeiriCode1)
                                tmpColumnName = "KenpoSeiriCode" + (4).ToString
                                Report.Text(tmpColumnName, seiriCode.SeiriCode2)
                            End If
                        End If

                        ' The colour form numbers the per-person fields -01 to -05 by joining "-0"
                        ' with intPerPage + 1. The monochrome branch below uses -06 to -10
                        ' instead.
                        If Me.printColorFlg = True Then
                            ' カラー印刷の場合
                            'レイヤ名を設定
                            Report.LayerSet(LEIYA_COLOR)
                            '固定項目の出力
                            Report.Text("KenpoCode-0" & NullReplace.NStr(intPerPage + 1), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("KenpoCode")))

                            '氏名
                            Report.Text("ShainName-0" & NullReplace.NStr(intPerPage + 1), _
                                                 NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShainName")))

                            '従前 健保標準報酬月額
                            If NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKenpoHoushu")) = "0" Then
                                ' A stored value of "0" leaves the field blank. Any other value is
                                ' shown in thousands using integer division, so 280000 prints as
                                ' "280".
                                Report.Text("JyuzenKenpoHoushu-0" & NullReplace.NStr(intPerPage + 1), "")
                            Else
                                Report.Text("JyuzenKenpoHoushu-0" & NullReplace.NStr(intPerPage + 1), _
                                                Format(NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKenpoHoushu")) \ 1000, "#,##0"))
                            End If

                            '従前 厚年標準報酬月額
                            If NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKounenHoushu")) = "0" Then
                                Report.Text("JyuzenKounenHoushu-0" & NullReplace.NStr(intPerPage + 1), "")
                            Else
                                Report.Text("JyuzenKounenHoushu-0" & NullReplace.NStr(intPerPage + 1), _
                                                Format(NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKounenHoushu")) \ 1000, "#,##0"))
                            End If

                            ' "000000" and DBNull both mean there is no previous revision month.
                            ' The stored value is a six-character yyyyMM string.
                            If NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKaiteiTsuki")) <> "000000" _
                                 AndAlso IsDBNull(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKaiteiTsuki")) = False Then

                                Dim buf As Date
                                Dim bufYear As String

                                ' The value is turned into the first day of its month: "201909"
                                ' becomes "2019/09/01" before CDate parses it.
                                buf = CDate(NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKaiteiTsuki")).Insert(4, "/") & "/01")

                                ' The era name comes from the "g" format, and the era year and
                                ' month from ToJapaneseEra on the same date.
                                Report.Text("JyuzenKaiteiGengo-" & String.Format("{0:00}", (intPerPage + 1)), _
                                            NkyReportCommon.CreateDateStringYmd(buf, "g", False))
                                bufYear = dateUtil.ToJapaneseEra(buf).Year.ToString
                                ' The first year of an era is printed as "元" rather than "1".
                                If bufYear = "1" Then
                                    bufYear = "元"
                                End If
                                Report.Text("JyuzenKaiteiNen-" & String.Format("{0:00}", (intPerPage + 1)), _
                                              bufYear)
                                Report.Text("JyuzenKaiteiTsuki-0" & NullReplace.NStr(intPerPage + 1), _
                                                dateUtil.ToJapaneseEra(buf).Month)
                            End If
                            '支払基礎日数開始月
                            Report.Text("ShiharaiKisoTsuki1-0" & NullReplace.NStr(intPerPage + 1), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoTsuki1")))
                            Report.Text("ShiharaiKisoNissu1-0" & NullReplace.NStr(intPerPage + 1), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoNissu1")))
                            '支払基礎日数終了月
                            Report.Text("ShiharaiKisoTsuki2-0" & NullReplace.NStr(intPerPage + 1), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoTsuki2")))
                            Report.Text("ShiharaiKisoNissu2-0" & NullReplace.NStr(intPerPage + 1), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoNissu2")))
                            'その他期間
                            Report.Text("ShiharaiKisoTsuki3-0" & NullReplace.NStr(intPerPage + 1), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoTsuki3")))
                            Report.Text("ShiharaiKisoNissu3-0" & NullReplace.NStr(intPerPage + 1), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoNissu3")))
                            '支払基礎日数 金銭
                            Report.Text("KinsenShiharai1-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("KinsenShiharai1"))))
                            Report.Text("KinsenShiharai2-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("KinsenShiharai2"))))
                            Report.Text("KinsenShiharai3-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("KinsenShiharai3"))))
                            '支払基礎日数 現物
                            Report.Text("GenbutsuShiharai1-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("GenbutsuShiharai1"))))
                            Report.Text("GenbutsuShiharai2-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("GenbutsuShiharai2"))))
                            Report.Text("GenbutsuShiharai3-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("GenbutsuShiharai3"))))
                            '支払基礎日数 合計
                            Report.Text("ShiharaiGokei1-0" & NullReplace.NStr(intPerPage + 1), _
                                             SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiGakuKei1"))))
                            ' Totals use FORMAT_2, which has one more digit place than FORMAT_1.
                            ' Both formats insert commas and print zero as "0".
                            Report.Text("ShiharaiGokei2-0" & NullReplace.NStr(intPerPage + 1), _
                                             SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiGakuKei2"))))
                            Report.Text("ShiharaiGokei3-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiGakuKei3"))))
                            '保証部分 (2段目)
                            Report.Text("HosyuGetsugakuGoukei-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShikyuGoukei"))))
                            '適用開始年月
                            If DBNull.Value Is printData.Tables(1).Rows(intLoopCnt).Item("TekiyoKaishiYm") = False Then
                                Dim buf As Date

                                ' DateFormat turns the yyyyMM value into "yyyy/MM/01" so that
                                ' CDate can parse it. The era and era year are then written to
                                ' separate fields.
                                buf = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("TekiyoKaishiYm"))))
                                Report.Text("TekiyoKaishiYmEra-" & String.Format("{0:00}", (intPerPage + 1)), _
                                            NkyReportCommon.CreateDateStringYmd(buf, "g", False))
                                Report.Text("TekiyoKaishiYmYear-" & String.Format("{0:00}", (intPerPage + 1)), _
                                            NkyReportCommon.CreateDateStringYmd(buf, "y", False))
                            End If

                            '支払基礎日数 算定基礎届に表示されている平成20年度の平均報酬月額
                            Report.Text("ShikyuHeikin-0" & NullReplace.NStr(intPerPage + 1), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShikyuHeikin"))))

                            '算定月額、改定年月を分離
                            If NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("ShuseiHeikin")) <> 0 Then
                                ' The corrected average and the retroactive payment are written
                                ' only when they are non-zero, so a zero leaves the field blank
                                ' rather than showing "0".
                                Report.Text("ShuseiHeikin-0" & NullReplace.NStr(intPerPage + 1), _
                                         SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShuseiHeikin"))))
                            End If

                            If NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("SokyuShiharai")) <> 0 Then
                                Report.Text("SokyuShiharai-0" & NullReplace.NStr(intPerPage + 1), _
                                                SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("SokyuShiharai"))))
                            End If
                            If DBNull.Value Is printData.Tables(1).Rows(intLoopCnt).Item("ShokoukyuYm") = False Then
                                Dim buf As JapaneseEra

                                ' Only the month of the pay-change year-month is printed.
                                buf = dateUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShokoukyuYm")))))
                                Report.Text("ShokoukyuYmMonth-0" & NullReplace.NStr(intPerPage + 1), _
                                                buf.Month.ToString)
                            End If

                            '提出日（提出年月日） 
                            Dim tesyutsuYear As String  '提出年
                            tesyutsuYear = custInfo.TeishutsuBiYear
                            ' The submission date comes from the output conditions, not from the
                            ' row. It is rewritten on every slot, but the fields have no slot
                            ' suffix, so every slot writes the same values.
                            If custInfo.TeishutsuBiYear = "1" Then
                                tesyutsuYear = "元"
                            End If

                            ' Colour-form submission fields have no suffix. The monochrome form
                            ' uses the same names with a trailing "1".
                            Report.Text("TesyutsuEra", custInfo.TeishutsuBiEra)
                            Report.Text("TesyutsuYear", tesyutsuYear)
                            Report.Text("TesyutsuMonth", custInfo.TeishutsuBiMonth)
                            Report.Text("TesyutsuDay", custInfo.TeishutsuBiDay)

                            '顧問先情報を追加 Start
                            If 0 < CmmKomonsakiInfos.Length Then
                                ' The client name is printed whenever a matching row exists. The
                                ' rest of the block depends on the condition below.
                                Report.Text("KomonsakiName", NullReplace.NStr(CmmKomonsakiInfos(0).Item("KomonsakiName")))
                                ' Or does not short-circuit, but the result is the same: the
                                ' address, postal code and phone are skipped only when kenpoKbn is
                                ' "0", office mode is on, komonsakiInfoFlg is 0 and the row has an
                                ' office code. Changing any one of these prints them.
                                If Not (kenpoKbn = "0") Or Not (jigyoshoPageFlg = 1) Or Not (komonsakiInfoFlg = 0) Or (NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(intLoopCnt).Item("JigyoshoCode")) = "") Then
                                    Report.Text("ZipCodeZenhan", GetZipCode(NullReplace.NStr(CmmKomonsakiInfos(0).Item("ZipCode")), True))
                                    Report.Text("ZipCodeGohan", GetZipCode(NullReplace.NStr(CmmKomonsakiInfos(0).Item("ZipCode")), False))
                                    Report.Text("Address1", NullReplace.NStr(CmmKomonsakiInfos(0).Item("Address1")))
                                    Report.Text("Address2", NullReplace.NStr(CmmKomonsakiInfos(0).Item("Address2")))
                                    ' The representative's name is added only when the output
                                    ' conditions set komonsakiInfoFlgValue to 1.
                                    If "1".Equals(NullReplace.NStr(custInfo.komonsakiInfoFlgValue)) Then
                                        Report.Text("DaihyoshaName", NullReplace.NStr(CmmKomonsakiInfos(0).Item("DaihyoshaName")))
                                    End If
                                    ' The phone number stored in Tel1 is split at hyphens into
                                    ' three fields. Parts that are missing print as empty strings.
                                    Report.Text("Tel1", GetTelNo(NullReplace.NStr(CmmKomonsakiInfos(0).Item("Tel1")), 1))
                                    Report.Text("Tel2", GetTelNo(NullReplace.NStr(CmmKomonsakiInfos(0).Item("Tel1")), 2))
                                    Report.Text("Tel3", GetTelNo(NullReplace.NStr(CmmKomonsakiInfos(0).Item("Tel1")), 3))
                                End If
                            End If
                            '顧問先情報を追加 End

                        Else
                            'レイヤ名を設定
                            Report.LayerSet(NkySanteiKisoTodokeMyNumberEdit.LEIYA)
                            '固定項目の出力
                            Report.Text("KenpoCode-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                        NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("KenpoCode")))

                            '氏名
                            Report.Text("ShainName-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                        NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShainName")))
                            '従前 健保標準報酬月額
                            If NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKenpoHoushu")) = "0" Then
                                ' Monochrome slot suffixes are intPerPage + 6, padded to two
                                ' digits, so slots 0 to 4 map to -06 to -10. Otherwise this branch
                                ' follows the colour branch field for field.
                                Report.Text("JyuzenKenpoHoushu-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), "")
                            Else
                                Report.Text("JyuzenKenpoHoushu-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                    Format(NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKenpoHoushu")) \ 1000, "#,##0"))
                            End If

                            '従前 厚年標準報酬月額
                            If NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKounenHoushu")) = "0" Then
                                Report.Text("JyuzenKounenHoushu-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), "")
                            Else
                                Report.Text("JyuzenKounenHoushu-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                    Format(NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKounenHoushu")) \ 1000, "#,##0"))
                            End If

                            If NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKaiteiTsuki")) <> "000000" _
                                AndAlso IsDBNull(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKaiteiTsuki")) = False Then
                                Dim buf As Date
                                Dim bufYear As String

                                buf = CDate(NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("JyuzenKaiteiTsuki")).Insert(4, "/") & "/01")

                                Report.Text("JyuzenKaiteiGengo-" & String.Format("{0:00}", (intPerPage + 6)), _
                                            NkyReportCommon.CreateDateStringYmd(buf, "g", False))
                                bufYear = dateUtil.ToJapaneseEra(buf).Year.ToString
                                If bufYear = "1" Then
                                    bufYear = "元"
                                End If
                                Report.Text("JyuzenKaiteiNen-" & String.Format("{0:00}", (intPerPage + 6)), _
                                            bufYear)
                                Report.Text("JyuzenKaiteiTsuki-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            dateUtil.ToJapaneseEra(buf).Month)
                            End If
                            '支払基礎日数開始月
                            Report.Text("ShiharaiKisoTsuki1-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                        NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoTsuki1")))
                            Report.Text("ShiharaiKisoNissu1-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                        NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoNissu1")))
                            '支払基礎日数終了月
                            Report.Text("ShiharaiKisoTsuki2-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoTsuki2")))
                            Report.Text("ShiharaiKisoNissu2-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoNissu2")))
                            'その他期間
                            Report.Text("ShiharaiKisoTsuki3-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoTsuki3")))
                            Report.Text("ShiharaiKisoNissu3-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiKisoNissu3")))
                            '支払基礎日数 金銭
                            Report.Text("KinsenShiharai1-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("KinsenShiharai1"))))
                            Report.Text("KinsenShiharai2-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("KinsenShiharai2"))))
                            Report.Text("KinsenShiharai3-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("KinsenShiharai3"))))
                            '支払基礎日数 現物
                            Report.Text("GenbutsuShiharai1-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("GenbutsuShiharai1"))))
                            Report.Text("GenbutsuShiharai2-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("GenbutsuShiharai2"))))
                            Report.Text("GenbutsuShiharai3-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("GenbutsuShiharai3"))))
                            '支払基礎日数 合計
                            Report.Text("ShiharaiGokei1-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                             SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiGakuKei1"))))
                            Report.Text("ShiharaiGokei2-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                             SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiGakuKei2"))))
                            Report.Text("ShiharaiGokei3-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShiharaiGakuKei3"))))
                            '保証部分 (2段目)
                            Report.Text("HosyuGetsugakuGoukei-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShikyuGoukei"))))
                            '適用開始年月
                            If DBNull.Value Is printData.Tables(1).Rows(intLoopCnt).Item("TekiyoKaishiYm") = False Then
                                Dim buf As Date

                                buf = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("TekiyoKaishiYm"))))
                                Report.Text("TekiyoKaishiYmEra-" & String.Format("{0:00}", (intPerPage + 6)), _
                                            NkyReportCommon.CreateDateStringYmd(buf, "g", False))
                                Report.Text("TekiyoKaishiYmYear-" & String.Format("{0:00}", (intPerPage + 6)), _
                                            NkyReportCommon.CreateDateStringYmd(buf, "y", False))
                            End If

                            '支払基礎日数 算定基礎届に表示されている平成20年度の平均報酬月額
                            Report.Text("ShikyuHeikin-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShikyuHeikin"))))

                            '算定月額、改定年月を分離
                            If NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("ShuseiHeikin")) <> 0 Then
                                Report.Text("ShuseiHeikin-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                         SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("ShuseiHeikin"))))
                            End If

                            If NullReplace.NInt(printData.Tables(1).Rows(intLoopCnt).Item("SokyuShiharai")) <> 0 Then
                                Report.Text("SokyuShiharai-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                                SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(intLoopCnt).Item("SokyuShiharai"))))
                            End If
                            If DBNull.Value Is printData.Tables(1).Rows(intLoopCnt).Item("ShokoukyuYm") = False Then
                                Dim buf As JapaneseEra

                                buf = dateUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShokoukyuYm")))))
                                Report.Text("ShokoukyuYmMonth-" & NullReplace.NStr(intPerPage + 6).ToString.PadLeft(2, "0"c), _
                                            buf.Month.ToString)
                            End If

                            '提出日（提出年月日） 
                            Dim tesyutsuYear As String  '提出年
                            ' Same submission date as the colour branch, written to the monochrome
                            ' form's "1"-suffixed fields.
                            Report.Text("TesyutsuEra1", custInfo.TeishutsuBiEra)
                            tesyutsuYear = custInfo.TeishutsuBiYear
                            If custInfo.TeishutsuBiYear = "1" Then
                                tesyutsuYear = "元"
                            End If
                            Report.Text("TesyutsuYear1", tesyutsuYear)
                            Report.Text("TesyutsuMonth1", custInfo.TeishutsuBiMonth)
                            Report.Text("TesyutsuDay1", custInfo.TeishutsuBiDay)

                            '顧問先情報を追加 Start
                            If 0 < CmmKomonsakiInfos.Length Then
                                Report.Text("KomonsakiName1", NullReplace.NStr(CmmKomonsakiInfos(0).Item("KomonsakiName")))
                                ' Same print condition as in the colour branch.
                                If Not (kenpoKbn = "0") Or Not (jigyoshoPageFlg = 1) Or Not (komonsakiInfoFlg = 0) Or (NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(intLoopCnt).Item("JigyoshoCode")) = "") Then
                                    Report.Text("ZipCodeZenhan1", GetZipCode(NullReplace.NStr(CmmKomonsakiInfos(0).Item("ZipCode")), True))
                                    Report.Text("ZipCodeGohan1", GetZipCode(NullReplace.NStr(CmmKomonsakiInfos(0).Item("ZipCode")), False))
                                    ' The monochrome form names the two address lines Address3 and
                                    ' Address4, and the phone parts Tel4 to Tel6.
                                    Report.Text("Address3", NullReplace.NStr(CmmKomonsakiInfos(0).Item("Address1")))
                                    Report.Text("Address4", NullReplace.NStr(CmmKomonsakiInfos(0).Item("Address2")))
                                    If "1".Equals(NullReplace.NStr(custInfo.komonsakiInfoFlgValue)) Then
                                        Report.Text("DaihyoshaName1", NullReplace.NStr(CmmKomonsakiInfos(0).Item("DaihyoshaName")))
                                    End If
                                    Report.Text("Tel4", GetTelNo(NullReplace.NStr(CmmKomonsakiInfos(0).Item("Tel1")), 1))
                                    Report.Text("Tel5", GetTelNo(NullReplace.NStr(CmmKomonsakiInfos(0).Item("Tel1")), 2))
                                    Report.Text("Tel6", GetTelNo(NullReplace.NStr(CmmKomonsakiInfos(0).Item("Tel1")), 3))
                                End If
                            End If
                            '顧問先情報を追加 End
                        End If

                        ' From here on, both forms share one suffix rule, leiya + intPerPage,
                        ' formatted as two digits. For example, colour slot 2 gives "-03" and
                        ' monochrome slot 4 gives "-10".
                        If DBNull.Value Is printData.Tables(1).Rows(intLoopCnt).Item("Birthday") = False Then
                            Report.Text(String.Format("Birthday-{0:00}", (leiya + intPerPage)) _
                                        , NkyReportCommon.GetBirthDayString(CDate(printData.Tables(1).Rows(intLoopCnt).Item("Birthday"))))
                        End If

                        ' マイナンバー対応 Start ------------
                        If 0 < NkyShainHokenRow.Length Then
                            ' Written only when an insurance history row covers the start month.
                            ' The first matching row is used.
                            Report.Text(String.Format("SokyuShiharaiMonth-{0:00}", (leiya + intPerPage)), Strings.RSetFormat(NkyShainHokenRow(0).SanteiSokyuMonth, "##", 2))
                        End If

                        Dim shokyukokyu As String
                        Dim visbleShokyu As Boolean
                        Dim visbleKokyu As Boolean

                        shokyukokyu = _
                            NullReplace.NStr(printData.Tables(1).Rows(intLoopCnt).Item("ShokoukyuKbn"))
                        visbleShokyu = False
                        visbleKokyu = False
                        ' "1" shows the pay-rise mark and "2" the pay-cut mark. Any other value,
                        ' including empty, hides both.
                        If "1".Equals(shokyukokyu) Then
                            visbleShokyu = True
                        ElseIf "2".Equals(shokyukokyu) Then
                            visbleKokyu = True
                        End If

                        Report.Visible(String.Format("Shokyu-{0:00}", (leiya + intPerPage)), visbleShokyu)
                        Report.Visible(String.Format("Kokyu-{0:00}", (leiya + intPerPage)), visbleKokyu)
                        ' Everything in this block needs an employee history row for the start
                        ' month. Without one, the short-time mark keeps the hidden state set by
                        ' setReprotControlsVisible.
                        If 0 < NkyShainInfoRow.Length Then
                            ' マイナンバー出力処理
                            If Not Me.IsKumiaiKenpo AndAlso 0 < NkyShainHokenRow.Length AndAlso _
                                NkyShainHokenRow(0).SanteiAge70 = True Then

                                ' With MyNumberKbn 0, the two pension code parts are joined and
                                ' printed. With any other value, the number held in MyNumberList
                                ' under the employee's ShainMyNumberID is printed. When no such
                                ' entry exists, or it is empty, the joined pension codes are
                                ' printed instead.
                                Select Case custInfo.MyNumberKbn
                                    Case 0
                                        If 0 < NkyShainHokenRow.Length Then
                                            Report.Text(String.Format("MyNumber-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).KounenCode1.ToString + NkyShainHokenRow(0).KounenCode2.ToString)
                                        End If
                                    Case Else
                                        ' The key is checked before Item is read, because reading
                                        ' a missing key from a dictionary throws.
                                        If custInfo.MyNumberList.ContainsKey(NkyShainInfoRow(0).ShainMyNumberID) AndAlso Not String.Empty.Equals(custInfo.MyNumberList.Item(NkyShainInfoRow(0).ShainMyNumberID)) Then
                                            Report.Text(String.Format("MyNumber-{0:00}", (leiya + intPerPage)), custInfo.MyNumberList.Item(NkyShainInfoRow(0).ShainMyNumberID))
                                        Else
                                            If 0 < NkyShainHokenRow.Length Then
                                                Report.Text(String.Format("MyNumber-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).KounenCode1.ToString + NkyShainHokenRow(0).KounenCode2.ToString)
                                            End If
                                        End If
                                End Select
                            End If
                            ' Unlike the marks below, this visibility comes from the employee
                            ' history row, not from the insurance row.
                            Report.Visible(String.Format("SanteiShortTime-{0:00}", (leiya + intPerPage)), NkyShainInfoRow(0).ShortTimeWorkKbn)
                        End If

                        If 0 < NkyShainHokenRow.Length Then
                            ' Each flag on the first insurance history row shows or hides its own
                            ' mark for this slot. The marks were all hidden when the page opened.
                            Report.Visible(String.Format("SanteiAge70-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiAge70)
                            If NkyShainHokenRow(0).SanteiAge70 = True Then
                                Report.Text(String.Format("SanteiSanteiMonth-{0:00}", (leiya + intPerPage)), Strings.RSetFormat(NkyShainHokenRow(0).SanteiSanteiMonth, "##", 2))
                                ' A calculation month of 5 also fills the second month field with
                                ' " 6".
                                If NkyShainHokenRow(0).SanteiSanteiMonth = 5 Then
                                    Report.Text(String.Format("SanteiSanteiMonth2-{0:00}", (leiya + intPerPage)), " 6")
                                End If
                            End If
                            Report.Visible(String.Format("SanteiMoreThanTwo-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiMoreThanTwo)
                            Report.Visible(String.Format("SanteiGeppenYotei-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiGeppenYotei)
                            Report.Visible(String.Format("SanteiNyusha-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiNyusha)
                            Report.Visible(String.Format("SanteiKyuka-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiKyuka)
                            Report.Visible(String.Format("SanteiNenkan-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiNenkan)
                            Report.Visible(String.Format("SanteiPartTime-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiPartTime)
                            Report.Visible(String.Format("SanteiSonota-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiSonota)
                            Report.Text(String.Format("SanteiSonotaComment-{0:00}", (leiya + intPerPage)), NkyShainHokenRow(0).SanteiSonotaComment)
                        End If

                        ' マイナンバー対応 End   ------------

                        '読込インデックスをインクリメント
                        intLoopCnt += 1
                    End If
                    'カウンターを加算
                    intOutputCount = intOutputCount + 1
                    ' Slot position wraps every five rows: after the fifth slot, intOutputCount 5
                    ' Mod 5 gives 0 for the next page.
                    intPerPage = intOutputCount Mod 5

                    sftOut = sftOut + 1

                    ' sftOut counts slots on this page, including empty ones, so a page ends after
                    ' at most five.
                    If sftOut > 4 Then
                        Exit Do
                    End If
                Loop
            Finally
                ' The reset keeps the next page starting from slot 1, even when the page ended on
                ' an office change before all five slots were used.
                If onePageflg = True Then
                    intPerPage = 0
                    Report.FormClose()
                End If
            End Try
        Next

        'データセットを破棄
        printData.Dispose()

    End Sub

    ''' <summary>
    ''' カラー/モノクロフォーム用コントロール表示制御メソッド
    ''' </summary>
    ''' <param name="flag">印刷色フラグ(True:カラー/False:モノクロ)</param>
    ''' <remarks>カラー/モノクロフォームにてコントロールタイプが異なるコントロールに対して動的に表示制御</remarks>
    Private Sub setReprotControlsVisible(ByVal report As EngineBase, ByVal flag As Boolean)

        '------------------------------
        'モノクロ/カラーフォームコントロール制御 Start
        '______________________________
        Dim leiya As Integer = 6
        ' The slot range is chosen from the printColorFlg field, not from the flag argument, so
        ' OutputEdit must set printColorFlg before calling this method.
        If Me.printColorFlg = True Then
            leiya = 1
        End If
        ' Hides every tick-box mark in all five slots of the newly opened page, so slots that get
        ' no row show none. Each filled slot then sets its own marks from the data.
        For i As Integer = 0 To 4
            report.Visible(String.Format("Shokyu-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("Kokyu-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiAge70-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiMoreThanTwo-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiGeppenYotei-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiNyusha-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiKyuka-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiNenkan-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiPartTime-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiShortTime-{0:00}", (leiya + i)), False)
            report.Visible(String.Format("SanteiSonota-{0:00}", (leiya + i)), False)
        Next i
        '------------------------------
        'モノクロ/カラーフォームコントロール制御 End
        '______________________________

    End Sub

    ''' <summary>
    ''' 出力フォーマット定数定義
    ''' </summary>
    ''' <param name="dataFormat">適用フォーマット</param>
    ''' <param name="param">対象数値</param>
    ''' <returns>変換後データ</returns>
    Private Function SetDataFormat(ByVal dataFormat As String, ByVal param As Decimal) As String
        ' Formats with the Visual Basic Format function. With FORMAT_1, 1234567 becomes
        ' "1,234,567" and 0 becomes "0", because the last place in the pattern is a 0.
        Dim retVal As String = String.Empty

        If String.Empty.Equals(param) Then
            Return retVal
        End If
        retVal = Format(param, dataFormat)

        Return retVal
    End Function

    ''' <summary>
    ''' 年月から年／月を取得する
    ''' </summary>
    ''' <param name="param">取得元年月</param>
    ''' <param name="index">1:年、2:月</param>
    ''' <returns>在取り出し文字列</returns>
    Private Function GetYearMonth(ByVal param As String, ByVal index As Integer) As String

        ' Takes a year-month string and returns either its first four characters (index 1) or the
        ' next two (index 2). Any other index returns an empty string, as does an empty input.
        Dim retVal As String = String.Empty

        If String.Empty.Equals(param) Then
            Return retVal
        End If

        ' A ten-character value such as "2020/09/01" loses its slashes and becomes "20200901", so
        ' the same Substring positions work for both input shapes.
        If 10 = param.Length Then
            param = param.Replace(SLASH, String.Empty)
        End If

        ' Inputs shorter than the positions read make Substring throw ArgumentOutOfRangeException.
        ' Index 2 needs at least six characters.
        Select Case index
            Case 1
                retVal = param.Substring(0, 4)
            Case 2
                retVal = param.Substring(4, 2)
        End Select

        Return retVal
    End Function

    ''' <summary>
    ''' "年月"の切り取りと"日"の固定追加
    ''' </summary>
    ''' <param name="param">対象文字列（例：000000）</param>
    ''' <returns>稼働後文字列（例：0000/00/01)</returns>
    Private Function DateFormat(ByVal param As String) As String
        Dim retVal As String = String.Empty

        ' "202009" becomes "2020/09/01". The input needs at least six characters, otherwise
        ' Substring throws, and anything after the sixth character is ignored.
        retVal = param.Substring(0, 4) & SLASH & param.Substring(4, 2) & "/01"

        Return retVal
    End Function


    '顧問先情報を追加 Start

    ''' <summary>
    ''' 郵便番号を前半と後半で取得する
    ''' </summary>
    ''' <param name="param">郵便番号(-を含む)</param>
    ''' <param name="flag">true:前半,false:後半</param>
    ''' <returns>前半/後半情報</returns>
    Private Function GetZipCode(ByVal param As String, ByVal flag As Boolean) As String

        ' Splits a postal code at the half-width hyphen. flag True returns the part before it, and
        ' False the part after it.
        Const CSTR_HAIFUN As String = "-"
        Dim retVal As String = String.Empty
        Dim bufs(2) As String

        If String.Empty.Equals(param) Then
            Return retVal
        End If

        ' Split always returns at least one element, so bufs(0) is safe. Without a hyphen, the
        ' first half is the whole string and the second half is empty.
        bufs = param.Split(CSTR_HAIFUN)
        If flag = True Then
            retVal = bufs(0)
        Else
            ' Only the second element is returned, so any text after a second hyphen is dropped.
            If 1 < bufs.Length Then
                retVal = bufs(1)
            Else
                retVal = String.Empty
            End If
        End If

        Return retVal

    End Function

    ''' <summary>
    ''' 電話番号を3個に分けて取得する
    ''' </summary>
    ''' <param name="param">電話番号（-を含む）</param>
    ''' <param name="type">1:前、2:真ん中、3:後</param>
    ''' <returns>電話番号の一部</returns>
    ''' <remarks>1:前、2:真ん中、3:後分を取得する</remarks>
    Private Function GetTelNo(ByVal param As String, ByVal type As Integer) As String
        ' Splits a phone number at half-width hyphens and returns part 1, 2 or 3. Empty input, a
        ' missing part or a type outside 1 to 3 return an empty string.
        Dim retVal As String = String.Empty
        Dim bufs(3) As String

        Const CSTR_HAIFUN As String = "-"

        If String.Empty.Equals(param) Then
            Return retVal
        End If

        ' Only the first three parts are ever read, so a fourth part after another hyphen is
        ' ignored.
        bufs = param.Split(CSTR_HAIFUN)
        Select Case type
            Case 1
                retVal = bufs(0)
            Case 2
                If 2 <= bufs.Length Then
                    retVal = bufs(1)
                End If
            Case 3
                If 3 <= bufs.Length Then
                    retVal = bufs(2)
                End If
        End Select

        Return retVal
    End Function

    '顧問先情報を追加 End

    ''' <summary>
    ''' 整理記号取得処理
    ''' </summary>
    ''' <param name="JigyoshoCode"></param>
    ''' <remarks>
    ''' 戻り値整理記号1、記号2、記号12を組成した3つの増える
    ''' </remarks>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode
        ' Chooses the reference codes for an office. Office 0 in the insurance table supplies the
        ' enrolment flags and the default codes. A known office replaces only the health insurance
        ' codes with its own. The health insurance codes are used when enrolled; otherwise the
        ' pension codes are used when enrolled.
        Dim JigyoshoID As String = "0"

        Dim GetKenpoKanyuKbnOld As Boolean
        Dim GetKenpoSeiriCodeFirstOld As String
        Dim GetKenpoSeiriCodeSecondOld As String

        Dim GetKounenKanyuKbnOld As Boolean
        Dim GetKounenSeiriCodeFirstOld As String
        Dim GetKounenSeiriCodeSecondOld As String

        Dim rowsNkyJigyosho As DataRow()
        Dim rowsNkyHoken() As DataRow

        Dim res As StructSeiriCode

        ' The office code is turned into a JigyoshoID through the office table. An empty or
        ' unknown code leaves "0", so the office-0 defaults apply.
        If Not (JigyoshoCode.Equals(String.Empty)) Then
            rowsNkyJigyosho = printData.Tables(M_NkyJigyosho).Select(" JigyoshoCode = " + JigyoshoCode)
            If rowsNkyJigyosho.Length > 0 Then
                JigyoshoID = NullReplace.NStr(rowsNkyJigyosho(0).Item("JigyoshoID"))
            End If
        End If

        '事業所0の取得
        rowsNkyHoken = printData.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")
        ' When no office-0 row exists, res is returned with every field Nothing, and nothing is
        ' looked up for the office.
        If rowsNkyHoken.Length > 0 Then
            GetKenpoKanyuKbnOld = NullReplace.NBool(rowsNkyHoken(0).Item("KenpoKanyuKbn"))
            GetKenpoSeiriCodeFirstOld = NullReplace.NStr(rowsNkyHoken(0).Item("KenpoSeiriCode1"))
            GetKenpoSeiriCodeSecondOld = NullReplace.NStr(rowsNkyHoken(0).Item("KenpoSeiriCode2"))
            GetKounenKanyuKbnOld = NullReplace.NBool(rowsNkyHoken(0).Item("KounenKanyuKbn"))
            GetKounenSeiriCodeFirstOld = NullReplace.NStr(rowsNkyHoken(0).Item("KounenSeiriCode1"))
            GetKounenSeiriCodeSecondOld = NullReplace.NStr(rowsNkyHoken(0).Item("KounenSeiriCode2"))

            ' The override applies only to the health insurance codes. The pension codes and both
            ' enrolment flags always come from office 0.
            If Not (JigyoshoID.Equals("0")) Then
                rowsNkyHoken = printData.Tables(M_NkyHoken).Select(" JigyoshoID = " + JigyoshoID)

                If rowsNkyHoken.Length > 0 Then
                    GetKenpoSeiriCodeFirstOld = NullReplace.NStr(rowsNkyHoken(0).Item("KenpoSeiriCode1"))
                    GetKenpoSeiriCodeSecondOld = NullReplace.NStr(rowsNkyHoken(0).Item("KenpoSeiriCode2"))
                End If
            End If

            ' Health insurance enrolment takes precedence. The pension codes are considered only
            ' when health insurance is not enrolled. When neither is enrolled, the fields stay
            ' Nothing.
            If GetKenpoKanyuKbnOld Then
                If Not (GetKenpoSeiriCodeFirstOld.Equals(String.Empty)) OrElse Not (GetKenpoSeiriCodeSecondOld.Equals(String.Empty)) Then
                    Dim buf As String
                    ' The dash is placed only when both parts are non-empty. "AB" and "12" combine
                    ' as "AB－12", while "AB" with an empty second part stays "AB".
                    If GetKenpoSeiriCodeFirstOld.Equals(String.Empty) OrElse GetKenpoSeiriCodeSecondOld.Equals(String.Empty) Then
                        buf = String.Empty
                    Else
                        buf = HAIFUN
                    End If

                    res.SeiriCode = GetKenpoSeiriCodeFirstOld _
                                    + buf _
                                    + GetKenpoSeiriCodeSecondOld

                    res.SeiriCode1 = GetKenpoSeiriCodeFirstOld
                    res.SeiriCode2 = GetKenpoSeiriCodeSecondOld
                Else
                    res.SeiriCode = String.Empty
                    res.SeiriCode1 = String.Empty
                    res.SeiriCode2 = String.Empty
                End If
            ElseIf GetKounenKanyuKbnOld Then
                ' Same joining rule as for health insurance, applied to the pension codes.
                If Not (GetKounenSeiriCodeFirstOld.Equals(String.Empty)) OrElse Not (GetKounenSeiriCodeSecondOld.Equals(String.Empty)) Then
                    Dim buf As String
                    If GetKounenSeiriCodeFirstOld.Equals(String.Empty) OrElse GetKounenSeiriCodeSecondOld.Equals(String.Empty) Then
                        buf = String.Empty
                    Else
                        buf = HAIFUN
                    End If

                    res.SeiriCode = GetKounenSeiriCodeFirstOld _
                                    + buf _
                                    + GetKounenSeiriCodeSecondOld

                    res.SeiriCode1 = GetKounenSeiriCodeFirstOld
                    res.SeiriCode2 = GetKounenSeiriCodeSecondOld
                Else
                    res.SeiriCode = String.Empty
                    res.SeiriCode1 = String.Empty
                    res.SeiriCode2 = String.Empty
                End If
            End If
        End If

        ' Only SeiriCode1 and SeiriCode2 are read by OutputEdit, which writes them to the two
        ' reference-code fields.
        Return res
    End Function

    ''' <summary>
    ''' 事業所整理記号を格納する型
    ''' </summary>
    ''' <remarks>
    ''' 左と右で分けます。
    ''' </remarks>
    Private Structure StructSeiriCode
        ''' <summary>
        ''' SeiriCode1 and SeiriCode2 hold the two code parts as stored. SeiriCode holds both parts
        ''' joined by the full-width dash. All three stay Nothing when GetSeiriCode finds no row or
        ''' no enrolment.
        ''' </summary>
        Public SeiriCode1 As String
        Public SeiriCode2 As String
        Public SeiriCode As String
    End Structure

End Class
