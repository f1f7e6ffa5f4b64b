' Fills a paged report form through the report engine, five employee rows per page, from four
' tables that OutputEdit copies out of the caller's data set into printData in a fixed order:
' client info, calculation rows, insurance settings, offices. OutputEdit counts the pages first,
' either over all rows or, in per-office mode, per run of equal JigyoshoCode so that each office
' starts on a fresh page. It then opens one form per page and writes each row into slot fields
' 01–05 for colour output or 06–10 for monochrome. Before reading NkyHokenRow and
' CmmKomonsakiInfoRow, it sets the jimushoID and naibuID fields from the current row, because both
' properties filter by those fields. The smaller helpers build the header reference code, split
' postal and phone numbers, turn compact year-month text into dates and apply the numeric formats.
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Strings
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Windows.Forms

''' --------------------------------------------------------------------------------
''' <summary>
''' 算定 月変以外月次届改訂用月次帳票　既存　
''' </summary>
''' <remarks></remarks>
''' <history>
''' 性能対応　2016/06/06
''' 2016/10/20　副作用発生調査　改修（Ver0.17)
''' </history>
''' --------------------------------------------------------------------------------
<ClassVersion("12.1.0")> _
Public Class NkySanteiGeppenTodokeEdit
    Inherits EditBase

    '帳票ID
    Private Const FORMNAME As String = "NkySanteiGeppenTodoke"
    '機能名
    Private Const CLASSNAME As String = "NkySanteiGeppenTodoke"
    '固定文字レイヤ
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    'カラー用レイヤ
    Private Const LEIYA_COLOR As String = "DATA(COLOR), LABEL(COLOR), WAKU(COLOR)"

    '元号
    Private Const MEIJI As String = "明治"
    ''' <summary>
    ''' These era names are compared with the Era text that DateUtil.ToJapaneseEra returns; only
    ''' these four are turned into a one-digit code for the birthday field.
    ''' </summary>
    Private Const TAISYOU As String = "大正"
    Private Const SHOUWA As String = "昭和"
    Private Const HEISEI As String = "平成"

    '全種最後の1ケタの略記
    Private Const STR_ZERO As String = "0"
    ''' <summary>
    ''' STR_ZERO is compared with the text of the prior-amount columns to blank them; STR_ONE,
    ''' STR_THREE, STR_FIVE and STR_SEVEN are the birthday era codes for Meiji, Taisho, Showa and
    ''' Heisei in that order.
    ''' </summary>
    Private Const STR_ONE As String = "1"
    Private Const STR_TWO As String = "2"
    Private Const STR_THREE As String = "3"
    Private Const STR_FIVE As String = "5"
    Private Const STR_SIX As String = "6"
    Private Const STR_SEVEN As String = "7"

    '保険者番号用フォーマット
    Private Const FORMAT_1 As String = "##,###,##0"
    ''' <summary>
    ''' Both patterns group thousands with commas and force at least one digit, so 0 prints as "0"
    ''' and 1234567 prints as "1,234,567"; FORMAT_2 allows one more leading digit.
    ''' </summary>
    Private Const FORMAT_2 As String = "###,###,##0"

    ' 区切り処理
    Private Const SLASH As String = "/"

    '区切り処理
    Private Const HALF As String = "-"

    '【グリッドデータ】
    '01) グリッド定義名称(複数指定可)
    Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"  '// 顧問先情報

    '02) データテーブル
    Private Const T_NkyShahoSantei As String = "T_NkyShahoSantei"  '// 社保算定情報

    ''' <summary>
    ''' Each table-name constant is used to read info.Data and also to look tables up in printData
    ''' by name, which works because DataTable.Copy keeps the TableName.
    ''' </summary>
    Private Const M_NkyHoken As String = "M_NkyHoken" '// 健保・厚年控除情報

    Private Const M_NkyJigyosho As String = "M_NkyJigyosho" '// 事業所情報

    ''' <summary>
    ''' The full-width hyphen joins the two reference-code parts in GetSeiriCode, while HALF, the
    ''' ASCII hyphen, splits postal and phone numbers and separates the era code in the birthday
    ''' field.
    ''' </summary>
    Private Const HAIFUN As String = "－"                      '；ハイフン

    '印刷クラス設定用データセット
    Private printData As DataSet
    'カラー印刷
    Private printColorFlg As Boolean
    '事業所コード
    Private jigyoshoCode As String
    ''' <summary>
    ''' These two fields hold the keys of the row being printed; OutputEdit sets them inside the row
    ''' loop, just before the two filter properties read them.
    ''' </summary>
    Private jimushoID As String
    Private naibuID As Integer
    '顧問先情報
    Private custInfo As NkySanteiOutputCustomInfo


    ''' <summary>
    ''' printData starts with no tables; OutputEdit adds them, so the filter properties and
    ''' GetSeiriCode can only work once OutputEdit has run.
    ''' </summary>
    Public Sub New()

        '初期化
        printData = New DataSet()
        printColorFlg = False
        jigyoshoCode = String.Empty
        jimushoID = String.Empty
        naibuID = 0

    End Sub

    ''' <summary>
    ''' 事務所ID、内部IDで健保・厚年控除情報を取得する
    ''' </summary>
    Private ReadOnly Property NkyHokenRow() As DataRow()
        Get
            Dim filter As String
            ' Both keys go into the filter as quoted literals. Tables(2) is the M_NkyHoken copy
            ' only because OutputEdit adds the tables in the order client info, calculation rows,
            ' insurance settings, offices.
            filter = "JimushoID = '" & jimushoID & "' AND NaibuID = '" & CStr(naibuID) & "'"
            Return printData.Tables(2).Select(filter)
        End Get
    End Property

    ''' <summary>
    ''' 事務所ID、内部IDで顧問先情報を取得する
    ''' </summary>
    Private ReadOnly Property CmmKomonsakiInfoRow() As DataRow()
        Get
            Dim filter As String
            filter = "JimushoID = '" & jimushoID & "' AND NaibuID = '" & CStr(naibuID) & "'"
            ' Tables(0) is the client-info copy. Select returns every matching row, or an empty
            ' array when none match; callers check the length and read only the first row.
            Return printData.Tables(0).Select(filter)
        End Get
    End Property

    ''' <summary>
    ''' DBから取得した値をフォーマットしたものを返す
    ''' </summary>
    ''' <param name="dataFormat">データフォーマット</param>
    ''' <param name="param">値を変換する値</param>
    ''' <returns>String</returns>
    ''' <remarks>
    ''' created 2013/02/25
    ''' </remarks>
    ''' <hisrory></hisrory>
    Private Function SetDataFormat(dataFormat As String, param As Decimal) As String

        'リターン変数定義
        Dim ret As String = String.Empty

        If String.Empty.Equals(param) Then
            Return ret
        End If

        ' Format applies the .NET custom numeric pattern to the decimal; with FORMAT_1, 250000
        ' becomes "250,000" and 0 becomes "0".
        ret = Format(param, dataFormat)

        Return ret

    End Function

    ''' <summary>
    ''' 入力文字列から指定した年月を切り出す
    ''' </summary>
    ''' <param name="param">入力文字列</param>
    ''' <param name="index">年月を取得する為の値</param>
    ''' <returns>String</returns>
    ''' <remarks>
    ''' created 2013/02/25
    ''' </remarks>
    ''' <hisrory></hisrory>
    Private Function GetYearMonth(param As String, index As Integer) As String

        'リターン変数定義
        Dim ret As String = String.Empty

        If String.Empty.Equals(param) Then
            Return ret
        End If

        ' A 10-character value in yyyy/MM/dd form loses its slashes to become yyyyMMdd; a value of
        ' any other length is used as it is, so it must already begin with the four-digit year.
        If 10 = param.Length Then
            param = param.Replace(SLASH, String.Empty)
        End If

        ' Index 1 returns the first four characters (the year) and index 2 the next two (the
        ' month); any other index returns an empty string. Substring throws
        ' ArgumentOutOfRangeException if the text is too short.
        Select Case index
            Case 1
                ret = param.Substring(0, 4)
            Case 2
                ret = param.Substring(4, 2)
        End Select

        Return ret

    End Function

    ''' <summary>
    ''' 入力された郵便番号を分割して返す
    ''' </summary>
    ''' <param name="param">入力文字列</param>
    ''' <param name="flag">分割フラグ</param>
    ''' <returns>　True = 郵便番号前半 / False = 郵便番号後半</returns>
    ''' <remarks>
    ''' created 2013/02/25
    ''' </remarks>
    ''' <hisrory></hisrory>
    Private Function GetZipCode(param As String, flag As Boolean) As String

        'リターン変数定義
        Dim ret As String = String.Empty

        Dim strZipCdArray(2) As String

        If String.Empty.Equals(param) Then
            Return ret
        End If

        ' Splitting "123-4567" on the ASCII hyphen gives {"123", "4567"}; a value with no hyphen
        ' gives a one-element array, so only the first part can be non-empty.
        strZipCdArray = param.Split(CChar(HALF))

        If flag Then
            ret = strZipCdArray(0)
        Else
            'ハイフン区切りで入ってない場合も平気にする
            If 1 < strZipCdArray.Length Then
                ret = strZipCdArray(1)
            Else
                ret = String.Empty
            End If
        End If

        Return ret

    End Function

    ''' <summary>
    ''' 入力された電話番号を分割して返す
    ''' </summary>
    ''' <param name="param">入力文字列</param>
    ''' <param name="type">分割フラグ</param>
    ''' <returns>電話番号1～3個目</returns>
    ''' <remarks>
    ''' created 2013/02/25
    ''' </remarks>
    ''' <hisrory></hisrory>
    Private Function GetTelNo(param As String, type As Integer) As String

        Dim ret As String = String.Empty

        Dim strTelArray(3) As String

        If String.Empty.Equals(param) Then
            Return ret
        End If

        ' Splitting "11-2222-3333" gives three parts, returned for type 1, 2 and 3; with fewer
        ' hyphens, the missing parts come back as empty strings.
        strTelArray = param.Split(CChar(HALF))

        ' A type outside 1 to 3 matches no Case and returns the empty string.
        Select Case type
            Case 1
                ret = strTelArray(0)
            Case 2
                If 2 <= strTelArray.Length Then
                    ret = strTelArray(1)
                End If
            Case 3
                If 3 <= strTelArray.Length Then
                    ret = strTelArray(2)
                End If

        End Select

        Return ret

    End Function

    ''' <summary>
    ''' DBから取得した値をフォーマットしたものを返す
    ''' </summary>
    ''' <param name="param">取得する値</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' created 2013/12/20
    ''' </remarks>
    ''' <hisrory></hisrory>
    Private Function DateFormat(param As String) As String

        ' Turns a compact yyyyMM value into yyyy/MM/1, the first of that month, so CDate can parse
        ' it. The input needs at least six characters, or Substring throws.
        Return param.Substring(0, 4) + SLASH + param.Substring(4, 2) + SLASH + "1"

    End Function
    ''' <summary>
    ''' 事業所コードから整理記号を取得する
    ''' <param name="targetJigyoshoCode">事業所コード</param>
    ''' <returns>取得結果らの値</returns>
    ''' <see>なし</see>
    ''' <remarks>
    ''' 2014/12/05 (新規作成)
    ''' </remarks>
    Private Function GetSeiriCode(ByVal targetJigyoshoCode As String) As StructSeiriCode

        Dim KenpoKanyuKbn As Boolean
        Dim KenpoSeiriCode1 As String
        Dim KenpoSeiriCode2 As String

        Dim KounenKanyuKbn As Boolean
        Dim KounenSeiriCode1 As String
        Dim KounenSeiriCode2 As String

        ' "0" is the JigyoshoID of the base settings row, so it is kept when no office code is
        ' given or the code matches no office.
        Dim JigyoshoID As String = "0"

        If Not targetJigyoshoCode.Equals(String.Empty) Then
            ' The office code goes into the filter unquoted, so DataTable.Select compares it as a
            ' number; only the first matching office's JigyoshoID is used.
            Dim wrkRowJigyosho As DataRow() = printData.Tables(M_NkyJigyosho).Select(" JigyoshoCode = " + targetJigyoshoCode)
            If wrkRowJigyosho.Length > 0 Then
                JigyoshoID = NullReplace.NStr(wrkRowJigyosho(0)("JigyoshoID"))
            End If
        End If


        ' The base row, JigyoshoID 0, supplies both membership flags and the pension codes. If
        ' there is no base row, the function ends without an explicit Return, and VB then hands
        ' back a default StructSeiriCode whose strings are Nothing.
        Dim wrkRow As DataRow() = printData.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")
        If wrkRow.Length > 0 Then
            KenpoKanyuKbn = NullReplace.NBool(wrkRow(0)("KenpoKanyuKbn"))
            KenpoSeiriCode1 = NullReplace.NStr(wrkRow(0)("KenpoSeiriCode1"))
            KenpoSeiriCode2 = NullReplace.NStr(wrkRow(0)("KenpoSeiriCode2"))

            KounenKanyuKbn = NullReplace.NBool(wrkRow(0)("KounenKanyuKbn"))
            KounenSeiriCode1 = NullReplace.NStr(wrkRow(0)("KounenSeiriCode1"))
            KounenSeiriCode2 = NullReplace.NStr(wrkRow(0)("KounenSeiriCode2"))

            If Not JigyoshoID.Equals("0") Then
                ' An office-specific settings row overrides only the two health-insurance code
                ' parts; the flags and pension codes stay as read from the base row.
                Dim wrkRowHokenSecond As DataRow() = printData.Tables(M_NkyHoken).Select(" JigyoshoID = " + JigyoshoID)
                If wrkRowHokenSecond.Length > 0 Then
                    KenpoSeiriCode1 = NullReplace.NStr(wrkRowHokenSecond(0)("KenpoSeiriCode1"))
                    KenpoSeiriCode2 = NullReplace.NStr(wrkRowHokenSecond(0)("KenpoSeiriCode2"))
                End If
            End If

            Dim seiri As StructSeiriCode
            Dim strHyphen As String
            ' Health-insurance membership takes precedence, and pension codes are used only when
            ' that flag is False. If both flags are False, seiri keeps its default fields, which
            ' are Nothing.
            If KenpoKanyuKbn Then
                'いずれも空ならバックわざわざ空じゃないものを返さなくてもよい
                If Not KenpoSeiriCode1.Equals(String.Empty) OrElse Not KenpoSeiriCode2.Equals(String.Empty) Then
                    ' The full-width hyphen goes in only when both parts are present: "AB" and
                    ' "12" give "AB－12", a lone "AB" gives "AB", and two empty parts leave all
                    ' three fields empty.
                    If KenpoSeiriCode1.Equals(String.Empty) OrElse KenpoSeiriCode2.Equals(String.Empty) Then
                        strHyphen = String.Empty
                    Else
                        strHyphen = HAIFUN
                    End If
                    seiri.SeiriCode = KenpoSeiriCode1 + strHyphen + KenpoSeiriCode2
                    seiri.SeiriCode1 = KenpoSeiriCode1
                    seiri.SeiriCode2 = KenpoSeiriCode2
                Else
                    seiri.SeiriCode = String.Empty
                    seiri.SeiriCode1 = String.Empty
                    seiri.SeiriCode2 = String.Empty
                End If
            ElseIf KounenKanyuKbn Then
                If Not KounenSeiriCode1.Equals(String.Empty) OrElse Not KounenSeiriCode2.Equals(String.Empty) Then
                    If KounenSeiriCode1.Equals(String.Empty) OrElse KounenSeiriCode2.Equals(String.Empty) Then
                        strHyphen = String.Empty
                    Else
                        strHyphen = HAIFUN
                    End If
                    ' Same joining rule as the health-insurance branch, applied to the pension
                    ' code parts.
                    seiri.SeiriCode = KounenSeiriCode1 + strHyphen + KounenSeiriCode2
                    seiri.SeiriCode1 = KounenSeiriCode1
                    seiri.SeiriCode2 = KounenSeiriCode2
                Else
                    seiri.SeiriCode = String.Empty
                    seiri.SeiriCode1 = String.Empty
                    seiri.SeiriCode2 = String.Empty
                End If
            End If
            Return seiri
        End If

    End Function
  
    ''' <summary>
    ''' 帳票を印刷する内容を設定する
    ''' </summary>
    ''' <param name="Report">帳票クラス</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks>
    ''' created 2012/11/27
    ''' </remarks>
    Public Overrides Sub OutputEdit(Report As EngineBase, info As OutputInfoItem)

        '【グリッドデータ】
        'ページｶｳﾝﾀ
        Dim pCount As Integer = 0

        '印刷件数
        Dim lpCount As Integer = 0

        ' flg turns True only after FormOpen and the printer setup succeed, so the Finally block
        ' closes only a form that was actually opened.
        Dim flg As Boolean = False

        '社員数
        Dim rCount As Integer = 0

        Dim printCount As Integer = 0

        ' index counts the rows in the current office run; lpCount, which picks the slot on the
        ' page, is derived from it. idx is the overall row position in the calculation table and
        ' is never reset.
        Dim index As Integer = 0

        Dim idx As Integer = 0
        Dim HokenKbn As String

        Dim dtData As DataTable

        Dim birthYear As String
        Dim birthMonth As String
        Dim birthDay As String

        '西暦を和暦に
        Dim warekiUtil As New DateUtil()
        Dim wareki As JapaneseEra

        '一行取得
        Dim dr() As DataRow
        Dim komonsakiDr() As DataRow       '顧問先情報テーブル

        'バイト対応　20150130
        Dim ReplacedString As MidB2Result

        ' The Add order fixes the numeric indices used elsewhere: 0 is client info, 1 is the
        ' calculation rows, 2 is insurance settings and 3 is offices.
        printData.Tables.Add(info.Data.Tables(M_CmmKomonsakiInfo).Copy())
        printData.Tables.Add(info.Data.Tables(T_NkyShahoSantei).Copy())
        printData.Tables.Add(info.Data.Tables(M_NkyHoken).Copy())
        printData.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy())

        '　事務所により表示行数が異なる
        ' 事務所ID、内部ID で条件指定し20行以内の行数を取得
        '選択するテーブルは社保算定情報
        rCount = info.Data.Tables(1).Rows.Count

        '帳票カラー区分
        printColorFlg = ReportCommonInfo.Instance.Color

        'データセットから値を取得
        custInfo = CType(info.Customize, NkySanteiOutputCustomInfo)

        '健保・厚年共通あり、厚年複数のとき
        HokenKbn = NullReplace.NStr(info.Data.Tables(M_NkyHoken).Rows(0)("KenpoKbn"))
        '出力種別
        Dim outputKbn As Integer = custInfo.JigyoshoPageFlgValue
        ' HokenKbn comes from the first settings row, so that table must have at least one row.
        ' HokenKbn, outputKbn and seiriCodeView together decide below whether the client's address
        ' block is printed.
        Dim seiriCodeView As Integer = custInfo.komonsakiInfoFlgValue


        ' With outputKbn 1, rows are grouped by office and each office starts on a new page, so
        ' the page count is summed per office rather than taken over all rows.
        If 1 = outputKbn Then

            'Union的な
            dtData = info.Data.Tables(T_NkyShahoSantei).Clone()

            Dim drow As DataRow
            '行の格納は後からがよいかも
            drow = dtData.NewRow()
            ' The first calculation row is always imported as the first office, so this branch
            ' needs at least one row. ImportRow copies the row into dtData, and the row made by
            ' NewRow is discarded.
            drow = info.Data.Tables(T_NkyShahoSantei).Rows(0)
            dtData.ImportRow(drow)

            '複数の事業所データをセット
            For idxA As Integer = 0 To rCount - 2
                Dim rowJigyoshoCode As String = NullReplace.NStr(info.Data.Tables(T_NkyShahoSantei).Rows(idxA)("JigyoshoCode"))
                Dim nextJigyoshoCode As String = NullReplace.NStr(info.Data.Tables(T_NkyShahoSantei).Rows(idxA + 1)("JigyoshoCode"))

                ' Only a row whose JigyoshoCode differs from the row before it starts a new entry,
                ' so dtData holds one row per run of equal codes; the rows are expected to arrive
                ' grouped by office.
                If rowJigyoshoCode.Equals(nextJigyoshoCode) Then
                    Continue For
                End If

                drow = dtData.NewRow()
                drow = info.Data.Tables(T_NkyShahoSantei).Rows(idxA + 1)
                dtData.ImportRow(drow)
            Next

            Dim TblCnt As Integer = dtData.Rows.Count
            For idxE As Integer = 1 To TblCnt
                Dim SCode As String = dtData.Rows(idxE - 1)("JigyoshoCode").ToString()
                Dim cnt As Integer
                If Not String.Empty.Equals(SCode) Then
                    ' Counts every calculation row with that office code, comparing it unquoted as
                    ' a number; an empty code counts the rows whose code is null.
                    cnt = info.Data.Tables(T_NkyShahoSantei).Select(" JigyoshoCode =" & SCode).Length
                Else
                    cnt = info.Data.Tables(T_NkyShahoSantei).Select(" JigyoshoCode is null ").Length
                End If

                ' Each office needs its row count divided by five, rounded up: 7 rows give 2 pages
                ' and 3 rows give 1, so codes with 7 and 3 rows make 3 pages.
                If cnt Mod 5 = 0 Then
                    pCount += (cnt \ 5)
                Else
                    pCount += ((cnt \ 5) + 1)
                End If
            Next


        Else
            ''ページ数の計算と設定
            If 0 = rCount Mod 5 Then
                'rCount / 最大行数(5)
                pCount = rCount \ 5
            Else
                ' Without office grouping, the page count is simply the row count divided by five,
                ' rounded up: 12 rows give 2 full pages plus 1 page for the remainder, so 3 pages.
                pCount = rCount \ 5 + 1
            End If

        End If
        'ページ数分ループする
        For pcnt = 0 To pCount - 1

            ' Each page opens its own form, and Finally closes it even when writing a row throws;
            ' the exception still propagates to the caller after the close.
            Try

                flg = False

                'フォームオープン
                Report.FormOpen(FORMNAME, True)

                With CType(EngineCOReports.crDraw, CoReportsU.CrDrawClass).Printer
                    ' Unless the multi-page option is set, a printer left at paper size 13 is
                    ' switched to size 9 and scaled to 115 percent before any field is written.
                    If Not custInfo.MultiPageFlg AndAlso .PaperSize = 13 Then
                        .PaperSize = 9 'A4
                        .PrintScale = 115
                    End If
                End With

                ' From here on the form is open, so the Finally block must close it.
                flg = True

                'カラー白黒でフォーマットを切り替える
                setReprotControlsVisible(Report, printColorFlg)

                '5行ループ
                For p = 0 To 4
                    'データ数分繰り返し
                    If idx = printData.Tables(1).Rows.Count Then
                        ' Once every calculation row has been printed, the loop stops and the
                        ' remaining slots on this page stay blank.
                        Exit For
                    End If

                    printCount = p

                    If 1 = outputKbn Then
                        ' From the second slot on, a change of office code against the previous
                        ' row ends this page early. index is reset so the next office's first row
                        ' lands in the first slot of the next page.
                        If 0 < printCount Then
                            '午前・午後の切り替え時に事業者が違ったら切り替えて印刷開始
                            jigyoshoCode = NullReplace.NStr(printData.Tables(1).Rows(idx)("JigyoshoCode"))
                            Dim prevJigyoshoCode As String = NullReplace.NStr(printData.Tables(1).Rows(idx - 1)("JigyoshoCode"))

                            If Not jigyoshoCode.Equals(prevJigyoshoCode) Then
                                index = 0
                                Exit For
                            End If
                        End If
                    Else
                        ' In the ungrouped mode the loop also stops at rCount, the row count read
                        ' from the second table of the input data set.
                        If rCount <= idx Then
                            Exit For
                        End If
                    End If

                    '事業所ID
                    jimushoID = NullReplace.NStr(printData.Tables(1).Rows(idx)("JimushoID"))
                    ' These keys must be set before NkyHokenRow and CmmKomonsakiInfoRow are read,
                    ' because both properties filter by the current values.
                    naibuID = NullReplace.NInt(printData.Tables(1).Rows(idx)("NaibuID"))

                    'データの取得
                    dr = NkyHokenRow
                    komonsakiDr = CmmKomonsakiInfoRow

                    If printColorFlg Then

                        'レイヤ指定
                        Report.LayerSet(LEIYA_COLOR)

                        ' The reference code is printed only when a settings row matches this
                        ' row's keys. In per-office mode the row's own office code selects any
                        ' office-specific override; otherwise the base settings row is used.
                        If 0 < dr.Length Then
                            Dim ret As StructSeiriCode
                            '2015.11.03【単体】障害報告No.45（事業所毎出力の任意設定にチェックを入れている場合の整理記号出力の件）
                            If 1 = outputKbn Then
                                ret = GetSeiriCode(NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(idx)("JigyoshoCode")))
                            Else
                                ret = GetSeiriCode(String.Empty)
                            End If
                            Report.Text("KenpoSeiriCode", ret.SeiriCode)
                        End If

                        ' Colour slots are named with "-0" followed by lpCount plus 1, giving
                        ' suffixes 01 to 05 for the five rows of the page.
                        Report.Text("KenpoCode-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("KenpoCode")))

                        'バイト対応 20150130
                        ReplacedString = MidB2(NullReplace.NStr(printData.Tables(1).Rows(idx)("ShainName")), 1, 18)
                        ' In the colour layout, the employee name is passed through MidB2 from
                        ' position 1 with length 18 before it is printed.
                        Report.Text("ShainName-0" & NullReplace.NStr(lpCount + 1), ReplacedString.Value)

                        '生年月日
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("Birthday")) Then

                            'Birthdayを和暦に
                            wareki = warekiUtil.ToJapaneseEra(CDate(printData.Tables(1).Rows(idx)("Birthday")))


                            ' The era is mapped to its one-digit code with the constants above, so
                            ' a Showa birthday gets "5".
                            Select Case wareki.Era
                                Case Is = MEIJI
                                    birthYear = STR_ONE
                                Case Is = TAISYOU
                                    birthYear = STR_THREE
                                Case Is = SHOUWA
                                    birthYear = STR_FIVE
                                Case Is = HEISEI
                                    birthYear = STR_SEVEN
                            End Select

                            ' 月日
                            birthMonth = (NullReplace.NStr(printData.Tables(1).Rows(idx)("Birthday"))).Substring(5, 2)
                            ' Month and day are cut from the text form of the Birthday value at
                            ' offsets 5 and 8, which assumes a yyyy/MM/dd-shaped string.
                            birthDay = (NullReplace.NStr(printData.Tables(1).Rows(idx)("Birthday"))).Substring(8, 2)
                            ' The field reads era code, hyphen, era year padded to two digits,
                            ' then month and day: era year 5 with month 04 and day 12 gives
                            ' "5-050412".
                            Report.Text("Birthday-0" & NullReplace.NStr(lpCount + 1), birthYear + HALF + NullReplace.NStr(wareki.Year).PadLeft(2, "0"c) + birthMonth + birthDay)
                        End If

                        '６歳到達区分
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("ShahoShubetsu")) Then
                            Report.Text("ShahoShubetsu-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShahoShubetsu")))
                        End If

                        '従前額（健保）千円単位
                        If STR_ZERO = NullReplace.NStr(printData.Tables(1).Rows(idx)("JyuzenKenpoHoushu")) Then
                            ' A stored amount of exactly "0" prints as blank rather than "0".
                            Report.Text("JyuzenKenpoHoushu-0" & NullReplace.NStr(lpCount + 1), "")
                        Else
                            ' Other amounts are shown in thousands with integer division, which
                            ' truncates: 98500 becomes 98 and 1234567 becomes "1,234".
                            Report.Text("JyuzenKenpoHoushu-0" & NullReplace.NStr(lpCount + 1), Format(NullReplace.NInt(printData.Tables(1).Rows(idx)("JyuzenKenpoHoushu")) \ 1000, FORMAT_2))
                        End If

                        '従前額（厚年）千円単位
                        If STR_ZERO = NullReplace.NStr(printData.Tables(1).Rows(idx)("JyuzenKounenHoushu")) Then
                            Report.Text("JyuzenKounenHoushu-0" & NullReplace.NStr(lpCount + 1), "")
                        Else
                            Report.Text("JyuzenKounenHoushu-0" & NullReplace.NStr(lpCount + 1), Format(NullReplace.NInt(printData.Tables(1).Rows(idx)("JyuzenKounenHoushu")) \ 1000, FORMAT_2))

                        End If

                        '従前改定月
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("JyuzenKaiteiTsuki")) AndAlso "000000".Equals(printData.Tables(1).Rows(idx)("JyuzenKaiteiTsuki")) = False Then
                            ' A yyyyMM value that is not null and not "000000" becomes yyyy/MM/01,
                            ' and its era year and month are printed in separate fields.
                            Dim juzenKaiteiTsuki As DateTime = CDate((NullReplace.NStr(printData.Tables(1).Rows(idx)("JyuzenKaiteiTsuki"))).Insert(4, SLASH) + SLASH + "01")

                            Report.Text("JyuzenKaiteiNen-0" & NullReplace.NStr(lpCount + 1), warekiUtil.ToJapaneseEra(juzenKaiteiTsuki).Year)
                            Report.Text("JyuzenKaiteiTsuki-0" & NullReplace.NStr(lpCount + 1), warekiUtil.ToJapaneseEra(juzenKaiteiTsuki).Month)
                        End If

                        '理由
                        ReplacedString = MidB2(NullReplace.NStr(printData.Tables(1).Rows(idx)("biko")), 1, 26)
                        ' The reason text is passed through MidB2 from position 1 with length 26
                        ' before printing, in both layouts.
                        Report.Text("Riyu-0" & NullReplace.NStr(lpCount + 1), ReplacedString.Value)

                        '支払月数１～3
                        Report.Text("ShiharaiKisoTsuki1-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoTsuki1")))
                        Report.Text("ShiharaiKisoNissu1-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoNissu1")))
                        Report.Text("ShiharaiKisoTsuki2-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoTsuki2")))
                        Report.Text("ShiharaiKisoNissu2-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoNissu2")))
                        Report.Text("ShiharaiKisoTsuki3-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoTsuki3")))
                        Report.Text("ShiharaiKisoNissu3-0" & NullReplace.NStr(lpCount + 1), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoNissu3")))

                        '基礎金額　該当行があるときのみ表示
                        Report.Text("KinsenShiharai1-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("KinsenShiharai1"))))
                        ' The payment amounts are converted with NDec and formatted by
                        ' SetDataFormat, so a zero amount prints as "0" instead of blank.
                        Report.Text("KinsenShiharai2-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("KinsenShiharai2"))))
                        Report.Text("KinsenShiharai3-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("KinsenShiharai3"))))

                        '現物額
                        '支払月数１～3
                        Report.Text("GenbutsuShiharai1-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("GenbutsuShiharai1"))))
                        Report.Text("GenbutsuShiharai2-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("GenbutsuShiharai2"))))
                        Report.Text("GenbutsuShiharai3-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("GenbutsuShiharai3"))))

                        '支払小計
                        Report.Text("ShiharaiGokei1-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShiharaiGakuKei1"))))
                        Report.Text("ShiharaiGokei2-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShiharaiGakuKei2"))))
                        Report.Text("ShiharaiGokei3-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShiharaiGakuKei3"))))

                        '支給合計
                        Report.Text("ShikyuGoukei-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShikyuGoukei"))))

                        '適用月数(年・月)
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")) Then
                            ' TekiyoKaishiYm goes through DateFormat to the first of its month;
                            ' the era year and the month are each padded with spaces to two
                            ' characters, so 5 prints as " 5".
                            wareki = warekiUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")))))
                            Report.Text("TekiyoKaishiYmYear-0" & NullReplace.NStr(lpCount + 1), wareki.Year.ToString.PadLeft(2, " "c))
                        End If
                        '適用月数(月)
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")) Then
                            wareki = warekiUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")))))
                            Report.Text("TekiyoKaishiYmMonth-0" & NullReplace.NStr(lpCount + 1), wareki.Month.ToString.PadLeft(2, " "c))
                        End If

                        '平均標準報酬月額
                        Report.Text("ShikyuHeikin-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShikyuHeikin"))))

                        '再計算標準報酬月額
                        If 0 <> NullReplace.NInt(printData.Tables(1).Rows(idx)("ShuseiHeikin")) Then
                            ' The recalculated average is printed only when its integer value is
                            ' non-zero; otherwise the field is left untouched.
                            Report.Text("ShuseiHeikin-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShuseiHeikin"))))
                        End If

                        ' When this option is set, the decided amounts are shown in thousands
                        ' using decimal division and "#,##0", unlike the truncating integer
                        ' division used for the prior amounts.
                        If custInfo.HyojyunHosyuFlg Then
                            '【処理１５．】 
                            '　　 測定保険者金額を表示する
                            '決定後健保標準報酬月額
                            Report.Text("KetteigoKenpoHoushu-0" & NullReplace.NStr(lpCount + 1), Format(NullReplace.NDec(printData.Tables(1).Rows(idx)("KetteiKenpoHoushu")) / CDec(1000.0), "#,##0"))

                            '決定後厚生年金標準報酬額
                            Report.Text("KetteigoKounenHoushu-0" & NullReplace.NStr(lpCount + 1), Format(NullReplace.NDec(printData.Tables(1).Rows(idx)("KetteiKounenHoushu")) / CDec(1000.0), "#,##0"))
                        End If

                        '遡及支払額
                        If 0 <> NullReplace.NInt(printData.Tables(1).Rows(idx)("SokyuShiharai")) Then
                            ' The retroactive payment and the difference amount are each printed
                            ' only when non-zero.
                            Report.Text("SokyuShiharai-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("SokyuShiharai"))))
                        End If

                        '遡及控除額
                        If 0 <> NullReplace.NInt(printData.Tables(1).Rows(idx)("ShokoukyuSa")) Then
                            Report.Text("ShokoukyuSa-0" & NullReplace.NStr(lpCount + 1), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShokoukyuSa"))))
                        End If

                        '支払基礎月数(年)
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("ShokoukyuYm")) Then
                            '支払基礎日数
                            ' 西暦を和暦に
                            wareki = warekiUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("ShokoukyuYm")))))
                            ' When ShokoukyuYm is present, its era year and month are printed as
                            ' they are.
                            Report.Text("ShokoukyuYmYear-0" & NullReplace.NStr(lpCount + 1), wareki.Year)
                            Report.Text("ShokoukyuYmMonth-0" & NullReplace.NStr(lpCount + 1), wareki.Month)
                        Else
                            ' Without ShokoukyuYm, the calculation start month is used instead;
                            ' the column must hold at least six characters, or DateFormat throws.
                            Dim SanteikaishiYm As DateTime = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("SanteikaishiYm"))))

                            If custInfo.TokureiYokugetsu Then
                                ' With TokureiYokugetsu set, the date moves one month later, and
                                ' AddMonths rolls the year over, so a December start prints as
                                ' January of the next year.
                                SanteikaishiYm = SanteikaishiYm.AddMonths(1)
                            End If
                            wareki = warekiUtil.ToJapaneseEra(SanteikaishiYm)

                            Report.Text("ShokoukyuYmYear-0" & NullReplace.NStr(lpCount + 1), wareki.Year)
                            Report.Text("ShokoukyuYmMonth-0" & NullReplace.NStr(lpCount + 1), wareki.Month)

                        End If

                        ' These header fields are rewritten for every row with the same values, so
                        ' a page that gets at least one row always shows them.
                        Report.Text("TesyutsuYear", custInfo.TeishutsuBiYear)
                        Report.Text("TesyutsuMonth", custInfo.TeishutsuBiMonth)
                        Report.Text("TesyutsuDay", custInfo.TeishutsuBiDay)
                        '顧問先情報データ設定
                        If 0 < komonsakiDr.Length Then
                            ' 顧問先名1
                            Report.Text("KomonsakiName", NullReplace.NStr(komonsakiDr(0)("KomonsakiName")))
                            ' The client's name is always printed, but the postal code, address,
                            ' representative and phone appear unless HokenKbn is "0", per-office
                            ' mode is on, seiriCodeView is 0 and the row has an office code. Or
                            ' evaluates every operand, so the row lookup runs each time.
                            If Not "0".Equals(HokenKbn) Or 1 <> outputKbn Or 0 <> seiriCodeView Or "".Equals(NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(idx)("JigyoshoCode"))) Then
                            Report.Text("ZipCodeZenhan", GetZipCode(NullReplace.NStr(komonsakiDr(0)("ZipCode")), True))
                            Report.Text("ZipCodeGohan", GetZipCode(NullReplace.NStr(komonsakiDr(0)("ZipCode")), False))
                            'バイト対応 20150212
                            Report.Text("Address1", NullReplace.NStr(komonsakiDr(0)("Address1")))

                            'バイト対応 20150212
                            Report.Text("Address2", NullReplace.NStr(komonsakiDr(0)("Address2")))
                            ' The representative's name is printed only when the customise flag is
                            ' 1.
                            If "1".Equals(NullReplace.NStr(custInfo.komonsakiInfoFlgValue)) Then
                            Report.Text("DaihyoshaName", NullReplace.NStr(komonsakiDr(0)("DaihyoshaName")))
                            End If

                            ' The single Tel1 column is split on hyphens into three fields, and
                            ' parts that are missing print blank.
                            Report.Text("Tel1", GetTelNo(NullReplace.NStr(komonsakiDr(0)("Tel1")), 1))
                            Report.Text("Tel2", GetTelNo(NullReplace.NStr(komonsakiDr(0)("Tel1")), 2))
                            Report.Text("Tel3", GetTelNo(NullReplace.NStr(komonsakiDr(0)("Tel1")), 3))
                            End If
                        End If
                    Else

                        'レイヤ指定
                        Report.LayerSet(LEIYA)

                        If 0 < dr.Length Then
                            Dim ret As StructSeiriCode
                            '2015.11.03【単体】障害報告No.45（事業所毎出力の任意設定にチェックを入れている場合の整理記号出力の件）
                            If 1 = outputKbn Then
                                ret = GetSeiriCode(NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(idx)("JigyoshoCode")))
                            Else
                                ret = GetSeiriCode(String.Empty)
                            End If
                            '　事業所ない　無視　講演判定必要

                            Report.Text("KenpoSeiriCode1", ret.SeiriCode)
                        End If
                        ' Monochrome slots add 6 to lpCount and pad to two digits, so the five
                        ' rows use suffixes 06 to 10: slot 0 is "06" and slot 4 is "10".
                        Report.Text("KenpoCode-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("KenpoCode")))
                        ' Unlike the colour layout, the monochrome layout prints the name without
                        ' the MidB2 cut.
                        Report.Text("ShainName-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShainName")))

                        '生年月日
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("Birthday")) Then

                            'Birthdayを和暦に
                            wareki = warekiUtil.ToJapaneseEra(CDate(printData.Tables(1).Rows(idx)("Birthday")))


                            Select Case wareki.Era
                                Case Is = MEIJI
                                    birthYear = STR_ONE
                                Case Is = TAISYOU
                                    birthYear = STR_THREE
                                Case Is = SHOUWA
                                    birthYear = STR_FIVE
                                Case Is = HEISEI
                                    birthYear = STR_SEVEN
                            End Select

                            ' 月日
                            birthMonth = (NullReplace.NStr(printData.Tables(1).Rows(idx)("Birthday"))).Substring(5, 2)
                            birthDay = (NullReplace.NStr(printData.Tables(1).Rows(idx)("Birthday"))).Substring(8, 2)
                            ' Same era-code, year, month and day layout as the colour branch,
                            ' written into the 06–10 slot.
                            Report.Text("Birthday-" & NullReplace.NStr(lpCount + 6).PadLeft(2, "0"c), birthYear + HALF + NullReplace.NStr(wareki.Year).PadLeft(2, "0"c) + birthMonth + birthDay)
                        End If

                        '６歳到達区分
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("ShahoShubetsu")) Then
                            Report.Text("ShahoShubetsu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShahoShubetsu")))
                        End If

                        '従前額（健保）千円単位
                        If STR_ZERO = NullReplace.NStr(printData.Tables(1).Rows(idx)("JyuzenKenpoHoushu")) Then
                            Report.Text("JyuzenKenpoHoushu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), "")
                        Else
                            ' Same thousand-unit truncation as the colour branch, and "0" is
                            ' blanked the same way.
                            Report.Text("JyuzenKenpoHoushu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), Format(NullReplace.NInt(printData.Tables(1).Rows(idx)("JyuzenKenpoHoushu")) \ 1000, FORMAT_2))
                        End If

                        '従前額（厚年）千円単位
                        If STR_ZERO = NullReplace.NStr(printData.Tables(1).Rows(idx)("JyuzenKounenHoushu")) Then
                            Report.Text("JyuzenKounenHoushu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), "")
                        Else
                            Report.Text("JyuzenKounenHoushu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), Format(NullReplace.NInt(printData.Tables(1).Rows(idx)("JyuzenKounenHoushu")) \ 1000, FORMAT_2))
                        End If

                        '従前改定月
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("JyuzenKaiteiTsuki")) AndAlso "000000".Equals(printData.Tables(1).Rows(idx)("JyuzenKaiteiTsuki")) = False Then
                            Dim juzenKaiteiTsuki As DateTime = CDate((NullReplace.NStr(printData.Tables(1).Rows(idx)("JyuzenKaiteiTsuki"))).Insert(4, SLASH) + SLASH + "01")

                            ' Same conversion of the prior revision month as the colour branch,
                            ' written into the monochrome slot.
                            Report.Text("JyuzenKaiteiNen-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), warekiUtil.ToJapaneseEra(juzenKaiteiTsuki).Year)
                            Report.Text("JyuzenKaiteiTsuki-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), warekiUtil.ToJapaneseEra(juzenKaiteiTsuki).Month)

                        End If

                        '理由
                        ReplacedString = MidB2(NullReplace.NStr(printData.Tables(1).Rows(idx)("biko")), 1, 26)
                        Report.Text("Riyu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), ReplacedString.Value)

                        '支払月数１～3
                        Report.Text("ShiharaiKisoTsuki1-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoTsuki1")))
                        Report.Text("ShiharaiKisoNissu1-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoNissu1")))
                        Report.Text("ShiharaiKisoTsuki2-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoTsuki2")))
                        Report.Text("ShiharaiKisoNissu2-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoNissu2")))
                        Report.Text("ShiharaiKisoTsuki3-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoTsuki3")))
                        Report.Text("ShiharaiKisoNissu3-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), NullReplace.NStr(printData.Tables(1).Rows(idx)("ShiharaiKisoNissu3")))

                        '基礎金額　該当行があるときのみ表示
                        Report.Text("KinsenShiharai1-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("KinsenShiharai1"))))
                        Report.Text("KinsenShiharai2-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("KinsenShiharai2"))))
                        Report.Text("KinsenShiharai3-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("KinsenShiharai3"))))

                        '現物額
                        '支払月数１～3
                        Report.Text("GenbutsuShiharai1-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("GenbutsuShiharai1"))))
                        Report.Text("GenbutsuShiharai2-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("GenbutsuShiharai2"))))
                        Report.Text("GenbutsuShiharai3-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("GenbutsuShiharai3"))))

                        '支払小計
                        Report.Text("ShiharaiGokei1-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShiharaiGakuKei1"))))
                        Report.Text("ShiharaiGokei2-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShiharaiGakuKei2"))))
                        Report.Text("ShiharaiGokei3-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_2, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShiharaiGakuKei3"))))

                        '支給合計
                        Report.Text("ShikyuGoukei-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShikyuGoukei"))))

                        '適用月数(年)
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")) Then
                            wareki = warekiUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")))))
                            ' Same space padding as the colour branch, so one-digit era years and
                            ' months stay right-aligned.
                            Report.Text("TekiyoKaishiYmYear-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), wareki.Year.ToString.PadLeft(2, " "c))
                        End If
                        '適用月数(月)
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")) Then
                            wareki = warekiUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("TekiyoKaishiYm")))))
                            Report.Text("TekiyoKaishiYmMonth-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), wareki.Month.ToString.PadLeft(2, " "c))
                        End If

                        '平均標準報酬月額
                        Report.Text("ShikyuHeikin-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShikyuHeikin"))))

                        '再計算標準報酬月額
                        If 0 <> NullReplace.NInt(printData.Tables(1).Rows(idx)("ShuseiHeikin")) Then
                            Report.Text("ShuseiHeikin-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShuseiHeikin"))))
                        End If

                        ' Same decimal division by 1000 as the colour branch, printed only when
                        ' the option is set.
                        If custInfo.HyojyunHosyuFlg Then
                            '【処理１５．】 
                            '　　 測定保険者金額を表示する
                            '決定後健保標準報酬月額
                            Report.Text("KetteigoKenpoHoushu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), Format(NullReplace.NDec(printData.Tables(1).Rows(idx)("KetteiKenpoHoushu")) / CDec(1000.0), "#,##0"))

                            '決定後厚生年金標準報酬額
                            Report.Text("KetteigoKounenHoushu-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), Format(NullReplace.NDec(printData.Tables(1).Rows(idx)("KetteiKounenHoushu")) / CDec(1000.0), "#,##0"))
                        End If

                        '遡及支払額
                        If 0 <> NullReplace.NInt(printData.Tables(1).Rows(idx)("SokyuShiharai")) Then
                            Report.Text("SokyuShiharai-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("SokyuShiharai"))))
                        End If

                        '遡及控除額
                        If 0 <> NullReplace.NInt(printData.Tables(1).Rows(idx)("ShokoukyuSa")) Then
                            Report.Text("ShokoukyuSa-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), SetDataFormat(FORMAT_1, NullReplace.NDec(printData.Tables(1).Rows(idx)("ShokoukyuSa"))))
                        End If


                        '支払基礎月数(年)
                        '支払基礎日数
                        If Not IsDBNull(printData.Tables(1).Rows(idx)("ShokoukyuYm")) Then
                            wareki = warekiUtil.ToJapaneseEra(CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("ShokoukyuYm")))))
                            Report.Text("ShokoukyuYmYear-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), wareki.Year)
                            Report.Text("ShokoukyuYmMonth-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), wareki.Month)
                        Else

                            ' Same fallback as the colour branch: the calculation start month,
                            ' moved one month later when TokureiYokugetsu is set.
                            Dim SanteikaishiYm As DateTime = CDate(DateFormat(NullReplace.NStr(printData.Tables(1).Rows(idx)("SanteikaishiYm"))))
                            If custInfo.TokureiYokugetsu Then
                                SanteikaishiYm = SanteikaishiYm.AddMonths(1)
                            End If
                            wareki = warekiUtil.ToJapaneseEra(SanteikaishiYm)

                            Report.Text("ShokoukyuYmYear-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), wareki.Year)
                            Report.Text("ShokoukyuYmMonth-" & NullReplace.NStr(lpCount + 6).ToString.PadLeft(2, "0"c), wareki.Month)

                        End If

                        '提出日
                        Report.Text("TesyutsuYear1", custInfo.TeishutsuBiYear)
                        ' The monochrome layout uses its own header field names, suffixed 1, and
                        ' Address3 and Address4 below, so both layouts can coexist on the form
                        ' under different layers.
                        Report.Text("TesyutsuMonth1", custInfo.TeishutsuBiMonth)
                        Report.Text("TesyutsuDay1", custInfo.TeishutsuBiDay)
                        '顧問先情報データ設定
                        If 0 < komonsakiDr.Length Then
                            ' 顧問先名1
                            Report.Text("KomonsakiName1", NullReplace.NStr(komonsakiDr(0)("KomonsakiName")))

                            '任意かつ
                            If Not "0".Equals(HokenKbn) Or 1 <> outputKbn Or 0 <> seiriCodeView Or "".Equals(NullReplace.NStr(printData.Tables(T_NkyShahoSantei).Rows(idx)("JigyoshoCode"))) Then
                            ' The same visibility condition as the colour branch decides whether
                            ' the address block is printed.
                            Report.Text("ZipCodeZenhan1", GetZipCode(NullReplace.NStr(komonsakiDr(0)("ZipCode")), True))
                            Report.Text("ZipCodeGohan1", GetZipCode(NullReplace.NStr(komonsakiDr(0)("ZipCode")), False))
                            Report.Text("Address3", NullReplace.NStr(komonsakiDr(0)("Address1")))
                            Report.Text("Address4", NullReplace.NStr(komonsakiDr(0)("Address2")))

                            If "1".Equals(NullReplace.NStr(custInfo.komonsakiInfoFlgValue)) Then
                            Report.Text("DaihyoshaName1", NullReplace.NStr(komonsakiDr(0)("DaihyoshaName")))
                            End If
                            Report.Text("Tel4", GetTelNo(NullReplace.NStr(komonsakiDr(0)("Tel1")), 1))
                            Report.Text("Tel5", GetTelNo(NullReplace.NStr(komonsakiDr(0)("Tel1")), 2))
                            Report.Text("Tel6", GetTelNo(NullReplace.NStr(komonsakiDr(0)("Tel1")), 3))
                            End If
                        End If

                    End If
                    ' The three counters advance together; lpCount wraps with modulo 5, so the
                    ' sixth row of one office run goes back to slot 0.
                    idx = idx + 1
                    index = index + 1
                    ' For example, after the seventh row of a run, index is 7 and lpCount is 2, so
                    ' the next row goes into the third slot.
                    lpCount = index Mod 5

                Next p

            Finally
                ' Resetting lpCount here means the next page always starts at slot 0, even when
                ' the page ended early on an office change.
                If flg Then
                    lpCount = 0

                    Report.FormClose()

                End If

            End Try

        Next

        ' printData is disposed once every page has been written, after the page loop.
        printData.Dispose()

    End Sub

    'プリント黒と色の時
    Private Sub setReprotControlsVisible(Report As EngineBase, flag As Boolean)
        Dim i As Integer

        ' Each call sets the era and ShahoShubetsu marker controls to hidden for all five slots of
        ' one layout: slots 01 to 05 when the colour flag is True, otherwise 06 to 10. It never
        ' makes them visible.
        For i = 0 To 4
            If flag Then
                Report.Visible("BirthdayGengoM-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("BirthdayGengoD-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("BirthdayGengoS-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("BirthdayGengoH-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("ShahoShubetsu1-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("ShahoShubetsu2-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("ShahoShubetsu3-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("ShahoShubetsu5-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("ShahoShubetsu6-0" & NullReplace.NStr(i + 1), False)
                Report.Visible("ShahoShubetsu7-0" & NullReplace.NStr(i + 1), False)
            Else
                ' i plus 6 is padded to two digits, so i = 0 hides "BirthdayGengoM-06" and i = 4
                ' hides "BirthdayGengoM-10".
                Report.Visible("BirthdayGengoM-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("BirthdayGengoD-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("BirthdayGengoS-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("BirthdayGengoH-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("ShahoShubetsu1-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("ShahoShubetsu2-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("ShahoShubetsu3-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("ShahoShubetsu5-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("ShahoShubetsu6-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
                Report.Visible("ShahoShubetsu7-" & NullReplace.NStr(i + 6).ToString.PadLeft(2, "0"c), False)
            End If
        Next i
    End Sub
    ''' <summary>
    ''' GetSeiriCode fills all three fields, but OutputEdit prints only the joined SeiriCode.
    ''' </summary>
    Private Structure StructSeiriCode
        Public SeiriCode1 As String
        Public SeiriCode2 As String
        Public SeiriCode As String
    End Structure


End Class
