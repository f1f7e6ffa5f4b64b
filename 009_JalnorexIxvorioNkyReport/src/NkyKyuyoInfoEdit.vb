' Builds a payroll ledger report with two employees per form sheet. OutputEdit merges the print
' table and collects the employee codes. For each employee it selects that employee's rows for
' three table kinds, sorted by item ID. Odd-numbered employees open a new form and fill the A half
' through SetAPart, which also writes the company, page and date header. Even-numbered employees
' fill the B half of the same form through SetBPart. Both halves share the class-level flag
' fields, and EditMoney and EditTankaMoney format the amounts they print.
#Region " Option/Import Directives "
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports System.Data
Imports Jalnorex.Ixvorio.Nky.Data

#End Region


''' <summary>
''' 給与台帳情報 帳票編集クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.2.0")> _
Public Class NkyKyuyoInfoEdit
    Inherits EditBase


#Region " CONST "


    ''' <summary>
    ''' Form definition name passed to Report.FormOpen, once for each sheet that will hold an A half
    ''' and, if there is one, a B half.
    ''' </summary>
    Private Const FORMNAME As String = "NkyKyuyoInfo"
    ''' <summary>
    ''' Sort expression used by every DataTable.Select in OutputEdit, so each table kind's items
    ''' reach the numbered slots in ascending KoumokuID_2 order.
    ''' </summary>
    Private Const STR_SORT As String = " KoumokuID_2 ASC "

    '定数設定
    Private Const STR_SHOTEIROUDOUKBN_1 As String = "平均労働時間"     '所定労働区分
    ''' <summary>
    ''' Labels chosen by a working-time code "1" to "5" in the ledger section; each is printed
    ''' followed by STR_YORIKEISAN.
    ''' </summary>
    Private Const STR_SHOTEIROUDOUKBN_2 As String = "当月労働時間"
    Private Const STR_SHOTEIROUDOUKBN_3 As String = "当月実績時間"
    Private Const STR_SHOTEIROUDOUKBN_4 As String = "平均労働日数"
    Private Const STR_SHOTEIROUDOUKBN_5 As String = "当月労働日数"

    Private Const STR_KOUMOKUZOKUSEICODENAME_1 As String = "健康保険"    '項目属性区分)
    Private Const STR_KOUMOKUZOKUSEICODENAME_2 As String = "介護保険"
    Private Const STR_KOUMOKUZOKUSEICODENAME_3 As String = "厚生年金"
    Private Const STR_KOUMOKUZOKUSEICODENAME_4 As String = "年金基金"

    ''' <summary>
    ''' Printed in the pay section for a calc-table item (KoumokuKeisanKbn "3") whose
    ''' KeisanTableUseFlg is on.
    ''' </summary>
    Private Const STR_HYOUKEISAN As String = "表より算出"
    ''' <summary>
    ''' Printed in the pay and deduction sections for a formula item (KoumokuKeisanKbn "2") whose
    ''' KeisanShikiUseFlg is on.
    ''' </summary>
    Private Const STR_SIKIKEISAN As String = "式より算出"
    ''' <summary>
    ''' Suffix appended to the working-time label in the ledger section, e.g. "当月労働時間" becomes
    ''' "当月労働時間より算出".
    ''' </summary>
    Private Const STR_YORIKEISAN As String = "より算出"

    Private Const STR_CONMA As String = ","
    Private Const STR_INYOUFU As String = "'"
    Private Const STR_ZERO As String = "0"
    ''' <summary>
    ''' STR_ONE to STR_FIVE are compared against string codes read from the rows: KoumokuKeisanKbn
    ''' in all three sections and the working-time code in the ledger section.
    ''' </summary>
    Private Const STR_ONE As String = "1"
    Private Const STR_TWO As String = "2"
    Private Const STR_THREE As String = "3"
    Private Const STR_FOUR As String = "4"
    Private Const STR_FIVE As String = "5"


    Private Const STR_KOUMOKUZOKUSEICODE_001 As String = "001"
    Private Const STR_KOUMOKUZOKUSEICODE_002 As String = "002"
    Private Const STR_KOUMOKUZOKUSEICODE_003 As String = "003"
    Private Const STR_KOUMOKUZOKUSEICODE_004 As String = "004"

    ''' <summary>
    ''' Labels for the trimmed ZeigakuhyoKbnA values "0", "1" and "2"; any other value leaves the
    ''' printed field empty.
    ''' </summary>
    Private Const STR_ZEIGAKUHYOKBN_0 As String = "適用しない"
    Private Const STR_ZEIGAKUHYOKBN_1 As String = "甲欄"
    Private Const STR_ZEIGAKUHYOKBN_2 As String = "乙欄"

#End Region

#Region " MemberVariables "

    ''' <summary>
    ''' Holds the merged PrintDataTbl; the employee scan and every Select run against its first
    ''' table.
    ''' </summary>
    Private printData As New DataSet

    ''' <summary>
    ''' Customizing data taken from info.Customize; supplies the company name and the TekiyoYYYYMMDD
    ''' date printed in the A half header.
    ''' </summary>
    Private custInfo As NkyKyuyoInfoOutputTempData

    ''' <summary>
    ''' Only its ShainCode is used, as the previous row's code while OutputEdit collects employee
    ''' codes.
    ''' </summary>
    Private nkyKyuyoInfoData As New NkyKyuyoInfoOutputTempData

    Private shainCode As String = String.Empty

    ''' <summary>
    ''' Working-time label for the current ledger row; it is reset to empty before each lookup, so
    ''' an unmatched code prints only the suffix.
    ''' </summary>
    Private shoteiRoudouKbnName As String = String.Empty

    Private koumokuZokuseiCodeName As String = String.Empty

    ''' <summary>
    ''' Tax-table label, reset to empty before each mapping so an unknown code prints an empty field
    ''' rather than the previous employee's label.
    ''' </summary>
    Private zeigakuhyoKbnName As String = String.Empty

    ''' <summary>
    ''' Filter values for TableKbn: "1" selects ledger items (Tanka slots), "2" pay items (Shikyu
    ''' slots), "3" deduction items (Kojo slots).
    ''' </summary>
    Private TableKbn_1 As String = "1"

    Private TableKbn_2 As String = "2"

    Private TableKbn_3 As String = "3"

    ''' <summary>
    ''' True while the current employee goes into the A half; the Finally block in OutputEdit reads
    ''' it to decide whether to close the form.
    ''' </summary>
    Private printFlg As Boolean = False

    '件数カウントフラグ
    Private countFlg As Boolean = False

    '金額出力フラグ
    Private isOutputFlg As Boolean = False

    ''' <summary>
    ''' Set to True only after FormOpen returns, and cleared just before each open. If the first
    ''' open throws, the Finally block therefore does not try to close a form.
    ''' </summary>
    Private openflg As Boolean = False

    ''' <summary>
    ''' Page number printed in the A half header. It increases once per A half, so employees 1 and 2
    ''' share page 1, and employees 3 and 4 share page 2.
    ''' </summary>
    Private pageNo As Int32 = 0
    '２枚目のデータのカウント用
    Private count As Int32 = 0

    ''' <summary>
    ''' Converts the applicable date into Japanese era, year, month and day for the title fields.
    ''' </summary>
    Private du As New DateUtil

#End Region

#Region " Methods "

    ''' <summary>
    ''' 編集処理
    ''' </summary>
    ''' <param name="Report">EditDataクラス</param>
    ''' <param name="info">帳票データ情報クラス</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' Copies the caller's PrintDataTbl into this DataSet; all later lookups use
        ' printData.Tables(0).
        Me.printData.Merge(info.Data.Tables("PrintDataTbl"))

        ' Throws InvalidCastException if the customizing object is not NkyKyuyoInfoOutputTempData.
        Me.custInfo = DirectCast(info.Customize, NkyKyuyoInfoOutputTempData)

        'PrintDataTblのSelectCustomerListを事業者コード毎にデータを分け、その数を出力件数とする。
        Dim ShainCodeList As New ArrayList
        ' Starts the previous code empty, so the first row is added unless its own trimmed code is
        ' empty.
        Me.nkyKyuyoInfoData.ShainCode = String.Empty

        '前の値と同じでなければ、配列に追加する。
        For i As Integer = 0 To Me.printData.Tables(0).Rows.Count - 1
            ' Only consecutive duplicates are collapsed, so rows must arrive grouped by
            ' ShainCodeA. For example, the codes 001, 001, 002, 001 give the list 001, 002, 001,
            ' and employee 001 is then printed twice.
            If Not Me.nkyKyuyoInfoData.ShainCode.Equals( _
                NullReplace.NStr(Me.printData.Tables(0).Rows(i).Item("ShainCodeA")).TrimEnd) Then

                ShainCodeList.Add(NullReplace.NStr(Me.printData.Tables(0).Rows(i).Item("ShainCodeA")).TrimEnd)

                '前データとして保存
                Me.nkyKyuyoInfoData.ShainCode = NullReplace.NStr(Me.printData.Tables(0).Rows(i).Item("ShainCodeA")).TrimEnd
            End If
        Next

        ' count is the 1-based position of the employee being printed. Its parity picks the half:
        ' employees 1, 3, 5 go to A and employees 2, 4, 6 go to B.
        Me.count = 0
        For i As Integer = 0 To ShainCodeList.Count - 1

            Try
                'カウント+1
                Me.count = Me.count + 1

                '同一シート内に2枚印刷する
                '状態ごとに判別して印刷
                If count Mod 2 <> 0 Then
                    ' An odd position means A half: a new form is opened below.
                    printFlg = True
                Else
                    ' An even position means B half: it writes into the form still open from the
                    ' previous employee.
                    printFlg = False
                End If

                'Aパートを印刷する時に用紙設定する
                If printFlg Then
                    'フォームを開くと同様にリセットされる訳ではないが属性も初期化？
                    openflg = False
                    ' A fresh sheet is opened only for the A half; the following even-numbered
                    ' employee fills the other half of this same form.
                    Report.FormOpen(FORMNAME, True)
                    '一旦定義体で出ないと明細A部が出力されない。レイヤーの指定
                    Report.LayerSet("DATA,LABEL,WAKU")
                    openflg = True

                    ' Layout positioning from the base class, applied once per newly opened form,
                    ' before any field is written.
                    Me.PositionSetting(Report, info)
                End If

                ' sb holds the employee filter shared by the three selects.
                Dim sb As New System.Text.StringBuilder
                Dim where As String

                '共通部分
                sb.Append("ShainCodeA = '" & NullReplace.NStr(ShainCodeList(i)).TrimEnd & "'")

                '給与台帳情報
                where = sb.ToString() & " AND TableKbn = '" & Me.TableKbn_1 & "'"
                Dim tempDataRowsE As DataRow() = printData.Tables(0).Select(where, STR_SORT)

                where = sb.ToString() & " AND TableKbn = '" & Me.TableKbn_2 & "'"
                Dim tempDataRowsG As DataRow() = printData.Tables(0).Select(where, STR_SORT)

                where = sb.ToString() & " AND TableKbn = '" & Me.TableKbn_3 & "'"
                Dim tempDataRowsI As DataRow() = printData.Tables(0).Select(where, STR_SORT)

                ' Same parity test as printFlg: odd goes to SetAPart, even to SetBPart.
                If count Mod 2 <> 0 Then
                    SetAPart(Report, tempDataRowsE, tempDataRowsG, tempDataRowsI)

                Else
                    SetBPart(Report, tempDataRowsE, tempDataRowsG, tempDataRowsI)

                End If

            Finally

                ' Closes the form after every B half. It also closes after an A half when that is
                ' the last employee of an odd-sized list. With 3 employees the form closes after
                ' employees 2 and 3; with 4, after employees 2 and 4. Because this runs in
                ' Finally, the close also happens when filling a half throws, before the exception
                ' leaves the loop.
                If openflg Then
                    ' Both branches close after a B half; only the odd-count branch also closes
                    ' after the final A half.
                    If 0 = ShainCodeList.Count Mod 2 Then
                        '2枚目印刷の場合　⇒　2枚目を出力しない場合フォームクローズ
                        If Not printFlg And count Mod 2 = 0 Then

                            Report.FormClose()
                        End If
                        ''２で割ったあまりが１
                    ElseIf Not (ShainCodeList.Count Mod 2 = 0) Then
                        '2枚目印刷の場合　⇒　2枚目を出力しない場合フォームクローズ
                        If Not printFlg And count Mod 2 = 0 Then

                            Report.FormClose()

                            '件数が奇数
                        ElseIf count = ShainCodeList.Count Then

                            Report.FormClose()

                        End If
                    End If
                End If
            End Try
        Next

        ' Releases the merged DataSet once every employee has been written.
        Me.printData.Dispose()

    End Sub

    ''' <summary>
    ''' Ａ宛名部を設定する
    ''' </summary>
    ''' <param name="Report">内部イベント</param>
    ''' <param name="tempDataRowsE">一時データテーブル　給与台帳情報</param>
    ''' <param name="tempDataRowsG">一時データテーブル　給与項目情報</param>
    ''' <param name="tempDataRowsI">一時データテーブル　控除項目情報</param>
    ''' <remarks></remarks>
    Private Sub SetAPart(ByVal Report As EngineBase, _
                         ByVal tempDataRowsE As DataRow(), _
                         ByVal tempDataRowsG As DataRow(), _
                         ByVal tempDataRowsI As DataRow())

        ' Slot number within the current section, starting at 1. It forms field names such as
        ' "TankaName1-01" through PadLeft(2, "0"c), and advances only when countFlg is set for a
        ' row.
        Dim koumokuCount As Integer = 1

        '会社情報
        Report.Text("Title-KaishaMei", Me.custInfo.UserContextTemp.Komonsaki.Name)

        ' Incremented only here, once per sheet, because the B half shares the page with this A
        ' half.
        Me.pageNo += 1
        Report.Text("PageNo", Me.pageNo)

        '所定労働区分
        Dim shoteiRoudouKbn As String

        '適用基準日
        Dim jpEra As JapaneseEra = du.ToJapaneseEra(Me.custInfo.TekiyoYYYYMMDD)
        ' An era year of 1 prints as "元", the usual form for an era's first year; other years
        ' print as their number.
        Dim JYear As String
        If jpEra.Year = 1 Then
            JYear = "元"
        Else
            JYear = jpEra.Year.ToString()
        End If

        'タイトル
        Report.Text("Title-G", jpEra.Era)
        ' Era name, year, month and day go to separate title fields; month and day are converted
        ' to strings through NullReplace.NStr.
        Report.Text("Title-Y", JYear)
        Report.Text("Title-M", NullReplace.NStr(jpEra.Month))
        Report.Text("Title-D", NullReplace.NStr(jpEra.Day))


        '社員コード
        Report.Text("ShainCode1", NullReplace.NStr(tempDataRowsE(0).Item("ShainCodeA")).TrimEnd)

        '社員名
        Report.Text("ShainName2", Strings.MidB2(NullReplace.NStr(tempDataRowsE(0).Item("ShainNameA")).TrimEnd, 1, 14).Value)

        '部門コード
        Report.Text("BukaCode1", NullReplace.NStr(tempDataRowsE(0).Item("BukaCodeA")).TrimEnd)

        ' The department name is printed only when the joined department code BukaCodeB matches
        ' the employee's BukaCodeA; otherwise the field stays blank.
        If NullReplace.NStr(tempDataRowsE(0).Item("BukaCodeA")).TrimEnd.Equals( _
           NullReplace.NStr(tempDataRowsE(0).Item("BukaCodeB")).TrimEnd) Then
            '部門名
            Report.Text("BukaName1", NullReplace.NStr(tempDataRowsE(0).Item("BukaNameB")).TrimEnd)
        End If

        '雇用区分名
        If NullReplace.NStr(tempDataRowsE(0).Item("KoyouKbnIDA")).TrimEnd.Equals( _
           NullReplace.NStr(tempDataRowsE(0).Item("KoyouKbnIDC")).TrimEnd) Then
            ' Likewise, the employment type name is printed only when KoyouKbnIDA matches the
            ' joined KoyouKbnIDC.
            Report.Text("KoyouKbnName1", NullReplace.NStr(tempDataRowsE(0).Item("KoyouKbnNameC")).TrimEnd)
        End If

        '税額表区分名
        zeigakuhyoKbnName = String.Empty
        ' Maps the tax-table code to its label: "0", "1" and "2" pick STR_ZEIGAKUHYOKBN_0 to _2.
        If "0".Equals(NullReplace.NStr(tempDataRowsE(0).Item("ZeigakuhyoKbnA")).TrimEnd) Then
            zeigakuhyoKbnName = STR_ZEIGAKUHYOKBN_0
        ElseIf "1".Equals(NullReplace.NStr(tempDataRowsE(0).Item("ZeigakuhyoKbnA")).TrimEnd) Then
            zeigakuhyoKbnName = STR_ZEIGAKUHYOKBN_1
        ElseIf "2".Equals(NullReplace.NStr(tempDataRowsE(0).Item("ZeigakuhyoKbnA")).TrimEnd) Then
            zeigakuhyoKbnName = STR_ZEIGAKUHYOKBN_2
        End If
        Report.Text("Zeigakuhyo1", zeigakuhyoKbnName)


        ' Ledger loop. A row whose KoumokuID_1 differs from KoumokuID_2 is skipped and takes no
        ' slot. Once 20 slots are used, every remaining row is ignored.
        For i As Integer = 0 To tempDataRowsE.Length - 1

            '20件を以上は無視
            If koumokuCount <= 20 Then

                '初期化
                countFlg = False
                ' The flags are class fields shared with SetBPart, so they are reset at the start
                ' of every row.
                isOutputFlg = False

                '給与台帳情報
                If NullReplace.NStr(tempDataRowsE(i).Item("KoumokuID_1")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsE(i).Item("KoumokuID_2")).TrimEnd Then

                    ' The name is written, and the row counted, only when KanriIDA matches
                    ' KanriID_2. If they differ, a value may still be written into the current
                    ' slot, but the slot advances only if a later branch sets countFlg.
                    If NullReplace.NStr(tempDataRowsE(i).Item("KanriIDA")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsE(i).Item("KanriID_2")).TrimEnd Then

                        countFlg = True

                        '項目が空白の場合、他の情報が有っても文字列を出力しない
                        If String.Empty.Equals(NullReplace.NStr(tempDataRowsE(i).Item("KoumokuName")).TrimEnd) Then
                            ' An empty item name suppresses the value or label printed for this
                            ' row, while the slot is still counted.
                            isOutputFlg = True
                        End If

                        Report.Text("TankaName1-" + koumokuCount.ToString.PadLeft(2, "0"c), NullReplace.NStr(tempDataRowsE(i).Item("KoumokuName")).TrimEnd)
                    End If

                    '項目計算区分
                    Select Case NullReplace.NStr(tempDataRowsE(i).Item("KoumokuKeisanKbn")).TrimEnd
                        '項目計算区分１：手入力
                        Case STR_ONE

                            '項目が空白の場合、他の情報が有っても文字列を出力しない
                            If Not isOutputFlg Then
                                ' The hand-entered case does not set countFlg, so a ledger row of
                                ' this kind advances the slot only through the name match above.
                                ' For example, KinGaku "1234.5" prints as "1,234.500" through
                                ' EditTankaMoney.
                                Report.Text("Tanka1-" + koumokuCount.ToString.PadLeft(2, "0"c), EditTankaMoney(NullReplace.NStr(tempDataRowsE(i).Item("KinGaku")).TrimEnd))
                            End If

                            '項目計算区分２：計算式
                        Case STR_TWO

                            '使用区分「なし」の場合は「"（空欄)」を出力する。
                            If Not (NullReplace.NBool(tempDataRowsE(i).Item("KeisanShikiUseFlg"))) Then

                                '項目単価が無く、他の情報が有る場合は単価をスペースとし、件数を加算する
                                countFlg = True
                                ' With the formula flag off, the slot is printed blank but still
                                ' counted.
                                Report.Text("Tanka1-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)

                                '使用区分「あり」の場合、所定労働区分名に「より算出」を付けて出力する。
                            ElseIf NullReplace.NBool(tempDataRowsE(i).Item("KeisanShikiUseFlg")) Then
                                countFlg = True

                                shoteiRoudouKbnName = String.Empty

                                ' Picks the working-time code column by employment type:
                                ' KoyouKbnIDA 1 reads ShoteiRoudouKbn, and 2 to 7 read
                                ' ShoteiRoudouKbn2 to ShoteiRoudouKbn7. Any other ID leaves
                                ' shoteiRoudouKbn as an earlier row set it, or Nothing before any
                                ' row did.
                                Select Case NullReplace.NInt(tempDataRowsE(i).Item("KoyouKbnIDA"))
                                    Case 1
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn"))
                                    Case 2
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn2"))
                                    Case 3
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn3"))
                                    Case 4
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn4"))
                                    Case 5
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn5"))
                                    Case 6
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn6"))
                                    Case 7
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn7"))
                                End Select

                                ' Maps the code to its label. For example, KoyouKbnIDA 2 with
                                ' ShoteiRoudouKbn2 "3" gives "当月実績時間", printed as "当月実績時間より算出".
                                ' The code is not trimmed here, so "3 " matches no case and prints
                                ' only "より算出".
                                Select Case shoteiRoudouKbn
                                    Case STR_ONE
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_1
                                    Case STR_TWO
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_2
                                    Case STR_THREE
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_3
                                    Case STR_FOUR
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_4
                                    Case STR_FIVE
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_5
                                End Select

                                '項目が空白の場合、他の情報が有っても文字列を出力しない
                                If Not isOutputFlg Then
                                    Report.Text("Tanka1-" + koumokuCount.ToString.PadLeft(2, "0"c), shoteiRoudouKbnName + STR_YORIKEISAN)
                                End If
                            End If
                    End Select
                End If
                '件数を加算
                If countFlg Then
                    koumokuCount = koumokuCount + 1
                End If

            End If

        Next

        ' Slot numbering restarts at 1 for the pay section, which allows up to 30 slots.
        koumokuCount = 1

        ' Pay loop: same KoumokuID and KanriID checks as the ledger loop, writing the ShikyuName1
        ' and Shikyu1 fields.
        For i As Integer = 0 To tempDataRowsG.Length - 1

            '30件を以上は無視
            If koumokuCount <= 30 Then

                '初期化
                countFlg = False
                isOutputFlg = False

                '給与項目情報
                If NullReplace.NStr(tempDataRowsG(i).Item("KoumokuID_1")).TrimEnd = _
                     NullReplace.NStr(tempDataRowsG(i).Item("KoumokuID_2")).TrimEnd Then

                    If NullReplace.NStr(tempDataRowsG(i).Item("KanriIDA")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsG(i).Item("KanriID_2")).TrimEnd Then

                        countFlg = True

                        '項目が空白の場合、他の情報が有っても文字列を出力しない
                        If String.Empty.Equals(NullReplace.NStr(tempDataRowsG(i).Item("KoumokuName")).TrimEnd) Then
                            isOutputFlg = True
                        End If


                        Report.Text("ShikyuName1-" + koumokuCount.ToString.PadLeft(2, "0"c), NullReplace.NStr(tempDataRowsG(i).Item("KoumokuName")).TrimEnd)
                    End If

                    '項目計算区分
                    Select Case NullReplace.NStr(tempDataRowsG(i).Item("KoumokuKeisanKbn")).TrimEnd
                        '項目計算区分１：手入力
                        Case STR_ONE
                            ' In the pay and deduction sections every hand-entered row takes a
                            ' slot, even when no name was written for it.
                            countFlg = True

                            '項目が空白の場合、他の情報が有っても文字列を出力しない
                            If Not isOutputFlg Then
                                Dim kingaku As String = NullReplace.NStr(tempDataRowsG(i).Item("KinGaku")).TrimEnd

                                ' Uses the default format "##,###,##0": "1234567" prints as
                                ' "1,234,567" and "0" as "0".
                                kingaku = EditMoney(kingaku)

                                Report.Text("Shikyu1-" + koumokuCount.ToString.PadLeft(2, "0"c), kingaku)
                            End If

                            '項目計算区分２：計算式
                        Case STR_TWO
                            '使用区分「なし」の場合は「"（空欄)」を出力する。
                            If Not (NullReplace.NBool(tempDataRowsG(i).Item("KeisanShikiUseFlg"))) Then
                                countFlg = True
                                ' With the formula flag off, the slot prints empty but is still
                                ' counted.
                                Report.Text("Shikyu1-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)

                                '使用区分「あり」の場合、「式より算出」と出力する。
                            ElseIf NullReplace.NBool(tempDataRowsG(i).Item("KeisanShikiUseFlg")) Then
                                countFlg = True

                                '項目が空白の場合、他の情報が有っても文字列を出力しない
                                If Not isOutputFlg Then
                                    ' With the flag on, prints STR_SIKIKEISAN unless the item name
                                    ' was empty.
                                    Report.Text("Shikyu1-" + koumokuCount.ToString.PadLeft(2, "0"c), STR_SIKIKEISAN)
                                End If
                            Else
                                countFlg = True
                                Report.Text("Shikyu1-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)
                            End If

                            '項目計算区分３：計算テーブル
                        Case STR_THREE
                            '使用区分 「なし」の場合は 「(空欄)」 を出力する。
                            If Not (NullReplace.NBool(tempDataRowsG(i).Item("KeisanTableUseFlg"))) Then
                                ' Calc-table items: with the flag off, the slot prints empty but
                                ' is counted; with it on, STR_HYOUKEISAN is printed unless the
                                ' name was empty.
                                countFlg = True
                                Report.Text("Shikyu1-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)
                            Else

                                '使用区分 「あり」の場合は「表より算出」を出力する
                                If NullReplace.NBool(tempDataRowsG(i).Item("KeisanTableUseFlg")) Then
                                    countFlg = True

                                    '項目が空白の場合、他の情報が有っても文字列を出力しない
                                    If Not isOutputFlg Then
                                        Report.Text("Shikyu1-" + koumokuCount.ToString.PadLeft(2, "0"c), STR_HYOUKEISAN)
                                    End If
                                Else
                                    countFlg = True
                                    Report.Text("Shikyu1-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)

                                End If
                            End If
                    End Select
                End If
                '件数を加算
                If countFlg Then
                    koumokuCount = koumokuCount + 1
                End If
            End If

        Next

        ' Slot numbering restarts at 1 for the deduction section, again capped at 30 slots.
        koumokuCount = 1

        ' Deduction loop: writes the KojoName1 and Kojo1 fields and handles calculation kinds "1"
        ' and "2". A row with any other KoumokuKeisanKbn is counted only if its name matched.
        For i As Integer = 0 To tempDataRowsI.Length - 1

            '30件を以上は無視
            If koumokuCount <= 30 Then
                '初期化
                countFlg = False

                isOutputFlg = False

                '控除項目情報
                If NullReplace.NStr(tempDataRowsI(i).Item("KoumokuID_1")).TrimEnd = _
                     NullReplace.NStr(tempDataRowsI(i).Item("KoumokuID_2")).TrimEnd Then

                    If NullReplace.NStr(tempDataRowsI(i).Item("KanriIDA")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsI(i).Item("KanriID_2")).TrimEnd Then

                        countFlg = True
                        '項目が空白の場合、他の情報が有っても文字列を出力しない
                        If String.Empty.Equals(NullReplace.NStr(tempDataRowsI(i).Item("KoumokuName")).TrimEnd) Then
                            isOutputFlg = True
                        End If

                        Report.Text("KojoName1-" + koumokuCount.ToString.PadLeft(2, "0"c), NullReplace.NStr(tempDataRowsI(i).Item("KoumokuName")).TrimEnd)

                    End If

                    koumokuZokuseiCodeName = String.Empty

                    '項目計算区分
                    Select Case NullReplace.NStr(tempDataRowsI(i).Item("KoumokuKeisanKbn")).TrimEnd
                        '項目計算区分１：手入力
                        Case STR_ONE
                            countFlg = True

                            '項目が空白の場合、他の情報が有っても文字列を出力しない
                            If Not isOutputFlg Then

                                Dim kingaku As String = NullReplace.NStr(tempDataRowsI(i).Item("KinGaku")).TrimEnd

                                ' Only rows with KoumokuKbn exactly "4" (compared untrimmed) and
                                ' KoumokuID_1 of 7 use the format "##,###,###". With it, zero
                                ' prints as an empty string instead of "0", e.g. "1500" gives
                                ' "1,500" and "0" gives "".
                                If NullReplace.NStr(tempDataRowsI(i).Item("KoumokuKbn")).Equals("4") _
                                    AndAlso NullReplace.NInt(tempDataRowsI(i).Item("KoumokuID_1")) = 7 Then
                                    kingaku = EditMoney(kingaku, "##,###,###")
                                Else
                                    kingaku = EditMoney(kingaku)
                                End If

                                ' The formatted amount goes to the current deduction slot, e.g.
                                ' "Kojo1-05" when koumokuCount is 5.
                                Report.Text("Kojo1-" + koumokuCount.ToString.PadLeft(2, "0"c), kingaku)

                            End If
                            '項目計算区分２：計算式
                        Case STR_TWO

                            '使用区分「なし」の場合は「"（空欄)」を出力する。
                            If Not (NullReplace.NBool(tempDataRowsI(i).Item("KeisanShikiUseFlg"))) Then
                                countFlg = True
                                Report.Text("Kojo1-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)

                                '使用区分「あり」の場合、「式より算出」と出力する。
                            ElseIf NullReplace.NBool(tempDataRowsI(i).Item("KeisanShikiUseFlg")) Then
                                countFlg = True

                                '項目が空白の場合、他の情報が有っても文字列を出力しない
                                If Not isOutputFlg Then
                                    Report.Text("Kojo1-" + koumokuCount.ToString.PadLeft(2, "0"c), STR_SIKIKEISAN)
                                End If
                            Else
                                countFlg = True
                                Report.Text("Kojo1-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)
                            End If
                    End Select
                End If
                '件数を加算
                If countFlg Then
                    koumokuCount = koumokuCount + 1
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Ｂパートを設定する
    ''' </summary>
    ''' <param name="Report">内部イベント</param>
    ''' <param name="tempDataRowsE">一時データテーブル　給与台帳情報</param>
    ''' <param name="tempDataRowsG">一時データテーブル　給与項目情報</param>
    ''' <param name="tempDataRowsI">一時データテーブル　控除項目情報</param>
    ''' <remarks></remarks>
    Private Sub SetBPart(ByVal Report As EngineBase, _
                         ByVal tempDataRowsE As DataRow(), _
                         ByVal tempDataRowsG As DataRow(), _
                         ByVal tempDataRowsI As DataRow())

        ' Writes the B half with the same rules as SetAPart into the B-side fields (ShainCode2,
        ' TankaName2-nn, Shikyu2-nn, Kojo2-nn). It writes no title, page or date, since those were
        ' printed with the A half on the same sheet.
        Dim koumokuCount As Integer = 1


        '社員コード
        Report.Text("ShainCode2", NullReplace.NStr(tempDataRowsE(0).Item("ShainCodeA")).TrimEnd)

        '社員名
        Report.Text("ShainName3", Strings.MidB2(NullReplace.NStr(tempDataRowsE(0).Item("ShainNameA")).TrimEnd, 1, 14).Value)

        '部門コード
        Report.Text("BukaCode2", NullReplace.NStr(tempDataRowsE(0).Item("BukaCodeA")).TrimEnd)

        ' As in the A half, the department name requires BukaCodeA to equal BukaCodeB.
        If NullReplace.NStr(tempDataRowsE(0).Item("BukaCodeA")).TrimEnd.Equals( _
           NullReplace.NStr(tempDataRowsE(0).Item("BukaCodeB")).TrimEnd) Then
            '部門名
            Report.Text("BukaName2", NullReplace.NStr(tempDataRowsE(0).Item("BukaNameB")).TrimEnd)
        End If

        '雇用区分名
        If NullReplace.NStr(tempDataRowsE(0).Item("KoyouKbnIDA")).TrimEnd.Equals( _
           NullReplace.NStr(tempDataRowsE(0).Item("KoyouKbnIDC")).TrimEnd) Then
            Report.Text("KoyouKbnName2", NullReplace.NStr(tempDataRowsE(0).Item("KoyouKbnNameC")).TrimEnd)
        End If

        '税額表区分名
        zeigakuhyoKbnName = String.Empty
        ' Same tax-table mapping as the A half, written to Zeigakuhyo2.
        If "0".Equals(NullReplace.NStr(tempDataRowsE(0).Item("ZeigakuhyoKbnA")).TrimEnd) Then
            zeigakuhyoKbnName = STR_ZEIGAKUHYOKBN_0
        ElseIf "1".Equals(NullReplace.NStr(tempDataRowsE(0).Item("ZeigakuhyoKbnA")).TrimEnd) Then
            zeigakuhyoKbnName = STR_ZEIGAKUHYOKBN_1
        ElseIf "2".Equals(NullReplace.NStr(tempDataRowsE(0).Item("ZeigakuhyoKbnA")).TrimEnd) Then
            zeigakuhyoKbnName = STR_ZEIGAKUHYOKBN_2
        End If
        Report.Text("Zeigakuhyo2", zeigakuhyoKbnName)

        '所定労働区分
        Dim shoteiRoudouKbn As String

        ' Ledger loop for the B half; at most 20 slots, and rows with differing KoumokuID_1 and
        ' KoumokuID_2 are skipped.
        For i As Integer = 0 To tempDataRowsE.Length - 1

            '20件を以上は無視
            If koumokuCount <= 20 Then

                '初期化
                countFlg = False
                isOutputFlg = False

                '給与台帳情報
                If NullReplace.NStr(tempDataRowsE(i).Item("KoumokuID_1")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsE(i).Item("KoumokuID_2")).TrimEnd Then

                    If NullReplace.NStr(tempDataRowsE(i).Item("KanriIDA")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsE(i).Item("KanriID_2")).TrimEnd Then

                        countFlg = True

                        '項目が空白の場合、他の情報が有っても文字列を出力しない
                        If String.Empty.Equals(NullReplace.NStr(tempDataRowsE(i).Item("KoumokuName")).TrimEnd) Then
                            isOutputFlg = True
                        End If

                        Report.Text("TankaName2-" + koumokuCount.ToString.PadLeft(2, "0"c), NullReplace.NStr(tempDataRowsE(i).Item("KoumokuName")).TrimEnd)

                    End If

                    '項目計算区分
                    Select Case NullReplace.NStr(tempDataRowsE(i).Item("KoumokuKeisanKbn")).TrimEnd
                        '項目計算区分１：手入力
                        Case STR_ONE

                            '項目が空白の場合、他の情報が有っても文字列を出力しない
                            If Not isOutputFlg Then
                                ' As in the A half, this case does not set countFlg; the slot
                                ' advances only through the name match.
                                Report.Text("Tanka2-" + koumokuCount.ToString.PadLeft(2, "0"c), EditTankaMoney(NullReplace.NStr(tempDataRowsE(i).Item("KinGaku")).TrimEnd))
                            End If

                            '項目計算区分２：計算式
                        Case STR_TWO

                            '使用区分「なし」の場合は「"（空欄)」を出力する。
                            If Not (NullReplace.NBool(tempDataRowsE(i).Item("KeisanShikiUseFlg"))) Then
                                countFlg = True
                                Report.Text("Tanka2-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)

                                '使用区分「あり」の場合、所定労働区分名に「より算出」を付けて出力する。
                            ElseIf NullReplace.NBool(tempDataRowsE(i).Item("KeisanShikiUseFlg")) Then
                                countFlg = True

                                Me.shoteiRoudouKbnName = String.Empty

                                ' Same employment-type column choice as SetAPart; an ID outside 1
                                ' to 7 keeps the code from an earlier row.
                                Select Case NullReplace.NInt(tempDataRowsE(i).Item("KoyouKbnIDA"))
                                    Case 1
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn"))
                                    Case 2
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn2"))
                                    Case 3
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn3"))
                                    Case 4
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn4"))
                                    Case 5
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn5"))
                                    Case 6
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn6"))
                                    Case 7
                                        shoteiRoudouKbn = NullReplace.NStr(tempDataRowsE(i).Item("ShoteiRoudouKbn7"))
                                End Select

                                Select Case shoteiRoudouKbn
                                    Case STR_ONE
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_1
                                    Case STR_TWO
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_2
                                    Case STR_THREE
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_3
                                    Case STR_FOUR
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_4
                                    Case STR_FIVE
                                        shoteiRoudouKbnName = STR_SHOTEIROUDOUKBN_5
                                End Select

                                '項目が空白の場合、他の情報が有っても文字列を出力しない
                                If Not isOutputFlg Then
                                    ' Label plus suffix, e.g. code "1" prints "平均労働時間より算出"; an
                                    ' unmatched code prints only "より算出".
                                    Report.Text("Tanka2-" + koumokuCount.ToString.PadLeft(2, "0"c), shoteiRoudouKbnName + STR_YORIKEISAN)
                                End If
                            End If
                    End Select
                End If
                '件数を加算
                If countFlg Then
                    koumokuCount = koumokuCount + 1
                End If

            End If

        Next

        koumokuCount = 1

        ' Pay loop for the B half, numbered from 1 and capped at 30 slots.
        For i As Integer = 0 To tempDataRowsG.Length - 1

            '30件を以上は無視
            If koumokuCount <= 30 Then

                '初期化
                countFlg = False
                isOutputFlg = False

                '給与項目情報
                If NullReplace.NStr(tempDataRowsG(i).Item("KoumokuID_1")).TrimEnd = _
                     NullReplace.NStr(tempDataRowsG(i).Item("KoumokuID_2")).TrimEnd Then

                    If NullReplace.NStr(tempDataRowsG(i).Item("KanriIDA")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsG(i).Item("KanriID_2")).TrimEnd Then

                        countFlg = True

                        '項目が空白の場合、他の情報が有っても文字列を出力しない
                        If String.Empty.Equals(NullReplace.NStr(tempDataRowsG(i).Item("KoumokuName")).TrimEnd) Then
                            isOutputFlg = True
                        End If

                        Report.Text("ShikyuName2-" + koumokuCount.ToString.PadLeft(2, "0"c), NullReplace.NStr(tempDataRowsG(i).Item("KoumokuName")).TrimEnd)

                    End If
                    '項目計算区分
                    Select Case NullReplace.NStr(tempDataRowsG(i).Item("KoumokuKeisanKbn")).TrimEnd
                        '項目計算区分１：手入力
                        Case STR_ONE
                            countFlg = True

                            '項目が空白の場合、他の情報が有っても文字列を出力しない
                            If Not isOutputFlg Then
                                Dim kingaku As String = NullReplace.NStr(tempDataRowsG(i).Item("KinGaku")).TrimEnd

                                ' Default money format; e.g. "250000" prints as "250,000".
                                kingaku = EditMoney(kingaku)

                                Report.Text("Shikyu2-" + koumokuCount.ToString.PadLeft(2, "0"c), kingaku)
                            End If

                            '項目計算区分２：計算式
                        Case STR_TWO
                            '使用区分「なし」の場合は「"（空欄)」を出力する。
                            If Not (NullReplace.NBool(tempDataRowsG(i).Item("KeisanShikiUseFlg"))) Then
                                countFlg = True
                                Report.Text("Shikyu2-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)

                                '使用区分「あり」の場合、「式より算出」と出力する。
                            ElseIf NullReplace.NBool(tempDataRowsG(i).Item("KeisanShikiUseFlg")) Then
                                countFlg = True

                                '項目が空白の場合、他の情報が有っても文字列を出力しない
                                If Not isOutputFlg Then
                                    Report.Text("Shikyu2-" + koumokuCount.ToString.PadLeft(2, "0"c), STR_SIKIKEISAN)
                                End If
                            Else
                                countFlg = True
                                Report.Text("Shikyu2-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)
                            End If

                            '項目計算区分３：計算テーブル
                        Case STR_THREE
                            '使用区分 「なし」の場合は 「(空欄)」 を出力する。
                            If Not (NullReplace.NBool(tempDataRowsG(i).Item("KeisanTableUseFlg"))) Then
                                ' With the calc-table flag off, the slot prints empty and is
                                ' counted.
                                countFlg = True
                                Report.Text("Shikyu2-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)
                            Else
                                '使用区分 「あり」の場合は「表より算出」を出力する
                                If NullReplace.NBool(tempDataRowsG(i).Item("KeisanTableUseFlg")) Then
                                    countFlg = True

                                    '項目が空白の場合、他の情報が有っても文字列を出力しない
                                    If Not isOutputFlg Then
                                        Report.Text("Shikyu2-" + koumokuCount.ToString.PadLeft(2, "0"c), STR_HYOUKEISAN)
                                    End If
                                Else
                                    countFlg = True
                                    Report.Text("Shikyu2" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)
                                End If
                            End If
                    End Select
                End If
                '件数を加算
                If countFlg Then
                    koumokuCount = koumokuCount + 1
                End If
            End If

        Next

        koumokuCount = 1

        ' Deduction loop for the B half, numbered from 1 and capped at 30 slots.
        For i As Integer = 0 To tempDataRowsI.Length - 1

            '30件を以上は無視
            If koumokuCount <= 30 Then

                '初期化
                countFlg = False

                isOutputFlg = False

                '控除項目情報
                If NullReplace.NStr(tempDataRowsI(i).Item("KoumokuID_1")).TrimEnd = _
                     NullReplace.NStr(tempDataRowsI(i).Item("KoumokuID_2")).TrimEnd Then

                    If NullReplace.NStr(tempDataRowsI(i).Item("KanriIDA")).TrimEnd = _
                         NullReplace.NStr(tempDataRowsI(i).Item("KanriID_2")).TrimEnd Then

                        countFlg = True

                        '項目が空白の場合、他の情報が有っても文字列を出力しない
                        If String.Empty.Equals(NullReplace.NStr(tempDataRowsI(i).Item("KoumokuName")).TrimEnd) Then
                            isOutputFlg = True
                        End If

                        Report.Text("KojoName2-" + koumokuCount.ToString.PadLeft(2, "0"c), NullReplace.NStr(tempDataRowsI(i).Item("KoumokuName")).TrimEnd)

                    End If

                    koumokuZokuseiCodeName = String.Empty

                    '項目計算区分
                    Select Case NullReplace.NStr(tempDataRowsI(i).Item("KoumokuKeisanKbn")).TrimEnd
                        '項目計算区分１：手入力
                        Case STR_ONE
                            countFlg = True

                            '項目が空白の場合、他の情報が有っても文字列を出力しない
                            If Not isOutputFlg Then

                                Dim kingaku As String = NullReplace.NStr(tempDataRowsI(i).Item("KinGaku")).TrimEnd

                                ' Same special format as the A half: KoumokuKbn "4" with
                                ' KoumokuID_1 7 prints zero as an empty string.
                                If NullReplace.NStr(tempDataRowsI(i).Item("KoumokuKbn")).Equals("4") _
                                    AndAlso NullReplace.NInt(tempDataRowsI(i).Item("KoumokuID_1")) = 7 Then
                                    kingaku = EditMoney(kingaku, "##,###,###")
                                Else
                                    kingaku = EditMoney(kingaku)
                                End If

                                Report.Text("Kojo2-" + koumokuCount.ToString.PadLeft(2, "0"c), kingaku)
                            End If
                            '項目計算区分２：計算式
                        Case STR_TWO

                            '使用区分「なし」の場合は「"（空欄)」を出力する。
                            If Not (NullReplace.NBool(tempDataRowsI(i).Item("KeisanShikiUseFlg"))) Then
                                countFlg = True
                                Report.Text("Kojo2-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)

                                '使用区分「あり」の場合、「式より算出」と出力する。
                            ElseIf NullReplace.NBool(tempDataRowsI(i).Item("KeisanShikiUseFlg")) Then
                                countFlg = True

                                '項目が空白の場合、他の情報が有っても文字列を出力しない
                                If Not isOutputFlg Then
                                    Report.Text("Kojo2-" + koumokuCount.ToString.PadLeft(2, "0"c), STR_SIKIKEISAN)
                                End If
                            Else
                                countFlg = True
                                Report.Text("Kojo2-" + koumokuCount.ToString.PadLeft(2, "0"c), String.Empty)
                            End If
                    End Select
                End If
                '件数を加算
                If countFlg Then
                    koumokuCount = koumokuCount + 1
                End If
            End If

        Next

    End Sub

#End Region

#Region " PrivateMethods "

    ''' <summary>
    ''' 通貨フォーマット編集
    ''' </summary>
    ''' <param name="money"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditMoney(ByVal money As String, Optional ByVal formatText As String = "##,###,##0") As String
        ' A Nothing argument gives an empty field. Otherwise the string is converted by
        ' NullReplace.NDec and formatted with formatText, whose default "##,###,##0" keeps at
        ' least one digit, so zero prints "0".
        If money Is Nothing Then
            Return String.Empty
        End If

        Return Format(NullReplace.NDec(CObj(money)), formatText)
    End Function

    ''' <summary>
    ''' Formats a unit price through NullReplace.NDec. The trailing 0 in "##,##0.##0" fixes three
    ''' decimal places, so "1234.5" prints "1,234.500", "1250" prints "1,250.000", and longer
    ''' fractions are rounded to three digits.
    ''' </summary>
    Private Function EditTankaMoney(ByVal money As String) As String
        If money Is Nothing Then
            Return String.Empty
        End If

        Return Format(NullReplace.NDec(CObj(money)), "##,##0.##0")
    End Function

#End Region

End Class
