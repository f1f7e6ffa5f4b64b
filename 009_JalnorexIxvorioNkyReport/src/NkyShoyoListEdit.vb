' Prints a salary-income list on a report engine, with one employee or subtotal per column and
' thirteen columns per page. OutputEdit merges the title, print-data and detail tables into
' printData and opens one of two form templates. It applies a layer set chosen by the colour and
' shading options and writes the page headers. SetNkyShoyoMeisaiData then walks the print rows in
' order: SetShainJyohoColumn writes each employee column, and SetSyukeineKeisan and setSumColumn
' add the amounts into four Hashtables. When the office, department or employment-type key differs
' from the next row, SetSyukeiColumn writes that group's subtotal column and the table is cleared.
' pageChange reopens the form and rewrites the headers when columns run out or a per-group break
' is requested, updating the shared outputColumn, pageNum and openflg.
Option Explicit On 

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与所得一覧表
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("12.1.1")> _
Public Class NkyShoyoListEdit
    Inherits EditBase

#Region "定数"
    ''' <summary>
    ''' Form template opened when LayoutSiteiYosikiValue is "1"; NKYSHOYOLISTEDIT2 names the
    ''' template used for any other value, both in OutputEdit and in pageChange.
    ''' </summary>
    Private Const NKYSHOYOLISTEDIT As String = "NkyShoyoList"
    Private Const NKYSHOYOLISTEDIT2 As String = "NkyShoyoList2"

    ''' <summary>
    ''' Shown in a From cell when both ends of a filter range are empty; the connector cell is then
    ''' hidden instead of showing STR_RENSETU.
    ''' </summary>
    Private Const STR_SUBETE As String = "すべて"
    Private Const STR_RENSETU As String = "～"
    ''' <summary>
    ''' Printed only when custInfo.SelectList is not Nothing; otherwise that cell is hidden.
    ''' </summary>
    Private Const STR_KOBETSU As String = "社員個別選択あり"
    ''' <summary>
    ''' Cell-name stems for the output-condition area; shutuRyoKuJyokenSet appends "1" for the
    ''' colour layout, so JIMUSHO_FROM addresses "Jimusho_From" or "Jimusho_From1".
    ''' </summary>
    Private Const JIMUSHO_FROM As String = "Jimusho_From"
    Private Const JIMUSHO_RENSETU As String = "Jimusho_Rensetu"
    Private Const JIMUSHO_TO As String = "Jimusho_To"
    Private Const BUKA_FROM As String = "Buka_From"
    Private Const BUKA_RENSETU As String = "Buka_Rensetu"
    Private Const BUKA_TO As String = "Buka_To"
    Private Const SHAIN_FROM As String = "Shain_From"
    Private Const SHAIN_RENSETU As String = "Shain_Rensetu"
    Private Const SHAIN_TO As String = "Shain_To"
    Private Const SHAINKOBETUSENTAKU As String = "ShainKobetuSentaku"
    ''' <summary>
    ''' Title cell for the monochrome layout; the colour branches write "Title-ShoyoIchiran1"
    ''' instead.
    ''' </summary>
    Private Const OUTPUT_TITLEYM As String = "Title-ShoyoIchiran"
    ''' <summary>
    ''' Names of tables merged into printData; TitleTable is read only at row 0 for item headings.
    ''' </summary>
    Private Const TITLETABLE As String = "TitleTable"
    Private Const PRINTDATATBL As String = "PrintDataTbl"
    ''' <summary>
    ''' Heading cell stems, completed with a two-digit number that SetTitleData shifts upward for
    ''' the colour layout.
    ''' </summary>
    Private Const SIKYU_TITLE As String = "Sikyu_title"
    Private Const KOJO_TITLE As String = "Kojo_title"
    Private Const SONOTA_TITLE As String = "Sonota_title"

    ''' <summary>
    ''' Column prefixes in TitleTable, suffixed with 1-based item numbers such as SHIKYU3 or KOJO5;
    ''' an empty heading also suppresses that item's amount in every employee and subtotal column.
    ''' </summary>
    Private Const COLUMN_SHIKYU As String = "SHIKYU"
    Private Const COLUMN_KOJO As String = "KOJO"
    Private Const COLUMN_SONOTA As String = "SONOTA"

    ''' <summary>
    ''' Labels written into the Jimusho cell of a subtotal column, chosen by SetSyukeiColumn's kind
    ''' argument 1 to 4 in this order.
    ''' </summary>
    Private Const STR_KOYOUKBN As String = "＊雇用区分計＊"
    Private Const STR_BUKA As String = "＊部課計＊"
    Private Const STR_JIMUSHO As String = "＊事業所計＊"
    Private Const STR_SUMMRY As String = "＊総合計＊"
    ''' <summary>
    ''' Separator between the column number and the item number in numbered amount cells, e.g.
    ''' "Shikyu02-03".
    ''' </summary>
    Private Const STR_CON As String = "-"
    ''' <summary>
    ''' Suffix for headcounts, used for dependents in employee columns and for employee counts from
    ''' NinzuFormat.
    ''' </summary>
    Private Const STR_HITO As String = "人"

    'レイヤー
    Private Const LEIYA_DLW As String = "DATA,LABEL,WAKU"
    ''' <summary>
    ''' Layer sets passed to LayerSet: the COLOR variants when ReportCommonInfo.Instance.Color is
    ''' set, and the AMI variants, which add the AMI layer, when SumAmikakeiFlgValue is non-zero.
    ''' </summary>
    Private Const COLOR_LAYER As String = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR)"
    Private Const AMI_LEIYA_DLW As String = "DATA,LABEL,WAKU,AMI"
    Private Const AMI_COLOR_LAYER As String = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR),AMI(COLOR)"
#End Region

#Region "変数"
    ''' <summary>
    ''' Holds the merged tables for one OutputEdit call and is disposed at its end.
    ''' </summary>
    Private printData As New DataSet
    ''' <summary>
    ''' Current page number, reset to 1 by OutputEdit and incremented by each pageChange.
    ''' </summary>
    Private pageNum As Integer = 1
    Private dUtil As New DateUtil
    ''' <summary>
    ''' Item names that serve both as PRINTDATATBL column names and as cell-name stems, and every
    ''' Select Case here branches on their positions. 0-4 are key and name fields. 5-14, 28-32 and
    ''' 37-38 are numbered items whose cells carry a column-item suffix and are skipped when their
    ''' heading is empty. 15-27, 33-36 and 39 are plain amount cells, 40 is a headcount, 41 is never
    ''' printed and 42 is a name placed by byte length. Inserting a name shifts all of these.
    ''' </summary>
    Private nkyShoyoMeisaiList() As String = {"Jimusho", "BukaCode", "KoyouKbn", _
                                                "ShainCode", "ShainMei", "Shikyu01", "Shikyu02", _
                                                "Shikyu03", "Shikyu04", "Shikyu05", "Shikyu06", "Shikyu07", _
                                                "Shikyu08", "Shikyu09", "Shikyu10", "SonotaShikyuKei", "TotalShikyu", _
                                                "Kazei", "HiKazei", "KenkoHoken", "KaigoHoken", "KoseiNenkin", _
                                                "NenkinKikin", "KoyoHoken", "ShahoChosei", "HoteiKojokei", _
                                                "Kazeitaisho", "Shutokuzei", "Kojo01", "Kojo02", _
                                                "Kojo03", "Kojo04", "Kojo05", "SonotaKoJoKei", "KojoGokei", "Chosei", _
                                                "KojoSokei", "Sonota01", "Sonota02", _
                                                "SashihikiShikyu", "Fuyosu", "ShikyuYmd", "Yakushoku"}
    ' 前レコードデータ、合計エリアに格納するデータ
    Private sumOne As Decimal = 0
    ' 現レコードデータ、現在の合計
    Private sumNext As Decimal = 0
    ''' <summary>
    ''' Running totals keyed by list index: sumList for the grand total, the others for the
    ''' employment-type, department and office groups. Key 3 counts employees and the other keys sum
    ''' amounts; SetSyukeiColumn prints a table and the caller clears it when its group ends.
    ''' </summary>
    Private sumList As New Hashtable
    Private sumKoyouList As New Hashtable
    Private sumBukaList As New Hashtable
    Private sumJimushoList As New Hashtable
    ' 現在の明細出力カウンタ
    Private outputColumn As Integer = 0
    ' 最大表出力数
    Private maxColumn As Integer = 13
    ' 総合計出力Flag
    Private syukeiOutputFlg As Boolean = False
    ' 出力情報
    Private custInfo As NkyShoyoListOutputCustomInfo

    ''' <summary>
    ''' True while a form is open, so that the Finally block and pageChange close a form only when
    ''' one is open.
    ''' </summary>
    Private openflg As Boolean = False

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 編集
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="info"></param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' Copies the three input tables into printData so the helper methods can reach them by
        ' name without the info argument.
        printData.Merge(info.Data.Tables(TITLETABLE))
        printData.Merge(info.Data.Tables(PRINTDATATBL))
        printData.Merge(info.Data.Tables("T_NkyShoyoMeisai"))

        ' Each call numbers its pages from 1.
        pageNum = 1
        Try
            ' custInfo is read by every helper below, so it must be assigned before any of them
            ' runs.
            custInfo = DirectCast(info.Customize, NkyShoyoListOutputCustomInfo)

            ' openflg turns True only after FormOpen and LayerSet return, so a failure while
            ' opening skips FormClose in the Finally block.
            openflg = False
            If custInfo.LayoutSiteiYosikiValue.Equals("1") Then
                Report.FormOpen(NKYSHOYOLISTEDIT, True)
            Else
                Report.FormOpen(NKYSHOYOLISTEDIT2, True)
            End If

            ' Layer choice depends on colour mode and on SumAmikakeiFlgValue; pageChange repeats
            ' the same choice so that every page uses the same layers.
            If ReportCommonInfo.Instance.Color Then
                If 0 = custInfo.SumAmikakeiFlgValue Then
                    Report.LayerSet(COLOR_LAYER)
                Else
                    Report.LayerSet(AMI_COLOR_LAYER)
                End If
            Else
                If 0 = custInfo.SumAmikakeiFlgValue Then
                    Report.LayerSet(LEIYA_DLW)
                Else
                    Report.LayerSet(AMI_LEIYA_DLW)
                End If
            End If
            openflg = True

            '明細以外のタイトル設定
            PositionSetting(Report, info)

            Dim shikyuYmd As String
            ' Colour and monochrome forms use differently named header cells (PageNo1 vs PageNo,
            ' ShikyuYmd02 vs ShikyuYmd01, and names ending in 1), so the headers are written per
            ' branch. Headers and titles must be written before SetNkyShoyoMeisaiData, which may
            ' move to later pages through pageChange.
            If ReportCommonInfo.Instance.Color Then
                Report.Text("PageNo1", NullReplace.NStr(pageNum).TrimEnd)
                Dim localGetu As String = custInfo.LocalGetuValue
                ' Built from FromJigyoNendo and LocalGetuValue; with era year 5 and "3" the title
                ' reads era text followed by " 5年3回".
                Dim title As String = CreateTitle(MyBase.UserContext.Komonsaki.FromJigyoNendo, localGetu)
                Report.Text("Title-ShoyoIchiran1", title)
                shikyuYmd = EditShikyuYmd(custInfo.ShikyuTsuki)
                Report.Text("ShikyuYmd02", shikyuYmd)
                Report.Text("Kaishamei1", NullReplace.NStr(UserContext.Komonsaki.Name).TrimEnd)
                shutuRyoKuJyokenSet(Report, True)
                SetTitleData(Report, True)
                SetNkyShoyoMeisaiData(Report, info, True)
            Else
                Report.Text("PageNo", NullReplace.NStr(pageNum).TrimEnd)
                Dim localGetu As String = custInfo.LocalGetuValue
                Dim title As String = CreateTitle(MyBase.UserContext.Komonsaki.FromJigyoNendo, localGetu)
                Report.Text(OUTPUT_TITLEYM, title)
                shikyuYmd = EditShikyuYmd(custInfo.ShikyuTsuki)
                Report.Text("ShikyuYmd01", shikyuYmd)
                Report.Text("Kaishamei", NullReplace.NStr(UserContext.Komonsaki.Name).TrimEnd)
                shutuRyoKuJyokenSet(Report, False)
                SetTitleData(Report, False)
                SetNkyShoyoMeisaiData(Report, info, False)
            End If
        Finally
            ' FormClose runs even when an exception leaves the detail loop, but only if a form is
            ' actually open.
            If openflg Then
                Report.FormClose()
            End If
        End Try
        'データセット破棄
        printData.Dispose()
    End Sub

    ''' <summary>
    ''' 出力条件設定メソッド
    ''' </summary>
    ''' <param name="Report">帳票出力情報</param>
    ''' <param name="IsColor">カラーフラグ</param>
    ''' <remarks></remarks>
    Private Sub shutuRyoKuJyokenSet(ByVal Report As EngineBase, ByVal IsColor As Boolean)

        ' Suffix that selects the colour layout's cells, e.g. "Buka_From" becomes "Buka_From1".
        Dim strCount As String = String.Empty
        If IsColor Then
            strCount = "1"
        End If

        '事業所名
        If String.Empty.Equals(custInfo.JigyoshoFrom) AndAlso String.Empty.Equals(custInfo.JigyoshoTo) Then
            ' Both ends empty means the whole range: すべて goes in the From cell, the ～ connector is
            ' hidden and the To cell is not written.
            Report.Text(JIMUSHO_FROM & strCount, STR_SUBETE)
            Report.Visible(JIMUSHO_RENSETU & strCount, False)
        Else
            ' Otherwise both ends are printed with ～ between them, even if only one end is set. A
            ' Nothing value does not equal String.Empty, so it also reaches this branch and passes
            ' through NullReplace.NStr.
            Report.Text(JIMUSHO_FROM & strCount, NullReplace.NStr(custInfo.JigyoshoFrom).TrimEnd)
            Report.Text(JIMUSHO_TO & strCount, NullReplace.NStr(custInfo.JigyoshoTo).TrimEnd)
            Report.Text(JIMUSHO_RENSETU & strCount, STR_RENSETU)
        End If

        '部課コード
        If String.Empty.Equals(custInfo.BukaCodeFrom) AndAlso String.Empty.Equals(custInfo.BukaCodeTo) Then
            ' Department codes follow the same all-or-range rule as offices.
            Report.Text(BUKA_FROM & strCount, STR_SUBETE)
            Report.Visible(BUKA_RENSETU & strCount, False)
        Else
            Report.Text(BUKA_FROM & strCount, NullReplace.NStr(custInfo.BukaCodeFrom).TrimEnd)
            Report.Text(BUKA_TO & strCount, NullReplace.NStr(custInfo.BukaCodeTo).TrimEnd)
            Report.Text(BUKA_RENSETU & strCount, STR_RENSETU)
        End If

        '社員コード
        If String.Empty.Equals(custInfo.ShainFrom) AndAlso String.Empty.Equals(custInfo.ShainTo) Then
            ' Employee codes follow the same all-or-range rule as offices.
            Report.Text(SHAIN_FROM & strCount, STR_SUBETE)
            Report.Visible(SHAIN_RENSETU & strCount, False)
        Else
            Report.Text(SHAIN_FROM & strCount, NullReplace.NStr(custInfo.ShainFrom).TrimEnd)
            Report.Text(SHAIN_TO & strCount, NullReplace.NStr(custInfo.ShainTo).TrimEnd)
            Report.Text(SHAIN_RENSETU & strCount, STR_RENSETU)
        End If

        '社員個別選択
        If Not custInfo.SelectList Is Nothing Then
            ' Any non-Nothing SelectList marks individual selection, whatever it contains.
            Report.Text(SHAINKOBETUSENTAKU & strCount, STR_KOBETSU)
        Else
            Report.Visible(SHAINKOBETUSENTAKU & strCount, False)
        End If

    End Sub

    ''' <summary>
    ''' タイトル設定メソッド
    ''' </summary>
    ''' <param name="Report">帳票出力情報</param>
    ''' <param name="IsColor">カラーフラグ</param>
    ''' <remarks></remarks>
    Private Sub SetTitleData(ByVal Report As EngineBase, ByVal IsColor As Boolean)

        Dim title As String
        ' jj is the cell-number offset for the colour layout; it carries over from one loop to the
        ' next, so each loop sets it before use in colour mode.
        Dim jj As Integer = 0

        '給与項目タイトル
        For j As Integer = 1 To 10
            If IsColor Then
                '[支給]見出し：１～１０
                jj = 10
            End If
            ' Payment headings: item j goes to Sikyu_title0j in monochrome and to
            ' Sikyu_title(10+j) in colour, e.g. j=3 in colour writes "Sikyu_title13" with the text
            ' of TitleTable column SHIKYU3.
            Report.Text(SIKYU_TITLE & (j + jj).ToString("0#"), _
                        NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_SHIKYU & j)))
        Next

        ' Seven summary headings, one cell family per name. The suffix is 01 in monochrome and 02
        ' in colour, e.g. "KoseiNenkinTitle02", and the text comes from KOJOYOYAKU1 to KOJOYOYAKU7
        ' in the order of the Select.
        For i As Integer = 1 To 7
            If Not IsColor Then
                '[控除]見出し：総支給下、課税対象下、非課税対象下、健康保険下、介護保険下、厚生年金下
                '[控除]見出し：年金基金下、雇用保険下、社保調整下、法定控除下、課税対象下、所得税下、各控除計下
                jj = 1
            Else
                '[控除]見出し：総支給下、課税対象下、非課税対象下、健康保険下、介護保険下、厚生年金下
                '[控除]見出し：年金基金下、雇用保険下、社保調整下、法定控除下、課税対象下、所得税下、各控除計下
                jj = 2
            End If
            ' The cases cover exactly 1 to 7, matching the loop, so title is assigned before
            ' String.Format uses it.
            Select Case i
                Case 1
                    title = "KenkoHokenTitle{0:00}"
                Case 2
                    title = "KaigoHokenTitle{0:00}"
                Case 3
                    title = "KoseiNenkinTitle{0:00}"
                Case 4
                    title = "NenkinKikinTitle{0:00}"
                Case 5
                    title = "ShahoChoseiTitle{0:00}"
                Case 6
                    title = "KoyoHokenTitle{0:00}"
                Case 7
                    title = "ShotokuZeiTitle{0:00}"
            End Select

            Report.Text(String.Format(title, jj), NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(String.Format("KOJOYOYAKU{0}", i))))
        Next

        ' Reset so the monochrome deduction headings start at Kojo_title01; colour adds 5, e.g.
        ' k=1 writes Kojo_title06.
        jj = 0
        For k As Integer = 1 To 5
            ' 控除項目
            If IsColor Then
                '[控除]名称：控除１～５
                jj = 5
            End If
            ' Text comes from TitleTable columns KOJO1 to KOJO5.
            Report.Text(KOJO_TITLE & (k + jj).ToString("0#"), NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_KOJO & k)))
        Next

        For h As Integer = 1 To 2
            ' その他
            If IsColor Then
                jj = 2
            End If
            ' Other-item headings go to Sonota_title01-02 in monochrome, where jj is still 0 from
            ' the reset, and to 03-04 in colour, with text from SONOTA1 and SONOTA2.
            Report.Text(SONOTA_TITLE & (h + jj).ToString("0#"), NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_SONOTA & h)))
        Next

    End Sub

    ''' <summary>
    ''' 給与所得明細出力メソッド
    ''' </summary>
    ''' <param name="Report">帳票出力情報</param>
    ''' <param name="info">出力情報</param>
    ''' <param name="IsColor">カラーフラグ</param>
    ''' <remarks></remarks>
    Private Sub SetNkyShoyoMeisaiData(ByVal Report As EngineBase, _
                                      ByVal info As OutputInfoItem, _
                                      ByVal IsColor As Boolean)
        ' Thirteen columns per page; index 12, the last, is also the fixed position of the grand
        ' total.
        maxColumn = 13
        outputColumn = 0

        ' With no rows the loop body never runs, so the page carries only headers and no grand
        ' total column.
        Dim nRow As Integer = printData.Tables(PRINTDATATBL).Rows.Count()
        '-----------------------------------------------------
        ' 合計値計算用Hash Table　初期化
        '-----------------------------------------------------
        For i As Integer = 0 To nkyShoyoMeisaiList.Length - 1
            ' Seeds each of the 43 item indexes with 0D in all four tables. Hashtable.Add throws
            ' ArgumentException for a key already present, so the tables must be empty when this
            ' runs.
            sumList.Add(i, 0D)
            sumKoyouList.Add(i, 0D)
            sumBukaList.Add(i, 0D)
            sumJimushoList.Add(i, 0D)
        Next

        ' k stays 0, so each employee column lands at outputColumn.
        Dim k As Integer = 0
        For i As Integer = 0 To nRow - 1
            ' Records whether this row closed a group, which drives the optional page break
            ' further down.
            syukeiOutputFlg = False
            ' Grouping rule: 1 closes groups on Jimusho with 事業所計, 2 on BukaCode with 部課計, 3 on
            ' KoyouKbn with 雇用区分計, and 4 on both BukaCode and KoyouKbn. Any other value prints no
            ' subtotals.
            Dim syukeiTani As Integer = custInfo.SyukeiTaniValue ' 集計単位
            ' 0 prints one employee column per row; any other value prints only subtotal and total
            ' columns, while the totals still accumulate.
            Dim syukeiOutputValue As Integer = custInfo.SyukeiKomokuOutputFlgValue ' 集計項目出力の値
            ' A value of 1 starts a new page after each closed group.
            Dim pageShukeiOutputValue As Integer = custInfo.SyukeiTaniPageFlgValue ' 集計単位頭改頁
            Dim koyouKbn As String = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i)("KoyouKbn")).TrimEnd     ' 雇用区分を設定
            Dim bukaCode As String = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i)("BukaCode")).TrimEnd     ' 部課名を設定
            Dim jimusho As String = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i)("Jimusho")).TrimEnd     ' 事業所名を設定
            ' On the last row the next-row keys stay String.Empty, so any group with a non-empty
            ' key closes there.
            Dim nextKoyouKbn As String = String.Empty    ' ｎレコード先の雇用区分の変数を初期化
            Dim NextBukaCode As String = String.Empty    ' ｎレコード先の部課名の変数を初期化
            Dim NextJimusho As String = String.Empty    ' ｎレコード先の事業所名の変数を初期化
            ' 現レコードより1つ先のデータを見る
            If i < nRow - 1 Then
                nextKoyouKbn = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i + 1)("KoyouKbn")).TrimEnd
                NextBukaCode = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i + 1)("BukaCode")).TrimEnd
                NextJimusho = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i + 1)("Jimusho")).TrimEnd
            Else
                ' 最終レコードの処理
            End If

            Dim dataView As DataRow()           ' 各データ取得用のビュー
            ' JimushoID is quoted as text and NaibuID and this row's KanriID are unquoted numbers,
            ' e.g. "JimushoID = '7' AND NaibuID = 5 AND KanriID = 12". dataView(0) is then read
            ' without a count check, so each print row needs at least one matching detail row; its
            ' KoyouKbnName labels the employment-type subtotal.
            dataView = printData.Tables("T_NkyShoyoMeisai").Select(String.Format("JimushoID = '{0}' AND NaibuID = {1} AND KanriID = {2}", _
                                                                                 UserContext.JimushoID, _
                                                                                 UserContext.Komonsaki.NaibuID, _
                                                                                 NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i)("KanriID"))))
            '-----------------------------------------------------
            ' 雇用区分名を取得
            '-----------------------------------------------------
            Dim KoyouKbnName As String = NullReplace.NStr(dataView(0).Item("KoyouKbnName")).TrimEnd
            ' Names come from the current row because the group being closed is the one this row
            ' belongs to.
            Dim BukaName As String = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i)("BukaName")).TrimEnd
            Dim JigyoshoName As String = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i)("JigyoshoName")).TrimEnd
            '-----------------------------------------------------
            ' 社員情報を出力する
            '-----------------------------------------------------
            If syukeiOutputValue = 0 Then
                ' The end-of-row overflow check keeps outputColumn below 13 here, so the employee
                ' column always fits.
                SetShainJyohoColumn(Report, _
                                    i, _
                                    k + outputColumn, _
                                    IsColor)
                outputColumn = outputColumn + 1
            End If

            ' Selects which group tables this row feeds. setSumColumn's kind numbers differ from
            ' syukeiTani: tani 1 feeds sumJimushoList (kind 2), 2 feeds sumBukaList (kind 3), 3
            ' feeds sumKoyouList (kind 4), and 4 feeds both sumBukaList and sumKoyouList.
            If syukeiTani = 1 Then
                SetSyukeineKeisan(i, 2)
            ElseIf syukeiTani = 2 Then
                SetSyukeineKeisan(i, 3)
            ElseIf syukeiTani = 3 Then
                SetSyukeineKeisan(i, 4)
            ElseIf syukeiTani = 4 Then
                SetSyukeineKeisan(i, 3)
                SetSyukeineKeisan(i, 4)
            End If

            ' The grand total accumulates for every row, whatever the grouping.
            SetSyukeineKeisan(i, 1)   '計用データもセットする

            ' Department subtotal, printed for grouping 2 or 4 when the next row's BukaCode
            ' differs. Clear removes every key to restart the sum, and setSumColumn adds them back
            ' through the indexer setter when the next row is summed.
            If Not bukaCode.Equals(NextBukaCode) Then
                If 2 = syukeiTani OrElse 4 = syukeiTani Then
                    syukeiOutputFlg = True
                    If outputColumn < maxColumn Then
                        SetSyukeiColumn(Report, _
                                        outputColumn, _
                                        2, _
                                        BukaName, _
                                        sumBukaList, _
                                        IsColor)
                        sumBukaList.Clear()
                        outputColumn = outputColumn + 1
                    Else
                        ' The page is full, so a new page is opened and the subtotal takes its
                        ' first column.
                        pageChange(Report, info, IsColor)
                        outputColumn = 0
                        SetSyukeiColumn(Report, _
                                        outputColumn, _
                                        2, _
                                        BukaName, _
                                        sumBukaList, _
                                        IsColor)
                        sumBukaList.Clear()
                        outputColumn = outputColumn + 1
                    End If
                End If
            End If

            ' Office subtotal, printed only for grouping 1, with the same full-page rule as the
            ' department subtotal.
            If Not jimusho.Equals(NextJimusho) Then
                If 1 = syukeiTani Then
                    syukeiOutputFlg = True
                    If outputColumn < maxColumn Then
                        SetSyukeiColumn(Report, _
                                        outputColumn, _
                                        3, _
                                        JigyoshoName, _
                                        sumJimushoList, _
                                        IsColor)
                        sumJimushoList.Clear()
                        outputColumn = outputColumn + 1
                    Else
                        pageChange(Report, info, IsColor)
                        outputColumn = 0
                        SetSyukeiColumn(Report, _
                                        outputColumn, _
                                        3, _
                                        JigyoshoName, _
                                        sumJimushoList, _
                                        IsColor)
                        sumJimushoList.Clear()
                        outputColumn = outputColumn + 1
                    End If
                End If
            End If
            '改行してから雇用区分計を印字下場合
            If Not koyouKbn.Equals(nextKoyouKbn) OrElse (4 = syukeiTani AndAlso Not bukaCode.Equals(NextBukaCode)) Then
                ' Employment-type subtotal for grouping 3 or 4. Under grouping 4 a department
                ' change also closes this group, so it is printed right after the department
                ' subtotal even when KoyouKbn did not change.
                If 3 = syukeiTani OrElse 4 = syukeiTani Then
                    syukeiOutputFlg = True
                    If outputColumn < maxColumn Then
                        SetSyukeiColumn(Report, _
                                        outputColumn, _
                                        1, _
                                        KoyouKbnName, _
                                        sumKoyouList, _
                                        IsColor)
                        sumKoyouList.Clear()
                        outputColumn = outputColumn + 1
                    Else
                        pageChange(Report, info, IsColor)
                        outputColumn = 0
                        SetSyukeiColumn(Report, _
                                        outputColumn, _
                                        1, _
                                        KoyouKbnName, _
                                        sumKoyouList, _
                                        IsColor)
                        sumKoyouList.Clear()
                        outputColumn = outputColumn + 1
                    End If
                End If
            End If

            ' Turns a full page now so the next row starts at column 0, which keeps outputColumn
            ' at 12 or less from here on.
            If outputColumn >= maxColumn Then
                pageChange(Report, info, IsColor)
                outputColumn = 0
            End If

            ' Optional page break after a closed group. It is skipped on the last row so no empty
            ' trailing page is opened, and skipped when outputColumn is already 0 because the
            ' overflow check just turned the page.
            If syukeiOutputFlg Then
                If 1 = pageShukeiOutputValue Then
                    ' Under grouping 4 only a KoyouKbn change turns the page; a department change
                    ' alone keeps printing on the same page.
                    If 4 = syukeiTani Then
                        ' 雇用区分ブロック
                        If Not koyouKbn.Equals(nextKoyouKbn) Then
                            ' 最終ブロックの場合は、改頁しない
                            If i <> nRow - 1 Then
                                If 0 <> outputColumn Then
                                    pageChange(Report, info, IsColor)
                                End If
                            End If
                            outputColumn = 0
                        End If
                    End If

                    If 1 = syukeiTani OrElse 2 = syukeiTani OrElse 3 = syukeiTani Then
                        '当レコードのデータが最終レコードではなく、現在改頁していない場合
                        If i <> nRow - 1 Then
                            If 0 <> outputColumn Then
                                pageChange(Report, info, IsColor)
                            End If
                        End If
                        outputColumn = 0
                    End If
                End If
            End If
            ' On the last row the grand total goes to the fixed column index 12 of the current
            ' page. Because outputColumn is at most 12 here, earlier output occupies only indexes
            ' below it and index 12 is free.
            If i = nRow - 1 Then
                SetSyukeiColumn(Report, _
                                12, _
                                4, _
                                String.Empty, _
                                sumList, _
                                IsColor)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 集計行出力メソッド
    ''' </summary>
    ''' <param name="Report">帳票出力情報</param>
    ''' <param name="i"></param>
    ''' <param name="syukeiTani">合計単位</param>
    ''' <param name="varCodeName">雇用区分名称/部課名称/項目11の内容</param>
    ''' <param name="sumList"></param>
    ''' <param name="IsColor">カラーフラグ</param>
    ''' <remarks></remarks>
    Private Sub SetSyukeiColumn(ByVal Report As EngineBase, _
                                ByVal i As Integer, _
                                ByVal syukeiTani As Integer, _
                                ByVal varCodeName As String, _
                                ByVal sumList As Hashtable, _
                                ByVal IsColor As Boolean)

        ' In colour mode most cells shift by 13 columns, while numbered items shift their item
        ' number by 10, 5 or 2 instead.
        Dim jj As Integer = 0
        Dim varRowName As String = String.Empty
        ' The kind picks the label: 1 employment type, 2 department, 3 office, 4 grand total; any
        ' other kind leaves the label empty.
        If syukeiTani = 1 Then
            varRowName = STR_KOYOUKBN
        ElseIf syukeiTani = 2 Then
            varRowName = STR_BUKA
        ElseIf syukeiTani = 3 Then
            varRowName = STR_JIMUSHO
        ElseIf syukeiTani = 4 Then
            varRowName = STR_SUMMRY
        End If

        For nenji As Integer = 0 To (nkyShoyoMeisaiList.Length - 1)
            Select Case nenji
                Case 0
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    ' The label occupies the Jimusho cell, e.g. column index 2 in colour writes
                    ' "Jimusho16".
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), varRowName)
                Case 1
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    ' The BukaCode cell is cleared with DBNull.Value.
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), DBNull.Value)
                Case 2
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    ' The KoyouKbn cell gets a fixed caption and the ShainCode cell gets the count
                    ' from key 3, e.g. 25 employees shows "  25人".
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), "社員数")
                Case 3
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), NinzuFormat(sumList.Item(nenji)))
                Case 4
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    ' Department and office names use the ShainMei_S cell with MidB2 length 20.
                    ' Employment-type names and the grand total, which passes String.Empty, use
                    ' the ShainMei cell with length 14.
                    If syukeiTani = 2 OrElse syukeiTani = 3 Then
                        Report.Text(nkyShoyoMeisaiList(nenji) & "_S" & (i + 1 + jj).ToString("0#"), Framework.Library.Strings.MidB2(NullReplace.NStr(varCodeName), 1, 20).Value)
                    Else
                        Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), Framework.Library.Strings.MidB2(NullReplace.NStr(varCodeName), 1, 14).Value)
                    End If

                Case 5 To 14
                    If IsColor Then
                        '支給項目
                        jj = 10
                    End If
                    ' Skipped when the heading is empty, matching the employee columns, so an
                    ' unused item prints nowhere.
                    If String.Empty.Equals( _
                        NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_SHIKYU & (nenji - 4)))) Then
                        Continue For
                    End If
                    ' The cell is stem, column, "-" and item number plus jj, e.g. Shikyu05 at
                    ' column index 0 in colour writes "Shikyu01-15".
                    Report.Text(nkyShoyoMeisaiList(nenji).Substring(0, 6) & (i + 1).ToString("0#") & STR_CON & _
                                (NullReplace.NInt(nkyShoyoMeisaiList(nenji).Substring(6, 2)) + jj).ToString("0#"), _
                                editMoney(NullReplace.NStr(sumList.Item(nenji))))

                Case 15 To 27
                    If IsColor Then
                        '支給項目
                        jj = 13
                    End If
                    ' Totals pass through editMoney, so a zero sum prints as an empty cell.
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), editMoney(NullReplace.NStr(sumList.Item(nenji))))

                Case 28 To 32
                    If IsColor Then
                        jj = 5
                    End If

                    If String.Empty.Equals( _
                        NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_KOJO & (nenji - 27)))) Then
                        Continue For
                    End If
                    ' Kojo03 at column index 4 in colour writes "Kojo05-08".
                    Report.Text(nkyShoyoMeisaiList(nenji).Substring(0, 4) & (i + 1).ToString("0#") & STR_CON & _
                               (NullReplace.NInt(nkyShoyoMeisaiList(nenji).Substring(4, 2)) + jj).ToString("0#"), _
                               editMoney(NullReplace.NStr(sumList.Item(nenji))))

                Case 33 To 36
                    If IsColor Then
                        jj = 13
                    End If
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), editMoney(NullReplace.NStr(sumList.Item(nenji))))
                Case 37 To 38
                    If IsColor Then
                        jj = 2
                    End If
                    If String.Empty.Equals( _
                        NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_SONOTA & (nenji - 36)))) Then
                        Continue For
                    End If
                    ' Sonota02 at column index 1 in colour writes "Sonota02-04".
                    Report.Text(nkyShoyoMeisaiList(nenji).Substring(0, 6) & (i + 1).ToString("0#") & STR_CON & _
                                (NullReplace.NInt(nkyShoyoMeisaiList(nenji).Substring(6, 2)) + jj).ToString("0#"), editMoney(NullReplace.NStr(sumList.Item(nenji))))
                Case 39
                    If IsColor Then
                        jj = 13
                    End If
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), editMoney(NullReplace.NStr(sumList.Item(nenji))))
                Case 40
                    If IsColor Then
                        jj = 13
                    End If
                    ' Dependents are summed but print blank in summary columns; indexes 41 and 42
                    ' have no case and are not written.
                    Report.Text(nkyShoyoMeisaiList(nenji) & (i + 1 + jj).ToString("0#"), "")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' 社員情報行出力メソッド
    ''' </summary>
    ''' <param name="Report">帳票出力情報</param>
    ''' <param name="i">明細行数</param>
    ''' <param name="row">出力列数</param>
    ''' <param name="IsColor">カラーフラグ</param>
    ''' <remarks></remarks>
    Private Sub SetShainJyohoColumn(ByVal Report As EngineBase, _
                                    ByVal i As Integer, _
                                    ByVal row As Integer, _
                                    ByVal IsColor As Boolean)

        ' row is the output column position and i the PRINTDATATBL row index; jj uses the same
        ' offsets as SetSyukeiColumn so employee and subtotal columns line up.
        Dim jj As Integer = 0
        For j As Integer = 0 To (nkyShoyoMeisaiList.Length - 1)
            Select Case j
                Case 0 To 1
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    ' Office and department print as stored, in the cell numbered position plus 1,
                    ' e.g. row 3 in monochrome writes "BukaCode04".
                    Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item((nkyShoyoMeisaiList(j)))))
                Case 2
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    ' Employment type prints the name from column KoyouKbnNAME, not the code.
                    Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item((nkyShoyoMeisaiList(j) & "NAME"))))
                Case 3
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item((nkyShoyoMeisaiList(j)))))
                Case 4
                    If IsColor Then
                        '雇用区分名称の場所移動
                        jj = 13
                    End If
                    Dim shainName As String = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item((nkyShoyoMeisaiList(j))))
                    ' Names of up to 14 bytes by NkyEditUtil.LenB use the normal cell. Longer
                    ' names go to the ShainMei5P_ cell through MidB2 with length 20, e.g.
                    ' "ShainMei5P_03".
                    If (NkyEditUtil.LenB(shainName) <= 14) Then
                        Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), Framework.Library.Strings.MidB2(shainName, 1, 14).Value)
                    Else
                        Report.Text(nkyShoyoMeisaiList(j) & "5P_" & (row + 1 + jj).ToString("0#"), Framework.Library.Strings.MidB2(shainName, 1, 20).Value)
                    End If
                Case 5 To 14
                    '支給項目
                    If IsColor Then
                        jj = 10
                    End If
                    ' Skipped when the heading is empty, so that item's cell is left unwritten.
                    If String.Empty.Equals( _
                        NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_SHIKYU & (j - 4)))) Then
                        Continue For
                    End If
                    ' e.g. Shikyu02 at column 0 in monochrome writes "Shikyu01-02".
                    Report.Text(nkyShoyoMeisaiList(j).Substring(0, 6) & (row + 1).ToString("0#") & STR_CON & _
                                (NullReplace.NInt(nkyShoyoMeisaiList(j).Substring(6, 2)) + jj).ToString("0#"), _
                                editMoney(NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j)))))
                Case 15 To 27
                    If IsColor Then
                        '支給項目
                        jj = 13
                    End If
                    Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), editMoney(NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j)))))

                Case 28 To 32
                    If IsColor Then
                        '控除項目
                        jj = 5
                    End If
                    If String.Empty.Equals( _
                        NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_KOJO & (j - 27)))) Then
                        Continue For
                    End If
                    Report.Text(nkyShoyoMeisaiList(j).Substring(0, 4) & (row + 1).ToString("0#") & STR_CON & _
                                (NullReplace.NInt(nkyShoyoMeisaiList(j).Substring(4, 2)) + jj).ToString("0#"), _
                                editMoney(NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j)))))
                Case 33 To 36
                    If IsColor Then
                        jj = 13
                    End If
                    Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), editMoney(NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j)))))
                Case 37 To 38
                    If IsColor Then
                        jj = 2
                    End If
                    If String.Empty.Equals( _
                        NullReplace.NStr(printData.Tables(TITLETABLE).Rows(0).Item(COLUMN_SONOTA & (j - 36)))) Then
                        Continue For
                    End If
                    Report.Text(nkyShoyoMeisaiList(j).Substring(0, 6) & (row + 1).ToString("0#") & STR_CON & _
                                (NullReplace.NInt(nkyShoyoMeisaiList(j).Substring(6, 2)) + jj).ToString("0#"), _
                                editMoney(NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j)))))
                Case 39
                    If IsColor Then
                        jj = 13
                    End If
                    Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), editMoney(NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j)))))
                Case 40
                    If IsColor Then
                        jj = 13
                    End If
                    ' Non-zero dependents print with "#,###" and 人, e.g. 2 gives "2人"; zero writes
                    ' an empty cell.
                    If 0 <> NullReplace.NInt(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j))) Then
                        Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), NullReplace.NInt(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j))).ToString("#,###") & STR_HITO)
                    Else
                        Report.Text(nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#"), String.Empty)
                    End If
                ' Job title text comes from column YakushokuName; index 41 has no case here and is
                ' never printed.
                Case 42
                    If IsColor Then
                        jj = 13
                    End If
                    Dim cellName As String = nkyShoyoMeisaiList(j) & (row + 1 + jj).ToString("0#")
                    Dim shokushuName As String = NullReplace.NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j) & "Name"))
                    ' Layout "1" allows 12 bytes in the base cell and 16 in the "-2" cell, and the
                    ' other layout allows 10 and 14. Longer names go to the "-1" cell, e.g. 15
                    ' bytes in layout "1" at column 0 writes "Yakushoku01-2".
                    If custInfo.LayoutSiteiYosikiValue.Equals("1") Then
                        If (NkyEditUtil.LenB(shokushuName) <= 12) Then
                            Report.Text(cellName, shokushuName)
                        ElseIf (NkyEditUtil.LenB(shokushuName) <= 16) Then
                            Report.Text(cellName & "-2", shokushuName)
                        Else
                            Report.Text(cellName & "-1", shokushuName)
                        End If
                    Else
                        If (NkyEditUtil.LenB(shokushuName) <= 10) Then
                            Report.Text(cellName, shokushuName)
                        ElseIf (NkyEditUtil.LenB(shokushuName) <= 14) Then
                            Report.Text(cellName & "-2", shokushuName)
                        Else
                            Report.Text(cellName & "-1", shokushuName)
                        End If
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' 集計金額処理メソッド
    ''' </summary>
    ''' <param name="i"></param>
    ''' <param name="syukeiKbn">集計区分</param>
    ''' <remarks></remarks>
    Private Sub SetSyukeineKeisan(ByVal i As Integer, _
                                  ByVal syukeiKbn As Integer)

        '集計より和情報取る
        For j As Integer = 0 To nkyShoyoMeisaiList.Length - 1
            ' Indexes 0-2 and 4 are text and are not summed, 3 counts employees, and 5-40 are
            ' summed; 41 and 42 match no case and are ignored.
            Select Case j
                Case 0 To 2, 4
                    '集計項目
                Case 3 ' 合計人数
                    ' Kind numbers map as 1 grand total, 2 office, 3 department, 4 employment
                    ' type.
                    setSumColumn(i, j, syukeiKbn)
                Case 5 To 14
                    '集計項目
                    setSumColumn(i, j, syukeiKbn)
                Case 15 To 27
                    '集計項目
                    setSumColumn(i, j, syukeiKbn)
                Case 28 To 32
                    '集計項目
                    setSumColumn(i, j, syukeiKbn)
                Case 33 To 36
                    '集計項目
                    setSumColumn(i, j, syukeiKbn)
                Case 37 To 40
                    '集計項目
                    setSumColumn(i, j, syukeiKbn)
            End Select
        Next

    End Sub

    ''' <summary>
    ''' 新たな合計額をセット
    ''' </summary>
    ''' <param name="i"></param>
    ''' <param name="j"></param>
    ''' <param name="syukeiKbn"></param>
    ''' <remarks></remarks>
    Private Sub setSumColumn(ByVal i As Integer, _
                             ByVal j As Integer, _
                             ByVal syukeiKbn As Integer)  '集計区分

        ' The current row's value as Decimal; for index 3 it is read but not used, since that key
        ' counts rows.
        sumOne = NullReplace.NDec(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyShoyoMeisaiList(j)))

        ' Any kind outside 1-4 changes nothing. Example: Shikyu01 of 1200 and 800 in two rows of
        ' one department leaves sumBukaList(5) at 2000 and sumBukaList(3) at 2. The indexer
        ' assignment re-adds a key removed by Clear.
        If 1 = syukeiKbn Then
            ' Hash Tableに現レコードで格納している値を取り出す
            sumNext = NullReplace.NDec(sumList.Item(j))
            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            ' Hash Tableから現レコードで格納している値を更新する
            sumList.Item(j) = sumNext
        ElseIf 2 = syukeiKbn Then
            ' Hash Tableに現レコードで格納している値を取り出す
            sumNext = NullReplace.NDec(sumJimushoList.Item(j))
            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            ' Hash Tableから現レコードで格納している値を更新する
            sumJimushoList.Item(j) = sumNext
        ElseIf 3 = syukeiKbn Then
            ' Hash Tableに現レコードで格納している値を取り出す
            sumNext = NullReplace.NDec(sumBukaList.Item(j))
            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            ' Hash Tableから現レコードで格納している値を更新する
            sumBukaList.Item(j) = sumNext
        ElseIf 4 = syukeiKbn Then
            ' Hash Tableに現レコードで格納している値を取り出す
            sumNext = NullReplace.NDec(sumKoyouList.Item(j))
            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            ' Hash Tableから現レコードで格納している値を更新する
            sumKoyouList.Item(j) = sumNext
        End If
    End Sub

    ''' <summary>
    ''' 出力する年月情報を作成する
    ''' </summary>
    ''' <param name="sourceDate">元年月日</param>
    ''' <param name="kai">回</param>
    ''' <returns>タイトル文字</returns>
    ''' <remarks></remarks>
    Private Function CreateTitle(ByVal sourceDate As DateTime, _
                                 ByVal kai As String) As String

        Dim dUtil As New DateUtil
        Dim jy As JapaneseEra = dUtil.ToJapaneseEra(sourceDate)
        Dim year As String
        ' Year 1 of an era prints as 元; other years are right-aligned to two characters, e.g. 5
        ' becomes " 5" and 12 stays "12".
        If jy.Year = 1 Then
            year = "元"
        Else
            year = String.Format("{0, 2}", jy.Year)
        End If
        ' Era, year, 年, kai and 回 in that order, e.g. year 12 and kai "2" gives era text followed
        ' by "12年2回".
        Return String.Format("{0}{1}年{2}回", jy.Era, year, kai)

    End Function

    ''' <summary>
    ''' 支給日編集メソッド
    ''' </summary>
    ''' <param name="shikyuYmd">支給日</param>
    ''' <returns>タイトル文字</returns>
    ''' <remarks></remarks>
    Private Function EditShikyuYmd(ByVal shikyuYmd As String) As String

        ' An empty payment date leaves the header cell blank without parsing.
        If String.Empty.Equals(shikyuYmd) Then
            Return String.Empty
        End If

        Dim dUtil As New DateUtil
        Dim jy As JapaneseEra
        Dim year As String = String.Empty

        ' CDate parses using the current culture and throws InvalidCastException on text it cannot
        ' read as a date.
        jy = dUtil.ToJapaneseEra(CDate(shikyuYmd))
        If jy.Year = 1 Then
            year = "元"
        Else
            year = String.Format("{0, 2}", jy.Year)
        End If
        ' Month and day are right-aligned to two characters, e.g. year 3, April 1 gives era text
        ' followed by " 3年 4月 1日".
        Return String.Format("{0}{1}年{2, 2}月{3, 2}日", jy.Era, year, jy.Month, jy.Day)

    End Function

    ''' <summary>
    ''' 改頁処理メソッド
    ''' </summary>
    ''' <param name="Report">帳票出力情報</param>
    ''' <param name="info">出力情報</param>
    ''' <param name="IsColor">カラーフラグ</param>
    ''' <remarks></remarks>
    Private Sub pageChange(ByVal Report As EngineBase, _
                           ByVal info As OutputInfoItem, _
                           ByVal IsColor As Boolean)
        Dim shikyuYmd As String
        ' The current page's form is closed before the next one opens, and clearing openflg keeps
        ' a later close from running twice.
        If openflg Then
            Report.FormClose()
            openflg = False
        End If

        ' Same template and layer choice as OutputEdit, so every page matches the first.
        If custInfo.LayoutSiteiYosikiValue.Equals("1") Then
            Report.FormOpen(NKYSHOYOLISTEDIT, True)
        Else
            Report.FormOpen(NKYSHOYOLISTEDIT2, True)
        End If
        openflg = True

        If ReportCommonInfo.Instance.Color Then
            If 0 = custInfo.SumAmikakeiFlgValue Then
                Report.LayerSet(COLOR_LAYER)
            Else
                Report.LayerSet(AMI_COLOR_LAYER)
            End If
        Else
            If 0 = custInfo.SumAmikakeiFlgValue Then
                Report.LayerSet(LEIYA_DLW)
            Else
                Report.LayerSet(AMI_LEIYA_DLW)
            End If
        End If

        '明細以外のタイトル設定
        PositionSetting(Report, info)

        ' The new page starts at column 0 with the next page number. Only headers are written
        ' here; the caller writes the detail column that triggered the page change.
        outputColumn = 0
        pageNum = pageNum + 1
        ' IsColor comes from the branch OutputEdit took on ReportCommonInfo.Instance.Color, so
        ' these header cells match the layers set above.
        If IsColor Then
            Report.Text("PageNo1", NullReplace.NStr(pageNum).TrimEnd)
            Dim localGetu As String = custInfo.LocalGetuValue
            Dim title As String = CreateTitle(MyBase.UserContext.Komonsaki.FromJigyoNendo, localGetu)
            Report.Text("Title-ShoyoIchiran1", title)
            shikyuYmd = EditShikyuYmd(custInfo.ShikyuTsuki)
            Report.Text("ShikyuYmd02", shikyuYmd)
            Report.Text("Kaishamei1", NullReplace.NStr(UserContext.Komonsaki.Name).TrimEnd)
            shutuRyoKuJyokenSet(Report, True)
            SetTitleData(Report, True)
        Else
            Report.Text("PageNo", NullReplace.NStr(pageNum).TrimEnd)
            Dim localGetu As String = custInfo.LocalGetuValue
            Dim title As String = CreateTitle(MyBase.UserContext.Komonsaki.FromJigyoNendo, localGetu)
            Report.Text(OUTPUT_TITLEYM, title)
            shikyuYmd = EditShikyuYmd(custInfo.ShikyuTsuki)
            Report.Text("ShikyuYmd01", shikyuYmd)
            Report.Text("Kaishamei", NullReplace.NStr(UserContext.Komonsaki.Name).TrimEnd)
            Report.Text("PageNo", NullReplace.NStr(pageNum).TrimEnd)
            shutuRyoKuJyokenSet(Report, False)
            SetTitleData(Report, False)
        End If

    End Sub

    ''' <summary>
    ''' 小数点以下項目の編集
    ''' </summary>
    ''' <param name="money">編集する小数(文字列で受取)</param>
    ''' <returns>編集された 文字列</returns>
    ''' <remarks></remarks>
    Private Function editMoney(ByVal money As String) As String
        ' Nothing gives empty text. Otherwise the value goes through NullReplace.NDec and the
        ' ##,###,### pattern, which groups thousands and prints no digit for zero: "1234567" gives
        ' "1,234,567" and "0" gives an empty string.
        If money Is Nothing Then
            Return String.Empty
        End If
        ' エラーは投げずに 空にする
        Return Format(NullReplace.NDec(money), "##,###,###")
    End Function

    ''' <summary>
    ''' 人数用の編集
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function NinzuFormat(ByVal value As Object) As String
        ' The "####" pattern prints zero as empty, so a zero count shows four spaces followed by
        ' 人.
        Dim retval As String = DecimalUtil.CutDecimal(NullReplace.NDec(value), 9999, 0).ToString("####")

        ' Left-pads to four characters, e.g. 25 gives "  25人". retval must stay within four
        ' characters, or Substring gets a negative length and throws ArgumentOutOfRangeException.
        Return "    ".Substring(0, 4 - retval.Length) & retval & "人"
    End Function
#End Region
End Class
