' Fills a pay-slip form from the PrintDataTbl table in the output info, one employee row at a
' time, by opening forms, choosing layers and writing text and visibility into named fields
' through the report engine. OutputEdit picks one of three layouts from the customize info's
' InsatuSyurui. For each row it opens and closes forms, builds a comma-separated layer list, calls
' PositionSetting, then passes the row index to TypeANashiOutput, TypeAOutput or TypeBOutput.
' Those route to setAPart and setBPart, which each fill one half of the form and pick field names
' by the colour flag. printData, custInfo, printColorFlg and bFlag are set in OutputEdit and read
' by every fill method, so OutputEdit must set them before any fill method runs.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


''' <summary>
''' 給与明細印刷クラス
''' </summary>
<ClassVersionAttribute("10.2.0")> _
Public Class NkyShoyoMeisaiEdit
    Inherits EditBase

    '画面定数====================
    Private Const CLASSNAME As String = "NkyShoyoMeisai"        ' クラスＩＤ
    ''' <summary>
    ''' Form name passed to every Report.FormOpen call. In the no-copy Type A layout one such form
    ''' holds up to two employees; in the other layouts it holds one employee.
    ''' </summary>
    Private Const FORMNAME As String = "NkyShoyoMeisai"         ' 書式名
    Private Const STR_CONMA As String = ","                     ' 「,」(カンマ) 

    '************************************************
    '* メンバー変数
    '************************************************
    Private custInfo As NkyShoyoMeisaiOutputCustomInfo
    Private moreThanOneFlg As Boolean = False

    'DataSetの印刷データを参照する
    Private printData As New DataSet

    'キャッシュ用
    Private Const STR_EN As String = "円"
    ''' <summary>
    ''' editMoneyComma returns this for blank input, and setAPart passes it when the Fuyosu column
    ''' is blank, so a missing count still prints as a number.
    ''' </summary>
    Private Const STR_ZERO As String = "0"
    Private Const STR_NEN As String = "年"
    Private Const STR_GETU As String = "月"
    Private Const STR_BI As String = "日"
    Private Const STR_GETUBUN As String = "月支給分"
    Private Const STR_KAKO_LEFT As String = "("
    Private Const STR_KAKO_RIGHT As String = ")"
    ''' <summary>
    ''' EditShikyuuYMD appends this after the day, so every formatted pay date ends with it.
    ''' </summary>
    Private Const STR_SHIKYUU As String = "支給"
    ''' <summary>
    ''' Full-width space that TypeBOutput puts between the employee name and the honorific when
    ''' KeishoInsatu is する.
    ''' </summary>
    Private Const STR_ALL_SPACE As String = "　"
    ''' <summary>
    ''' Honorific added after the full-width space. Only TypeBOutput uses it, so the A and B halves
    ''' written by setAPart and setBPart show the bare name.
    ''' </summary>
    Private Const STR_D As String = "様"

    ''' <summary>
    ''' 禁酒印刷するしないフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private kinshuPrintFlg As Boolean = False

    ''' <summary>
    ''' カラー印刷フラグ。
    ''' </summary>
    ''' <remarks></remarks>
    Private printColorFlg As Boolean = False

    ''' <summary>
    ''' 改頁する（２件以上印刷する時に使用)
    ''' </summary>
    ''' <remarks></remarks>
    Private newPageFlag As Boolean = False

    ''' <summary>
    ''' データ行数
    ''' </summary>
    ''' <remarks></remarks>
    Private recount As Integer = 0


    ''' <summary>
    ''' Marks which half of the current form a row fills in the Type A (控無) layout: 1 means the row
    ''' is on the A half, 0 means it shares the previous row's form and fills the B half.
    ''' TypeANashiOutput reads it. The other two layouts never change it.
    ''' </summary>
    Private bFlag As Integer = 0

    ''' <summary>
    ''' 給与明細用編集処理を行う。
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, _
                                  ByVal info As OutputInfoItem)
        ' Merges a copy, leaving info.Data's table unchanged. Every later read goes through
        ' printData.Tables(0), so the row index i handed to the fill methods indexes this merged
        ' table.
        printData.Merge(info.Data.Tables("PrintDataTbl").Copy())

        '出力情報内のカスタマイズ情報を管理クラスのものに移し変える
        custInfo = info.Customize

        'カラー印刷フラグを取得
        printColorFlg = ReportCommonInfo.Instance.Color

        '' レイヤー指定文字列用
        Dim moji As New StringBuilder
        ' True only between a FormOpen that returned and its FormClose, so close calls are skipped
        ' when no form is open or when FormOpen itself threw.
        Dim formOpenFlg As Boolean

        ' The layout is chosen by exact string match. A value matching none of the three cases
        ' opens no form, writes nothing and goes straight to disposing printData.
        Select Case custInfo.InsatuSyurui

            ' Type A without copy: a form's A half takes one row and, unless IchimaiHitori is set,
            ' the next row fills the B half of the same form. This fits two employees per form.
            Case "タイプＡ（控無）"
                formOpenFlg = False
                ' The first form is opened before the loop, so even an empty table produces one
                ' FormOpen and one FormClose with nothing written.
                Report.FormOpen(FORMNAME, True)
                formOpenFlg = True
                ' The first row always starts on the A half of this fresh form.
                bFlag = 1    '表裏  
                ' kinshuPrintFlg is recomputed inside the loop, so the two rows sharing a form can
                ' differ in whether their KINSHU layers are added.
                For i As Integer = 0 To printData.Tables(0).Rows.Count - 1

                    '禁酒印刷するしないフラグを取得
                    kinshuPrintFlg = ("する".Equals(custInfo.KinsyuhyouInsatu) _
                                        AndAlso "2".Equals(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(printData.Tables(0).Rows(i)("ShiharaiKbn")).TrimEnd))

                    ' Traced with IchimaiHitori False: row 0 keeps bFlag 1 (A half); row 1 sees 1,
                    ' takes the Else and sets 0 (B half, same form); row 2 sees 0, closes that
                    ' form and opens a new one with bFlag 1. With IchimaiHitori True every row
                    ' from 1 onward opens its own form and stays on the A half.
                    If i > 0 Then
                        '1行目のデータ以外
                        If bFlag = 0 OrElse custInfo.IchimaiHitori = True Then
                            '１枚一人表示する場合は常に新しいフォームを開く
                            If formOpenFlg Then
                                ' Closes the form the previous rows used before opening the next,
                                ' so each new FormOpen follows the close of any open form.
                                Report.FormClose()
                            End If
                            formOpenFlg = False
                            Report.FormOpen(FORMNAME, True)
                            formOpenFlg = True
                            bFlag = 1
                        Else
                            ' The row joins the form that is already open, so no FormOpen happens
                            ' on this path.
                            bFlag = 0
                        End If
                    End If

                    ' A new builder per row, so layer names chosen for the previous row do not
                    ' carry over into this row's LayerSet.
                    moji = New StringBuilder

                    'カラー印刷フラグにより、レイヤー設定を行う
                    If printColorFlg Then
                        ' On the A half the TYPEA data, label and frame layers are used, with the
                        ' matching KINSHU layers added only when kinshuPrintFlg is set.
                        If bFlag = 1 Then
                            moji.Append("DATATYPEA(COLOR),LABELTYPEA(COLOR),WAKUTYPEA(COLOR)")
                            If kinshuPrintFlg And bFlag = 1 Then
                                moji.Append(",DATAKINSHUTYPEA(COLOR),LABELKINSHUTYPEA(COLOR),WAKUKINSHUTYPEA(COLOR)")
                            End If
                        ElseIf bFlag = 0 Then
                            ' On the B half of a shared form the COMMON layer set is used instead,
                            ' again with its KINSHU layers only when kinshuPrintFlg is set.
                            moji.Append(",DATACOMMON(COLOR),LABELCOMMON(COLOR),WAKUCOMMON(COLOR)")
                            If kinshuPrintFlg Then
                                moji.Append(",LABELKINSHUCOMMON(COLOR),DATAKINSHUCOMMON(COLOR),WAKUKINSHUCOMMON(COLOR)")
                            End If
                        End If
                    Else
                        ' Mono path: the same choice as the colour branch, with layer names that
                        ' lack the (COLOR) suffix.
                        If bFlag = 1 Then
                            moji.Append("DATATYPEA,LABELTYPEA,WAKUTYPEA")
                            If kinshuPrintFlg And bFlag = 1 Then
                                moji.Append(",DATAKINSHUTYPEA,LABELKINSHUTYPEA,WAKUKINSHUTYPEA")
                            End If
                        ElseIf bFlag = 0 Then
                            moji.Append(",DATACOMMON,LABELCOMMON,WAKUCOMMON")
                            If kinshuPrintFlg Then
                                moji.Append(",LABELKINSHUCOMMON,DATAKINSHUCOMMON,WAKUKINSHUCOMMON")
                            End If
                        End If
                    End If

                    '禁酒する場合、
                    newPageFlag = kinshuPrintFlg

                    ' Applies this row's layer list before PositionSetting and the field writes
                    ' that follow for the same row.
                    Report.LayerSet(moji.ToString)

                    '各種印刷情報に対する、印刷位置を逐一設定する。
                    PositionSetting(Report, info)

                    ' Hands the row to TypeANashiOutput, which writes the A or B half according to
                    ' bFlag.
                    TypeANashiOutput(Report, i)

                Next
                ' Closes the last form after the loop. Inside the loop a form is closed only when
                ' a later row needs a new one.
                If formOpenFlg Then
                    Report.FormClose()
                End If
                ' タイプＡ()控え
            Case "タイプＡ"

                ' Type A with copy: each row gets its own form, and TypeAOutput fills both halves
                ' from that same row.
                For i As Integer = 0 To printData.Tables(0).Rows.Count - 1
                    ' Finally closes the row's form even when a fill call throws, so one failing
                    ' row does not leave its form open.
                    Try
                        ' Cleared before FormOpen so that, if FormOpen throws, Finally does not
                        ' try to close a form that never opened.
                        formOpenFlg = False
                        Report.FormOpen(FORMNAME, True)
                        formOpenFlg = True

                        '禁酒印刷するしないフラグを取得
                        kinshuPrintFlg = ("する".Equals(custInfo.KinsyuhyouInsatu) _
                                            AndAlso "2".Equals(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(printData.Tables(0).Rows(i)("ShiharaiKbn")).TrimEnd))

                        moji = New StringBuilder

                        'カラー印刷フラグにより、レイヤー設定を行う

                        If printColorFlg Then
                            ' Both TYPEA and COMMON layers are switched on because TypeAOutput
                            ' writes both halves. KINSHU layers for both are added together when
                            ' kinshuPrintFlg is set.
                            moji.Append("DATATYPEA(COLOR),LABELTYPEA(COLOR),WAKUTYPEA(COLOR)").Append(",DATACOMMON(COLOR),LABELCOMMON(COLOR),WAKUCOMMON(COLOR)")
                            If kinshuPrintFlg Then
                                moji.Append(",DATAKINSHUTYPEA(COLOR),LABELKINSHUTYPEA(COLOR),WAKUKINSHUTYPEA(COLOR)").Append(",LABELKINSHUCOMMON(COLOR),DATAKINSHUCOMMON(COLOR),WAKUKINSHUCOMMON(COLOR)")
                            End If
                        Else
                            ' Mono path with the same layer set, minus the (COLOR) suffix.
                            moji.Append("DATATYPEA,LABELTYPEA,WAKUTYPEA,DATACOMMON,LABELCOMMON,WAKUCOMMON")
                            If kinshuPrintFlg Then
                                moji.Append(",DATAKINSHUTYPEA,LABELKINSHUTYPEA,WAKUKINSHUTYPEA").Append(",LABELKINSHUCOMMON,DATAKINSHUCOMMON,WAKUKINSHUCOMMON")
                            End If
                        End If

                        Report.LayerSet(moji.ToString)

                        '各種印刷情報に対する、印刷位置を逐一設定する。
                        PositionSetting(Report, info)

                        '通常設定のレイアウトの場合 タイプＡ下・タイプＢ
                        ' -------------------------------------------------------------------
                        'タイプA部分
                        TypeAOutput(Report, i)
                    Finally
                        If formOpenFlg Then
                            Report.FormClose()
                        End If
                    End Try
                Next


            ' Type B: one form per row with the TYPEB and COMMON layers. Unlike Type A, only the
            ' COMMON KINSHU layers are ever added here.
            Case "タイプＢ"
                For i As Integer = 0 To printData.Tables(0).Rows.Count - 1
                    Try
                        ' Same open-flag handling as the Type A loop, so Finally closes only a
                        ' form that actually opened.
                        formOpenFlg = False
                        Report.FormOpen(FORMNAME, True)
                        formOpenFlg = True

                        '禁酒印刷するしないフラグを取得
                        kinshuPrintFlg = ("する".Equals(custInfo.KinsyuhyouInsatu) _
                                            AndAlso "2".Equals(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(printData.Tables(0).Rows(i)("ShiharaiKbn")).TrimEnd))

                        moji = New StringBuilder

                        'カラー印刷フラグにより、レイヤー設定を行う
                        If printColorFlg Then
                            ' Colour layer list for Type B. TypeBOutput writes its own header
                            ' fields and then the B half through setBPart.
                            moji.Append("LABELTYPEB(COLOR),DATATYPEB(COLOR),WAKUTYPEB(COLOR)").Append(",DATACOMMON(COLOR),LABELCOMMON(COLOR),WAKUCOMMON(COLOR)")
                            If kinshuPrintFlg Then
                                moji.Append(",LABELKINSHUCOMMON(COLOR),DATAKINSHUCOMMON(COLOR),WAKUKINSHUCOMMON(COLOR)")
                            End If
                        Else
                            ' Mono layer list for Type B, matching the colour branch without the
                            ' (COLOR) suffix.
                            moji.Append("LABELTYPEB,DATATYPEB,WAKUTYPEB,DATACOMMON,LABELCOMMON,WAKUCOMMON")
                            If kinshuPrintFlg Then
                                moji.Append(",LABELKINSHUCOMMON,DATAKINSHUCOMMON,WAKUKINSHUCOMMON")
                            End If
                        End If

                        Report.LayerSet(moji.ToString)

                        '各種印刷情報に対する、印刷位置を逐一設定する。
                        PositionSetting(Report, info)

                        ' -------------------------------------------------------------------
                        TypeBOutput(Report, i)
                    Finally
                        If formOpenFlg Then
                            Report.FormClose()
                        End If
                    End Try
                Next

        End Select
        ' Releases printData after the chosen layout has finished. Every fill method reads it, so
        ' none of them may run after this point.
        printData.Dispose()
    End Sub

    ''' <summary>
    ''' 処理内容：タイプＡ(控無）設定
    ''' 例外　　：なし
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TypeANashiOutput(ByVal Report As EngineBase, ByVal i As Integer)
        'タイプＡ部分
        If bFlag = 1 Then
            ' With bFlag 1 the row fills only the A half.
            setAPart(Report, i)         'Ａ部分
        End If
        ' bFlag 0 marks the second row on a shared form, so only the B half is written.
        If bFlag = 0 Then
            setBPart(Report, i)         'Ｂ部分
        Else
            ' When the row fills the A half, the total-amount title and both B-half comment boxes
            ' are hidden: CommentBox2 is mono, CommentBox4 is colour. If a later row fills the B
            ' half of the same form, setBPart sets its comment box visibility again.
            Report.Visible("Label130", False)   '合計金額タイトル非表示
            Report.Visible("CommentBox2", False)   '個人コメントBOX非表示
            Report.Visible("CommentBox4", False)    '個人コメントBOX非表示
        End If

    End Sub

    ''' <summary>
    ''' 処理内容：タイプＡ設定
    ''' 例外　　：なし
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TypeAOutput(ByVal Report As EngineBase, ByVal i As Integer)
        'タイプＡ部分
        setAPart(Report, i)         'Ａ部分
        ' Writes the same row into the B half as well, so one form carries the slip and its copy
        ' with identical values.
        setBPart(Report, i)         'Ｂ部分

        If printColorFlg Then
            ' The copy title field depends on colour mode: TitleKo1 in colour, TitleKo in mono.
            Report.Visible("TitleKo1", True)           'タイトル控   
        Else
            Report.Visible("TitleKo", True)           'タイトル控
        End If

    End Sub


    ''' <summary>
    ''' 処理内容：タイプＢ設定
    ''' 例外　　：なし
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TypeBOutput(ByVal Report As EngineBase, ByVal i As Integer)

        ' Colour mode writes the suffix-6 header fields and Komento3/Komento4. Mono writes the
        ' suffix-3 header fields and Komento1/Komento2. Both paths then call setBPart for the body
        ' of the slip.
        If printColorFlg Then
            Report.Text("BukaMeisyou6", NStr(printData.Tables(0).Rows(i)("BukaName"))) '部課名
            Report.Text("Yakushoku6", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
            ' The full-width space and 様 are appended only when KeishoInsatu is する. Any other
            ' value leaves the name exactly as stored in ShainName.
            Report.Text("SyainMeisyou6", NStr(printData.Tables(0).Rows(i)("ShainName")) + If(custInfo.KeishoInsatu.Equals("する"), STR_ALL_SPACE & STR_D, String.Empty)) '社員名
            Report.Text("SikyuuGetu6", NStr(printData.Tables(0).Rows(i)("SubTitle"))) '支給月
            ' EditShikyuuYMD returns Nothing for a DBNull date and the era-formatted pay-date text
            ' otherwise.
            Report.Text("SikyuuBi6", NStr(EditShikyuuYMD(printData.Tables(0).Rows(i)("Shikyubi")))) '支給月日
            '会社コード設定
            If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("OutputStyleValue")).TrimEnd) Then
                ' OutputStyleValue takes priority. When it is non-blank it goes into the first
                ' comment field and Comment into the second. Otherwise a non-blank Comment moves
                ' up into the first field. When both are blank neither field is written.
                Report.Text("Komento3", NStr(printData.Tables(0).Rows(i)("OutputStyleValue")))
                ' This tests the raw column value, not its trimmed text, and a DBNull value is not
                ' Nothing. So the second field is written on this path even when Comment is blank.
                If printData.Tables(0).Rows(i)("Comment") IsNot Nothing Then
                    Report.Text("Komento4", NStr(printData.Tables(0).Rows(i)("Comment")))
                End If
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("Comment")).TrimEnd) Then
                Report.Text("Komento3", NStr(printData.Tables(0).Rows(i)("Comment")))
            End If
            Report.Text("Kaisyamei6", NStr(printData.Tables(0).Rows(i)("CompanyName")))
            setBPart(Report, i)
        Else
            ' Mono branch: the same header and comment logic as the colour branch, aimed at the
            ' suffix-3 fields and Komento1/Komento2.
            Report.Text("Yakushoku3", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
            Report.Text("BukaMeisyou3", NStr(printData.Tables(0).Rows(i)("BukaName"))) '部課名
            Report.Text("SyainMeisyou3", NStr(printData.Tables(0).Rows(i)("ShainName")) + If(custInfo.KeishoInsatu.Equals("する"), STR_ALL_SPACE & STR_D, String.Empty)) '社員名
            Report.Text("SikyuuGetu3", NStr(printData.Tables(0).Rows(i)("SubTitle"))) '支給月
            Report.Text("SikyuuBi3", NStr(EditShikyuuYMD(printData.Tables(0).Rows(i)("Shikyubi")))) '支給月日
            '会社コード設定
            If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("OutputStyleValue")).TrimEnd) Then
                Report.Text("Komento1", NStr(printData.Tables(0).Rows(i)("OutputStyleValue")))
                If printData.Tables(0).Rows(i)("Comment") IsNot Nothing Then
                    Report.Text("Komento2", NStr(printData.Tables(0).Rows(i)("Comment")))
                End If
            ElseIf Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("Comment")).TrimEnd) Then
                Report.Text("Komento1", NStr(printData.Tables(0).Rows(i)("Comment")))
            End If
            Report.Text("Kaisyamei3", NStr(printData.Tables(0).Rows(i)("CompanyName")))
            setBPart(Report, i)
        End If
    End Sub

    ''' <summary>
    ''' ===============================
    ''' '処理内容:A部分設定
    ''' 例外:なし
    ''' ===============================
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setAPart(ByVal Report As EngineBase, ByVal i As Integer)

        ' Colour mode writes the A half's suffix-4 header fields and the second numbering block:
        ' payment slots 11–20, deduction slots 13–25 and other-item slots 3–4. Mono writes the
        ' suffix-1 fields and the first block: payment slots 1–10, deduction slots 1–12 with item
        ' 13 in slot 26, and other items 1–2.
        If printColorFlg Then
            '' ================================================
            ''  ヘッダー部　情報設定
            '' ================================================
            Report.Text("Kaisyamei4", NStr(printData.Tables(0).Rows(i)("CompanyName"))) '会社・事業所名
            Report.Text("SikyuuGetu4", NStr(printData.Tables(0).Rows(i)("SubTitle"))) '支給月月
            Report.Text("SikyuuBi4", NStr(EditShikyuuYMD(printData.Tables(0).Rows(i)("Shikyubi")))) '支給月日
            Report.Text("SyainID4", NStr(printData.Tables(0).Rows(i)("ShainCode"))) '社員ID
            '文字列長が１４文字以下の場合
            If LenB(NStr(printData.Tables(0).Rows(i)("ShainName"))) <= 14 Then
                ' Reached when LenB of the name is 14 bytes or fewer. In Shift_JIS a 7-character
                ' full-width name is 14 bytes and uses these fields. An 8-character full-width
                ' name is 16 bytes and switches both the post and name fields to their "-1"
                ' variants.
                Report.Text("Yakushoku4", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
                Report.Text("SyainMeisyou4", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員名
            Else
                Report.Text("Yakushoku4-1", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
                Report.Text("SyainMeisyou4-1", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員
            End If
            Report.Text("BukaID4", NStr(printData.Tables(0).Rows(i)("BukaCode"))) '部課ID
            Report.Text("BukaMeisyou4", NStr(printData.Tables(0).Rows(i)("BukaName"))) '部課名

            ''部課名印刷有無に従って、宛名位置を切り替える
            If custInfo.BukaNameInsatu.Equals("する") Then
                '印字する場合
                Report.Visible("AtenaBox4", True)
                ' BukaNameInsatu picks one of two address layouts. する shows AtenaBox, AtenaTate
                ' and AtenaYoko and hides the Atena2 box and tate field; any other value does the
                ' reverse. Both sets are set explicitly each time, so exactly one layout is
                ' visible.
                Report.Visible("AtenaTate4", True)
                Report.Visible("AtenaYoko4", True)

                Report.Visible("Atena2Box4", False)
                Report.Visible("Atena2Tate4", False)
            Else
                '印字しない場合
                Report.Visible("AtenaBox4", False)
                Report.Visible("AtenaTate4", False)
                Report.Visible("AtenaYoko4", False)

                Report.Visible("Atena2Box4", True)
                Report.Visible("Atena2Tate4", True)
            End If

            '' ================================================
            ''  支給項目　情報設定
            '' ================================================
            Report.Visible("FuyosuChoseiKbn3A", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn"))) 'ミナス\扶養1人調整

            '★コメント表示  '自己コメントが無い場合、コメントエリアを非表示にする

            '個人コメント印刷フラグが ON で、かつ、個人コメントが設定されている場合
            If (custInfo.KojinComment AndAlso NStr(printData.Tables(0).Rows(i)("Comment")).Trim.Equals(String.Empty) = False) Then

                ' The box is shown only when KojinComment is on and the trimmed Comment is
                ' non-blank. Otherwise it is hidden and neither comment line is written.
                Dim intByte As Strings.MidB2Result

                Report.Visible("CommentBox3", True) '個人コメントBOX

                '文字列任意長の指定
                intByte = Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), 1, 50)
                ' The first MidB2 call takes the comment from byte 1 with a length of 50. The
                ' second call starts at the NextByte returned by the first, with a length argument
                ' of 0, so line two picks up where line one ended.
                Report.Text("PersonalComment3-1", intByte.Value) '個人コメント
                Report.Text("PersonalComment3-2", Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), intByte.NextByte, 0).Value) '個人コメント
            Else
                Report.Visible("CommentBox3", False) '個人コメントBOX
            End If

            '---支給不足額なし
            Dim iKoumoku As Integer

            '支給項目名＆支給額
            For iKoumoku = 1 To 10
                ' For iKoumoku 3 this writes ShikyuKoumokuDisplayName3 into SikyuuKoumokumei1-13.
                ' The name field is always written, even when blank. The amount is written only
                ' when a name exists, so an unnamed slot shows nothing rather than 0.
                Report.Text("SikyuuKoumokumei1-" & NStr(10 + iKoumoku), NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SikyuuSetteiti1-" & NStr(10 + iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next
            '１１．支給額　総計支給額
            Report.Text("SouSikyuugaku3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("TotalShikyu"))))
            '支給項目名＆支給額
            ' ”健康保険料”、”厚生年金保険料”、”雇用保険料”、””、・・・
            For iKoumoku = 1 To 13
                ' Colour mode maps all thirteen deduction items to slots 13–25. For example,
                ' iKoumoku 1 writes KouzyoKoumokumeiKotei1-13 and iKoumoku 13 writes
                ' KouzyoKoumokumeiKotei1-25.
                Report.Text("KouzyoKoumokumeiKotei1-" & NStr(12 + iKoumoku), NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("KouzyoKoumokutiKotei1-" & NStr(12 + iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next

            ''４．法定控除計
            Report.Text("HouteiKouzyoKei3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShahoKei"))))
            ''扶養人数
            If String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) Then
                ' A blank dependant count is replaced by 0 before formatting, so the field prints
                ' 0人 rather than a bare 人.
                Report.Text("HuyouNinzu3", editMoneyComma(NStr(STR_ZERO)) & "人")
            Else
                Report.Text("HuyouNinzu3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) & "人")

            End If
            ''扶養人数（扶養１人調整あり（ミナス））
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                ' Exactly one of the two markers can be shown. Up to and including the cutoff year
                ' in the condition, FuyosuChoseiKbn3 carries the flag and the Nky2020_ marker is
                ' hidden. For later fiscal years the roles swap.
                Report.Visible("FuyosuChoseiKbn3", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                '2020年度以降のレポートのため、2019年以前は非表示
                Report.Visible("Nky2020_FuyosuChoseiKbn3", False)
            Else
                Report.Visible("FuyosuChoseiKbn3", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn3", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
            End If

            ''■社保等２項目(横書き)
            ''３．控除金額　控除合計額
            Report.Text("KouzyoGoukeigaku3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoGokei"))))
            ''６．調整額
            Report.Text("Tyouseigakua2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Chosei"))))
            ''控除合計
            Report.Text("KouzyoSoukeigaku3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoSokei"))))

            ''■その他の控除合計（縦書き）
            '支給項目名＆支給額
            ' ”社内本人貸付金返済額”
            For iKoumoku = 1 To 2
                ' Other items 1 and 2 land in slots 3 and 4 in colour mode. As with payments, the
                ' amount is written only when the item's name is non-blank.
                Report.Text("SonotaKoumokumei1-" & NStr(2 + iKoumoku), NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SonotaKoumokuSetteiti1-" & NStr(2 + iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next

            ''７．課税対象額
            Report.Text("KazeiSougaku3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KazeiTaisho"))))
            ''８．非課税対象額　
            Report.Text("HiKazeiSougaku3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("HikazeiTaisho"))))
            ''９．差引支給額
            Report.Text("SasihikiSikyuugaku3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("SashihikiShikyu"))))
            ''■定額減税(当月分)
            If 0 < NInt(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                ' The fixed tax-reduction block appears only when NInt of GetsujiGenzeiGaku is
                ' above zero; zero or less leaves all four fields unwritten. The name is wrapped
                ' in full-width parentheses, while the remainder label uses half-width ones with 残
                ' added.
                Report.Text("GenzeigakuMeisyo3", "（" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku3", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo3", "(" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残)")
                Report.Text("Genzeizan3", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))
            End If
            ''■累計
            '１２．年累計支給額
            If ("する").Equals(custInfo.RuikeigakuInsatu) Then
                ' The annual-total label is written whenever RuikeigakuInsatu is する. The amount
                ' needs a non-blank label and NDec below 100000000: 99999999 prints as
                ' 99,999,999円, while 100000000 or more leaves the amount blank.
                Report.Text("RuikeiSikyuugakuMeisyo3", NStr(printData.Tables(0).Rows(i)("TotalShikyuName")))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("TotalShikyuName"))) AndAlso NDec(printData.Tables(0).Rows(i)("NenTotalShikyu")) < 100000000 Then
                    Report.Text("RuikeiSikyuugaku3", editMoney(NStr(printData.Tables(0).Rows(i)("NenTotalShikyu"))))
                End If
            End If

            ''■金種ゼロ以上の対象金種 縦に十種類ずつ固定
            ''金種 (最大10個)
            ''枚数 (最大10個)
            For iKoumoku = 1 To 10
                ' Denomination and count fields are written for all ten slots, with no name check.
                ' Kinshu goes through editMoney, so a blank stays blank and a value gains 円.
                ' Maisuu goes through EditMoneyWithouEn, so a value is grouped without 円.
                Report.Text("Kinsyu1-" & NStr(10 + iKoumoku), editMoney(NStr(printData.Tables(0).Rows(i)("Kinshu" & NStr(iKoumoku)))))
                Report.Text("Maisuu1-" & NStr(10 + iKoumoku), EditMoneyWithouEn(NStr(printData.Tables(0).Rows(i)("Maisuu" & NStr(iKoumoku)))))
            Next
        Else
            '' ================================================
            ''  ヘッダー部　情報設定
            '' ================================================

            Report.Text("Kaisyamei1", NStr(printData.Tables(0).Rows(i)("CompanyName"))) '会社・事業所名
            ' Mono mode follows the colour branch step by step, aiming at the suffix-1 header
            ' fields.
            Report.Text("SikyuuGetu1", NStr(printData.Tables(0).Rows(i)("SubTitle"))) '支給月月
            Report.Text("SikyuuBi1", NStr(EditShikyuuYMD(printData.Tables(0).Rows(i)("Shikyubi")))) '支給月日
            Report.Text("SyainID1", NStr(printData.Tables(0).Rows(i)("ShainCode"))) '社員ID
            ''文字列長が１４文字以下の場合
            If LenB(NStr(printData.Tables(0).Rows(i)("ShainName"))) <= 14 Then
                ' Same 14-byte Shift_JIS name test as the colour branch, choosing between the
                ' plain and "-1" post and name fields.
                Report.Text("Yakushoku1", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
                Report.Text("SyainMeisyou1", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員名
            Else
                Report.Text("Yakushoku1-1", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
                Report.Text("SyainMeisyou1-1", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員
            End If
            Report.Text("BukaID1", NStr(printData.Tables(0).Rows(i)("BukaCode"))) '部課ID
            Report.Text("BukaMeisyou1", NStr(printData.Tables(0).Rows(i)("BukaName"))) '部課名

            ''部課名印刷有無に従って、宛名位置を切り替える
            If custInfo.BukaNameInsatu.Equals("する") Then
                '印字する場合
                Report.Visible("AtenaBox1", True)
                Report.Visible("AtenaTate1", True)
                Report.Visible("AtenaYoko1", True)

                Report.Visible("Atena2Box1", False)
                Report.Visible("Atena2Tate1", False)
            Else
                '印字しない場合
                Report.Visible("AtenaBox1", False)
                Report.Visible("AtenaTate1", False)
                Report.Visible("AtenaYoko1", False)

                Report.Visible("Atena2Box1", True)
                Report.Visible("Atena2Tate1", True)
            End If

            '' ================================================
            ''  支給項目　情報設定
            '' ================================================

            '扶養1人調整(ミナス)
            Report.Visible("FuyosuChoseiKbn1A", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))

            '★コメント表示  '自己コメントが無い場合、コメントエリアを非表示にする

            '個人コメント印刷フラグが ON で、かつ、個人コメントが設定されている場合
            If (custInfo.KojinComment AndAlso NStr(printData.Tables(0).Rows(i)("Comment")).Trim.Equals(String.Empty) = False) Then

                ' Same comment-box rule as the colour branch: the box shows only for a non-blank
                ' comment with KojinComment on, and the comment is split at 50 bytes across two
                ' lines.
                Dim intByte As Strings.MidB2Result

                Report.Visible("CommentBox1", True) '個人コメントBOX

                '文字列任意長の指定
                intByte = Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), 1, 50)
                Report.Text("PersonalComment1-1", intByte.Value) '個人コメント
                Report.Text("PersonalComment1-2", Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), intByte.NextByte, 0).Value) '個人コメント
            Else
                Report.Visible("CommentBox1", False) '個人コメントBOX
            End If

            '---支給不足額なし
            Dim iKoumoku As Integer

            '支給項目名＆支給額
            For iKoumoku = 1 To 10
                ' Mono payment slots use the item number directly, so iKoumoku 3 fills
                ' SikyuuKoumokumei1-3.
                Report.Text("SikyuuKoumokumei1-" & NStr(iKoumoku), NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SikyuuSetteiti1-" & NStr(iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next
            ''１１．支給額　総計支給額
            Report.Text("SouSikyuugaku1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("TotalShikyu"))))
            ''支給項目名＆支給額
            ' ”健康保険料”、”厚生年金保険料”、”雇用保険料”、””、・・・
            For iKoumoku = 1 To 12
                ' Mono has only twelve deduction slots in this run. Item 13 is handled separately
                ' just below.
                Report.Text("KouzyoKoumokumeiKotei1-" & NStr(iKoumoku), NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("KouzyoKoumokutiKotei1-" & NStr(iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next
            ' Deduction item 13 goes to slot 26 and is written, name and amount together, only
            ' when its name is non-blank. Items 1–12, by contrast, have their name fields written
            ' even when blank.
            If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName13"))) Then
                Report.Text("KouzyoKoumokumeiKotei1-26", NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName13")))
                Report.Text("KouzyoKoumokutiKotei1-26", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoKoumokuSetteichi13"))))
            End If

            ''４．法定控除計
            Report.Text("HouteiKouzyoKei1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShahoKei"))))
            ''扶養人数
            If String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) Then
                ' A blank count becomes 0 before formatting, as in the colour branch.
                Report.Text("HuyouNinzu1", editMoneyComma(NStr(STR_ZERO)) & "人")
            Else
                Report.Text("HuyouNinzu1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) & "人")
            End If
            ''扶養1人調整(ミナス)
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                ' Same year-based choice between the older marker and the Nky2020_ marker, here
                ' for the suffix-1 fields.
                Report.Visible("FuyosuChoseiKbn1", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                '2020年度以降のレポートのため、2019年以前は非表示
                Report.Visible("Nky2020_FuyosuChoseiKbn1", False)

            Else
                Report.Visible("FuyosuChoseiKbn1", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn1", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))

            End If
            ''■社保等２項目(横書き)
            ''３．控除金額　控除合計額
            Report.Text("KouzyoGoukeigaku1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoGokei"))))
            ''６．調整額
            Report.Text("Tyouseigakua1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Chosei"))))
            ''控除合計
            Report.Text("KouzyoSoukeigaku1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoSokei"))))

            ''■その他の控除合計（縦書き）
            ''支給項目名＆支給額
            ' ”社内本人貸付金返済額”
            For iKoumoku = 1 To 2
                Report.Text("SonotaKoumokumei1-" & NStr(iKoumoku), NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SonotaKoumokuSetteiti1-" & NStr(iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next

            ''７．課税対象額
            Report.Text("KazeiSougaku1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KazeiTaisho"))))
            ''８．非課税対象額　
            Report.Text("HiKazeiSougaku1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("HikazeiTaisho"))))
            ''９．差引支給額
            Report.Text("SasihikiSikyuugaku1", editMoneyComma(NStr(printData.Tables(0).Rows(i)("SashihikiShikyu"))))
            ''■定額減税(当月分)
            If 0 < NInt(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                ' Shown only for a positive monthly reduction amount, with the same label wrapping
                ' as the colour branch.
                Report.Text("GenzeigakuMeisyo1", "（" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku1", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo1", "(" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残)")
                Report.Text("Genzeizan1", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))
            End If
            ''■累計
            '１２．年累計支給額
            If "する".Equals(custInfo.RuikeigakuInsatu) Then
                ' Same annual-total rule: the label is written when enabled, and the amount only
                ' when the label is non-blank and the total is below 100000000.
                Report.Text("RuikeiSikyuugakuMeisyo1", NStr(printData.Tables(0).Rows(i)("TotalShikyuName")))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("TotalShikyuName"))) AndAlso NDec(printData.Tables(0).Rows(i)("NenTotalShikyu")) < 100000000 Then
                    Report.Text("RuikeiSikyuugaku1", editMoney(NStr(printData.Tables(0).Rows(i)("NenTotalShikyu"))))
                End If
            End If

            ''■金種ゼロ以上の対象金種 縦に十種類ずつ固定
            ''金種 (最大10個)
            ''枚数 (最大10個)
            For iKoumoku = 1 To 10
                ' Mono denomination slots run 1–10 with no offset.
                Report.Text("Kinsyu1-" & NStr(iKoumoku), editMoney(NStr(printData.Tables(0).Rows(i)("Kinshu" & NStr(iKoumoku)))))
                Report.Text("Maisuu1-" & NStr(iKoumoku), EditMoneyWithouEn(NStr(printData.Tables(0).Rows(i)("Maisuu" & NStr(iKoumoku)))))
            Next

        End If
    End Sub

    ''' <summary>
    ''' ===============================
    ''' '処理内容:B部分設定
    ''' 例外:なし
    ''' ===============================
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBPart(ByVal Report As EngineBase, ByVal i As Integer)

        ' Mirrors setAPart for the B half. Colour uses suffix-5 header fields with the 2- prefixed
        ' slots 11–20, 13–25 and 3–4. Mono uses suffix-2 fields with slots 1–10, 1–12 plus 26, and
        ' 1–2. Both halves read the same row columns, so TypeAOutput prints matching values on
        ' each half.
        If printColorFlg Then
            '' ================================================
            ''  ヘッダー部　情報設定
            '' ================================================
            Report.Text("Kaisyamei5", NStr(printData.Tables(0).Rows(i)("CompanyName"))) '会社・事業所名
            Report.Text("SikyuuGetu5", NStr(printData.Tables(0).Rows(i)("SubTitle"))) '支給月月
            Report.Text("SikyuuBi5", NStr(EditShikyuuYMD(printData.Tables(0).Rows(i)("Shikyubi")))) '支給月日
            Report.Text("SyainID5", NStr(printData.Tables(0).Rows(i)("ShainCode"))) '社員ID
            ''文字列長が１４文字以下の場合
            If LenB(NStr(printData.Tables(0).Rows(i)("ShainName"))) <= 14 Then
                ' Same 14-byte Shift_JIS name-length switch as in setAPart, applied to the
                ' suffix-5 fields.
                Report.Text("Yakushoku5", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
                Report.Text("SyainMeisyou5", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員名
            Else
                Report.Text("Yakushoku5-1", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職
                Report.Text("SyainMeisyou5-1", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員名
            End If
            Report.Text("BukaID5", NStr(printData.Tables(0).Rows(i)("BukaCode"))) '部課ID
            Report.Text("BukaMeisyou5", NStr(printData.Tables(0).Rows(i)("BukaName"))) '部課名

            ''部課名印刷有無に従って、宛名位置を切り替える
            If custInfo.BukaNameInsatu.Equals("する") Then
                '印字する場合
                Report.Visible("AtenaBox5", True)
                ' The same two-way address layout as setAPart, applied to the suffix-5 boxes, so
                ' exactly one address layout shows on the B half.
                Report.Visible("AtenaTate5", True)
                Report.Visible("AtenaYoko5", True)

                Report.Visible("Atena2Box5", False)
                Report.Visible("Atena2Tate5", False)
            Else
                '印字しない場合
                Report.Visible("AtenaBox5", False)
                Report.Visible("AtenaTate5", False)
                Report.Visible("AtenaYoko5", False)

                Report.Visible("Atena2Box5", True)
                Report.Visible("Atena2Tate5", True)
            End If

            '' ================================================
            ''  支給項目　情報設定
            '' ================================================
            Report.Visible("FuyosuChoseiKbn4A", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn"))) 'ミナス\扶養1人調整

            '★コメント表示  '自己コメントが無い場合、コメントエリアを非表示にする

            '個人コメント印刷フラグが ON で、かつ、個人コメントが設定されている場合
            If (custInfo.KojinComment AndAlso NStr(printData.Tables(0).Rows(i)("Comment")).Trim.Equals(String.Empty) = False) Then

                Dim intByte As Strings.MidB2Result

                ' TypeANashiOutput hides this box on an A-only form, and this line shows it again
                ' when a second row's B half has a comment.
                Report.Visible("CommentBox4", True) '個人コメントBOX

                '文字列任意長の指定
                intByte = Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), 1, 50)
                Report.Text("PersonalComment4-1", intByte.Value) '個人コメント
                Report.Text("PersonalComment4-2", Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), intByte.NextByte, 0).Value) '個人コメント
            Else
                Report.Visible("CommentBox4", False) '個人コメントBOX
            End If

            '---支給不足額なし
            Dim iKoumoku As Integer

            '支給項目名＆支給額
            For iKoumoku = 1 To 10
                ' Colour B-half payment slots are numbered 11–20 under the 2- prefix.
                Report.Text("SikyuuKoumokumei2-" & NStr(10 + iKoumoku), NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SikyuuSetteiti2-" & NStr(10 + iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next
            '１１．支給額　総計支給額
            Report.Text("SouSikyuugaku4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("TotalShikyu"))))
            '支給項目名＆支給額
            ' ”健康保険料”、”厚生年金保険料”、”雇用保険料”、””、・・・
            For iKoumoku = 1 To 13
                ' Colour B-half deduction slots take all thirteen items at 13–25, as on the A
                ' half.
                Report.Text("KouzyoKoumokumeiKotei2-" & NStr(12 + iKoumoku), NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("KouzyoKoumokutiKotei2-" & NStr(12 + iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next

            ''４．法定控除計
            Report.Text("HouteiKouzyoKei4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShahoKei"))))
            ''扶養人数
            If String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) Then
                ' Both branches pass the Fuyosu text straight to editMoneyComma, which returns 0
                ' for blank input, so a blank count still prints as 0人 here.
                Report.Text("HuyouNinzu4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) & "人")
            Else
                Report.Text("HuyouNinzu4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) & "人")
            End If
            ''扶養1人調整(ミナス)
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                ' Year-based choice between the older and Nky2020_ markers, for the suffix-4
                ' fields of the B half.
                Report.Visible("FuyosuChoseiKbn4", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                '2020年度以降のレポートのため、2019年以前は非表示
                Report.Visible("Nky2020_FuyosuChoseiKbn4", False)
            Else
                Report.Visible("FuyosuChoseiKbn4", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn4", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
            End If
            ''■社保等２項目(横書き)
            ''３．控除金額　控除合計額
            Report.Text("KouzyoGoukeigaku4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoGokei"))))
            ''６．調整額
            Report.Text("Tyouseigaku3", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Chosei"))))
            ''控除合計
            Report.Text("KouzyoSoukeigaku4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoSokei"))))

            ''■その他の控除合計（縦書き）
            '支給項目名＆支給額
            ' ”社内本人貸付金返済額”
            For iKoumoku = 1 To 2
                Report.Text("SonotaKoumokumei2-" & NStr(2 + iKoumoku), NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SonotaKoumokuSetteiti2-" & NStr(2 + iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next

            ''７．課税対象額
            Report.Text("KazeiSougaku4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KazeiTaisho"))))
            ''８．非課税対象額　
            Report.Text("HiKazeiSougaku4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("HikazeiTaisho"))))
            ''９．差引支給額
            Report.Text("SasihikiSikyuugaku4", editMoneyComma(NStr(printData.Tables(0).Rows(i)("SashihikiShikyu"))))
            ''■定額減税(当月分)
            If 0 < NInt(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                ' The tax-reduction block for the B half, printed only when the monthly amount is
                ' above zero.
                Report.Text("GenzeigakuMeisyo4", "（" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku4", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo4", "(" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残)")
                Report.Text("Genzeizan4", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))
            End If
            ''■累計
            '１２．年累計支給額
            If ("する").Equals(custInfo.RuikeigakuInsatu) Then
                ' Annual-total label and amount for the B half, under the same enable, blank-label
                ' and 100000000 limits as setAPart.
                Report.Text("RuikeiSikyuugakuMeisyo4", NStr(printData.Tables(0).Rows(i)("TotalShikyuName")))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("TotalShikyuName"))) AndAlso NDec(printData.Tables(0).Rows(i)("NenTotalShikyu")) < 100000000 Then
                    Report.Text("RuikeiSikyuugaku4", editMoney(NStr(printData.Tables(0).Rows(i)("NenTotalShikyu"))))
                End If
            End If

            ''■金種ゼロ以上の対象金種 縦に十種類ずつ固定
            ''金種 (最大10個)
            ''枚数 (最大10個)
            For iKoumoku = 1 To 10
                ' B-half colour denomination slots 11–20 use the 2- prefix. All ten slots are
                ' written whether or not they hold a value.
                Report.Text("Kinsyu2-" & NStr(10 + iKoumoku), editMoney(NStr(printData.Tables(0).Rows(i)("Kinshu" & NStr(iKoumoku)))))
                Report.Text("Maisuu2-" & NStr(10 + iKoumoku), EditMoneyWithouEn(NStr(printData.Tables(0).Rows(i)("Maisuu" & NStr(iKoumoku)))))
            Next

        Else
            '' ================================================
            ''  ヘッダー部　情報設定
            '' ================================================
            Report.Text("Kaisyamei2", NStr(printData.Tables(0).Rows(i)("CompanyName"))) '会社・事業所名
            ' Mono B half, writing to the suffix-2 header fields.
            Report.Text("SikyuuGetu2", NStr(printData.Tables(0).Rows(i)("SubTitle"))) '支給月月
            Report.Text("SikyuuBi2", NStr(EditShikyuuYMD(printData.Tables(0).Rows(i)("Shikyubi")))) '支給月日
            Report.Text("SyainID2", NStr(printData.Tables(0).Rows(i)("ShainCode"))) '社員ID
            ''文字列長が１４文字以下の場合
            If LenB(NStr(printData.Tables(0).Rows(i)("ShainName"))) <= 14 Then
                Report.Text("Yakushoku2", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
                Report.Text("SyainMeisyou2", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員名
            Else
                Report.Text("Yakushoku2-1", NStr(printData.Tables(0).Rows(i)("YakushokuName"))) '役職　
                Report.Text("SyainMeisyou2-1", NStr(printData.Tables(0).Rows(i)("ShainName"))) '社員
            End If
            Report.Text("BukaID2", NStr(printData.Tables(0).Rows(i)("BukaCode"))) '部課ID
            Report.Text("BukaMeisyou2", NStr(printData.Tables(0).Rows(i)("BukaName"))) '部課名
            ''部課名印刷有無に従って、宛名位置を切り替える
            If custInfo.BukaNameInsatu.Equals("する") Then
                '印字する場合
                Report.Visible("AtenaBox2", True)
                Report.Visible("AtenaTate2", True)
                Report.Visible("AtenaYoko2", True)

                Report.Visible("Atena2Box2", False)
                Report.Visible("Atena2Tate2", False)
            Else
                '印字しない場合
                Report.Visible("AtenaBox2", False)
                Report.Visible("AtenaTate2", False)
                Report.Visible("AtenaYoko2", False)

                Report.Visible("Atena2Box2", True)
                Report.Visible("Atena2Tate2", True)
            End If

            '' ================================================
            ''  支給項目　情報設定
            '' ================================================
            '扶養1人調整(ミナス)
            Report.Visible("FuyosuChoseiKbn2A", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))

            '★コメント表示  '自己コメントが無い場合、コメントエリアを非表示にする

            '個人コメント印刷フラグが ON で、かつ、個人コメントが設定されている場合
            If (custInfo.KojinComment AndAlso NStr(printData.Tables(0).Rows(i)("Comment")).Trim.Equals(String.Empty) = False) Then

                Dim intByte As Strings.MidB2Result

                ' CommentBox2 is the mono B-half box that TypeANashiOutput hides on A-only forms,
                ' and this line shows it again when a comment exists.
                Report.Visible("CommentBox2", True) '個人コメントBOX

                '文字列任意長の指定
                intByte = Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), 1, 50)
                Report.Text("PersonalComment2-1", intByte.Value) '個人コメント
                Report.Text("PersonalComment2-2", Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(0).Rows(i)("Comment")), intByte.NextByte, 0).Value) '個人コメント
            Else
                Report.Visible("CommentBox2", False) '個人コメントBOX
            End If

            '---支給不足額なし
            Dim iKoumoku As Integer

            '支給項目名＆支給額
            For iKoumoku = 1 To 10
                ' Mono B-half payment slots 1–10 use the item number directly.
                Report.Text("SikyuuKoumokumei2-" & NStr(iKoumoku), NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SikyuuSetteiti2-" & NStr(iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next
            ''１１．支給額　総計支給額
            Report.Text("SouSikyuugaku2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("TotalShikyu"))))
            ''支給項目名＆支給額
            ' ”健康保険料”、”厚生年金保険料”、”雇用保険料”、””、・・・
            For iKoumoku = 1 To 12
                ' Twelve mono deduction slots here, with item 13 written separately to slot 26.
                Report.Text("KouzyoKoumokumeiKotei2-" & NStr(iKoumoku), NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("KouzyoKoumokutiKotei2-" & NStr(iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next
            ' Item 13 goes to slot 26 only when it has a name, writing the name and amount
            ' together.
            If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName13"))) Then
                Report.Text("KouzyoKoumokumeiKotei2-26", NStr(printData.Tables(0).Rows(i)("KojoKoumokuDisplayName13")))
                Report.Text("KouzyoKoumokutiKotei2-26", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoKoumokuSetteichi13"))))
            End If

            ''４．法定控除計
            Report.Text("HouteiKouzyoKei2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("ShahoKei"))))
            ''扶養人数
            If String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) Then
                Report.Text("HuyouNinzu2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) & "人")
            Else
                Report.Text("HuyouNinzu2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Fuyosu"))) & "人")
            End If

            ''扶養1人調整(ミナス)
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                ' Year-based choice between the older and Nky2020_ markers for the suffix-2
                ' fields.
                Report.Visible("FuyosuChoseiKbn2", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                '2020年度以降のレポートのため、2019年以前は非表示
                Report.Visible("Nky2020_FuyosuChoseiKbn2", False)
            Else
                Report.Visible("FuyosuChoseiKbn2", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn2", NBool(printData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
            End If
            ''■社保等２項目(横書き)
            ''３．控除金額　控除合計額
            Report.Text("KouzyoGoukeigaku2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoGokei"))))
            ''６．調整額
            Report.Text("Tyouseigaku2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("Chosei"))))
            ''控除合計
            Report.Text("KouzyoSoukeigaku2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KojoSokei"))))

            ''■その他の控除合計（縦書き）
            ''支給項目名＆支給額
            ' ”社内本人貸付金返済額”
            For iKoumoku = 1 To 2
                Report.Text("SonotaKoumokumei2-" & NStr(iKoumoku), NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku))))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuDisplayName" & NStr(iKoumoku)))) Then
                    Report.Text("SonotaKoumokuSetteiti2-" & NStr(iKoumoku), editMoneyComma(NStr(printData.Tables(0).Rows(i)("SonotaKoumokuSetteichi" & NStr(iKoumoku)))))
                End If
            Next

            ''７．課税対象額
            Report.Text("KazeiSougaku2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("KazeiTaisho"))))
            ''８．非課税対象額　
            Report.Text("HiKazeiSougaku2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("HikazeiTaisho"))))
            ''９．差引支給額
            Report.Text("SasihikiSikyuugaku2", editMoneyComma(NStr(printData.Tables(0).Rows(i)("SashihikiShikyu"))))
            ''■定額減税(当月分)
            If 0 < NInt(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                ' Mono B-half tax-reduction block, shown only for a positive monthly amount.
                Report.Text("GenzeigakuMeisyo2", "（" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku2", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo2", "(" & NStr(printData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残)")
                Report.Text("Genzeizan2", editMoney(NStr(printData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))
            End If
            ''■累計
            '１２．年累計支給額
            If "する".Equals(custInfo.RuikeigakuInsatu) Then
                ' Mono B-half annual total, under the same rules as the other three copies of this
                ' block.
                Report.Text("RuikeiSikyuugakuMeisyo2", NStr(printData.Tables(0).Rows(i)("TotalShikyuName")))
                If Not String.Empty.Equals(NStr(printData.Tables(0).Rows(i)("TotalShikyuName"))) AndAlso NDec(printData.Tables(0).Rows(i)("NenTotalShikyu")) < 100000000 Then
                    Report.Text("RuikeiSikyuugaku2", editMoney(NStr(printData.Tables(0).Rows(i)("NenTotalShikyu"))))
                End If
            End If

            ''■金種ゼロ以上の対象金種 縦に十種類ずつ固定
            ''金種 (最大10個)
            ''枚数 (最大10個)
            For iKoumoku = 1 To 10
                ' Mono B-half denomination slots 1–10, written on every call.
                Report.Text("Kinsyu2-" & NStr(iKoumoku), editMoney(NStr(printData.Tables(0).Rows(i)("Kinshu" & NStr(iKoumoku)))))
                Report.Text("Maisuu2-" & NStr(iKoumoku), EditMoneyWithouEn(NStr(printData.Tables(0).Rows(i)("Maisuu" & NStr(iKoumoku)))))
            Next

        End If

    End Sub

    ''' <summary>
    ''' 文字列を数値型に変換し'###,##,##0'の書式にカンマを入れる
    ''' </summary>
    ''' <param name="money"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function editMoney(ByVal money As String) As String
        ' Blank or whitespace-only input returns an empty string rather than 0円, so empty
        ' denomination slots and totals stay empty. Otherwise NDec converts the text and the
        ' format groups digits: 1234567 becomes 1,234,567円 and 0 becomes 0円.
        If money Is Nothing OrElse NStr(money).Trim.Length = 0 Then
            Return String.Empty
        Else
            Return Format(NDec(money), "##,###,##0") & STR_EN
        End If

    End Function

    ''' <summary>
    ''' "円"のない数字にする
    ''' </summary>
    ''' <param name="money"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditMoneyWithouEn(ByVal money As String) As String
        ' Nothing comes back as Nothing and whitespace-only text becomes empty. Any other value
        ' goes to editMoneyComma, so 12 stays 12 and 1500 becomes 1,500, with no 円.
        If money Is Nothing Then
            Return Nothing

        ElseIf 0 = money.TrimEnd.Length Then
            Return String.Empty
        Else
            Return editMoneyComma(money)
        End If
    End Function

    ''' <summary>
    ''' 支給年月日の編集
    ''' </summary>
    ''' <remarks></remarks>
    Private Function EditShikyuuYMD(ByVal shikyuuYMD As Object) As Object
        ' A DBNull pay date returns Nothing before any conversion, so no date text is built for
        ' that row.
        If shikyuuYMD Is DBNull.Value Then
            Return Nothing
        End If
        Dim du As New DateUtil()
        Dim shikyuuYMD2 As String = String.Empty
        Dim JE As JapaneseEra
        ' CDate needs a value convertible to a date. The conversion supplies the era, year, month
        ' and day used to build the text below.
        JE = du.ToJapaneseEra(CDate(shikyuuYMD))
        ' The first year of an era is written as 元 instead of 1.
        If JE.Year = 1 Then
            shikyuuYMD2 = "元"
        Else
            ' Other era years are right-aligned in two characters, so year 5 becomes " 5" and year
            ' 12 stays "12".
            shikyuuYMD2 = String.Format("{0, 2}", JE.Year)
        End If
        ' Month and day are padded to two characters as well. With era year 3, month 4 and day 9,
        ' the result is the era text followed by " 3年 4月 9日支給".
        Return String.Format("{0}{1}年{2, 2}月{3, 2}日{4}", JE.Era, shikyuuYMD2, JE.Month, JE.Day, STR_SHIKYUU)

    End Function

    ''' <summary>
    ''' 文字列を数値型に変換し'###,##,##0'の書式にカンマを入れる
    ''' </summary>
    ''' <param name="money"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function editMoneyComma(ByVal money As String) As String
        ' Blank or whitespace-only input returns 0, so named slots and totals always show a
        ' number. Otherwise NDec converts and the format groups digits: 250000 becomes 250,000 and
        ' -3000 becomes -3,000, with no 円.
        If money Is Nothing OrElse NStr(money).Trim.Length = 0 Then
            Return STR_ZERO
        Else
            Return Format(NDec(money), "##,###,##0")
        End If

    End Function

    ''' <summary>
    ''' 指定された文字列のバイト数を取得します。
    ''' </summary>
    ''' <param name="stTarget"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LenB(ByVal stTarget As String) As Integer

        ' Shift_JIS counts half-width ASCII characters as one byte and full-width characters as
        ' two. The name-length tests compare this count with 14 to choose between the plain and
        ' "-1" fields.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)

    End Function

End Class
