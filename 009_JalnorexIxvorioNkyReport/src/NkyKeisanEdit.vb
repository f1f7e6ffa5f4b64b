Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 項目・計算式情報 Editクラス
''' </summary>
<ClassVersionAttribute("1.0.33")> _
Public Class NkyKeisanEdit
    Inherits EditBase

#Region "Constant"
    ''' <summary>フォーマットファイル名</summary>
    Private Const NKYKEISANEDIT As String = "NkyKeisan"

    ''' <summary>勤怠項目情報TBL</summary>
    Private Const KINTAIINFOTBL As String = "KintaiInfoTbl"
    ''' <summary>勤怠計算式情報TBL</summary>
    Private Const KINTAIKEISANTBL As String = "KintaiKeisanTbl"

    ''' <summary>支給項目情報TBL</summary>
    Private Const SHIKYUINFOTBL As String = "ShikyuInfoTbl"
    ''' <summary>支給計算式情報TBL</summary>
    Private Const SHIKYUKEISANTBL As String = "ShikyuKeisanTbl"
    ''' <summary>支給計算表情報TBL</summary>
    Private Const SHIKYUKEISANHYOTBL As String = "ShikyuKeisanHyoTbl"
    ''' <summary>支給計算式内訳情報TBL</summary>
    Private Const SHIKYUKEISANUCHIWAKETBL As String = "ShikyuKeisanUchiwakeTbl"

    ''' <summary>控除項目情報TBL</summary>
    Private Const KOJOINFOTBL As String = "KojoInfoTbl"
    ''' <summary>控除計算式情報TBL</summary>
    Private Const KOJOKEISANTBL As String = "KojoKeisanTbl"
    ''' <summary>控除計算式内訳情報TBL</summary>
    Private Const KOJOKEISANUCHIWAKETBL As String = "KojoKeisanUchiwakeTbl"

    ''' <summary>処理区分1</summary>
    Private Const ACTIONKBN_1 As String = "1"
    ''' <summary>処理区分2</summary>
    Private Const ACTIONKBN_2 As String = "2"
    ''' <summary>処理区分3</summary>
    Private Const ACTIONKBN_3 As String = "3"

    ''' <summary>データ格納列長1</summary>
    Private Const LENGTH_DATAKAKUNOUSAKI As String = "210"
    ''' <summary>項目間スペース</summary>
    Private Const LENGTH_KOUMOKUKANSPACE As String = "4"

    ''' <summary>勤怠項目</summary>
    Private Const LENGTH_KINTAIKOUMOKU As String = "8"
    ''' <summary>勤怠項目名</summary>
    Private Const LENGTH_KINTAIKOUMOKUNAME As String = "10"
    ''' <summary>入力単位</summary>
    Private Const LENGTH_KINTAIINPUTKBN As String = "8"
    ''' <summary>加減</summary>
    Private Const LENGTH_KAGENKBN As String = "4"
    ''' <summary>項目名タイトル印字</summary>
    Private Const LENGTH_TITLEPRINTKBN As String = "20"

    ''' <summary>計算項目</summary>
    Private Const LENGTH_KEISANKOUMOKUID As String = "18"
    ''' <summary>式</summary>
    Private Const LENGTH_PARAMETERENZANSHIKBN As String = "2"

    ''' <summary>支給項目</summary>
    Private Const LENGTH_SHIKYUKOUMOKU As String = "8"
    ''' <summary>支給項目名</summary>
    Private Const LENGTH_SHIKYUKOUMOKUNAME As String = "10"
    ''' <summary>課税・非課税</summary>
    Private Const LENGTH_KAZEIKBN As String = "12"
    ''' <summary>固定・変動</summary>
    Private Const LENGTH_KOTEIHENDOUKBN As String = "10"
    ''' <summary>賃金集計</summary>
    Private Const LENGTH_CHINGINSHUKEIKBN As String = "8"
    ''' <summary>報酬集計</summary>
    Private Const LENGTH_HOUSHUSHUKEIKBN As String = "8"
    ''' <summary>残業・不就労</summary>
    Private Const LENGTH_ZANGYOUFUSHUROUKBN As String = "16"
    ''' <summary>残業単価</summary>
    Private Const LENGTH_ZANGYOUTANKAKBN As String = "8"
    ''' <summary>欠勤・不就労単価</summary>
    Private Const LENGTH_FUSHUROUTANKAKBN As String = "16"
    ''' <summary>端数処理</summary>
    Private Const LENGTH_SHIKYUHASUSHORI As String = "8"
    ''' <summary>固定額変動</summary>
    Private Const LENGTH_KOTEIGAKUHENDOUKBN As String = "20"
    ''' <summary>表示順序</summary>
    Private Const LENGTH_HYOJIJUNJO As String = "2"

    ''' <summary>ランク</summary>
    Private Const LENGTH_RANKID As String = "8"
    ''' <summary>ランク下限</summary>
    Private Const LENGTH_RANKKAGEN As String = "10"
    ''' <summary>ランク上限</summary>
    Private Const LENGTH_RANKJOGEN As String = "10"

#End Region

    '帳票タイトル
    Private Const KOMONSAKINAME As String = "KomonsakiName"
    ''' <summary>
    ''' Prefix of the per-line layout fields: every writer appends a hyphen and OutputLine padded to
    ''' two digits, so OutputLine 4 writes to CalcData-04 and OutputLine 12 to CalcData-12.
    ''' </summary>
    Private Const DATAKAKUNOUSAKINAME As String = "CalcData"
    ''' <summary>
    ''' Header field names, filled on the first page in OutputEdit and again on every later page in
    ''' ChangePage.
    ''' </summary>
    Private Const OUTPUTDATE As String = "Date"
    Private Const PAGE As String = "Page"

    'セパレーター
    Private Const SEPALATER As String = "    "
    Private Const TITLE_SEPALATER As String = "　　　　"

    'リストの最大行
    Private Const PAGEMAXROW As Integer = 62

    '見出しタイトル
    Private Const TITLE1 As String = "＊＊＊　勤怠項目情報　＊＊＊"
    Private Const TITLE1_2 As String = "■勤怠計算式情報　　　　"
    Private Const TITLE2 As String = "＊＊＊　支給項目情報　＊＊＊"
    Private Const TITLE2_2 As String = "■支給計算式情報　　　　"
    Private Const TITLE2_3 As String = "■支給計算表情報　　　　"
    Private Const TITLE2_4 As String = "■支給計算式内訳情報　　"
    Private Const TITLE3 As String = "＊＊＊　控除項目情報　＊＊＊"
    Private Const TITLE3_2 As String = "■控除計算式情報　　　　"
    Private Const TITLE3_3 As String = "■控除計算式内訳情報　　"
    Private Const TITLE0 As String = "　　　　　　　　　　　　"

    ''' <summary> 出力行 </summary>
    Private OutputLine As Integer = 0

#Region "変数宣言"

    ''' <summary>
    ''' Heading state shared by the section writers and the title printers. MidashiTitle is the
    ''' section banner, MidashiSubTitle is the ■ line carrying the group key, MidashiSubTitle2 is
    ''' the same key indented with blanks instead of the ■ label, and KoumokuTitle is the column
    ''' header line. Each writer clears MidashiTitle, MidashiSubTitle and KoumokuTitle at its end
    ''' but leaves MidashiSubTitle2 as it was.
    ''' </summary>
    Private MidashiTitle As String = String.Empty
    Private MidashiSubTitle As String = String.Empty
    Private MidashiSubTitle2 As String = String.Empty
    Private KoumokuTitle As String = String.Empty

    ''' <summary>
    ''' Column layouts per section, filled in the constructor. Each entry pairs a header caption
    ''' with a Shift_JIS byte width, and the same index is used both for the header line and for the
    ''' matching value in every data row of that section.
    ''' </summary>
    Private KintaiKoumokuList As StructKoumoku()
    Private KintaiKeisanshikiList As StructKoumoku()
    Private ShikyuKoumokuList As StructKoumoku()
    Private ShikyuKeisanshikiList As StructKoumoku()
    Private ShikyuKeisanhyoList As StructKoumoku()
    Private ShikyuKeisanshikiUchiwakeList As StructKoumoku()
    Private KojoKoumokuList As StructKoumoku()
    Private KojoKeisanshikiList As StructKoumoku()
    Private KojoKeisanshikiUchiwakeList As StructKoumoku()

    ''' <summary>
    ''' Attribute-code lists from the constructor and the Hashtables that SetKoumokuZokusei builds
    ''' from them. GetKoumokuName reads only the Hashtables, so they must exist before any section
    ''' writer runs.
    ''' </summary>
    Private KintaiZokuseiCodeList As StructZokuseCode()
    Private KintaiZokuseCodeHash As Hashtable
    Private ShikyuZokuseiCodeList As StructZokuseCode()
    Private ShikyuZokuseCodeHash As Hashtable
    Private KojoZokuseiCodeList As StructZokuseCode()
    Private KojoZokuseCodeHash As Hashtable

    ''' <summary>
    ''' Receives copies of the nine source tables merged in OutputEdit and is disposed at the end of
    ''' OutputEdit.
    ''' </summary>
    Private m_PrintData As DataSet = New DataSet
    ''' <summary>
    ''' Index 2 supplies the era-date pattern printed in the page header through
    ''' ToStringWithJpnCalendar.
    ''' </summary>
    Private dateFormatList As String() = {"M/d", "M月d日", "gggyy年MM月dd日", "月", "MM月dd日"} '和暦元号
    ''' <summary>
    ''' Placeholder tokens that ToStringWithJpnCalendar replaces in order: 0 to 2 era, 3 and 4 year,
    ''' 5 and 6 month, 7 and 8 day, 9 the first-year text, and 10 and 11 the numeric formats for
    ''' zero-padded and unpadded month and day. Longer tokens come before their shorter forms so
    ''' that, for example, MM is consumed before M can match half of it.
    ''' </summary>
    Public dataFormat As String() = {"ggg", "gg", "g", "yy", "y", "MM", "M", "dd", "d", "元", "00", "##", " 0", " #"}

    ''' <summary>ページカウント</summary>
    Private pageCount As Integer = 1
    ''' <summary>最終項目</summary>
    Private lastKoumoku As Integer

#End Region

#Region "構造体"

    ''' <summary>
    ''' 項目構造体
    ''' </summary>
    Private Structure StructKoumoku
        ''' <summary>
        ''' 項目構造体コンストラクタ
        ''' </summary>
        Public Sub New(ByVal title As String, ByVal len As Integer)
            ' The constructor calls pass the string LENGTH_ constants here; Visual Basic converts
            ' them implicitly to Integer, so "8" arrives as 8.
            Me.TitleName = title
            Me.Length = len
        End Sub
        ''' <summary>
        ''' TitleName is the header caption; Length is the byte width that the caption and every
        ''' value in that column are padded to by AddSpaceRight or AddSpaceLeft.
        ''' </summary>
        Public TitleName As String
        Public Length As Integer
    End Structure

    ''' <summary>
    ''' 属性コード構造体
    ''' </summary>
    Private Structure StructZokuseCode
        ''' <summary>
        ''' 属性コード構造体コンストラクタ
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal val As String)
            ' KeyName is the three-digit attribute code used as the Hashtable key; Keyvalue is the
            ' display name that GetKoumokuName returns for it.
            Me.KeyName = key
            Me.Keyvalue = val
        End Sub
        Public KeyName As String
        Public Keyvalue As String
    End Structure

#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' Attendance item listing with five columns, read by index 0 to 4 in SetKintaiKoumokuData.
        ' The array upper bound and those loop bounds must change together, or the loops read past
        ' the array or skip a column.
        Dim KintaiKoumokuList(4) As StructKoumoku
        KintaiKoumokuList(0) = New StructKoumoku("勤怠項目", LENGTH_KINTAIKOUMOKU)
        KintaiKoumokuList(1) = New StructKoumoku("勤怠項目名", LENGTH_KINTAIKOUMOKUNAME)
        KintaiKoumokuList(2) = New StructKoumoku("入力単位", LENGTH_KINTAIINPUTKBN)
        KintaiKoumokuList(3) = New StructKoumoku("加減", LENGTH_KAGENKBN)
        KintaiKoumokuList(4) = New StructKoumoku("項目名タイトル印字", LENGTH_TITLEPRINTKBN)
        Me.KintaiKoumokuList = KintaiKoumokuList

        ' Formula layout alternates operands and operators. Index 0 is the item name, odd indexes
        ' 1 to 9 are operands 1 to 5 at 18 bytes, and even indexes 2 to 8 are the 2-byte operator
        ' columns.
        Dim KintaiKeisanshikiList(9) As StructKoumoku
        KintaiKeisanshikiList(0) = New StructKoumoku("勤怠項目名", LENGTH_KINTAIKOUMOKUNAME)
        KintaiKeisanshikiList(1) = New StructKoumoku("計算項目1", LENGTH_KEISANKOUMOKUID)
        KintaiKeisanshikiList(2) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KintaiKeisanshikiList(3) = New StructKoumoku("計算項目2", LENGTH_KEISANKOUMOKUID)
        KintaiKeisanshikiList(4) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KintaiKeisanshikiList(5) = New StructKoumoku("計算項目3", LENGTH_KEISANKOUMOKUID)
        KintaiKeisanshikiList(6) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KintaiKeisanshikiList(7) = New StructKoumoku("計算項目4", LENGTH_KEISANKOUMOKUID)
        KintaiKeisanshikiList(8) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KintaiKeisanshikiList(9) = New StructKoumoku("計算項目5", LENGTH_KEISANKOUMOKUID)

        Me.KintaiKeisanshikiList = KintaiKeisanshikiList

        ' Payment item listing with 14 columns; indexes 0 to 13 match the Select Case branches in
        ' SetShikyuKoumokuData. The display order column uses a literal 4-byte width and is
        ' right-aligned there.
        Dim ShikyuKoumokuList(13) As StructKoumoku
        ShikyuKoumokuList(0) = New StructKoumoku("支給項目", LENGTH_SHIKYUKOUMOKU)
        ShikyuKoumokuList(1) = New StructKoumoku("支給項目名", LENGTH_SHIKYUKOUMOKUNAME)
        ShikyuKoumokuList(2) = New StructKoumoku("加減", LENGTH_KAGENKBN)
        ShikyuKoumokuList(3) = New StructKoumoku("課税・非課税", LENGTH_KAZEIKBN)
        ShikyuKoumokuList(4) = New StructKoumoku("固定・変動", LENGTH_KOTEIHENDOUKBN)
        ShikyuKoumokuList(5) = New StructKoumoku("賃金集計", LENGTH_CHINGINSHUKEIKBN)
        ShikyuKoumokuList(6) = New StructKoumoku("報酬集計", LENGTH_HOUSHUSHUKEIKBN)
        ShikyuKoumokuList(7) = New StructKoumoku("残業・不就労", LENGTH_ZANGYOUFUSHUROUKBN)
        ShikyuKoumokuList(8) = New StructKoumoku("残業単価", LENGTH_ZANGYOUTANKAKBN)
        ShikyuKoumokuList(9) = New StructKoumoku("欠勤・不就労単価", LENGTH_FUSHUROUTANKAKBN)
        ShikyuKoumokuList(10) = New StructKoumoku("端数", LENGTH_SHIKYUHASUSHORI)
        ShikyuKoumokuList(11) = New StructKoumoku("項目名タイトル印字", LENGTH_TITLEPRINTKBN)
        ShikyuKoumokuList(12) = New StructKoumoku("インプットシート出力", LENGTH_KOTEIGAKUHENDOUKBN)
        ShikyuKoumokuList(13) = New StructKoumoku("順序", 4)
        Me.ShikyuKoumokuList = ShikyuKoumokuList

        ' Same operand/operator alternation as the attendance formula list, but the name and
        ' operand columns use a literal 20-byte width.
        Dim ShikyuKeisanshikiList(9) As StructKoumoku
        ShikyuKeisanshikiList(0) = New StructKoumoku("支給項目名", 20)
        ShikyuKeisanshikiList(1) = New StructKoumoku("計算項目1", 20)
        ShikyuKeisanshikiList(2) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiList(3) = New StructKoumoku("計算項目2", 20)
        ShikyuKeisanshikiList(4) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiList(5) = New StructKoumoku("計算項目3", 20)
        ShikyuKeisanshikiList(6) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiList(7) = New StructKoumoku("計算項目4", 20)
        ShikyuKeisanshikiList(8) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiList(9) = New StructKoumoku("計算項目5", 20)

        Me.ShikyuKeisanshikiList = ShikyuKeisanshikiList

        ' Rate table layout: rank label, then lower and upper bound, then the fixed ＝ column at
        ' index 3, then operands 1 to 4 at even indexes 4 to 10 and operators at odd indexes 5 to
        ' 9. Indexes 1 and 2 share one combined header in SetShikyuKeisanHyoData.
        Dim ShikyuKeisanhyoList(10) As StructKoumoku
        ShikyuKeisanhyoList(0) = New StructKoumoku("ランク", LENGTH_RANKID)
        ShikyuKeisanhyoList(1) = New StructKoumoku("項目の範囲超", LENGTH_RANKKAGEN)
        ShikyuKeisanhyoList(2) = New StructKoumoku("項目の範囲以下", LENGTH_RANKJOGEN)
        ShikyuKeisanhyoList(3) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanhyoList(4) = New StructKoumoku("計算項目1", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanhyoList(5) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanhyoList(6) = New StructKoumoku("計算項目2", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanhyoList(7) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanhyoList(8) = New StructKoumoku("計算項目3", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanhyoList(9) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanhyoList(10) = New StructKoumoku("計算項目4", LENGTH_KEISANKOUMOKUID)

        Me.ShikyuKeisanhyoList = ShikyuKeisanhyoList

        ' Breakdown layout: breakdown label and name at 0 and 1, operands 1 to 5 at even indexes 2
        ' to 10 and operators at odd indexes 3 to 9. This is shifted one place from the formula
        ' lists because of the extra name column.
        Dim ShikyuKeisanshikiUchiwakeUchiwakeList(10) As StructKoumoku
        ShikyuKeisanshikiUchiwakeUchiwakeList(0) = New StructKoumoku("内訳項目", LENGTH_SHIKYUKOUMOKUNAME)
        ShikyuKeisanshikiUchiwakeUchiwakeList(1) = New StructKoumoku("内訳項目名", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanshikiUchiwakeUchiwakeList(2) = New StructKoumoku("計算項目1", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanshikiUchiwakeUchiwakeList(3) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiUchiwakeUchiwakeList(4) = New StructKoumoku("計算項目2", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanshikiUchiwakeUchiwakeList(5) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiUchiwakeUchiwakeList(6) = New StructKoumoku("計算項目3", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanshikiUchiwakeUchiwakeList(7) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiUchiwakeUchiwakeList(8) = New StructKoumoku("計算項目4", LENGTH_KEISANKOUMOKUID)
        ShikyuKeisanshikiUchiwakeUchiwakeList(9) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        ShikyuKeisanshikiUchiwakeUchiwakeList(10) = New StructKoumoku("計算項目5", LENGTH_KEISANKOUMOKUID)

        Me.ShikyuKeisanshikiUchiwakeList = ShikyuKeisanshikiUchiwakeUchiwakeList

        ' Deduction item listing with seven columns matching the Select Case in
        ' SetKojoKoumokuData; its widths reuse the attendance and payment constants.
        Dim KojoKoumokuList(6) As StructKoumoku
        KojoKoumokuList(0) = New StructKoumoku("控除項目", LENGTH_KINTAIKOUMOKU)
        KojoKoumokuList(1) = New StructKoumoku("控除項目名", LENGTH_KINTAIKOUMOKUNAME)
        KojoKoumokuList(2) = New StructKoumoku("固定・変動", LENGTH_KOTEIHENDOUKBN)
        KojoKoumokuList(3) = New StructKoumoku("端数", LENGTH_SHIKYUHASUSHORI)
        KojoKoumokuList(4) = New StructKoumoku("項目名タイトル印字", LENGTH_TITLEPRINTKBN)
        KojoKoumokuList(5) = New StructKoumoku("インプットシート出力", LENGTH_KOTEIGAKUHENDOUKBN)
        KojoKoumokuList(6) = New StructKoumoku("順序", 4)
        Me.KojoKoumokuList = KojoKoumokuList

        ' Deduction formula layout, identical in shape and widths to the attendance formula list.
        Dim KojoKeisanshikiList(9) As StructKoumoku
        KojoKeisanshikiList(0) = New StructKoumoku("控除項目名", LENGTH_KINTAIKOUMOKUNAME)
        KojoKeisanshikiList(1) = New StructKoumoku("計算項目1", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiList(2) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiList(3) = New StructKoumoku("計算項目2", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiList(4) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiList(5) = New StructKoumoku("計算項目3", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiList(6) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiList(7) = New StructKoumoku("計算項目4", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiList(8) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiList(9) = New StructKoumoku("計算項目5", LENGTH_KEISANKOUMOKUID)

        Me.KojoKeisanshikiList = KojoKeisanshikiList

        ' Deduction breakdown layout, the same shape as the payment breakdown list but with 8- and
        ' 10-byte widths in its first two columns.
        Dim KojoKeisanshikiUchiwakeList(10) As StructKoumoku
        KojoKeisanshikiUchiwakeList(0) = New StructKoumoku("内訳項目", LENGTH_KINTAIKOUMOKU)
        KojoKeisanshikiUchiwakeList(1) = New StructKoumoku("内訳項目名", LENGTH_KINTAIKOUMOKUNAME)
        KojoKeisanshikiUchiwakeList(2) = New StructKoumoku("計算項目1", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiUchiwakeList(3) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiUchiwakeList(4) = New StructKoumoku("計算項目2", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiUchiwakeList(5) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiUchiwakeList(6) = New StructKoumoku("計算項目3", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiUchiwakeList(7) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiUchiwakeList(8) = New StructKoumoku("計算項目4", LENGTH_KEISANKOUMOKUID)
        KojoKeisanshikiUchiwakeList(9) = New StructKoumoku("式", LENGTH_PARAMETERENZANSHIKBN)
        KojoKeisanshikiUchiwakeList(10) = New StructKoumoku("計算項目5", LENGTH_KEISANKOUMOKUID)

        Me.KojoKeisanshikiUchiwakeList = KojoKeisanshikiUchiwakeList

        ' Code-to-name table for attendance attributes. Keys must be unique within each list,
        ' because SetKoumokuZokusei adds them to a Hashtable, which throws on a duplicate key.
        ' Codes above 100 are numbered slots, which GetkeisanKoumoku also renders as a prefix plus
        ' the code minus 100.
        Dim KintaiZokuseiCodeList(24) As StructZokuseCode
        KintaiZokuseiCodeList(0) = New StructZokuseCode("001", "労働日数")
        KintaiZokuseiCodeList(1) = New StructZokuseCode("002", "平日普通")
        KintaiZokuseiCodeList(2) = New StructZokuseCode("003", "平日深夜")
        KintaiZokuseiCodeList(3) = New StructZokuseCode("004", "休日普通")
        KintaiZokuseiCodeList(4) = New StructZokuseCode("005", "休日深夜")
        KintaiZokuseiCodeList(5) = New StructZokuseCode("006", "45超残業")
        KintaiZokuseiCodeList(6) = New StructZokuseCode("007", "60超残業")
        KintaiZokuseiCodeList(7) = New StructZokuseCode("008", "欠勤")
        KintaiZokuseiCodeList(8) = New StructZokuseCode("009", "不就労")
        KintaiZokuseiCodeList(9) = New StructZokuseCode("010", "出勤日数")
        KintaiZokuseiCodeList(10) = New StructZokuseCode("011", "出勤時間")
        KintaiZokuseiCodeList(11) = New StructZokuseCode("101", "勤怠01")
        KintaiZokuseiCodeList(12) = New StructZokuseCode("102", "勤怠02")
        KintaiZokuseiCodeList(13) = New StructZokuseCode("103", "勤怠03")
        KintaiZokuseiCodeList(14) = New StructZokuseCode("104", "勤怠04")
        KintaiZokuseiCodeList(15) = New StructZokuseCode("105", "勤怠05")
        KintaiZokuseiCodeList(16) = New StructZokuseCode("106", "勤怠06")
        KintaiZokuseiCodeList(17) = New StructZokuseCode("107", "勤怠07")
        KintaiZokuseiCodeList(18) = New StructZokuseCode("108", "勤怠08")
        KintaiZokuseiCodeList(19) = New StructZokuseCode("109", "勤怠09")
        KintaiZokuseiCodeList(20) = New StructZokuseCode("110", "勤怠10")
        KintaiZokuseiCodeList(21) = New StructZokuseCode("111", "勤怠11")
        KintaiZokuseiCodeList(22) = New StructZokuseCode("112", "勤怠12")
        KintaiZokuseiCodeList(23) = New StructZokuseCode("113", "勤怠13")
        KintaiZokuseiCodeList(24) = New StructZokuseCode("114", "勤怠14")
        Me.KintaiZokuseiCodeList = KintaiZokuseiCodeList

        ' Payment attribute codes. Code 001 is also tested literally in SetShikyuKoumokuData to
        ' blank its fixed/variable column.
        Dim ShikyuZokuseiCodeList(29) As StructZokuseCode
        ShikyuZokuseiCodeList(0) = New StructZokuseCode("001", "基本給")
        ShikyuZokuseiCodeList(1) = New StructZokuseCode("002", "通勤費")
        ShikyuZokuseiCodeList(2) = New StructZokuseCode("003", "振替手当")
        ShikyuZokuseiCodeList(3) = New StructZokuseCode("101", "支給01")
        ShikyuZokuseiCodeList(4) = New StructZokuseCode("102", "支給02")
        ShikyuZokuseiCodeList(5) = New StructZokuseCode("103", "支給03")
        ShikyuZokuseiCodeList(6) = New StructZokuseCode("104", "支給04")
        ShikyuZokuseiCodeList(7) = New StructZokuseCode("105", "支給05")
        ShikyuZokuseiCodeList(8) = New StructZokuseCode("106", "支給06")
        ShikyuZokuseiCodeList(9) = New StructZokuseCode("107", "支給07")
        ShikyuZokuseiCodeList(10) = New StructZokuseCode("108", "支給08")
        ShikyuZokuseiCodeList(11) = New StructZokuseCode("109", "支給09")
        ShikyuZokuseiCodeList(12) = New StructZokuseCode("110", "支給10")
        ShikyuZokuseiCodeList(13) = New StructZokuseCode("111", "支給11")
        ShikyuZokuseiCodeList(14) = New StructZokuseCode("112", "支給12")
        ShikyuZokuseiCodeList(15) = New StructZokuseCode("113", "支給13")
        ShikyuZokuseiCodeList(16) = New StructZokuseCode("114", "支給14")
        ShikyuZokuseiCodeList(17) = New StructZokuseCode("115", "支給15")
        ShikyuZokuseiCodeList(18) = New StructZokuseCode("116", "支給16")
        ShikyuZokuseiCodeList(19) = New StructZokuseCode("117", "支給17")
        ShikyuZokuseiCodeList(20) = New StructZokuseCode("118", "支給18")
        ShikyuZokuseiCodeList(21) = New StructZokuseCode("119", "支給19")
        ShikyuZokuseiCodeList(22) = New StructZokuseCode("120", "支給20")
        ShikyuZokuseiCodeList(23) = New StructZokuseCode("121", "支給21")
        ShikyuZokuseiCodeList(24) = New StructZokuseCode("122", "支給22")
        ShikyuZokuseiCodeList(25) = New StructZokuseCode("123", "支給23")
        ShikyuZokuseiCodeList(26) = New StructZokuseCode("124", "支給24")
        ShikyuZokuseiCodeList(27) = New StructZokuseCode("125", "支給25")
        ShikyuZokuseiCodeList(28) = New StructZokuseCode("126", "支給26")
        ShikyuZokuseiCodeList(29) = New StructZokuseCode("127", "支給27")
        Me.ShikyuZokuseiCodeList = ShikyuZokuseiCodeList

        ' Deduction attribute codes, looked up when an item's KoumokuKbn is 4.
        Dim KojoZokuseiCodeList(29) As StructZokuseCode
        KojoZokuseiCodeList(0) = New StructZokuseCode("001", "健康保険")
        KojoZokuseiCodeList(1) = New StructZokuseCode("002", "介護保険")
        KojoZokuseiCodeList(2) = New StructZokuseCode("003", "厚生年金")
        KojoZokuseiCodeList(3) = New StructZokuseCode("004", "年金基金")
        KojoZokuseiCodeList(4) = New StructZokuseCode("005", "社保調整")
        KojoZokuseiCodeList(5) = New StructZokuseCode("006", "雇用保険")
        KojoZokuseiCodeList(6) = New StructZokuseCode("007", "所得税")
        KojoZokuseiCodeList(7) = New StructZokuseCode("008", "住民税")
        KojoZokuseiCodeList(8) = New StructZokuseCode("101", "控除01")
        KojoZokuseiCodeList(9) = New StructZokuseCode("102", "控除02")
        KojoZokuseiCodeList(10) = New StructZokuseCode("103", "控除03")
        KojoZokuseiCodeList(11) = New StructZokuseCode("104", "控除04")
        KojoZokuseiCodeList(12) = New StructZokuseCode("105", "控除05")
        KojoZokuseiCodeList(13) = New StructZokuseCode("106", "控除06")
        KojoZokuseiCodeList(14) = New StructZokuseCode("107", "控除07")
        KojoZokuseiCodeList(15) = New StructZokuseCode("108", "控除08")
        KojoZokuseiCodeList(16) = New StructZokuseCode("109", "控除09")
        KojoZokuseiCodeList(17) = New StructZokuseCode("110", "控除10")
        KojoZokuseiCodeList(18) = New StructZokuseCode("111", "控除11")
        KojoZokuseiCodeList(19) = New StructZokuseCode("112", "控除12")
        KojoZokuseiCodeList(20) = New StructZokuseCode("113", "控除13")
        KojoZokuseiCodeList(21) = New StructZokuseCode("114", "控除14")
        KojoZokuseiCodeList(22) = New StructZokuseCode("115", "控除15")
        KojoZokuseiCodeList(23) = New StructZokuseCode("116", "控除16")
        KojoZokuseiCodeList(24) = New StructZokuseCode("117", "控除17")
        KojoZokuseiCodeList(25) = New StructZokuseCode("118", "控除18")
        KojoZokuseiCodeList(26) = New StructZokuseCode("119", "控除19")
        KojoZokuseiCodeList(27) = New StructZokuseCode("120", "控除20")
        KojoZokuseiCodeList(28) = New StructZokuseCode("121", "控除21")
        KojoZokuseiCodeList(29) = New StructZokuseCode("122", "控除22")
        Me.KojoZokuseiCodeList = KojoZokuseiCodeList

    End Sub

#Region "帳票出力情報"

#Region "Methods"

#Region "OutputEdit"

    ''' <summary>
    ''' データを帳票ブラウザクラスに登録
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="info"></param>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' Each Merge copies one named table from the caller's data set into m_PrintData, so the
        ' section writers can find it by the same name constant. Every writer reads its table's
        ' Rows, so all nine tables have to be present in info.Data.
        m_PrintData.Merge(info.Data.Tables(KINTAIINFOTBL))
        m_PrintData.Merge(info.Data.Tables(KINTAIKEISANTBL))

        m_PrintData.Merge(info.Data.Tables(SHIKYUINFOTBL))
        m_PrintData.Merge(info.Data.Tables(SHIKYUKEISANTBL))
        m_PrintData.Merge(info.Data.Tables(SHIKYUKEISANHYOTBL))
        m_PrintData.Merge(info.Data.Tables(SHIKYUKEISANUCHIWAKETBL))

        m_PrintData.Merge(info.Data.Tables(KOJOINFOTBL))
        m_PrintData.Merge(info.Data.Tables(KOJOKEISANTBL))
        m_PrintData.Merge(info.Data.Tables(KOJOKEISANUCHIWAKETBL))

        ' Must run before the section writers, because GetKoumokuName indexes the Hashtables built
        ' here.
        SetKoumokuZokusei()

        ' isFormOpened records whether a form is open, so the Finally block closes it only when an
        ' exception left it open. The normal path closes the form and clears the flag itself, so
        ' FormClose is not called twice.
        Dim isFormOpened As Boolean
        Try
            isFormOpened = False
            ' Opens the NkyKeisan format with the DATA, LABEL and WAKU layers; ChangePage repeats
            ' this same pair for every later page.
            Report.FormOpen(NKYKEISANEDIT, True)
            Report.LayerSet("DATA,LABEL,WAKU")
            isFormOpened = True

            '帳票タイトル出力
            Report.Text(KOMONSAKINAME, UserContext.Komonsaki.Name)
            ' The header date uses the era pattern with both flags set. Era year 1 therefore
            ' prints as 元, and month and day are space-padded to two characters.
            Report.Text(OUTPUTDATE, ToStringWithJpnCalendar(Now, dateFormatList(2), True, True))
            ' pageCount starts at 1; ChangePage increments it before printing each later page
            ' number.
            Report.Text(PAGE, pageCount)


            ' The sections print in this fixed order as one continuous stream of pages. They share
            ' OutputLine, so each writer continues where the previous one stopped, and a two-line
            ' gap follows any section that had rows.
            SetKintaiKoumokuData(Report)

            SetKintaiKeisanData(Report)

            SetShikyuKoumokuData(Report)

            SetShikyuKeisanData(Report)
            SetShikyuKeisanHyoData(Report)
            SetShikyuKeisanUchiwakeData(Report)

            SetKojoKoumokuData(Report)

            SetKojoKeisanData(Report)
            SetKojoKeisanUchiwakeData(Report)

            If isFormOpened Then
                isFormOpened = False
                Report.FormClose()
            End If
        Finally
            If isFormOpened Then
                Report.FormClose()
            End If
        End Try

        ' Runs only when no exception leaves the Try block. OutputLine and pageCount are not reset
        ' here, so a second call on the same instance continues from the previous counts.
        m_PrintData.Dispose()

    End Sub

#End Region

#Region "SetKintaiKoumokuData"

    ''' <summary>
    ''' 勤怠項目情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>勤怠項目情報帳票出力
    ''' </remarks>
    Private Function SetKintaiKoumokuData(ByVal Report As EngineBase) As Boolean
        '勤怠項目のタイトル作成
        MidashiTitle = TITLE1

        ' The local KoumokuTitle builder shadows the field of the same name, so the finished
        ' header is stored through Me.KoumokuTitle. The other writers follow the same pattern.
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 4
            ' Each caption is padded to its column width and followed by the 4-space separator, so
            ' header and data columns line up. For example, 勤怠項目 is 8 Shift_JIS bytes in an 8-byte
            ' column and gets no padding, while 項目名タイトル印字 is 18 bytes in a 20-byte column and gets
            ' 2 spaces.
            KoumokuTitle.Append(AddSpaceRight(KintaiKoumokuList(i).TitleName, KintaiKoumokuList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString

        ' Item sections print the banner and header before any rows. MidashiSubTitle is empty at
        ' this point, so OutputTitleLine reserves only three lines at the bottom of the page.
        OutputTitleLine(Report)

        ' Rows print in the order the table holds them. An empty table still prints the banner and
        ' header but adds no gap below them.
        For Each row As DataRow In m_PrintData.Tables(KINTAIINFOTBL).Rows

            OutputLineIncriment(Report)

            Dim KintaiInfo As StringBuilder = New StringBuilder

            For i As Integer = 0 To 4
                Select Case i
                    Case 0
                        ' KoumokuKbn and KoumokuZokuseiCode select a display name from the
                        ' attribute tables. For example, KoumokuKbn 1 with code 008 gives 欠勤; an
                        ' unknown pair gives an empty column that is still padded to 8 bytes.
                        Dim KoumokuKbn As String = GetKoumokuName(NullReplace.NStr(row.Item("KoumokuKbn")), NullReplace.NStr(row.Item("KoumokuZokuseiCode")))
                        KintaiInfo.Append(AddSpaceRight(KoumokuKbn, KintaiKoumokuList(i).Length))
                    Case 1
                        Dim KoumokuName As String = NullReplace.NStr(row.Item("KoumokuName"))
                        KintaiInfo.Append(AddSpaceRight(KoumokuName, KintaiKoumokuList(i).Length))
                    Case 2
                        Dim KintaiInputKbn As String = NullReplace.NStr(row.Item("KintaiInputKbn"))
                        Dim KintaiInput As String
                        ' Input unit codes: 1 is day-based and 2 is hour-based. Code 0 and any
                        ' other value leave the column blank.
                        Select Case KintaiInputKbn
                            Case "0"
                                KintaiInput = ""
                            Case ACTIONKBN_1
                                KintaiInput = "日単位"
                            Case ACTIONKBN_2
                                KintaiInput = "時間単位"
                            Case Else
                                KintaiInput = String.Empty
                        End Select

                        KintaiInfo.Append(AddSpaceRight(KintaiInput, KintaiKoumokuList(i).Length))
                    Case 3
                        Dim KagenKbn As String = NullReplace.NStr(row.Item("KagenKbn"))
                        Dim Kagen As String
                        ' Add/subtract flag: 0 prints －, 1 prints ＋, and anything else prints
                        ' blank.
                        Select Case KagenKbn
                            Case "0"
                                Kagen = "－"
                            Case ACTIONKBN_1
                                Kagen = "＋"
                            Case Else
                                Kagen = String.Empty
                        End Select

                        KintaiInfo.Append(AddSpaceRight(Kagen, KintaiKoumokuList(i).Length))

                    Case 4
                        Dim TitlePrintKbn As String = NullReplace.NStr(row.Item("TitlePrintKbn"))
                        Dim TitlePrint As String

                        ' Title printing codes 0, 1 and 2 map to never, always, and only when a
                        ' value exists; any other code prints blank.
                        Select Case TitlePrintKbn
                            Case "0"
                                TitlePrint = "印字しない"
                            Case ACTIONKBN_1
                                TitlePrint = "印字する"
                            Case ACTIONKBN_2
                                TitlePrint = "値があれば印字する"
                            Case Else
                                TitlePrint = String.Empty
                        End Select
                        KintaiInfo.Append(AddSpaceRight(TitlePrint, KintaiKoumokuList(i).Length))
                End Select
                '項目区切り用空白セット
                KintaiInfo.Append(SEPALATER)
            Next

            ' Writes the assembled line into the field for the current line; for example,
            ' OutputLine 7 writes CalcData-07. The line is the five padded widths of 8, 10, 8, 4
            ' and 20 bytes plus five 4-space separators, 70 bytes in all.
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), KintaiInfo.ToString)
        Next
        ' Clears the shared headings so the next section starts from its own; MidashiSubTitle2 is
        ' not cleared.
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        ' Two blank lines are left below a section only when it printed rows, so an empty section
        ' adds no gap after its header.
        If m_PrintData.Tables(KINTAIINFOTBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If
    End Function

#End Region

#Region "SetKintaiKeisanData"

    ''' <summary>
    ''' 勤怠計算式情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>勤怠計算式情報帳票出力
    ''' </remarks>
    Private Function SetKintaiKeisanData(ByVal Report As EngineBase) As Boolean

        '改行判断用項目
        Dim Koyou_1 As String = String.Empty
        ' Koyou_1 holds the previous row's employment-type ID and Koyou_2 the current one.
        ' cntKoyou counts the groups, so OutputSubTitleLine can place the first group differently
        ' from later ones.
        Dim Koyou_2 As String = String.Empty
        Dim cntKoyou As Integer = 0

        '勤怠計算式のタイトル作成
        MidashiTitle = TITLE1
        ' Formula sections set the banner but do not print it here. The first group's sub-heading
        ' prints instead, and the banner appears only when a page change calls OutputTitleLine.
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 9
            KoumokuTitle.Append(AddSpaceRight(KintaiKeisanshikiList(i).TitleName, KintaiKeisanshikiList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString
        For Each row As DataRow In m_PrintData.Tables(KINTAIKEISANTBL).Rows

            ' Grouping compares each row only with the row before it, so the rows need to arrive
            ' sorted by KoyouKbnID or a sub-heading repeats. The first row always opens a group
            ' unless its KoyouKbnID reads as empty.
            Koyou_1 = Koyou_2
            Koyou_2 = NullReplace.NStr(row.Item("KoyouKbnID"))

            If (Not Koyou_2.Equals(Koyou_1)) Then
                ' MidashiSubTitle carries the ■ section label and is used for the first group and
                ' after a page change. MidashiSubTitle2 replaces that label with blanks and is
                ' used for later groups on the same page.
                Me.MidashiSubTitle2 = "　　　　　　　　　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                Me.MidashiSubTitle = "■勤怠計算式情報　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                cntKoyou += 1
                ' The first group moves down one line; later groups move down three, leaving two
                ' blank lines after the previous group's rows.
                OutputSubTitleLine(Report, cntKoyou)
            End If
            OutputLineIncriment(Report)

            Dim KintaiKeisanInfo As StringBuilder = New StringBuilder
            ' Ope holds the padded operator read before the current operand. It is written only
            ' when the next operand turns out to be non-empty, so a printed formula never ends
            ' with an operator.
            Dim Ope As String = String.Empty
            For i As Integer = 0 To 9
                Select Case i
                    Case 0
                        Dim Koumoku As String = NullReplace.NStr(row.Item("KoumokuName"))

                        KintaiKeisanInfo.Append(AddSpaceRight(Koumoku, KintaiKeisanshikiList(i).Length))
                        '項目区切り用空白セット
                        KintaiKeisanInfo.Append(SEPALATER)
                    Case 1, 3, 5, 7, 9
                        ' Int(i / 2) + 1 maps columns 1, 3, 5, 7 and 9 to operand numbers 1 to 5.
                        ' For example, i = 5 gives Int(2.5) + 1 = 3, which reads ParameterKbn3 and
                        ' its sibling columns.
                        Dim n As String = NullReplace.NStr(Int(i / 2) + 1)

                        'ここでパラメータ区分が「1」(項目)の場合は名前、他は金額をセットする
                        Dim ParameterKeisanKoumoku As String = GetkeisanKoumoku( _
                                                NullReplace.NStr(row.Item("ParameterKbn" & n)), _
                                                EditTankaMoney(NullReplace.NStr(row.Item("ParameterKoteichi" & n))), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuKbn" & n)), _
                                                NullReplace.NInt(row.Item("ParameterKoumokuID" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuName" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode" & n)))

                        '無設定の場合は計算欄はスルー
                        If ParameterKeisanKoumoku.Equals(String.Empty) Then
                            ' The first empty operand ends the row: later operands and operators
                            ' are not read even if they are set. An operand is empty only when its
                            ' kind is not 1 and its fixed value is empty, because item references
                            ' always carry a padded prefix.
                            Exit For
                        End If

                        ' Ope is still empty for operand 1, so only operands 2 to 5 are preceded
                        ' by an operator.
                        KintaiKeisanInfo.Append(Ope)
                        '項目区切り用空白セット
                        KintaiKeisanInfo.Append(AddSpaceRight(ParameterKeisanKoumoku, KintaiKeisanshikiList(i).Length))
                        KintaiKeisanInfo.Append(SEPALATER)
                    Case 2, 4, 6, 8
                        Dim Enzanshi As String
                        ' Operator columns 2, 4, 6 and 8 map to numbers 2 to 5, so
                        ' ParameterEnzanshiKbnN is the operator placed before operand N. For
                        ' example, i = 2 reads ParameterEnzanshiKbn2.
                        Dim m As String = NullReplace.NStr(Int(i / 2) + 1)

                        Dim EnzanshiKbn As String = NullReplace.NStr(row.Item("ParameterEnzanshiKbn" & m))
                        ' Operator codes: 1 is ＋, 2 is －, 3 is × and 4 is ÷; any other code gives
                        ' a blank 2-byte column.
                        Select Case EnzanshiKbn
                            Case ACTIONKBN_1
                                Enzanshi = "＋"
                            Case ACTIONKBN_2
                                Enzanshi = "－"
                            Case ACTIONKBN_3
                                Enzanshi = "×"
                            Case "4"
                                Enzanshi = "÷"
                            Case Else
                                Enzanshi = String.Empty
                        End Select
                        ' The operator is kept together with its separator instead of being
                        ' appended now, deferring it until the next operand is known to exist.
                        Ope = AddSpaceRight(Enzanshi, KintaiKeisanshikiList(i).Length) & SEPALATER
                End Select
            Next
            ' The printed line has a variable length and stops after the last non-empty operand.
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), KintaiKeisanInfo.ToString)
        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(KINTAIKEISANTBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If
    End Function

#End Region

#Region "SetShikyuKoumokuData"

    ''' <summary>
    ''' 支給項目情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>支給項目情報帳票出力
    ''' </remarks>
    Private Function SetShikyuKoumokuData(ByVal Report As EngineBase) As Boolean
        '支給項目のタイトル作成
        MidashiTitle = TITLE2
        ' Payment item banner and header, printed through the same item-section flow as the
        ' attendance items.
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 13
            KoumokuTitle.Append(AddSpaceRight(ShikyuKoumokuList(i).TitleName, ShikyuKoumokuList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString

        OutputTitleLine(Report)

        For Each row As DataRow In m_PrintData.Tables(SHIKYUINFOTBL).Rows

            OutputLineIncriment(Report)
            Dim ShikyuInfo As StringBuilder = New StringBuilder

            ' Each index from 0 to 13 produces one padded column in ShikyuKoumokuList order; the
            ' separator after each column is appended once, below the Select Case.
            For i As Integer = 0 To 13
                Select Case i
                    Case 0
                        Dim KoumokuKbn As String = GetKoumokuName(NullReplace.NStr(row.Item("KoumokuKbn")), NullReplace.NStr(row.Item("KoumokuZokuseiCode")))
                        ShikyuInfo.Append(AddSpaceRight(KoumokuKbn, ShikyuKoumokuList(i).Length))
                    Case 1
                        Dim KoumokuName As String = NullReplace.NStr(row.Item("KoumokuName"))
                        ShikyuInfo.Append(AddSpaceRight(KoumokuName, ShikyuKoumokuList(i).Length))
                    Case 2
                        Dim KagenKbn As String = NullReplace.NStr(row.Item("KagenKbn"))
                        Dim Kagen As String
                        Select Case KagenKbn
                            Case "0"
                                Kagen = "－"
                            Case ACTIONKBN_1
                                Kagen = "＋"
                            Case Else
                                Kagen = String.Empty
                        End Select
                        ShikyuInfo.Append(AddSpaceRight(Kagen, ShikyuKoumokuList(i).Length))
                    Case 3
                        ' KazeiKbn is read as a Boolean: true prints 課税 and false prints 非課税, so
                        ' this column is never blank.
                        Dim KazeiKbn As Boolean = NullReplace.NBool(row.Item("KazeiKbn"))
                        Dim Kazei As String
                        If KazeiKbn Then
                            Kazei = "課税"
                        Else
                            Kazei = "非課税"
                        End If
                        ShikyuInfo.Append(AddSpaceRight(Kazei, ShikyuKoumokuList(i).Length))
                    Case 4
                        Dim KoteiHendouKbn As String
                        Dim HendouKbn As String

                        ' Attribute code 001 (基本給 in ShikyuZokuseiCodeList) always shows a blank
                        ' fixed/variable column, whatever KoteiHendouKbn holds. Only the code
                        ' string is compared, not KoumokuKbn.
                        If NullReplace.NStr(row.Item("KoumokuZokuseiCode")) = "001" Then
                            HendouKbn = String.Empty
                        Else
                            KoteiHendouKbn = NullReplace.NStr(row.Item("KoteiHendouKbn"))
                            Select Case KoteiHendouKbn
                                Case "0"
                                    HendouKbn = "固定"
                                Case ACTIONKBN_1
                                    HendouKbn = "変動"
                                Case Else
                                    HendouKbn = String.Empty
                            End Select
                        End If

                        ShikyuInfo.Append(AddSpaceRight(HendouKbn, ShikyuKoumokuList(i).Length))
                    Case 5
                        Dim ChinginShukeiKbn As String = NullReplace.NStr(row.Item("ChinginShukeiKbn"))
                        Dim ChinginShukei As String
                        ' Wage totaling: 0 prints しない and 1 prints する; other codes print blank.
                        Select Case ChinginShukeiKbn
                            Case "0"
                                ChinginShukei = "しない"
                            Case ACTIONKBN_1
                                ChinginShukei = "する"
                            Case Else
                                ChinginShukei = String.Empty
                        End Select
                        ShikyuInfo.Append(AddSpaceRight(ChinginShukei, ShikyuKoumokuList(i).Length))
                    Case 6
                        Dim HoushuShukeiKbn As String = NullReplace.NStr(row.Item("HoushuShukeiKbn"))
                        Dim HoushuShukei As String
                        ' Remuneration totaling: 0 prints 含めない, 1 prints 報酬 and 2 prints 現物; other
                        ' codes print blank.
                        Select Case HoushuShukeiKbn
                            Case "0"
                                HoushuShukei = "含めない"
                            Case ACTIONKBN_1
                                HoushuShukei = "報酬"
                            Case ACTIONKBN_2
                                HoushuShukei = "現物"
                            Case Else
                                HoushuShukei = String.Empty
                        End Select
                        ShikyuInfo.Append(AddSpaceRight(HoushuShukei, ShikyuKoumokuList(i).Length))
                    Case 7
                        Dim ZangyoFushurouKbn As String = NullReplace.NStr(row.Item("ZangyouFushurouKbn"))
                        Dim ZangyouFushurou As String
                        ' Overtime/absence class: 1 marks an overtime item and 2 an absence item;
                        ' 0 and other codes print blank.
                        Select Case ZangyoFushurouKbn
                            Case "0"
                                ZangyouFushurou = ""
                            Case ACTIONKBN_1
                                ZangyouFushurou = "残業項目"
                            Case ACTIONKBN_2
                                ZangyouFushurou = "欠勤・不就労項目"
                            Case Else
                                ZangyouFushurou = String.Empty
                        End Select
                        ShikyuInfo.Append(AddSpaceRight(ZangyouFushurou, ShikyuKoumokuList(i).Length))
                    Case 8
                        ' Both unit-price flags are Booleans that print 含める or 含めない, so these
                        ' columns are never blank.
                        Dim ZangyoTankaKbn As Boolean = NullReplace.NBool(row.Item("ZangyouTankaKbn"))
                        Dim ZangyoTanka As String
                        If ZangyoTankaKbn Then
                            ZangyoTanka = "含める"
                        Else
                            ZangyoTanka = "含めない"
                        End If
                        ShikyuInfo.Append(AddSpaceRight(ZangyoTanka, ShikyuKoumokuList(i).Length))
                    Case 9
                        Dim FushurouTankaKbn As Boolean = NullReplace.NBool(row.Item("FushurouTankaKbn"))
                        Dim FushurouTanka As String
                        If FushurouTankaKbn Then
                            FushurouTanka = "含める"
                        Else
                            FushurouTanka = "含めない"
                        End If
                        ShikyuInfo.Append(AddSpaceRight(FushurouTanka, ShikyuKoumokuList(i).Length))
                    Case 10
                        Dim ShikyuHasuShori As String = NullReplace.NStr(row.Item("ShikyuHasuShori"))
                        Dim Hasushori As String
                        ' Rounding codes 0 to 3 print 四捨五入, 切り捨て, 切り上げ and 規定; the deduction
                        ' listing uses the same mapping.
                        Select Case ShikyuHasuShori
                            Case "0"
                                Hasushori = "四捨五入"
                            Case ACTIONKBN_1
                                Hasushori = "切り捨て"
                            Case ACTIONKBN_2
                                Hasushori = "切り上げ"
                            Case ACTIONKBN_3
                                Hasushori = "規定"
                            Case Else
                                Hasushori = String.Empty
                        End Select
                        ShikyuInfo.Append(AddSpaceRight(Hasushori, ShikyuKoumokuList(i).Length))
                    Case 11
                        Dim KingakuPrintKbn As String = NullReplace.NStr(row.Item("TitlePrintKbn"))
                        Dim TitlePrint As String
                        ' Unlike the attendance listing, code 2 here reads 金額があれば印字する.
                        Select Case KingakuPrintKbn
                            Case "0"
                                TitlePrint = "印字しない"
                            Case ACTIONKBN_1
                                TitlePrint = "印字する"
                            Case ACTIONKBN_2
                                TitlePrint = "金額があれば印字する"
                            Case Else
                                TitlePrint = String.Empty
                        End Select
                        ShikyuInfo.Append(AddSpaceRight(TitlePrint, ShikyuKoumokuList(i).Length))
                    Case 12
                        Dim KoteigakuHendouKbn As String = NullReplace.NStr(row.Item("KoteigakuHendouKbn"))
                        Dim KoteigakuHendou As String
                        Select Case KoteigakuHendouKbn
                            Case "0"
                                KoteigakuHendou = "しない"
                            Case ACTIONKBN_1
                                KoteigakuHendou = "する"
                            Case Else
                                KoteigakuHendou = String.Empty
                        End Select
                        ShikyuInfo.Append(AddSpaceRight(KoteigakuHendou, ShikyuKoumokuList(i).Length))
                    Case 13
                        Dim HyojiJunjo As String = NullReplace.NStr(row.Item("HyojiJunjo"))
                        ' Display order is right-aligned in 4 bytes; for example, 12 becomes two
                        ' spaces followed by 12.
                        ShikyuInfo.Append(AddSpaceLeft(HyojiJunjo, ShikyuKoumokuList(i).Length))
                End Select
                '項目区切り用空白セット
                ShikyuInfo.Append(SEPALATER)
            Next

            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), ShikyuInfo.ToString)

        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(SHIKYUINFOTBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If
    End Function

#End Region

#Region "SetShikyuKeisanData"

    ''' <summary>
    ''' 支給計算式情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>支給計算式情報帳票出力
    ''' </remarks>
    Private Function SetShikyuKeisanData(ByVal Report As EngineBase) As Boolean

        '改行判断用項目
        Dim Koyou_1 As String = String.Empty
        Dim Koyou_2 As String = String.Empty
        Dim cntKoyou As Integer = 0

        '支給計算式のタイトル作成
        MidashiTitle = TITLE2
        ' Same flow as SetKintaiKeisanData; only the table, the 20-byte widths and the ■ label
        ' differ. A change to the operand or operator mapping has to be repeated in each formula
        ' writer.
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 9
            KoumokuTitle.Append(AddSpaceRight(ShikyuKeisanshikiList(i).TitleName, ShikyuKeisanshikiList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString
        For Each row As DataRow In m_PrintData.Tables(SHIKYUKEISANTBL).Rows

            Koyou_1 = Koyou_2
            Koyou_2 = NullReplace.NStr(row.Item("KoyouKbnID"))

            If (Not Koyou_2.Equals(Koyou_1)) Then
                Me.MidashiSubTitle2 = "　　　　　　　　　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                Me.MidashiSubTitle = "■支給計算式情報　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                cntKoyou += 1
                OutputSubTitleLine(Report, cntKoyou)
            End If

            OutputLineIncriment(Report)

            Dim ProceedsKeisanInfo As StringBuilder = New StringBuilder
            Dim Ope As String = String.Empty
            For i As Integer = 0 To 9
                Select Case i
                    Case 0
                        Dim Koumoku As String = NullReplace.NStr(row.Item("KoumokuName"))
                        ProceedsKeisanInfo.Append(AddSpaceRight(Koumoku, ShikyuKeisanshikiList(i).Length))
                        '項目区切り用空白セット
                        ProceedsKeisanInfo.Append(SEPALATER)

                    Case 1, 3, 5, 7, 9

                        Dim n As String = NullReplace.NStr(Int(i / 2) + 1)
                        'ここでパラメータ区分が「1」(項目)の場合は名前、他は金額をセットする
                        Dim ParameterKeisanKoumoku As String = GetkeisanKoumoku( _
                                                NullReplace.NStr(row.Item("ParameterKbn" & n)), _
                                                EditTankaMoney(NullReplace.NStr(row.Item("ParameterKoteichi" & n))), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuKbn" & n)), _
                                                NullReplace.NInt(row.Item("ParameterKoumokuID" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuName" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode" & n)))
                        '無設定の場合は計算欄はスルー
                        If ParameterKeisanKoumoku.Equals(String.Empty) Then
                            Exit For
                        End If

                        ProceedsKeisanInfo.Append(Ope)
                        '項目区切り用空白セット
                        ProceedsKeisanInfo.Append(AddSpaceRight(ParameterKeisanKoumoku, ShikyuKeisanshikiList(i).Length))
                        ProceedsKeisanInfo.Append(SEPALATER)

                    Case 2, 4, 6, 8
                        Dim Enzanshi As String
                        Dim n As String = NullReplace.NStr(Int(i / 2) + 1)

                        Dim EnzanshiKbn As String = NullReplace.NStr(row.Item("ParameterEnzanshiKbn" & n))
                        Select Case EnzanshiKbn
                            Case ACTIONKBN_1
                                Enzanshi = "＋"
                            Case ACTIONKBN_2
                                Enzanshi = "－"
                            Case ACTIONKBN_3
                                Enzanshi = "×"
                            Case "4"
                                Enzanshi = "÷"
                            Case Else
                                Enzanshi = String.Empty
                        End Select
                        Ope = AddSpaceRight(Enzanshi, ShikyuKeisanshikiList(i).Length) & SEPALATER
                End Select
            Next
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), ProceedsKeisanInfo.ToString)
        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(SHIKYUKEISANTBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If

    End Function

#End Region

#Region "SetShikyuKeisanHyoData"

    ''' <summary>
    ''' 支給計算表情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>支給計算表情報帳票出力
    ''' </remarks>
    Private Function SetShikyuKeisanHyoData(ByVal Report As EngineBase) As Boolean

        '改行判断用項目
        Dim Koyou_1 As String = String.Empty
        Dim Koyou_2 As String = String.Empty
        ' Koumoku_1 and Koumoku_2 track the previous and current KoumokuID, so a new sub-heading
        ' starts when either the employment type or the payment item changes. RankHanbetsu numbers
        ' the rows within each such group.
        Dim Koumoku_1 As String = String.Empty
        Dim Koumoku_2 As String = String.Empty
        Dim cntKoyou As Integer = 0
        Dim RankHanbetsu As Integer = 0

        '支給計算表のタイトル作成
        'Sub Midashi
        MidashiTitle = TITLE2
        'Sub Koumoku
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        ' Columns 1 and 2 share one 22-byte header, 項目の範囲（超～以下）, so index 2 contributes nothing to
        ' the header line.
        For i As Integer = 0 To 10
            If (i = 1) Then
                KoumokuTitle.Append(AddSpaceRight("項目の範囲（超～以下）", 22))
                '項目区切り用空白セット
                KoumokuTitle.Append(SEPALATER)
            ElseIf i = 2 Then
            Else
                KoumokuTitle.Append(AddSpaceRight(ShikyuKeisanhyoList(i).TitleName, ShikyuKeisanhyoList(i).Length))
                '項目区切り用空白セット
                KoumokuTitle.Append(SEPALATER)
            End If
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString

        ' Hantei keeps the text of the base item shown in the current group's sub-heading.
        Dim Hantei As String
        For Each row As DataRow In m_PrintData.Tables(SHIKYUKEISANHYOTBL).Rows

            Koyou_1 = Koyou_2
            Koumoku_1 = Koumoku_2
            Koyou_2 = NullReplace.NStr(row.Item("KoyouKbnID"))
            Koumoku_2 = NullReplace.NStr(row.Item("KoumokuID"))

            ' Rows must be ordered by employment type and then by item, because only adjacent rows
            ' are compared.
            If (Not Koyou_2.Equals(Koyou_1)) OrElse (Not Koumoku_2.Equals(Koumoku_1)) Then
                ' Padding the parts keeps the sub-heading fields aligned: the employment type to
                ' 10 bytes, the item label to 8, and the label plus the item name to 18.
                Dim Koyou As String = AddSpaceRight(NullReplace.NStr(row.Item("koyouKbnName")), LENGTH_KINTAIKOUMOKUNAME)
                Dim KoumokuKbn As String = AddSpaceRight(GetKoumokuName(NullReplace.NStr(row.Item("KoumokuKbn")), NullReplace.NStr(row.Item("KoumokuZokuseiCode"))), LENGTH_KINTAIKOUMOKU)
                Dim KiseiKoumoku As String = AddSpaceRight(KoumokuKbn & NullReplace.NStr(row.Item("KoumokuName")), 18)

                ' The base item comes from operand 1 of the group's first row. When it is a fixed
                ' value, it is formatted with EditMoney and shows no decimals.
                Hantei = GetkeisanKoumoku(NullReplace.NStr(row.Item("ParameterKbn1")), _
                                                    EditMoney(NullReplace.NStr(row.Item("ParameterKoteichi1"))), _
                                                    NullReplace.NStr(row.Item("ParameterKoumokuKbn1")), _
                                                    NullReplace.NInt(row.Item("ParameterKoumokuID1")), _
                                                    NullReplace.NStr(row.Item("ParameterKoumokuName1")), _
                                                    NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode1")))

                MidashiSubTitle2 = "　　　　　　　　　　　　雇用区分＝" & Koyou & "　　　　支給項目＝" & KiseiKoumoku & "　　　　基礎となる項目＝" & Hantei
                MidashiSubTitle = "■支給計算表情報　　　　雇用区分＝" & Koyou & "　　　　支給項目＝" & KiseiKoumoku & "　　　　基礎となる項目＝" & Hantei

                cntKoyou += 1
                ' Rank numbering restarts at 1 for each group.
                RankHanbetsu = 1
                OutputSubTitleLine(Report, cntKoyou)
            End If
            OutputLineIncriment(Report)

            Dim Ope As String = String.Empty
            Dim ShikyuHyoInfo As StringBuilder = New StringBuilder
            For i As Integer = 0 To 10
                Select Case i
                    Case 0
                        ' RankHanbetsu 3 prints ランク03; numbers above 99 print in full, because
                        ' PadLeft only pads.
                        Dim RankHantei As String = "ランク" & NullReplace.NStr(RankHanbetsu).PadLeft(2, "0")
                        ShikyuHyoInfo.Append(AddSpaceRight(RankHantei, ShikyuKeisanhyoList(i).Length))
                        '項目区切り用空白セット
                        ShikyuHyoInfo.Append(SEPALATER)
                    Case 1
                        ' Bounds get thousands separators only when present. An empty bound stays
                        ' blank, right-aligned in 10 bytes.
                        Dim ParameterKagen As String = NullReplace.NStr(row.Item("RankKagen"))
                        If Not ParameterKagen.Equals(String.Empty) Then
                            ParameterKagen = EditMoney(ParameterKagen)
                        End If

                        ShikyuHyoInfo.Append(AddSpaceLeft(ParameterKagen, ShikyuKeisanhyoList(i).Length))
                        ' A single ～ joins the lower and upper bounds, matching the combined
                        ' header caption.
                        ShikyuHyoInfo.Append("～")
                    Case 2
                        Dim ParameterJogen As String = NullReplace.NStr(row.Item("RankJyogen"))
                        If Not ParameterJogen.Equals(String.Empty) Then
                            ParameterJogen = EditMoney(ParameterJogen)
                        End If
                        ShikyuHyoInfo.Append(AddSpaceLeft(ParameterJogen, ShikyuKeisanhyoList(i).Length))
                        '項目区切り用空白セット
                        ShikyuHyoInfo.Append(SEPALATER)
                    Case 3
                        ' Every rank row shows a right-aligned ＝ before its formula, regardless of
                        ' the data.
                        Dim Joken As String = "＝"
                        ShikyuHyoInfo.Append(AddSpaceLeft(Joken, ShikyuKeisanhyoList(i).Length))
                        '項目区切り用空白セット
                        ShikyuHyoInfo.Append(SEPALATER)
                    Case 4
                        ' Int(4 / 2) - 1 = 1, so column 4 is operand 1; columns 6, 8 and 10 give
                        ' operands 2, 3 and 4.
                        Dim n As String = NullReplace.NStr(Int(i / 2) - 1)
                        Dim ParameterKeisanKoumoku As String = GetkeisanKoumoku( _
                                                NullReplace.NStr(row.Item("ParameterKbn" & n)), _
                                                EditMoney(NullReplace.NStr(row.Item("ParameterKoteichi" & n))), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuKbn" & n)), _
                                                NullReplace.NInt(row.Item("ParameterKoumokuID" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuName" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode" & n)))

                        ' Ope is still empty here, so operand 1 never has an operator in front of
                        ' it.
                        ShikyuHyoInfo.Append(Ope)
                        ShikyuHyoInfo.Append(AddSpaceRight(ParameterKeisanKoumoku, ShikyuKeisanhyoList(i).Length))
                        '項目区切り用空白セット
                        ShikyuHyoInfo.Append(SEPALATER)

                    ' This writer has no early exit: all four operands print, and empty ones
                    ' appear as blank columns. Operands 2 to 4 are right-aligned, while operand 1
                    ' above is left-aligned.
                    Case 6, 8, 10
                        Dim n As String = NullReplace.NStr(Int(i / 2) - 1)
                        Dim ParameterKeisanKoumoku As String = GetkeisanKoumoku( _
                                                NullReplace.NStr(row.Item("ParameterKbn" & n)), _
                                                EditMoney(NullReplace.NStr(row.Item("ParameterKoteichi" & n))), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuKbn" & n)), _
                                                NullReplace.NInt(row.Item("ParameterKoumokuID" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuName" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode" & n)))

                        ShikyuHyoInfo.Append(Ope)
                        ShikyuHyoInfo.Append(AddSpaceLeft(ParameterKeisanKoumoku, ShikyuKeisanhyoList(i).Length))
                        '項目区切り用空白セット
                        ShikyuHyoInfo.Append(SEPALATER)
                    Case 5, 7, 9
                        ' Int(i / 2) maps operator columns 5, 7 and 9 to 2, 3 and 4, so operator N
                        ' again precedes operand N.
                        Dim n As String = NullReplace.NStr(Int(i / 2))
                        Dim Enzanshi As String
                        Dim EnzanshiKbn As String = NullReplace.NStr(row.Item("ParameterEnzanshiKbn" & n))
                        Select Case EnzanshiKbn
                            Case ACTIONKBN_1
                                Enzanshi = "＋"
                            Case ACTIONKBN_2
                                Enzanshi = "－"
                            Case ACTIONKBN_3
                                Enzanshi = "×"
                            Case "4"
                                Enzanshi = "÷"
                            Case Else
                                Enzanshi = String.Empty
                        End Select
                        ' The operator is held in Ope and written in front of the next operand
                        ' column.
                        Ope = AddSpaceRight(Enzanshi, ShikyuKeisanhyoList(i).Length) & SEPALATER

                End Select
            Next
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), ShikyuHyoInfo.ToString)
            ' Advances the rank number after each row, so the next row in the same group shows the
            ' next rank.
            RankHanbetsu += 1

        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(SHIKYUKEISANHYOTBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If

    End Function

#End Region

#Region "SetShikyuKeisanUchiwakeData"

    ''' <summary>
    ''' 支給計算式内訳情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>支給計算式内訳情報帳票出力
    ''' </remarks>
    Private Function SetShikyuKeisanUchiwakeData(ByVal Report As EngineBase) As Boolean

        '改行判断用項目
        Dim Koyou_1 As String = String.Empty
        Dim Koyou_2 As String = String.Empty
        Dim cntKoyou As Integer = 0

        '支給計算式内訳のタイトル作成
        MidashiTitle = TITLE2
        ' Same grouping by employment type as the formula writers; the operands start one column
        ' later because of the extra breakdown name.
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 10
            KoumokuTitle.Append(AddSpaceRight(ShikyuKeisanshikiUchiwakeList(i).TitleName, ShikyuKeisanshikiUchiwakeList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString
        For Each row As DataRow In m_PrintData.Tables(SHIKYUKEISANUCHIWAKETBL).Rows

            Koyou_1 = Koyou_2
            Koyou_2 = NullReplace.NStr(row.Item("KoyouKbnID"))
            If (Not Koyou_2.Equals(Koyou_1)) Then
                Me.MidashiSubTitle2 = "　　　　　　　　　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                Me.MidashiSubTitle = "■支給計算式内訳情報　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                cntKoyou += 1
                OutputSubTitleLine(Report, cntKoyou)

            End If

            OutputLineIncriment(Report)

            Dim ShikyuKeisanshikiUchiwakeInfo As StringBuilder = New StringBuilder
            Dim Ope As String = String.Empty
            For i As Integer = 0 To 10
                Select Case i
                    Case 0
                        ' The breakdown label uses KoumokuID padded to two digits. For example,
                        ' KoumokuID 3 gives 内訳03, which is 6 Shift_JIS bytes padded to 10.
                        Dim Uchiwake As String = "内訳" & NullReplace.NStr(row.Item("KoumokuID")).PadLeft(2, "0")

                        ShikyuKeisanshikiUchiwakeInfo.Append(AddSpaceRight(Uchiwake, ShikyuKeisanshikiUchiwakeList(i).Length))
                        ShikyuKeisanshikiUchiwakeInfo.Append(SEPALATER)
                    Case 1
                        Dim UchiwakeName As String = NullReplace.NStr(row.Item("UchiwakeName"))

                        ShikyuKeisanshikiUchiwakeInfo.Append(AddSpaceRight(UchiwakeName, ShikyuKeisanshikiUchiwakeList(i).Length))
                        '項目区切り用空白セット
                        ShikyuKeisanshikiUchiwakeInfo.Append(SEPALATER)
                    Case 2, 4, 6, 8, 10
                        ' Int(i / 2) maps operand columns 2 to 10 to operands 1 to 5; for example,
                        ' i = 8 reads operand 4.
                        Dim n As String = NullReplace.NStr(Int(i / 2))

                        'ここでパラメータ区分が「1」(項目)の場合は名前、他は金額をセットする
                        Dim ParameterKeisanKoumoku As String = GetkeisanKoumoku( _
                                                NullReplace.NStr(row.Item("ParameterKbn" & n)), _
                                                EditTankaMoney(NullReplace.NStr(row.Item("ParameterKoteichi" & n))), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuKbn" & n)), _
                                                NullReplace.NInt(row.Item("ParameterKoumokuID" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuName" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode" & n)))
                        ' As in the other formula writers, the first empty operand ends the row,
                        ' and its pending operator is not printed.
                        If ParameterKeisanKoumoku.Equals(String.Empty) Then
                            Exit For
                        End If

                        ShikyuKeisanshikiUchiwakeInfo.Append(Ope)
                        ShikyuKeisanshikiUchiwakeInfo.Append(AddSpaceRight(ParameterKeisanKoumoku, ShikyuKeisanshikiUchiwakeList(i).Length))
                        '項目区切り用空白セット
                        ShikyuKeisanshikiUchiwakeInfo.Append(SEPALATER)
                    Case 3, 5, 7, 9
                        ' Int(i / 2) + 1 maps operator columns 3, 5, 7 and 9 to 2, 3, 4 and 5, so
                        ' the operator read before operand N comes from ParameterEnzanshiKbnN.
                        Dim n As String = NullReplace.NStr(Int(i / 2) + 1)
                        Dim EnzanshiKbn As String = NullReplace.NStr(row.Item("ParameterEnzanshiKbn" & n))
                        Dim Enzanshi As String
                        Select Case EnzanshiKbn
                            Case ACTIONKBN_1
                                Enzanshi = "＋"
                            Case ACTIONKBN_2
                                Enzanshi = "－"
                            Case ACTIONKBN_3
                                Enzanshi = "×"
                            Case "4"
                                Enzanshi = "÷"
                            Case Else
                                Enzanshi = String.Empty
                        End Select
                        Ope = AddSpaceRight(Enzanshi, ShikyuKeisanshikiUchiwakeList(i).Length) & SEPALATER
                End Select

            Next
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), ShikyuKeisanshikiUchiwakeInfo.ToString)
        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(SHIKYUKEISANUCHIWAKETBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If

    End Function

#End Region

#Region "SetKojoKoumokuData"

    ''' <summary>
    ''' 控除項目情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>控除項目情報帳票出力
    ''' </remarks>
    Private Function SetKojoKoumokuData(ByVal Report As EngineBase) As Boolean

        ''控除項目のタイトル作成
        MidashiTitle = TITLE3

        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 6
            KoumokuTitle.Append(AddSpaceRight(KojoKoumokuList(i).TitleName, KojoKoumokuList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString
        ' Deduction items reuse the item-section flow: banner and header first, then one line per
        ' row with a two-line gap afterwards if any rows printed.
        OutputTitleLine(Report)
        For Each row As DataRow In m_PrintData.Tables(KOJOINFOTBL).Rows

            OutputLineIncriment(Report)

            Dim KojoInfo As StringBuilder = New StringBuilder
            For i As Integer = 0 To 6
                Select Case i
                    Case 0
                        Dim KoumokuKbn As String = GetKoumokuName(NullReplace.NStr(row.Item("KoumokuKbn")), NullReplace.NStr(row.Item("KoumokuZokuseiCode")))
                        KojoInfo.Append(AddSpaceRight(KoumokuKbn, KojoKoumokuList(i).Length))
                    Case 1
                        Dim KoumokuName As String = NullReplace.NStr(row.Item("KoumokuName"))
                        KojoInfo.Append(AddSpaceRight(KoumokuName, KojoKoumokuList(i).Length))
                    Case 2
                        Dim KoteiHendouKbn As String = NullReplace.NStr(row.Item("KoteiHendouKbn"))
                        Dim KoteiHendou As String
                        ' Unlike the payment listing, no attribute code is exempt here: every row
                        ' maps KoteiHendouKbn 0 and 1 to 固定 and 変動.
                        Select Case KoteiHendouKbn
                            Case "0"
                                KoteiHendou = "固定"
                            Case ACTIONKBN_1
                                KoteiHendou = "変動"
                            Case Else
                                KoteiHendou = String.Empty
                        End Select
                        KojoInfo.Append(AddSpaceRight(KoteiHendou, KojoKoumokuList(i).Length))
                    Case 3
                        Dim KojoHasuShori As String = NullReplace.NStr(row.Item("KojoHasuShori"))
                        Dim Hasushori As String
                        Select Case KojoHasuShori
                            Case "0"
                                Hasushori = "四捨五入"
                            Case ACTIONKBN_1
                                Hasushori = "切り捨て"
                            Case ACTIONKBN_2
                                Hasushori = "切り上げ"
                            Case ACTIONKBN_3
                                Hasushori = "規定"
                            Case Else
                                Hasushori = String.Empty
                        End Select
                        KojoInfo.Append(AddSpaceRight(Hasushori, KojoKoumokuList(i).Length))
                    Case 4
                        Dim KingakuPrintKbn As String = NullReplace.NStr(row.Item("TitlePrintKbn"))
                        Dim TitlePrint As String
                        Select Case KingakuPrintKbn
                            Case "0"
                                TitlePrint = "印字しない"
                            Case ACTIONKBN_1
                                TitlePrint = "印字する"
                            Case ACTIONKBN_2
                                TitlePrint = "金額があれば印字する"
                            Case Else
                                TitlePrint = String.Empty
                        End Select
                        KojoInfo.Append(AddSpaceRight(TitlePrint, KojoKoumokuList(i).Length))
                    Case 5
                        Dim KoteigakuHendouKbn As String = NullReplace.NStr(row.Item("KoteigakuHendouKbn"))
                        Dim KoteigakuHendou As String
                        Select Case KoteigakuHendouKbn
                            Case "0"
                                KoteigakuHendou = "しない"
                            Case ACTIONKBN_1
                                KoteigakuHendou = "する"
                            Case Else
                                KoteigakuHendou = String.Empty
                        End Select
                        KojoInfo.Append(AddSpaceRight(KoteigakuHendou, KojoKoumokuList(i).Length))
                    Case 6
                        Dim HyojiJunjo As String = NullReplace.NStr(row.Item("HyojiJunjo"))
                        KojoInfo.Append(AddSpaceLeft(HyojiJunjo, KojoKoumokuList(i).Length))
                End Select
                '項目区切り用空白セット
                KojoInfo.Append(SEPALATER)
            Next

            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), KojoInfo.ToString)
        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(KOJOINFOTBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If

    End Function

#End Region

#Region "SetKojoKeisanData"

    ''' <summary>
    ''' 控除計算式情報帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>控除計算式情報帳票出力
    ''' </remarks>
    Private Function SetKojoKeisanData(ByVal Report As EngineBase) As Boolean

        '改行判断用項目
        Dim Koyou_1 As String = String.Empty
        Dim Koyou_2 As String = String.Empty
        Dim cntKoyou As Integer = 0
        '控除計算式のタイトル作成
        MidashiTitle = TITLE3
        ' Same flow and column mapping as SetKintaiKeisanData, applied to the deduction formula
        ' table and its widths.
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 9
            KoumokuTitle.Append(AddSpaceRight(KojoKeisanshikiList(i).TitleName, KojoKeisanshikiList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString
        For Each row As DataRow In m_PrintData.Tables(KOJOKEISANTBL).Rows

            Koyou_1 = Koyou_2
            Koyou_2 = NullReplace.NStr(row.Item("KoyouKbnID"))

            If (Not Koyou_2.Equals(Koyou_1)) Then
                Me.MidashiSubTitle2 = "　　　　　　　　　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                Me.MidashiSubTitle = "■控除計算式情報　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                cntKoyou += 1
                OutputSubTitleLine(Report, cntKoyou)
            End If

            OutputLineIncriment(Report)

            Dim KojoKeisanshikiInfo As StringBuilder = New StringBuilder
            Dim Ope As String = String.Empty
            For i As Integer = 0 To 9

                Select Case i
                    Case 0
                        Dim Koumoku As String = NullReplace.NStr(row.Item("KoumokuName"))

                        KojoKeisanshikiInfo.Append(AddSpaceRight(Koumoku, KojoKeisanshikiList(i).Length))
                        '項目区切り用空白セット
                        KojoKeisanshikiInfo.Append(SEPALATER)
                    Case 1, 3, 5, 7, 9
                        Dim n As String = NullReplace.NStr(Int(i / 2) + 1)

                        'ここでパラメータ区分が「1」(項目)の場合は名前、他は金額をセットする
                        Dim ParameterKeisanKoumoku As String = GetkeisanKoumoku( _
                                                NullReplace.NStr(row.Item("ParameterKbn" & n)), _
                                                EditTankaMoney(NullReplace.NStr(row.Item("ParameterKoteichi" & n))), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuKbn" & n)), _
                                                NullReplace.NInt(row.Item("ParameterKoumokuID" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuName" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode" & n)))

                        '無設定の場合は計算欄はスルー
                        If ParameterKeisanKoumoku.Equals(String.Empty) Then
                            Exit For
                        End If

                        KojoKeisanshikiInfo.Append(Ope)
                        '項目区切り用空白セット
                        KojoKeisanshikiInfo.Append(AddSpaceRight(ParameterKeisanKoumoku, KojoKeisanshikiList(i).Length))
                        KojoKeisanshikiInfo.Append(SEPALATER)
                    Case 2, 4, 6, 8
                        Dim Enzanshi As String
                        Dim n As String = NullReplace.NStr(Int(i / 2) + 1)

                        Dim EnzanshiKbn As String = NullReplace.NStr(row.Item("ParameterEnzanshiKbn" & n))
                        Select Case EnzanshiKbn
                            Case ACTIONKBN_1
                                Enzanshi = "＋"
                            Case ACTIONKBN_2
                                Enzanshi = "－"
                            Case ACTIONKBN_3
                                Enzanshi = "×"
                            Case "4"
                                Enzanshi = "÷"
                            Case Else
                                Enzanshi = String.Empty
                        End Select
                        Ope = AddSpaceRight(Enzanshi, KojoKeisanshikiList(i).Length) & SEPALATER
                End Select
            Next
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), KojoKeisanshikiInfo.ToString)
        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(KOJOKEISANTBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If

    End Function

#End Region

#Region "SetKojoKeisanUchiwakeData"

    ''' <summary>
    ''' 控除計算式内訳帳票出力
    ''' </summary>
    ''' <param name="Report">表示空間 </param>
    ''' <remarks>控除計算式内訳帳票出力
    ''' </remarks>
    Private Function SetKojoKeisanUchiwakeData(ByVal Report As EngineBase) As Boolean

        '改行判断用項目
        Dim Koyou_1 As String = String.Empty
        Dim Koyou_2 As String = String.Empty
        Dim cntKoyou As Integer = 0

        '控除計算式内訳のタイトル作成
        MidashiTitle = TITLE3
        ' Same flow and column mapping as SetShikyuKeisanUchiwakeData, applied to the deduction
        ' breakdown table, with 8- and 10-byte label columns.
        Dim KoumokuTitle As StringBuilder = New StringBuilder
        For i As Integer = 0 To 10
            KoumokuTitle.Append(AddSpaceRight(KojoKeisanshikiUchiwakeList(i).TitleName, KojoKeisanshikiUchiwakeList(i).Length))
            KoumokuTitle.Append(SEPALATER)
        Next
        Me.KoumokuTitle = KoumokuTitle.ToString
        For Each row As DataRow In m_PrintData.Tables(KOJOKEISANUCHIWAKETBL).Rows

            Koyou_1 = Koyou_2
            Koyou_2 = NullReplace.NStr(row.Item("KoyouKbnID"))

            If (Not Koyou_2.Equals(Koyou_1)) Then
                Me.MidashiSubTitle2 = "　　　　　　　　　　　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                Me.MidashiSubTitle = "■控除計算式内訳情報　　雇用区分＝" & NullReplace.NStr(row.Item("koyouKbnName"))
                cntKoyou += 1
                OutputSubTitleLine(Report, cntKoyou)
            End If

            OutputLineIncriment(Report)

            Dim KojoKeisanshikiUchiwakeInfo As StringBuilder = New StringBuilder
            Dim Ope As String = String.Empty
            For i As Integer = 0 To 10

                Select Case i
                    Case 0
                        ' KoumokuID 12 gives 内訳12; longer IDs print unpadded, because PadLeft
                        ' never truncates.
                        Dim Uchiwake As String = "内訳" & NullReplace.NStr(row.Item("KoumokuID")).PadLeft(2, "0")

                        KojoKeisanshikiUchiwakeInfo.Append(AddSpaceRight(Uchiwake, KojoKeisanshikiUchiwakeList(i).Length))
                        KojoKeisanshikiUchiwakeInfo.Append(SEPALATER)
                    Case 1
                        Dim UchiwakeName As String = NullReplace.NStr(row.Item("UchiwakeName"))

                        KojoKeisanshikiUchiwakeInfo.Append(AddSpaceRight(UchiwakeName, KojoKeisanshikiUchiwakeList(i).Length))
                        '項目区切り用空白セット
                        KojoKeisanshikiUchiwakeInfo.Append(SEPALATER)
                    Case 2, 4, 6, 8, 10
                        Dim n As String = NullReplace.NStr(Int(i / 2))

                        'ここでパラメータ区分が「1」(項目)の場合は名前、他は金額をセットする
                        Dim ParameterKeisanKoumoku As String = GetkeisanKoumoku( _
                                                NullReplace.NStr(row.Item("ParameterKbn" & n)), _
                                                EditTankaMoney(NullReplace.NStr(row.Item("ParameterKoteichi" & n))), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuKbn" & n)), _
                                                NullReplace.NInt(row.Item("ParameterKoumokuID" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuName" & n)), _
                                                NullReplace.NStr(row.Item("ParameterKoumokuZokuseiCode" & n)))

                        If ParameterKeisanKoumoku.Equals(String.Empty) Then
                            Exit For
                        End If
                        KojoKeisanshikiUchiwakeInfo.Append(Ope)
                        KojoKeisanshikiUchiwakeInfo.Append(AddSpaceRight(ParameterKeisanKoumoku, KojoKeisanshikiUchiwakeList(i).Length))
                        '項目区切り用空白セット
                        KojoKeisanshikiUchiwakeInfo.Append(SEPALATER)
                    Case 3, 5, 7, 9
                        Dim n As String = NullReplace.NStr(Int(i / 2) + 1)
                        Dim enzanshi As String
                        Dim EnzanshiKbn As String = NullReplace.NStr(row.Item("ParameterEnzanshiKbn" & n))
                        Select Case EnzanshiKbn
                            Case ACTIONKBN_1
                                enzanshi = "＋"
                            Case ACTIONKBN_2
                                enzanshi = "－"
                            Case ACTIONKBN_3
                                enzanshi = "×"
                            Case "4"
                                enzanshi = "÷"
                            Case Else
                                enzanshi = String.Empty
                        End Select
                        Ope = AddSpaceRight(enzanshi, KojoKeisanshikiUchiwakeList(i).Length) & SEPALATER
                End Select
            Next
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), KojoKeisanshikiUchiwakeInfo.ToString)
        Next
        MidashiTitle = String.Empty
        MidashiSubTitle = String.Empty
        Me.KoumokuTitle = String.Empty
        If m_PrintData.Tables(KOJOKEISANUCHIWAKETBL).Rows.Count > 0 Then
            OutputLine = OutputLine + 2
        End If

    End Function

#End Region

#Region "ChangePage"

    ''' <summary>
    ''' ページチェンジ
    ''' </summary>
    Private Sub ChangePage(ByVal Report As EngineBase)
        ' Closing and reopening the same format starts a new page in the engine, and the header
        ' fields are written again on it. OutputLine is left to the caller, which resets it.
        Report.FormClose()

        Report.FormOpen(NKYKEISANEDIT, True)
        Report.LayerSet("DATA,LABEL,WAKU")

        '顧問先名
        Report.Text(KOMONSAKINAME, UserContext.Komonsaki.Name)
        '出力日時
        Report.Text(OUTPUTDATE, ToStringWithJpnCalendar(Now, dateFormatList(2), True, True))
        ' pageCount increases before printing, so the second page shows 2.
        pageCount += 1
        'ページ
        Report.Text(PAGE, pageCount)

    End Sub

#End Region

#Region "OutputLineIncriment"

    ''' <summary>
    ''' 1行加算
    ''' </summary>
    Private Sub OutputLineIncriment(ByVal Report As EngineBase)
        ' OutputLine is the line the caller writes next; on a page it runs from 1 up to
        ' PAGEMAXROW, which is 62.
        OutputLine = OutputLine + 1

        ' 改ページした時はタイトルを印字
        If OutputLine > PAGEMAXROW Then
            ChangePage(Report)

            OutputLine = 0
            OutputTitleLine(Report)

            ' Without this step the pending row would be written onto the column header line.
            OutputLine = OutputLine + 1
        End If
    End Sub

#End Region

#Region "OutputTitleLine"

    ''' <summary>
    ''' タイトル行出力
    ''' </summary>
    Private Sub OutputTitleLine(ByVal Report As EngineBase)
        ' Leaves one line before the banner; together with the writer's trailing +2, this forms
        ' the gap between sections.
        OutputLine = OutputLine + 1
        Dim GyoSu As Integer

        ' GyoSu is the number of lines the headings need below the current one: 3 for banner and
        ' header, or 5 when a sub-heading is printed too.
        If Not MidashiSubTitle.Equals(String.Empty) Then
            GyoSu = 5
        Else
            GyoSu = 3
        End If

        '項目タイトル終了2行前判断
        If OutputLine > PAGEMAXROW - GyoSu Then
            ChangePage(Report)
            OutputLine = 1
        End If

        ''印字処理 
        If Not MidashiTitle.Equals(String.Empty) Then
            ' Each printed heading moves down two lines, leaving a blank line below it.
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), MidashiTitle)
            OutputLine = OutputLine + 2
        End If

        If Not MidashiSubTitle.Equals(String.Empty) Then
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), MidashiSubTitle)
            OutputLine = OutputLine + 2
        End If

        If Not KoumokuTitle.Equals(String.Empty) Then
            ' The header is printed without advancing OutputLine; the caller's next
            ' OutputLineIncriment moves to the line directly below it.
            Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), KoumokuTitle)
        End If

    End Sub

#End Region

#Region "OutputSubTitleLine"

    ''' <summary>
    ''' サブタイトル行出力
    ''' </summary>
    Private Sub OutputSubTitleLine(ByVal Report As EngineBase, ByVal no As Integer)
        ' no is the group count from the caller. The first group needs one line; later groups need
        ' three, so two blank lines separate them from the previous group's rows.
        If (no = 1) Then
            OutputLine = OutputLine + 1
        Else
            OutputLine = OutputLine + 3
        End If

        '項目タイトル終了行判断
        If OutputLine > 59 Then
            ChangePage(Report)

            OutputLine = 0
            OutputTitleLine(Report)
        Else

            If Not MidashiSubTitle.Equals(String.Empty) Then
                If (no = 1) Then
                    ' The first group shows the ■ label; later groups on the same page use the
                    ' blank-indented MidashiSubTitle2.
                    Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), MidashiSubTitle)
                Else
                    Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), MidashiSubTitle2)
                End If

                OutputLine = OutputLine + 2
            End If

            If Not KoumokuTitle.Equals(String.Empty) Then
                ' As in OutputTitleLine, the header line stays as the current line, so the next
                ' increment places the first row directly under it.
                Report.Text(DATAKAKUNOUSAKINAME & "-" & NullReplace.NStr(OutputLine).PadLeft(2, "0"), KoumokuTitle)
            End If
        End If
    End Sub

#End Region

#Region "SetKoumokuZokusei"

    ''' <summary>
    ''' 項目の属性コード読込
    ''' </summary>
    Private Sub SetKoumokuZokusei()
        '勤怠項目属性コード取得
        KintaiZokuseCodeHash = New Hashtable
        ' Builds fresh Hashtables on every call, so a repeated call does not meet keys from an
        ' earlier run. A duplicate code inside one list would still make Hashtable.Add throw.
        Dim kintaiVal As StructZokuseCode
        For Each kintaiVal In KintaiZokuseiCodeList
            KintaiZokuseCodeHash.Add(kintaiVal.KeyName, kintaiVal.Keyvalue)
        Next

        '支給項目属性コード取得
        ShikyuZokuseCodeHash = New Hashtable
        Dim ShikyuVal As StructZokuseCode
        For Each ShikyuVal In ShikyuZokuseiCodeList
            ShikyuZokuseCodeHash.Add(ShikyuVal.KeyName, ShikyuVal.Keyvalue)
        Next

        '控除項目属性コード取得
        KojoZokuseCodeHash = New Hashtable
        Dim kojoVal As StructZokuseCode
        For Each kojoVal In KojoZokuseiCodeList
            KojoZokuseCodeHash.Add(kojoVal.KeyName, kojoVal.Keyvalue)
        Next

    End Sub

#End Region

#Region "GetKoumokuName"

    ''' <summary>
    ''' 項目名を取得する
    ''' </summary>
    Private Function GetKoumokuName(ByVal KoumokuKbn As String, ByVal KoumokuZokuseCode As String) As String

        Dim retStr As String = String.Empty

        ' KoumokuKbn chooses the table: 1 attendance, 3 payment, 4 deductions. Any other kind
        ' returns an empty string. A code missing from the chosen table reads as Nothing from the
        ' Hashtable before NullReplace.NStr converts it.
        Select Case KoumokuKbn

            Case "1"
                retStr = NullReplace.NStr(KintaiZokuseCodeHash(KoumokuZokuseCode))
                Exit Select

            Case "3"
                retStr = NullReplace.NStr(ShikyuZokuseCodeHash(KoumokuZokuseCode))
                Exit Select

            Case "4"
                retStr = NullReplace.NStr(KojoZokuseCodeHash(KoumokuZokuseCode))
                Exit Select

            Case Else
                retStr = String.Empty

        End Select

        Return retStr
    End Function

#End Region

#Region "GetkeisanKoumoku"

    ''' <summary>
    ''' 計算項目名を取得する
    ''' </summary>
    Private Function GetkeisanKoumoku(ByRef ParameterKbn As String, _
                                                  ByVal ParameterKoteichi As String, _
                                                  ByVal ParameterKoumokuKbn As String, _
                                                  ByVal ParameterKoumokuID As Integer, _
                                                  ByVal ParameterKoumokuName As String, _
                                                  ByVal ParameterKoumokuZokuseiCode As String) As String

        Dim KoumokuKbnID As Integer = 0

        Dim strKoumoku As String

        ' Kind 1 means the operand refers to another item and prints that item's label plus its
        ' name. Any other kind prints the preformatted fixed value passed in, which is empty when
        ' none was stored.
        If ACTIONKBN_1.Equals(ParameterKbn) Then
            Dim spaceKomoku As StringBuilder = New StringBuilder
            ' The attribute code is read as a number to decide whether a numbered suffix is added
            ' to the label.
            KoumokuKbnID = NullReplace.NInt(ParameterKoumokuZokuseiCode)

            ' ParameterKoumokuKbn selects the label prefix: 1 勤怠, 2 単価, 3 支給, 4 控除, 5 その他, 6 有休, 9
            ' 内訳. Any other kind leaves strKoumoku as Nothing, which AddSpaceRight then treats as
            ' empty.
            Select Case ParameterKoumokuKbn
                Case "1"
                    strKoumoku = "勤怠"
                Case "2"
                    strKoumoku = "単価"
                Case "3"
                    strKoumoku = "支給"
                Case "4"
                    strKoumoku = "控除"
                Case "5"
                    strKoumoku = "その他"
                Case "6"
                    strKoumoku = "有休"
                Case "9"
                    strKoumoku = "内訳"
            End Select
            ' Codes above 100 add a two-digit suffix: kind 3 with code 105 gives 支給05, while code
            ' 7 keeps just 支給.
            If KoumokuKbnID > 100 Then
                strKoumoku = strKoumoku + NullReplace.NStr(KoumokuKbnID - 100).PadLeft(2, "0")
            End If
            ' The prefix is padded to 8 bytes before the name is appended, so item names line up.
            ' For example, 支給05 is 6 Shift_JIS bytes and gets 2 spaces.
            spaceKomoku.Append(AddSpaceRight(strKoumoku, LENGTH_KINTAIKOUMOKU))
            spaceKomoku.Append(ParameterKoumokuName)
            strKoumoku = spaceKomoku.ToString
        Else
            strKoumoku = ParameterKoteichi
        End If

        Return strKoumoku
    End Function

#End Region

#Region "前後にスペースを加える"

    ''' <summary>
    ''' スペースを詰める(左詰め)
    ''' </summary>
    Private Function AddSpaceRight(ByVal moji As String, ByVal maxByte As Integer) As String
        '文字数チェック
        If moji = Nothing Then
            ' In Visual Basic, = Nothing on a String is true both for Nothing and for an empty
            ' string, so either case continues as String.Empty.
            moji = String.Empty
        End If
        ' MidB from the framework library is applied with start 1 and length maxByte before the
        ' Shift_JIS byte count of the result is taken.
        moji = Framework.Library.Strings.MidB(moji, 1, maxByte)
        ' 文字列の長さを取得
        Dim len As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(moji)
        '余白を求めスペースをセット
        Dim i As Integer
        ' Adds one half-width space per missing byte. For example, 出勤 is 4 bytes and gets 4 spaces
        ' in an 8-byte column; when the text already fills maxByte or more, the loop does not run.
        For i = 1 To maxByte - len
            moji = moji & " "
        Next
        AddSpaceRight = moji
    End Function

    ''' <summary>
    ''' スペースを詰める(右詰め)
    ''' </summary>
    Private Function AddSpaceLeft(ByVal moji As String, ByVal maxByte As Integer) As String
        '文字数チェック
        If moji = Nothing Then
            moji = String.Empty
        End If
        moji = Framework.Library.Strings.MidB(moji, 1, maxByte)
        ' 文字列の長さを取得
        Dim len As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(moji)
        '余白を求めスペースをセット
        Dim i As Integer
        For i = 1 To maxByte - len
            ' Same measurement as AddSpaceRight, but the spaces go in front, which right-aligns
            ' numbers such as display order, rank bounds and rate-table operands.
            moji = " " & moji
        Next
        AddSpaceLeft = moji
    End Function

#End Region

#Region "EditMoney"

    ''' <summary>
    ''' カンマ付加   "#,###,##0    0件の時は""を返す
    ''' </summary>
    ''' <param name="money">カンマを付加したい数字</param>
    ''' <returns>カンマ付加された数字</returns>
    Private Function EditMoney(ByVal money As String) As String
        ' Nothing or an empty string returns empty, so a blank amount stays blank instead of
        ' printing 0.
        If (money Is Nothing) OrElse money.Equals(String.Empty) Then
            Return String.Empty
        Else
            ' Adds group separators with no decimals: 1234567 gives 1,234,567 and 0 gives 0.
            ' Fractional values are rounded by the format.
            Return Format(NullReplace.NDec(money), "##,###,##0")
        End If
    End Function

    ''' <summary>
    ''' カンマ付加   "#,###,##0.00    0件の時は""を返す
    ''' </summary>
    ''' <param name="money">カンマを付加したい数字</param>
    ''' <returns>カンマ付加された数字</returns>
    Private Function EditTankaMoney(ByVal money As String) As String
        If (money Is Nothing) OrElse money.Equals(String.Empty) Then
            Return String.Empty
        Else
            ' The trailing 0 after the point forces two decimals: 1234.5 gives 1,234.50, 0 gives
            ' 0.00, and 3.456 gives 3.46.
            Return Format(NullReplace.NDec(money), "##,##0.#0")
        End If
    End Function

#End Region

#Region "日付(システム日付)を和暦文字列へ変換"

    ''' <summary>
    ''' 日付(システム日付)を文字列へ変換する
    ''' </summary>
    ''' <param name="dt">日付オブジェクト</param>
    ''' <param name="format">和暦年月日文字列への変換用フォーマット</param>
    ''' <returns>和暦年月日文字列</returns>
    Private Function ToStringWithJpnCalendar(ByVal dt As Object, ByVal format As String, _
                                        Optional ByVal isgannen As Boolean = False, Optional ByVal isgannflg As Boolean = False) As String

        ' Only DBNull is screened out; any other value goes through CDate, which throws for values
        ' that are not dates.
        If dt Is DBNull.Value Then Return String.Empty

        Dim str As String

        Dim util As DateUtil = New DateUtil
        Dim era As JapaneseEra = New JapaneseEra
        ' DateUtil.ToJapaneseEra supplies the era name, symbol, and era year, month and day used
        ' by the replacements below.
        era = util.ToJapaneseEra(CDate(dt))

        str = format

        ' Replacement order matters: ggg must be replaced before gg and g, or the single-g rule
        ' would hit each letter of ggg.
        str = str.Replace(dataFormat(0), era.Era)
        str = str.Replace(dataFormat(1), era.Era.Substring(0, 1))    '略称は頭文字(例：S)
        str = str.Replace(dataFormat(2), CStr(era.Symbol))
        '元年フラグがtrue & 1年の場合、文字列1を元年にする
        If isgannen AndAlso 1 = era.Year Then
            ' With isgannen set and era year 1, both year tokens become 元, so the header pattern
            ' reads era name, 元, 年, then month and day.
            str = str.Replace(dataFormat(3), dataFormat(9))
            str = str.Replace(dataFormat(4), dataFormat(9))
        Else
            ' Otherwise the year is padded with a space to two characters: year 5 gives " 5" and
            ' year 12 gives "12".
            str = str.Replace(dataFormat(3), era.Year.ToString().PadLeft(2, " "))
            str = str.Replace(dataFormat(4), era.Year.ToString().PadLeft(2, " "))
        End If

        'フラグがtrueの場合、月日を空白埋め2桁にする
        If isgannflg Then
            ' Month and day are space-padded; for March 7 the gggyy年MM月dd日 pattern yields " 3月 7日"
            ' after the era part.
            str = str.Replace(dataFormat(5), era.Month.ToString().PadLeft(2, " "))
            str = str.Replace(dataFormat(6), era.Month.ToString().PadLeft(2, " "))
            str = str.Replace(dataFormat(7), era.Day.ToString().PadLeft(2, " "))
            str = str.Replace(dataFormat(8), era.Day.ToString().PadLeft(2, " "))
        Else
            ' Without the flag, MM and dd use the 00 format (zero-padded, 03), and M and d use ##
            ' (3).
            str = str.Replace(dataFormat(5), era.Month.ToString(dataFormat(10)))
            str = str.Replace(dataFormat(6), era.Month.ToString(dataFormat(11)))
            str = str.Replace(dataFormat(7), era.Day.ToString(dataFormat(10)))
            str = str.Replace(dataFormat(8), era.Day.ToString(dataFormat(11)))
        End If
        ' For the header, an era-year-5 date on March 7 with both flags true becomes the era name
        ' followed by " 5年 3月 7日".
        Return str
    End Function

#End Region

#End Region

#End Region

End Class
