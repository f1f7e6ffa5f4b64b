' Prints a payroll detail list onto a form-based report engine, one employee per column, with
' subtotal columns wherever the next row's grouping key differs and a grand total column after the
' last row. OutputEdit merges the input tables into printData and then takes one of two paths. The
' layout-specified path (LayoutSpecifiedOutputEdit) hands cell output to NkyLayoutCommonEdit. The
' fixed-form path runs SetNkyKyuyoMeisaiData, where SetShainJyohoColumn writes an employee,
' setSumColumn accumulates into four Hashtables and SetSyukeiColumn writes a total column. Page
' state (outputColumn, pageNum, openflg) is shared by all methods, and printData is disposed and
' the sum tables are filled with Add, so an instance serves one OutputEdit call.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' OutputEdit is the only overridden member; everything else is a private helper reached from it,
''' and the whole page and sum state lives in instance fields.
''' </summary>
<ClassVersion("12.1.0")> _
Public Class NkyKyuyoListEdit
    Inherits EditBase

    '給与明細一覧表の場合
#Region "定数"

    ''' <summary>
    ''' Forms for the fixed-form path: KaniYoshikiKbnChohyo "0" opens the first, any other value the
    ''' second, and the same flag sets 13 or 10 columns per page.
    ''' </summary>
    Private Const NKYKYUYOLISTEDIT As String = "NkyKyuyoList"
    Private Const NKYKYUYOLISTKANIEDIT As String = "NkyKyuyoListKani"

    ''' <summary>
    ''' Forms for the layout-specified path: LayoutSpecifiedChangePage opens Layout1 while
    ''' TitleTable has at most TITLE_ROWS_FOR_LAYOUT rows, so 58 rows give Layout1 and 59 give
    ''' Layout2.
    ''' </summary>
    Private Const NKYKYUYOLISTLAYOUT1 As String = "NkyKyuyoListLayout1"
    Private Const NKYKYUYOLISTLAYOUT2 As String = "NkyKyuyoListLayout2"
    Private Const TITLE_ROWS_FOR_LAYOUT As Integer = 58

    ' レイヤーセット（罫線ありの場合、色のみ、白黒のみ）
    Private Const LAYER_LAYOUTFIX_BLACKWHITE As String = "DATA,LABEL,WAKU,AMI"
    Private Const LAYER_LAYOUTFIX_COLOR As String = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR),AMI(COLOR)"
    ''' <summary>
    ''' Layer sets used only by LayoutSpecifiedChangePage, chosen by
    ''' ReportCommonInfo.Instance.Color.
    ''' </summary>
    Private Const LAYER_LAYOUTSPC_BLACKWHITE As String = "DATA,TITLE,LABEL,WAKU,AMI"
    Private Const LAYER_LAYOUTSPC_COLOR As String = "DATA,TITLE(COLOR),LABEL(COLOR),WAKU(COLOR),AMI(COLOR)"

    ' レイヤーセット（白黒のみ、色のみ）
    Private Const STR_LAYER As String = "DATA,LABEL,WAKU"
    ''' <summary>
    ''' Layer sets for the fixed-form path when SumAmikakeiFlgValue is 0; any other value selects
    ''' the AMI_ sets below, which add the AMI layer.
    ''' </summary>
    Private Const COLOR_LAYER As String = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR)"

    'レイヤーセット（網掛けありの場合）
    Private Const AMI_STR_LAYER As String = "DATA,LABEL,WAKU,AMI"
    Private Const AMI_COLOR_LAYER As String = "DATA(COLOR),LABEL(COLOR),WAKU(COLOR),AMI(COLOR)"
    ''' <summary>
    ''' Unit characters appended by EditYmd after the era year, month and day.
    ''' </summary>
    Private Const STR_NEN As String = "年"
    Private Const STR_GETU As String = "月"
    Private Const STR_BI As String = "日"
    Private Const STR_NENDO As String = "平成"
    Private Const STR_TUKIBUN As String = "月分"
    ''' <summary>
    ''' STR_SUBETE fills a From field when both ends of that range are empty, STR_RENSETU fills the
    ''' connector between From and To, and STR_KOBETSU appears when a selection list is present.
    ''' </summary>
    Private Const STR_SUBETE As String = "すべて"
    Private Const STR_RENSETU As String = "～"
    Private Const STR_KOBETSU As String = "社員個別選択あり"

    ''' <summary>
    ''' Base names of the header fields for the selection conditions; shutuRyoKuJyokenSet appends
    ''' "1" in colour, e.g. "Jimusho_From1".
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

    Private Const OUTPUT_TITLEYM As String = "TitleYm"

    ''' <summary>
    ''' The first TitleTable row holds item captions under a COLUMN_ prefix plus item number. An
    ''' empty caption there suppresses that item in every column. The *_title constants are form
    ''' field prefixes followed by a two-digit position.
    ''' </summary>
    Private Const TITLETABLE As String = "TitleTable"
    Private Const PRINTDATATBL As String = "PrintDataTbl"
    Private Const SIKYU_TITLE As String = "Sikyu_title"
    Private Const KOJO_TITLE As String = "Kojo_title"
    Private Const SONOTA_TITLE As String = "Sonota_title"
    Private Const KINTAI_TITLE As String = "Kintai_title"
    Private Const YUUKYU_TITLE As String = "Yukyu_title"

    ''' <summary>
    ''' Combined with a 1-based item number to read captions, e.g. "SHIKYU3" or "YUKYU12".
    ''' </summary>
    Private Const COLUMN_SHIKYU As String = "SHIKYU"
    Private Const COLUMN_KOJO As String = "KOJO"
    Private Const COLUMN_SONOTA As String = "SONOTA"
    Private Const COLUMN_KINTAI As String = "KINTAI"
    Private Const COLUMN_YUUKYU As String = "YUKYU"

    ''' <summary>
    ''' Labels written into the first field of a total column; SetSyukeiColumn picks one by its
    ''' syukeiTani argument 1 to 4.
    ''' </summary>
    Private Const STR_KOYOUKBN As String = "＊雇用区分計＊"

    Private Const STR_BUKA As String = "＊部課計＊"

    Private Const STR_JIMUSHO As String = "＊事業所計＊"

    Private Const STR_SUMMRY As String = "＊総合計＊"

    ''' <summary>
    ''' Separator in item field names built as prefix + column + "-" + item number, e.g.
    ''' "Shikyu04-01".
    ''' </summary>
    Private Const STR_CON As String = "-"

    ''' <summary>
    ''' Grouping keys read from PrintDataTbl on the fixed-form path; the layout-specified path reads
    ''' BukaCode but uses "KoyouKbnID" and "JigyoshoCode" for the other two.
    ''' </summary>
    Private Const CONST_KOYOUKBN As String = "KoyouKbn"
    Private Const CONST_BUKACODE As String = "BukaCode"
    Private Const CONST_JIMUSHO As String = "Jimusho"

    ''' <summary>
    ''' Group names printed in subtotal columns; the employment-class name is looked up in
    ''' T_NkyKyuyoMeisai, the other two come straight from PrintDataTbl.
    ''' </summary>
    Private Const CONST_KOYOUKBNNAME As String = "KoyouKbnName"
    Private Const CONST_BUKACODENAME As String = "BukaName"
    Private Const CONST_JIMUSHONAME As String = "JigyoshoName"

    'HokenSHuBetsu
    Private Const HOKENSHUBETSU1 As String = "健康保険"
    ''' <summary>
    ''' Captions chosen in SetShainJyohoColumn from the integer code held in the BikouUe column:
    ''' codes 1 to 5 map in order, and any other code prints an empty string.
    ''' </summary>
    Private Const HOKENSHUBETSU2 As String = "介護保険"
    Private Const HOKENSHUBETSU3 As String = "厚生年金保険"
    Private Const HOKENSHUBETSU4 As String = "厚生年金基金"
    Private Const HOKENSHUBETSU5 As String = "雇用保険"

#End Region

#Region "クラス変数定数"

    ''' <summary>
    ''' Filled in OutputEdit with DataSet.Merge and read by table name everywhere else. PrintDataTbl
    ''' rows are rewritten in place (converted attendance values, "@" leave values set to "0")
    ''' before they are summed. Both output paths dispose it at the end.
    ''' </summary>
    Private printData As New DataSet()      'ページデータクラス
    ''' <summary>
    ''' Starts at 1 on the fixed-form path and is raised by pageChange. The layout path resets it to
    ''' 0 because LayoutSpecifiedChangePage increments it before printing it.
    ''' </summary>
    Private pageNum As Integer = 1          '出力ページ数

    'その他のクラス変数定数
    Private dUtil As New DateUtil

    ''' <summary>
    ''' Read from the first M_NkyBasicInfo row. When it is "1", attendance items whose
    ''' GetKintaiKoumokuJikanKbn is "2" go through ConvertTimeToMinute before summing and
    ''' ConvertMinuteToTime before a total is printed.
    ''' </summary>
    Private jikanKbn As String      '日給区分（日給者の場合１にセット）

#End Region

    '      ' NkyKyuyoMeisai table column
    Private nkyKyuyoMeisaiList() As String = {"Jimusho", "BukaCode", "KoyouKbn", "ShainCode", _
         "ShainMei", "Kihonkyu", "Tsukinhi", _
         "Shikyu01", "Shikyu02", "Shikyu03", "Shikyu04", "Shikyu05", "Shikyu06", _
         "Shikyu07", "Shikyu08", "Shikyu09", "Shikyu10", "Shikyu11", "Shikyu12", "Shikyu13", "SonotaShikyuKei", "TsukinhiMonth", _
         "Hikazeitaisho", "TotalKazeiTaisho", "TotalShikyu", "KenkoHoken", "KaigoHoken", "KoseiNenkin", "NenkinKikin", "KoyoHoken", _
         "ShahoChosei", "HoteiKojokei", "Shutokuzei", "JuminZei", _
         "Kojo01", "Kojo02", "Kojo03", "Kojo04", "Kojo05", "SonotaKoJoKei", "KojoGokei", "Chosei", "KojoSokei", _
         "Sonota01", "Sonota02", "SashihikiShikyu", "FuyoNinzu", _
         "Kintai01", "Kintai02", "Kintai03", "Kintai04", "Kintai05", "Kintai06", "Kintai07", "Kintai08", "Kintai09", "Kintai10", _
         "Yukyu01", "Yukyu02", "Yukyu03", "Yukyu04", "Yukyu05", "Yukyu06", "Yukyu07", "Yukyu08", "Yukyu09", "Yukyu10", "Yukyu11", "Yukyu12", _
         "BikouUe", "BikouSita", "ShikyuYmd", "Yakushoku"}

    '各総合計の集計変数設定
    Private sumOne As Decimal = 0
    ''' <summary>
    ''' Scratch values for setSumColumn only; nothing reads them between calls.
    ''' </summary>
    Private sumNext As Decimal = 0
    ''' <summary>
    ''' All four tables are keyed by the index into nkyKyuyoMeisaiList (0 to 72), and OutputEdit
    ''' seeds every key with zero. sumList runs over the whole report. The other three are cleared
    ''' after their subtotal is printed, so a later read returns Nothing and the next accumulation
    ''' starts from NDec of that.
    ''' </summary>
    Private sumList As New Hashtable      'ページ内出力行の総合計
    Private sumKoyouList As New Hashtable 'ページ内出力行の雇用区分計
    Private sumBukaList As New Hashtable  'ページ内出力行の部課計
    Private sumJimushoList As New Hashtable  'ページ内出力行の事業所計

    ''' <summary>
    ''' Zero-based column for the next employee or subtotal; reaching maxColumn forces a new page.
    ''' </summary>
    Private outputColumn As Integer = 0  'ページ内の出力列位置
    ''' <summary>
    ''' SetNkyKyuyoMeisaiData resets this to 13 or 10; the layout-specified path keeps the initial
    ''' 13.
    ''' </summary>
    Private maxColumn As Integer = 13 'ページ内の最大出力行数

    ''' <summary>
    ''' Set when a subtotal column was written for the current row; together with
    ''' SyukeiTaniPageFlgValue it decides whether a new page follows.
    ''' </summary>
    Private syukeiOutputFlg As Boolean = False '集計関連処理フラグ

    ''' <summary>
    ''' Output conditions taken from info.Customize. OutputEdit assigns them before any helper reads
    ''' them.
    ''' </summary>
    Private custInfo As NkyKyuyoListOutputCustomInfo

    ''' <summary>
    ''' True while a form is open on Report. Every FormOpen here sets it and every FormClose clears
    ''' it, so the Finally blocks close only a form that is still open.
    ''' </summary>
    Private openflg As Boolean = False '印刷中フラグ

    ''' <summary>
    ''' Builds the era year and month of the title from a month string and the fiscal start date.
    ''' The day is fixed to 1, and the year always comes from custdate. KyuyoShiharaiKbn "1" moves
    ''' back one month; "0", empty or any other value keeps the month. Example: month " 4" with kbn
    ''' "1" becomes day 1 of month 3 in custdate's year, converted to its era.
    ''' </summary>
    Private Function editSikyuuGetu(ByVal month As String, ByVal custdate As DateTime) As String
        Dim jpda As New DateUtil
        Dim retn As String = String.Empty

        ' Integer.Parse accepts the leading space that callers add with PadLeft, so " 4" parses as
        ' 4; a month outside 1 to 12 makes the DateTime constructor throw.
        Dim shikyuu As DateTime = New DateTime(custdate.Year, Integer.Parse(month), 1)
        Dim shikyuujpda As DateTime = shikyuu
        Dim shikyuugeman As JapaneseEra
        Dim warekiyer As String = String.Empty

        If "0".Equals(custInfo.KyuyoShiharaiKbn) OrElse String.Empty.Equals(custInfo.KyuyoShiharaiKbn) Then
            shikyuujpda = shikyuu
        ElseIf "1".Equals(custInfo.KyuyoShiharaiKbn) Then
            shikyuujpda = shikyuu.AddMonths(-1)
        End If

        shikyuugeman = jpda.ToJapaneseEra(shikyuujpda)
        retn = shikyuugeman.Era
        ' Era year 1 prints as 元. Other years are right-aligned to width 2, so year 2 becomes "
        ' 2".
        If shikyuugeman.Year = 1 Then
            warekiyer = "元"
        Else
            warekiyer = String.Format("{0, 2}", shikyuugeman.Year)
        End If

        ' The result looks like era + " 2" + 年 + " 3". No 月 is added here; the layout path appends
        ' STR_TUKIBUN itself.
        retn = retn & warekiyer & "年" & String.Format("{0, 2}", shikyuugeman.Month)

        Return retn
    End Function

    '************************************************************************************
    '* Method name  : OutputEdit
    '* Description  : 印刷サンプルを作成する
    '* Arguments    : Report（DllReportEngineオブジェクト）
    '************************************************************************************
    Public Overrides Sub OutputEdit(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As OutputInfoItem)
        '日付ユーティルクラス
        Dim jpda As New DateUtil

        '出力条件情報をクラスへ格納
        custInfo = info.Customize

        ' TitleTable is merged even in preview because captions are always printed. The employee,
        ' payday, basic-info, attendance-master and detail tables are merged only for a real
        ' print, since preview always goes to the layout path, which then calls PreviewColumnEdit.
        printData.Merge(info.Data.Tables(TITLETABLE))
        If Not custInfo.PreviewModeValue Then
            'プレビュー以外は帳票データ取得
            printData.Merge(info.Data.Tables(PRINTDATATBL))
            ' Both paths read only the first row of shikyubiTbl and of M_NkyBasicInfo, so each
            ' must hold at least one row for a real print.
            printData.Merge(info.Data.Tables("shikyubiTbl"))
            printData.Merge(info.Data.Tables("M_NkyBasicInfo"))
            printData.Merge(info.Data.Tables("M_NkyKyuyoKintai"))
            printData.Merge(info.Data.Tables("T_NkyKyuyoMeisai"))
        End If

        'レイアウト作成条件による印字処理の振り分け
        If custInfo.LayoutSiteiYosikiValue.Equals("0") OrElse custInfo.PreviewModeValue Then
            '通常帳票
            LayoutSpecifiedOutputEdit(Report, info)
            ' Preview forces the layout path whatever LayoutSiteiYosikiValue says. That path
            ' disposes printData itself, so returning here skips both the fixed-form code and the
            ' second Dispose below.
            Exit Sub
        End If

        'レイアウト作成条件選択の場合印例パターン
        pageNum = 1
        ' The Finally closes the form that is open when the run ends, including one opened later
        ' by pageChange, even if a lookup throws.
        Try
            '日給区分（日給者の場合１にセット）
            jikanKbn = NStr(printData.Tables("M_NkyBasicInfo").Rows(0)("JikanKbn"))
            openflg = False
            ' The same form choice is repeated in pageChange; both places must stay in step or
            ' later pages would use another form.
            If custInfo.KaniYoshikiKbnChohyo.Equals("0") Then
                Report.FormOpen(NKYKYUYOLISTEDIT, True)
            Else
                Report.FormOpen(NKYKYUYOLISTKANIEDIT, True)
            End If
            '' レイヤーセット（罫線ありの場合、白黒）
            '' レイヤーセット（罫線ありの場合、色付き）
            If ReportCommonInfo.Instance.Color Then '' 当社PCはカラーなので↓の処理は常に確認してください。
                If 0 = custInfo.SumAmikakeiFlgValue Then
                    Report.LayerSet(COLOR_LAYER)
                Else
                    Report.LayerSet(AMI_COLOR_LAYER)
                End If
            Else
                If 0 = custInfo.SumAmikakeiFlgValue Then
                    Report.LayerSet(STR_LAYER)
                Else
                    Report.LayerSet(AMI_STR_LAYER)
                End If
            End If
            ' Set only after FormOpen and LayerSet succeeded, so a failure in between leaves the
            ' Finally without a form to close.
            openflg = True
            'ポジションセットはここで
            PositionSetting(Report, info)

            ' Hashtable.Add throws on an existing key, so these tables must start empty, which
            ' holds only on a fresh instance.
            Dim i As Integer
            For i = 0 To nkyKyuyoMeisaiList.Length - 1
                sumList.Add(i, Decimal.Zero)
                sumKoyouList.Add(i, Decimal.Zero)
                sumBukaList.Add(i, Decimal.Zero)
                sumJimushoList.Add(i, Decimal.Zero)
            Next i

            ' Colour and mono branches differ only in field names (PageNo1, TitleYm1, ShikyuYmd02,
            ' Kaishamei1 against PageNo, TitleYm, ShikyuYmd01, Kaishamei) and in the IsColor flag
            ' passed down.
            If ReportCommonInfo.Instance.Color Then '' 当社PCはカラーなので↓の処理は常に確認してください。

                Report.Text("PageNo1", NStr(pageNum).TrimEnd)

                Dim localgetuValue As String = custInfo.LocalGetuValue
                ' The month is padded to two characters with a space, e.g. "4" becomes " 4",
                ' before editSikyuuGetu parses it.
                Dim titleym As String = editSikyuuGetu(localgetuValue.PadLeft(2, " "c), UserContext.Komonsaki.FromJigyoNendo)

                Report.Text("TitleYm1", titleym)
                ' CDate throws if shikyubi is not a date, and Rows(0) throws if shikyubiTbl is
                ' empty.
                Report.Text("ShikyuYmd02", NStr(EditYmd(jpda.ToJapaneseEra(CDate(printData.Tables("shikyubiTbl").Rows(0)("shikyubi"))))))
                '略称の利用が有るかも...
                Report.Text("Kaishamei1", NStr(UserContext.Komonsaki.Name).TrimEnd)

                '出力条件の編集
                shutuRyoKuJyokenSet(Report, True)

                'タイトル情報の追加
                SetTitleData(Report, True)

                'NkyKyuyoMeisaiの印字処理をする関数
                SetNkyKyuyoMeisaiData(Report, info, True)

            Else

                Report.Text("PageNo", NStr(pageNum).TrimEnd)

                Dim localgetuValue As String = custInfo.LocalGetuValue
                Dim titleym As String = editSikyuuGetu(localgetuValue.PadLeft(2, " "c), UserContext.Komonsaki.FromJigyoNendo)

                Report.Text(OUTPUT_TITLEYM, titleym)
                Report.Text("ShikyuYmd01", NStr(EditYmd(jpda.ToJapaneseEra(CDate(printData.Tables("shikyubiTbl").Rows(0)("shikyubi"))))))
                Report.Text("Kaishamei", NStr(UserContext.Komonsaki.Name).TrimEnd)

                '出力条件の編集
                shutuRyoKuJyokenSet(Report, False)

                'タイトル情報の追加
                SetTitleData(Report, False)

                'NkyKyuyoMeisaiの印字処理をする関数を
                SetNkyKyuyoMeisaiData(Report, info, False)
            End If
        Finally
            ' Closes the last page's form; earlier pages were closed by pageChange as each new one
            ' opened.
            If openflg Then
                Report.FormClose()
            End If
        End Try

        '前処理
        printData.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the office, section and employee ranges and the selection note into the header. A
    ''' range with both ends exactly empty prints すべて in From and hides the connector. Otherwise
    ''' From, To and ～ are written, even when only one end is filled.
    ''' </summary>
    Private Sub shutuRyoKuJyokenSet(ByVal Report As Framework.Report.Engine.EngineBase, ByVal IsColor As Boolean)
        Dim str As String = String.Empty

        ' The "1" suffix selects the colour copies of the header fields.
        If IsColor Then
            str = "1"
        End If

        If String.Empty.Equals(custInfo.JigyoshoFrom) AndAlso String.Empty.Equals(custInfo.JigyoshoTo) Then
            Report.Text(JIMUSHO_FROM + str, STR_SUBETE)
            Report.Visible(JIMUSHO_RENSETU + str, False)
        Else
            Report.Text(JIMUSHO_FROM + str, NStr(custInfo.JigyoshoFrom).TrimEnd)
            Report.Text(JIMUSHO_TO + str, NStr(custInfo.JigyoshoTo).TrimEnd)
            Report.Text(JIMUSHO_RENSETU + str, STR_RENSETU)
        End If

        If String.Empty.Equals(custInfo.BukaCodeFrom) AndAlso String.Empty.Equals(custInfo.BukaCodeTo) Then
            Report.Text(BUKA_FROM + str, STR_SUBETE)
            Report.Visible(BUKA_RENSETU + str, False)
        Else
            Report.Text(BUKA_FROM + str, NStr(custInfo.BukaCodeFrom).TrimEnd)
            Report.Text(BUKA_TO + str, NStr(custInfo.BukaCodeTo).TrimEnd)
            Report.Text(BUKA_RENSETU + str, STR_RENSETU)
        End If

        If String.Empty.Equals(custInfo.ShainFrom) AndAlso String.Empty.Equals(custInfo.ShainTo) Then
            Report.Text(SHAIN_FROM + str, STR_SUBETE)
            Report.Visible(SHAIN_RENSETU + str, False)
        Else
            Report.Text(SHAIN_FROM + str, NStr(custInfo.ShainFrom).TrimEnd)
            Report.Text(SHAIN_TO + str, NStr(custInfo.ShainTo).TrimEnd)
            Report.Text(SHAIN_RENSETU + str, STR_RENSETU)
        End If

        ' Any non-Nothing SelectList shows the selection note; Nothing hides that field.
        If Not custInfo.SelectList Is Nothing Then
            Report.Text(SHAINKOBETUSENTAKU + str, STR_KOBETSU)
        Else
            Report.Visible(SHAINKOBETUSENTAKU + str, False)
        End If

    End Sub


    ''' <summary>
    ''' Copies item captions from the first TitleTable row into the title fields. In colour each
    ''' group's positions are offset by its own item count, so colour fields follow the mono ones:
    ''' Sikyu_title14–26, Kojo_title06–10, Sonota_title03–04, Kintai_title11–20, Yukyu_title13–24.
    ''' pageCount is reassigned in each loop when IsColor is True and stays 0 otherwise.
    ''' </summary>
    Private Sub SetTitleData(ByVal Report As Framework.Report.Engine.EngineBase, ByVal IsColor As Boolean)
        ' タイトルテーブルをセット
        Dim pageCount As Integer = 0

        For num As Integer = 1 To 13
            If IsColor Then
                pageCount = 13
            End If
            ' Example: num 3 reads column "SHIKYU3" and writes "Sikyu_title03" in mono or
            ' "Sikyu_title16" in colour.
            Report.Text(SIKYU_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_SHIKYU + CStr(num))))
        Next
        For num As Integer = 1 To 5
            If IsColor Then
                pageCount = 5
            End If
            Report.Text(KOJO_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_KOJO + CStr(num))))
        Next
        For num As Integer = 1 To 2
            If IsColor Then
                pageCount = 2
            End If
            Report.Text(SONOTA_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_SONOTA + CStr(num))))
        Next
        For num As Integer = 1 To 10
            If IsColor Then
                pageCount = 10
            End If
            Report.Text(KINTAI_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_KINTAI + CStr(num))))
        Next

        ' Title positions 1 to 6 show captions YUKYU1, 3, 5, 2, 4, 6 in that order; positions 7 to
        ' 12 show the caption with the same number.
        Dim yukyukbn As Integer

        For num As Integer = 1 To 12
            If IsColor Then
                pageCount = 12
            End If
            Select Case num
                Case 1
                    yukyukbn = 1
                Case 2
                    yukyukbn = 3
                Case 3
                    yukyukbn = 5
                Case 4
                    yukyukbn = 2
                Case 5
                    yukyukbn = 4
                Case 6
                    yukyukbn = 6
                Case Else
                    yukyukbn = num
            End Select
            ' Positions 4 and 5 appear only when JikanYuukyuFuyoKbn is true, position 6 needs both
            ' flags, and 7 to 12 need YuukyuFurikaeKbn. SetShainJyohoColumn applies the same rules
            ' to indexes 60 to 68, so a value is shown only under a shown caption.
            Select Case num
                Case 4, 5
                    If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("JikanYuukyuFuyoKbn")) Then
                        Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_YUUKYU + CStr(yukyukbn))))
                    Else
                        Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), String.Empty)
                    End If
                Case 6
                    '振替区分が１人の場合は有休休暇欄は表示
                    If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("YuukyuFurikaeKbn")) Then
                        If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("JikanYuukyuFuyoKbn")) Then
                            Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_YUUKYU + CStr(yukyukbn))))
                        Else
                            Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), String.Empty)
                        End If
                    Else
                        Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), String.Empty)
                    End If
                Case 7, 8, 9, 10, 11, 12
                    '振替区分が１人の場合は有休休暇欄は表示
                    If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("YuukyuFurikaeKbn")) Then
                        Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_YUUKYU + CStr(yukyukbn))))
                    Else
                        Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), String.Empty)
                    End If
                Case Else
                    Report.Text(YUUKYU_TITLE + (num + pageCount).ToString("0#"), NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_YUUKYU + CStr(yukyukbn))))
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Walks PrintDataTbl row by row. Each row either gets its own employee column or, in
    ''' summary-only mode, is only converted. Its values are then added to the grand total and the
    ''' chosen group tables. When the next row starts a new group, the matching subtotal column is
    ''' written and its table cleared. New pages open when the page is full or, on request, after
    ''' each subtotal, and the grand total goes into the last column after the final row.
    ''' </summary>
    Private Sub SetNkyKyuyoMeisaiData(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As OutputInfoItem, ByVal IsColor As Boolean)
        '一般給与調整の計算開始日を初期化
        '再設定
        If custInfo.KaniYoshikiKbnChohyo.Equals("0") Then
            ' Must match the form opened: 13 columns for the standard form, 10 for the other,
            ' which also fixes where the grand total lands.
            maxColumn = 13
        Else
            maxColumn = 10
        End If

        '集計処理フラグをリセット
        syukeiOutputFlg = False

        '列番号をリセット
        outputColumn = 0

        '印字データテーブル
        'それぞれ各指定の合計を
        Dim _tblRowCount As Integer = printData.Tables(PRINTDATATBL).Rows.Count  'データの行数
        ' Always 0, so employee columns are placed purely by outputColumn.
        Dim startColumn As Integer = 0

        Dim nowbukacode As String       '現在部課コード
        Dim nowkoyoukbn As String       '現在雇用区分
        Dim nowjimusho As String        '現在事業所
        ' Despite their names these hold the following row's keys. They stay empty on the last
        ' row, so every open group closes there.
        Dim beforebukacode As String    '１つ前の部課コード
        Dim beforekoyoukbn As String    '１つ前の雇用区分
        Dim beforejimusho As String     '１つ前の事業所

        Dim bukaCodeName As String      '部課コード名
        Dim koyouKbnName As String      '雇用区分名
        Dim jimushoName As String       '事業所名

        ' Groups are closed whenever the next row's key differs, so rows of the same office,
        ' section and employment class must be adjacent; interleaved keys would print extra
        ' partial subtotals.
        For i As Integer = 0 To _tblRowCount - 1

            syukeiOutputFlg = False

            '出力範囲条件を取得
            Dim interval As Integer = custInfo.SyukeiTaniValue
            Dim syukeiKomokuOutputFlg As Integer = custInfo.SyukeiKomokuOutputFlgValue
            Dim syukeiPageHakkouflg As Integer = custInfo.SyukeiTaniPageFlgValue

            nowkoyoukbn = NStr(printData.Tables(PRINTDATATBL).Rows(i)(CONST_KOYOUKBN)).TrimEnd
            nowbukacode = NStr(printData.Tables(PRINTDATATBL).Rows(i)(CONST_BUKACODE)).TrimEnd
            nowjimusho = NStr(printData.Tables(PRINTDATATBL).Rows(i)(CONST_JIMUSHO)).TrimEnd

            beforekoyoukbn = String.Empty
            beforebukacode = String.Empty
            beforejimusho = String.Empty

            '次レコードがあれば各雇用区分コード、部課コード、事業所コードを取得
            If i < _tblRowCount - 1 Then
                beforekoyoukbn = NStr(printData.Tables(PRINTDATATBL).Rows(i + 1)(CONST_KOYOUKBN)).TrimEnd
                beforebukacode = NStr(printData.Tables(PRINTDATATBL).Rows(i + 1)(CONST_BUKACODE)).TrimEnd
                beforejimusho = NStr(printData.Tables(PRINTDATATBL).Rows(i + 1)(CONST_JIMUSHO)).TrimEnd
            End If
            ' The filter is built by string formatting with JimushoID quoted and the two IDs
            ' unquoted, so those must be numeric. At least one detail row must match, because
            ' index 0 of an empty result throws.
            Dim KoyouKbnNamelist() As DataRow = printData.Tables("T_NkyKyuyoMeisai").Select( _
                    String.Format("JimushoID = '{0}' AND NaibuID = {1} AND KanriID = {2}", _
                    UserContext.JimushoID, UserContext.Komonsaki.NaibuID, NStr(printData.Tables(PRINTDATATBL).Rows(i)("KanriID"))))

            koyouKbnName = NStr(KoyouKbnNamelist(0).Item(CONST_KOYOUKBNNAME)).TrimEnd
            bukaCodeName = NStr(printData.Tables(PRINTDATATBL).Rows(i)(CONST_BUKACODENAME)).TrimEnd
            jimushoName = NStr(printData.Tables(PRINTDATATBL).Rows(i)(CONST_JIMUSHONAME)).TrimEnd

            'ページ内の出力行数＝0（先頭行だった場合）
            If syukeiKomokuOutputFlg = 0 Then

                '1行分の先頭列データを設定
                SetShainJyohoColumn(Report, i, startColumn + outputColumn, IsColor)
                outputColumn = outputColumn + 1

            Else

                ' In summary-only mode no employee column is written, but the same in-place
                ' conversions of attendance and leave values still run so the sums match the
                ' detailed mode.
                SetShainJyohoKintaiColumn(i)

            End If

            '事業所毎
            If interval = 1 Then
                '集計計算
                SetSyukeineKeisan(i, 2)
                '部課・雇用区分毎
            ElseIf interval = 2 Then
                '集計計算
                SetSyukeineKeisan(i, 3)
                '雇用区分毎
            ElseIf interval = 3 Then
                '集計計算
                SetSyukeineKeisan(i, 4)
            ElseIf interval = 4 Then
                ' Grouping 4 accumulates into both the section and the employment-class tables,
                ' since both subtotals are printed.
                SetSyukeineKeisan(i, 3)
                SetSyukeineKeisan(i, 4)
            End If

            ' The grand total is always accumulated. All accumulation happens before the break
            ' checks, so a subtotal printed for row i already includes row i.
            SetSyukeineKeisan(i, 1)

            ' Example for grouping 4: section "10" with class "1", next row section "10" with
            ' class "2". The second clause is true, so a section subtotal is printed, and the
            ' class check below is also true. With grouping 4 both subtotals therefore appear
            ' whenever either key changes.
            If ((Not nowbukacode.Equals(beforebukacode)) And (interval = 2 Or interval = 4)) _
                Or (nowbukacode.Equals(beforebukacode) And Not nowkoyoukbn.Equals(beforekoyoukbn) And interval = 4) Then
                syukeiOutputFlg = True

                ' A full page gets a new one before the subtotal, so a subtotal never writes past
                ' the last column.
                If Not outputColumn < maxColumn Then
                    pageChange(Report, info, IsColor)
                    outputColumn = 0
                End If
                ' The name comes from the current row because the group that is ending is the
                ' current one.
                SetSyukeiColumn(Report, outputColumn, 2, bukaCodeName, sumBukaList, IsColor)
                '集計結果データ格納変数のクリア
                sumBukaList.Clear()
                outputColumn = outputColumn + 1
            End If

            If Not nowjimusho.Equals(beforejimusho) AndAlso interval = 1 Then
                syukeiOutputFlg = True
                '列を増加
                If Not outputColumn < maxColumn Then
                    pageChange(Report, info, IsColor)
                    outputColumn = 0
                End If
                '合計列印刷呼び出し
                SetSyukeiColumn(Report, outputColumn, 3, jimushoName, sumJimushoList, IsColor)
                '集計結果データ格納変数のクリア
                sumJimushoList.Clear()
                '列を増加
                outputColumn = outputColumn + 1
            End If
            ' Grouping 4 also closes the class group on a section change, so a class total never
            ' spans two sections.
            If Not nowkoyoukbn.Equals(beforekoyoukbn) OrElse (interval = 4 AndAlso Not nowbukacode.Equals(beforebukacode)) Then      '1 2 3 
                If interval = 3 OrElse interval = 4 Then
                    syukeiOutputFlg = True

                    If Not outputColumn < maxColumn Then
                        pageChange(Report, info, IsColor)
                        outputColumn = 0
                    End If

                    SetSyukeiColumn(Report, outputColumn, 1, koyouKbnName, sumKoyouList, IsColor)


                    '集計データクリア
                    sumKoyouList.Clear()
                    outputColumn = outputColumn + 1
                End If
            End If

            ' Makes the next employee start at column 0 of a fresh page once the subtotals have
            ' filled the last column.
            If outputColumn >= maxColumn Then
                pageChange(Report, info, IsColor)
                outputColumn = 0
            End If

            ' With the page-per-subtotal option, a new page follows a subtotal unless this is the
            ' last row or the column is already 0. Under grouping 4 only a class change triggers
            ' it. outputColumn is reset either way.
            If syukeiOutputFlg AndAlso syukeiPageHakkouflg = 1 Then

                If interval = 4 Then
                    If Not nowkoyoukbn.Equals(beforekoyoukbn) Then
                        If Not i = _tblRowCount - 1 Then
                            If Not outputColumn = 0 Then
                                pageChange(Report, info, IsColor)
                            End If
                        End If
                        '列の始点を設定
                        outputColumn = 0
                    End If
                End If
                If interval = 1 OrElse interval = 2 OrElse interval = 3 Then
                    If Not i = _tblRowCount - 1 Then
                        If Not 0 = outputColumn Then
                            pageChange(Report, info, IsColor)
                        End If
                    End If
                    '列の始点を設定
                    outputColumn = 0
                End If
            End If

            'レコード数＝i-1と等しければ
            If i = _tblRowCount - 1 Then

                ' The grand total is written at column 12 or 9, which is maxColumn - 1, on
                ' whatever page is open after the last row. An empty PrintDataTbl skips the loop,
                ' so no total is printed.
                If custInfo.KaniYoshikiKbnChohyo.Equals("0") Then
                    SetSyukeiColumn(Report, 12, 4, String.Empty, sumList, IsColor)
                Else
                    SetSyukeiColumn(Report, 9, 4, String.Empty, sumList, IsColor)
                End If

            End If

        Next
    End Sub

    ''' <summary>
    ''' Writes one total column at index i using the given sum table. Field names are the list entry
    ''' plus the column number i + 1, offset by 13 in colour. Grouped items (Shikyu, Kojo, Sonota,
    ''' Kintai, Yukyu) keep the column unoffset and put their group's offset on the item number
    ''' instead. Items whose TitleTable caption is empty are skipped.
    ''' </summary>
    Private Sub SetSyukeiColumn(ByVal Report As Framework.Report.Engine.EngineBase, ByVal i As Integer, _
                ByVal syukeiTani As Integer, ByVal varCodeName As String, ByVal sumList As Hashtable, ByVal IsColor As Boolean)
        Dim col As Integer = 0
        Dim name As String = String.Empty

        If 1 = syukeiTani Then
            name = STR_KOYOUKBN
        ElseIf 2 = syukeiTani Then
            name = STR_BUKA
        ElseIf 3 = syukeiTani Then
            name = STR_JIMUSHO
        ElseIf 4 = syukeiTani Then
            name = STR_SUMMRY
        End If

        ' Indexes into nkyKyuyoMeisaiList: 0–6 header and base pay, 7–19 Shikyu01–13, 20–33 single
        ' totals and deductions, 34–38 Kojo01–05, 39–42 deduction totals, 43–44 Sonota, 45–46,
        ' 47–56 Kintai01–10, 57–68 Yukyu01–12, 69–72 remarks, date and position. Reordering the
        ' list shifts every case range here and in the other loops.
        For k As Integer = 0 To nkyKyuyoMeisaiList.Length - 1
            Select Case k
                Case 0
                    If IsColor Then
                        col = 13
                    End If
                    ' Example: i = 0 writes "Jimusho01" in mono and "Jimusho14" in colour, holding
                    ' a label such as ＊部課計＊.
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), name)
                Case 1
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), System.DBNull.Value)
                Case 2
                    If IsColor Then
                        col = 13
                    End If
                    ' The KoyouKbn field carries the caption 社員数, and the ShainCode field beside
                    ' it carries the count, because setSumColumn adds 1 per row for index 3.
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), "社員数")
                Case 3
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), NinzuFormat(sumList(k)))
                Case 4
                    If IsColor Then
                        col = 13
                    End If
                    '雇用区分
                    If syukeiTani = 2 OrElse syukeiTani = 3 Then
                        Report.Text(nkyKyuyoMeisaiList(k) + "_S" + NStr(i + 1 + col).PadLeft(2, "0"c), MidB2(varCodeName, 1, 20).Value)
                    Else
                        Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), MidB2(varCodeName, 1, 14).Value)
                    End If
                Case 5, 6
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), editMoney(NStr(sumList(k))))
                Case 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                    If IsColor Then
                        col = 13
                    End If
                    If (String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_SHIKYU + CStr(k - 6))))) Then

                    Else
                        ' Example: k = 7 ("Shikyu01") at i = 3 writes "Shikyu04-01" in mono and
                        ' "Shikyu04-14" in colour.
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 6) + NStr(i + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(6, 2)) + col).ToString("0#"), editMoney(NStr(sumList(k))))
                    End If
                Case 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), editMoney(NStr(sumList(k))))
                Case 34, 35, 36, 37, 38

                    If IsColor Then
                        col = 5
                    End If

                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_KOJO + CStr(k - 33)))) Then

                    Else
                        ' Kojo names have a 4-character prefix and a colour offset of 5: k = 36
                        ' ("Kojo03") at i = 0 in colour writes "Kojo01-08".
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 4) + NStr(i + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(4, 2)) + col).ToString("0#"), editMoney(NStr(sumList(k))))
                    End If
                Case 39, 40, 41, 42
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), editMoney(NStr(sumList(k))))
                Case 43, 44
                    If IsColor Then
                        col = 2
                    End If
                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_SONOTA + CStr(k - 42)))) Then

                    Else
                        ' Sonota uses a 6-character prefix and a colour offset of 2.
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 6) + NStr(i + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(6, 2)) + col).ToString("0#"), editMoney(NStr(sumList(k))))
                    End If
                Case 45
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), editMoney(NStr(sumList(k))))
                Case 46
                    If IsColor Then
                        col = 13
                    End If
                    ' The dependant count is cleared rather than totalled, though setSumColumn
                    ' still accumulates it.
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(i + 1 + col).PadLeft(2, "0"c), System.DBNull.Value)
                Case 47, 48, 49, 50, 51, 52, 53, 54, 55, 56

                    If IsColor Then
                        col = 10
                    End If

                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_KINTAI + CStr(k - 46)))) Then
                    Else
                        '日給区分が日給者の場合
                        If jikanKbn = "1" Then
                            'If SUBSTRING(nkyKyuyoMeisaiList(k),6, 2))の項目は時間区分 =  2の時（時間）
                            If GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NStr(k - 46)) = "2" Then
                                ' The converted value is stored back into the sum table, so the
                                ' same table must not be printed twice for one total.
                                sumList(k) = NStr(ConvertMinuteToTime(NDec(sumList(k)), 3))
                            End If
                        End If
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 6) + NStr(i + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(6, 2)) + col).ToString("0#"), editKintaiMoney(NStr(sumList(k))))
                    End If
                Case 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68

                    If IsColor Then
                        col = 12
                    End If

                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_YUUKYU + CStr(k - 56)))) Then
                    Else
                        ' Yukyu names have a 5-character prefix and a colour offset of 12: k = 57
                        ' at i = 1 in colour writes "Yukyu02-13".
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(i + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), editKintaiMoney(NStr(sumList(k))))
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Writes one employee column from PrintDataTbl row i. syukeiTani is the column index here and
    ''' uses the same field naming as SetSyukeiColumn. It also rewrites some row values in place, so
    ''' it must run before the accumulation for the same row.
    ''' </summary>
    Private Sub SetShainJyohoColumn(ByVal Report As Framework.Report.Engine.EngineBase, _
                ByVal i As Integer, ByVal syukeiTani As Integer, ByVal IsColor As Boolean)

        Dim col As Integer = 0
        For k As Integer = 0 To nkyKyuyoMeisaiList.Length - 1

            Dim time As Decimal
            Dim position As String
            Dim shainCodeName As String

            Select Case k
                Case 0, 1     '事業所コード                          '部課コード
                    If IsColor Then
                        col = 13
                    End If
                    ' Example: column 0 in colour writes the office code into "Jimusho14".
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k))))
                Case 2

                    If IsColor Then
                        col = 13
                    End If
                    ' The class field shows the "KoyouKbnNAME" column, not the code.
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k) + "NAME")))
                Case 3 '社員番号

                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k))))
                Case 4 '社員名

                    If IsColor Then
                        col = 13
                    End If

                    shainCodeName = NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))

                    ' Names whose LenB is at most 14 use the normal field; longer ones use the
                    ' "5P_" field and are cut by MidB2 to 22.
                    If NkyEditUtil.LenB(shainCodeName) <= 14 Then
                        Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), MidB2(shainCodeName, 1, 14).Value)
                    Else
                        Report.Text(nkyKyuyoMeisaiList(k) + "5P_" + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), MidB2(shainCodeName, 1, 22).Value)
                    End If
                Case 5, 6     '日割基本給                       '月日数
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), editMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                Case 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                    If IsColor Then
                        col = 13
                    End If
                    If (String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_SHIKYU + CStr(k - 6))))) Then

                    Else
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 6) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(6, 2)) + col).ToString("0#"), editMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                    End If
                Case 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33

                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), editMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                Case 34, 35, 36, 37, 38

                    If IsColor Then
                        col = 5
                    End If
                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_KOJO + CStr(k - 33)))) Then

                    Else
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 4) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(4, 2)) + col).ToString("0#"), editMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                    End If
                Case 39, 40, 41, 42                                    'その他課税額～控除額
                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), editMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                Case 43, 44
                    If IsColor Then
                        col = 2
                    End If
                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_SONOTA + CStr(k - 42)))) Then

                    Else
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 6) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(6, 2)) + col).ToString("0#"), editMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                    End If
                Case 45, 46

                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), editMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                Case 47, 48, 49, 50, 51, 52, 53, 54, 55, 56

                    If IsColor Then
                        col = 10
                    End If
                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_KINTAI + CStr(k - 46)))) Then

                    Else
                        ' The value is printed first and only then converted, so the employee
                        ' column shows the stored value while the later sums use the converted
                        ' one.
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 6) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(6, 2)) + col).ToString("0#"), editKintaiMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))

                        If jikanKbn = "1" Then
                            'If SUBSTRING(nkyKyuyoMeisaiList(k),6, 2))の項目は時間区分 =  2の時（時間）
                            If GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NStr(k - 46)) = "2" Then
                                time = NDec(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))
                                printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)) = ConvertTimeToMinute(time)
                            End If
                        End If

                    End If
                Case 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68

                    If IsColor Then
                        col = 12
                    End If
                    ' A value containing "@" is printed as text and then replaced with "0", so the
                    ' accumulation adds zero for it.
                    If NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k))).IndexOf("@"c) >= 0 Then
                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k))))
                        printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)) = "0"
                    Else
                        Select Case k
                            ' Indexes 60 to 68 correspond to title positions 4 to 12 and use the
                            ' same flag rules as SetTitleData.
                            Case 60, 61
                                '時間有休扶養が1人の場合
                                If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("JikanYuukyuFuyoKbn")) Then
                                    Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), editKintaiMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                                Else
                                    Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), String.Empty)
                                End If
                            Case 62
                                '振替区分が1人の場合
                                If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("YuukyuFurikaeKbn")) Then
                                    If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("JikanYuukyuFuyoKbn")) Then
                                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), editKintaiMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                                    Else
                                        Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), String.Empty)
                                    End If
                                Else
                                    Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), String.Empty)
                                End If
                            Case 63, 64, 65, 66, 67, 68
                                If NBool(printData.Tables("M_NkyBasicInfo").Rows(0)("YuukyuFurikaeKbn")) Then
                                    Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), editKintaiMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                                Else
                                    Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), String.Empty)
                                End If
                            Case Else
                                Report.Text(nkyKyuyoMeisaiList(k).Substring(0, 5) + NStr(syukeiTani + 1).PadLeft(2, "0"c) + STR_CON + (NInt(nkyKyuyoMeisaiList(k).Substring(5, 2)) + col).ToString("0#"), editKintaiMoney(NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))))
                        End Select
                    End If
                Case 69
                    Dim iName As String = String.Empty

                    ' Codes 1 to 5 pick a HOKENSHUBETSU caption; code 5 is blanked when the
                    ' following column, BikouSita, contains 終了.
                    Select Case NInt(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))
                        Case 1
                            iName = HOKENSHUBETSU1

                        Case 2
                            iName = HOKENSHUBETSU2

                        Case 3
                            iName = HOKENSHUBETSU3

                        Case 4
                            iName = HOKENSHUBETSU4

                        Case 5
                            iName = HOKENSHUBETSU5
                            If NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k + 1))).Contains("終了") Then
                                iName = String.Empty
                            End If
                    End Select

                    If IsColor Then
                        col = 13
                    End If
                    Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), iName)
                Case 70

                    If IsColor Then
                        col = 13
                    End If

                    ' Mirrors the check above: with code 5 and 終了 in BikouSita, both remark fields
                    ' print empty.
                    If NInt(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k - 1))) = 5 _
                        AndAlso NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k))).Contains("終了") Then
                        Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), String.Empty)
                    Else
                        Report.Text(nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c), NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k))))
                    End If
                ' Index 71 has an empty case, so ShikyuYmd is not printed per employee.
                Case 71

                Case 72
                    If IsColor Then
                        col = 13
                    End If

                    ' The field is chosen by the LenB of the position name: at most 12 uses the
                    ' plain field, 13 to 16 the "-2" field, longer the "-1" field.
                    position = nkyKyuyoMeisaiList(k) + NStr(syukeiTani + 1 + col).PadLeft(2, "0"c)
                    shainCodeName = NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k) + "Name"))

                    If NkyEditUtil.LenB(shainCodeName) <= 12 Then
                        Report.Text(position, shainCodeName)
                    ElseIf NkyEditUtil.LenB(shainCodeName) <= 16 Then
                        Report.Text(position + "-2", shainCodeName)
                    Else
                        Report.Text(position + "-1", shainCodeName)
                    End If
            End Select

        Next
    End Sub
    ''' <summary>
    ''' Applies the in-place conversions of SetShainJyohoColumn without printing: converts flagged
    ''' attendance values and sets "@" leave values to "0". It is used in summary-only mode so sums
    ''' match the detailed mode.
    ''' </summary>
    Private Sub SetShainJyohoKintaiColumn(ByVal i As Integer)

        Dim time As Decimal
        For k As Integer = 0 To nkyKyuyoMeisaiList.Length - 1
            Select Case k
                Case 47, 48, 49, 50, 51, 52, 53, 54, 55, 56

                    If String.Empty.Equals(NStr(printData.Tables(TITLETABLE).Rows(0)(COLUMN_KINTAI + CStr(k - 46)))) Then
                    Else
                        '日給区分が日給者の場合
                        If jikanKbn = "1" Then
                            'If SUBSTRING(nkyKyuyoMeisaiList(k),6, 2))の項目は時間区分 =  2の時（時間）
                            If GetKintaiKoumokuJikanKbn(printData.Tables("M_NkyKyuyoKintai"), NStr(k - 46)) = "2" Then
                                time = NDec(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)))
                                printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)) = ConvertTimeToMinute(time)
                            End If
                        End If
                    End If
                Case 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68

                    If NStr(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k))).IndexOf("@"c) >= 0 Then
                        printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(k)) = "0"
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Only indexes 3 and 5 to 68 are summed; 0 to 2, 4 and 69 to 72 hold text and never enter a
    ''' total.
    ''' </summary>
    Private Sub SetSyukeineKeisan(ByVal i As Integer, ByVal syukeiKbn As Integer)
        For k As Integer = 0 To nkyKyuyoMeisaiList.Length - 1
            Select Case k
                Case 3, 5 To 68
                    setSumColumn(i, k, syukeiKbn)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Adds row i's value at index j to one table: syukeiKbn 1 grand total, 2 office, 3 section, 4
    ''' employment class; other values change nothing. Index 3 counts rows instead of adding the
    ''' code. Example: three employees with Kihonkyu 200000, 210000 and 0 give 410000 at index 5 and
    ''' 3 at index 3.
    ''' </summary>
    Private Sub setSumColumn(ByVal i As Integer, ByVal j As Integer, ByVal syukeiKbn As Integer)
        sumOne = NDec(printData.Tables(PRINTDATATBL).Rows(i).Item(nkyKyuyoMeisaiList(j)))

        If 1 = syukeiKbn Then

            sumNext = NDec(sumList(j)) '次の集計用

            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            sumList(j) = sumNext

        ElseIf 2 = syukeiKbn Then

            sumNext = NDec(sumJimushoList(j)) '次の集計用

            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            sumJimushoList(j) = sumNext

        ElseIf 3 = syukeiKbn Then

            sumNext = NDec(sumBukaList(j)) '次の集計用

            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            sumBukaList(j) = sumNext

        ElseIf 4 = syukeiKbn Then

            sumNext = NDec(sumKoyouList(j)) '次の集計用

            If j = 3 Then
                sumNext = sumNext + 1
            Else
                sumNext = sumNext + sumOne
            End If
            sumKoyouList(j) = sumNext

        End If

    End Sub

    ''' <summary>
    ''' Returns an empty string when the date is blank, otherwise the era year of the date; the
    ''' result is returned untyped.
    ''' </summary>
    Private Function GetFromJigyoNendoYear(ByVal FromJigyoNendo As Object)
        If String.Empty.Equals(NStr(FromJigyoNendo).TrimEnd) Then
            Return String.Empty
        End If
        Dim _dUtil As New DateUtil
        Return _dUtil.ToJapaneseEra(CDate(FromJigyoNendo)).Year
    End Function

    ''' <summary>
    ''' Formats an era date as era + year + 年 + month + 月 + day + 日, with year, month and day
    ''' right-aligned to width 2 and year 1 shown as 元. Example: era year 1, month 12, day 5 gives
    ''' era + 元年12月 5日.
    ''' </summary>
    Private Function EditYmd(ByVal jpEra As JapaneseEra) As String

        ' An era whose ToString is empty returns an empty string before any part is read.
        If String.Empty.Equals(NStr(jpEra.ToString)) Then
            Return String.Empty
        End If

        Dim _day As String
        Dim _month As String
        Dim _warekiYmd As New StringBuilder
        Dim _warekiYear As String

        If jpEra.Year = 1 Then
            _warekiYear = "元"
        Else
            _warekiYear = NStr(jpEra.Year).TrimEnd.PadLeft(2, " "c)
        End If

        _month = NStr(jpEra.Month).TrimEnd.PadLeft(2, " "c)
        _day = NStr(jpEra.Day).TrimEnd.PadLeft(2, " "c)

        _warekiYmd.Append(jpEra.Era)
        _warekiYmd.Append(_warekiYear)
        _warekiYmd.Append(STR_NEN)
        _warekiYmd.Append(_month)
        _warekiYmd.Append(STR_GETU)
        _warekiYmd.Append(_day)
        _warekiYmd.Append(STR_BI)

        Return _warekiYmd.ToString
    End Function
    '--------------------------------------------------------------------------------
    '  機能    : 改行処理
    '--------------------------------------------------------------------------------

    Private Sub pageChange(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As OutputInfoItem, ByVal IsColor As Boolean)
        ' Starts a new page on the fixed-form path: closes the open form, reopens the same form
        ' with the same layers and reprints page number, title month, payday, company name,
        ' conditions and captions. Columns restart at 0.
        Dim jpda As New DateUtil

        '列番号をリセット
        outputColumn = 0

        ' The check keeps FormClose from running when no form is open.
        If openflg Then
            Report.FormClose()
            openflg = False
        End If

        If custInfo.KaniYoshikiKbnChohyo.Equals("0") Then
            Report.FormOpen(NKYKYUYOLISTEDIT, True)
        Else
            Report.FormOpen(NKYKYUYOLISTKANIEDIT, True)
        End If

        openflg = True
        '' レイヤーセット（罫線ありの場合、白黒）
        '' レイヤーセット（罫線ありの場合、色付き）
        If ReportCommonInfo.Instance.Color Then '' 当社PCはカラーなので↓の処理は常に確認してください。
            If 0 = custInfo.SumAmikakeiFlgValue Then
                Report.LayerSet(COLOR_LAYER)
            Else
                Report.LayerSet(AMI_COLOR_LAYER)
            End If
        Else
            If 0 = custInfo.SumAmikakeiFlgValue Then
                Report.LayerSet(STR_LAYER)
            Else
                Report.LayerSet(AMI_STR_LAYER)
            End If
        End If

        PositionSetting(Report, info)

        outputColumn = 0
        ' Raised after the form opens, so the first page change prints 2.
        pageNum = pageNum + 1

        If IsColor Then

            Report.Text("PageNo1", NStr(pageNum).TrimEnd)

            Dim localgetuValue As String
            Dim fromJigyonendoGetu As String
            Dim tiptym As String

            localgetuValue = custInfo.LocalGetuValue
            fromJigyonendoGetu = NStr(GetFromJigyoNendoYear(UserContext.Komonsaki.FromJigyoNendo))

            tiptym = editSikyuuGetu(localgetuValue.PadLeft(2, " "c), UserContext.Komonsaki.FromJigyoNendo)

            Report.Text("TitleYm1", tiptym)
            Report.Text("ShikyuYmd02", NStr(EditYmd(jpda.ToJapaneseEra(CDate(printData.Tables("shikyubiTbl").Rows(0)("shikyubi"))))))
            '略称の利用が有るかも...
            Report.Text("Kaishamei1", NStr(UserContext.Komonsaki.Name).TrimEnd)

            shutuRyoKuJyokenSet(Report, True)

            SetTitleData(Report, True)

        Else

            Report.Text("PageNo", NStr(pageNum).TrimEnd)

            Dim localgetuValue As String
            Dim fromJigyonendoGetu As String
            Dim tiptym As String

            localgetuValue = custInfo.LocalGetuValue
            fromJigyonendoGetu = NStr(GetFromJigyoNendoYear(UserContext.Komonsaki.FromJigyoNendo))

            tiptym = editSikyuuGetu(localgetuValue.PadLeft(2, " "c), UserContext.Komonsaki.FromJigyoNendo)

            Report.Text(OUTPUT_TITLEYM, tiptym)
            Report.Text("ShikyuYmd01", NStr(EditYmd(jpda.ToJapaneseEra(CDate(printData.Tables("shikyubiTbl").Rows(0)("shikyubi"))))))
            '略称の利用が有るかも...
            Report.Text("Kaishamei", NStr(UserContext.Komonsaki.Name).TrimEnd)
            Report.Text("PageNo", NStr(pageNum).TrimEnd)

            shutuRyoKuJyokenSet(Report, False)

            SetTitleData(Report, False)

        End If


    End Sub

    ''' <summary>
    ''' Empty or Nothing returns empty. Otherwise the value gets thousands separators with no
    ''' decimals, e.g. 1234567 becomes "1,234,567"; zero gives an empty string because every digit
    ''' is optional.
    ''' </summary>
    Private Function editMoney(ByVal money As String) As String
        If money Is Nothing OrElse String.Empty.Equals(money) Then
            Return String.Empty
        End If
        Return Format(NDec(money), "##,###,###")
    End Function

    ''' <summary>
    ''' Empty, Nothing or zero returns empty. Otherwise at least one integer digit and two to three
    ''' decimals are shown, e.g. 7.5 becomes "7.50" and 0.125 becomes "0.125".
    ''' </summary>
    Private Function editKintaiMoney(ByVal money As String) As String
        If money Is Nothing OrElse String.Empty.Equals(money) Then
            Return String.Empty
        End If
        If NDec(money) = Decimal.Zero Then
            Return String.Empty
        End If
        Return Format(NDec(money), "###0.00#")
    End Function

    ''' <summary>
    ''' 人数の編集を行います
    ''' </summary>
    ''' <param name="value">編集対象金額</param>
    ''' <returns></returns>
    ''' <remarks>４ケタを超えた場合は9999とする</remarks>
    Private Function NinzuFormat(ByVal value) As String
        '４ケタ以上は9999とする
        Const MaxValue As Decimal = 9999
        ' The count is right-aligned to four characters and followed by 人, so 12 becomes "  12人".
        ' Zero formats as an empty string with "####" and prints as four spaces plus 人.
        Dim result As String = DecimalUtil.CutDecimal(NDec(value), MaxValue, 0D).ToString("####")

        Return "    ".Substring(0, 4 - result.Length) + result + "人"
    End Function


    ''' <summary>
    ''' Layout-specified output. It opens the first page, then prints either the preview columns or
    ''' the employee rows through NkyLayoutCommonEdit, and closes the form in the Finally.
    ''' </summary>
    Private Sub LayoutSpecifiedOutputEdit(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As OutputInfoItem)
        Dim LayoutEdit As NkyLayoutCommonEdit = New NkyLayoutCommonEdit()

        ' Zero because LayoutSpecifiedChangePage increments before printing, so the first page
        ' shows 1.
        pageNum = 0

        Try
            LayoutSpecifiedChangePage(Report, info, LayoutEdit)

            If custInfo.PreviewModeValue Then
                LayoutEdit.PreviewColumnEdit(Report, info)
            Else
                LayoutSpecifiedMeisaiEdit(Report, info, LayoutEdit)
            End If
        Finally
            If openflg Then
                Report.FormClose()
            End If
        End Try

        '前処理
        printData.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a page on the layout path: closes any open form, picks Layout1 or Layout2 by
    ''' TitleTable row count, sets layers and positions, then writes the header and captions. The
    ''' payday and title month are left empty in preview, when shikyubiTbl was never merged.
    ''' </summary>
    Private Sub LayoutSpecifiedChangePage(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As OutputInfoItem, _
                ByRef LayoutEdit As NkyLayoutCommonEdit)

        Dim jpda As New DateUtil

        '列番号をリセット
        outputColumn = 0

        pageNum += 1
        If openflg Then
            Report.FormClose()
            openflg = False
        End If

        ' LayOutCreate作成のため、２０１０年度総計表レイアウトを行う 新規ANKEN対応  start 20110608
        If printData.Tables(TITLETABLE).Rows.Count <= TITLE_ROWS_FOR_LAYOUT Then
            Report.FormOpen(NKYKYUYOLISTLAYOUT1, True)
        Else
            Report.FormOpen(NKYKYUYOLISTLAYOUT2, True)
        End If
        ' LayOutCreate作成のため、２０１０年度総計表レイアウトを行う 新規ANKEN対応  end   20110608

        '' レイヤーセット（罫線ありの場合、白黒）
        '' レイヤーセット（罫線ありの場合、色付き）
        If ReportCommonInfo.Instance.Color Then
            Report.LayerSet(LAYER_LAYOUTSPC_COLOR)
        Else
            Report.LayerSet(LAYER_LAYOUTSPC_BLACKWHITE)
        End If
        openflg = True

        PositionSetting(Report, info)

        If Not custInfo.PreviewModeValue Then
            Dim localgetuValue As String = custInfo.LocalGetuValue
            Dim shikyubi As String
            ' The title gets 月分 appended here, unlike the fixed-form path.
            Dim tiptym As String = editSikyuuGetu(localgetuValue.PadLeft(2, " "c), UserContext.Komonsaki.FromJigyoNendo) + STR_TUKIBUN
            shikyubi = NStr(EditYmd(jpda.ToJapaneseEra(CDate(printData.Tables("shikyubiTbl").Rows(0)("shikyubi")))))
            LayoutEdit.KyuyoHeaderEdit(Report, info, _
                tiptym, shikyubi, NStr(UserContext.Komonsaki.Name).TrimEnd, CStr(pageNum))
        Else
            LayoutEdit.KyuyoHeaderEdit(Report, info, _
                String.Empty, String.Empty, NStr(UserContext.Komonsaki.Name).TrimEnd, CStr(pageNum))
        End If

        ' After TitleEdit, outputColumn becomes 1, so data columns on each layout page start at
        ' index 1.
        LayoutEdit.TitleEdit(Report, info)

        '列の始点を設定
        outputColumn += 1
    End Sub

    ''' <summary>
    ''' Layout-path counterpart of SetNkyKyuyoMeisaiData. The page-full check runs at the top of
    ''' each row, and the subtotals are written by KyuyoSumColumnEdit. Its group codes differ from
    ''' SetSyukeiColumn: 2 section, 1 office, 3 employment class, 0 grand total.
    ''' </summary>
    Private Sub LayoutSpecifiedMeisaiEdit(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As OutputInfoItem, _
                ByRef LayoutEdit As NkyLayoutCommonEdit)

        Dim bukaCode As String
        Dim bukaCodeBefore As String
        Dim nowBukaKbn As String
        Dim nowKoyouKbn As String
        Dim jimushoCode As String
        Dim jimushoCodeBefore As String

        '出力範囲条件を取得
        Dim interval As Integer = custInfo.SyukeiTaniValue
        Dim syukeiKomokuOutputFlg As Integer = custInfo.SyukeiKomokuOutputFlgValue
        Dim syukeiPageHakkouflg As Integer = custInfo.SyukeiTaniPageFlgValue

        '印字データテーブル
        Dim _tbl As DataTable = printData.Tables(PRINTDATATBL)
        Dim _tblRowCount As Integer = _tbl.Rows.Count
        Dim _rowNow As DataRow = Nothing
        Dim _rowNext As DataRow = Nothing

        For i As Integer = 0 To _tblRowCount - 1
            '印字データテーブルの１レコード分
            _rowNow = _tbl.Rows(i)
            If i + 1 < _tblRowCount Then
                _rowNext = _tbl.Rows(i + 1)
            Else
                _rowNext = Nothing
            End If

            'ページが一杯ならページの終わり
            If outputColumn >= maxColumn Then
                '次ページに移る
                LayoutSpecifiedChangePage(Report, info, LayoutEdit)
            End If

            If syukeiKomokuOutputFlg = 0 Then
                'データ印刷
                LayoutEdit.ColumnEdit(Report, info, i, outputColumn, False, 0)
                'レコード位置をプラス1（次回印刷に使う）
                outputColumn += 1
            Else
                ' Summary-only mode still calls ColumnEdit, with True, but does not advance the
                ' column.
                LayoutEdit.ColumnEdit(Report, info, i, outputColumn, True, 0)
            End If
            Dim sumFlg1 As Boolean = False
            Dim sumFlg2 As Boolean = False
            Dim sumFlg3 As Boolean = False

            'マスタのソートが BukaCode、KoyouKbnID、JigyoshoCodeの順の為Where条件を指定
            bukaCode = NStr(_rowNow(CONST_BUKACODE)).TrimEnd
            nowKoyouKbn = NStr(_rowNow("KoyouKbnID")).TrimEnd
            jimushoCode = NStr(_rowNow("JigyoshoCode")).TrimEnd

            ' The lookup result is indexed at 0 only when an employment-class subtotal is printed;
            ' with no match that index throws.
            Dim KoyouKbnNamelist() As DataRow = printData.Tables("T_NkyKyuyoMeisai").Select( _
                    String.Format("JimushoID = '{0}' AND NaibuID = {1} AND KanriID = {2}", _
                    UserContext.JimushoID, UserContext.Komonsaki.NaibuID, NStr(_rowNow("KanriID"))))

            ' On the last row the next keys are empty, so every active group closes there.
            If _rowNext Is Nothing Then
                '情報無
                bukaCodeBefore = String.Empty
                nowBukaKbn = String.Empty
                jimushoCodeBefore = String.Empty
            Else
                'マスタのソートが BukaCode、KoyouKbnID、JigyoshoCodeの順の為Where条件を指定
                bukaCodeBefore = NStr(_rowNext(CONST_BUKACODE)).TrimEnd
                nowBukaKbn = NStr(_rowNext("KoyouKbnID")).TrimEnd
                jimushoCodeBefore = NStr(_rowNext("JigyoshoCode")).TrimEnd
            End If

            '部課コードまたは雇用区分が異なったら
            If (Not bukaCode.Equals(bukaCodeBefore) And (2 = interval Or 4 = interval)) Or _
                (bukaCode.Equals(bukaCodeBefore) And Not nowKoyouKbn.Equals(nowBukaKbn) And 4 = interval) Then

                ' Same break rules as the fixed-form path, including grouping 4 printing both
                ' subtotals when either key changes.
                If Not outputColumn < maxColumn Then
                    'ページが一杯なら改行
                    LayoutSpecifiedChangePage(Report, info, LayoutEdit)
                End If
                '部課計列を計算して印刷・初期化
                LayoutEdit.KyuyoSumColumnEdit(Report, info, outputColumn, 2, NStr(_rowNow(CONST_BUKACODENAME)))
                outputColumn += 1

                sumFlg1 = True
            End If
            If Not jimushoCode.Equals(jimushoCodeBefore) And 1 = interval Then
                If Not outputColumn < maxColumn Then
                    'ページが一杯なら改行
                    LayoutSpecifiedChangePage(Report, info, LayoutEdit)
                End If
                '事業所計列を計算して印刷・初期化
                LayoutEdit.KyuyoSumColumnEdit(Report, info, outputColumn, 1, NStr(_rowNow(CONST_JIMUSHONAME)))
                outputColumn += 1

                sumFlg2 = True
            End If

            If (Not nowKoyouKbn.Equals(nowBukaKbn) Or (4 = interval And Not bukaCode.Equals(bukaCodeBefore))) And (3 = interval Or 4 = interval) Then
                If Not outputColumn < maxColumn Then
                    'ページが一杯なら改行
                    LayoutSpecifiedChangePage(Report, info, LayoutEdit)
                End If
                '雇用区分計列を計算して印刷・初期化
                LayoutEdit.KyuyoSumColumnEdit(Report, info, outputColumn, 3, NStr(KoyouKbnNamelist(0).Item(CONST_KOYOUKBNNAME)))
                outputColumn += 1

                sumFlg3 = True
            End If
            ' With the page-per-subtotal option, only the subtotal matching the grouping triggers
            ' a new page; grouping 4 reacts to the class subtotal. No page is opened after the
            ' last row.
            If 1 = syukeiPageHakkouflg Then
                If interval = 1 AndAlso sumFlg2 Then

                ElseIf interval = 2 AndAlso sumFlg1 Then

                ElseIf interval = 3 AndAlso sumFlg3 Then

                ElseIf interval = 4 AndAlso sumFlg3 Then

                Else
                    ' Skips the page change when no relevant subtotal was written for this row.
                    Continue For
                End If

                If Not _rowNext Is Nothing Then
                    'ページが一杯でなくても改行する設定なら改行
                    LayoutSpecifiedChangePage(Report, info, LayoutEdit)
                End If
            End If
        Next i

        ' The grand total goes at column maxColumn - 1, on a new page if the current one is full;
        ' an empty table prints no total.
        If _tblRowCount > 0 Then
            If Not outputColumn < maxColumn Then
                'ページが一杯なら改行
                LayoutSpecifiedChangePage(Report, info, LayoutEdit)
            End If
            '総合計列を計算して印刷
            LayoutEdit.KyuyoSumColumnEdit(Report, info, maxColumn - 1, 0, String.Empty)
        End If
    End Sub

#Region "コンストラクタ"

    ''' <summary>
    ''' All state comes from the field initializers; OutputEdit supplies the rest.
    ''' </summary>
    Public Sub New()
    End Sub


#End Region

End Class
