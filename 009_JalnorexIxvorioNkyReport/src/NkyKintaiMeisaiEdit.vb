' Prints an attendance ledger with one row per employee and up to 24 attendance item values. A
' department subtotal row follows each run of rows that share a department and an employment
' insurance class, and a class total ends the page. OutputEdit merges the input tables into a
' private DataSet, opens the form and walks the detail rows in their given order. It detects group
' changes by comparing each row with the codes kept from the row before. pageChange closes and
' reopens the form for each new page and rewrites the headings, so titleData, pageNum, recordNum
' and custInfo must be set before it runs.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData

'=========================================================================================
' <summary>
'   勤怠台帳出力処理 帳票クラス
' </summary>
'=========================================================================================
<Framework.Library.Attribute.ClassVersionAttribute("1.2.1")> _
Public Class NkyKintaiMeisaiEdit
    Inherits Framework.Report.Engine.EditBase

    '----------------------------------------------------------------
    ' 定数定義
    '----------------------------------------------------------------
    Private Const FORMNAME As String = "NkyKintaiMeisai"
    ''' <summary>
    ''' Table key used to read the basic info table directly from info.Data, outside the merged
    ''' printData.
    ''' </summary>
    Private Const TB_NKYBASICINFO As String = "M_NkyBasicInfo"

    '----------------------------------------------------------------
    ' メンバ定義
    '----------------------------------------------------------------
    Private titleNames() As String                              ' 項目名称の格納配列
    ''' <summary>
    ''' Running totals per item position (0 to 23) for the current employment insurance class. They
    ''' are stored as strings and read back with NDec, so an empty slot counts as zero; every slot
    ''' is cleared after each class total is printed.
    ''' </summary>
    Private koyouKbnSum() As String                             ' 雇用保険区分の計算格納配列
    ''' <summary>
    ''' Running totals per item position for the current department, with the same string storage;
    ''' every slot is cleared after each department subtotal.
    ''' </summary>
    Private bukaSum() As String                                 ' 部課の計算格納配列
    ''' <summary>
    ''' Index of the last filled row slot on the page. The next row is written to slot recordNum +
    ''' 1, and slot 01 holds the headings, so the value runs from 1 to 27 and reaching 27 triggers a
    ''' page break.
    ''' </summary>
    Private recordNum As Integer = 0                            ' 複数レコードのループ制御用変数
    Private pageNum As Integer = 0                              ' 印字項目のページ
    Private printData As DataSet                                ' 印字項目の格納データ
    ''' <summary>
    ''' Codes of the group being accumulated; each detail row is compared with them to decide when a
    ''' subtotal or total is due.
    ''' </summary>
    Private koyouKbnCode As String = String.Empty               ' 雇用保険区分コードの格納変数
    Private bukaCode As String = String.Empty                   ' 部課コードの格納変数
    Private titleData As DataRow()                              ' タイトルの格納用
    Private shainData As DataRow()                              ' 社員情報の格納用
    Private du As DateUtil                                      ' 日付計算Utilクラス
    Private custInfo As NkyKintaiMeisaiOutputCustomInfo
    ''' <summary>
    ''' True while a form is open, so pageChange and the Finally block call FormClose only after a
    ''' matching FormOpen.
    ''' </summary>
    Private openflg As Boolean = False
    Private bukaNames As String                                 ' ＊部課合計＊
    ''' <summary>
    ''' Department code last printed on the current page; cleared after each subtotal and page break
    ''' so the next employee row prints its department code again.
    ''' </summary>
    Private beforebukaCode As String = String.Empty
    ''' <summary>
    ''' Only row 0 is read, for the payment type flag passed to GetTitleWarekiDate.
    ''' </summary>
    Private basicInfo As M_NkyBasicInfoDataTable                ' 賞与支払日

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 帳票制御処理
    ''' </summary>
    ''' <param name="Report">帳票オブジェクト</param>
    ''' <param name="info">帳票用の情報を格納しているオブジェクト</param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        '項目名称保持用配列の初期化
        ReDim titleNames(23)
        ' Both sum arrays start with an empty string in every slot, so the first addition reads
        ' zero through NDec.
        ReDim koyouKbnSum(23)
        For i As Integer = 0 To 23
            koyouKbnSum(i) = String.Empty
        Next
        ReDim bukaSum(23)
        For i As Integer = 0 To 23
            bukaSum(i) = String.Empty
        Next
        Me.recordNum = 0
        ' Slot 0 before the headings are written; pageNum starts at 1 and pageChange increases it
        ' per page.
        Me.pageNum = 1
        ' 印字項目の格納データの設定
        Me.printData = New DataSet()
        Me.du = New DateUtil()

        ' 印字データの設定
        Me.printData.Merge(info.Data.Tables("TitleNamesTbl"))                            ' タイトル名称データテーブル
        Me.printData.Merge(info.Data.Tables("ShainTbl"))                                 ' 社員データテーブル
        Me.printData.Merge(info.Data.Tables("T_NkyKyuyoMeisai"))                         ' 給与詳細データテーブル
        Me.printData.Merge(info.Data.Tables("M_NkyKyuyoKintai"))                         ' 勤怠マスタデータテーブル
        Me.printData.Merge(info.Data.Tables("M_NkyKyuyoYuukyu"))                         ' 有休マスタデータテーブル
        ' basicInfo and custInfo are taken from info as they are, not merged; the title code reads
        ' basicInfo(0) and custInfo without checks, so both must be present.
        Me.basicInfo = CType(info.Data.Tables(TB_NKYBASICINFO), NkyBasicInfoData.M_NkyBasicInfoDataTable)
        Me.custInfo = CType(info.Customize, NkyKintaiMeisaiOutputCustomInfo)

        'レイヤセットの設定用文字列
        Dim layerStr As StringBuilder
        Dim kintaiKoumokuKbn As String
        Dim transfercd As Decimal

        layerStr = New StringBuilder
        Try
            openflg = False
            ' openflg becomes True only after FormOpen returns, so a failed open leaves nothing
            ' for the Finally block to close.
            Report.FormOpen(FORMNAME, True)
            openflg = True

            'レイヤセットの設定
            layerStr.Append("DATA,LABEL,WAKU")

            Report.LayerSet(layerStr.ToString())

            Call PositionSetting(Report, info)

            'ページ・出力日時の設定
            Report.Text("PageNo", NullReplace.NStr(pageNum).TrimEnd)

            ' 和暦取得
            Dim wareki As JapaneseEra = Me.GetTitleWarekiDate(basicInfo(0).KyuyoShiharaiKbn, custInfo.ShikyuGetu, UserContext.Komonsaki.FromJigyoNendo)
            ' 賞与支払月を設定
            Dim titleDateYear As String = If(wareki.Year = 1, "元", String.Format("{0, 2}", wareki.Year))
            Report.Text("Title-Era", wareki.Era)                                                                            ' 和暦（和暦名）
            Report.Text("Title-Year", titleDateYear)                                                                        ' 和暦（西暦）
            Report.Text("Title-Month", String.Format("{0, 2}", wareki.Month))                                               ' 和暦（月）

            'ユーザー情報の設定
            Report.Text("KaishaName", NullReplace.NStr(UserContext.Komonsaki.Name).TrimEnd)                                    ' 会社名称
            shutuRyoKuSet(Report, custInfo)
            For i As Integer = 2 To 27
                Report.Visible("Line-" + i.ToString("0#"), False)
            Next

            ' The first detail row seeds the current group codes, so the change test is False for
            ' row 0 and shainData, still Nothing, is not read there. An empty detail table makes
            ' Rows(0) throw here.
            Me.bukaCode = NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(0)("BukaCode")).TrimEnd
            Me.koyouKbnCode = NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(0)("KoyouKbnID")).TrimEnd
            Me.beforebukaCode = String.Empty

            ' Column headings are the TitleNamesTbl rows of the current class. The class code is
            ' placed unquoted into the Select filter, while KanriID further down is quoted.
            Me.titleData = Me.printData.Tables("TitleNamesTbl").Select( _
                                   "KoyouKbnID = " + Me.koyouKbnCode)

            For i As Integer = 0 To Me.titleData.Length - 1
                Report.Text("Kintai" + (i + 1).ToString("0#") + "-01", _
                                NullReplace.NStr(Me.titleData(i)("KoumokuName")).TrimEnd)
            Next
            Report.Text("BukaCode-01", "部課コード")
            Report.Text("ShainCode-01", "社員コード")
            Report.Text("ShainName-01", "社員名")

            ' Slot 01 now holds the headings, so the first employee goes to slot 02.
            Me.recordNum += 1
            For row As Integer = 0 To Me.printData.Tables("T_NkyKyuyoMeisai").Rows.Count - 1
                ' A change in either the department or the class closes the department group. Its
                ' subtotal is written from bukaSum, and shainData still holds the previous
                ' employee's items, which give the item count and kinds.
                If Not Me.bukaCode.Equals(NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("BukaCode")).TrimEnd) _
                Or Not Me.koyouKbnCode.Equals(NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("KoyouKbnID")).TrimEnd) Then
                    For i As Integer = 0 To 23
                        If i < shainData.Length Then
                            ' Item kind "6" takes its time type flag from the paid leave master
                            ' and every other kind from the attendance master; the same lookup
                            ' repeats in each total block.
                            If "6".Equals(NullReplace.NStr(shainData(i)("KoumokuKbn"))) Then
                                kintaiKoumokuKbn = NkyEditUtil.GetYuukyuKoumokuJikanKbn(printData.Tables("M_NkyKyuyoYuukyu"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            Else
                                kintaiKoumokuKbn = NkyEditUtil.GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            End If

                            ' When the customize flag JikanKbn is "1" and the item's flag is "2",
                            ' the sum was built from ConvertTimeToMinute values and is turned back
                            ' with ConvertMinuteToTime before formatting. Otherwise the plain
                            ' decimal sum is printed.
                            If "1".Equals(custInfo.JikanKbn) AndAlso "2".Equals(kintaiKoumokuKbn) Then
                                transfercd = NkyEditUtil.ConvertMinuteToTime(NullReplace.NDec(bukaSum(i)), 3)
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                   EditKintaiMoney(NullReplace.NStr(transfercd).TrimEnd))
                            Else
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                   EditKintaiMoney(NullReplace.NStr(bukaSum(i)).TrimEnd))
                            End If
                        End If

                        ' 部課合計保持用の配列の初期化
                        bukaSum(i) = String.Empty
                    Next
                    Report.Text("BukaCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                    ' The subtotal label uses the department name of the previous detail row (row
                    ' - 1), prefixed with ＊ and cut by MidB2 to 16, with 計＊ in the name column.
                    bukaNames = Strings.MidB2("＊" + NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row - 1)("BukaName")).TrimEnd, 1, 16).Value
                    Report.Text("ShainCode-" + (recordNum + 1).ToString("0#"), bukaNames)
                    Report.Text("ShainName-" + (recordNum + 1).ToString("0#"), "計＊")

                    ' After the subtotal a blank spacer row is written if it fits; if the subtotal
                    ' took slot 27, the page breaks instead and no spacer is written.
                    Me.recordNum += 1
                    If Me.recordNum >= 27 Then
                        pageChange(Report, layerStr, info, row - 1)
                    Else
                        Report.Text("BukaCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                        Report.Text("ShainCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                        Report.Text("ShainName-" + (recordNum + 1).ToString("0#"), String.Empty)

                        For i As Integer = 0 To 23
                            Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                String.Empty)
                        Next
                        Me.recordNum += 1
                    End If

                    ' This second check catches the spacer taking the last slot. For example,
                    ' recordNum 25 puts the subtotal in slot 26 and the spacer in slot 27, which
                    ' leaves recordNum at 27 and opens a new page.
                    If Me.recordNum >= 27 Then
                        pageChange(Report, layerStr, info, row - 1)
                    End If
                    ' Cleared so the next employee row prints its department code even when only
                    ' the class changed.
                    beforebukaCode = String.Empty

                End If

                ' 現在の部課情報を更新する 
                Me.bukaCode = NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("BukaCode")).TrimEnd
                ' A class change also prints the class total from koyouKbnSum under the previous
                ' row's class name and then always starts a new page, after any department
                ' subtotal already written above.
                If Not Me.koyouKbnCode.Equals(NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("KoyouKbnID")).TrimEnd) Then
                    ' The line index recordNum sits one below the total's slot recordNum + 1.
                    Report.Visible("Line-" + recordNum.ToString("0#"), True)
                    For i As Integer = 0 To 23
                        If i < shainData.Length Then
                            If "6".Equals(NullReplace.NStr(shainData(i)("KoumokuKbn"))) Then
                                kintaiKoumokuKbn = NkyEditUtil.GetYuukyuKoumokuJikanKbn(printData.Tables("M_NkyKyuyoYuukyu"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            Else
                                kintaiKoumokuKbn = NkyEditUtil.GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            End If
                            If "1".Equals(custInfo.JikanKbn) AndAlso "2".Equals(kintaiKoumokuKbn) Then
                                transfercd = NkyEditUtil.ConvertMinuteToTime(NullReplace.NDec(koyouKbnSum(i)), 3)
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                   EditKintaiMoney(NullReplace.NStr(transfercd).TrimEnd))
                            Else
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                    EditKintaiMoney(NullReplace.NStr(koyouKbnSum(i)).TrimEnd))
                            End If
                        End If
                        ' 雇用保険区分合計保持用の配列の初期化
                        koyouKbnSum(i) = String.Empty
                    Next

                    Report.Text("BukaCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                    Report.Text("ShainCode-" + (recordNum + 1).ToString("0#"), NullReplace.NStr(NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row - 1)("KoyouKbnName")) + " 合計").TrimEnd)
                    Report.Text("ShainName-" + (recordNum + 1).ToString("0#"), String.Empty)

                    ' 新しい書式のタイトル情報を取得
                    Me.titleData = Me.printData.Tables("TitleNamesTbl").Select( _
                                    "KoyouKbnID = " + NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("KoyouKbnID")).TrimEnd)
                    ' titleData is switched to the new class before pageChange, so the new page
                    ' gets that class's headings; the KoyouKbn label written there from row - 1 is
                    ' overwritten below with the current row's name.
                    pageChange(Report, layerStr, info, row - 1)
                    beforebukaCode = String.Empty
                End If
                ' Updated only after the totals, because the blocks above compare against the old
                ' class code.
                Me.koyouKbnCode = NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("KoyouKbnID")).TrimEnd

                ' 雇用保険区分名称を印字
                Report.Text("KoyouKbn", NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("KoyouKbnName")).TrimEnd)

                ' 社員の勤怠項目を取得
                Me.shainData = Me.printData.Tables("ShainTbl").Select("KoyouKbnID = " + Me.koyouKbnCode + " AND KanriID = '" + NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("KanriID")).TrimEnd + "'")
                ' Each item value is printed and then added to both totals at the same index, so
                ' totals are tied to item position, not to item ID.
                For i As Integer = 0 To shainData.Length - 1
                    Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), EditKintaiMoney(NullReplace.NStr(shainData(i)("KoumokuSetteichi")).TrimEnd))
                    If "6".Equals(NullReplace.NStr(shainData(i)("KoumokuKbn"))) Then
                        kintaiKoumokuKbn = NkyEditUtil.GetYuukyuKoumokuJikanKbn(printData.Tables("M_NkyKyuyoYuukyu"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                    Else
                        kintaiKoumokuKbn = NkyEditUtil.GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                    End If
                    If "1".Equals(custInfo.JikanKbn) AndAlso "2".Equals(kintaiKoumokuKbn) Then
                        ' In time mode each value goes through ConvertTimeToMinute before it is
                        ' added. Both sums get the same addend, and the total blocks convert back
                        ' with ConvertMinuteToTime.
                        bukaSum(i) = NullReplace.NStr(NullReplace.NDec(bukaSum(i)) + NkyEditUtil.ConvertTimeToMinute(NullReplace.NDec(shainData(i)("KoumokuSetteichi"))))
                        koyouKbnSum(i) = NullReplace.NStr(NullReplace.NDec(koyouKbnSum(i)) + NkyEditUtil.ConvertTimeToMinute(NullReplace.NDec(shainData(i)("KoumokuSetteichi"))))
                    Else
                        bukaSum(i) = NullReplace.NStr(NullReplace.NDec(bukaSum(i)) + NullReplace.NDec(shainData(i)("KoumokuSetteichi")))
                        koyouKbnSum(i) = NullReplace.NStr(NullReplace.NDec(koyouKbnSum(i)) + NullReplace.NDec(shainData(i)("KoumokuSetteichi")))
                    End If
                Next

                ' The department code is printed only for the first employee of a department on
                ' each page.
                If bukaCode <> beforebukaCode Then
                    Report.Text("BukaCode-" + (recordNum + 1).ToString("0#"), NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("BukaCode")).TrimEnd)
                    beforebukaCode = bukaCode
                End If

                Report.Text("ShainCode-" + (recordNum + 1).ToString("0#"), NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("ShainCode")).TrimEnd)
                ' The employee name is cut by MidB2 to 30 to fit the column.
                Report.Text("ShainName-" + (recordNum + 1).ToString("0#"), Strings.MidB2(NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("ShainName")).TrimEnd, 1, 30).Value)

                recordNum += 1
                ' If the employee row took slot 27, the page breaks. Passing row rather than row -
                ' 1 keeps the current class name on the new page.
                If recordNum >= 27 Then
                    pageChange(Report, layerStr, info, row)
                    beforebukaCode = String.Empty
                End If
                ' After the last detail row, the final department subtotal and class total are
                ' printed the same way as on a change. They use the current row's names because no
                ' later row exists, and no page break follows the class total.
                If row = Me.printData.Tables("T_NkyKyuyoMeisai").Rows.Count - 1 Then

                    '最終部課計算の計測処理
                    For i As Integer = 0 To 23
                        If i < shainData.Length Then
                            If "6".Equals(NullReplace.NStr(shainData(i)("KoumokuKbn"))) Then
                                kintaiKoumokuKbn = NkyEditUtil.GetYuukyuKoumokuJikanKbn(printData.Tables("M_NkyKyuyoYuukyu"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            Else
                                kintaiKoumokuKbn = NkyEditUtil.GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            End If

                            If "1".Equals(custInfo.JikanKbn) AndAlso "2".Equals(kintaiKoumokuKbn) Then
                                transfercd = NkyEditUtil.ConvertMinuteToTime(NullReplace.NDec(bukaSum(i)), 3)
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                   EditKintaiMoney(NullReplace.NStr(transfercd).TrimEnd))
                            Else
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                   EditKintaiMoney(NullReplace.NStr(bukaSum(i)).TrimEnd))
                            End If

                        End If
                        ' 部課合計保持用の配列の初期化
                        bukaSum(i) = String.Empty
                    Next
                    ' Same label layout as the mid-loop subtotal, but built from the current row's
                    ' department name.
                    Report.Text("BukaCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                    bukaNames = Strings.MidB2("＊" + NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("BukaName")).TrimEnd, 1, 16).Value
                    Report.Text("ShainCode-" + (recordNum + 1).ToString("0#"), bukaNames)
                    Report.Text("ShainName-" + (recordNum + 1).ToString("0#"), "計＊")
                    ' Same spacer and page break rules as the mid-loop subtotal.
                    Me.recordNum += 1
                    If Me.recordNum >= 27 Then
                        pageChange(Report, layerStr, info, row)
                    Else
                        Report.Text("BukaCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                        Report.Text("ShainCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                        Report.Text("ShainName-" + (recordNum + 1).ToString("0#"), String.Empty)

                        For i As Integer = 0 To 23
                            Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                String.Empty)
                        Next
                        Me.recordNum += 1
                    End If

                    If Me.recordNum >= 27 Then
                        pageChange(Report, layerStr, info, row)
                    End If
                    ' 総合計欄へ値の印字処理
                    Report.Visible("Line-" + recordNum.ToString("0#"), True)
                    ' Writes the class total from koyouKbnSum in slot recordNum + 1, under the
                    ' ruled line just made visible.
                    For i As Integer = 0 To 23
                        If i < shainData.Length Then
                            If "6".Equals(NullReplace.NStr(shainData(i)("KoumokuKbn"))) Then
                                kintaiKoumokuKbn = NkyEditUtil.GetYuukyuKoumokuJikanKbn(printData.Tables("M_NkyKyuyoYuukyu"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            Else
                                kintaiKoumokuKbn = NkyEditUtil.GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NullReplace.NStr(shainData(i)("KoumokuID")).TrimEnd)
                            End If
                            If "1".Equals(custInfo.JikanKbn) AndAlso "2".Equals(kintaiKoumokuKbn) Then
                                transfercd = NkyEditUtil.ConvertMinuteToTime(NullReplace.NDec(koyouKbnSum(i)), 3)
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                   EditKintaiMoney(NullReplace.NStr(transfercd).TrimEnd))
                            Else
                                Report.Text("Kintai" + (i + 1).ToString("0#") + "-" + (recordNum + 1).ToString("0#"), _
                                    EditKintaiMoney(NullReplace.NStr(koyouKbnSum(i)).TrimEnd))
                            End If
                        End If
                        ' 雇用保険区分合計欄の値クリア
                        koyouKbnSum(i) = String.Empty
                    Next

                    Report.Text("BukaCode-" + (recordNum + 1).ToString("0#"), String.Empty)
                    Report.Text("ShainCode-" + (recordNum + 1).ToString("0#"), NullReplace.NStr(NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(row)("KoyouKbnName")) + " 合計").TrimEnd)
                    Report.Text("ShainName-" + (recordNum + 1).ToString("0#"), String.Empty)

                End If

            Next
        Finally
            '帳票処理の終了
            If openflg Then
                ' Runs whether the loop finished or threw, so the open form is always closed once.
                Report.FormClose()
                openflg = False
            End If
        End Try
        ' printData is rebuilt from info on each OutputEdit call and released here after the form
        ' is closed.
        Me.printData.Dispose()
    End Sub

    '------------------------------------------------------------------------------------
    ' 改ページ処理
    '------------------------------------------------------------------------------------
    Private Sub pageChange(ByVal Report As EngineBase, ByVal layer As StringBuilder, ByVal info As OutputInfoItem, ByVal iRow As Integer)
        ' Each FormOpen yields one page, so the current page is closed before a fresh copy of the
        ' same form is opened.
        If openflg Then
            Report.FormClose()
            openflg = False
        End If

        Report.FormOpen(FORMNAME, True)
        openflg = True

        '■参照レイヤの設定
        layer.Clear()
        ' The layer string is cleared and rebuilt so that each page gets the same three layers.
        layer.Append("DATA,LABEL,WAKU")
        Report.LayerSet(layer.ToString())
        Call PositionSetting(Report, info)

        '項目名称の設定
        For i As Integer = 0 To Me.titleData.Length - 1
            ' Headings come from titleData as it stands at the call; on a class change the caller
            ' has already switched it to the new class.
            Report.Text("Kintai" + (i + 1).ToString("0#") + "-01", _
                        NullReplace.NStr(Me.titleData(i)("KoumokuName")).TrimEnd)
        Next
        Report.Text("BukaCode-01", "部課コード")
        Report.Text("ShainCode-01", "社員コード")
        Report.Text("ShainName-01", "社員名")
        ' The slot is reset and then moved to 1 because the headings take slot 01.
        Me.recordNum = 0

        Me.recordNum += 1
        Me.pageNum += 1
        'ページ・出力日時の設定
        Report.Text("PageNo", NullReplace.NStr(pageNum).TrimEnd)

        ' 和暦取得
        Dim wareki As JapaneseEra = Me.GetTitleWarekiDate(basicInfo(0).KyuyoShiharaiKbn, custInfo.ShikyuGetu, UserContext.Komonsaki.FromJigyoNendo)
        ' 賞与支払月を設定
        Dim titleDateYear As String = If(wareki.Year = 1, "元", String.Format("{0, 2}", wareki.Year))
        Report.Text("Title-Era", wareki.Era)                                                                            ' 和暦（和暦名）
        Report.Text("Title-Year", titleDateYear)                                                                        ' 和暦（西暦）
        Report.Text("Title-Month", String.Format("{0, 2}", wareki.Month))                                               ' 和暦（月）

        'ユーザー情報の設定
        Report.Text("KaishaName", NullReplace.NStr(UserContext.Komonsaki.Name).TrimEnd)                                    ' 会社名称
        ' The class label comes from iRow. Callers pass row - 1 before the current row is printed
        ' and row after it.
        Report.Text("KoyouKbn", NullReplace.NStr(printData.Tables("T_NkyKyuyoMeisai").Rows(iRow)("KoyouKbnName")).TrimEnd)

        shutuRyoKuSet(Report, custInfo)

        ' Ruled lines are hidden again because every page is a freshly opened form.
        For i As Integer = 2 To 27
            Report.Visible("Line-" + i.ToString("0#"), False)
        Next

    End Sub

    ''' <summary>
    ''' 出力項目の制御
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="custInfo"></param>
    ''' <remarks></remarks>
    Private Sub shutuRyoKuSet(ByVal Report As EngineBase, ByVal custInfo As NkyKintaiMeisaiOutputCustomInfo)
        ' For each range, when both ends are empty the header prints すべて and hides the connecting
        ' symbol; otherwise both ends are printed. String.Empty.Equals(Nothing) is False, so a
        ' Nothing bound takes the second branch.
        If String.Empty.Equals(custInfo.JigyoshoFrom) AndAlso String.Empty.Equals(custInfo.JigyoshoTo) Then
            Report.Text("JigyosyoCodeFrom", "すべて")
            Report.Visible("JigyoSyoCodeKigo", False)
        Else
            Report.Text("JigyosyoCodeFrom", NullReplace.NStr(custInfo.JigyoshoFrom).TrimEnd)
            Report.Text("JigyosyoCodeTo", NullReplace.NStr(custInfo.JigyoshoTo).TrimEnd)
        End If

        If String.Empty.Equals(custInfo.BukaCodeFrom) AndAlso String.Empty.Equals(custInfo.BukaCodeTo) Then
            Report.Text("BukaCodeFrom", "すべて")
            Report.Visible("BukaCodeKigo", False)
        Else
            Report.Text("BukaCodeFrom", NullReplace.NStr(custInfo.BukaCodeFrom).TrimEnd)
            Report.Text("BukaCodeTo", NullReplace.NStr(custInfo.BukaCodeTo).TrimEnd)
        End If

        If String.Empty.Equals(custInfo.ShainFrom) AndAlso String.Empty.Equals(custInfo.ShainTo) Then
            Report.Text("ShainCodeFrom", "すべて")
            Report.Visible("ShainCodeKigo", False)
        Else
            Report.Text("ShainCodeFrom", NullReplace.NStr(custInfo.ShainFrom).TrimEnd)
            Report.Text("ShainCodeTo", NullReplace.NStr(custInfo.ShainTo).TrimEnd)
        End If

        ' The Kobetsu label is hidden when no individual selection list was given.
        If custInfo.SelectList Is Nothing Then
            Report.Visible("Kobetsu", False)
        End If
    End Sub
    ''' <summary>
    ''' 金額の編集
    ''' </summary>
    ''' <param name="money"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditKintaiMoney(ByVal money As String) As String
        ' Nothing or empty prints as "0.00", so cleared sums and items without a value show zero.
        If money Is Nothing OrElse String.Empty.Equals(money) Then
            Return "0.00"
        Else
            ' "#,##0.00#" adds thousands separators and shows two or three decimals: 1234.5 gives
            ' "1,234.50", 2.125 gives "2.125", and 0.1234 gives "0.123".
            Return Format(NullReplace.NDec(money), "#,##0.00#")
        End If
    End Function

    ''' <summary>
    ''' タイトル行から賞与支払日を取得する
    ''' </summary>
    ''' <param name="kyuyoShiharaiKubun">賞与支払区分</param>
    ''' <param name="month">計算月</param>
    ''' <param name="fromJigyoNendo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTitleWarekiDate(ByVal kyuyoShiharaiKubun As String, ByVal month As String, ByVal fromJigyoNendo As DateTime) As JapaneseEra
        ' The year comes from the fiscal year start and the month from the text value passed in.
        ' Integer.Parse throws on non-numeric text, and the DateTime constructor throws for a
        ' month outside 1 to 12.
        Dim targetDate As New DateTime(fromJigyoNendo.Year, Integer.Parse(month), 1)
        ' Payment type "1" moves the title back one month, so month "1" becomes December of the
        ' previous year.
        If "1".Equals(kyuyoShiharaiKubun) Then
            targetDate = targetDate.AddMonths(-1)
        End If
        ' Uses a new DateUtil instance rather than the du field.
        Return New DateUtil().ToJapaneseEra(targetDate)
    End Function

End Class
