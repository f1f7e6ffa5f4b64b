' Lays out social-insurance acquisition detail rows on a report form through the report engine,
' four rows per page, in one of two layouts: a monochrome layout (row slots 1 to 4, unsuffixed
' header controls) and a colour layout (slots 5 to 8, header controls ending in 1). OutputEdit
' copies the input tables into printDataSet and reads the output-style switches into fields, then
' walks the detail rows. It opens a form whenever a page is needed, writes the header through
' NkyShahoShutokuOutputEditTitleFooter, and hands each row to NkyShahoShutokuOutputEditMeisai,
' which chooses the slot and page breaks and calls setdate to print the row. The page state
' (newPageFlg, sameRecordCount, objectIndex, Openflg) is shared across these methods and
' CloseForm, so they must be changed together.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' 社保取得事実報告書組合用
''' </summary>
Public Class NkyShahoShutokuKumiaiEdit
    Inherits EditBase


#Region "定数"
    ''' <summary>
    ''' Names of the tables read from info.Data; they are copied into printDataSet in a fixed order,
    ''' and later code reaches some of them by position rather than by name.
    ''' </summary>
    Private Const M_NkyOutputStyle As String = "M_NkyOutputStyle"
    Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"
    Private Const NkyShahoShutokuOutputTbl9 As String = "NkyShahoShutokuOutputTbl9"
    Private Const NkyShahoShutokuOutputTbl12 As String = "NkyShahoShutokuOutputTbl12"
    Private Const M_NkyHoken As String = "M_NkyHoken"
    Private Const M_NkyJigyosho As String = "M_NkyJigyosho"

    Private Const CLASSNAME As String = "NkyShahoShutokuKumiaiEdit"
    Private Const FORMNAME As String = "NkyShahoShutoku"
    Private Const FORMNAME_KUMIAI As String = "NkyShahoShutokuKumiai"
    Private Const STR_NEN As String = "年"
    Private Const STR_GETU As String = "月"
    Private Const STR_BI As String = "日"
    Private Const STR_ZERO As String = "0"
    Private Const STR_ONE As String = "1"

    ''' <summary>
    ''' Values KindDeCode can return; setdate maps each one to a Syubetsu mark control with the same
    ''' digit (4 is not used).
    ''' </summary>
    Private Const SHUBETU_CODE_1 As String = "1"
    Private Const SHUBETU_CODE_2 As String = "2"
    Private Const SHUBETU_CODE_3 As String = "3"
    Private Const SHUBETU_CODE_5 As String = "5"
    Private Const SHUBETU_CODE_6 As String = "6"
    Private Const SHUBETU_CODE_7 As String = "7"

    Private Const TEISHU As String = "　提出"
    Private Const SPACE As String = " "

    Private Const HAIFUN As String = "－"
#End Region

#Region "メンバー変数"
    ''' <summary>
    ''' Private copies of the input tables. Tables(0) is the output-style table, Tables(1) the
    ''' detail rows, Tables(2) the komonsaki info, followed by the office and insurance tables.
    ''' </summary>
    Private printDataSet As New DataSet
    ''' <summary>
    ''' True when the next detail row has to start a new page, which makes OutputEdit open a form
    ''' and write the header. It starts True so that the first row opens the first page.
    ''' </summary>
    Private newPageFlg As Boolean = True
    ''' <summary>
    ''' Number of row slots used on the current page, from 1 to 4. It is incremented before each row
    ''' is placed and reset to 0 when a page fills or breaks.
    ''' </summary>
    Private sameRecordCount As Integer = 0
    ''' <summary>
    ''' Suffix of the row-slot controls the current row is written to: 1 to 4 in monochrome, 5 to 8
    ''' in colour.
    ''' </summary>
    Private objectIndex As Integer = 0
    Private shubetuId As Integer = 0
    Private du As New DateUtil
    Private jpEra As JapaneseEra
    Private shubetuCode As String = String.Empty
    Private birthday As Date
    ''' <summary>
    ''' True while a form is open. It guards every FormClose so that a form is never closed twice.
    ''' </summary>
    Private Openflg As Boolean = False

    Private customInfo As NkyShahoShutokuOutputCustomInfo
    ''' <summary>
    ''' KenpoKbn from the first insurance row. A value other than "0" forces the komonsaki address
    ''' block into the header.
    ''' </summary>
    Private kenpoKbn As String
    ''' <summary>
    ''' Set by output style 015. It adds the representative name to the header and forces the
    ''' address block.
    ''' </summary>
    Private outputKmnNamFlg As Boolean = False
    ''' <summary>
    ''' Set by output style 014. It breaks pages per office and takes the reference codes from the
    ''' row's office.
    ''' </summary>
    Private jigyoPage As Boolean = False
    ''' <summary>
    ''' Output style 024. When "1", the union form is opened and My Number and the 025 switch take
    ''' effect.
    ''' </summary>
    Private kumiaiOutputStyle As String = "0"
    ''' <summary>
    ''' Output style 025. It is read only when kumiaiOutputStyle is "1"; otherwise it stays True, so
    ''' the basic pension number is printed.
    ''' </summary>
    Private isBaseNenkinCodeOutput As Boolean = True
#End Region


    ''' <summary>
    ''' 帳票出力
    ''' </summary>
    ''' <param name="Report">帳票クラス</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As Framework.Report.Engine.OutputInfoItem)

        ' DataTable加工
        printDataSet.Tables.Add(info.Data.Tables(M_NkyOutputStyle).Copy)
        ' Only one detail table is copied, Tbl9 taking precedence over Tbl12. Whichever is copied
        ' becomes Tables(1).
        If Not info.Data.Tables(NkyShahoShutokuOutputTbl9) Is Nothing Then
            printDataSet.Tables.Add(info.Data.Tables(NkyShahoShutokuOutputTbl9).Copy)
        ElseIf Not info.Data.Tables(NkyShahoShutokuOutputTbl12) Is Nothing Then
            printDataSet.Tables.Add(info.Data.Tables(NkyShahoShutokuOutputTbl12).Copy)
        End If
        ' Add order matters: this table must end up at index 2, because the header code reads the
        ' komonsaki fields from Tables(2).Rows(0).
        printDataSet.Tables.Add(info.Data.Tables(M_CmmKomonsakiInfo).Copy)
        printDataSet.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy)
        printDataSet.Tables.Add(info.Data.Tables(M_NkyHoken).Copy)

        customInfo = CType(info.Customize, NkyShahoShutokuOutputCustomInfo)
        ' Reads the first row of the insurance table, so that table is expected to hold at least
        ' one row.
        kenpoKbn = NullReplace.NStr(info.Data.Tables(M_NkyHoken).Rows(0)("KenpoKbn"))

        '出力内容によって共通部分判断
        Dim select_rows = printDataSet.Tables(M_NkyOutputStyle).Select("OutputStyleCode = '014'")
        ' If no 014 row exists, jigyoPage keeps its previous value (False initially).
        If select_rows.Length > 0 Then
            If "1".Equals(NullReplace.NStr(select_rows(0)("OutputStyleKbn"))) Then
                jigyoPage = True
            Else
                jigyoPage = False
            End If
        End If

        ' Every 015 row is checked and any one with kbn "1" sets the flag. A later row with
        ' another value never clears it.
        For i As Integer = 0 To printDataSet.Tables(0).Rows.Count - 1

            If "015".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(i)("OutputStyleCode")).TrimEnd) Then

                If "1".Equals(NullReplace.NStr(printDataSet.Tables(0).Rows(i)("OutputStyleKbn")).TrimEnd) Then

                    outputKmnNamFlg = True

                End If

            End If

        Next


        ' 組合用出力設定を認識
        Dim types = printDataSet.Tables(M_NkyOutputStyle).Select("OutputStyleCode = '024'")
        ' The first 024 row wins. With no row the style stays "0" and the standard form is used.
        If types.Length > 0 Then
            kumiaiOutputStyle = NullReplace.NStr(types(0)("OutputStyleKbn"))
        End If

        ' 組合用出力が指定されている場合のみ基礎年金番号出力設定を見る（指定がない時は未設定と同義）
        If kumiaiOutputStyle.Equals(STR_ONE) Then
            ' Example: 024 = "1" and 025 = "0" gives isBaseNenkinCodeOutput = False, so setdate
            ' skips the basic pension number.
            types = printDataSet.Tables(M_NkyOutputStyle).Select("OutputStyleCode = '025'")
            If types.Length > 0 Then
                isBaseNenkinCodeOutput = NullReplace.NStr(types(0)("OutputStyleKbn")).Equals(STR_ONE)
            End If
        End If


        ' Layer names passed to LayerSet. CloseForm builds the same string, so both must stay in
        ' step.
        Dim col As String
        If ReportCommonInfo.Instance.Color Then
            col = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR)"
        Else
            col = "DATA,LABEL,WAKU"
        End If

        ' 画面部品初期化

        Try

            ' Main loop: each detail row gets sameRecordCount incremented and is then placed by
            ' the Meisai step. Pages are opened here only when newPageFlg is set. Breaks on a
            ' change of kind or office reopen the form inside CloseForm instead.
            Openflg = False

            ' The Finally block closes a form left open by an exception or by a last page that was
            ' not full.
            For i As Integer = 0 To printDataSet.Tables(1).Rows.Count - 1

                ' Opening happens only when no form is open. Meisai always closes the form before
                ' it sets newPageFlg, so this path and CloseForm never open twice.
                If newPageFlg Then
                    If Openflg = False Then

                        '画面オープン
                        If kumiaiOutputStyle = STR_ONE Then
                            Report.FormOpen(FORMNAME_KUMIAI, True)
                        Else
                            Report.FormOpen(FORMNAME, True)
                        End If
                        Openflg = True

                        ' レイヤー設定
                        Report.LayerSet(col)

                        ' 座標指定
                        Call PositionSetting(Report, info)

                        ' 印字と関係ない丸マークを不可視に
                        disableAllMaru(Report)
                    End If

                    ' The header is written for the first row of each page. It uses that row's
                    ' ResultKind and office, and it clears newPageFlg.
                    Call NkyShahoShutokuOutputEditTitleFooter(Report, i)

                End If

                ' Incrementing before Meisai means sameRecordCount is 1 for the first row of a
                ' page, which Meisai maps to slot 1 (or 5 in colour).
                sameRecordCount += 1

                Call NkyShahoShutokuOutputEditMeisai(Report, info, i)

            Next
        Finally

            ' When the last page filled exactly, Meisai has already closed the form and Openflg is
            ' False, so it is not closed again.
            If Openflg Then
                Report.FormClose()
            End If

        End Try

        ' The copied tables are released once all pages are written.
        printDataSet.Dispose()

    End Sub

    ''' <summary>
    ''' Hides every mark-style control in all eight slots, which covers both the monochrome (1 to 4)
    ''' and colour (5 to 8) sets. Each slot is written at most once per opened form, so a mark
    ''' setdate does not set stays hidden.
    ''' </summary>
    Private Sub disableAllMaru(ByVal Report As EngineBase)
        Report.Visible("KenpoMaru", False)
        Report.Visible("KounenMaru", False)
        Report.Visible("KenpoMaru1", False)
        Report.Visible("KounenMaru1", False)
        ' Control names join a "-0" prefix with the slot number, e.g. slot 6 gives "Syubetsu1-06".
        For i As Integer = 1 To 8
            Report.Visible("BirthdayGengoM-0" & i, False)
            Report.Visible("BirthdayGengoD-0" & i, False)
            Report.Visible("BirthdayGengoS-0" & i, False)
            Report.Visible("BirthdayGengoH-0" & i, False)

            Report.Visible("Syubetsu1-0" & i, False)
            Report.Visible("Syubetsu2-0" & i, False)
            Report.Visible("Syubetsu3-0" & i, False)
            Report.Visible("Syubetsu5-0" & i, False)
            Report.Visible("Syubetsu6-0" & i, False)
            Report.Visible("Syubetsu7-0" & i, False)

            Report.Visible("SyutokuKubunSin-0" & i, False)
            Report.Visible("SyutokuKubunSai-0" & i, False)
            Report.Visible("SyutokuKubunTomo-0" & i, False)
            Report.Visible("SyutokuKubunFune-0" & i, False)
            Report.Visible("FuyosuNasi-0" & i, False)
            Report.Visible("FuyosuAri-0" & i, False)
        Next
    End Sub

    ''' <summary>
    ''' タイトルフッダー部を作成
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="i"></param>
    ''' <remarks></remarks>
    Private Sub NkyShahoShutokuOutputEditTitleFooter(ByVal Report As EngineBase, _
                                                     ByVal i As Integer)

        ' ResultKind of the page's first row chooses which circle is shown. Its ones digit (for
        ' positive values) 1 or 4 shows the KounenMaru mark, 2 or 5 shows KenpoMaru, and any other
        ' shows neither. Example: 14 gives (14-4) Mod 10 = 0, so KounenMaru1 is shown in colour.
        shubetuId = NullReplace.NInt(printDataSet.Tables(1).Rows(i).Item("ResultKind"))

        ' 画面部品初期化
        If Framework.Report.Engine.ReportCommonInfo.Instance.Color Then

            ' 対象事業所判定 
            Dim seiriCode As StructSeiriCode

            ' The colour layout uses controls ending in 1 or 2 and the Label4xx/3xx numbers. The
            ' monochrome branch below writes the same data to the unsuffixed controls and lower
            ' label numbers.
            If (0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10) Then
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", True)
            ElseIf (0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10) Then
                Report.Visible("KenpoMaru1", True)
                Report.Visible("KounenMaru1", False)
            Else
                Report.Visible("KenpoMaru1", False)
                Report.Visible("KounenMaru1", False)
            End If

            '事業所『毎に出力』時
            If jigyoPage Then
                ' Passing an empty code makes GetSeiriCode use only the insurance row whose
                ' JigyoshoID is 0.
                seiriCode = getSeiriCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd)
            Else
                '正しい事業所の整理記号がdataに無いので、一番上の事業所の整理記号を取ってくる
                seiriCode = getSeiriCode(String.Empty)
            End If

            ' 事業所関連入力欄があれば転記
            Report.Text("JigyoshoSeiriCode2-1", seiriCode.SeiriCode1)
            Report.Text("JigyoshoSeiriCode2-2", seiriCode.SeiriCode2)
            Report.Text("KenpoJimushoCode1", seiriCode.KenpoJimushoCode)

            ' 提出日
            Report.Text("Tesyutsu4", customInfo.TeishutsuBiYear)
            Report.Text("Tesyutsu5", customInfo.TeishutsuBiMonth)
            Report.Text("Tesyutsu6", customInfo.TeishutsuBiDay)

            ' Or does not short-circuit, so all four parts are evaluated. The address block is
            ' left out only when KenpoKbn is "0", per-office paging is on, style 015 is off and
            ' the row has an office code.
            If Not kenpoKbn = "0" Or Not jigyoPage Or outputKmnNamFlg = True _
                Or NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd = "" Then

                '郵便番号
                Report.Text("ZipCode1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd)
                '住所１
                Report.Text("Address3", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address1")).TrimEnd)
                '住所２
                Report.Text("Address4", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address2")).TrimEnd)

                If outputKmnNamFlg = True Then
                    '代表者名
                    Report.Text("DaihyoshaName1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")).TrimEnd)
                End If

                ' The phone number is written only when it is not blank after trimming, so the
                ' field otherwise keeps its form default.
                If Not String.Empty.Equals(NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd) Then
                    'TEL1
                    Report.Text("Tel1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd)
                End If

            End If

            ' 事業主、請書初期化以降以外全出力
            Report.Text("KomonsakiName1", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")).TrimEnd)


            ' These labels are hidden on every page regardless of the data.
            Report.Visible("Label451", False)
            Report.Visible("Label452", False)
            Report.Visible("Label454", False)

            Report.Visible("Label317", False)
            Report.Visible("Label318", False)

            Report.Visible("Label354", False)
            Report.Visible("Label355", False)

            Report.Visible("Label391", False)
            Report.Visible("Label392", False)

            Report.Visible("Label428", False)
            Report.Visible("Label429", False)
        Else
            ' 画面部品初期化

            If (0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10) Then
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", True)
            ElseIf (0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10) Then
                Report.Visible("KenpoMaru", True)
                Report.Visible("KounenMaru", False)
            Else
                Report.Visible("KenpoMaru", False)
                Report.Visible("KounenMaru", False)
            End If

            ' Same reference-code lookup as the colour branch, written to the monochrome controls.
            Dim seiriCode As StructSeiriCode

            '事業所『毎に出力』時
            If jigyoPage Then
                seiriCode = getSeiriCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd)
            Else
                '正しい事業所の整理記号がdataに無いので、一番上の事業所の整理記号を取ってくる
                seiriCode = getSeiriCode(String.Empty)
            End If

            ' 事業所関連入力欄があれば転記
            Report.Text("JigyoshoSeiriCode1-1", seiriCode.SeiriCode1)
            Report.Text("JigyoshoSeiriCode1-2", seiriCode.SeiriCode2)
            Report.Text("KenpoJimushoCode", seiriCode.KenpoJimushoCode)

            ' 提出日
            Report.Text("Tesyutsu1", customInfo.TeishutsuBiYear)
            Report.Text("Tesyutsu2", customInfo.TeishutsuBiMonth)
            Report.Text("Tesyutsu3", customInfo.TeishutsuBiDay)

            ' Same condition as the colour branch; keep the two in step when changing either.
            If Not kenpoKbn = "0" Or Not jigyoPage Or outputKmnNamFlg = True _
                Or NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).TrimEnd = "" Then

                '郵便番号
                Report.Text("ZipCode", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("ZipCode")).TrimEnd)
                '都道府県
                Report.Text("Address", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address1")).TrimEnd)
                '市区町村以降
                Report.Text("Address2", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Address2")).TrimEnd)
                If outputKmnNamFlg = True Then
                    '代表者名
                    Report.Text("DaihyoshaName", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("DaihyoshaName")).TrimEnd)
                End If
                If Not String.Empty.Equals(NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd) Then
                    'TEL
                    Report.Text("Tel", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("Tel1")).TrimEnd)
                End If
            End If


            ' 事業主、請書初期化以降以外全出力
            Report.Text("KomonsakiName", NullReplace.NStr(printDataSet.Tables(2).Rows(0)("KomonsakiName")).TrimEnd)

            Report.Visible("Label217", False)
            Report.Visible("Label218", False)
            Report.Visible("Label220", False)

            Report.Visible("Label83", False)
            Report.Visible("Label84", False)

            Report.Visible("Label120", False)
            Report.Visible("Label121", False)

            Report.Visible("Label157", False)
            Report.Visible("Label158", False)

            Report.Visible("Label194", False)
            Report.Visible("Label195", False)

        End If

        ' The header is done, so rows up to the next break or full page share this page.
        newPageFlg = False

    End Sub

    ''' <summary>
    ''' 明細部を作成
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="info"></param>
    ''' <param name="i"></param>
    ''' <remarks></remarks>
    Private Sub NkyShahoShutokuOutputEditMeisai(ByVal Report As EngineBase, _
                                                ByVal info As Framework.Report.Engine.OutputInfoItem, _
                                                ByVal i As Integer)

        ' Maps the page counter to a slot: colour 1, 2, 3, 4 gives 5, 6, 7, 8, and monochrome
        ' gives 1, 2, 3, 4. The "<> 4" case is needed because 4 Mod 4 is 0.
        If (Framework.Report.Engine.ReportCommonInfo.Instance.Color) Then
            If sameRecordCount <> 4 Then
                objectIndex = ((sameRecordCount Mod 4) + 4)
            Else
                objectIndex = 8
            End If
        Else
            If sameRecordCount <> 4 Then
                objectIndex = (sameRecordCount Mod 4)
            Else
                objectIndex = 4
            End If
        End If
        ' There is no comparison for the first detail row or the first slot of a page, because
        ' such a row already starts a fresh form.
        If i <> 0 AndAlso sameRecordCount <> 1 AndAlso sameRecordCount <> 5 Then
            ' A change of ResultKind from the previous row starts a new page. CloseForm reopens
            ' the form, sets objectIndex to the first slot, writes the header for row i and makes
            ' sameRecordCount 1.
            If Not NullReplace.NStr(printDataSet.Tables(1).Rows(i).Item("ResultKind")).Equals(NullReplace.NStr(printDataSet.Tables(1).Rows(i - 1).Item("ResultKind"))) Then
                sameRecordCount = 0
                CloseForm(Report, info, i)
                Call setdate(Report, i, objectIndex)
                Exit Sub
            ElseIf jigyoPage And Not NullReplace.NStr(printDataSet.Tables(1).Rows(i)("JigyoshoCodeKA")).Equals(NullReplace.NStr(printDataSet.Tables(1).Rows(i - 1)("JigyoshoCodeKA"))) Then
                ' The same break applies when per-office paging is on and the office code differs
                ' from the previous row's.
                sameRecordCount = 0
                CloseForm(Report, info, i)
                Call setdate(Report, i, objectIndex)
                Exit Sub
            End If
        End If

        ' The fourth row fills the page: it is written, then the form is closed and newPageFlg is
        ' set, so OutputEdit opens a new page for the next row.
        If (sameRecordCount <> 0) AndAlso (0 = (sameRecordCount Mod 4)) Then
            Call setdate(Report, i, objectIndex)

            sameRecordCount = 0

            ' Closing here keeps Openflg False, so the Finally in OutputEdit does not close this
            ' page again.
            If Openflg Then ' formclose
                Report.FormClose()
                Openflg = False
            End If

            ' The header for the next page is written by OutputEdit before that page's first row
            ' is placed.
            newPageFlg = True
        Else
            Call setdate(Report, i, objectIndex)
        End If

    End Sub

    ''' <summary>
    ''' Writes one detail row into slot Me.objectIndex; the objectIndex parameter is not read. It
    ''' writes name and furigana, era mark and birthday, kind mark, My Number, pension number, zip,
    ''' address, acquisition date, amounts, dependants and the short-time mark. The basic pension
    ''' number is printed only when the 025 switch allows it and the first digit of ResultKind is
    ''' not 3, 4 or 7, e.g. ResultKind 12 prints KounenCode1 "12" padded to "12  " followed by
    ''' KounenCode2.
    ''' </summary>
    Private Sub setdate(ByVal Report As EngineBase, ByVal i As Integer, ByVal objectIndex As Integer)
        shubetuId = NullReplace.NInt(printDataSet.Tables(1).Rows(i).Item("ResultKind"))

        ' String form of ResultKind. Its first character decides whether the basic pension number
        ' is printed.
        Dim id As String = NullReplace.NStr(shubetuId)

        ' 被保険者氏名（フリガナ）
        Report.Text("ShainNameFurigana-0" & Me.objectIndex, NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShainNameFuriganaKA")).TrimEnd)

        ' 被保険者氏名
        Report.Text("ShainName-0" & Me.objectIndex, MidB2(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ShainNameKA")).TrimEnd, 1, 30).Value)

        ' A null birthday leaves the era marks hidden and the birthday field empty.
        If Not printDataSet.Tables(1).Rows(i)("BirthdayKA") Is System.DBNull.Value Then

            ' Exactly one of the four era marks is shown. An era outside these four cases leaves
            ' all four hidden.
            jpEra = du.ToJapaneseEra(CType(printDataSet.Tables(1).Rows(i)("BirthdayKA"), Date))

            ' 和暦設定&印字
            Select Case jpEra.EraNumber
                Case EraNames.Meiji
                    Report.Visible("BirthdayGengoM-0" & Me.objectIndex, True)
                    Report.Visible("BirthdayGengoD-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoS-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoH-0" & Me.objectIndex, False)
                Case EraNames.Taisho
                    Report.Visible("BirthdayGengoM-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoD-0" & Me.objectIndex, True)
                    Report.Visible("BirthdayGengoS-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoH-0" & Me.objectIndex, False)
                Case EraNames.Showa
                    Report.Visible("BirthdayGengoM-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoD-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoS-0" & Me.objectIndex, True)
                    Report.Visible("BirthdayGengoH-0" & Me.objectIndex, False)
                Case EraNames.Heisei
                    Report.Visible("BirthdayGengoM-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoD-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoS-0" & Me.objectIndex, False)
                    Report.Visible("BirthdayGengoH-0" & Me.objectIndex, True)
            End Select

            ' Printed as two-digit year, month and day, e.g. era year 5, March 9 gives "050309".
            Report.Text("Birthday-0" & Me.objectIndex, EditYmd(jpEra))
        End If

        ' The kind code comes from sex, the KounaiinKbn flag and the HihokenshaKbn flag. A value
        ' with no matching case shows no Syubetsu mark.
        shubetuCode = KindDeCode(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("SeibetsuKA")).TrimEnd, _
                             NullReplace.NBool(printDataSet.Tables(1).Rows(i)("KounaiinKbnKA")), _
                             NullReplace.NBool(printDataSet.Tables(1).Rows(i)("HihokenshaKbnKA")))

        Select Case shubetuCode

            Case SHUBETU_CODE_1
                Report.Visible("Syubetsu1-0" & Me.objectIndex, True)
                Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu7-0" & Me.objectIndex, False)
            Case SHUBETU_CODE_2
                Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu2-0" & Me.objectIndex, True)
                Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu7-0" & Me.objectIndex, False)
            Case SHUBETU_CODE_3
                Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu3-0" & Me.objectIndex, True)
                Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu7-0" & Me.objectIndex, False)
            Case SHUBETU_CODE_5
                Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu5-0" & Me.objectIndex, True)
                Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu7-0" & Me.objectIndex, False)
            Case SHUBETU_CODE_6
                Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu6-0" & Me.objectIndex, True)
                Report.Visible("Syubetsu7-0" & Me.objectIndex, False)
            Case SHUBETU_CODE_7
                Report.Visible("Syubetsu1-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu2-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu3-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu5-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu6-0" & Me.objectIndex, False)
                Report.Visible("Syubetsu7-0" & Me.objectIndex, True)
        End Select

        Dim shainId As Integer

        ' マイナンバー出力
        If kumiaiOutputStyle = STR_ONE AndAlso customInfo.MyNumberKbn <> MyNumberKbn.None Then

            ' My Number is printed only on the union form, with a My Number mode set and a
            ' non-empty entry in MyNumberList for this ShainMyNumberID; otherwise the field is
            ' left blank.
            shainId = NullReplace.NInt(printDataSet.Tables(1).Rows(i)("ShainMyNumberID"))
            If customInfo.MyNumberList.ContainsKey(shainId) AndAlso Not String.Empty.Equals(customInfo.MyNumberList.Item(shainId)) Then
                Report.Text("MyNumberID-0" & Me.objectIndex, customInfo.MyNumberList.Item(shainId))
            End If

        End If

        ' 基礎年金番号は年金種別が2(国民年金)以外では出力しない。もちろん設定による。
        If isBaseNenkinCodeOutput AndAlso Not "3".Equals(id.Substring(0, 1)) AndAlso Not "4".Equals(id.Substring(0, 1)) AndAlso Not "7".Equals(id.Substring(0, 1)) Then
            ' 基礎年金番号
            Report.Text("KikinKanyushaCode-0" & Me.objectIndex, NullReplace.NStr(printDataSet.Tables(1).Rows(i)("KounenCode1KA")).PadRight(4, " "c) & _
                                                                NullReplace.NStr(printDataSet.Tables(1).Rows(i)("KounenCode2KA")))
        End If

        ' 郵便番号
        If 3 < NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Length Then
            ' A zip longer than three characters is split after the third character, and leading
            ' hyphens are removed from the rest: "123-4567" gives "123" and "4567". One of three
            ' or fewer characters goes whole into the first field.
            Report.Text("ZipCodeZen-0" & Me.objectIndex, NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Substring(0, 3))
            Report.Text("ZipCodeKo-0" & Me.objectIndex, NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")).Substring(3).TrimStart("-"c).TrimEnd)
        Else
            Report.Text("ZipCodeZen-0" & Me.objectIndex, NullReplace.NStr(printDataSet.Tables(1).Rows(i)("ZipCodeKA")))
        End If

        ' 住所
        Report.Text("Address-0" & Me.objectIndex, NullReplace.NStr(printDataSet.Tables(1).Rows(i)("Address1KA")) & NullReplace.NStr(printDataSet.Tables(1).Rows(i)("Address2KA")).TrimEnd)

        ' 健保・厚年取得年月日
        If (0 = (shubetuId - 1) Mod 10 OrElse 0 = (shubetuId - 4) Mod 10) Then
            ' Ones digit 1 or 4 prints KounenShutokuYmdKA, and 2, 3, 5 or 6 prints
            ' KenpoShutokuYmdKA, both into the KenpoShutokuYmd control. Digit 7 and any other
            ' digit print no date.
            If Not printDataSet.Tables(1).Rows(i)("KounenShutokuYmdKA") Is System.DBNull.Value Then
                Report.Text("KenpoShutokuYmd-0" & Me.objectIndex, EditYmd(du.ToJapaneseEra(CType(printDataSet.Tables(1).Rows(i)("KounenShutokuYmdKA"), Date))))
            End If
        ElseIf (0 = (shubetuId - 2) Mod 10 OrElse 0 = (shubetuId - 3) Mod 10 OrElse 0 = (shubetuId - 5) Mod 10 OrElse 0 = (shubetuId - 6) Mod 10) Then
            If Not printDataSet.Tables(1).Rows(i)("KenpoShutokuYmdKA") Is System.DBNull.Value Then
                Report.Text("KenpoShutokuYmd-0" & Me.objectIndex, EditYmd(du.ToJapaneseEra(CType(printDataSet.Tables(1).Rows(i)("KenpoShutokuYmdKA"), Date))))
            End If
        ElseIf (0 = (shubetuId - 7) Mod 10) Then
        End If

        '通貨欄ゆのすうじから
        Report.Text("TsukaGetsuGaku-0" & Me.objectIndex, EditMoney(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("MikomiHoushuTsukaKA"))))

        '現物欄ゆのすうじから
        Report.Text("GenbutsuGetsuGaku-0" & Me.objectIndex, EditMoney(NullReplace.NStr(printDataSet.Tables(1).Rows(i)("MikomiHoushuGenbutsuKA"))))

        '合計欄にそれの足し算

        Dim totalPrice As Integer = NullReplace.NInt(printDataSet.Tables(1).Rows(i)("MikomiHoushuTsukaKA")) + NullReplace.NInt(printDataSet.Tables(1).Rows(i)("MikomiHoushuGenbutsuKA"))

        ' The total is the integer sum of both amounts, e.g. 250000 + 15000 prints "265,000".
        Report.Text("Gokei-0" & Me.objectIndex, EditMoney(NullReplace.NStr(totalPrice)))

        ' 扶養
        If Not printDataSet.Tables(1).Rows(i)("FuyosuKA") Is System.DBNull.Value _
            AndAlso 0 < NullReplace.NInt(printDataSet.Tables(1).Rows(i)("FuyosuKA")) Then
            ' A positive dependant count shows the "Ari" mark.
            Report.Visible("FuyosuNasi-0" & Me.objectIndex, False)
            Report.Visible("FuyosuAri-0" & Me.objectIndex, True)
        Else
            ' A null, zero or negative count shows the "Nasi" mark.
            Report.Visible("FuyosuNasi-0" & Me.objectIndex, True)
            Report.Visible("FuyosuAri-0" & Me.objectIndex, False)
        End If

        ' 短時間労働者
        If NullReplace.NBool(printDataSet.Tables(1).Rows(i)("ShortTimeWorkKbn")) Then
            ' The check character is written only when the flag is true; otherwise the field stays
            ' empty.
            Report.Text("ShortTimeWork-0" & Me.objectIndex, "レ")
        End If
    End Sub

    ''' <summary>
    ''' 生年月日の和暦変換 
    ''' </summary>
    ''' <remarks></remarks>
    Private Function EditYmd(ByVal jpEra As JapaneseEra) As String

        ' 空データの場合は空を返す
        If String.Empty.Equals(NullReplace.NStr(jpEra.ToString)) Then
            ' An era that converts to an empty string yields an empty date.
            Return String.Empty
        End If

        ' Each part is zero-padded only when it has a single digit, so year 1, month 12, day 5
        ' gives "011205".
        Dim builder As New StringBuilder

        ' 年
        If 1 = NullReplace.NStr(jpEra.Year).Length Then
            builder.Append(STR_ZERO)
        End If
        builder.Append(jpEra.Year)

        ' 月
        If 1 = NullReplace.NStr(jpEra.Month).Length Then
            builder.Append(STR_ZERO)
        End If
        builder.Append(jpEra.Month)

        ' 日
        If 1 = NullReplace.NStr(jpEra.Day).Length Then
            builder.Append(STR_ZERO)
        End If
        builder.Append(jpEra.Day)

        ' Year, month and day are concatenated with no separators.
        Return builder.ToString

    End Function


    ''' <summary>
    ''' ｺｰﾄﾞデータを被扶養者区分情報へ変換
    ''' </summary>
    ''' <param name="Seibetsu">性別区分</param>
    ''' <param name="KounaiinKbn">厚年員区分</param>
    ''' <param name="HihokenshaKbn">被保険者区分</param>
    ''' <remarks></remarks>
    Private Function KindDeCode(ByVal Seibetsu As String, _
                                ByVal KounaiinKbn As Boolean, _
                                ByVal HihokenshaKbn As Boolean) As String

        ' 出力様式に設定された区分に対応するコードを返す。
        Dim ret As String

        '被保険者区分：ビット(0)＝０ならば「一般」
        If Not HihokenshaKbn Then

            '健保厚年員区分：ビット(0）＝０ならば「被保険者」
            If Not KounaiinKbn Then
                '性別区分＝０ならば「被扶養者男」
                If (Seibetsu = STR_ZERO) Then
                    '性別区分＝１ならば「被扶養者女」
                    Return SHUBETU_CODE_1
                ElseIf (Seibetsu = STR_ONE) Then
                    ' HihokenshaKbn False: sex "0" maps to "1" and sex "1" to "2". Any other sex
                    ' value falls through to ret, which holds Nothing.
                    Return SHUBETU_CODE_2
                End If
            Else
                ' HihokenshaKbn False with KounaiinKbn True gives "3" whatever the sex value is.
                Return SHUBETU_CODE_3
            End If

        Else

            '健保厚年員区分：ビットlね(0）＝０ならば「一般」
            If Not KounaiinKbn Then
                '性別区分＝０ならば「一般男」
                If (Seibetsu = STR_ZERO) Then
                    '性別区分＝１ならば「一般女」
                    Return SHUBETU_CODE_5
                ElseIf (Seibetsu = STR_ONE) Then
                    ' HihokenshaKbn True: sex "0" maps to "5" and "1" to "6".
                    Return SHUBETU_CODE_6
                End If
            Else
                ' HihokenshaKbn True with KounaiinKbn True gives "7".
                Return SHUBETU_CODE_7
            End If

        End If

        ' Reached only for a sex value other than "0" or "1" when KounaiinKbn is False; the result
        ' is Nothing.
        Return ret

    End Function

    ''' <summary>
    ''' エクセルを閉じる
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="info"></param>
    ''' <remarks></remarks>
    Private Sub CloseForm(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal i As Integer)

        ' Starts a fresh page for row i after a break. It closes any open form, reopens the same
        ' form with the same setup as OutputEdit, and writes the header.
        If Openflg Then
            Report.FormClose()
            Openflg = False
        End If
        ' Layer names and form choice must match the opening code in OutputEdit.
        Dim col As String
        If ReportCommonInfo.Instance.Color Then
            col = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR)"
            ' The first slot of the new page: 5 in colour, 1 in monochrome.
            objectIndex = 5
        Else
            col = "DATA,LABEL,WAKU"
            objectIndex = 1
        End If
        '画面オープン
        If kumiaiOutputStyle = STR_ONE Then
            Report.FormOpen(FORMNAME_KUMIAI, True)
        Else
            Report.FormOpen(FORMNAME, True)
        End If

        ' Marked open before the header is written, so a later exception still gets this form
        ' closed by OutputEdit's Finally.
        Openflg = True

        ' レイヤー設定
        Report.LayerSet(col)

        ' 座標指定
        Call PositionSetting(Report, info)

        ' 印字と関係ない丸マークを不可視に
        disableAllMaru(Report)

        ' The header is written for row i, which becomes the new page's first row, and newPageFlg
        ' is cleared.
        Call NkyShahoShutokuOutputEditTitleFooter(Report, i)

        ' The caller reset the counter to 0, so it is now 1, matching the first slot.
        sameRecordCount += 1


    End Sub


    ''' <summary>
    ''' 金額をカンマ区切りに編集する
    ''' </summary>
    ''' <param name="money">金額</param>
    ''' <remarks></remarks>
    Private Function EditMoney(ByVal money As String) As String
        ' Only Nothing returns an empty string. Other text goes through NDec and is formatted with
        ' thousands separators, with the final zero forced so that 0 prints as "0".
        If money Is Nothing Then
            Return String.Empty
        End If
        ' Example: "1234567" gives "1,234,567".
        Return Format(NullReplace.NDec(money), "##,###,##0")
    End Function

    ''' <summary>
    ''' 事業所情報から整理記号情報を取得する
    ''' </summary>
    ''' <param name="JigyoshoCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode

        ' Fields left unassigned stay Nothing, e.g. when no JigyoshoID 0 insurance row exists, or
        ' when neither insurance is joined.
        Dim seiriCode As StructSeiriCode
        ' "0" selects the base insurance row. It is replaced only when a matching office row is
        ' found.
        Dim workJigyoshoID As String = "0"

        Dim rowsCheck As DataRow()

        '事業所コードに対応する事業所IDを取得します。
        If Not JigyoshoCode.Equals(String.Empty) Then
            ' The code is inserted unquoted into the filter, so it is compared as a number against
            ' JigyoshoCode. The first matching office gives the JigyoshoID.
            rowsCheck = printDataSet.Tables(M_NkyJigyosho).Select(" JigyoshoCode = " & JigyoshoCode)
            If rowsCheck.Length > 0 Then
                workJigyoshoID = NullReplace.NStr(rowsCheck(0)("JigyoshoID"))
            End If
        End If

        '事業所コードに対応
        Dim KenpoJimushoCode As String
        Dim KenpoKanyuKbn As Boolean
        Dim KenpoSeiriCode1 As String
        Dim KenpoSeiriCode2 As String
        Dim KounenKanyuKbn As Boolean
        Dim KounenSeiriCode1 As String
        Dim KounenSeiriCode2 As String

        ' The JigyoshoID 0 row supplies every value, including both join flags and the Kounen
        ' codes.
        rowsCheck = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")
        ' With no such row, the structure is returned with all fields Nothing.
        If rowsCheck.Length > 0 Then
            KenpoJimushoCode = NullReplace.NStr(rowsCheck(0)("KenpoJimushoCode"))
            KenpoKanyuKbn = NullReplace.NBool(rowsCheck(0)("KenpoKanyuKbn"))
            KenpoSeiriCode1 = NullReplace.NStr(rowsCheck(0)("KenpoSeiriCode1"))
            KenpoSeiriCode2 = NullReplace.NStr(rowsCheck(0)("KenpoSeiriCode2"))
            KounenKanyuKbn = NullReplace.NBool(rowsCheck(0)("KounenKanyuKbn"))
            KounenSeiriCode1 = NullReplace.NStr(rowsCheck(0)("KounenSeiriCode1"))
            KounenSeiriCode2 = NullReplace.NStr(rowsCheck(0)("KounenSeiriCode2"))

            '毎の時用もともと取得した値がある場合それを返す
            If Not workJigyoshoID.Equals("0") Then
                ' A specific office's row replaces only the Kenpo office code and the Kenpo
                ' reference codes. The join flags and Kounen codes always come from the JigyoshoID
                ' 0 row.
                rowsCheck = printDataSet.Tables(M_NkyHoken).Select(" JigyoshoID = " & workJigyoshoID)
                If rowsCheck.Length > 0 Then
                    KenpoJimushoCode = NullReplace.NStr(rowsCheck(0)("KenpoJimushoCode"))
                    KenpoSeiriCode1 = NullReplace.NStr(rowsCheck(0)("KenpoSeiriCode1"))
                    KenpoSeiriCode2 = NullReplace.NStr(rowsCheck(0)("KenpoSeiriCode2"))
                End If
            End If

            ' Kenpo join takes precedence. The Kounen codes are used only when Kenpo is not
            ' joined, and then KenpoJimushoCode stays Nothing.
            If KenpoKanyuKbn Then '健康保険加入の場合
                seiriCode.KenpoJimushoCode = KenpoJimushoCode
                If KenpoSeiriCode1.Equals(String.Empty) AndAlso KenpoSeiriCode2.Equals(String.Empty) Then
                    seiriCode.SeiriCode = String.Empty
                    seiriCode.SeiriCode1 = String.Empty
                    seiriCode.SeiriCode2 = String.Empty
                Else
                    Dim daiji As String
                    ' The two parts are joined with HAIFUN only when both are present, e.g. "12"
                    ' and "AB" give "12－AB", while "12" and "" give "12".
                    If KenpoSeiriCode1.Equals(String.Empty) OrElse KenpoSeiriCode2.Equals(String.Empty) Then
                        daiji = String.Empty
                    Else
                        daiji = HAIFUN
                    End If
                    seiriCode.SeiriCode = KenpoSeiriCode1 + daiji + KenpoSeiriCode2
                    seiriCode.SeiriCode1 = KenpoSeiriCode1
                    seiriCode.SeiriCode2 = KenpoSeiriCode2
                End If

            ElseIf KounenKanyuKbn Then '厚年保険加入の場合

                ' With Kounen join only, the same joining rule is applied to the Kounen codes.
                If KounenSeiriCode1.Equals(String.Empty) AndAlso KounenSeiriCode2.Equals(String.Empty) Then
                    seiriCode.SeiriCode = String.Empty
                    seiriCode.SeiriCode1 = String.Empty
                    seiriCode.SeiriCode2 = String.Empty
                Else
                    Dim daiji As String
                    If KounenSeiriCode1.Equals(String.Empty) OrElse KounenSeiriCode2.Equals(String.Empty) Then
                        daiji = String.Empty
                    Else
                        daiji = HAIFUN
                    End If

                    seiriCode.SeiriCode = KounenSeiriCode1 + daiji + KounenSeiriCode2
                    seiriCode.SeiriCode1 = KounenSeiriCode1
                    seiriCode.SeiriCode2 = KounenSeiriCode2
                End If

            End If

        End If

        ' The header writes SeiriCode1, SeiriCode2 and KenpoJimushoCode to the form.
        Return seiriCode

    End Function

    ''' <summary>
    ''' Reference-code values returned by GetSeiriCode. They come from either the Kenpo or the
    ''' Kounen columns, depending on the join flags.
    ''' </summary>
    Private Structure StructSeiriCode
        Dim KenpoJimushoCode As String '健康保険組合事務所コード
        Dim SeiriCode1 As String       '整理記号１（整理記号とは別）
        Dim SeiriCode2 As String       '整理記号２
        Dim SeiriCode As String        '整理記号
    End Structure

End Class
