' Prints each employee's item names and amounts on the NkyTanka form, twelve items to a printed
' line and up to 31 lines a page. OutputEdit walks the data rows in order and pre-counts the lines
' each row needs. It calls ChangePageStart when column 4 changes, when the row would not fit, or
' when a page change is pending. ChangePageStart opens a fresh form and fills its header from
' rowTitle, the table's last row, which holds the selection conditions. outRow, outShainRow, page
' and openFlg are shared by both methods, and openFlg records whether a form is open so it can be
' closed before the next opens and in the Finally block.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 入社情報編集　帳票エディット
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.7")> _
Public Class NkyTankaEdit
    Inherits EditBase

    'エンジン定数
    Private Const NKYBUKA As String = "M_NkyBuka"
    ''' <summary>
    ''' Form name passed to FormOpen for every page.
    ''' </summary>
    Private Const NKYBUKAEDIT As String = "NkyTanka"

    'レイヤ定数
    Private Const LEIYA As String = "DATA, LABEL, WAKU" '画面・帳票共通項目

    'その他帳票エディット共通項目
    '会社名
    Private Const TITLEKAISHAMEI As String = "KaishaName"
    ''' <summary>
    ''' Header field names, written once per page by ChangePageStart.
    ''' </summary>
    Private Const PAGENO As String = "PageNo"
    Private Const KOYOKUBUN As String = "KoyoKubun"
    '部課コード
    Private Const STR_BUKACODE As String = "BukaCode-"
    ''' <summary>
    ''' Per-row cells take a two-digit row suffix, so the department name on row 5 is "BukaName-05".
    ''' </summary>
    Private Const STR_BUKANAME As String = "BukaName-"
    '社員コード
    Private Const STR_SHAINCODE As String = "ShainCode-"
    Private Const STR_SHAINNAME As String = "ShainName-"

    '控除項目
    Private Const STR_KOMOKUNAME As String = "KoumokuDisplayName"
    ''' <summary>
    ''' Item cells put the item's position on the line before the row, so the third item on row 5
    ''' uses "KoumokuDisplayName3-05" and "KoumokuValue3-05".
    ''' </summary>
    Private Const STR_KOMOKUVAL As String = "KoumokuValue"

    ''' <summary>
    ''' An item name starting with either prefix begins a new group on a fresh line, and the prefix
    ''' is stripped before printing.
    ''' </summary>
    Private Const STR_TANKAKBN As String = "単価フラグ"
    Private Const STR_KOJOKBN As String = "控除フラグ"

    ''' <summary>
    ''' Shown in the From field of a title range when neither bound was given.
    ''' </summary>
    Private Const STR_ALL As String = "すべて"

    Private Const STR_SHORTLINE As String = "-"
    ''' <summary>
    ''' Prefix of the separator lines Line01 to Line32, where Line(n+1) is the one drawn under
    ''' printed row n.
    ''' </summary>
    Private Const STR_LINE As String = "Line"

    '帳票出力パラメータセット用の変数
    Private printData As New DataSet

    '改行用の変数
    Private outRow As Integer = 0
    '改行用の変数
    Private outShainRow As Integer = 0

    ''' <summary>
    ''' Last data row, read by the page header for the ranges in columns 1 to 6, the Kobetsu flag in
    ''' column 7 and the output date in column 8.
    ''' </summary>
    Private rowTitle As DataRow

    ''' <summary>
    ''' Converts the output date to a Japanese era date in ChangePageStart.
    ''' </summary>
    Private du As New DateUtil


    ''' <summary>
    ''' Page number printed in the header, raised by each ChangePageStart.
    ''' </summary>
    Private page As Integer = 0

    '社員ページオープン呼び出し用
    Private openFlg As Boolean = False

    '非同期処理対応　引き数なしコンストラクタ
    Public Sub New()
        MyBase.New()
    End Sub

    '$$$002 帳票出力処理編集Sub start
    '''<summary>帳票出力処理</summary>
    '''<param name="Report">帳票クラス</param>
    '''<param name="info">帳票出力情報</param>
    '''<remarks>マスタ編集帳票の出力処理を行う</remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        '出力用DataSet作成
        Me.printData.Merge(info.Data.Tables(0))
        ' Reset so numbering starts at 1 on every call.
        page = 0
        rowTitle = Me.printData.Tables(0).NewRow
        ' The last row is the condition row, not an employee, which is why the main loop stops one
        ' row short of it.
        rowTitle = Me.printData.Tables(0).Rows(Me.printData.Tables(0).Rows.Count - 1)
        'キーブレイク用-部課変
        Dim strBukaID As String
        'キーブレイク用-社員変
        Dim strShainID As String
        'ページ変更用-ページ変更
        Dim blnChangePage As Boolean
        '改行変更用-部課変更
        Dim blnChangeBukaFlg As Boolean
        '項目location
        Dim tankaLctn As Integer
        '行内の単価項目数
        Dim tankaRowCnt As Integer
        '社員共通項目出力フラグ
        Dim blnShainInfoFLg As Boolean
        'データなしフラグ
        Dim blnFlg2 As Boolean
        '1行ずつ社員変更フラグ
        Dim blnChangeFlag As Boolean
        '社員の項目行数
        Dim shainRowCnt As Integer
        ' Column 4 of the previous row. A change starts a new page whose header shows the new
        ' value.
        Dim controlCode As String
        Dim shainChangeFlg As Boolean
        Dim beforeStr As String
        ' Position of the next item on the current printed line, 1 to 12, used in the item cell
        ' names.
        Dim iCnt As Integer
        Dim Excelrow As String

        '改行変更用-部課変更のクリア
        blnShainInfoFLg = True
        shainChangeFlg = False
        blnChangeBukaFlg = False
        outRow = 0
        outShainRow = 0
        shainRowCnt = 0
        tankaRowCnt = 0
        ' True so the first pass through the item loop opens the first page.
        blnChangePage = True
        blnFlg2 = False
        blnChangeFlag = False

        ' The Finally block closes a form that is still open, even if an exception ends the loop.
        Try
            '出力行数
            '最終行-1回す
            For iRow As Integer = 0 To Me.printData.Tables(0).Rows.Count - 2

                ' Per-row state: print the employee columns on the first item, and count this
                ' row's extra lines from zero.
                blnShainInfoFLg = True
                blnFlg2 = False
                blnChangeFlag = True

                shainRowCnt = 0
                tankaRowCnt = 0

                ' Row 0 keeps blnChangeFlag True so it starts on printed row 1. Later rows compare
                ' their keys with the previous row.
                If iRow > 0 Then
                    blnChangeFlag = False
                    '直前データ＝基準日付、社員コード、項目NOを取得する
                    '基準日付、社員コード、項目NOに変更があったか調べる
                    '前キーと比較
                    strBukaID = NullReplace.NStr(Me.printData.Tables(0).Rows(iRow - 1).Item(0))
                    strShainID = NullReplace.NStr(Me.printData.Tables(0).Rows(iRow - 1).Item(2))
                    controlCode = NullReplace.NStr(Me.printData.Tables(0).Rows(iRow - 1).Item(4))

                    ' A change in column 4 closes the current form and starts a new page at once.
                    ' A change of department or employee only marks a key break, which draws a
                    ' separator under the row later.
                    If (NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(4)).Equals(controlCode) = False) Then
                        If openFlg = True Then
                            openFlg = False
                            Report.FormClose()
                        End If
                        iCnt = 0
                        tankaLctn = 0
                        shainChangeFlg = True
                        Call ChangePageStart(Report, info, iRow)
                    Else
                        If (NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(0)).Equals(strBukaID) = False _
                            OrElse NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(2)).Equals(strShainID) = False) Then
                            blnChangeBukaFlg = True
                        End If
                        iCnt = 0
                        tankaLctn = 0
                    End If
                End If

                '単価行数の取得
                '項目分
                For i As Integer = 5 To 168 Step 2

                    ' Pre-count of extra lines: a group prefix after the first item, or every
                    ' twelfth item, adds 2 to shainRowCnt, so it is twice the number of lines
                    ' beyond the first. For example, 13 items with no prefix add 2 at the 12th
                    ' item, giving one extra line. Counting stops at the first null item name.
                    If Me.printData.Tables(0).Rows(iRow).Item(i) Is DBNull.Value Then Exit For

                    If tankaRowCnt <> 0 Then
                        If NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).StartsWith(STR_TANKAKBN) _
                            OrElse NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).StartsWith(STR_KOJOKBN) Then
                            tankaRowCnt = 0
                            shainRowCnt = shainRowCnt + 2
                        End If
                    End If

                    tankaRowCnt = tankaRowCnt + 1
                    If tankaRowCnt Mod 12 = 0 Then
                        shainRowCnt = shainRowCnt + 2
                    End If
                Next

                ' If the extra lines do not fit in the rows left on a 31-line page, a separator
                ' goes under the current row and a new page starts. For example, with outRow = 30
                ' and shainRowCnt = 2, 2 / 2 = 1 is at least 31 - 30 = 1, so the row moves to a
                ' new page.
                If shainRowCnt / 2 >= 31 - outRow Then
                    Report.Visible(STR_LINE & AddZero(NullReplace.NStr(outRow + 1)), True)
                    If openFlg = True Then
                        openFlg = False
                        Report.FormClose()
                    End If
                    iCnt = 0
                    tankaLctn = 0
                    blnChangePage = False
                    blnChangeFlag = True
                    Call ChangePageStart(Report, info, iRow)
                End If
                'そのキーの項目がが改行に影響するかチェック
                '項目分
                For i As Integer = 5 To 168 Step 2
                    ' A null item name ends this row's items. The flag is acted on only after the
                    ' employee columns are printed.
                    If Me.printData.Tables(0).Rows(iRow).Item(i) Is DBNull.Value Then
                        blnFlg2 = True
                    End If

                    ' tankaLctn is zero at a row's first item and after each full line of 12. Here
                    ' later rows advance to the next printed line, or to a new page when 31 -
                    ' outShainRow is below shainRowCnt. Row 0 skips this step.
                    If (iRow > 0 AndAlso tankaLctn = 0) Then
                        If (31 - outShainRow < shainRowCnt) Then
                            Report.Visible(STR_LINE & AddZero(NullReplace.NStr(outRow + 1)), True)
                            If openFlg = True Then
                                openFlg = False
                                Report.FormClose()
                            End If
                            iCnt = 0
                            tankaLctn = 0
                            blnChangePage = False
                            blnChangeFlag = True
                            Call ChangePageStart(Report, info, iRow)
                        Else
                            outRow = outRow + 1
                        End If
                    End If
                    ' A group prefix partway through a line puts this item on a new line, with
                    ' iCnt starting again at 1.
                    If tankaLctn <> 0 Then
                        If NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).StartsWith(STR_TANKAKBN) _
                            OrElse NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).StartsWith(STR_KOJOKBN) Then
                            iCnt = 0
                            tankaLctn = 0
                            outRow = outRow + 1
                            outShainRow = outShainRow + 1
                        End If
                    End If

                    ' Opens a page when one is pending: at the start, or after the key-break block
                    ' below sets blnChangePage.
                    If blnChangePage Then
                        blnChangePage = False
                        shainChangeFlg = False
                        iCnt = 0
                        tankaLctn = 0
                        Call ChangePageStart(Report, info, iRow)
                    End If
                    '1社員1行目は共通項目設定
                    If blnShainInfoFLg Then
                        ' On a freshly opened page, or on row 0, the employee starts on row 1;
                        ' otherwise on the row already reached.
                        If blnChangeFlag Then
                            outRow = 1
                            Excelrow = AddZero(NullReplace.NStr(outRow))
                        Else
                            Excelrow = AddZero(NullReplace.NStr(outRow))
                        End If

                        ' Department and employee codes and names from columns 0 to 3 go only on
                        ' the employee's first line.
                        Report.Text(STR_BUKACODE & Excelrow, Me.printData.Tables(0).Rows(iRow).Item(0))
                        Report.Text(STR_BUKANAME & Excelrow, Me.printData.Tables(0).Rows(iRow).Item(1))
                        Report.Text(STR_SHAINCODE & Excelrow, Me.printData.Tables(0).Rows(iRow).Item(2))
                        Report.Text(STR_SHAINNAME & Excelrow, Me.printData.Tables(0).Rows(iRow).Item(3))
                        blnShainInfoFLg = False
                    End If
                    'データが無くなるとループから抜ける
                    If blnFlg2 Then
                        ' Ending a row on a null item counts as a key break, so a separator is
                        ' drawn under its last line.
                        blnChangeBukaFlg = True
                        iCnt = 0
                        tankaLctn = 0
                        Exit For
                    End If

                    '単価の項目設定
                    iCnt = iCnt + 1
                    ' The suffix is the item position, a dash and the two-digit row, for example
                    ' "3-05".
                    beforeStr = NullReplace.NStr(iCnt) & STR_SHORTLINE & AddZero(NullReplace.NStr(outRow))

                    If NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).StartsWith(STR_TANKAKBN) Then
                        Report.Text(STR_KOMOKUNAME & beforeStr, NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).Replace(STR_TANKAKBN, String.Empty))
                    ElseIf NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).StartsWith(STR_KOJOKBN) Then
                        Report.Text(STR_KOMOKUNAME & beforeStr, NullReplace.NStr(Me.printData.Tables(0).Rows(iRow).Item(i)).Replace(STR_KOJOKBN, String.Empty))
                    Else
                        Report.Text(STR_KOMOKUNAME & beforeStr, Me.printData.Tables(0).Rows(iRow).Item(i))
                    End If

                    ' The amount comes from the column after the name, with thousands separators:
                    ' 1234567 prints as "1,234,567" and 0 as "0".
                    Report.Text(STR_KOMOKUVAL & beforeStr, Format(NullReplace.NDec(Me.printData.Tables(0).Rows(iRow).Item(i + 1)), "##,###,##0"))
                    ' Grows by 2 per item and so reaches 24 after 12 items, which ends the printed
                    ' line.
                    tankaLctn = tankaLctn + 2
                    '24行を超えた場合
                    If tankaLctn <> 0 AndAlso tankaLctn Mod 24 = 0 Then
                        '最終行
                        '明細削除の制御
                        If iRow = 0 AndAlso i <> 167 AndAlso Me.printData.Tables(0).Rows(iRow).Item(i + 2) IsNot DBNull.Value Then
                            outRow = outRow + 1
                            outShainRow = outShainRow + 1
                        End If
                        iCnt = 0
                        tankaLctn = 0
                        ' A full line also marks a key break, so the separator logic below runs.
                        blnChangeBukaFlg = True
                    End If
                Next
                '続けて印字する時にキーブレイク用の判定を行う
                If Not iRow = Me.printData.Tables(0).Rows.Count - 2 Then
                    ' For every row but the last data row, a pending key break draws the separator
                    ' under the current line and clears the flag.
                    If blnChangeBukaFlg Then
                        Report.Visible(STR_LINE & AddZero(NullReplace.NStr(outRow + 1)), True)
                        blnChangeBukaFlg = False
                    End If
                End If


                'キーブレイク処理
                If blnChangeBukaFlg Then
                    '最終行キーブレイク処理
                    If iRow = Me.printData.Tables(0).Rows.Count - 2 _
                        OrElse _
                        (
                            (
                                (31 - outShainRow < shainRowCnt AndAlso iRow <> Me.printData.Tables(0).Rows.Count - 2) _
                                OrElse shainChangeFlg
                            )
                        ) Then
                        ' The flag can only still be set here on the last data row. Its closing
                        ' separator is drawn and the form closed.
                        Report.Visible(STR_LINE & AddZero(NullReplace.NStr(outRow + 1)), True)
                        If openFlg = True Then
                            openFlg = False
                            Report.FormClose()
                        End If
                        blnChangePage = True
                        shainChangeFlg = False
                    End If
                End If

            Next iRow
        Finally
            If openFlg = True Then
                Report.FormClose()
            End If
        End Try
        '若番号採番データクリア
        Me.printData.Dispose()

    End Sub
    '$$$002 帳票出力処理編集Sub end

    '$$$002 改頁処理Sub start
    '''<summary>改頁処理</summary>
    '''<param name="Report">帳票クラス</param>
    '''<param name="info">帳票出力情報</param>
    '''<param name="iRow">出力Rowデータ</param>
    '''<remarks>改頁時の処理を行う</remarks>
    Private Sub ChangePageStart(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal iRow As Integer)

        ' Both row counters restart at 0 for the new page.
        outRow = 0
        outShainRow = 0
        '改ページ数取得
        page = page + 1

        openFlg = False

        '帳票オープン
        Report.FormOpen(NKYBUKAEDIT, True)

        'レイヤセット
        Report.LayerSet(LEIYA)

        '共通項目セット
        Call PositionSetting(Report, info)
        ' openFlg is raised only after the form is opened and set up, telling OutputEdit there is
        ' now a form to close.
        openFlg = True

        'key-Line-disable
        Call SetLingDisable(Report)
        '会社情報セット
        Report.Text(TITLEKAISHAMEI, UserContext.Komonsaki.Name)
        ' SetLingDisable hides all 32 separators, then only Line01 is shown again.
        Report.Visible("Line01", True)
        Report.Text(PAGENO, page)
        ' The header shows column 4 of the row that opened the page. OutputEdit starts a new page
        ' whenever that column changes.
        Report.Text(KOYOKUBUN, Me.printData.Tables(0).Rows(iRow).Item(4))

        ' Ranges come from rowTitle column pairs 1–2, 3–4 and 5–6.
        Call SetTitleCommon(Report, 1, 2, "JigyosyoCodeFrom", "JigyosyoCodeTo", "JigyosyoKigo")
        Call SetTitleCommon(Report, 3, 4, "BukaCodeFrom", "BukaCodeTo", "BukaKigo")
        Call SetTitleCommon(Report, 5, 6, "ShainCodeFrom", "ShainCodeTo", "ShainKigo")
        ' Only an empty string hides Kobetsu. String.Empty.Equals is False for any other value,
        ' DBNull included.
        If String.Empty.Equals(rowTitle(7)) = False Then
            Report.Visible("Kobetsu", True)
        Else
            Report.Visible("Kobetsu", False)
        End If

        If (rowTitle(8) Is DBNull.Value) = False Then
            '日付取得
            Dim DateInfo As JapaneseEra = du.ToJapaneseEra(CType(rowTitle(8), Date))

            Dim StrYear As String = String.Empty
            ' Era year 1 prints as "元". Other values are right-aligned to two characters, so year
            ' 5, month 3, day 7 prints as the era followed by " 5年 3月 7日".
            If DateInfo.Year = 1 Then
                StrYear = "元"
            Else
                StrYear = String.Format("{0,2}", DateInfo.Year)
            End If
            Report.Text("OutputYear", String.Format("{0}{1}年{2,2}月{3,2}日", DateInfo.Era, StrYear, DateInfo.Month, DateInfo.Day))
        End If

    End Sub
    '$$$002 改頁処理Sub end

    Private Sub SetTitleCommon(ByVal Report As EngineBase, ByVal fromIti As Integer, ByVal toIti As Integer, ByVal fromKomokuNm As String, ByVal toKomokuNm As String, ByVal label As String)
        ' Four cases. With neither bound, すべて is printed and the label hidden. With one bound,
        ' only that bound is printed and the label shown. With both bounds, both are printed and
        ' the label is left as the form set it.
        If String.Empty.Equals(rowTitle(fromIti)) AndAlso String.Empty.Equals(rowTitle(toIti)) Then
            Report.Visible(label, False)
            Report.Text(fromKomokuNm, STR_ALL)
        ElseIf String.Empty.Equals(rowTitle(fromIti)) = False AndAlso String.Empty.Equals(rowTitle(toIti)) Then
            Report.Visible(label, True)
            Report.Text(fromKomokuNm, rowTitle(fromIti))
        ElseIf String.Empty.Equals(rowTitle(fromIti)) AndAlso String.Empty.Equals(rowTitle(toIti)) = False Then
            Report.Visible(label, True)
            Report.Text(toKomokuNm, rowTitle(toIti))
        Else
            Report.Text(fromKomokuNm, rowTitle(fromIti))
            Report.Text(toKomokuNm, rowTitle(toIti))
        End If
    End Sub

    '$$$002 stringを1桁に応じて0+STRINGに変更Function  start
    ''' <summary>
    ''' 1桁であれば0+1桁目に成形する
    ''' </summary>
    ''' <param name="str">文字列</param>
    ''' <returns>編集文字列</returns>
    ''' <remarks></remarks>
    Private Function AddZero(ByVal str As String) As String
        ' A one-character string gets a leading zero, so "7" becomes "07" and "12" is unchanged.
        If str.Length = 1 Then
            Return "0" + str
        End If
        Return str
    End Function
    '$$$002 stringを1桁に応じて0+STRINGに変更Function end

    ''' <summary>
    ''' 帳票決まった分の罫線を消す
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <remarks></remarks>
    Private Sub SetLingDisable(ByVal Report As EngineBase)
        Dim iCnt As Integer
        ' Hides Line01 to Line32 so a new page starts with no separators; OutputEdit shows them
        ' one at a time.
        For iCnt = 1 To 32
            Report.Visible(STR_LINE & AddZero(CStr(iCnt)), False)
        Next
    End Sub

End Class
